''' <summary>
''' Edits, saves, loads and prints rich-text client form templates kept in a clientforms folder
''' under RealDirectoryPath(). SaveToolStripButton.Tag holds the current template path, and an empty
''' Tag means a new unsaved form; the save, refresh, print and external-edit handlers all read it.
''' Several handlers reuse the save and reload logic by calling PerformClick on those buttons.
''' Printing swaps the bracketed field placeholders for values through FormClientInfoReplaced,
''' writes the result to tmp.rtf, and then reloads the untouched template from disk.
''' </summary>
Public Class PrintClientForm
    Private Sub ClearAll()
        'επεξεργασμένα κείμενα
        FormTextRichTextBox.Clear()

        ' Creates the folder so a later save into clientforms has somewhere to write. Any failure
        ' while creating it is caught and ignored.
        If My.Computer.FileSystem.DirectoryExists(RealDirectoryPath() & "\clientforms") = False Then
            Try : My.Computer.FileSystem.CreateDirectory(RealDirectoryPath() & "\clientforms") : Catch EX As Exception : End Try
        End If
    End Sub

    ''' <summary>
    ''' Lists the names of fields whose FieldType contains none of "list", "child" or "car". Sorting
    ''' is off while items are added and turned on at the end, so the list is sorted once.
    ''' </summary>
    Private Sub FillFieldsList()

        With FormInsertFieldToolStripComboBox
            .Sorted = False
            .Items.Clear()

            If IndexOfFields.Count > 0 Then

                ' The blank entry lets the user pick no field. The insert handler does nothing
                ' when the combo text is empty.
                .Items.Add("")

                For A As Integer = 0 To IndexOfFields.Count - 1
                    If Not IndexOfFields(A).FieldType.Contains("list") And Not IndexOfFields(A).FieldType.Contains("child") And Not IndexOfFields(A).FieldType.Contains("car") Then
                        .Items.Add(IndexOfFields(A).FieldName)
                    End If
                Next
            End If

            .Sorted = True

        End With
    End Sub

    ''' <summary>
    ''' ClearAll runs first, so an empty Tag or a missing file leaves the editor empty. A read error
    ''' is shown to the user and the editor stays cleared.
    ''' </summary>
    Private Sub RefreshToolStripButton_Click(sender As Object, e As EventArgs) Handles RefreshToolStripButton.Click

        ClearAll()

        If SaveToolStripButton.Tag = "" Then Exit Sub

        If My.Computer.FileSystem.FileExists(SaveToolStripButton.Tag) Then
            With FormTextRichTextBox
                Try
                    Using reader As IO.StreamReader = IO.File.OpenText(SaveToolStripButton.Tag)
                        .Rtf = reader.ReadToEnd()
                    End Using
                Catch ex As Exception
                    MsgBox("Αποτυχία κατά το άνοιγμα του αρχείου φόρμας." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Πρόβλημα")
                End Try
            End With
        End If
    End Sub

    ''' <summary>
    ''' On the first save of a new form, the user's title becomes the file name &lt;title&gt;.rtf in
    ''' clientforms. An empty answer, which InputBox also returns on Cancel, leaves Tag empty, and
    ''' callers read that as a cancelled save.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click

        With SaveToolStripButton

            If .Tag = "" Then
                Dim z As String = InputBox("Γράψτε τον τίτλο της φόρμας. Με το όνομα αυτό θα εμφανίζεται στο μενού εκτύπωσης.", "Νέα φόρμα")
                If z = "" Then Exit Sub
                If z.IndexOfAny(IO.Path.GetInvalidFileNameChars()) >= 0 Then
                    MsgBox("Ο τίτλος περιέχει χαρακτήρες που δεν επιτρέπονται σε όνομα αρχείου.", MsgBoxStyle.Exclamation, "Πρόβλημα")
                    Exit Sub
                End If
                .Tag = RealDirectoryPath() & "\clientforms\" & z & ".rtf"
                Me.Text = "Εκτύπωση φόρμας στοιχείων [" & z & ".rtf]"
            End If

        End With

        If Not SaveToolStripButton.Tag = "" Then
            With FormTextRichTextBox
                .SaveFile(SaveToolStripButton.Tag)
                ' Clearing Modified stops the New and Load handlers from asking to save again.
                .Modified = False
            End With
        Else

        End If
    End Sub

    ''' <summary>
    ''' The template is saved first because the placeholder replacement overwrites the editor text.
    ''' The refresh afterwards restores the template from the saved file. If the save is cancelled,
    ''' Tag stays empty and nothing is printed.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click

        Me.Cursor = Cursors.WaitCursor

        SaveToolStripButton.PerformClick()

        If SaveToolStripButton.Tag = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        With FormTextRichTextBox
            .Rtf = FormClientInfoReplaced(.Rtf)
            .SaveFile(RealDirectoryPath() & "tmp.rtf")
        End With

        'reload original
        RefreshToolStripButton.PerformClick()
        OpenExternalLink(RealDirectoryPath() & "tmp.rtf")
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Inserts the looked-up field ID in brackets at the caret, replacing any selection. For
    ''' example, an ID of 12 becomes "[12]".
    ''' </summary>
    Private Sub FormInsertFieldToolStripButton_Click(sender As Object, e As EventArgs) Handles FormInsertFieldToolStripButton.Click

        If Not FormInsertFieldToolStripComboBox.Text = "" Then FormTextRichTextBox.SelectedText = "[" & GetIndexOfFieldsIDByName(FormInsertFieldToolStripComboBox.Text) & "]"

    End Sub

    ''' <summary>
    ''' The message box blocks until the user clicks OK, so the reload that follows picks up changes
    ''' saved in the external program.
    ''' </summary>
    Private Sub OpenExternalToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenExternalToolStripButton.Click

        SaveToolStripButton.PerformClick()

        If SaveToolStripButton.Tag = "" Then Exit Sub

        OpenExternalLink(SaveToolStripButton.Tag)
        MsgBox("Όταν ολοκληρώσετε την επεξεργασία στο εξωτερικό πρόγραμμα, αποθηκεύστε τις αλλαγές και πατήστε ΟΚ για ανανέωση του κειμένου", MsgBoxStyle.Information, "Επιβεβαίωση αλλαγών")

        'reload
        RefreshToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' The chosen colour and font are set on the whole control, not on the current selection.
    ''' </summary>
    Private Sub SelectFontToolStripButton_Click(sender As Object, e As EventArgs) Handles SelectFontToolStripButton.Click
        With FormTextRichTextBox

            FormClientFontDialog.ShowColor = True

            If FormClientFontDialog.ShowDialog <> DialogResult.Cancel Then
                .ForeColor = FormClientFontDialog.Color
                .Font = FormClientFontDialog.Font
            End If

        End With
    End Sub

    Private Sub NewToolStripButton_Click(sender As Object, e As EventArgs) Handles NewToolStripButton.Click

        If FormTextRichTextBox.Modified Then
            ' With the standard values, 32 + 2 Or 1 gives 35, so the button bits are 3, which is
            ' Yes/No/Cancel. Cancel keeps the current form, Yes saves it, and No discards the
            ' changes.
            Select Case MsgBox("Έχουν γίνει αλλαγές. Θέλετε να αποθηκεύσετε την φόρμα;", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel, "Επιβεβαίωση")
                Case MsgBoxResult.Abort, MsgBoxResult.Cancel
                    Exit Sub
                Case MsgBoxResult.Yes
                    SaveToolStripButton.PerformClick()
            End Select
        End If

        ClearAll()
        ' Clearing Tag makes the next save ask for a new title.
        SaveToolStripButton.Tag = ""
        Me.Text = "Εκτύπωση φόρμας στοιχείων [" & "ΝΕΟ" & "]"
    End Sub

    Private Sub LoadToolStripButton_Click(sender As Object, e As EventArgs) Handles LoadToolStripButton.Click

        If FormTextRichTextBox.Modified Then
            Select Case MsgBox("Έχουν γίνει αλλαγές. Θέλετε να αποθηκεύσετε την φόρμα;", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.OkCancel, "Επιβεβαίωση")
                Case MsgBoxResult.Abort, MsgBoxResult.Cancel
                    Exit Sub
                Case MsgBoxResult.Yes
                    SaveToolStripButton.PerformClick()
            End Select
        End If

        Dim z As New OpenFileDialog

        With z
            .CheckPathExists = True
            .CheckFileExists = True
            .AddExtension = True
            .InitialDirectory = RealDirectoryPath() & "clientforms"
            .Filter = "My Tax Friend 5 client form file|*.rtf"
            .Multiselect = False
        End With

        If z.ShowDialog = DialogResult.OK Then

            ' Tag must be set before the refresh, because the refresh handler loads the file named
            ' by Tag.
            SaveToolStripButton.Tag = z.FileName
            RefreshToolStripButton.PerformClick()

            Me.Text = "Εκτύπωση φόρμας στοιχείων [" & z.SafeFileName & "]"

        End If
    End Sub

    Private Sub PrintClientForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        FillFieldsList()
    End Sub
End Class
