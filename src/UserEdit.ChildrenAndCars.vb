' Event handlers of the user edit form for spouse and children records, the children and cars
' lists, owned versus rented housing, the unemployment card and the KAD list. The picker handlers
' prepare the shared SelectFromList dialog on its third tab and use the selected item's text as
' the key into UsersInfo. From that record they copy values into the form or into the shared
' ChildrenInfo collection, then redraw the children list with FillChildrenListView for the AFM
' currently typed on the form. The paste handlers take text from the PasteText dialog, split it
' into cells and read values at fixed offsets from label cells. Clear and toggle handlers call
' PerformClick on clear buttons, so each reset path is written once.
Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the picked user's AFM, AMKA, surname and first name into the spouse boxes. After a
    ''' Yes, it also writes the current form's identity into that user's soulmate fields, so the
    ''' link runs both ways. On Cancel nothing changes.
    ''' </summary>
    Private Sub InsertUserToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertUserToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        ' Each picker handler repeats the same preparation: reset the dialog, enable the users
        ' tab, select tab index 2 and load the user list. Only then is the dialog shown modally.
        With SelectFromList
            .ClearAll()
            .Users_TabPage.Enabled = True
            .SelectTabControl.SelectedIndex = 2
            .FillUsers("")
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The text of the first selected list item is the key into UsersInfo, so a result
                ' of OK is taken to mean an item is selected.
                Me.UserAFMSizigouTextBox.Text = UsersInfo(.UsersListView.SelectedItems(0).Text).AFM
                Me.UserAMKASizigouTextBox.Text = UsersInfo(.UsersListView.SelectedItems(0).Text).AMKA
                Me.UserEponimoSizigouTextBox.Text = UsersInfo(.UsersListView.SelectedItems(0).Text).Eponimo
                Me.UserOnomaSizigouTextBox.Text = UsersInfo(.UsersListView.SelectedItems(0).Text).Onoma
                ' Only a Yes answer writes back to the picked user. A No keeps the spouse boxes
                ' filled but leaves that user's record and HasChanges untouched.
                If MsgBox("Θέλετε να επικαιροποιηθούν τα στοιχεία συζύγου και του άλλου μέρους;", vbQuestion + vbYesNo, "Επιβεβαίωση") = MsgBoxResult.Yes Then
                    With UsersInfo(.UsersListView.SelectedItems(0).Text)
                        ' The values come from the form's text boxes, so edits not yet saved are
                        ' the ones copied to the spouse record.
                        .AFMSoulmate = Me.UserAFMTextBox.Text
                        .AMKASoulmate = Me.UserAMKATextBox.Text
                        .EponimoSoulmate = Me.UserEponimoTextBox.Text
                        .OnomaSoulmate = Me.UserOnomaTextBox.Text
                    End With
                    ' The other user's record was changed in UsersInfo itself, so the form is
                    ' marked as having changes even though none of its own fields did.
                    HasChanges = True
                End If
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds the picked user as a child of the current user, with AFMOwner set to the current AFM. A
    ''' child is identified by its AMKA together with the parent AFM. A second insert of the same
    ''' person therefore becomes an optional update, not a duplicate.
    ''' </summary>
    Private Sub UserChildrenInfo_InsertToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChildrenInfo_InsertToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        With SelectFromList
            .ClearAll()
            .Users_TabPage.Enabled = True
            .SelectTabControl.SelectedIndex = 2
            .FillUsers("")

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Picking the user being edited is refused, judged by an equal AFM text.
                If UsersInfo(.UsersListView.SelectedItems(0).Text).AFM = Me.UserAFMTextBox.Text Then
                    MsgBox("Ο χρήστης που επιλέξατε για την αντιγραφή είναι ίδιος με τον τρέχοντα.", MsgBoxStyle.Critical, "Ίδιος χρήστης")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' An empty AMKA is refused because AMKA is half of the lookup key that keeps
                ' children unique per parent.
                If UsersInfo(.UsersListView.SelectedItems(0).Text).AMKA = "" Then
                    MsgBox("Ο χρήστης που επιλέξατε δεν έχει καταχωρημένο ΑΜΚΑ. Ο ΑΜΚΑ είναι υποχρεωτικό πεδίο.", MsgBoxStyle.Critical, "Υποχρεωτικό πεδίο")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' A result of -1 means no child with this AMKA exists under the current AFM. For
                ' example, if AMKA X is already listed under parent AFM Y, the else branch runs
                ' and offers to update it.
                If GetChildIndexbyAMKAandParentAFM(UsersInfo(.UsersListView.SelectedItems(0).Text).AMKA, Me.UserAFMTextBox.Text) = -1 Then
                    Dim newChild As New DataChildren
                    newChild.AFMOwner = Me.UserAFMTextBox.Text
                    newChild.Surname = UsersInfo(.UsersListView.SelectedItems(0).Text).Eponimo
                    newChild.Firstname = UsersInfo(.UsersListView.SelectedItems(0).Text).Onoma
                    newChild.FathersName = UsersInfo(.UsersListView.SelectedItems(0).Text).OnomaPatera
                    newChild.MothersName = UsersInfo(.UsersListView.SelectedItems(0).Text).OnomaMiteras
                    newChild.Gender = UsersInfo(.UsersListView.SelectedItems(0).Text).Gender
                    newChild.BirthDate = UsersInfo(.UsersListView.SelectedItems(0).Text).HmerominiaGennisis
                    newChild.AMKA = UsersInfo(.UsersListView.SelectedItems(0).Text).AMKA
                    newChild.AFM = UsersInfo(.UsersListView.SelectedItems(0).Text).AFM
                    newChild.EducationType = UsersInfo(.UsersListView.SelectedItems(0).Text).EducationType
                    ' The new child is only appended here. The list view is redrawn at the end of
                    ' the handler.
                    ChildrenInfo.Add(newChild)
                Else
                    ' The update path refreshes the descriptive fields but leaves AFMOwner and
                    ' AMKA alone, since those two values are what the lookup matched on.
                    If MsgBox("Ο χρήστης που επιλέξατε είναι ήδη καταχωρημένος ως παιδί του χρήστη. Θέλετε να επικαιροποιήσετε τα στοιχεία;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επικαιροποίηση") = MsgBoxResult.Yes Then
                        ' The index is looked up again here. It still refers to the same entry,
                        ' because nothing was added or removed since the check above.
                        With ChildrenInfo(GetChildIndexbyAMKAandParentAFM(UsersInfo(.UsersListView.SelectedItems(0).Text).AMKA, Me.UserAFMTextBox.Text))
                            .Surname = UsersInfo(SelectFromList.UsersListView.SelectedItems(0).Text).Eponimo
                            .Firstname = UsersInfo(SelectFromList.UsersListView.SelectedItems(0).Text).Onoma
                            .FathersName = UsersInfo(SelectFromList.UsersListView.SelectedItems(0).Text).OnomaPatera
                            .MothersName = UsersInfo(SelectFromList.UsersListView.SelectedItems(0).Text).OnomaMiteras
                            .Gender = UsersInfo(SelectFromList.UsersListView.SelectedItems(0).Text).Gender
                            .BirthDate = UsersInfo(SelectFromList.UsersListView.SelectedItems(0).Text).HmerominiaGennisis
                            .AFM = UsersInfo(SelectFromList.UsersListView.SelectedItems(0).Text).AFM
                            .EducationType = UsersInfo(SelectFromList.UsersListView.SelectedItems(0).Text).EducationType
                        End With
                        ' This refresh has to happen inside the branch, because the Exit Sub below
                        ' skips the refresh at the end of the handler.
                        FillChildrenListView(Me.UserAFMTextBox.Text, UserChildrenInfoListView)

                        Me.Cursor = Cursors.Default
                        Exit Sub
                    Else
                        ' Declining the update changes nothing, so the handler only restores the
                        ' cursor and leaves.
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            End If
        End With
        FillChildrenListView(Me.UserAFMTextBox.Text, UserChildrenInfoListView)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled only while at least one child row is selected.
    ''' </summary>
    Private Sub UserChildrenInfoListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserChildrenInfoListView.SelectedIndexChanged
        With UserChildrenInfoListView
            If .SelectedItems.Count = 0 Then
                Me.UserChildrenInfo_EditToolStripButton.Enabled = False
                Me.UserChildrenInfo_DeleteToolStripButton.Enabled = False
            Else
                Me.UserChildrenInfo_EditToolStripButton.Enabled = True
                Me.UserChildrenInfo_DeleteToolStripButton.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Double-clicking a row reuses the Edit button's handler, but only when a row is selected.
    ''' </summary>
    Private Sub UserChildrenInfoListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserChildrenInfoListView.DoubleClick
        If UserChildrenInfoListView.SelectedItems.Count = 0 Then Exit Sub
        Me.UserChildrenInfo_EditToolStripButton.PerformClick()
    End Sub

    Private Sub UserCarsInfoListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserCarsInfoListView.DoubleClick
        If UserCarsInfoListView.SelectedItems.Count = 0 Then Exit Sub
        Me.UserCarInfo_EditToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' All four car actions depend on a selected car row, so they are enabled and disabled
    ''' together.
    ''' </summary>
    Private Sub UserCarsInfoListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserCarsInfoListView.SelectedIndexChanged
        With UserCarsInfoListView
            If .SelectedItems.Count = 0 Then
                Me.UserCarInfo_GovInfoToolStripButton.Enabled = False
                Me.UserCarInfo_LoadHICInfoToolStripButton.Enabled = False
                Me.UserCarInfo_EditToolStripButton.Enabled = False
                Me.UserCarInfo_DeleteToolStripButton.Enabled = False
            Else
                Me.UserCarInfo_GovInfoToolStripButton.Enabled = True
                Me.UserCarInfo_LoadHICInfoToolStripButton.Enabled = True
                Me.UserCarInfo_EditToolStripButton.Enabled = True
                Me.UserCarInfo_DeleteToolStripButton.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Insert maps to the plain Add button, not to the insert-from-user picker. Delete maps to the
    ''' Delete button. Both act on key release.
    ''' </summary>
    Private Sub UserChildrenInfoListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UserChildrenInfoListView.KeyUp
        If e.KeyCode = Keys.Insert Then Me.UserChildrenInfo_AddToolStripButton.PerformClick()
        If e.KeyCode = Keys.Delete Then Me.UserChildrenInfo_DeleteToolStripButton.PerformClick()
    End Sub

    Private Sub UserCarsInfoListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UserCarsInfoListView.KeyUp
        If e.KeyCode = Keys.Insert Then Me.UserCarInfo_AddToolStripButton.PerformClick()
        If e.KeyCode = Keys.Delete Then Me.UserCarInfo_DeleteToolStripButton.PerformClick()
    End Sub


    ''' <summary>
    ''' Owned and rented housing exclude each other. Checking this box unchecks the rental box, and
    ''' that box's own handler then clears and disables the rental fields. Unchecking this box
    ''' clears the owned-housing fields through the Mine clear button.
    ''' </summary>
    Private Sub UserIsMineCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserIsMineCheckBox.CheckedChanged
        With UserIsMineCheckBox
            If .Checked Then
                UserMineInfoGroupBox.Enabled = True
                UserIsRentalCheckBox.Checked = False
                ' An empty ATAK box is given "0" when owned housing is turned on. Text typed there
                ' earlier is kept.
                If UserMineInfo_ATAKTextBox.Text = "" Then UserMineInfo_ATAKTextBox.Text = "0"
            Else
                UserMineInfoGroupBox.Enabled = False
                Call MineClearToolStripButton.PerformClick()
            End If
        End With
    End Sub

    ''' <summary>
    ''' This handler mirrors the owned-housing one. Here the fields are cleared before the group box
    ''' is disabled.
    ''' </summary>
    Private Sub UserIsRentalCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserIsRentalCheckBox.CheckedChanged
        With UserIsRentalCheckBox
            If .Checked Then
                UserRentalInfoGroupBox.Enabled = True
                UserIsMineCheckBox.Checked = False
                ' An empty contract number is set to "0" when rental is turned on.
                If UserRentalInfo_ContractNumberTextBox.Text = "" Then UserRentalInfo_ContractNumberTextBox.Text = "0"
            Else
                Call RentalClearToolStripButton.PerformClick()
                UserRentalInfoGroupBox.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies every child owned by the picked user to the current user. For each child owned by the
    ''' picked user, a clone with AFMOwner replaced by the current AFM is appended. Any child
    ''' already under the current AFM with the same AMKA is removed first. So if the picked user has
    ''' two children and the current user already lists one of them, the current user ends with
    ''' those two entries, and the old one is replaced.
    ''' </summary>
    Private Sub UserChildrenInfo_InsertChildrenofOtherToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChildrenInfo_InsertChildrenofOtherToolStripButton.Click
        Me.Cursor = Cursors.WaitCursor
        Dim a As Integer
        With SelectFromList
            .ClearAll()
            .Users_TabPage.Enabled = True
            .SelectTabControl.SelectedIndex = 2
            .FillUsers("")
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                If UsersInfo(.UsersListView.SelectedItems(0).Text).AFM = Me.UserAFMTextBox.Text Then
                    MsgBox("Ο χρήστης που επιλέξατε για την αντιγραφή είναι ίδιος με τον τρέχοντα.", MsgBoxStyle.Critical, "Ίδιος χρήστης")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                If ChildrenInfo.Count > 0 Then
                    ' The loop runs downward from the count taken at the start. Clones appended at
                    ' the end sit above the starting index, so they are never visited again.
                    For a = ChildrenInfo.Count - 1 To 0 Step -1

                        Dim sss As String = UsersInfo(.UsersListView.SelectedItems(0).Text).AFM
                        If UsersInfo(.UsersListView.SelectedItems(0).Text).AFM = ChildrenInfo(a).AFMOwner Then
                            Dim newChild As DataChildren
                            ' CloneExcept is called with the owner field name, and the owner is
                            ' then set explicitly below.
                            newChild = ChildrenInfo(a).CloneExcept("AFMOwner")
                            ' This AMKA-plus-owner lookup is what keeps one entry per child under
                            ' the current user.
                            If GetChildIndexbyAMKAandParentAFM(ChildrenInfo(a).AMKA, Me.UserAFMTextBox.Text) <> -1 Then
                                ChildrenInfo.RemoveAt(GetChildIndexbyAMKAandParentAFM(ChildrenInfo(a).AMKA, Me.UserAFMTextBox.Text))
                            End If
                            newChild.AFMOwner = Me.UserAFMTextBox.Text
                            ChildrenInfo.Add(newChild)
                        End If
                    Next

                End If
            End If
        End With
        ' The children list is redrawn on every exit that reaches here, including when the dialog
        ' is cancelled.
        FillChildrenListView(Me.UserAFMTextBox.Text, UserChildrenInfoListView)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each of the four clear buttons resets its combo box through the shared ClearCombo helper.
    ''' </summary>
    Private Sub ClearBankNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearBankNameButton.Click
        Call ClearCombo(UserBankNameComboBox)
    End Sub

    Private Sub ClearGenderTypeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearGenderTypeButton.Click
        Call ClearCombo(UserGenderComboBox)
    End Sub

    Private Sub ClearEducationTypeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEducationTypeButton.Click
        Call ClearCombo(UserEducationTypeComboBox)
    End Sub

    Private Sub ClearFamilyStatusButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFamilyStatusButton.Click
        Call ClearCombo(UserFamilyStatusComboBox)
    End Sub

    ''' <summary>
    ''' Both OAED date clear buttons reset their picker by passing the date 1 January 1900 to
    ''' FillDateValueOrBlank.
    ''' </summary>
    Private Sub ClearUnemployedOAEDCardStartDateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearUnemployedOAEDCardStartDateButton.Click
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserUnemployedOAEDCardStartDateTimePicker)
    End Sub

    Private Sub ClearUnemployedOAEDCardEndDateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearUnemployedOAEDCardEndDateButton.Click
        Call FillDateValueOrBlank(DateSerial(1900, 1, 1), UserUnemployedOAEDCardEndDateTimePicker)
    End Sub

    ''' <summary>
    ''' RestoreDateFormat runs both when the value changes and when the picker gets focus. The start
    ''' and end pickers each have this pair of handlers.
    ''' </summary>
    Private Sub UserUnemployedOAEDCardStartDateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserUnemployedOAEDCardStartDateTimePicker.ValueChanged
        Call RestoreDateFormat(UserUnemployedOAEDCardStartDateTimePicker)
    End Sub

    Private Sub UserUnemployedOAEDCardStartDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserUnemployedOAEDCardStartDateTimePicker.GotFocus
        Call RestoreDateFormat(UserUnemployedOAEDCardStartDateTimePicker)
    End Sub

    Private Sub UserUnemployedOAEDCardEndDateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserUnemployedOAEDCardEndDateTimePicker.ValueChanged
        Call RestoreDateFormat(UserUnemployedOAEDCardEndDateTimePicker)
    End Sub

    Private Sub UserUnemployedOAEDCardEndDateTimePicker_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserUnemployedOAEDCardEndDateTimePicker.GotFocus
        Call RestoreDateFormat(UserUnemployedOAEDCardEndDateTimePicker)
    End Sub

    ''' <summary>
    ''' Runs only when CInt(OK.Tag) is zero or more. That value indexes UsersInfo to set
    ''' ActiveUserInfo, and the web service starts only if ServicesControlCenterPass accepts
    ''' "taxisnet".
    ''' </summary>
    Private Sub RentalInfoGotoMisthotiriaToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RentalInfoGotoMisthotiriaToolStripButton.Click
        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(OK.Tag)
            If MainWindow.ServicesControlCenterPass("taxisnet") = False Then Return
            MainWindow.StartWebServicebyTag("Taxisnet_RentContracts")
        End If

    End Sub

    ''' <summary>
    ''' Same guard and hand-off as the rental button, but it starts the service tagged
    ''' "OAED_ArxikiTaxisnet".
    ''' </summary>
    Private Sub UnemployedGotoDYPAToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnemployedGotoDYPAToolStripButton.Click
        If CInt(OK.Tag) > -1 Then
            ActiveUserInfo = UsersInfo(OK.Tag)
            If MainWindow.ServicesControlCenterPass("taxisnet") = False Then Return
            MainWindow.StartWebServicebyTag("OAED_ArxikiTaxisnet")
        End If
    End Sub

    ''' <summary>
    ''' Reads the unemployment card from a pasted tab-separated line. The first cell that IsDate
    ''' accepts is the start date, the next cell is the end date, and the cell after that is the
    ''' card number. For example, if cell 3 is the first date, cell 4 is the end date and cell 5 is
    ''' the card number.
    ''' </summary>
    Private Sub UnemployedReadFromDYPALineToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnemployedReadFromDYPALineToolStripButton.Click
        Dim IncomeDeclarationText As String = ""
        With PasteText
            .ClearAll()
            Try
                ' If the hint picture cannot be loaded, the error is ignored and the dialog still
                ' opens without it.
                .PastePictureBox.Image = System.Drawing.Image.FromFile(RealDirectoryPath() & "screens\paste_oaedcard.png")
            Catch ex As Exception
            End Try
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                IncomeDeclarationText = .PasteTextTextBox.Text
            End If
        End With
        ' A cancelled dialog or empty pasted text leaves the form unchanged.
        If IncomeDeclarationText = "" Then Exit Sub
        Dim DYPALine() As String = Split(IncomeDeclarationText, vbTab, -1, CompareMethod.Binary)
        ' Fewer than four cells is rejected as an unknown format before any parsing starts.
        If DYPALine.Length < 4 Then
            MsgBox("Άγνωστος μορφότυπος κειμένου." + "", MsgBoxStyle.Critical, "Μη αποδεκτό κείμενο")
        Else
            Try
                Dim startpos As Integer = -1
                For strCounter1 As Integer = 0 To DYPALine.Length - 1
                    If IsDate(DYPALine(strCounter1)) Then
                        startpos = strCounter1
                        Exit For
                    End If
                Next
                ' If no cell looks like a date, the handler ends without a message.
                If startpos = -1 Then Exit Sub
                ' The card number is written before the dates. If it lies past the last cell, the
                ' exception is swallowed and nothing is set.
                UserUnemployedOAEDCardTextBox.Text = DYPALine(startpos + 2)
                If IsDate(DYPALine(startpos)) Then UserUnemployedOAEDCardStartDateTimePicker.Value = GetDateValueFromString(DYPALine(startpos))
                If IsDate(DYPALine(startpos + 1)) Then UserUnemployedOAEDCardEndDateTimePicker.Value = GetDateValueFromString(DYPALine(startpos + 1))

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The dates are cleared by clicking their clear buttons, so they are reset the same way as
    ''' with a manual clear.
    ''' </summary>
    Private Sub UnemployedClearToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnemployedClearToolStripButton.Click
        UserUnemployedOAEDDepartmentTextBox.Text = ""
        UserUnemployedOAEDCardTextBox.Text = ""
        Call ClearUnemployedOAEDCardStartDateButton.PerformClick()
        Call ClearUnemployedOAEDCardEndDateButton.PerformClick()


    End Sub

    ''' <summary>
    ''' Reached from the rental checkbox as well as directly. It empties the contract number, expiry
    ''' date and owner AFM and unchecks the no-rent box.
    ''' </summary>
    Private Sub RentalClearToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RentalClearToolStripButton.Click
        UserRentalInfo_ContractNumberTextBox.Text = ""
        Call ClearRentalContractExpireDateButton.PerformClick()
        UserRentalInfo_OwnerAFMTextBox.Text = ""
        UserRentalInfo_NoRentCheckBox.Checked = False

    End Sub

    ''' <summary>
    ''' Parses a pasted rental contract split on tabs, and reacts to label cells in any order. Each
    ''' value is read at a fixed offset from its label: contract number from inside the cell, expiry
    ''' date at +4, owner AFM at +2, address at +5, +6, +7 and +15 with home size at +26, and
    ''' electricity number at +3. If an offset runs past the end, the whole scan stops silently, and
    ''' fields already filled keep their new values.
    ''' </summary>
    Private Sub RentalGetFromTextToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RentalGetFromTextToolStripButton.Click
        Dim RentalContractText As String = ""
        ' Becomes True once the first street label has been handled, so later street labels are
        ' ignored.
        Dim AddressNotExists As Boolean = False
        With PasteText
            .ClearAll()
            Try
                .PastePictureBox.Image = System.Drawing.Image.FromFile(RealDirectoryPath() & "screens\paste_rental.png")
            Catch ex As Exception
            End Try
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                RentalContractText = .PasteTextTextBox.Text
            End If
        End With
        If RentalContractText = "" Then Exit Sub

        Dim AccountDocuments() As String = Split(RentalContractText, vbTab, -1, CompareMethod.Binary)
        Try
            For strCounter As Integer = 0 To AccountDocuments.Length - 1
                If AccountDocuments(strCounter).Contains("ΑΡ.") Then
                    Dim contractline() As String = AccountDocuments(strCounter).Split(New Char() {" "c})
                    For strcounter2 As Integer = 0 To contractline.Length - 1
                        ' The contract number is the space-separated token right after an exact
                        ' "ΑΡ." token. A cell reading "ΑΡ. N" yields N, and only the first match
                        ' in the cell is used.
                        If contractline(strcounter2) = "ΑΡ." Then
                            UserRentalInfo_ContractNumberTextBox.Text = contractline(strcounter2 + 1)
                            Exit For
                        End If
                    Next
                End If
                If AccountDocuments(strCounter).Trim = "Έως" Then
                    If IsDate(AccountDocuments(strCounter + 4)) Then UserRentalInfo_ContractExpireDateDateTimePicker.Value = GetDateValueFromString(AccountDocuments(strCounter + 4))
                End If
                If AccountDocuments(strCounter).Trim = "ΙΔΙΟΤΗΤΑ ΔΗΛΟΥΝΤΟΣ" Then
                    UserRentalInfo_OwnerAFMTextBox.Text = AccountDocuments(strCounter + 2).Trim
                End If
                If AccountDocuments(strCounter).Trim = "Οδός" And AddressNotExists = False Then
                    Dim ChangeOdos As Boolean = True
                    AddressNotExists = True
                    If UserKatoikiaOdosTextBox.Text <> "" Then
                        ' The user is asked only when a street is already filled. Answering No
                        ' keeps the existing address and home size.
                        If MsgBox("Τα στοιχεία διεύθυνσης κατοικίας είναι ήδη συμπληρωμένα. Θέλετε να αντικατασταθούν από τα στοιχεία κατοικίας στην οδό " & AccountDocuments(strCounter + 5).ToUpper.Trim & " " & AccountDocuments(strCounter + 6).ToUpper.Trim & ";", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Επιβεβαίωση αντικατάστασης") = MsgBoxResult.No Then ChangeOdos = False
                    End If
                    If ChangeOdos Then
                        UserKatoikiaOdosTextBox.Text = AccountDocuments(strCounter + 5).ToUpper.Trim
                        UserKatoikiaArithmosTextBox.Text = AccountDocuments(strCounter + 6).ToUpper.Trim
                        UserKatoikiaTKTextBox.Text = AccountDocuments(strCounter + 7).ToUpper.Trim
                        UserKatoikiaPerioxiTextBox.Text = AccountDocuments(strCounter + 15).ToUpper.Trim
                        ' The home size is set only when the cell is numeric. A value outside the
                        ' NumericUpDown range throws, and that exception ends the scan.
                        If IsNumeric(AccountDocuments(strCounter + 26)) Then UserHomeSizeNumericUpDown.Value = CDec(AccountDocuments(strCounter + 26))
                    End If
                End If
                If AccountDocuments(strCounter).Trim = "Αριθμός Παροχής ΔΕΗ" Then
                    ' The value cell is split at carriage returns, and it is used only when it has
                    ' at least two parts. The first part is the number.
                    Dim ElNumbers() As String = AccountDocuments(strCounter + 3).Split(ControlChars.Cr)
                    If ElNumbers.Length > 1 Then
                        Dim NumberNotExists As Boolean = True
                        If UserElectricityNumberTextBox.Text <> "" Then
                            If MsgBox("Θέλετε να αντικαταστήσετε τον αριθμό παροχής με αυτόν που υπάρχει στο συμβόλαιο;", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Επιβεβαίωση αντικατάστασης") = MsgBoxResult.No Then NumberNotExists = False
                        End If
                        ' The existing box text and the new number both go through
                        ' GetStringSameWithMoreOrNot, and its result becomes the new text.
                        If NumberNotExists Then UserElectricityNumberTextBox.Text = GetStringSameWithMoreOrNot(UserElectricityNumberTextBox.Text, ElNumbers(0).Trim)

                    End If


                End If


            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub UserWorkSelf_KADClearToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserWorkSelf_KADClearToolStripButton.Click
        UserWorkSelf_KADListView.Items.Clear()
    End Sub

    ''' <summary>
    ''' Fills the KAD list from pasted text split on CRLF. Each non-blank numeric line starts a row:
    ''' that line becomes the row text, and the lines at +2, +4 and +6 become its sub-items. For
    ''' example, lines "code", "", "desc", "", "x", "", "y" give one row with code, desc, x and y.
    ''' </summary>
    Private Sub UserWorkSelf_KADInsertTextToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserWorkSelf_KADInsertTextToolStripButton.Click
        Dim KadText As String = ""
        With PasteText
            .ClearAll()
            Try
                .PastePictureBox.Image = System.Drawing.Image.FromFile(RealDirectoryPath() & "screens\paste_kad.png")
            Catch ex As Exception
            End Try
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                KadText = .PasteTextTextBox.Text
            End If
        End With
        If KadText = "" Then Exit Sub
        ' The list is cleared only once there is text to parse, so cancelling keeps the current
        ' rows.
        UserWorkSelf_KADListView.BeginUpdate()
        UserWorkSelf_KADListView.Items.Clear()

        Dim kds() As String = Split(KadText, vbCrLf, -1, CompareMethod.Binary)
        Try


            For strCounter As Integer = 0 To kds.Length - 1
                If kds(strCounter).Trim = "" Then Continue For
                If IsNumeric(kds(strCounter).Trim) Then
                    ' A numeric line with fewer than six lines after it cannot supply all three
                    ' sub-items, so it is skipped.
                    If kds.Length - 1 < strCounter + 6 Then Continue For

                    With UserWorkSelf_KADListView
                        Dim kadItem As New ListViewItem
                        ' The row text keeps the line untrimmed, even though the numeric test
                        ' above ran on the trimmed value.
                        kadItem.Text = kds(strCounter)
                        kadItem.SubItems.Add(kds(strCounter + 2))
                        kadItem.SubItems.Add(kds(strCounter + 4))
                        kadItem.SubItems.Add(kds(strCounter + 6))
                        .Items.Add(kadItem)
                    End With
                End If
            Next
        Catch ex As Exception

        End Try


        ' EndUpdate sits after the Try block, so the list is redrawn even when parsing fails
        ' partway.
        UserWorkSelf_KADListView.EndUpdate()
    End Sub


End Class
