' Edits the command files kept as .mco files in the services folder, one command set per file.
' Picking a file loads it through ImportCommandsSet into the shared ActiveCommandSet and
' CommandsSettings_TypeLoginRequired, and from there into CommandsEditListView. Each command row
' holds a description, a type and its actions packed into one string. Double-clicking a row
' unpacks that string into CommandActionsEditListView for editing, and the command OK button packs
' it back. Saving rebuilds ActiveCommandSet from the rows and hands it to ExportCommandsSet, then
' refreshes the file list.
Imports System.IO

''' <summary>
''' Two editors are chained: CommandsEditListView holds whole commands, and
''' CommandActionsEditListView holds the actions of the command being edited. The filename label
''' doubles as state, and the text "new" marks a set that has not been saved yet.
''' </summary>
Public Class AdminCommandsFiles

    ''' <summary>
    ''' Packs the action rows into the single string stored in a command's third column. The format
    ''' is type:value pairs joined by "|", and SplitCommandActionsString reverses it.
    ''' </summary>
    Private Function CreateCommandActionsString() As String

        With CommandActionsEditListView
            ' With no rows the result is "", which SplitCommandActionsString treats as nothing to
            ' load.
            If .Items.Count > 0 Then
                Dim myresp As String = ""
                For i As Integer = 0 To .Items.Count - 1
                    ' The first pair is written without a leading separator. For example, rows
                    ' presskey/ENTER and text/Name give "presskey:ENTER|text:Name".
                    If i = 0 Then
                        myresp = .Items(i).Text & ":" & .Items(i).SubItems(1).Text
                    Else
                        myresp &= "|" & .Items(i).Text & ":" & .Items(i).SubItems(1).Text
                    End If
                Next

                Return myresp
            Else
                Return ""
            End If
        End With

    End Function

    ''' <summary>
    ''' Appends one action row per "|" segment. Callers clear the list first so that rows do not
    ''' pile up.
    ''' </summary>
    Private Sub SplitCommandActionsString(thecommandstring As String)

        ' An empty actions string, such as the one given to login steps, adds no rows.
        If thecommandstring = "" Then Exit Sub
        Dim sep() As String = Split(thecommandstring, "|")

        If sep.Length = 0 Then Exit Sub

        For i As Integer = 0 To sep.Length - 1
            Dim sep2() As String = Split(sep(i), ":")
            ' A segment that begins with "link" keeps everything after "link:" as its value, so
            ' colons inside that value survive. For example, "link:a:b" splits into three parts,
            ' but the value becomes "a:b" rather than "a".
            If sep(i).StartsWith("link") Then
                sep2(1) = sep(i).Replace("link:", "")
            End If
            With CommandActionsEditListView
                .Items.Add(sep2(0))
                .Items(.Items.Count - 1).SubItems.Add(sep2(1))
            End With

        Next


    End Sub

    ' ******************************************************************

    ' ******************************************************************
    Private Sub CommandActions_OKToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandActions_OKToolStripButton.Click

        ' With no action selected the button adds a row, and otherwise it overwrites the selected
        ' row. The icon swap in CommandActionsEditListView_SelectedIndexChanged shows which of the
        ' two will happen.
        With CommandActionsEditListView
            If .SelectedItems.Count = 0 Then
                .Items.Add(CommandActions_TypeComboBox.Text)
                .Items(.Items.Count - 1).SubItems.Add(CommandActions_FieldOrTextComboBox.Text)
            Else
                .Items(.SelectedIndices(0)).Text = CommandActions_TypeComboBox.Text
                .Items(.SelectedIndices(0)).SubItems(1).Text = CommandActions_FieldOrTextComboBox.Text
            End If
        End With

    End Sub
    ' ******************************************************************

    ' ******************************************************************
    Private Sub CommandEdit_OKToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandEdit_OKToolStripButton.Click

        ' Adds a command or overwrites the selected one, storing the current action rows packed by
        ' CreateCommandActionsString as the third column.
        With CommandsEditListView
            If .SelectedItems.Count = 0 Then
                .Items.Add(CommandEdit_InfoTextBox.Text)
                .Items(.Items.Count - 1).SubItems.Add(CommandEdit_TypeComboBox.Text)
                .Items(.Items.Count - 1).SubItems.Add(CreateCommandActionsString())
            Else
                .Items(.SelectedIndices(0)).Text = CommandEdit_InfoTextBox.Text
                .Items(.SelectedIndices(0)).SubItems(1).Text = CommandEdit_TypeComboBox.Text
                .Items(.SelectedIndices(0)).SubItems(2).Text = CreateCommandActionsString()
            End If
        End With

        ' The editors are reset only after the packed string has been stored, because clearing the
        ' actions first would store an empty string.
        ClearAll("commandedit")
        ClearAll("commandactions")

    End Sub
    ' ******************************************************************

    ' ******************************************************************
    Private Sub CommandsEdit_SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_SaveToolStripButton.Click

        ' Saving needs at least one row and a chosen login type.
        If CommandsEditListView.Items.Count = 0 Then Exit Sub

        If CommandsEdit_LoginComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει είδος login.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End If

        ' For an unsaved set the user names the file once. An empty answer, as from a cancelled
        ' InputBox, restores the "new" marker and stops the save.
        If CommandsEdit_FilenameToolStripLabel.Text = "new" Then
            CommandsEdit_FilenameToolStripLabel.Text = InputBox("Γράψτε ένα όνομα υπηρεσίας, σύμφωνα με την ονοματολογία " &
                                                                "των υπηρεσιών στο αντίστοιχο αρχείο.", "Νέο αρχείο")
            If CommandsEdit_FilenameToolStripLabel.Text = "" Then
                CommandsEdit_FilenameToolStripLabel.Text = "new"
                Exit Sub
            End If

        End If

        ' ExportCommandsSet is given only the file name, so the login type and the rows are handed
        ' over through the shared CommandsSettings_TypeLoginRequired and ActiveCommandSet. These
        ' must be filled before the call.
        CommandsSettings_TypeLoginRequired = CommandsEdit_LoginComboBox.SelectedItem.ToString
        ' The set is rebuilt from scratch so that rows deleted in the list do not reappear in the
        ' file.
        ActiveCommandSet.Clear()

        With CommandsEditListView
            For i As Integer = 0 To .Items.Count - 1
                Dim mycommandset As New DataCommandsSet
                mycommandset.CommandDescription = .Items(i).Text
                mycommandset.CommandType = .Items(i).SubItems(1).Text
                mycommandset.CommandGo = .Items(i).SubItems(2).Text
                ActiveCommandSet.Add(mycommandset)
            Next
        End With

        If ExportCommandsSet(CommandsEdit_FilenameToolStripLabel.Text) = True Then
            MsgBox("Το αρχείο ενεργειών υπηρεσίας αποθηκεύτηκε επιτυχώς.", MsgBoxStyle.Information, "Επιτυχής αποθήκευση")
        End If

        ' Refreshes the list in case the save created a new file.
        FillFilesList()

    End Sub
    ' ******************************************************************

    ' ******************************************************************
    Private Sub AdminCommandsFiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The file list is filled before the editors are reset. The reset also sizes the columns
        ' to the current list widths.
        FillFilesList()

        ClearAll("all")

    End Sub
    ' ******************************************************************
    Private Sub ClearAll(type As String)

        ' The type argument picks which editor area to reset: "all", "commandslist", "commandedit"
        ' or "commandactions". Any other value resets nothing.
        If type = "all" Or type = "commandslist" Then
            CommandsEdit_FilenameToolStripLabel.Text = "new"
            CommandsEdit_LoginComboBox.SelectedIndex = -1
            With CommandsEditListView
                ' Column widths are fractions of the list width. For example, a width of 500 gives
                ' columns of 200, 75 and 200.
                .Columns(0).Width = CInt(.Width * 0.4)
                .Columns(1).Width = CInt(.Width * 0.15)
                .Columns(2).Width = CInt(.Width * 0.4)
                .Items.Clear()
            End With
        End If

        If type = "all" Or type = "commandedit" Then
            CommandEdit_InfoTextBox.Text = ""
            ' Setting the index to -1 raises CommandEdit_TypeComboBox_SelectedIndexChanged, whose
            ' Case Else also disables the actions group.
            CommandEdit_TypeComboBox.SelectedIndex = -1
        End If

        If type = "all" Or type = "commandactions" Then
            ' The actions group stays disabled until a command type that takes actions is chosen.
            CommandActionsGroupBox.Enabled = False
            CommandActions_TypeComboBox.SelectedIndex = -1
            CommandActions_FieldOrTextComboBox.Text = ""
            With CommandActionsEditListView
                ' For example, a width of 400 gives an action-type column of 80 and a value column
                ' of 300.
                .Columns(0).Width = CInt(.Width * 0.2)
                .Columns(1).Width = CInt(.Width * 0.75)
                .Items.Clear()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Appends a presskey row whose value is the key name passed in. The row is added without
    ''' touching the current selection.
    ''' </summary>
    Private Sub AddSpecialKeysToCommands(specialkey As String)

        With CommandActionsEditListView
            .Items.Add("presskey")
            .Items(.Items.Count - 1).SubItems.Add(specialkey)
        End With

    End Sub

    ''' <summary>
    ''' Sorting is turned off while names are added and turned back on afterwards, so the ListBox
    ''' sorts the whole list once.
    ''' </summary>
    Private Sub FillFilesList()

        FilesListBox.Items.Clear()
        FilesListBox.Sorted = False

        Dim obiDirectoryInfo As New DirectoryInfo(RealDirectoryPath() & "\services")

        ' Only .mco files directly in the services folder are listed.
        Dim obaCSVFilesInfo() As FileInfo = obiDirectoryInfo.GetFiles("*.mco")

        Dim oCSVFileInfo As FileInfo
        For Each oCSVFileInfo In obaCSVFilesInfo
            ' 0.mco is left out of the list because CommandsEdit_ShowLogFileToolStripButton_Click
            ' opens it as the log file rather than as a command set.
            If Not oCSVFileInfo.Name = "0.mco" Then
                ' The search is a case-insensitive substring match on the file name. An empty
                ' search box matches every file, because Contains("") is True.
                If UCase(oCSVFileInfo.Name).Contains(UCase(FilesListActions_SearchToolStripTextBox.Text)) Then
                    ' Names are shown without the extension, and the other handlers add ".mco"
                    ' back when they build a path.
                    FilesListBox.Items.Add(oCSVFileInfo.Name.Replace(".mco", ""))
                End If
            End If
        Next

        FilesListBox.Sorted = True
        TotalFilesToolStripStatusLabel.Text = "Σύνολο αρχείων: " & FilesListBox.Items.Count

    End Sub
    ' ******************************************************************

    ' ******************************************************************
    Private Sub FilesListBox_DoubleClick(sender As Object, e As EventArgs) Handles FilesListBox.DoubleClick

        ' ImportCommandsSet is expected to fill ActiveCommandSet and
        ' CommandsSettings_TypeLoginRequired, and the lines below read them back.
        If FilesListBox.SelectedIndex = -1 Then Exit Sub

        ImportCommandsSet(FilesListBox.SelectedItem.ToString)

        ' The reset runs after the import and touches only the controls, so the imported data is
        ' kept. It also sets the filename label to "new".
        ClearAll("all")

        ' An empty set leaves the editor blank with the label still "new", so a later save asks
        ' for a name instead of overwriting the file.
        If ActiveCommandSet.Count = 0 Then Exit Sub

        CommandsEdit_FilenameToolStripLabel.Text = FilesListBox.SelectedItem.ToString
        CommandsEdit_LoginComboBox.Text = CommandsSettings_TypeLoginRequired

        With ActiveCommandSet
            For i As Integer = 0 To .Count - 1
                CommandsEditListView.Items.Add(.Item(i).CommandDescription)
                CommandsEditListView.Items(CommandsEditListView.Items.Count - 1).SubItems.Add(.Item(i).CommandType)
                CommandsEditListView.Items(CommandsEditListView.Items.Count - 1).SubItems.Add(.Item(i).CommandGo)
            Next
        End With


    End Sub

    Private Sub FilesListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FilesListBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The editors are cleared before the selection check. A double-click with nothing selected
    ''' therefore still empties them.
    ''' </summary>
    Private Sub CommandsEditListView_DoubleClick(sender As Object, e As EventArgs) Handles CommandsEditListView.DoubleClick

        ClearAll("commandedit")
        ClearAll("commandactions")

        With CommandsEditListView
            If .SelectedItems.Count = 0 Then Exit Sub
            CommandEdit_InfoTextBox.Text = .SelectedItems(0).Text
            ' Setting the type text can change the selected index, which runs the type handler
            ' that enables or disables the actions group.
            CommandEdit_TypeComboBox.Text = .SelectedItems(0).SubItems.Item(1).Text
            ' Unpacks the stored third column into action rows.
            SplitCommandActionsString(.SelectedItems(0).SubItems.Item(2).Text)
        End With


    End Sub

    Private Sub CommandsEditListView_KeyUp(sender As Object, e As KeyEventArgs) Handles CommandsEditListView.KeyUp

        ' The Delete key reuses the toolbar button, so the keyboard and the button both go through
        ' ListsActions_Delete.
        If e.KeyCode = Keys.Delete Then CommandsEdit_DeleteToolStripButton.PerformClick()

    End Sub

    Private Sub CommandsEditListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CommandsEditListView.SelectedIndexChanged

        With CommandsEditListView
            If .SelectedItems.Count = 0 Then
                ' The OK button icon shows whether CommandEdit_OKToolStripButton_Click will add a
                ' new command or edit the selected one.
                CommandEdit_OKToolStripButton.Image = My.Resources.add16
            Else
                CommandEdit_OKToolStripButton.Image = My.Resources.edit16
            End If
        End With

    End Sub
    ' ******************************************************************

    ' ******************************************************************
    Private Sub CommandActionsEditListView_KeyUp(sender As Object, e As KeyEventArgs) Handles CommandActionsEditListView.KeyUp

        If e.KeyCode = Keys.Delete Then CommandActions_DeleteToolStripButton.PerformClick()

    End Sub

    ''' <summary>
    ''' Besides swapping the icon, selecting an action copies it into the two editor combo boxes so
    ''' the OK button can overwrite it.
    ''' </summary>
    Private Sub CommandActionsEditListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CommandActionsEditListView.SelectedIndexChanged

        With CommandActionsEditListView
            If .SelectedItems.Count = 0 Then
                CommandActions_OKToolStripButton.Image = My.Resources.add16
            Else
                CommandActions_OKToolStripButton.Image = My.Resources.edit16
            End If

            ' After a deselection the editor boxes keep their last text, so OK would then add a
            ' new row holding that text.
            If .SelectedItems.Count = 0 Then Exit Sub

            CommandActions_TypeComboBox.Text = .SelectedItems(0).Text
            CommandActions_FieldOrTextComboBox.Text = .SelectedItems(0).SubItems.Item(1).Text

        End With

    End Sub
    ' ******************************************************************

    ' ******************************************************************
    Private Sub CommandsEdit_MoveUpToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_MoveUpToolStripButton.Click

        ' Row moving is delegated to the shared ListsActions helpers, and the same helpers serve
        ' both lists.
        ListsActions_MoveUp(CommandsEditListView)

    End Sub

    Private Sub CommandsEdit_MoveDownToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_MoveDownToolStripButton.Click

        ListsActions_MoveDown(CommandsEditListView)

    End Sub

    Private Sub CommandsActions_MoveUpToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsActions_MoveUpToolStripButton.Click

        ListsActions_MoveUp(CommandActionsEditListView)

    End Sub

    Private Sub CommandsActions_MoveDownToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsActions_MoveDownToolStripButton.Click

        ListsActions_MoveDown(CommandActionsEditListView)

    End Sub
    ' ******************************************************************


    ' ******************************************************************
    Private Sub CommandsEdit_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_DeleteToolStripButton.Click

        ' Deleting a command row does not clear the editors, so text loaded from that row stays on
        ' screen.
        ListsActions_Delete(CommandsEditListView)

    End Sub

    Private Sub CommandActions_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandActions_DeleteToolStripButton.Click

        ListsActions_Delete(CommandActionsEditListView)

    End Sub
    ' ******************************************************************

    ' ******************************************************************
    Private Sub CommandActions_AddEnterToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandActions_AddEnterToolStripButton.Click

        ' The special-key buttons append a fixed presskey row without using the editor boxes.
        AddSpecialKeysToCommands("ENTER")

    End Sub

    Private Sub CommandActions_AddTABToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandActions_AddTABToolStripButton.Click

        AddSpecialKeysToCommands("TAB")

    End Sub
    ' ******************************************************************

    ' ******************************************************************
    Private Sub FilesListActions_AddNewToolStripButton_Click(sender As Object, e As EventArgs) Handles FilesListActions_AddNewToolStripButton.Click

        ' Starting over discards everything only after a Yes answer. ActiveCommandSet is left as
        ' it is until the next save or load.
        If MsgBox("Θέλετε να δημιουργήσετε νέο αρχείο; Τυχόν μη αποθηκευμένες αλλαγές θα χαθούν.", MsgBoxStyle.Question + vbYesNo, "Επιβεβαίωση") = MsgBoxResult.Yes Then
            ClearAll("all")
        End If

    End Sub

    Private Sub CommandEdit_ClearToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandEdit_ClearToolStripButton.Click

        ClearAll("commandedit")
        ClearAll("commandactions")

    End Sub

    ''' <summary>
    ''' Only indices 1 and 4 enable the actions group, and every other index, including -1 after a
    ''' reset, disables it.
    ''' </summary>
    Private Sub CommandEdit_TypeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CommandEdit_TypeComboBox.SelectedIndexChanged

        With CommandEdit_TypeComboBox
            Select Case .SelectedIndex

                Case 1
                    CommandActionsGroupBox.Enabled = True

                Case 4 ' Addinfo
                    CommandActionsGroupBox.Enabled = True
                    ' Index 4 also fills the description box with a fixed heading.
                    CommandEdit_InfoTextBox.Text = "ΕΠΙΠΛΕΟΝ ΠΛΗΡΟΦΟΡΙΕΣ"

                Case Else
                    CommandActionsGroupBox.Enabled = False

            End Select
        End With

    End Sub
    ' ******************************************************************

    Private Sub CommandsEdit_SaveAsToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_SaveAsToolStripButton.Click

        ' Works like the Save button, except that a name is always asked for.
        If CommandsEditListView.Items.Count = 0 Then Exit Sub

        If CommandsEdit_LoginComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει είδος login.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End If

        ' The old name is kept so that an empty answer from the InputBox restores it and cancels
        ' the save.
        Dim previousname As String = CommandsEdit_FilenameToolStripLabel.Text
        CommandsEdit_FilenameToolStripLabel.Text = InputBox("Γράψτε ένα όνομα υπηρεσίας, σύμφωνα με την ονοματολογία " &
                                                            "των υπηρεσιών στο αντίστοιχο αρχείο.", "Νέο αρχείο")
        If CommandsEdit_FilenameToolStripLabel.Text = "" Then
            CommandsEdit_FilenameToolStripLabel.Text = previousname
            Exit Sub
        End If

        ' From here on the steps match the Save button: the shared state is filled first and then
        ' ExportCommandsSet writes it under the new name.
        CommandsSettings_TypeLoginRequired = CommandsEdit_LoginComboBox.SelectedItem.ToString
        ActiveCommandSet.Clear()

        With CommandsEditListView
            For i As Integer = 0 To .Items.Count - 1
                Dim mycommandset As New DataCommandsSet
                mycommandset.CommandDescription = .Items(i).Text
                mycommandset.CommandType = .Items(i).SubItems(1).Text
                mycommandset.CommandGo = .Items(i).SubItems(2).Text
                ActiveCommandSet.Add(mycommandset)
            Next
        End With

        If ExportCommandsSet(CommandsEdit_FilenameToolStripLabel.Text) = True Then
            MsgBox("Το αρχείο ενεργειών υπηρεσίας αποθηκεύτηκε επιτυχώς.", MsgBoxStyle.Information, "Επιτυχής αποθήκευση")
        End If

        FillFilesList()

    End Sub

    Private Sub CommandsEdit_LoginStepToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_LoginStepToolStripButton.Click

        With CommandsEditListView
            ' Appends a ready-made login step. Its empty actions string loads no action rows when
            ' the step is edited.
            .Items.Add("Συμπλήρωση ΣΤΟΙΧΕΙΩΝ ΠΡΟΣΒΑΣΗΣ.")
            .Items(.Items.Count - 1).SubItems.Add("login")
            .Items(.Items.Count - 1).SubItems.Add("")
        End With

    End Sub

    Private Sub CommandsEdit_DuplicateToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_DuplicateToolStripButton.Click

        ListsActions_Duplicate(CommandsEditListView)

    End Sub

    Private Sub CommandsEdit_ShowLogFileToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_ShowLogFileToolStripButton.Click

        ' The wait cursor is set back to the default after the Try block, so it is restored
        ' whether or not notepad starts.
        Me.Cursor = Cursors.WaitCursor

        Try
            ' The path is built from RealDirectoryPath() and services\0.mco, the same file
            ' FillFilesList leaves out of the list.
            Process.Start("notepad.exe", RealDirectoryPath() & "services\0.mco")
        Catch ex As Exception
            MsgBox("Λάθος κατά το άνοιγμα του αρχείου." & vbCrLf & vbCrLf &
           ex.Message, MsgBoxStyle.Critical, "Αποτυχία")
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub CommandsEdit_CreateLogLineToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandsEdit_CreateLogLineToolStripButton.Click

        ' The current file name is used as the key when searching ServicesData.
        If CommandsEdit_FilenameToolStripLabel.Text = "" Then Exit Sub

        Dim sgroup As String = ""
        Dim stext As String = ""

        If ServicesData.Count > 0 Then
            For i As Integer = 0 To ServicesData.Count - 1
                ' The first entry whose ServiceTag equals the file name supplies the group and
                ' text. Later matches are ignored.
                If ServicesData(i).ServiceTag = CommandsEdit_FilenameToolStripLabel.Text Then
                    sgroup = ServicesData(i).ServiceGroup
                    stext = ServicesData(i).ServiceText
                    Exit For
                End If
            Next
        End If

        ' An empty group is treated as "service not found", so an entry found with an empty
        ' ServiceGroup is also reported as missing.
        If sgroup = "" Then
            MsgBox("Η υπηρεσία δεν βρέθηκε.", MsgBoxStyle.Critical, "Δεν βρέθηκε υπηρεσία")
            Exit Sub
        End If

        AddtoServicesLogFile(sgroup, stext, 2)

        MsgBox("Η αλλαγή εγγράφηκε στο αρχείο καταγραφής.", MsgBoxStyle.Information, "Επιτυχία")

    End Sub

    ''' <summary>
    ''' Builds a choice string for selectchoice actions. The string has the form
    ''' prefix&gt;text1#text2#...#textN, and each text is asked for in turn with the list value as
    ''' the default.
    ''' </summary>
    Private Sub CommandActions_CreateSelectStringToolStripButton_Click(sender As Object, e As EventArgs) Handles CommandActions_CreateSelectStringToolStripButton.Click

        If Not CommandActions_TypeComboBox.Text = "selectchoice" Then Exit Sub

        Dim myresp As String = ""

        ' The field box holds the field name when the button is pressed and the built string
        ' afterwards. A field not listed below leaves myresp as "", which clears the box.
        Select Case CommandActions_FieldOrTextComboBox.Text

            Case "Gender%"

                myresp = "gender>"
                For i As Integer = 0 To GenderList.Count - 1
                    Dim mystring As String = InputBox("Γράψτε το κείμενο της λίστας για την επιλογή " & GenderList.GetValue(i), "Κείμενο επιλογής", GenderList.GetValue(i))
                    ' "#" goes between entries but not after the last one. For example, two
                    ' entries answered A and B give "gender>A#B", and a cancelled prompt leaves an
                    ' empty entry.
                    If i < GenderList.Count - 1 Then
                        myresp &= mystring & "#"
                    Else
                        myresp &= mystring
                    End If
                Next

            Case "Child_Gender%"

                myresp = "childgender>"
                For i As Integer = 0 To ChildGenderList.Count - 1
                    Dim mystring As String = InputBox("Γράψτε το κείμενο της λίστας για την επιλογή " & ChildGenderList.GetValue(i), "Κείμενο επιλογής", ChildGenderList.GetValue(i))
                    If i < ChildGenderList.Count - 1 Then
                        myresp &= mystring & "#"
                    Else
                        myresp &= mystring
                    End If
                Next

            Case "FamilyStatus%"

                myresp = "familystatus>"
                For i As Integer = 0 To FamilyStatusList.Count - 1
                    Dim mystring As String = InputBox("Γράψτε το κείμενο της λίστας για την επιλογή " & FamilyStatusList.GetValue(i), "Κείμενο επιλογής", FamilyStatusList.GetValue(i))
                    If i < FamilyStatusList.Count - 1 Then
                        myresp &= mystring & "#"
                    Else
                        myresp &= mystring
                    End If
                Next

            ' Both education fields use the same EducationTypeList, and only the prefix differs
            ' between them.
            Case "EducationType%", "Child_EducationType%"

                If CommandActions_FieldOrTextComboBox.Text = "EducationType%" Then
                    myresp = "educationtype>"
                Else
                    myresp = "educationtypechild>"
                End If
                For i As Integer = 0 To EducationTypeList.Count - 1
                    Dim mystring As String = InputBox("Γράψτε το κείμενο της λίστας για την επιλογή " & EducationTypeList.GetValue(i), "Κείμενο επιλογής", EducationTypeList.GetValue(i))
                    If i < EducationTypeList.Count - 1 Then
                        myresp &= mystring & "#"
                    Else
                        myresp &= mystring
                    End If
                Next

        End Select

        CommandActions_FieldOrTextComboBox.Text = myresp

    End Sub

    Private Sub FilesListActions_SearchToolStripTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles FilesListActions_SearchToolStripTextBox.KeyUp

        ' The list is refiltered only when Enter is pressed, not on every keystroke.
        If e.KeyCode = Keys.Enter Then
            FillFilesList()
        End If

    End Sub

    Private Sub FilesListActions_CopyToAnotherFileToolStripButton_Click(sender As Object, e As EventArgs) Handles FilesListActions_CopyToAnotherFileToolStripButton.Click

        If FilesListBox.SelectedItems.Count = 0 Then Exit Sub

        With FilesListActions_SaveFileDialog
            .Title = "Αντιγραφή σε νέο ή άλλο αρχείο εντολών"
            .Filter = "Commands Files (*.mco*)|*.mco"
            .InitialDirectory = RealDirectoryPath() & "\services\"
            .AddExtension = True
            ' With the prompt off and the overwrite argument of CopyFile set to True, an existing
            ' target is replaced without asking. FilesListBox is not refreshed afterwards.
            .OverwritePrompt = False
            If .ShowDialog = DialogResult.OK Then
                Try
                    My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "\services\" & FilesListBox.SelectedItem.ToString & ".mco", .FileName, True)
                    MsgBox("Αντιγραφή ολοκληρώθηκε.", MsgBoxStyle.Information, "Επιτυχία")
                Catch ex As Exception
                    MsgBox("Αντιγραφή απέτυχε." & vbCrLf & vbCrLf &
       ex.Message, MsgBoxStyle.Critical, "Αποτυχία")
                End Try
            End If
        End With

    End Sub

    Private Sub FilesListActions_OpenServicesDirToolStripButton_Click(sender As Object, e As EventArgs) Handles FilesListActions_OpenServicesDirToolStripButton.Click

        ' Opens the services folder through the shared OpenExternalLink helper.
        OpenExternalLink(RealDirectoryPath() & "\services\")

    End Sub

End Class
