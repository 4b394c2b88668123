''' <summary>
''' A form that checks one number typed into a single text box as an AFM, AMKA or IBAN, depending on
''' which radio button is checked. Changing the choice runs CheckNumberReform, which clears the box
''' and sets the window caption, the prompt and the maximum length. Pressing Enter in the box
''' presses Button1, which shows the result of CheckAFM, CheckAMKA or CheckIBAN in AFMResultLabel.
''' Any edit hides that label again, and Escape closes the form.
''' </summary>
Public Class CheckAFMCorrect

    ''' <summary>
    ''' Each option is tested separately, and any checked one writes its image, text and colour to
    ''' the same label. The label is shown only after these updates.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If CheckAFMRadioButton.Checked Then
            If CheckAFM(AFMTextBox.Text) Then
                AFMResultLabel.Image = My.Resources.checkafmok
                AFMResultLabel.Text = "Ο ΑΦΜ είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Green
            Else
                AFMResultLabel.Image = My.Resources.checkafmerror
                AFMResultLabel.Text = "Ο ΑΦΜ δεν είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Red

            End If
        End If

        If CheckAMKARadioButton.Checked Then
            If CheckAMKA(AFMTextBox.Text) Then
                AFMResultLabel.Image = My.Resources.checkafmok
                AFMResultLabel.Text = "Ο ΑΜΚΑ είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Green
            Else
                AFMResultLabel.Image = My.Resources.checkafmerror
                AFMResultLabel.Text = "Ο ΑΜΚΑ δεν είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Red
            End If
        End If

        If CheckIBANRadioButton.Checked Then
            If CheckIBAN(AFMTextBox.Text) Then
                AFMResultLabel.Image = My.Resources.checkafmok
                AFMResultLabel.Text = "Ο IBAN είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Green
            Else
                AFMResultLabel.Image = My.Resources.checkafmerror
                AFMResultLabel.Text = "Ο IBAN δεν είναι σωστός"
                AFMResultLabel.ForeColor = Color.Red
            End If
        End If

        AFMResultLabel.Visible = True

    End Sub

    Private Sub AFMTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles AFMTextBox.KeyUp
        ' Enter goes through PerformClick, so it runs exactly the same validation as clicking the
        ' button.
        If (e.KeyCode = Keys.Return) Then
            Button1.PerformClick()
        End If
    End Sub

    Private Sub AFMTextBox_TextChanged(sender As Object, e As EventArgs) Handles AFMTextBox.TextChanged
        ' Hiding the result here keeps an old verdict from staying next to edited text.
        AFMResultLabel.Visible = False
    End Sub

    Private Sub CheckAFMCorrect_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Sub ClearAll()
        AFMTextBox.Text = ""
        AFMResultLabel.Visible = False
    End Sub

    Private Sub CheckAFMCorrect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClearAll()
        CheckAFMRadioButton.Select()
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires for the button being unchecked, so this can run twice per switch.
    ''' Clearing first keeps the result the same either way.
    ''' </summary>
    Sub CheckNumberReform()
        ClearAll()
        If CheckAFMRadioButton.Checked Then
            Text = "Έλεγχος εγκυρότητας ΑΦΜ"
            Label1.Text = "Γράψτε τον ΑΦΜ που θέλετε να ελέγξετε"
            AFMTextBox.MaxLength = 9
        End If
        If CheckAMKARadioButton.Checked Then
            Text = "Έλεγχος εγκυρότητας ΑΜΚΑ"
            Label1.Text = "Γράψτε τον ΑΜΚΑ που θέλετε να ελέγξετε"
            AFMTextBox.MaxLength = 11
        End If
        If CheckIBANRadioButton.Checked Then
            Text = "Έλεγχος εγκυρότητας IBAN τράπεζας"
            Label1.Text = "Γράψτε τον ΙΒΑΝ χωρίς κενά (για Ελλάδα ξεκινάει με GR)"
            ' This prefill comes after ClearAll, so it is not wiped. The caret is placed at 2 so
            ' that typing continues after the prefix.
            AFMTextBox.Text = "GR"
            AFMTextBox.SelectionStart = 2
            AFMTextBox.MaxLength = 27
        End If
    End Sub

    Private Sub CheckAFMRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAFMRadioButton.CheckedChanged
        CheckNumberReform()
    End Sub

    Private Sub CheckAMKARadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAMKARadioButton.CheckedChanged
        CheckNumberReform()
    End Sub

    Private Sub CheckIBANRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckIBANRadioButton.CheckedChanged
        CheckNumberReform()
    End Sub
End Class
