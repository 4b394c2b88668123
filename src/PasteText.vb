Public Class PasteText
    'Shows where to copy the text from (PastePictureBox) and takes the text that the user pastes;
    'the caller parses PasteTextTextBox.Text after OK.

    Public Sub ClearAll()
        PastePictureBox.Image = Nothing
        PasteTextTextBox.Text = ""
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
