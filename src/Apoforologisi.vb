''' <summary>
''' Converts between a base amount and that amount plus a percentage rate taken from FPAText, in
''' either direction. Typed digits go into the hidden NumberSecret buffer, and the amount box is
''' rebuilt from that buffer on every key. Enter runs the calculation, Backspace clears all amounts,
''' and Escape closes the form. Changing the rate or the grouping checkbox resets the amounts
''' through CleanAllNumbers, as does Backspace. Leaving an amount box empties the shared buffer.
''' </summary>
Public Class Apoforologisi

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub Apoforologisi_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' Setting DialogResult closes the form when it is shown modally.
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.OK
        End If

    End Sub

    Private Sub Apoforologisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        NumberSecret.Text = ""
        KatharoPosoText.Text = ""
        PliroteoPosoText.Text = ""
        FPAPosoTextBox.Text = ""
        ' Default rate, so Enter works without first typing a rate.
        FPAText.Text = "24"


        ' Two-column key guide: the key, then what it does.
        GuideListView.Items.Clear()
        GuideListView.Items.Add("0-9")
        GuideListView.Items(GuideListView.Items.Count - 1).SubItems.Add("Εισαγωγή αριθμού")
        GuideListView.Items.Add(", (κόμμα)")
        GuideListView.Items(GuideListView.Items.Count - 1).SubItems.Add("Εισαγωγή δεκαδικών")
        GuideListView.Items.Add("← (Backspace)")
        GuideListView.Items(GuideListView.Items.Count - 1).SubItems.Add("Διαγραφή αριθμού")
        GuideListView.Items.Add("Enter")
        GuideListView.Items(GuideListView.Items.Count - 1).SubItems.Add("Υπολογισμός")
        GuideListView.Items.Add("Esc")
        GuideListView.Items(GuideListView.Items.Count - 1).SubItems.Add("Έξοδος")

        KatharoPosoText.Focus()

    End Sub

    Private Sub KatharoPosoText_KeyUp(sender As Object, e As KeyEventArgs) Handles KatharoPosoText.KeyUp
        ' Top-row digit key codes 48–57 match the character codes of '0'–'9', so Chr gives the
        ' digit. The limit of 13 counts the formatted text, including separators.
        If e.KeyCode >= 48 And e.KeyCode <= 57 Then
            If Len(KatharoPosoText.Text) < 13 Then
                ' The box cannot be edited in place because it shows formatted text, so each digit
                ' is added to the raw buffer and the box is re-rendered with 2 decimals.
                NumberSecret.Text = NumberSecret.Text + Chr(e.KeyCode)
                KatharoPosoText.Text = FormatNumber(NumberSecret.Text, 2, , , Not DisableFormatCheckBox.Checked)
            End If
        End If
        ' Numpad digits are 96–105, and subtracting 48 maps them to the same characters; for
        ' example, NumPad5 is 101, which becomes 53, or "5".
        If e.KeyCode >= 96 And e.KeyCode <= 105 Then
            If Len(KatharoPosoText.Text) < 13 Then
                NumberSecret.Text = NumberSecret.Text + Chr(e.KeyCode - 48)
                KatharoPosoText.Text = FormatNumber(NumberSecret.Text, 2, , , Not DisableFormatCheckBox.Checked)
            End If
        End If
        If e.KeyCode = Keys.Decimal Then
            If Len(KatharoPosoText.Text) < 13 Then
                NumberSecret.Text = NumberSecret.Text + ","
                KatharoPosoText.Text = FormatNumber(NumberSecret.Text, 2, , , Not DisableFormatCheckBox.Checked)
            End If
        End If
        ' Forward calculation, only when the rate and the amount are both positive. For example,
        ' 100 at 24 gives 100 + 100*24/100 = 124 payable and 24 as the rate part.
        If e.KeyCode = Keys.Enter Then
            If MakeNumber(FPAText.Text) > 0 And MakeNumber(KatharoPosoText.Text) > 0 Then
                PliroteoPosoText.Text = FormatNumber(MakeNumber(KatharoPosoText.Text) + MakeNumber(KatharoPosoText.Text) * MakeNumber(FPAText.Text) / 100, 2, , , Not DisableFormatCheckBox.Checked)
                FPAPosoTextBox.Text = FormatNumber(MakeNumber(KatharoPosoText.Text) * (MakeNumber(FPAText.Text) / 100), 2, , , Not DisableFormatCheckBox.Checked)
            End If
        End If
        ' Backspace clears every amount instead of deleting a single character.
        If e.KeyCode = Keys.Back Then
            CleanAllNumbers()
        End If
    End Sub

    ''' <summary>
    ''' Same input handling as the other amount box, but with no length cap.
    ''' </summary>
    Private Sub PliroteoPosoText_KeyUp(sender As Object, e As KeyEventArgs) Handles PliroteoPosoText.KeyUp
        If e.KeyCode >= 48 And e.KeyCode <= 57 Then
            NumberSecret.Text = NumberSecret.Text + Chr(e.KeyCode)
            PliroteoPosoText.Text = FormatNumber(NumberSecret.Text, 2, , , Not DisableFormatCheckBox.Checked)
        End If
        If e.KeyCode >= 96 And e.KeyCode <= 105 Then
            NumberSecret.Text = NumberSecret.Text + Chr(e.KeyCode - 48)
            PliroteoPosoText.Text = FormatNumber(NumberSecret.Text, 2, , , Not DisableFormatCheckBox.Checked)
        End If
        If e.KeyCode = Keys.Decimal Then
            NumberSecret.Text = NumberSecret.Text + ","
            PliroteoPosoText.Text = FormatNumber(NumberSecret.Text, 2, , , Not DisableFormatCheckBox.Checked)
        End If
        ' Reverse calculation: 124 at 24 gives 124 / 1.24 = 100 base and 124 − 100 = 24. The
        ' second line reads the base value that the first line has just written, so the two must
        ' stay in this order.
        If e.KeyCode = Keys.Enter Then
            If MakeNumber(FPAText.Text) > 0 And MakeNumber(PliroteoPosoText.Text) > 0 Then
                KatharoPosoText.Text = FormatNumber(MakeNumber(PliroteoPosoText.Text) / (1 + MakeNumber(FPAText.Text) / 100), 2, , , Not DisableFormatCheckBox.Checked)
                FPAPosoTextBox.Text = FormatNumber(MakeNumber(PliroteoPosoText.Text) - MakeNumber(KatharoPosoText.Text), 2, , , Not DisableFormatCheckBox.Checked)
            End If
        End If
        If e.KeyCode = Keys.Back Then
            CleanAllNumbers()
        End If
    End Sub

    ''' <summary>
    ''' Both boxes share one buffer, so it is emptied here and typing in the other box starts fresh.
    ''' </summary>
    Private Sub KatharoPosoText_LostFocus(sender As Object, e As EventArgs) Handles KatharoPosoText.LostFocus
        NumberSecret.Text = ""
    End Sub
    Private Sub PliroteoPosoText_LostFocus(sender As Object, e As EventArgs) Handles PliroteoPosoText.LostFocus
        NumberSecret.Text = ""
    End Sub

    ''' <summary>
    ''' Leaves the amounts at a formatted zero and the rate part blank.
    ''' </summary>
    Public Sub CleanAllNumbers()
        NumberSecret.Text = ""
        KatharoPosoText.Text = FormatNumber("0", 2, , , TriState.UseDefault)
        FPAPosoTextBox.Text = ""
        PliroteoPosoText.Text = FormatNumber("0", 2, , , TriState.UseDefault)

    End Sub

    ''' <summary>
    ''' Empty or non-numeric text yields 0, which makes the Enter guards skip the calculation.
    ''' </summary>
    Public Function MakeNumber(ByVal whatstring As String) As Double
        If whatstring.Length > 0 Then
            whatstring.Replace(".", "")
            whatstring.Replace(".", "")
            Dim whatnumber As Double = If(IsNumeric(whatstring), CDbl(whatstring), 0)
            Return whatnumber
        Else
            Return 0
        End If
    End Function

    Private Sub FPAText_LostFocus(sender As Object, e As EventArgs) Handles FPAText.LostFocus
        ' Turns dots into commas once the rate box loses focus.
        FPAText.Text = Replace(FPAText.Text, ".", ",")
    End Sub

    ''' <summary>
    ''' Any rate edit wipes the amounts, so no result from an older rate stays on screen.
    ''' </summary>
    Private Sub FPAText_TextChanged(sender As Object, e As EventArgs) Handles FPAText.TextChanged
        CleanAllNumbers()
    End Sub

    Private Sub DisableFormatCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles DisableFormatCheckBox.CheckedChanged
        CleanAllNumbers()
    End Sub
End Class
