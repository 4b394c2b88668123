' Modal dialog that collects form text and optional authorised-person details, and reports the
' user's choice through DialogResult. Under ShowDialog, setting DialogResult closes the form.
' ClearAll resets the fields so the dialog can be reused.
Imports System.Windows.Forms

Public Class EntypoText

    Private Sub CancelOperationButton_Click(sender As Object, e As EventArgs) Handles CancelOperationButton.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub EntypoButton_Click(sender As Object, e As EventArgs) Handles EntypoButton.Click
        ' Person fields are required only while their group box is enabled. PersonAFMTextBox is
        ' never checked.
        If EksousiodotisiDetailsGroupBox.Enabled Then
            If PersonNameTextBox.Text = "" Or PersonFatherTextBox.Text = "" Or PersonATTextBox.Text = "" Then
                MsgBox("Τα στοιχεία εξουσιοδοτούμενου με αστεράκι είναι υποχρεωτικά.", MsgBoxStyle.Critical, "Κενό κείμενο")
                ' Focus moves to the first empty field, checked in the order name, father, AT.
                If PersonNameTextBox.Text = "" Then
                    PersonNameTextBox.Focus()
                ElseIf PersonFatherTextBox.Text = "" Then
                    PersonFatherTextBox.Focus()
                Else
                    PersonATTextBox.Focus()
                End If
                Exit Sub
            End If
        End If
        If EntypoTextBox.Text = "" Then
            ' Text is the form's own caption, so the message names the current form.
            MsgBox("Γράψτε το κείμενο που θέλετε να φαίνεται στο έντυπο " & Text & ".", MsgBoxStyle.Critical, "Κενό κείμενο")
            EntypoTextBox.Focus()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub EntypoText_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' Escape goes through the Cancel button's click handler.
        If e.KeyCode = Keys.Escape Then
            CancelOperationButton.PerformClick()
        End If
    End Sub

    Private Sub EntypoText_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Clears the text fields but leaves the group box's Enabled state unchanged.
    ''' </summary>
    Public Sub ClearAll()
        PersonNameTextBox.Text = ""
        PersonFatherTextBox.Text = ""
        PersonATTextBox.Text = ""
        PersonAFMTextBox.Text = ""
        EntypoTextBox.Text = ""
    End Sub
End Class
