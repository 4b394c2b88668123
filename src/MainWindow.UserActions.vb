' Handles the main window's menu, toolbar and drag-drop events for the user list, admin tools,
' documents, favourite web services and search. Most handlers either forward to another menu
' item's click or open a dialog, browser form or external location. The search handlers share the
' search text box and the GroupChangeKeepSearchText field, and both end up calling FillUsersList
' with the search text and the Show All button state. Favourite items carry a Tag telling which
' web service to start and which access checks to run first.
Partial Public Class MainWindow
    Inherits Form

#Region "User Action Handlers"

    Private Sub UserActions_ExportDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserActions_ExportDataToolStripMenuItem.Click
        ' Forwards to the Tools menu item's click so both entries run one handler.
        Tools_ExportDataToolStripMenuItem.PerformClick()
    End Sub

    Private Sub MainUsersListView_DragDrop(sender As Object, e As DragEventArgs) Handles MainUsersListView.DragDrop
        ' Setting the index raises the category combo's SelectedIndexChanged handler, which may
        ' restore a stashed search text and refill the list before the dropped text below
        ' overwrites the box.
        If UserActions_SearchCategoriesToolStripComboBox.SelectedIndex > 0 Then UserActions_SearchCategoriesToolStripComboBox.SelectedIndex = 0

        ' Only the dropped data's text form is used as the new search text.
        UserActions_SearchToolStripTextBox.Text = e.Data.GetData(DataFormats.Text).ToString

        ' The list is refilled here only when RefreshOnType is False; otherwise this handler
        ' leaves it as it is.
        If CommandsSettings_RefreshOnType = False Then
            FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
        End If
    End Sub


    '************************************************************************************************************
    'Admin Tools
    Private Sub AdminTools_DownloadsCounterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_DownloadsCounterToolStripMenuItem.Click
        Admin_DownloadsCount.ShowDialog()
    End Sub

    Private Sub AdminTools_TransferMTFAdminToolsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdminTools_TransferMTFAdminToolsToolStripMenuItem.Click
        ' With nothing selected there is no user to copy, so the handler returns quietly.
        If MainUsersListView.SelectedItems.Count = 0 Then Exit Sub
        Dim Keimeno As String = ""
        ' The first selected item's Text is converted with CInt and used as the index into
        ' UsersInfo, so it must be numeric.
        With UsersInfo(CInt(MainUsersListView.SelectedItems.Item(0).Text))
            ' Seven fields are joined by '|' in a fixed order with no trailing separator, so
            ' values A to G give "A|B|C|D|E|F|G".
            Keimeno = Keimeno & .Eponimo & "|"
            Keimeno = Keimeno & .Onoma & "|"
            Keimeno = Keimeno & .AFM & "|"
            Keimeno = Keimeno & .AMKA & "|"
            Keimeno = Keimeno & .MobilePhone & "|"
            Keimeno = Keimeno & .Email & "|"
            Keimeno = Keimeno & .IDNumber
        End With

        Clipboard.SetText(Keimeno)
        MsgBox("Ο κωδικός αντιγράφηκε επιτυχώς. Επικολλήστε το κείμενο στην εφαρμογή My Tax Friend Admin Tools", MsgBoxStyle.Information, "Επιτυχής αντιγραφή")
    End Sub

    '************************************************************************************************************
    'Updates tab handlers
    Private Sub ChangesServicesTextBox_DoubleClick(sender As Object, e As EventArgs) Handles ChangesServicesTextBox.DoubleClick
        ArrangeUpdatesArea()
    End Sub


    '************************************************************************************************************
    'Documents Tab Handlers
    Private Sub Documents_AllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Documents_AllToolStripMenuItem.Click
        With DocumentsPDF
            ' The dialog is cleared and then loaded with saved info before each modal showing, so
            ' nothing from an earlier session carries over.
            .ClearAll()
            .FillSavedInfo()
            .ShowDialog()
        End With
    End Sub

    Private Sub Documents_ShowAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Documents_ShowAllToolStripMenuItem.Click
        Try
            ' Any exception from opening the docs location is shown to the user with its message
            ' rather than raised.
            OpenExternalLink(RealDirectoryPath() & "docs")
        Catch ex As Exception
            MsgBox("Αδύνατη η προβολή των εντύπων." & Environment.NewLine & Environment.NewLine & ex.Message, MsgBoxStyle.Critical, "Αποτυχία")
        End Try
    End Sub

    Private Sub Main_TutorialsToolStripButton_Click(sender As Object, e As EventArgs) Handles Main_TutorialsToolStripButton.Click
        OpenExternalLink("https://www.taxhelp.example/category/tutorials/")
    End Sub

    Private Sub UsersMessages_TutorialToolStripButton_Click(sender As Object, e As EventArgs) Handles UsersMessages_TutorialToolStripButton.Click
        OpenExternalLink("https://www.taxhelp.example/tutorial-checks-list/")
    End Sub

    Private Sub UsersActions_FavoritesToolStripMenuItem_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles UsersActions_FavoritesToolStripMenuItem.DropDownItemClicked
        ' A Tag has the form "command|serviceKey", with the key part optional; an empty Tag does
        ' nothing.
        If e.ClickedItem.Tag <> "" Then
            Dim tempArray() As String = Split(e.ClickedItem.Tag, "|")

            ' The command's file must exist before any access check runs.
            If IsCommandsFileExists(tempArray(0)) = False Then
                MsgBox("Η υπηρεσία αυτή δεν είναι διαθέσιμη.", MsgBoxStyle.Critical, "Δεν βρέθηκαν οδηγίες")
                Exit Sub
            End If

            ' The checks run only when there are exactly two parts with a non-empty key. "X|keao"
            ' runs both checks, "X" runs none, and "X|a|b" has three parts and skips them.
            If tempArray.Count = 2 Then
                If tempArray(1) <> "" Then
                    If ServicesControlCenterPass(tempArray(1)) = False Then Exit Sub

                    If tempArray(1) = "keao" Then
                        If KEAOControlCenterPass() = False Then Exit Sub
                    End If
                End If
            End If

            ' The AMKA search needs more user data. Each check below looks at ActiveUserInfo, and
            ' the first one that fails shows its message and returns.
            If tempArray(0) = "Other_ExwAMKA" Then
                If ActiveUserInfo.Eponimo = "" Or ActiveUserInfo.Onoma = "" Or
                        ActiveUserInfo.OnomaPatera = "" Or ActiveUserInfo.OnomaMiteras = "" Then
                    MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητα το ονοματεπώνυμο και το όνομα πατέρα και μητέρας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Ελλιπή στοιχεία")
                    Exit Sub
                End If

                ' A birth date still equal to this DateSerial value counts as missing.
                If ActiveUserInfo.HmerominiaGennisis = DateSerial(1900, 1, 1) Then
                    MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητη η ημερομηνία γέννησης. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Ελλιπή στοιχεία")
                    Exit Sub
                End If

                If ActiveUserInfo.AFM = "" Then
                    MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο ΑΦΜ. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Ελλιπή στοιχεία")
                    Exit Sub
                End If

                If ActiveUserInfo.IDNumber = "" Then
                    MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο αριθμός ταυτότητας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Ελλιπή στοιχεία")
                    Exit Sub
                End If
            End If

            ' All checks passed, so the service named by the command part is started.
            StartWebServicebyTag(tempArray(0))
        End If
    End Sub
