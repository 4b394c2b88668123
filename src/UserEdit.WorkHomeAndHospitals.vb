' Event handlers for the user edit form's work, home, foreigner and hospital-code areas: they copy
' list entries to the clipboard, fill fields from other fields, from text pasted into the
' PasteText dialog or from another user picked in SelectFromList, and launch web services through
' MainWindow. OK.Tag holds this user's index in UsersInfo, and the launchers copy that entry into
' ActiveUserInfo before starting a service. Each hospital list row stores its HospitalsInfo index
' in its Text, so a deletion must renumber the rows before that entry is removed.
Option Explicit On

Imports System.ComponentModel

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    Private Sub UserWorkSelf_KADCopyNumberToolStripButton_Click(sender As Object, e As EventArgs) Handles UserWorkSelf_KADCopyNumberToolStripButton.Click

        ' Without this guard, SelectedItems.Item(0) would throw when nothing is selected; column 0
        ' holds the number and SubItems(1) holds the text.
        If UserWorkSelf_KADListView.SelectedItems.Count = 0 Then Exit Sub
        Clipboard.SetText((UserWorkSelf_KADListView.SelectedItems.Item(0).Text).Trim)

    End Sub

    Private Sub UserWorkSelf_KADCopyTextToolStripButton_Click(sender As Object, e As EventArgs) Handles UserWorkSelf_KADCopyTextToolStripButton.Click

        If UserWorkSelf_KADListView.SelectedItems.Count = 0 Then Exit Sub
        Clipboard.SetText((UserWorkSelf_KADListView.SelectedItems.Item(0).SubItems(1).Text).Trim)

    End Sub

    Private Sub UserWorkSelf_KADContextMenuStrip_Opening(sender As Object, e As CancelEventArgs) Handles UserWorkSelf_KADContextMenuStrip.Opening
        ' Cancelling here keeps the menu closed when no row is selected, so its items only appear
        ' when there is something to copy.
        If UserWorkSelf_KADListView.SelectedItems.Count = 0 Then e.Cancel = True
    End Sub

    Private Sub UserWorkSelf_KADCopyTextToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserWorkSelf_KADCopyTextToolStripMenuItem.Click

        ' The menu items delegate through PerformClick, so the selection guard and copy logic live
        ' only in the toolbar handlers.
        Me.UserWorkSelf_KADCopyTextToolStripButton.PerformClick()

    End Sub

    Private Sub UserWorkSelf_KADCopyNumberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserWorkSelf_KADCopyNumberToolStripMenuItem.Click

        Me.UserWorkSelf_KADCopyNumberToolStripButton.PerformClick()

    End Sub


    Private Sub UserWorkSelf_KADConnectToolStripButton_Click(sender As Object, e As EventArgs) Handles UserWorkSelf_KADConnectToolStripButton.Click
        ' A negative OK.Tag means there is no UsersInfo entry to make active, so nothing is
        ' launched.
        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo.Item(CInt(OK.Tag))
            ' When the service gate returns False, the service is not started.
            If MainWindow.ServicesControlCenterPass("taxisnet") = False Then Exit Sub
            MainWindow.StartWebServicebyTag("Taxisnet_MitrooEpikoinwnia")
        End If
    End Sub


    Private Sub UserKatoikiaEksoterikoCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UserKatoikiaEksoterikoCheckBox.CheckedChanged

        With UserKatoikiaEksoterikoCheckBox
            If .Checked = True Then
                UserForeignerGroupBox.Enabled = True
            Else
                UserForeignerGroupBox.Enabled = False
            End If
        End With

    End Sub


    Private Sub UserKatoikiaStatheroCopyMobileButton_Click(sender As Object, e As EventArgs) Handles UserKatoikiaStatheroCopyMobileButton.Click

        ' The user is only asked when the landline box already has text; an empty box is
        ' overwritten without a prompt.
        If UserKatoikiaStatheroTextBox.Text <> "" Then
            If MsgBox("Θέλετε να αντικαταστήσετε τον αριθμό σταθερού με τον αριθμό κινητού;", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbNo Then Exit Sub
        End If
        UserKatoikiaStatheroTextBox.Text = UserKinitoTextBox.Text

    End Sub

    Private Sub UserForeigner_PassportNumberCopyFromIDButton_Click(sender As Object, e As EventArgs) Handles UserForeigner_PassportNumberCopyFromIDButton.Click

        If UserForeigner_PassportNumberTextBox.Text <> "" Then
            If MsgBox("Θέλετε να αντικαταστήσετε τον αριθμό διαβατηρίου με αυτόν στην καρτέλα Βασικών Στοιχείων;", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbNo Then Exit Sub
        End If
        UserForeigner_PassportNumberTextBox.Text = UserADTTextBox.Text
        ' The issue date is copied together with the number, so both fields always come from the
        ' basic details tab.
        UserForeigner_PassportIssueDateDateTimePicker.Value = UserHmerominiaEkdosisDateTimePicker.Value

    End Sub


    Private Sub ResidencePermitClearToolStripButton_Click(sender As Object, e As EventArgs) Handles ResidencePermitClearToolStripButton.Click
        UserForeigner_ResidencePermitNumberTextBox.Text = ""
        ' The date fields are cleared by reusing the existing clear buttons' handlers, so clearing
        ' behaves the same as when those buttons are pressed.
        Me.ClearForeignerResidencePermitIssueDateButton.PerformClick()
        Me.ClearForeignerResidencePermitEndDateButton.PerformClick()
    End Sub


    Private Sub ResidencePermitStartServiceToolStripButton_Click(sender As Object, e As EventArgs) Handles ResidencePermitStartServiceToolStripButton.Click

        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo.Item(CInt(OK.Tag))
            ' Unlike the other launchers, this one has no service gate check before starting.
            MainWindow.StartWebServicebyTag("Other_PoreiaFakelouTritisXwras")
        End If

    End Sub

    Private Sub ResidencePermitGetfromTextToolStripButton_Click(sender As Object, e As EventArgs) Handles ResidencePermitGetfromTextToolStripButton.Click

        Dim PastedText As String = ""
        With PasteText
            .ClearAll()

            Try
                ' If the hint image cannot be loaded, the error is ignored and the dialog still
                ' opens without it.
                .PastePictureBox.Image = Image.FromFile(RealDirectoryPath() & "screens\paste_residence.png")
            Catch ex As Exception

            End Try
            If .ShowDialog = Windows.Forms.DialogResult.OK Then PastedText = PasteText.PasteTextTextBox.Text

        End With

        ' A cancelled dialog or an empty paste leaves PastedText empty and stops here.
        If PastedText = "" Then Exit Sub

        ' The text is split on single spaces and tokens are compared exactly, so runs of spaces
        ' produce empty tokens that match nothing.
        Dim PastedWords() As String = Split(PastedText, " ")

        ' The first token must be the expected marker word; any other text is rejected before any
        ' field changes.
        If PastedWords(0) <> "Νόμιμος" Then
            MsgBox("Άγνωστος μορφότυπος κειμένου.", MsgBoxStyle.Critical, "Μη αποδεκτό κείμενο")
            Exit Sub
        End If

        Try
            For I As Integer = 0 To PastedWords.Length - 1
                ' The number is the token after the label, used only if numeric. A label as the
                ' last token makes I + 1 out of range, and the empty Catch ends the scan there.
                If PastedWords(I) = "Αρ." Then
                    If IsNumeric(PastedWords(I + 1)) Then UserForeigner_ResidencePermitNumberTextBox.Text = PastedWords(I + 1)
                End If
                If PastedWords(I).StartsWith("Λήξη:") = True Then
                    ' The expiry label is attached to the date in the same token, so it is
                    ' stripped first and the remainder is parsed with the current culture.
                    PastedWords(I) = PastedWords(I).Replace("Λήξη:", "")
                    If IsDate(PastedWords(I)) Then UserForeigner_ResidencePermitEndDateDateTimePicker.Value = CDate(PastedWords(I))
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub


    Private Sub UserWorkSelf_GEMIConnectTextToolStripButton_Click(sender As Object, e As EventArgs) Handles UserWorkSelf_GEMIConnectTextToolStripButton.Click
        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo.Item(CInt(OK.Tag))
            MainWindow.StartWebServicebyTag("GEMI_Dimosiotita")
        End If
    End Sub

    Private Sub UserWorkSelf_GEMIInsertTextToolStripButton_Click(sender As Object, e As EventArgs) Handles UserWorkSelf_GEMIInsertTextToolStripButton.Click

        Dim PastedText As String = ""
        With PasteText
            .ClearAll()
            Try
                .PastePictureBox.Image = Image.FromFile(RealDirectoryPath() & "screens\paste_gemi.png")
            Catch ex As Exception

            End Try
            If .ShowDialog = Windows.Forms.DialogResult.OK Then PastedText = PasteText.PasteTextTextBox.Text

        End With

        If PastedText = "" Then Exit Sub

        ' Only street, number and postal code trigger the prompt, yet area, city and both dates
        ' can be overwritten as well.
        If UserEpagelmaOdosTextBox.Text <> "" Or UserEpagelmaArithmosTextBox.Text <> "" Or UserEpagelmaTKTextBox.Text <> "" Then
            If MsgBox("Υπάρχουν ήδη συμπληρωμένα στοιχεία. Θέλετε να τα αντικαταστήσετε;", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbNo Then Exit Sub
        End If

        ' Lines are split on CRLF only; text that uses bare line feeds stays one line and matches
        ' no label.
        Dim PastedWords() As String = Split(PastedText, vbCrLf)

        Try
            For I As Integer = 0 To PastedWords.Length - 1
                If PastedWords(I).Trim = "" Then Continue For
                ' The value of each label sits two lines below it (I + 2), which leaves room for
                ' the separator line in the pasted block.
                If PastedWords(I) = "Ημ/νία Σύστασης" Then
                    If IsDate(PastedWords(I + 2)) Then UserEpagelmaEnarxiDateTimePicker.Value = CDate(PastedWords(I + 2))
                End If
                If PastedWords(I) = "Κατάσταση" Then
                    ' The end date is read from line I + 3 only when the status value two lines
                    ' down is the deletion word, after its leading prefix is removed.
                    If PastedWords(I + 2) = "Διαγραφή" Then
                        If IsDate(PastedWords(I + 3).Replace("από ", "")) Then UserEpagelmaDiakopiDateTimePicker.Value = CDate(PastedWords(I + 3).Replace("από ", ""))
                    End If
                End If
                If PastedWords(I) = "Διεύθυνση" Then

                    ' Example: "Main St 12, Area, City, 10431" splits into 4 parts: street "Main
                    ' St", number "12", area "Area", city "City", postal code "10431".
                    Dim PartsArraY() As String = PastedWords(I + 2).Split(","c)

                    ' With exactly 3 parts there is no city, so the city box is cleared; with 2 or
                    ' fewer parts the address is ignored.
                    If PartsArraY.Length > 2 Then

                        ' If the first part has no space, LastIndexOf gives -1 and Substring
                        ' throws. The Catch then ends the scan, and none of the address fields are
                        ' set.
                        UserEpagelmaOdosTextBox.Text = Trim(PartsArraY(0).Substring(0, PartsArraY(0).LastIndexOf(" ")))
                        UserEpagelmaArithmosTextBox.Text = Trim(PartsArraY(0).Substring(PartsArraY(0).LastIndexOf(" ") + 1))
                        UserEpagelmaPerioxiTextBox.Text = Trim(PartsArraY(1))
                        UserEpagelmaTKTextBox.Text = Trim(PartsArraY(PartsArraY.Length - 1))
                        If PartsArraY.Length = 4 Then
                            UserEpagelmaPoliTextBox.Text = Trim(PartsArraY(2))
                        Else
                            UserEpagelmaPoliTextBox.Text = ""
                        End If
                    End If

                End If

            Next
        Catch ex As Exception

        End Try


    End Sub

    Private Sub InsertHomeDetailsToolStripButton_Click(sender As Object, e As EventArgs) Handles InsertHomeDetailsToolStripButton.Click

        If UserKatoikiaOdosTextBox.Text <> "" Or UserKatoikiaArithmosTextBox.Text <> "" Then
            If MsgBox("Υπάρχει ήδη συμπληρωμένη διεύθυνση. Θέλετε να αντικαταστήσετε τα στοιχεία κατοικίας;", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbNo Then Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        With SelectFromList
            .ClearAll()
            .Users_TabPage.Enabled = True
            .SelectTabControl.SelectedIndex = 2
            .FillUsers("")
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen row's Text is its index in UsersInfo, and each home field is copied
                ' from that user's record.
                UserKatoikiaOdosTextBox.Text = UsersInfo.Item(CInt(.UsersListView.SelectedItems.Item(0).Text)).HomeAddress_Street
                UserKatoikiaArithmosTextBox.Text = UsersInfo.Item(CInt(.UsersListView.SelectedItems.Item(0).Text)).HomeAddress_Number
                UserKatoikiaPerioxiTextBox.Text = UsersInfo.Item(CInt(.UsersListView.SelectedItems.Item(0).Text)).HomeAddress_Area
                UserKatoikiaTKTextBox.Text = UsersInfo.Item(CInt(.UsersListView.SelectedItems.Item(0).Text)).HomeAddress_TK
                UserKatoikiaPoliTextBox.Text = UsersInfo.Item(CInt(.UsersListView.SelectedItems.Item(0).Text)).HomeAddress_City
                UserElectricityNumberTextBox.Text = UsersInfo.Item(CInt(.UsersListView.SelectedItems.Item(0).Text)).HomeAddress_ElectricityNumber
                UserHomeSizeNumericUpDown.Value = UsersInfo.Item(CInt(.UsersListView.SelectedItems.Item(0).Text)).HomeAddress_Size
            End If
        End With

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub UserHomeSizeNumericUpDown_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserHomeSizeNumericUpDown.Enter
        With UserHomeSizeNumericUpDown
            ' Selecting all text on entry means typing replaces the size instead of inserting into
            ' it. MouseDown repeats this because a click would otherwise place the caret.
            .Select(0, .Text.Length)
        End With
    End Sub

    Private Sub UserHomeSizeNumericUpDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UserHomeSizeNumericUpDown.MouseDown
        With UserHomeSizeNumericUpDown
            .Select(0, .Text.Length)
        End With
    End Sub

    ''' <summary>
    ''' Shifts down every stored index above the deleted one. Example: rows 0, 1, 2, 3 with theindex
    ''' 1 become 0, 1, 1, 2; the deleted row keeps 1 and is removed afterwards, matching
    ''' HospitalsInfo after RemoveAt(1).
    ''' </summary>
    Private Sub ReCalculateIndexAfterDeletion(ByVal thelistview As ListView, ByVal theindex As Integer)

        With thelistview
            If .Items.Count = 0 Then Exit Sub
            For I As Integer = 0 To .Items.Count - 1
                ' Rows added in this session have blank Text and no HospitalsInfo slot, so they
                ' are skipped.
                If .Items(I).Text = "" Then Continue For
                If CInt(.Items(I).Text) > theindex Then .Items(I).Text = CStr(CInt(.Items(I).Text) - 1)
            Next
        End With

    End Sub


    Private Sub CodesHospitals_AddToolStripButton_Click(sender As Object, e As EventArgs) Handles CodesHospitals_AddToolStripButton.Click

        CodesOtherEdit.ClearAll("hospital")

        If CodesOtherEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
            With Codes_HospitalsListView
                ' Sorting is turned off so the new row stays at Count - 1 while its subitems are
                ' filled; the list is sorted again afterwards.
                .Sorting = SortOrder.None
                .Items.Add("")
                .Items(.Items.Count - 1).SubItems.Add(CodesOtherEdit.ForeasComboBox.Text)
                .Items(.Items.Count - 1).SubItems.Add(CodesOtherEdit.UsernameTextBox.Text)
                ' The list shows a mask, and the real password is kept in the row's Tag.
                .Items(.Items.Count - 1).SubItems.Add("*****")
                .Items(.Items.Count - 1).Tag = CodesOtherEdit.PasswordTextBox.Text
                .Sorting = SortOrder.Ascending
                .Sort()
            End With

        End If

        ' The totals are refreshed whether or not the dialog was confirmed.
        CodesHospitalsTotals()

    End Sub

    Private Sub CodesHospitals_EditToolStripButton_Click(sender As Object, e As EventArgs) Handles CodesHospitals_EditToolStripButton.Click

        If Codes_HospitalsListView.SelectedIndices.Count = 0 Then Exit Sub

        CodesOtherEdit.ClearAll("hospital")

        With Codes_HospitalsListView
            CodesOtherEdit.ForeasComboBox.Text = .SelectedItems.Item(0).SubItems(1).Text
            CodesOtherEdit.UsernameTextBox.Text = .SelectedItems.Item(0).SubItems(2).Text
            ' The edit dialog is prefilled from the row, with the password taken from Tag rather
            ' than the masked column.
            CodesOtherEdit.PasswordTextBox.Text = CStr(.SelectedItems.Item(0).Tag)

            If CodesOtherEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
                .Sorting = SortOrder.None
                .SelectedItems.Item(0).SubItems(1).Text = CodesOtherEdit.ForeasComboBox.Text
                .SelectedItems.Item(0).SubItems(2).Text = CodesOtherEdit.UsernameTextBox.Text
                .SelectedItems.Item(0).Tag = CodesOtherEdit.PasswordTextBox.Text
                .Sorting = SortOrder.Ascending
                .Sort()
            End If

        End With

        CodesHospitalsTotals()

    End Sub

    Private Sub CodesHospitals_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles CodesHospitals_DeleteToolStripButton.Click

        If Codes_HospitalsListView.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Θέλετε να διαγράψετε την επιλεγμένη εγγραφή; Η διαδικασία αυτή δεν μπορεί να αναιρεθεί.", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbYes Then

            With Me.Codes_HospitalsListView
                ' A blank Text marks a row that is not yet in HospitalsInfo, so only the list row
                ' is removed.
                If .SelectedItems.Item(0).Text <> "" Then
                    ' Renumbering must run before RemoveAt. The selected row's own Text equals
                    ' theindex and is not shifted, so it still gives the right index for removal.
                    Me.ReCalculateIndexAfterDeletion(Codes_HospitalsListView, CInt(.SelectedItems.Item(0).Text))
                    HospitalsInfo.RemoveAt(CInt(.SelectedItems.Item(0).Text))
                End If
                .SelectedItems.Item(0).Remove()
            End With

        End If

        CodesHospitalsTotals()

    End Sub

    Private Sub Codes_HospitalsListView_DoubleClick(sender As Object, e As EventArgs) Handles Codes_HospitalsListView.DoubleClick

        Me.CodesHospitals_EditToolStripButton.PerformClick()

    End Sub

    Private Sub CreateTempAFMButton_Click(sender As Object, e As EventArgs) Handles CreateTempAFMButton.Click

        Dim AreWeDone As Boolean = False
        Dim NoAFMCount As Integer = 1

        ' The scan restarts from the first user after each match. Example: if "NoAFM1" and
        ' "NoAFM2" exist, the count climbs to 3 and the result is "NoAFM3".
        Do Until AreWeDone

            ' With no users at all, the loop ends at once and "NoAFM1" is used.
            If UsersInfo.Count > 0 Then
                AreWeDone = True
                For I As Integer = 0 To UsersInfo.Count - 1
                    If UsersInfo.Item(I).AFM = "NoAFM" & NoAFMCount.ToString.Trim Then
                        AreWeDone = False
                        NoAFMCount += 1
                        Exit For
                    End If
                Next
            Else
                AreWeDone = True
            End If

        Loop

        UserAFMTextBox.Text = "NoAFM" & NoAFMCount.ToString.Trim

    End Sub


End Class
