' Handles the user editor's buttons, double-clicks and date-picker events for four kinds of data:
' other access codes kept directly in Codes_OtherListView, children and vehicles kept in the
' ChildrenInfo and CarsInfo collections, and the form's optional dates. Each add or edit fills a
' shared modal dialog (CodesOtherEdit, UserEdit_Extra or GetInfofromAMKAorAFM), shows it, and
' copies the dialog's fields back only when it returns OK. After every change, child and vehicle
' rows are rebuilt from their collections by FillChildrenListView or FillCarsListView, which are
' given the user's AFM. The first-column text of a selected row serves as that record's position
' in its collection. Code rows are switched to unsorted while a row is inserted or replaced, then
' sorted ascending again.
Imports System.IO.Compression
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Windows.Forms.ListView

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds a new code row from the CodesOtherEdit dialog. At most two rows whose first column is
    ''' ΚΕΑΟ are allowed, and CodesOtherTotals is refreshed afterwards.
    ''' </summary>
    Private Sub CodesOther_AddToolStripButton_Click(sender As Object, e As EventArgs) Handles CodesOther_AddToolStripButton.Click

        ' The dialog is a shared instance, so it is cleared in "other" mode before reuse and no
        ' values from an earlier add or edit remain.
        CodesOtherEdit.ClearAll("other")
        If CodesOtherEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The limit is checked against the rows already in the list. With two ΚΕΑΟ rows
            ' present, a third is refused; with one present, the new one is accepted and the count
            ' becomes 2.
            If CodesOtherEdit.ForeasComboBox.Text = "ΚΕΑΟ" And CodesProc_HowManyKEAO(Codes_OtherListView) = 2 Then
                MsgBox("Δεν μπορείτε να προσθέσετε πάνω από 2 κωδικούς ΚΕΑΟ.", MsgBoxStyle.Critical, "Υπέρβαση πλήθους κωδικών")
                ' Returning here also skips CodesOtherTotals. A cancelled dialog, by contrast,
                ' falls through and still refreshes the totals.
                Return
            Else
                ' With sorting off, the list view does not reorder rows while
                ' CodesProc_AddEntryToListview inserts one. Sort() below then places the new row
                ' in ascending order.
                Codes_OtherListView.Sorting = SortOrder.None 'Set sort order to none before editing
                ' SelectedIndex -1 means no list entry was chosen, so an empty string is stored in
                ' that column even if text was typed into the combo. Passing -1 as the first
                ' argument asks for a new row rather than a replacement.
                If CodesOtherEdit.TameioComboBox.SelectedIndex = -1 Then
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, CodesOtherEdit.ForeasComboBox.Text, CodesOtherEdit.UsernameTextBox.Text, CodesOtherEdit.PasswordTextBox.Text, CodesOtherEdit.KleidarithmosTextBox.Text, "")
                Else
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, CodesOtherEdit.ForeasComboBox.Text, CodesOtherEdit.UsernameTextBox.Text, CodesOtherEdit.PasswordTextBox.Text, CodesOtherEdit.KleidarithmosTextBox.Text, CodesOtherEdit.TameioComboBox.Text)
                End If
                Codes_OtherListView.Sorting = SortOrder.Ascending
                Codes_OtherListView.Sort()   'Restore sort order to Assending after happen the edit process
            End If
        End If
        ' Runs after both an accepted add and a cancelled dialog, so the totals always reflect the
        ' list as it now stands.
        CodesOtherTotals()

    End Sub

    ''' <summary>
    ''' Loads the selected code row into CodesOtherEdit and, on OK, replaces that same row in place.
    ''' The ΚΕΑΟ limit applies as in the add handler. The totals are not refreshed here.
    ''' </summary>
    Private Sub CodesOther_EditToolStripButton_Click(sender As Object, e As EventArgs) Handles CodesOther_EditToolStripButton.Click


        ' Without a selection, SelectedItems(0) below would have no row to read.
        If Codes_OtherListView.SelectedIndices.Count = 0 Then Return   'If i select 0 items in listview then do nothing

        CodesOtherEdit.ClearAll("other")
        With Codes_OtherListView
            ' Column layout read here: 0 holds the body (foreas), 1 holds the fund (tameio, may be
            ' empty), 2 holds the username and 4 holds the key number. The password is taken from
            ' the row's Tag, not from a column.
            CodesOtherEdit.ForeasComboBox.Text = .SelectedItems(0).Text
            ' An empty fund column leaves the combo in the cleared state set by ClearAll.
            If .SelectedItems(0).SubItems(1).Text <> "" Then
                CodesOtherEdit.TameioComboBox.Text = .SelectedItems(0).SubItems(1).Text
            End If

            CodesOtherEdit.UsernameTextBox.Text = .SelectedItems(0).SubItems(2).Text
            ' A Tag of "Μ/Δ" is shown as the password text with the password box disabled. Any
            ' other Tag is copied in and stays editable.
            If .SelectedItems(0).Tag = "Μ/Δ" Then
                CodesOtherEdit.PasswordTextBox.Text = .SelectedItems(0).Tag
                CodesOtherEdit.PasswordTextBox.Enabled = False
                UserTaxisShowPassButton.Enabled = False
            Else
                CodesOtherEdit.PasswordTextBox.Text = .SelectedItems(0).Tag
            End If
            CodesOtherEdit.KleidarithmosTextBox.Text = .SelectedItems(0).SubItems(4).Text
        End With
        If CodesOtherEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then    'and then open the edit dialog
            ' The row being edited is not counted: it is replaced, not added.
            If CodesOtherEdit.ForeasComboBox.Text = "ΚΕΑΟ" And CodesProc_HowManyKEAO(Codes_OtherListView) - If(Codes_OtherListView.SelectedItems(0).Text = "ΚΕΑΟ", 1, 0) = 2 Then
                MsgBox("Δεν μπορείτε να προσθέσετε πάνω από 2 κωδικούς ΚΕΑΟ.", MsgBoxStyle.Critical, "Υπέρβαση πλήθους κωδικών")
            Else
                Codes_OtherListView.Sorting = SortOrder.None   'Set sort order to none before editing
                If CodesOtherEdit.TameioComboBox.SelectedIndex = -1 Then
                    ' SelectedIndices(0) is read after Sorting is set to None, so it still points
                    ' at the row being edited. CodesProc_AddEntryToListview receives it as the row
                    ' to overwrite instead of -1 for a new row.
                    CodesProc_AddEntryToListview(Codes_OtherListView.SelectedIndices(0), Codes_OtherListView, CodesOtherEdit.ForeasComboBox.Text, CodesOtherEdit.UsernameTextBox.Text, CodesOtherEdit.PasswordTextBox.Text, CodesOtherEdit.KleidarithmosTextBox.Text, "")
                Else
                    CodesProc_AddEntryToListview(Codes_OtherListView.SelectedIndices(0), Codes_OtherListView, CodesOtherEdit.ForeasComboBox.Text, CodesOtherEdit.UsernameTextBox.Text, CodesOtherEdit.PasswordTextBox.Text, CodesOtherEdit.KleidarithmosTextBox.Text, CodesOtherEdit.TameioComboBox.Text)
                End If
                Codes_OtherListView.Sorting = SortOrder.Ascending
                Codes_OtherListView.Sort()   'Restore sort order to Assending after happen the edit process
            End If
        End If

    End Sub
    ''' <summary>
    ''' Double-clicking a row runs the same path as the edit button, including its empty-selection
    ''' check.
    ''' </summary>
    Private Sub Codes_OtherListView_DoubleClick(sender As Object, e As EventArgs) Handles Codes_OtherListView.DoubleClick

        CodesOther_EditToolStripButton.PerformClick()

    End Sub
    ''' <summary>
    ''' Deletion of code rows is left entirely to ListsActions_Delete, which receives this list
    ''' view.
    ''' </summary>
    Private Sub CodesOther_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles CodesOther_DeleteToolStripButton.Click

        ListsActions_Delete(Codes_OtherListView)

    End Sub

    ''' <summary>
    ''' Opens the GetInfofromAMKAorAFM lookup pre-filled from this form. At least one of AFM or AMKA
    ''' must be filled in before the dialog is shown.
    ''' </summary>
    Private Sub AddAMAToolStripButton_Click(sender As Object, e As EventArgs) Handles AddAMAToolStripButton.Click

        If UserAFMTextBox.Text = "" And UserAMKATextBox.Text = "" Then
            MsgBox("Θα πρέπει να συμπληρωθεί ο ΑΦΜ ή ο ΑΜΚΑ για να γίνει εύρεση του Α.Μ. ΙΚΑ.", vbCritical, "Ελλιπή στοιχεία")
            Return
        End If

        ' The dialog is cleared and its login users reloaded on every open, so each lookup starts
        ' from the current state.
        GetInfofromAMKAorAFM.ClearAll()
        GetInfofromAMKAorAFM.FillIKALoginUsers()
        ' When both numbers are present, AFM wins. AMKA is used only when AFM is empty.
        If UserAFMTextBox.Text <> "" Then
            GetInfofromAMKAorAFM.CheckAFMRadioButton.Checked = True
            GetInfofromAMKAorAFM.AFMTextBox.Text = UserAFMTextBox.Text
        ElseIf UserAMKATextBox.Text <> "" Then
            GetInfofromAMKAorAFM.CheckAMKARadioButton.Checked = True
            ' The AMKA value goes into the same AFMTextBox. The checked radio button is what tells
            ' the dialog which kind of number it holds.
            GetInfofromAMKAorAFM.AFMTextBox.Text = UserAMKATextBox.Text
        End If

        ' The dialog's result is not read here; nothing is copied back into this form.
        GetInfofromAMKAorAFM.ShowDialog()

    End Sub

    ''' <summary>
    ''' Each Clear button hands FillDateValueOrBlank the fixed date 1 January 1900 for its own
    ''' picker. The ValueChanged and GotFocus handlers further down call RestoreDateFormat on these
    ''' same pickers.
    ''' </summary>
    Private Sub ClearRentalContractExpireDateButton_Click(sender As Object, e As EventArgs) Handles ClearRentalContractExpireDateButton.Click

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserRentalInfo_ContractExpireDateDateTimePicker)
    End Sub
    Private Sub ClearBusinessEndDateButton_Click(sender As Object, e As EventArgs) Handles ClearBusinessEndDateButton.Click

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpagelmaDiakopiDateTimePicker)
    End Sub
    Private Sub ClearForeignerPassportIssueDateButton_Click(sender As Object, e As EventArgs) Handles ClearForeignerPassportIssueDateButton.Click

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserForeigner_PassportIssueDateDateTimePicker)
    End Sub

    Private Sub ClearForeignerPassportEndDateButton_Click(sender As Object, e As EventArgs) Handles ClearForeignerPassportEndDateButton.Click

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserForeigner_PassportEndDateDateTimePicker)
    End Sub

    Private Sub ClearForeignerResidencePermitIssueDateButton_Click(sender As Object, e As EventArgs) Handles ClearForeignerResidencePermitIssueDateButton.Click

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserForeigner_ResidencePermitIssueDateDateTimePicker)
    End Sub
    Private Sub ClearForeignerResidencePermitEndDateButton_Click(sender As Object, e As EventArgs) Handles ClearForeignerResidencePermitEndDateButton.Click

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserForeigner_ResidencePermitEndDateDateTimePicker)
    End Sub

    Private Sub ClearLicenceEndDateButton_Click(sender As Object, e As EventArgs) Handles ClearLicenceEndDateButton.Click

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserCarLicenceEndDateDateTimePicker)
    End Sub

    ''' <summary>
    ''' Adds a child record through the children tab (page 0) of UserEdit_Extra. The form is
    ''' pre-filled with the user's surname and with parent names taken from the user and spouse name
    ''' boxes.
    ''' </summary>
    Private Sub UserChildrenInfo_AddToolStripButton_Click(sender As Object, e As EventArgs) Handles UserChildrenInfo_AddToolStripButton.Click

        With UserEdit_Extra
            .ClearAll()
            .EditTabsTabControl.TabPages(0).Enabled = True
            .EditTabsTabControl.SelectedIndex = 0  'Make visible personal children info
            .ChildEdit_SurnameTextBox.Text = UserEponimoTextBox.Text
            ' Gender index 1 is treated as female. The spouse's first name then becomes the
            ' father's name and the user's becomes the mother's; any other index swaps them.
            If UserGenderComboBox.SelectedIndex = 1 Then  ' = Female
                .ChildEdit_FathersNameTextBox.Text = UserOnomaSizigouTextBox.Text
                .ChildEdit_MothersNameTextBox.Text = UserOnomaTextBox.Text
            Else
                .ChildEdit_FathersNameTextBox.Text = UserOnomaTextBox.Text
                .ChildEdit_MothersNameTextBox.Text = UserOnomaSizigouTextBox.Text
            End If
        End With
        UserEdit_Extra.ShowDialog()
        ' ShowDialog's return value is ignored, and the form's DialogResult property is checked
        ' instead. Both carry the same OK result.
        If UserEdit_Extra.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim NewChild As New DataChildren
            With NewChild
                ' AFMOwner ties the new child to this user's AFM, which is the value
                ' FillChildrenListView is later given.
                .AFMOwner = UserAFMTextBox.Text
                .Surname = UserEdit_Extra.ChildEdit_SurnameTextBox.Text
                .Firstname = UserEdit_Extra.ChildEdit_FirstnameTextBox.Text
                .FathersName = UserEdit_Extra.ChildEdit_FathersNameTextBox.Text
                .MothersName = UserEdit_Extra.ChildEdit_MothersNameTextBox.Text
                .Gender = UserEdit_Extra.ChildEdit_GenderComboBox.SelectedIndex
                ' Every date picker is read through GetDateValueOrBlank, the counterpart of
                ' FillDateValueOrBlank used when loading a record into the form.
                .BirthDate = GetDateValueOrBlank(UserEdit_Extra.ChildEdit_BirthDateDateTimePicker)
                .AMKA = UserEdit_Extra.ChildEdit_AMKATextBox.Text
                .AFM = UserEdit_Extra.ChildEdit_AFMTextBox.Text
                .EducationType = UserEdit_Extra.ChildEdit_EducationTypeComboBox.SelectedIndex
                .UniversityID = UserEdit_Extra.ChildEdit_UniversityIDTextBox.Text
                .IEKRegistrationDate = GetDateValueOrBlank(UserEdit_Extra.ChildEdit_IEKRegistrationDateDateTimePicker)
                .SchoolName = UserEdit_Extra.ChildEdit_SchoolNameTextBox.Text
                .SchoolClass = UserEdit_Extra.ChildEdit_SchoolClassComboBox.Text
                .SchoolID = UserEdit_Extra.ChildEdit_SchoolIDTextBox.Text
                .SchoolEndDate = GetDateValueOrBlank(UserEdit_Extra.ChildEdit_SchoolEndDateDateTimePicker)
                .SchoolYear = UserEdit_Extra.ChildEdit_SchoolYearComboBox.Text
            End With
            ' The record is appended to the end of ChildrenInfo, and the list view is rebuilt so
            ' its position-based first column matches the collection.
            ChildrenInfo.Add(NewChild)
            FillChildrenListView(UserAFMTextBox.Text, UserChildrenInfoListView)
        End If
    End Sub
    ''' <summary>
    ''' Edits the selected child in UserEdit_Extra. If the same child, matched by AMKA, exists under
    ''' the spouse's AFM, that copy is replaced with the edited data.
    ''' </summary>
    Private Sub UserChildrenInfo_EditToolStripButton_Click(sender As Object, e As EventArgs) Handles UserChildrenInfo_EditToolStripButton.Click

        If UserChildrenInfoListView.SelectedItems.Count = 0 Then Return

        ' The first-column text of the selected row is used as the child's index into
        ' ChildrenInfo.
        Dim ThisChild As DataChildren = ChildrenInfo(UserChildrenInfoListView.SelectedItems(0).Text)
        With UserEdit_Extra
            .ClearAll()
            .EditTabsTabControl.TabPages(0).Enabled = True
            .EditTabsTabControl.SelectedIndex = 0  'Make visible personal children info
            .ChildEdit_SurnameTextBox.Text = ThisChild.Surname
            .ChildEdit_FirstnameTextBox.Text = ThisChild.Firstname
            .ChildEdit_FathersNameTextBox.Text = ThisChild.FathersName
            .ChildEdit_MothersNameTextBox.Text = ThisChild.MothersName
            .ChildEdit_GenderComboBox.SelectedIndex = ThisChild.Gender
            FillDateValueOrBlank(ThisChild.BirthDate, .ChildEdit_BirthDateDateTimePicker)
            .ChildEdit_AMKATextBox.Text = ThisChild.AMKA
            .ChildEdit_AFMTextBox.Text = ThisChild.AFM
            .ChildEdit_EducationTypeComboBox.SelectedIndex = ThisChild.EducationType
            .ChildEdit_UniversityIDTextBox.Text = ThisChild.UniversityID
            FillDateValueOrBlank(ThisChild.IEKRegistrationDate, .ChildEdit_IEKRegistrationDateDateTimePicker)
            .ChildEdit_SchoolNameTextBox.Text = ThisChild.SchoolName
            .ChildEdit_SchoolClassComboBox.Text = ThisChild.SchoolClass
            .ChildEdit_SchoolIDTextBox.Text = ThisChild.SchoolID
            FillDateValueOrBlank(ThisChild.SchoolEndDate, .ChildEdit_SchoolEndDateDateTimePicker)
            .ChildEdit_SchoolYearComboBox.Text = ThisChild.SchoolYear
        End With
        UserEdit_Extra.ShowDialog()

        ' Writes every field back into ThisChild. AFMOwner is not touched, so the record keeps its
        ' owner.
        If UserEdit_Extra.DialogResult = Windows.Forms.DialogResult.OK Then
            'Request the edit form and put here values to "ThisChild"
            With UserEdit_Extra
                ThisChild.Surname = .ChildEdit_SurnameTextBox.Text
                ThisChild.Firstname = .ChildEdit_FirstnameTextBox.Text
                ThisChild.FathersName = .ChildEdit_FathersNameTextBox.Text
                ThisChild.MothersName = .ChildEdit_MothersNameTextBox.Text
                ThisChild.Gender = .ChildEdit_GenderComboBox.SelectedIndex
                ThisChild.BirthDate = GetDateValueOrBlank(.ChildEdit_BirthDateDateTimePicker)
                ThisChild.AMKA = .ChildEdit_AMKATextBox.Text
                ThisChild.AFM = .ChildEdit_AFMTextBox.Text
                ThisChild.EducationType = .ChildEdit_EducationTypeComboBox.SelectedIndex
                ThisChild.UniversityID = .ChildEdit_UniversityIDTextBox.Text
                ThisChild.IEKRegistrationDate = GetDateValueOrBlank(.ChildEdit_IEKRegistrationDateDateTimePicker)
                ThisChild.SchoolName = .ChildEdit_SchoolNameTextBox.Text
                ThisChild.SchoolClass = .ChildEdit_SchoolClassComboBox.Text
                ThisChild.SchoolID = .ChildEdit_SchoolIDTextBox.Text
                ThisChild.SchoolEndDate = GetDateValueOrBlank(.ChildEdit_SchoolEndDateDateTimePicker)
                ThisChild.SchoolYear = .ChildEdit_SchoolYearComboBox.Text
            End With

            'Now check if this is a child existing on the user's wife profile. If yes, replace it with a copy of this one
            If UserAFMSizigouTextBox.Text <> "" Then
                ' The lookup uses the AMKA as just edited. If the AMKA was changed, the spouse's
                ' copy must already carry the new value for a match to be found.
                If GetChildIndexbyAMKAandParentAFM(ThisChild.AMKA, UserAFMSizigouTextBox.Text) <> -1 Then
                    ' The copy takes every field except AFMOwner, which is then set to the
                    ' spouse's AFM so the copy stays attached to the spouse.
                    Dim ThisChildWife As DataChildren = ThisChild.CloneExcept("AFMOwner")
                    ' The old spouse entry is removed and the copy is appended at the end, so the
                    ' spouse's child moves to the last position in ChildrenInfo.
                    ChildrenInfo.RemoveAt(GetChildIndexbyAMKAandParentAFM(ThisChild.AMKA, UserAFMSizigouTextBox.Text))
                    ThisChildWife.AFMOwner = UserAFMSizigouTextBox.Text
                    ChildrenInfo.Add(ThisChildWife)
                End If
            End If

            'Refill the listview
            FillChildrenListView(UserAFMTextBox.Text, UserChildrenInfoListView)
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected child after confirmation and then offers to delete the matching child,
    ''' found by AMKA, from the spouse's list as well.
    ''' </summary>
    Private Sub UserChildrenInfo_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles UserChildrenInfo_DeleteToolStripButton.Click

        If UserChildrenInfoListView.SelectedItems.Count = 0 Then Return

        If MsgBox("Θέλετε να διαγράψετε την επιλεγμένη εγγραφή παιδιού; Η διαδικασία αυτή δεν μπορεί να αναιρεθεί.", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbYes Then
            ' The AMKA is read before RemoveAt, because afterwards the index would refer to a
            ' different record or to none.
            Dim ThisChildID As String = ChildrenInfo(UserChildrenInfoListView.SelectedItems(0).Text).AMKA

            ' The row's first-column text is again used as the position in ChildrenInfo.
            ChildrenInfo.RemoveAt(UserChildrenInfoListView.SelectedItems(0).Text)
            If UserAFMSizigouTextBox.Text <> "" Then
                If GetChildIndexbyAMKAandParentAFM(ThisChildID, UserAFMSizigouTextBox.Text) <> -1 Then
                    If MsgBox("Θέλετε να διαγράψετε το παιδί και από τη λίστα του/της συζύγου;", vbQuestion + vbYesNo, "Επιβεβαίωση διαγραφής σε σύζυγο") = vbYes Then
                        ' The spouse index is looked up again rather than reused. The removal
                        ' above shifts every later record down by one position.
                        ChildrenInfo.RemoveAt(GetChildIndexbyAMKAandParentAFM(ThisChildID, UserAFMSizigouTextBox.Text))
                    End If
                End If
            End If

            ' The list view is rebuilt in every confirmed case, so its index column matches
            ' ChildrenInfo after one or two removals.
            FillChildrenListView(UserAFMTextBox.Text, UserChildrenInfoListView)
        End If

    End Sub

    ''' <summary>
    ''' Both ValueChanged and GotFocus call RestoreDateFormat for each optional date picker, whether
    ''' a value is picked or the control is simply entered.
    ''' </summary>
    Private Sub UserRentalInfo_ContractExpireDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserRentalInfo_ContractExpireDateDateTimePicker.ValueChanged

        RestoreDateFormat(UserRentalInfo_ContractExpireDateDateTimePicker)
    End Sub
    Private Sub UserEpagelmaDiakopiDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserEpagelmaDiakopiDateTimePicker.ValueChanged

        RestoreDateFormat(UserEpagelmaDiakopiDateTimePicker)
    End Sub
    Private Sub UserForeigner_PassportIssueDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserForeigner_PassportIssueDateDateTimePicker.ValueChanged

        RestoreDateFormat(UserForeigner_PassportIssueDateDateTimePicker)

    End Sub

    Private Sub UserForeigner_PassportEndDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserForeigner_PassportEndDateDateTimePicker.ValueChanged
        RestoreDateFormat(UserForeigner_PassportEndDateDateTimePicker)

    End Sub

    Private Sub UserForeigner_ResidencePermitIssueDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserForeigner_ResidencePermitIssueDateDateTimePicker.ValueChanged

        RestoreDateFormat(UserForeigner_ResidencePermitIssueDateDateTimePicker)
    End Sub

    Private Sub UserForeigner_ResidencePermitEndDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserForeigner_ResidencePermitEndDateDateTimePicker.ValueChanged

        RestoreDateFormat(UserForeigner_ResidencePermitEndDateDateTimePicker)

    End Sub
    Private Sub UserRentalInfo_ContractExpireDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserRentalInfo_ContractExpireDateDateTimePicker.GotFocus

        RestoreDateFormat(UserRentalInfo_ContractExpireDateDateTimePicker)
    End Sub
    Private Sub UserEpagelmaDiakopiDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserEpagelmaDiakopiDateTimePicker.GotFocus

        RestoreDateFormat(UserEpagelmaDiakopiDateTimePicker)
    End Sub
    Private Sub UserForeigner_PassportIssueDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserForeigner_PassportIssueDateDateTimePicker.GotFocus

        RestoreDateFormat(UserForeigner_PassportIssueDateDateTimePicker)
    End Sub

    Private Sub UserForeigner_PassportEndDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserForeigner_PassportEndDateDateTimePicker.GotFocus

        RestoreDateFormat(UserForeigner_PassportEndDateDateTimePicker)

    End Sub

    Private Sub UserForeigner_ResidencePermitIssueDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserForeigner_ResidencePermitIssueDateDateTimePicker.GotFocus

        RestoreDateFormat(UserForeigner_ResidencePermitIssueDateDateTimePicker)
    End Sub

    Private Sub UserForeigner_ResidencePermitEndDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserForeigner_ResidencePermitEndDateDateTimePicker.GotFocus

        RestoreDateFormat(UserForeigner_ResidencePermitEndDateDateTimePicker)

    End Sub

    ''' <summary>
    ''' Adds a vehicle through the vehicles tab (page 1) of UserEdit_Extra. The plate must not
    ''' already exist.
    ''' </summary>
    Private Sub UserCarInfo_AddToolStripButton_Click(sender As Object, e As EventArgs) Handles UserCarInfo_AddToolStripButton.Click
        With UserEdit_Extra
            .ClearAll()
            .EditTabsTabControl.TabPages(1).Enabled = True
            .EditTabsTabControl.SelectedIndex = 1  'Make visible vehicles info
        End With
        UserEdit_Extra.ShowDialog()
        If UserEdit_Extra.DialogResult = Windows.Forms.DialogResult.OK Then
            ' GetCarIndexbyPlate returns -1 when no car has this plate. Any other result means the
            ' plate already exists, so nothing is added and a duplicate message is shown.
            If GetCarIndexbyPlate(UserEdit_Extra.CarEdit_PlateTextBox.Text) = -1 Then
                Dim NewCar As New DataCars
                With NewCar
                    .AFMOwner = UserAFMTextBox.Text
                    .Plate = UserEdit_Extra.CarEdit_PlateTextBox.Text
                    .Description = UserEdit_Extra.CarEdit_DescriptionTextBox.Text
                    .CarType = UserEdit_Extra.CarEdit_TypeTextBox.Text
                    .CarColor = UserEdit_Extra.CarEdit_ColorTextBox.Text
                    .Year = UserEdit_Extra.CarEdit_YearTextBox.Text
                    .InsuranceCompany = UserEdit_Extra.CarEdit_InsuranceCompanyTextBox.Text
                    .InsuranceEndDate = GetDateValueOrBlank(UserEdit_Extra.CarEdit_InsuranceEndDateDateTimePicker)
                    .Active = UserEdit_Extra.CarEdit_ActiveCheckBox.Checked
                End With
                ' Appended to CarsInfo, then the list view is rebuilt for this user's AFM. The
                ' third argument is True both here and in edit and delete.
                CarsInfo.Add(NewCar)
                FillCarsListView(UserAFMTextBox.Text, UserCarsInfoListView, True)
            Else
                MsgBox("Το όχημα με αυτή την πινακίδα υπάρχει ήδη.", vbCritical, "Διπλοεγγραφή")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads the selected vehicle into UserEdit_Extra and, on OK, writes all of its fields back,
    ''' including the plate. AFMOwner is left unchanged.
    ''' </summary>
    Private Sub UserCarInfo_EditToolStripButton_Click(sender As Object, e As EventArgs) Handles UserCarInfo_EditToolStripButton.Click
        If UserCarsInfoListView.SelectedItems.Count = 0 Then Return

        ' As with children, the first-column text of the selected row is used as the index into
        ' CarsInfo.
        Dim ThisCar As DataCars = CarsInfo(UserCarsInfoListView.SelectedItems(0).Text)
        With UserEdit_Extra
            .ClearAll()
            .EditTabsTabControl.TabPages(1).Enabled = True
            .EditTabsTabControl.SelectedIndex = 1  'Make visible vehicles info
            .CarEdit_PlateTextBox.Text = ThisCar.Plate
            .CarEdit_DescriptionTextBox.Text = ThisCar.Description
            .CarEdit_TypeTextBox.Text = ThisCar.CarType
            .CarEdit_ColorTextBox.Text = ThisCar.CarColor
            .CarEdit_YearTextBox.Text = ThisCar.Year
            .CarEdit_InsuranceCompanyTextBox.Text = ThisCar.InsuranceCompany
            FillDateValueOrBlank(ThisCar.InsuranceEndDate, .CarEdit_InsuranceEndDateDateTimePicker)
            .CarEdit_ActiveCheckBox.Checked = ThisCar.Active
        End With
        UserEdit_Extra.ShowDialog()
        If UserEdit_Extra.DialogResult = Windows.Forms.DialogResult.OK Then
            With UserEdit_Extra
                ThisCar.Plate = .CarEdit_PlateTextBox.Text
                ThisCar.Description = .CarEdit_DescriptionTextBox.Text
                ThisCar.CarType = .CarEdit_TypeTextBox.Text
                ThisCar.CarColor = .CarEdit_ColorTextBox.Text
                ThisCar.Year = .CarEdit_YearTextBox.Text
                ThisCar.InsuranceCompany = .CarEdit_InsuranceCompanyTextBox.Text
                ThisCar.InsuranceEndDate = GetDateValueOrBlank(.CarEdit_InsuranceEndDateDateTimePicker)
                ThisCar.Active = .CarEdit_ActiveCheckBox.Checked.ToString()
            End With
            FillCarsListView(UserAFMTextBox.Text, UserCarsInfoListView, True)
        End If

    End Sub
    ''' <summary>
    ''' Deletes the selected vehicle after a Yes/No confirmation, then rebuilds the list so its
    ''' index column matches CarsInfo again.
    ''' </summary>
    Private Sub UserCarInfo_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles UserCarInfo_DeleteToolStripButton.Click

        If UserCarsInfoListView.SelectedItems.Count = 0 Then Return

        If MsgBox("Θέλετε να διαγράψετε την επιλεγμένη εγγραφή οχήματος; Η διαδικασία αυτή δεν μπορεί να αναιρεθεί.", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbYes Then
            ' The row's first-column text is used as the position passed to RemoveAt.
            CarsInfo.RemoveAt(UserCarsInfoListView.SelectedItems(0).Text)

            FillCarsListView(UserAFMTextBox.Text, UserCarsInfoListView, True)
        End If

    End Sub

    ''' <summary>
    ''' The licence end-date picker follows the same pattern as the other optional dates:
    ''' RestoreDateFormat runs on value change and on focus.
    ''' </summary>
    Private Sub UserCarLicenceEndDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserCarLicenceEndDateDateTimePicker.ValueChanged

        RestoreDateFormat(UserCarLicenceEndDateDateTimePicker)
    End Sub

    Private Sub UserCarLicenceEndDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserCarLicenceEndDateDateTimePicker.GotFocus

        RestoreDateFormat(UserCarLicenceEndDateDateTimePicker)
    End Sub

End Class
