Imports System.IO.Compression

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes a check result into the row whose first-column text equals the given index, then
    ''' deselects that row. UsersMessages_SearchType picks the column: type 0 writes the
    ''' second-to-last column and type 1 writes the last. For example, with 6 columns a messages
    ''' check fills sub-item 4 and a debts check fills sub-item 5. Only the first matching row is
    ''' updated. An empty list or an empty index returns without any change.
    ''' </summary>
    Public Sub SetUsersMessagesResultText(ByVal theindex As String, ByVal theresulttext As String)
        Dim mylistbox As ListView = UsersMessagesListView
        If mylistbox.Items.Count = 0 Then Exit Sub
        If theindex = "" Then Exit Sub
        For i = 0 To mylistbox.Items.Count - 1
            If mylistbox.Items(i).Text = theindex Then
                Select Case UsersMessages_SearchType
                    Case 0 'Μηνύματα
                        mylistbox.Items(i).SubItems(mylistbox.Columns.Count - 2).Text = theresulttext
                    Case 1 'Χρεώσεις
                        mylistbox.Items(i).SubItems(mylistbox.Columns.Count - 1).Text = theresulttext
                End Select
                ' Deselecting marks the row as done. The timer always takes the first
                ' still-selected row, so a row left selected would be checked again on the next
                ' tick.
                mylistbox.Items(i).Selected = False
                ' Progress is the number of rows already deselected. For example, if Maximum was
                ' set to 10 at the start and 7 rows are still selected, the bar shows 3.
                UsersMessagesProgressBar.Value = UsersMessagesProgressBar.Maximum - mylistbox.SelectedItems.Count
                UsersMessagesProgressBar.Refresh()
                Exit Sub
            End If
        Next
        mylistbox = Nothing
    End Sub

    ''' <summary>
    ''' Runs the check one user at a time. While a lookup is in progress, each tick returns at once.
    ''' Otherwise the tick takes the first selected row as the current user, raises the busy flag
    ''' and shows the browser form. Once the selection is empty, the run ends.
    ''' </summary>
    Private Sub UsersMessagesTimer_Tick(sender As Object, e As EventArgs) Handles UsersMessagesTimer.Tick
        ' The flag is raised below just before the browser form is shown. While it stays true,
        ' every tick returns here, so a new lookup cannot start over the one already running.
        If UsersMessages_OnProgress Then Exit Sub
        If UsersMessagesListView.SelectedItems.Count = 0 Then 'end checking when nothing is selected
            EndUsersMessagesProcedure()
            Exit Sub
        End If
        ' The row's first-column text becomes the current search index. SetUsersMessagesResultText
        ' later finds the row to fill by matching that same column text.
        UsersMessages_SearchUserIndex = UsersMessagesListView.SelectedItems(0).Text
        UsersMessages_OnProgress = True
        FireFoxWebBrowser_ForMessages.Show()
    End Sub

    Private Sub UsersMessages_StopToolStripButton_Click(sender As Object, e As EventArgs) Handles UsersMessages_StopToolStripButton.Click
        EndUsersMessagesProcedure()
    End Sub

    ''' <summary>
    ''' After a Yes confirmation, removes every selected row. It then rebuilds the stored list
    ''' string from the rows that remain and saves settings, so the removal lasts across sessions.
    ''' Totals are refreshed whether or not the user confirmed.
    ''' </summary>
    Private Sub UsersMessages_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles UsersMessages_DeleteToolStripButton.Click
        Dim mylistview As ListView = UsersMessagesListView
        If mylistview.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("Θέλετε να διαγράψετε " & mylistview.SelectedItems.Count & " χρήστες από τη λίστα; Η ενέργεια αυτή δε μπορεί να αναιρεθεί.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.Yes Then
            ' The loop runs backward so the indices of rows not yet visited stay valid as rows are
            ' removed. A forward loop would skip the row that follows each removed one.
            For i1 = mylistview.Items.Count - 1 To 0 Step -1
                If mylistview.Items(i1).Selected = True Then mylistview.Items(i1).Remove()
            Next
            ' The settings string is regenerated from the remaining rows before ExportSettings, so
            ' the saved list matches what is on screen.
            CommandsSettings_UsersMessagesString = CodesProc_CreateUsersMessagesStringFromListview(UsersMessagesListview)
            ExportSettings()
        End If
        mylistview = Nothing
        RefreshTotals()
    End Sub

    Private Sub UsersMessages_SelectAlloolStripButton_Click(sender As Object, e As EventArgs) Handles UsersMessages_SelectAlloolStripButton.Click
        ListsActions_SelectAll(UsersMessagesListView)
    End Sub

    Private Sub UsersMessages_SelectNoneToolStripButton_Click(sender As Object, e As EventArgs) Handles UsersMessages_SelectNoneToolStripButton.Click
        ListsActions_SelectNone(UsersMessagesListView)
    End Sub

    ''' <summary>
    ''' The double-click, the Delete key and the context-menu items all call PerformClick on the
    ''' toolbar buttons. Each action's logic therefore lives in one handler only.
    ''' </summary>
    Private Sub UsersMessagesListView_DoubleClick(sender As Object, e As EventArgs) Handles UsersMessagesListView.DoubleClick
        UserMessages_MessagesToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Acts on the first selected row only. Its text is the key into UsersInfo. The record found
    ''' becomes ActiveUserInfo, its Index is set to that same key, and then the service tagged
    ''' "Taxisnet_Messages" is started.
    ''' </summary>
    Private Sub UserMessages_MessagesToolStripButton_Click(sender As Object, e As EventArgs) Handles UserMessages_MessagesToolStripButton.Click
        Dim mylistview As ListView = UsersMessagesListView
        If mylistview.SelectedItems.Count = 0 Then Exit Sub
        ActiveUserInfo = UsersInfo(mylistview.SelectedItems(0).Text)
        ActiveUserInfo.Index = mylistview.SelectedItems(0).Text
        StartWebServicebyTag("Taxisnet_Messages")
        mylistview = Nothing
    End Sub

    Private Sub UsersMessagesListView_KeyUp(sender As Object, e As KeyEventArgs) Handles UsersMessagesListView.KeyUp
        ' The Delete key goes through the same confirmation prompt as the toolbar button, so a key
        ' press cannot remove rows without a Yes.
        If e.KeyCode = Keys.Delete Then UsersMessages_DeleteToolStripButton.PerformClick()
    End Sub

    Private Sub UsersMessages_MessagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersMessages_MessagesToolStripMenuItem.Click
        UserMessages_MessagesToolStripButton.PerformClick()
    End Sub

    Private Sub UsersMessages_DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersMessages_DeleteToolStripMenuItem.Click
        UsersMessages_DeleteToolStripButton.PerformClick()
    End Sub

    Private Sub UsersMessages_RunToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersMessages_RunToolStripMenuItem.Click
        RunCheck_MessagesToolStripMenuItem.PerformClick()
    End Sub

    Private Sub UsersMessages_StopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersMessages_StopToolStripMenuItem.Click
        UsersMessages_StopToolStripButton.PerformClick()
    End Sub

    Private Sub UsersMessages_SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersMessages_SelectAllToolStripMenuItem.Click
        UsersMessages_SelectAlloolStripButton.PerformClick()
    End Sub

    Private Sub UsersMessages_SelectNoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersMessages_SelectNoneToolStripMenuItem.Click
        UsersMessages_SelectNoneToolStripButton.PerformClick()
    End Sub

    Private Sub UsersActions_AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersActions_AddToolStripMenuItem.Click
        UsersActions_AddToolStripButton.PerformClick()
    End Sub

    Private Sub UsersActions_EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersActions_EditToolStripMenuItem.Click
        UsersActions_EditToolStripButton.PerformClick()
    End Sub

    Private Sub UsersActions_DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersActions_DeleteToolStripMenuItem.Click
        UsersActions_DeleteToolStripButton.PerformClick()
    End Sub

    Private Sub UsersActions_MessagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersActions_MessagesToolStripMenuItem.Click
        UserActions_TaxisnetMessagesToolStripButton.PerformClick()
    End Sub

    Private Sub UsersActions_AddUsersMessagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersActions_AddUsersMessagesToolStripMenuItem.Click
        UsersActions_AddToUserMessagesListToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Cancels the menu when no user is selected. Otherwise it rebuilds the client-forms submenu
    ''' and sets each item's state by selection size. With exactly one user selected, single-user
    ''' actions are enabled. With several, those actions are disabled, while Add, Export data and
    ''' Add-to-messages-list stay enabled.
    ''' </summary>
    Private Sub UsersContextMenuStrip_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles UsersContextMenuStrip.Opening

        If MainUsersListView.SelectedItems.Count = 0 Then e.Cancel = True
        With UserActions_ClientFormsToolStripMenuItem
            .Enabled = False
            .DropDownItems.Clear()
            Try
                ' The submenu gets one entry per .rtf file in the clientforms folder, with ".rtf"
                ' removed from the name. Any exception, such as a missing folder, is swallowed,
                ' which leaves the submenu empty and disabled.
                Dim di As New IO.DirectoryInfo(RealDirectoryPath() & "clientforms")
                Dim aryFi As IO.FileInfo() = di.GetFiles("*.rtf")
                If aryFi.Length > 0 Then .Enabled = True
                Dim fi As IO.FileInfo
                For Each fi In aryFi
                    .DropDownItems.Add(fi.Name.Replace(".rtf", ""))
                Next
            Catch ex As Exception
            End Try
        End With
        CreateFavoritessMenu()
        If MainUsersListView.SelectedItems.Count = 1 Then
            ' Switching is offered only when the selected user's record has a non-empty
            ' AFMSoulmate. The click handler further down searches for that value.
            If UsersInfo(MainUsersListView.SelectedItems(0).Text).AFMSoulmate <> "" Then
                UsersActions_SwitchSoulmateToolStripMenuItem.Enabled = True
            Else
                UsersActions_SwitchSoulmateToolStripMenuItem.Enabled = False
            End If
            UsersActions_FavoritesToolStripMenuItem.Enabled = True
            ' The last-used submenu is enabled only if at least one service has been recorded in
            ' LastUsedServices.
            If LastUsedServices.Count > 0 Then
                UsersActions_LastUsedToolStripMenuItem.Enabled = True
            Else
                UsersActions_LastUsedToolStripMenuItem.Enabled = False
            End If
            UsersActions_AddToolStripMenuItem.Enabled = True
            UsersActions_EditToolStripMenuItem.Enabled = True
            UsersActions_DeleteToolStripMenuItem.Enabled = True
            ' Enabled only if the file scan above added at least one form, so a failed scan keeps
            ' this item disabled.
            UserActions_ClientFormsToolStripMenuItem.Enabled = UserActions_ClientFormsToolStripMenuItem.DropDownItems.Count > 0
            UserActions_ExportDataToolStripMenuItem.Enabled = True
            UsersActions_MessagesToolStripMenuItem.Enabled = True
            UsersActions_AddUsersMessagesToolStripMenuItem.Enabled = True
        Else
            UsersActions_SwitchSoulmateToolStripMenuItem.Enabled = False
            UsersActions_FavoritesToolStripMenuItem.Enabled = False
            UsersActions_LastUsedToolStripMenuItem.Enabled = False
            UsersActions_AddToolStripMenuItem.Enabled = True
            UsersActions_EditToolStripMenuItem.Enabled = False
            UsersActions_DeleteToolStripMenuItem.Enabled = False
            UserActions_ClientFormsToolStripMenuItem.Enabled = False
            UserActions_ExportDataToolStripMenuItem.Enabled = True
            UsersActions_MessagesToolStripMenuItem.Enabled = False
            UsersActions_AddUsersMessagesToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub UsersMessagesContextMenuStrip_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles UsersMessagesContextMenuStrip.Opening
        ' With nothing selected, every item in this menu would lack a target row, so the menu is
        ' suppressed.
        If UsersMessagesListView.SelectedItems.Count = 0 Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Checks the list and the selection, then starts the timer-driven run. Type 0 checks messages
    ''' and type 1 checks debts. The type is stored in UsersMessages_SearchType, which later picks
    ''' the result column. The run is refused for an empty list, for an empty selection, or for more
    ''' than 100 selected users.
    ''' </summary>
    Private Sub StartUsersMessagesCheck(ByVal type As Byte)
        Dim myuserlistview As ListView = UsersMessagesListView
        If myuserlistview.Items.Count = 0 Then
            MsgBox("Ή λίστα ελέγχου μηνυμάτων είναι κενή. Προσθέστε χρήστες από την καρτέλα ''Χρήστες'' με δεξί κλικ και 'Προσθήκη σε λίστα ελέγχου μηνυμάτων'", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Καμία επιλογή")
            Exit Sub
        End If
        If myuserlistview.SelectedItems.Count = 0 Then
            MsgBox("Δεν έχετε επιλέξει χρήστες για αναζήτηση νέων μηνυμάτων. Επιλέξτε πολλαπλούς χρήστες χρησιμοποιώντας τα πλήκτρα Shift+επιλογή ή Ctrl+επιλογή ή πατήστε το πλήκτρο ''Επιλογή όλων''.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Καμία επιλογή")
            Exit Sub
        End If
        If myuserlistview.SelectedItems.Count > 100 Then
            MsgBox("Για λόγους αποφυγής υπερφόρτωσης των συστημάτων της ΑΑΔΕ, ο μεγιστός αριθμός χρηστών ανά αναζήτηση είναι 100." & vbNewLine & vbNewLine & "Έχουν επιλεγεί " & myuserlistview.SelectedItems.Count & " χρήστες.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Ποιλλοί χρήστες")
            Exit Sub
        End If
        ' Maximum is fixed to the number of users selected at the start. Each finished row is
        ' deselected, so the bar reads Maximum minus the rows still selected. For example, 40
        ' selected gives a Maximum of 40.
        UsersMessagesProgressBar.Value = 0
        UsersMessagesProgressBar.Maximum = myuserlistview.SelectedItems.Count
        ' The selection serves as the work queue, so the list is disabled to stop the user from
        ' changing it while the timer consumes it.
        myuserlistview.Enabled = False
        myuserlistview = Nothing
        UsersMessages_SearchType = type
        UsersMessagesTimer.Start()
    End Sub
    Private Sub RunCheck_MessagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunCheck_MessagesToolStripMenuItem.Click
        StartUsersMessagesCheck(0) 'Μηνύματα
    End Sub

    Private Sub RunCheck_DebtsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunCheck_DebtsToolStripMenuItem.Click
        StartUsersMessagesCheck(1) 'Χρεώσεις
    End Sub

    Private Sub UsersMessages_RunDebtsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersMessages_RunDebtsToolStripMenuItem.Click
        RunCheck_DebtsToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Mirrors the messages button, but starts the service tagged "Taxisnet_Prospopoiimeni" for the
    ''' first selected row.
    ''' </summary>
    Private Sub UserMessages_DebtsToolStripButton_Click(sender As Object, e As EventArgs) Handles UserMessages_DebtsToolStripButton.Click
        Dim mylistview As ListView = UsersMessagesListView
        If mylistview.SelectedItems.Count = 0 Then Exit Sub
        ActiveUserInfo = UsersInfo(mylistview.SelectedItems(0).Text)
        ActiveUserInfo.Index = mylistview.SelectedItems(0).Text
        StartWebServicebyTag("Taxisnet_Prospopoiimeni")
        mylistview = Nothing
    End Sub

    Private Sub Comments_ServiceBugToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Comments_ServiceBugToolStripMenuItem.Click
        ' Answering No returns before the cursor changes. The wait cursor is shown only while the
        ' external link is being opened.
        If MsgBox("Πριν μας στείλετε μήνυμα σχετικά με πρόβλημα σε ηλεκτρονική υπηρεσία, βεβαιωθείτε ότι δεν οφείλεται σε προσωρινή αδυναμία πρόσβασης σε ηλεκτρονικές υπηρεσίες με υπαιτιότητα του φορέα. Αν επιθυμείτε απάντηση ή επικοινωνία μαζί μας, μην ξεχάσετε να γράψετε το email σας στην φόρμα. Θέλετε να συνέχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        OpenExternalLink("https://www.vendor.example/app-servicebug/")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Comments_AppBugToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Comments_AppBugToolStripMenuItem.Click
        If MsgBox("Πριν μας στείλετε μήνυμα σχετικά με πρόβλημα στη λειτουργία της εφαρμογής, βεβαιωθείτε ότι δεν οφείλεται σε προσωρινή αδυναμία πρόσβασης σε ηλεκτρονικές υπηρεσίες με υπαιτιότητα του φορέα και αναφέρετε σε ποιες περιπτώσεις προκύπτει (πχ όταν πατάτε κάποιο πλήκτρο ή επεξεργάζεστε κάποιο πεδίο). Αν επιθυμείτε απάντηση ή επικοινωνία μαζί μας, μην ξεχάσετε να γράψετε το email σας στην φόρμα. Θέλετε να συνέχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        OpenExternalLink("https://www.vendor.example/app-appbug/")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Comments_NewServiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Comments_NewServiceToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        OpenExternalLink("https://www.vendor.example/app-newservice/")
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Comments_FeedbackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Comments_FeedbackToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        OpenExternalLink("https://www.vendor.example/app-feedback/")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub UserMessages_DebtsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserMessages_DebtsToolStripMenuItem.Click
        UserMessages_DebtsToolStripButton.PerformClick()
    End Sub

    Private Sub AdminTools_RunUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_RunUpdateToolStripMenuItem.Click
        ' CheckNewResult and AdminUpdate are assigned before the worker starts, so the worker and
        ' UpdateTimer begin this run with these values.
        CheckNewResult = ""
        AdminUpdate = True
        UpdateBackgroundWorker.RunWorkerAsync()
        UpdateTimer.Start()
    End Sub

    Private Sub Documents_FormClientPrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Documents_FormClientPrintToolStripMenuItem.Click
        ' The New button is clicked first so the form opens in its fresh state each time.
        PrintClientForm.NewToolStripButton.PerformClick()
        PrintClientForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints the clicked client form without further user input. The .rtf path is built from the
    ''' clicked item's text in the same folder that filled the submenu. It is placed in
    ''' SaveToolStripButton.Tag before Refresh and Print are triggered, so both act on that file.
    ''' The form is closed afterwards.
    ''' </summary>
    Private Sub ClientFormsToolStripMenuItem_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles UserActions_ClientFormsToolStripMenuItem.DropDownItemClicked
        Me.Cursor = Cursors.WaitCursor
        PrintClientForm.SaveToolStripButton.Tag = RealDirectoryPath() & "clientforms\" & e.ClickedItem.Text & ".rtf"
        PrintClientForm.RefreshToolStripButton.PerformClick()
        PrintClientForm.PrintToolStripButton.PerformClick()
        PrintClientForm.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Main_ServicesSearchToolStripButton_Click(sender As Object, e As EventArgs) Handles Main_ServicesSearchToolStripButton.Click
        ServicesSearch.ShowDialog()
    End Sub

    Private Sub UserActions_SaveDataToolStripButton_Click(sender As Object, e As EventArgs) Handles UserActions_SaveDataToolStripButton.Click
        ExportAll(True)
    End Sub

    Private Sub UserActions_SearchToolStripTextBox_TextChanged(sender As Object, e As EventArgs) Handles UserActions_SearchToolStripTextBox.TextChanged
        ' The list is refilled on every keystroke only when RefreshOnType is on. The soulmate
        ' handler below refills the list itself only when this setting is off, so in either case
        ' the list is refilled exactly once.
        If CommandsSettings_RefreshOnType = True Then FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub

    Private Sub SettingsAndSystem_SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsAndSystem_SettingsToolStripMenuItem.Click
        If Settings.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SetUserColumnsString() ' the columns chosen in Settings are what a resize applies again
            UpdateCategoriesToolStripButton()
        End If
    End Sub

    ''' <summary>
    ''' Restores from a chosen zip. Each entry is extracted under the application folder, and
    ''' existing files are overwritten. Entries whose resolved path falls outside that folder are
    ''' skipped. On success the application restarts. Any exception is shown in a message box, and
    ''' no restart happens.
    ''' </summary>
    Private Sub SettingsAndSystem_RestoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsAndSystem_RestoreToolStripMenuItem.Click
        If MsgBox("Με τη διαδικασία αυτή θα επαναφέρετε τα στοιχεία χρηστών και τις ρυθμίσεις σε προηγούμενη κατάσταση." & vbNewLine & vbNewLine & "ΠΡΟΣΟΧΗ! Τα τωρινά στοιχεία θα αντικασταθούν και δεν υπάρχει δυνατότητα αναίρεσης." & vbNewLine & vbNewLine & "Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub
        Dim myfile As String = ""
        With RestoreOpenFileDialog
            .Filter = "Zip files|*.zip"
            .InitialDirectory = RealDirectoryPath()
            .FileName = ""
            .Title = "Επιλογή αρχείου για επαναφορά"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then myfile = .FileName
        End With
        If myfile = "" Then Exit Sub
        Try
            Dim restoreBase As String = RealDirectoryPath()
            ' The base path is made absolute and given a trailing separator, so the prefix test
            ' accepts only the folder and its children. For example, with a base of C:\App\, the
            ' path C:\App\docs\a.rtf passes but C:\AppOld\x.dat does not.
            Dim baseFullPath As String = IO.Path.GetFullPath(If(String.IsNullOrEmpty(restoreBase), ".", restoreBase))
            If Not baseFullPath.EndsWith(IO.Path.DirectorySeparatorChar.ToString()) Then baseFullPath &= IO.Path.DirectorySeparatorChar
            Using archive = ZipFile.OpenRead(myfile)
                For Each entry In archive.Entries
                    Dim destinationPath As String = IO.Path.GetFullPath(IO.Path.Combine(restoreBase, entry.FullName))
                    ' An entry such as "..\x.dat" resolves above the base folder and is skipped.
                    ' The comparison ignores case, in line with Windows paths.
                    If Not destinationPath.StartsWith(baseFullPath, StringComparison.OrdinalIgnoreCase) Then Continue For
                    Dim destinationDirectory As String = IO.Path.GetDirectoryName(destinationPath)
                    If Not IO.Directory.Exists(destinationDirectory) Then IO.Directory.CreateDirectory(destinationDirectory)
                    Dim fileName = IO.Path.GetFileName(destinationPath)
                    ' A directory entry resolves to a path with no file name. For it, only the
                    ' folder is created above, and nothing is extracted.
                    If Not String.IsNullOrEmpty(fileName) Then
                        entry.ExtractToFile(destinationPath, True)
                    End If
                Next
            End Using
            MsgBox("Η επαναφορά των στοιχείων ολοκληρώθηκε. Θα γίνει επανεκκίνηση της εφαρμογής.", MsgBoxStyle.Information, "Επιτυχία")
            Application.Restart()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία επαναφοράς")
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the driver zip into ChromeDriverNewEXEPath, extracts it and deletes the zip.
    ''' Returns True on success. On any failure it shows the error and returns False. A failure to
    ''' delete the zip afterwards is ignored and still gives True. The path is joined by plain
    ''' concatenation, so it must end with a separator.
    ''' </summary>
    Function DownloadLatestChromeDriver() As Boolean
        Try
            If Not My.Computer.FileSystem.DirectoryExists(ChromeDriverNewEXEPath) Then My.Computer.FileSystem.CreateDirectory(ChromeDriverNewEXEPath)
            ' Any earlier zip is removed first so the download writes a fresh file.
            If My.Computer.FileSystem.FileExists(ChromeDriverNewEXEPath & "chromedriver.zip") Then My.Computer.FileSystem.DeleteFile(ChromeDriverNewEXEPath & "chromedriver.zip")
            My.Computer.Network.DownloadFile("https://www.vendor.example/app/driver_new/chromedriver-win64.zip", ChromeDriverNewEXEPath & "chromedriver.zip")
            Using archive = ZipFile.OpenRead(ChromeDriverNewEXEPath & "chromedriver.zip")
                For Each entry In archive.Entries
                    ' entry.Name omits the folder part, so every file lands directly in the driver
                    ' folder, and entries that share a name overwrite each other. Directory
                    ' entries have an empty Name and are skipped by the check below.
                    Dim destinationPath As String = IO.Path.Combine(ChromeDriverNewEXEPath, entry.Name)
                    Dim fileName = IO.Path.GetFileName(destinationPath)
                    If Not String.IsNullOrEmpty(fileName) Then
                        entry.ExtractToFile(destinationPath, True)
                    End If
                Next
            End Using
            Try
                My.Computer.FileSystem.DeleteFile(ChromeDriverNewEXEPath & "chromedriver.zip")
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MsgBox("Πρόβλημα κατά την αναβάθμιση του οδηγού." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Αποτυχία αναβάθμισης οδηγού")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Writes a zip containing the three data files at its root. It also adds the top-level files
    ''' of clientforms, docs and services, plus those of HeatInvoices when that folder exists, each
    ''' under its folder's name. The restore above therefore recreates the same layout under the
    ''' application folder. The suggested file name comes from CreateDateID.
    ''' </summary>
    Private Sub SettingsAndSystem_BackupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsAndSystem_BackupToolStripMenuItem.Click
        If MsgBox("Με τη διαδικασία αυτή θα δημιουργήσετε ένα αρχείο με τα στοιχεία χρηστών και τις ρυθμίσεις που έχετε, ώστε να τα επαναφέρετε μελλοντικά ή να τα μεταφέρετε σε άλλη εγκατάσταση ή υπολογιστή. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub
        Dim myfile As String = ""
        Dim mydir As String = ""
        With BackupSaveFileDialog
            .Filter = "Zip files|*.zip"
            .InitialDirectory = RealDirectoryPath()
            .Title = "Επιλογή αρχείου για δημιουργία αντιγράφου ασφαλείας"
            .FileName = CreateDateID()
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                mydir = IO.Path.GetDirectoryName(.FileName)
                myfile = IO.Path.GetFileName(.FileName)
            End If
        End With
        If myfile = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim filesToZip As New List(Of String)
        filesToZip.Add(RealDirectoryPath() & "mtf4.dat")
        filesToZip.Add(RealDirectoryPath() & "settings.dat")
        filesToZip.Add(RealDirectoryPath() & "services_new.dat")
        Dim clientFormsFiles As String() = System.IO.Directory.GetFiles(RealDirectoryPath() & "clientforms\")
        Dim docsFiles As String() = System.IO.Directory.GetFiles(RealDirectoryPath() & "docs\")
        Dim servicesFiles As String() = System.IO.Directory.GetFiles(RealDirectoryPath() & "services\")
        ' HeatInvoices is the only folder treated as optional. When it is absent, it contributes
        ' an empty list and no entries.
        Dim heatInvoicesFiles As String() = If(System.IO.Directory.Exists(RealDirectoryPath() & "HeatInvoices\"), System.IO.Directory.GetFiles(RealDirectoryPath() & "HeatInvoices\"), Array.Empty(Of String)())
        Try
            ' The full path chosen in the dialog is used. FileMode.Create overwrites an existing
            ' file of that name.
            Using archive As New ZipArchive(New IO.FileStream(BackupSaveFileDialog.FileName, IO.FileMode.Create), ZipArchiveMode.Create)
                For Each singleFile In filesToZip
                    ' Entry names mirror the layout relative to the application folder, which is
                    ' the base the restore combines each entry name with.
                    archive.CreateEntryFromFile(singleFile, IO.Path.GetFileName(singleFile))
                Next
                For Each singleFile In clientFormsFiles
                    archive.CreateEntryFromFile(singleFile, "clientforms\" & IO.Path.GetFileName(singleFile))
                Next
                For Each singleFile In docsFiles
                    archive.CreateEntryFromFile(singleFile, "docs\" & IO.Path.GetFileName(singleFile))
                Next
                For Each singleFile In servicesFiles
                    archive.CreateEntryFromFile(singleFile, "services\" & IO.Path.GetFileName(singleFile))
                Next
                For Each singleFile In heatInvoicesFiles
                    archive.CreateEntryFromFile(singleFile, "HeatInvoices\" & IO.Path.GetFileName(singleFile))
                Next
            End Using
            MsgBox("Το αντίγραφο ασφαλείας ολοκληρώθηκε.", MsgBoxStyle.Information, "Επιτυχία")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία δημιουργίας αντιγράφου ασφαλείας")
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Tools_DatesInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_DatesInfoToolStripMenuItem.Click
        DatesInfo.Show()
    End Sub

    Private Sub Tools_SearchAdvencedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_SearchAdvencedToolStripMenuItem.Click
        SearchAdvanced.Show()
    End Sub

    ''' <summary>
    ''' Jumps to the paired user by putting the selected user's AFMSoulmate into the search box.
    ''' When RefreshOnType is on, the TextChanged handler has already refilled the list, so it is
    ''' refilled here only when that setting is off.
    ''' </summary>
    Private Sub UsersActions_SwitchSoulmateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsersActions_SwitchSoulmateToolStripMenuItem.Click
        If MainUsersListView.SelectedItems.Count = 0 Then Exit Sub
        Dim myafm As String = UsersInfo(MainUsersListView.SelectedItems(0).Text).AFMSoulmate
        If myafm = "" Then Exit Sub
        UserActions_SearchToolStripTextBox.Text = myafm
        If CommandsSettings_RefreshOnType = False Then FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub
    Private Sub AdminTools_TextInPiecesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_TextInPiecesToolStripMenuItem.Click
        Admin_TextInPieces.Show()
    End Sub

    Private Sub MainUsersListView_DragEnter(sender As Object, e As DragEventArgs) Handles MainUsersListView.DragEnter
        ' A drag over the users list is accepted, as a copy, only when it carries text. Any other
        ' data shows the no-drop effect.
        If e.Data.GetDataPresent(DataFormats.Text) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

End Class
