''' <summary>
''' A two-tab dialog for editing child and car details. ClearAll disables both tab pages and resets
''' every field. It fills the gender list through FillTheListsCombobox, rebuilds the education type
''' list from MyTaxFriendModule.EducationTypeList, and sets up two school-year choices. Each date
''' picker is reset by passing 1900-01-01 to FillDateValueOrBlank, from ClearAll or from its own
''' clear button. The picker's ValueChanged and GotFocus handlers then call RestoreDateFormat.
''' OK_Click validates the child tab only while it is enabled, and nothing in this class enables
''' either tab.
''' </summary>
Public Class UserEdit_Extra

    Private Sub UserEdit_Extra_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Public Sub ClearAll()

        'Child tab
        EditTabsTabControl.TabPages(0).Enabled = False
        EditTabsTabControl.TabPages(1).Enabled = False

        ChildEdit_SurnameTextBox.Text = ""
        ChildEdit_FirstnameTextBox.Text = ""
        ChildEdit_FathersNameTextBox.Text = ""
        ChildEdit_MothersNameTextBox.Text = ""
        ' The list is filled first and the selection then set to -1, so no gender is preselected
        ' after a reset.
        FillTheListsCombobox("childgender", ChildEdit_GenderComboBox)
        ChildEdit_GenderComboBox.SelectedIndex = -1
        FillDateValueOrBlank(DateSerial(1900, 1, 1), ChildEdit_BirthDateDateTimePicker)
        ChildEdit_AMKATextBox.Text = ""
        ChildEdit_AFMTextBox.Text = ""

        ' The selection is cleared here, and the items are cleared and rebuilt further down in the
        ' same call.
        ChildEdit_EducationTypeComboBox.SelectedIndex = -1
        ChildEdit_EducationTypeComboBox.Text = ""
        ChildEdit_UniversityIDTextBox.Text = ""

        ChildEdit_SchoolNameTextBox.Text = ""
        ' Unlike the other combo boxes, this uses index 0, which throws if the list has no items
        ' at that point.
        ChildEdit_SchoolClassComboBox.SelectedIndex = 0 'First value of ComboBox tha is blank
        ChildEdit_SchoolIDTextBox.Text = ""
        FillDateValueOrBlank(DateSerial(1900, 1, 1), ChildEdit_IEKRegistrationDateDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), ChildEdit_SchoolEndDateDateTimePicker)

        'Car tab
        CarEdit_PlateTextBox.Text = ""
        CarEdit_DescriptionTextBox.Text = ""
        CarEdit_YearTextBox.Text = ""
        ' A cleared car record starts out active, not blank.
        CarEdit_ActiveCheckBox.Checked = True
        CarEdit_InsuranceCompanyTextBox.Text = ""
        FillDateValueOrBlank(DateSerial(1900, 1, 1), CarEdit_InsuranceEndDateDateTimePicker)

        With ChildEdit_EducationTypeComboBox
            ' Clearing before adding means repeated ClearAll calls do not pile up duplicate
            ' entries.
            .Items.Clear()
            If MyTaxFriendModule.EducationTypeList.Length > 0 Then
                For i = 0 To UBound(MyTaxFriendModule.EducationTypeList)
                    .Items.Add(MyTaxFriendModule.EducationTypeList(i))
                Next
            End If
        End With


        With ChildEdit_SchoolYearComboBox
            .Items.Clear()
            ' If the current year is Y, the two entries are "(Y-1)-Y" and "Y-(Y+1)". No item is
            ' selected afterwards.
            .Items.Add(CStr(Year(Now) - 1) & "-" & CStr(Year(Now)))
            .Items.Add(CStr(Year(Now)) & "-" & CStr(Year(Now) + 1))
        End With

    End Sub

    Private Sub ClearBirthDateButton_Click(sender As Object, e As EventArgs) Handles ClearBirthDateButton.Click
        ' Passes the same 1900-01-01 value that ClearAll uses, so this button matches a full reset
        ' for this one picker.
        FillDateValueOrBlank(DateSerial(1900, 1, 1), ChildEdit_BirthDateDateTimePicker)
    End Sub

    Private Sub ClearEducationTypeButton_Click(sender As Object, e As EventArgs) Handles ClearEducationTypeButton.Click
        ' Lets the user empty a chosen education type without resetting the rest of the form.
        ChildEdit_EducationTypeComboBox.Text = ""
        ChildEdit_EducationTypeComboBox.SelectedIndex = -1
    End Sub

    Private Sub ClearIEKRegistrationDateButton_Click(sender As Object, e As EventArgs) Handles ClearIEKRegistrationDateButton.Click
        FillDateValueOrBlank(DateSerial(1900, 1, 1), ChildEdit_IEKRegistrationDateDateTimePicker)
    End Sub

    Private Sub ClearInsuranceEndDateButton_Click(sender As Object, e As EventArgs) Handles ClearInsuranceEndDateButton.Click
        FillDateValueOrBlank(DateSerial(1900, 1, 1), CarEdit_InsuranceEndDateDateTimePicker)
    End Sub

    Private Sub ChildEdit_BirthDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles ChildEdit_BirthDateDateTimePicker.ValueChanged
        ' Both ValueChanged and GotFocus call RestoreDateFormat, so it runs when the user picks a
        ' date and also when the picker is only focused.
        RestoreDateFormat(ChildEdit_BirthDateDateTimePicker)
    End Sub

    Private Sub ChildEdit_IEKRegistrationDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles ChildEdit_IEKRegistrationDateDateTimePicker.ValueChanged
        RestoreDateFormat(ChildEdit_IEKRegistrationDateDateTimePicker)
    End Sub

    Private Sub CarEdit_InsuranceEndDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles CarEdit_InsuranceEndDateDateTimePicker.ValueChanged
        RestoreDateFormat(CarEdit_InsuranceEndDateDateTimePicker)
    End Sub

    Private Sub ChildEdit_BirthDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles ChildEdit_BirthDateDateTimePicker.GotFocus
        RestoreDateFormat(ChildEdit_BirthDateDateTimePicker)
    End Sub

    Private Sub ChildEdit_IEKRegistrationDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles ChildEdit_IEKRegistrationDateDateTimePicker.GotFocus
        RestoreDateFormat(ChildEdit_IEKRegistrationDateDateTimePicker)
    End Sub

    Private Sub CarEdit_InsuranceEndDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles CarEdit_InsuranceEndDateDateTimePicker.GotFocus
        RestoreDateFormat(CarEdit_InsuranceEndDateDateTimePicker)
    End Sub

    Private Sub ClearSchoolEndDateButton_Click(sender As Object, e As EventArgs) Handles ClearSchoolEndDateButton.Click
        FillDateValueOrBlank(DateSerial(1900, 1, 1), ChildEdit_SchoolEndDateDateTimePicker)
    End Sub

    Private Sub ChildEdit_SchoolEndDateDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles ChildEdit_SchoolEndDateDateTimePicker.ValueChanged
        RestoreDateFormat(ChildEdit_SchoolEndDateDateTimePicker)
    End Sub

    Private Sub ChildEdit_SchoolEndDateDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles ChildEdit_SchoolEndDateDateTimePicker.GotFocus
        RestoreDateFormat(ChildEdit_SchoolEndDateDateTimePicker)
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click

        ' When the child tab is disabled, this handler sets nothing, and the form's DialogResult
        ' is left as it was.
        If EditTabsTabControl.TabPages(0).Enabled Then
            ' AMKA is the only required field checked. Only an exactly empty string fails, so any
            ' other text passes.
            If ChildEdit_AMKATextBox.Text = "" Then
                MsgBox("Ο ΑΜΚΑ είναι υποχρεωτικό πεδίο.", vbCritical, "Υποχρεωτικό πεδίο")
                ' Setting DialogResult to None during the click keeps a modal dialog open so the
                ' user can fill in the field.
                Me.DialogResult = DialogResult.None
            Else
                Me.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

End Class
