' Dialog for entering login details for a chosen Foreas. ClearAll must run before showing it,
' because it fills ForeasComboBox and resets every field. Choosing a Foreas then toggles
' TameioComboBox and the password field. OK only sets DialogResult once every required value is
' present, so the caller reads the controls afterwards.
Option Strict Off
Public Class CodesOtherEdit

    Private Sub CodesOtherEdit_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    ''' <summary>
    ''' Any type other than "other" or "hospital" leaves the combo's current items in place, but the
    ''' fields below are still reset.
    ''' </summary>
    Public Sub ClearAll(type As String)
        Select Case type
            Case "other"
                KleidarithmosTextBox.Enabled = True
                With ForeasComboBox
                    .Items.Clear()
                    ' Sorting is turned off while adding so the fixed list keeps its written
                    ' order. The hospital branch re-enables sorting afterwards to order the names
                    ' alphabetically.
                    .Sorted = False
                    .Items.Add("e-Timologio")
                    .Items.Add("e-Timologio (Φιλικοί κωδικοί)")
                    .Items.Add("Ermis(e - ΚΕΠ")
                    .Items.Add("ΓΕΜΗ")
                    .Items.Add("Δήμος")
                    .Items.Add("ΔΥΠΑ")
                    .Items.Add("ΕΟΠΥΥ")
                    .Items.Add("Επιμελητήριο")
                    .Items.Add("ΙΚΑ")
                    .Items.Add("ΚΕΑΟ")
                    .Items.Add("ΟΑΕΕ")
                End With

            Case "hospital"
                KleidarithmosTextBox.Enabled = False
                With ForeasComboBox
                    .Items.Clear()
                    .Sorted = False
                    ' An empty HospitalsNamesInfo leaves the combo empty, so OK can never pass the
                    ' first check.
                    If HospitalsNamesInfo.Count > 0 Then
                        For r As Integer = 0 To HospitalsNamesInfo.Count - 1
                            .Items.Add(HospitalsNamesInfo(r).HospitalName)
                        Next
                    End If
                    .Sorted = True
                End With

        End Select

        ' The fields are reset explicitly after clearing the selection, so the final state does
        ' not depend on what SelectedIndexChanged did.
        ForeasComboBox.Text = ""
        ForeasComboBox.SelectedIndex = -1
        TameioComboBox.Text = ""
        TameioComboBox.SelectedIndex = -1
        TameioComboBox.Enabled = False
        UsernameTextBox.Text = ""
        PasswordTextBox.Text = ""
        PasswordTextBox.Enabled = True
        PasswordTextBox.UseSystemPasswordChar = True
        ShowPassButton.Enabled = True
        KleidarithmosTextBox.Text = ""

    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click

        ' Checks run in order. The first failure shows a message and leaves the dialog open with
        ' no DialogResult set.
        If ForeasComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει κάποιον από τους διαθέσιμους φορείς.", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        End If
        If UsernameTextBox.Text = "" Then
            MsgBox("Το όνομα χρήστη είναι απαραίτητο στοιχείο.", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        End If
        ' For "e-Timologio" the field is prefilled with "Μ/Δ", so this check passes.
        If PasswordTextBox.Text = "" Then
            MsgBox("Ο κωδικός πρόσβασης είναι απαραίτητο στοιχείο.", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        End If
        If TameioComboBox.Enabled And TameioComboBox.SelectedIndex = -1 Then
            MsgBox("Θα πρέπει να επιλέξετε ταμείο για αυτόν τον φορέα.", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
            Exit Sub
        End If
        ' A disabled TameioComboBox is forced to -1, so the caller never reads a leftover choice.
        If Not TameioComboBox.Enabled Then TameioComboBox.SelectedIndex = -1

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub ForeasComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ForeasComboBox.SelectedIndexChanged
        ' Only the exact text "ΚΕΑΟ" requires a Tameio choice.
        If ForeasComboBox.Text = "ΚΕΑΟ" Then
            TameioComboBox.Enabled = True
        Else
            TameioComboBox.Enabled = False
        End If

        ' Only the exact text "e-Timologio" matches, not the "(Φιλικοί κωδικοί)" entry. Any other
        ' choice blanks the password, discarding whatever was typed.
        If ForeasComboBox.Text = "e-Timologio" Then
            PasswordTextBox.Text = "Μ/Δ"
            PasswordTextBox.Enabled = False
            ShowPassButton.Enabled = False
        Else
            PasswordTextBox.Text = ""
            PasswordTextBox.Enabled = True
            ShowPassButton.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Each call flips masking, so pressing the button twice restores the original state.
    ''' </summary>
    Private Sub ShowPasswordStyleOrNot(ByVal thetextbox As TextBox)
        thetextbox.UseSystemPasswordChar = Not (thetextbox.UseSystemPasswordChar)
    End Sub

    Private Sub ShowPassButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowPassButton.Click
        ShowPasswordStyleOrNot(PasswordTextBox)
    End Sub

End Class
