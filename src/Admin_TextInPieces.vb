''' <summary>
''' Splits the text in SourceTextBox on a separator picked by radio buttons (tab, newline, vertical
''' bar, or a string typed at a prompt). Each piece goes into TargetListView as a row numbered from
''' 1, with the piece as its second column. Clear empties both controls, and Exit closes the form.
''' </summary>
Public Class Admin_TextInPieces

    Private Sub OKToolStripButton_Click(sender As Object, e As EventArgs) Handles OKToolStripButton.Click
        Me.TargetListView.Items.Clear()
        ' The list is already cleared, so empty input leaves an empty list.
        If Me.SourceTextBox.Text = "" Then Exit Sub
        Dim tmp As String = ""
        If Me.Sep_TabRadioButton.Checked Then
            tmp = ControlChars.Tab
        End If
        If Me.Sep_NewlineRadioButton.Checked Then
            ' NewLine is carriage return plus line feed, so lines joined by a bare line feed stay
            ' in one piece.
            tmp = ControlChars.NewLine
        End If
        If Me.Sep_VerticalLineRadioButton.Checked Then
            tmp = "|"
        End If
        If Me.Sep_OtherCharRadioButton.Checked Then
            ' Cancelling the prompt returns an empty string, which stops the split below.
            tmp = InputBox("Συμπληρώστε τον χαρακτήρα με τον οποίο θα γίνει ο διαχωρισμός.", "Διαχωρισμός με άλλον χαρακτήρα")
        End If
        If tmp = "" Then Exit Sub

        Dim sourceText As String = Me.SourceTextBox.Text
        ' StringSplitOptions.None keeps empty pieces, so "a||b" split on "|" gives three rows:
        ' "a", "", "b".
        Dim PedioPedio As String() = sourceText.Split(New String() {tmp}, StringSplitOptions.None)
        Try
            For x As Integer = 0 To PedioPedio.Length - 1
                With Me.TargetListView
                    .Items.Add(CStr(x + 1))
                    ' Puts the piece text in the second column of the row just added.
                    .Items(.Items.Count - 1).SubItems.Add(PedioPedio(x))
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Πρόβλημα")
        End Try
    End Sub

    Private Sub ExitToolStripButton_Click(sender As Object, e As EventArgs) Handles ExitToolStripButton.Click
        Me.Close()
    End Sub

    Private Sub ClearToolStripButton_Click(sender As Object, e As EventArgs) Handles ClearToolStripButton.Click
        Me.SourceTextBox.Text = ""
        Me.TargetListView.Items.Clear()
    End Sub
End Class
