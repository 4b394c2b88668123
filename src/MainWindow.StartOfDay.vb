Imports System.IO
Imports System.Net
Imports System.IO.Compression

Partial Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Start of Day work"

    ''' <summary>
    ''' Runs on each timer tick until CheckNewResult holds any non-empty value, then stops the timer
    ''' so the rest runs once. Only the value "ok" leads to reading the version file and offering
    ''' updates. Any other non-empty value goes straight to the cleanup at the end.
    ''' </summary>
    Private Sub UpdateTimer_Tick(sender As Object, e As EventArgs) Handles UpdateTimer.Tick
        If CheckNewResult <> "" Then
            UpdateTimer.Stop()
            If CheckNewResult = "ok" Then
                ' The file is read in pairs of lines: the program version, then the services
                ' package number. With more than one pair, only the last pair is kept after the
                ' loop.
                If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf5version.ini") Then
                    Dim VersionText As String = ""
                    Dim ServicesVersion As Integer = 0
                    FileOpen(1, RealDirectoryPath() & "mtf5version.ini", OpenMode.Input)
                    Do Until EOF(1)
                        VersionText = LineInput(1)
                        ServicesVersion = LineInput(1)
                    Loop
                    FileClose(1)
                    ' Spaces become dots before parsing. For example "5 2 14" becomes "5.2.14".
                    ' This is compared with the running Major.Minor.Build, say 5.2.13, which is
                    ' lower, so the offer is shown. If the text does not parse, no program update
                    ' is offered.
                    Dim newbuildrev As String = Replace(VersionText, " ", ".")
                    Dim newVersion As Version = Nothing
                    If Version.TryParse(newbuildrev, newVersion) AndAlso New Version(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build) < newVersion Then
                        If MsgBox("Η έκδοση " & newbuildrev & " είναι διαθέσιμη. Θέλετε να την κατεβάσετε και να την εγκαταστήσετε;", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Εντοπίστηκε νέα έκδοση") = MsgBoxResult.Yes Then
                            Me.Cursor = Cursors.WaitCursor
                            ' The counter request is sent only when AdminUpdate is False. Its
                            ' response is closed unread, and any failure is swallowed, so it never
                            ' stops the download that follows.
                            If AdminUpdate = False Then
                                Try
                                    Dim counterRequest As HttpWebRequest = WebRequest.Create("http://www.downloads.example/v5/count/counter.php?page=" & VersionText.Replace(" ", ""))
                                    counterRequest.Method = "GET"
                                    counterRequest.KeepAlive = True
                                    counterRequest.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729"
                                    counterRequest.ContentType = "application/x-www-form-urlencoded"
                                    counterRequest.Referer = "http://www.downloads.example/v5/count/counter.php?page=" & VersionText.Replace(" ", "")
                                    Dim counterResponse As HttpWebResponse = counterRequest.GetResponse()
                                    counterResponse.Close()
                                Catch counterEx As Exception
                                End Try
                            End If

                            Try
                                ' The arguments are an empty user name and password, progress UI
                                ' shown, a 5000 ms connection timeout, and overwrite on. A failure
                                ' jumps to the Catch, which shows the error and skips the
                                ' installer launch.
                                My.Computer.Network.DownloadFile("https://www.downloads.example/v5/mtf5setup.exe", RealDirectoryPath() & "setup.exe", "", "", True, 5000, True)
                                MsgBox("Η νέα έκδοση είναι έτοιμη για εγκατάσταση. Η εφαρμογή θα κλείσει.", MsgBoxStyle.Information, "Κατέβασμα νέας έκδοσης επιτυχές")
                                ' Shell starts the installer without waiting. The End that follows
                                ' terminates the application at once, so on this path the services
                                ' check and the file cleanup below do not run.
                                Shell(RealDirectoryPath() & "setup.exe", AppWinStyle.NormalFocus, False, -1)
                                End
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία εγκατάστασης νέας έκδοσης")
                            End Try
                            Me.Cursor = Cursors.Default
                        End If
                    End If
                    ' The services package is checked on its own, even if the program update was
                    ' declined, failed, or its version text did not parse. For example, a stored
                    ' 12 and a file value of 13 trigger the offer.
                    If ServicesVersion > CommandsSettings_PackageVersion Then
                        If MsgBox("Βρέθηκε νέα έκδοση υπηρεσιών. Με τη νέα έκδοση εμπλουτίζονται οι διαθέσιμες υπηρεσίες και διορθώνονται προβλήματα στην συμπλήρωση των πεδίων. Θέλετε να αναβαθμίσετε το πακέτο υπηρεσιών;", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Εντοπίστηκε νέα έκδοση υπηρεσιών") = MsgBoxResult.Yes Then
                            Me.Cursor = Cursors.WaitCursor
                            If AdminUpdate = False Then
                                Try
                                    Dim counterRequest As HttpWebRequest = WebRequest.Create("http://www.downloads.example/v5/count/counter.php?page=s" & ServicesVersion)
                                    counterRequest.Method = "GET"
                                    counterRequest.KeepAlive = True
                                    counterRequest.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729"
                                    counterRequest.ContentType = "application/x-www-form-urlencoded"
                                    counterRequest.Referer = "https://www.downloads.example/v5/count/counter.php?page=s" & ServicesVersion
                                    Dim counterResponse As HttpWebResponse = counterRequest.GetResponse()
                                    counterResponse.Close()
                                Catch counterEx As Exception
                                End Try
                            End If

                            Try
                                My.Computer.Network.DownloadFile("https://www.downloads.example/v5/sp.zip", RealDirectoryPath() & "sp.zip", "", "", True, 5000, True)
                                ' The downloaded archive is extracted entry by entry into the
                                ' program folder, and existing files are overwritten.
                                Using archive As ZipArchive = ZipFile.OpenRead(RealDirectoryPath() & "sp.zip")
                                    ' An empty RealDirectoryPath falls back to ".", which
                                    ' GetFullPath resolves against the current directory. The
                                    ' trailing separator makes the prefix test below exact, so a
                                    ' folder such as C:\app2 is not taken as inside C:\app.
                                    Dim extractRoot As String = Path.GetFullPath(If(String.IsNullOrEmpty(RealDirectoryPath()), ".", RealDirectoryPath()))
                                    If Not extractRoot.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                                        extractRoot &= Path.DirectorySeparatorChar
                                    End If
                                    For Each entry As ZipArchiveEntry In archive.Entries
                                        Dim destinationPath As String = Path.GetFullPath(Path.Combine(extractRoot, entry.FullName))
                                        ' An entry whose resolved path lands outside extractRoot,
                                        ' for example one named with ..\ segments, is skipped and
                                        ' never written.
                                        If Not destinationPath.StartsWith(extractRoot, StringComparison.OrdinalIgnoreCase) Then
                                            Continue For
                                        End If
                                        Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                                        If (Not Directory.Exists(destinationDir)) Then
                                            Directory.CreateDirectory(destinationDir)
                                        End If
                                        ' Directory entries end in a separator, so GetFileName
                                        ' returns empty for them. Only their folder is created,
                                        ' and nothing is extracted.
                                        Dim fileName As String = Path.GetFileName(destinationPath)
                                        If (Not String.IsNullOrEmpty(fileName)) Then
                                            entry.ExtractToFile(destinationPath, True)
                                        End If
                                    Next
                                End Using
                                ' The new package number is stored and saved only after every
                                ' entry was extracted without an exception. If extraction fails
                                ' partway, the old number stays and the upgrade is offered again
                                ' next time.
                                CommandsSettings_PackageVersion = ServicesVersion
                                ExportSettings()
                                MsgBox("Το πακέτο υπηρεσιών αναβαθμίστηκε επιτυχώς.", MsgBoxStyle.Information, "Επιτυχία")
                                ' After the files are replaced, the services are reloaded, then
                                ' the menu is rebuilt from them and the updates area rearranged,
                                ' so the menu reflects the new package.
                                ImportServices()
                                CreateServicesMenu()
                                ArrangeUpdatesArea()
                            Catch ex As Exception
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία αναβάθμισης υπηρεσιών")
                            End Try
                            Me.Cursor = Cursors.Default
                        End If
                    End If
                End If
            End If
            ' Both downloaded helper files are removed after any finished check. Deletion errors
            ' are ignored.
            Try
                If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf5version.ini") Then
                    My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mtf5version.ini")
                End If
                If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "sp.zip") Then
                    My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "sp.zip")
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub InitFirefoxPDF()
        ' ActiveService is assigned before the browser form is shown, the same order the other
        ' service starters below use.
        ActiveService = "InitPDF"
        FirefoxWebBrowser.Show()
    End Sub

#End Region

    ''' <summary>
    ''' Called when the client list's selection changes or it gains focus. With nothing selected,
    ''' ActiveUserInfo becomes Nothing and every per-client menu is disabled. Handlers that read
    ''' ActiveUserInfo rely on this to stay unreachable without a client.
    ''' </summary>
    Public Sub FormArrangebySelectedUser()
        If MainUsersListView.SelectedItems.Count = 0 Then
            ActiveUserInfo = Nothing
            Main_DocumentsToolStripDropDownButton.Enabled = False
            Main_ServicesToolStripDropDownButton.Enabled = False
            Main_ServicesSearchToolStripButton.Enabled = False
            Tools_UserCheckKartaErgasiasToolStripMenuItem.Enabled = False
            Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem.Enabled = False
            Tools_UserCheckKartaAnergiasToolStripMenuItem.Enabled = False
            UserActions_UserToolsToolStripMenuItem.Enabled = False
            Tools_ExportDataToolStripMenuItem.Enabled = False
        Else
            ' The first selected item's Text is the key into UsersInfo, and the same Text is
            ' copied into the record's Index.
            ActiveUserInfo = UsersInfo(MainUsersListView.SelectedItems(0).Text)
            ActiveUserInfo.Index = MainUsersListView.SelectedItems(0).Text
            Main_DocumentsToolStripDropDownButton.Enabled = True
            Main_ServicesToolStripDropDownButton.Enabled = True
            Main_ServicesSearchToolStripButton.Enabled = True
            Tools_UserCheckKartaErgasiasToolStripMenuItem.Enabled = True
            Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem.Enabled = True
            Tools_UserCheckKartaAnergiasToolStripMenuItem.Enabled = True
            UserActions_UserToolsToolStripMenuItem.Enabled = True
            Tools_ExportDataToolStripMenuItem.Enabled = True
        End If
    End Sub


    Public Sub StartWebServiceOld(ByVal thetoolstripmenu As ToolStripMenuItem)
        Me.Cursor = Cursors.WaitCursor
        ' The menu item's Tag is the service identifier. ActiveStep is reset to 1 only after the
        ' browser form is shown.
        ActiveService = thetoolstripmenu.Tag
        FirefoxWebBrowser.Show()
        ActiveStep = 1
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub StartWebServicebyTag(ByVal thetoolstripmenutag As String)
        Me.Cursor = Cursors.WaitCursor
        ' The tag is recorded through AddLastService before it becomes ActiveService.
        AddLastService(thetoolstripmenutag)
        ActiveService = thetoolstripmenutag
        ' If the command center form already exists, it is closed first so that Show opens it
        ' again for the new ActiveService instead of leaving it on the previous one.
        If MTF5_CommandCenter.IsHandleCreated Then
            MTF5_CommandCenter.Close()
        End If
        MTF5_CommandCenter.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub StartWebServicebyTagExternal(ByVal thetoolstripmenutag As String)
        Me.Cursor = Cursors.WaitCursor
        ActiveService = thetoolstripmenutag
        ' Opens the URL that GetServiceURL returns for the tag outside the program. Unlike
        ' StartWebServicebyTag, this adds nothing to the last-services list.
        OpenExternalLink(GetServiceURL(ActiveService))
        ActiveStep = 1
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The choice dialog appears only when a second KEAO username is stored; with just one account
    ''' the function returns True straight away. It returns False only when the dialog is cancelled.
    ''' Any other dialog result, including OK, gives True.
    ''' </summary>
    Public Function KEAOControlCenterPass() As Boolean
        With ActiveUserInfo
            If .Codes_KEAO_Username2 <> "" Then
                ' The items are cleared first so repeated calls do not pile up entries. Each label
                ' comes from a stored fund field passed through DecryptMe, or is a numbered
                ' placeholder when that field is empty.
                KEAOSelect.KEAOSelectComboBox.Items.Clear()
                If .Codes_KEAO_Tameio <> "" Then
                    KEAOSelect.KEAOSelectComboBox.Items.Add(DecryptMe(.Codes_KEAO_Tameio))
                Else
                    KEAOSelect.KEAOSelectComboBox.Items.Add("Ταμείο #1")
                End If
                If .Codes_KEAO_Tameio2 <> "" Then
                    KEAOSelect.KEAOSelectComboBox.Items.Add(DecryptMe(.Codes_KEAO_Tameio2))
                Else
                    KEAOSelect.KEAOSelectComboBox.Items.Add("Ταμείο #2")
                End If
                ' The first fund is preselected, so accepting the dialog without a change picks
                ' it. The selection stays on KEAOSelect and is not read here.
                KEAOSelect.KEAOSelectComboBox.SelectedIndex = 0
                If KEAOSelect.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Return False
                End If
            Else
                Return True
            End If

        End With
        Return True
    End Function

    ''' <summary>
    ''' Checks only the username field belonging to the given service type. The services drop-down
    ''' is closed before the message box so the two do not overlap. A type not listed here, or an
    ''' empty one, passes with True.
    ''' </summary>
    Public Function ServicesControlCenterPass(ByVal servicetype As String) As Boolean
        Select Case servicetype
            Case "taxisnet"
                If ActiveUserInfo.Codes_AADE_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Taxisnet. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "dimos"
                If ActiveUserInfo.Codes_Dimos_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Δήμου. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "epimelitirio"
                If ActiveUserInfo.Codes_Epimelitirio_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Επιμελητηρίου. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "ermis"
                If ActiveUserInfo.Codes_Ermis_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Ermis (e-ΚΕΠ). Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "gemi"
                If ActiveUserInfo.Codes_GEMI_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Γ.Ε.ΜΗ. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "ika"
                If ActiveUserInfo.Codes_IKA_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Ι.Κ.Α. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            ' This checks the first KEAO username. The second one is handled by
            ' KEAOControlCenterPass, which the services handler calls after this for "keao".
            Case "keao"
                If ActiveUserInfo.Codes_KEAO_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Κ.Ε.Α.Ο. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "oaed"
                If ActiveUserInfo.Codes_OAED_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Δ.ΥΠ.Α.. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "oaee"
                If ActiveUserInfo.Codes_OAEE_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Ο.Α.Ε.Ε. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "etimologio"
                If ActiveUserInfo.Codes_timologio_Username = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία σύνδεσης στην πλατφόρμα e-Timologio. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            ' "etimologio" and "eTimologio_Filikos" are separate tags that check different
            ' username fields.
            Case "eTimologio_Filikos"
                If ActiveUserInfo.Codes_timologio_FilikosUsername = "" Then
                    Main_ServicesToolStripDropDownButton.DropDown.Close()
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία σύνδεσης Φιλικών Κωδικών για την πλατφόρμα e-Timologio. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
        End Select
        Return True
    End Function

    Private Sub UsersActions_AddToolStripButton_Click(sender As Object, e As EventArgs) Handles UsersActions_AddToolStripButton.Click
        ' -1 is passed instead of a list key, unlike the edit handler, which passes the selected
        ' item's Text. The list is refilled only when the dialog returns OK.
        UserEdit.ReadUserInfo(-1)
        If UserEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
            FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
        End If
    End Sub


    Private Sub UsersActions_EditToolStripButton_Click(sender As Object, e As EventArgs) Handles UsersActions_EditToolStripButton.Click
        If MainUsersListView.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            ' Only the first selected client is opened, even when several are selected.
            UserEdit.ReadUserInfo(MainUsersListView.SelectedItems(0).Text)
            If UserEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
                FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
            End If
        End If
    End Sub


    ''' <summary>
    ''' These tool dialogs are modal, so the main window waits until they are closed.
    ''' </summary>
    Private Sub Tools_DetaxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_DetaxToolStripMenuItem.Click
        Apoforologisi.ShowDialog()
    End Sub

    Private Sub Tools_CheckNumberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_CheckNumberToolStripMenuItem.Click
        CheckAFMCorrect.ShowDialog()
    End Sub
End Class
