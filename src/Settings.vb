''' <summary>
''' Settings dialog that loads the current global settings into its controls when shown and writes
''' them back only when OK is pressed. Cancel just closes the dialog. Columns of the main users list
''' are hidden by giving them zero width. Checklist item x-1 stands for column x, and column 0 is
''' never offered. User categories are edited in the list box and copied into CategoriesList and its
''' stored string on OK. Changing the all-data encryption choice backs up the data and then exports
''' every file again in the new mode.
''' </summary>
Public Class Settings

    'Methods
    Private Sub Settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadSettings()
    End Sub
    Private Sub ReadSettings()
        Dim ml As ListView = MainWindow.MainUsersListView
        Dim x As Integer
        ' Column 0 is skipped, so item x-1 matches column x. For example, column 3 with width 150
        ' checks item 2.
        For x = 1 To ml.Columns.Count - 1
            If ml.Columns(x).Width > 0 Then
                '...Εμφανίζεται
                UsersColumnsCheckedListBox.SetItemChecked(x - 1, True)
            End If
        Next
        ml = Nothing

        Settings_SaveOnExitCheckBox.Checked = CommandsSettings_SaveOnExit
        Settings_RefreshOnTypeCheckBox.Checked = CommandsSettings_RefreshOnType
        Settings_AllDataEncryptedCheckBox.Checked = CommandsSettings_IsAllDataCrypt
        ' The wait time is stored in milliseconds and shown in seconds, so 2500 is shown as 2.5.
        Settings_SeleniumWaitTimeNumericUpDown.Value = CDec(CommandsSettings_SeleniumWaitTime / 1000)
        Settings_AppBarActivationCheckBox.Checked = CommandsSettings_AppBarActivation

        With UsersCategoriesListBox
            .Items.Clear()
            If CategoriesList.Count > 0 Then
                Dim y As Integer
                For y = 0 To CategoriesList.Count - 1
                    .Items.Add(CategoriesList(y))
                Next
            End If
        End With

        ' The access credentials are kept encrypted in the settings and shown decrypted for
        ' editing.
        AADEBI_UsernameTextBox.Text = DecryptMe(CommandsSettings_AADEBI_Username)
        AADEBIPasswordTextBox.Text = DecryptMe(CommandsSettings_AADEBI_Password)
    End Sub
    Private Sub UsersColumnsCheckedListBox_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles UsersColumnsCheckedListBox.ItemCheck
        ' Items 0 to 3 (columns 1 to 4) cannot be unchecked, because the handler forces each
        ' change on them back to Checked.
        If e.Index < 4 Then
            e.NewValue = CheckState.Checked
        End If
    End Sub
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim ml As ListView = MainWindow.MainUsersListView
        Dim x As Integer
        For x = 1 To ml.Columns.Count - 1
            If UsersColumnsCheckedListBox.GetItemChecked(x - 1) Then
                '...εμφανίζεται
                If ml.Columns(x).Width = 0 Then
                    ml.Columns(x).Width = 200
                End If
            Else
                '...ΔΕΝ εμφανίζεται
                ml.Columns(x).Width = 0
            End If
        Next
        ml = Nothing

        CommandsSettings_SaveOnExit = Settings_SaveOnExitCheckBox.Checked
        CommandsSettings_RefreshOnType = Settings_RefreshOnTypeCheckBox.Checked
        MainWindow.UserActions_SaveDataToolStripButton.Visible = CommandsSettings_SaveOnExit
        ' Seconds are converted back to milliseconds, so 2.5 becomes 2500.
        CommandsSettings_SeleniumWaitTime = CInt(Settings_SeleniumWaitTimeNumericUpDown.Value * 1000)
        CommandsSettings_AppBarActivation = Settings_AppBarActivationCheckBox.Checked

        ' Fill the Categories
        With UsersCategoriesListBox
            ' CategoriesList is rebuilt in list box order and then serialized into the stored
            ' categories string.
            CategoriesList.Clear()
            Dim y As Integer
            For y = 0 To .Items.Count - 1
                CategoriesList.Add(CStr(.Items(y)))
            Next
        End With
        CommandsSettings_Categories = FillFromTo_StringList_SeparatedString(CategoriesList)
        ' Save the details
        CommandsSettings_AADEBI_Username = EncryptMe(AADEBI_UsernameTextBox.Text)
        CommandsSettings_AADEBI_Password = EncryptMe(AADEBIPasswordTextBox.Text)


        ' This is true only when the checkbox differs from the stored flag. For example, a stored
        ' True and an unchecked box give False = Not True, which is True. The backup runs before
        ' the flag changes, and ExportAll runs after it, so the export writes in the new mode.
        If Settings_AllDataEncryptedCheckBox.Checked = Not CommandsSettings_IsAllDataCrypt Then
            ' Η επιλογή που έγινε έρχεται σε αντίθεση με την ήδη υπάρχουσα
            ' Γι'αυτό πρέπει να γίνει ενημέρωση όλων των αρχείων xml έτσι
            ' ώστε να είναι όλα στη ίδια κατάσταση κρυπτογράφησης
            ' ΤΟ ΠΕΡΙΕΧΟΜΕΝΟ ΤΟΥ Username και Password να είναι πάντα κρυπτογραφημένο!
            AutoBackupProcedure()

            CommandsSettings_IsAllDataCrypt = Settings_AllDataEncryptedCheckBox.Checked
            ExportAll(True)

        End If

        ' Setting DialogResult closes the dialog, and callers can tell OK from Cancel by it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub UsersCategoriesAddToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersCategoriesAddToolStripButton.Click
        Dim NewGroup As String = InputBox("Γράψτε μια νέα ομάδα χρηστών", "Νέα ομάδα χρηστών")

        ' An empty entry adds nothing. InputBox also returns an empty string when it is cancelled.
        If NewGroup = "" Then Exit Sub

        With UsersCategoriesListBox
            If .Items.Count > 0 Then
                Dim x As Integer
                For x = 0 To .Items.Count - 1
                    ' The duplicate check ignores case, so an entry that differs from an existing
                    ' group only by letter case is refused.
                    If LCase(.Items(x)) = LCase(NewGroup) Then
                        MsgBox("Η ομάδα χρηστών υπάρχει ήδη στη λίστα.", MsgBoxStyle.Critical, "Ομάδα υπάρχει ήδη")
                        Exit Sub
                    End If
                Next
            End If
            .Items.Add(NewGroup)
        End With
    End Sub
    Private Sub UsersCategoriesDeleteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersCategoriesDeleteToolStripButton.Click
        With UsersCategoriesListBox
            If .SelectedItems.Count = 0 Then Exit Sub

            If MsgBox("Είστε σίγουροι ότι θέλετε να διαγράψετε την επιλεγμένη ομάδα;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβαβίωση") = MsgBoxResult.Yes Then
                ' Only the item at SelectedIndex is removed, and only after the user answers Yes.
                .Items.RemoveAt(.SelectedIndex)
            End If
        End With
    End Sub
    Private Sub UsersCategoriesListBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UsersCategoriesListBox.KeyUp
        ' The Insert and Delete keys reuse the button handlers through PerformClick, so the same
        ' duplicate check and confirmation apply.
        If e.KeyCode = Keys.Insert Then
            UsersCategoriesAddToolStripButton.PerformClick()
        End If
        If e.KeyCode = Keys.Delete Then
            UsersCategoriesDeleteToolStripButton.PerformClick()
        End If
    End Sub

    Private Sub Settings_AllDataEncryptedCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Settings_AllDataEncryptedCheckBox.CheckedChanged
        With Settings_AllDataEncryptedCheckBox
            If Not .Checked Then
                ' Answering No checks the box again. That raises this event once more, but with
                ' Checked set, so no second prompt appears.
                If MsgBox("ΠΡΟΣΟΧΗ! Η αποθήκευση των δεδομένων χωρίς κρυπτογράφηση ενέχει θέματα ασφαλείας και διαρροής προσωπικών δεδομένων. Ενδείκνυται μόνο σε μη κοινόχρηστους υπολογιστές στους οποίους ο σκληρός δίσκος προστατεύεται με κρυπτογράφηση. Τα στοιχεία πρόσβασης (ονόματα χρήστη και κωδικοί) αποθηκεύονται πάντοτε κρυπτογραφημένα. Θέλετε να συνεχίσετε;", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Επιβεβαίωση επιλογής") = MsgBoxResult.No Then
                    .Checked = True
                End If
            End If
        End With
    End Sub
    Private Sub AADEBI_ConnectLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles AADEBI_ConnectLinkLabel.LinkClicked
        OpenExternalLink("https://www.aade.gr/eidikoi-kodikoi-prosbasis-aade")
    End Sub
End Class