#End Region


    Private Sub Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem.Click
        CheckAsfalistikiIkanotita.ShowDialog()
    End Sub

    Private Sub UserToolsMenu_CheckAIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserToolsMenu_CheckAIToolStripMenuItem.Click
        Tools_UserCheckAsfalistikiIkanotitaToolStripMenuItem.PerformClick()
    End Sub

    Private Sub UserToolsMenu_CheckDebtsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserToolsMenu_CheckDebtsToolStripMenuItem.Click
        Cursor = Cursors.WaitCursor
        ' The debts and messages items differ only in this value, which is set before the shared
        ' browser form is shown.
        UsersMessages_SearchType = 1
        FireFoxWebBrowser_ForMessages.Show()
        Cursor = Cursors.Default
    End Sub

    Private Sub UserToolsMenu_CheckMessagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserToolsMenu_CheckMessagesToolStripMenuItem.Click
        Cursor = Cursors.WaitCursor
        UsersMessages_SearchType = 0
        FireFoxWebBrowser_ForMessages.Show()
        Cursor = Cursors.Default
    End Sub

    Private Sub UserActions_SearchCategoriesToolStripComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles UserActions_SearchCategoriesToolStripComboBox.SelectedIndexChanged
        With UserActions_SearchCategoriesToolStripComboBox
            ' The search text is stashed when leaving category 0 and put back on return. Text
            ' "abc" moved to category 2 stashes "abc" and clears the box; a move to category 3
            ' keeps the stash; returning to 0 restores "abc" and empties the stash.
            If .SelectedIndex = 0 Then
                If GroupChangeKeepSearchText <> "" Then
                    UserActions_SearchToolStripTextBox.Text = GroupChangeKeepSearchText
                    GroupChangeKeepSearchText = ""
                End If
            Else
                ' The text is stashed only if the stash is empty, so moving from one non-zero
                ' category to another keeps the first text.
                If GroupChangeKeepSearchText = "" Then GroupChangeKeepSearchText = UserActions_SearchToolStripTextBox.Text
                UserActions_SearchToolStripTextBox.Text = ""
            End If
        End With

        ' The list is refilled on every category change, even when the text is unchanged.
        FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub

End Class
