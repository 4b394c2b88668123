''' <summary>
''' Dialog that, on OK, stores the combo box selection as a one-based ActiveUserInfoIndex; Cancel
''' closes without storing anything.
''' </summary>
Public Class KEAOSelect
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The first entry gives 1, and no selection (index -1) gives 0.
        ActiveUserInfoIndex = CByte(KEAOSelectComboBox.SelectedIndex + 1)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
