''' <summary>
''' Fetches a download count from a web server for the application or server package version and
''' animates it on a label. The radio buttons fill the version box, and clicking the label downloads
''' a text file named after that version into the local directory. The click reads the file's last
''' line into DownloadsTotal, deletes the file and starts the timer. While IsCounting is set,
''' another click jumps the count near its end instead of downloading again.
''' </summary>
Public Class Admin_DownloadsCount
    ''' <summary>
    ''' Target count for the animation, taken from the file's last line. It keeps its value between
    ''' clicks.
    ''' </summary>
    Private DownloadsTotal As Integer = 0
    Private IsCounting As Boolean = False

    Private Sub TypeRadioButton_App_CheckedChanged(sender As Object, e As EventArgs) Handles TypeRadioButton_App.CheckedChanged
        With TypeRadioButton_App
            If .Checked = True Then
                ' Joins the version parts with no separators, so version 5.0.3 becomes "503".
                VersionTextBox.Text = My.Application.Info.Version.Major & My.Application.Info.Version.Minor & My.Application.Info.Version.Build
            End If
        End With
    End Sub

    Private Sub TypeRadioButton_Serv_CheckedChanged(sender As Object, e As EventArgs) Handles TypeRadioButton_Serv.CheckedChanged
        With TypeRadioButton_Serv
            If .Checked = True Then
                ' Any dots in this value stay in the file name built below.
                VersionTextBox.Text = CommandsSettings_PackageVersion
            End If
        End With
    End Sub

    Private Sub Downloads_ClickLabel_Click(sender As Object, e As EventArgs) Handles Downloads_ClickLabel.Click
        If VersionTextBox.Text = "" Then
            Exit Sub
        End If
        If IsCounting = True Then
            ' Two below the total leaves two more timer ticks before the timer stops.
            Downloads_ClickLabel.Text = DownloadsTotal - 2
        Else
            Me.Cursor = Cursors.WaitCursor
            Downloads_ClickLabel.Text = "0"
            Dim appPublicDocs As String = ""
            If TypeRadioButton_App.Checked = True Then
                ' A version box of "5.0.3" gives "503.txt". The server case gives "s" plus the
                ' version as typed.
                appPublicDocs = VersionTextBox.Text.Replace(".", "") & ".txt"
            Else
                appPublicDocs = "s" & VersionTextBox.Text & ".txt"
            End If

            Try
                ' Verify necessary Files Existence
                If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "downloadscount.txt") = True Then
                    ' Removing an old copy first means the existence check below reflects only
                    ' this download.
                    My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "downloadscount.txt")
                End If
                My.Computer.Network.DownloadFile("http://www.downloads-site.example/mytaxfriend5/count/logs/" & appPublicDocs, RealDirectoryPath() & "downloadscount.txt")

            Catch ex As Exception
                MsgBox(ex.Message, vbOKOnly Or vbCritical, "Download failed")
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            ' The download was succesfull
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "downloadscount.txt") = True Then

                Dim ln As String = ""
                Dim lnTotal As Integer = 0
                ' Fixed file number 1 is released in the Finally block, even when reading fails.
                FileOpen(1, RealDirectoryPath() & "downloadscount.txt", OpenMode.Input)
                Try
                    ' Each line overwrites the total, so the last line wins. A non-numeric line
                    ' raises an error, which is reported here. An empty file leaves the previous
                    ' total.
                    Do While Not EOF(1)
                        DownloadsTotal = LineInput(1)
                    Loop
                Catch ex As Exception
                    MsgBox(ex.Message, vbOKOnly Or vbCritical, "Read failed")
                Finally
                    FileClose(1)                             ' Close the file.
                End Try

            End If

            ' Delete the downloaded file
            Try
                If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "downloadscount.txt") = True Then
                    ' Errors while cleaning up are ignored.
                    My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "downloadscount.txt")
                End If
            Catch ex As Exception
            End Try

            ' A total of zero or less leaves the label at "0" and the timer stopped.
            If DownloadsTotal > 0 Then
                DownloadsCountTimer.Start()
                IsCounting = True
            End If
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub DownloadsCountTimer_Tick(sender As Object, e As EventArgs) Handles DownloadsCountTimer.Tick
        With Downloads_ClickLabel
            ' The label counts up by one per tick from 0. Clearing IsCounting at the end lets the
            ' next click download again.
            If CInt(.Text) = DownloadsTotal Then
                DownloadsCountTimer.Stop()
                IsCounting = False
            Else
                .Text = CInt(.Text) + 1
            End If
        End With
    End Sub

    Private Sub MTF_Official_LinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles MTF_Official_LinkLabel.LinkClicked
        OpenExternalLink("https://www.downloads-site.example/sdm_downloads/my-tax-friend-5-for-windows/")
    End Sub

    Private Sub MTFTaxHeaven_LinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles MTFTaxHeaven_LinkLabel.LinkClicked
        OpenExternalLink("https://www.taxheaven.gr/acforum/files/file/1366-my-tax-friend/")
    End Sub
End Class
