' Resets the user edit form to an empty state by blanking its text boxes, combo boxes, checkboxes,
' numeric inputs and date pickers, and by turning off the controls that depend on a selection or a
' checkbox. Lookup combo boxes are refilled through FillTheListsCombobox. The categories and bank
' lists are rebuilt from the shared CategoriesList and BanksList collections. The list views are
' emptied and their columns resized to fractions of each control's current width. The two code
' totals helpers run last, after the lists they total have been emptied.
Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset routine that can be called more than once on the same form instance, because each list
    ''' it fills is cleared before items are added.
    ''' </summary>
    Private Sub ClearAll()

        '----------Άμεση μόνιμη εμφάνιση από πρώτο tab---------------------------------------------------
        UserEditTabControl.SelectedIndex = 0

        UserADTTextBox.Text = ""
        UserAFMTextBox.Text = ""
        UserEkdousaArxiTextBox.Text = ""
        UserEmailTextBox.Text = ""
        UserEpagelmaArithmosTextBox.Text = ""
        ' Every date picker in this routine is passed the same fixed DateSerial(1900, 1, 1) value,
        ' so all cleared dates go through FillDateValueOrBlank identically.
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaGennisisDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaEkdosisDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpagelmaEnarxiDateTimePicker)

        UserEidosTautotitasComboBox.Text = ""
        UserToposGennisisTextBox.Text = ""
        UserEpagelmaOdosTextBox.Text = ""
        UserEpagelmaPerigrafiTextBox.Text = ""
        UserEpagelmaPerioxiTextBox.Text = ""
        UserEpagelmaPoliTextBox.Text = ""
        UserEpagelmaStatheroTextBox.Text = ""
        UserEpagelmaTKTextBox.Text = ""
        UserEponimoMiterasTextBox.Text = ""
        UserEponimoPateraTextBox.Text = ""
        UserEponimoTextBox.Text = ""
        UserKatoikiaArithmosTextBox.Text = ""
        UserKatoikiaEksoterikoCheckBox.Checked = False
        UserKatoikiaEksoterikoPoliTextBox.Text = ""
        UserKatoikiaEksoterikoXoraTextBox.Text = ""
        UserKatoikiaOdosTextBox.Text = ""
        UserKatoikiaPerioxiTextBox.Text = ""
        UserKatoikiaPoliTextBox.Text = ""
        UserKatoikiaStatheroTextBox.Text = ""
        UserKatoikiaTKTextBox.Text = ""
        UserKinitoTextBox.Text = ""
        UserOnomaMiterasTextBox.Text = ""
        UserOnomaPateraTextBox.Text = ""
        UserOnomaTextBox.Text = ""
        UserTaxisKleidarithmosTextBox.Text = ""
        UserTaxisPasswordTextBox.Text = ""
        UserTaxisUsernameTextBox.Text = ""

        UserDOYTextBox.Text = ""

        UserAFMSizigouTextBox.Text = ""
        UserAMKASizigouTextBox.Text = ""
        UserIBANTextBox.Text = ""
        UserOnomaSizigouTextBox.Text = ""
        UserEponimoSizigouTextBox.Text = ""

        UserAMKATextBox.Text = ""
        UserAMIKATextBox.Text = ""
        UserAMOAEETextBox.Text = ""
        UserAMOGATextBox.Text = ""
        UserAMDIASTextBox.Text = ""
        UserNotesTextBox.Text = ""
        ' Setting a NumericUpDown.Value outside its Minimum..Maximum range throws
        ' ArgumentOutOfRangeException, so each numeric control reset to 0 here needs a Minimum of
        ' 0 or lower.
        UserDisabilityLevelNumericUpDown.Value = 0
        UserDisabilityActiveCheckBox.Checked = False

        ' The password box is masked again on every reset, even if it was unmasked while editing
        ' the previous record.
        UserTaxisPasswordTextBox.UseSystemPasswordChar = True

        ' Unlike the other checkboxes, this one starts checked after a reset.
        UserDisabledCheckBox.Checked = True

        ' The combo box Text was blanked earlier, and this also removes any selected item, so
        ' neither a typed value nor a selected one is left behind.
        UserEidosTautotitasComboBox.SelectedIndex = -1

        ' Selects the first tab again, after all the fields have been changed.
        UserEditTabControl.SelectedIndex = 0
        ' The cars list view is emptied further down, so no car row is selected, and the car
        ' toolbar actions start disabled.
        UserCarInfo_DeleteToolStripButton.Enabled = False
        UserCarInfo_EditToolStripButton.Enabled = False
        UserCarInfo_GovInfoToolStripButton.Enabled = False
        UserCarInfo_LoadHICInfoToolStripButton.Enabled = False

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpagelmaDiakopiDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserForeigner_PassportIssueDateDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserForeigner_PassportEndDateDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserForeigner_ResidencePermitIssueDateDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserForeigner_ResidencePermitEndDateDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserRentalInfo_ContractExpireDateDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserCarLicenceEndDateDateTimePicker)
        UserAMOAEDTextBox.Text = ""
        UserGenderComboBox.SelectedIndex = -1
        UserGenderComboBox.Text = ""
        UserFamilyStatusComboBox.SelectedIndex = -1
        UserFamilyStatusComboBox.Text = ""
        UserEducationTypeComboBox.SelectedIndex = -1
        UserEducationTypeComboBox.Text = ""
        UserForeigner_PassportNumberTextBox.Text = ""
        UserForeigner_ResidencePermitNumberTextBox.Text = ""
        UserForeigner_NationalityTextBox.Text = ""
        UserElectricityNumberTextBox.Text = ""
        UserHomeSizeNumericUpDown.Value = 0
        UserMineInfo_ATAKTextBox.Text = ""
        UserRentalInfo_ContractNumberTextBox.Text = ""

        UserIsMineCheckBox.Checked = False
        UserIsRentalCheckBox.Checked = False
        ' These group boxes are disabled in the same step that clears the two checkboxes above, so
        ' their contents start out unusable.
        UserMineInfoGroupBox.Enabled = False
        UserRentalInfoGroupBox.Enabled = False

        ' The lookup combos are refilled only after their selection was reset to -1. The idtype
        ' combo was already blanked at the top, and the fuel type combo's Text is blanked further
        ' down.
        FillTheListsCombobox("gender", UserGenderComboBox)
        FillTheListsCombobox("familystatus", UserFamilyStatusComboBox)
        FillTheListsCombobox("education", UserEducationTypeComboBox)
        FillTheListsCombobox("idtype", UserEidosTautotitasComboBox)

        FillTheListsCombobox("fueltype", UserEpidomaThermansiFuelTypeComboBox)

        'Κατηγορίες-Ιδιότητες Χρήστη
        With UserCategoriesCheckedListBox
            ' Clearing first stops repeated resets from stacking duplicate items. When
            ' CategoriesList is empty, the box is simply left empty.
            .Items.Clear()
            If CategoriesList.Count > 0 Then
                For wish As Integer = 0 To CategoriesList.Count - 1
                    .Items.Add(CategoriesList.Item(wish))
                Next
            End If
        End With

        UserEmployeeBossAFMTextBox.Text = ""
        UserEmployeeBossAMKATextBox.Text = ""
        UserEmployeeBossNameTextBox.Text = ""
        UserUnemployedOAEDCardTextBox.Text = ""
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserUnemployedOAEDCardStartDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserUnemployedOAEDCardEndDateTimePicker)


        'Bank List----
        With UserBankNameComboBox
            .Items.Clear()
            ' BanksList is an array read with .Length, so it must be assigned before this runs, or
            ' a NullReferenceException is thrown.
            If BanksList.Length > 0 Then
                For i = 0 To BanksList.Length - 1
                    .Items.Add(BanksList(i))
                Next

            End If
        End With

        'rental info
        UserRentalInfo_OwnerAFMTextBox.Text = ""
        UserRentalInfo_NoRentCheckBox.Checked = False
        'eksoterikoi oroi katoikiasXX
        UserKatoikiaEksoterikoAFMTextBox.Text = ""
        UserForeignerGroupBox.Enabled = False


        'ftiaxnw to listview tou KAD
        With UserWorkSelf_KADListView
            .Items.Clear()
            ' Column widths are fractions of the list view's current Width, and the Double result
            ' is converted implicitly to Integer. At a width of 500 the columns get 50, 300, 75
            ' and 50, which is 475 in total and leaves 25 pixels free. The list view must already
            ' have at least four columns, or Columns(3) throws.
            .Columns(0).Width = .Width * 0.1
            .Columns(1).Width = .Width * 0.6
            .Columns(2).Width = .Width * 0.15
            .Columns(3).Width = .Width * 0.1
        End With

        UserPersonalNumberTextBox.Text = ""

        UserEpagelmaDOYTextBox.Text = ""
        UserEpagelmaTitleTextBox.Text = ""
        UserEpagelmaNomikoDescrTextBox.Text = ""
        UserEpagelmaFPAComboBox.SelectedIndex = -1
        UserMineInfo_KAEKTextBox.Text = ""

        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaThanatouDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserDisabilityFromDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserDisabilityToDateTimePicker)


        '/////////////////////// ΕΠΙΔΟΜΑ

        '----------------           KEA              ----------------

        UserEpidomaKEAAitisiNoTextBox.Text = ""
        ' Each allowance block below clears its application number, its state combo (both
        ' selection and text), its date range, its amount and its info date label together.
        UserEpidomaKEAStateComboBox.SelectedIndex = -1
        UserEpidomaKEAStateComboBox.Text = ""
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaKEAFromDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaKEAToDateTimePicker)
        UserEpidomaKEAMoneyNumericUpDown.Value = 0
        UserEpidomaKEAInfoDateToolStripLabel.Text = ""

        '----------------           ΣΤΕΓΑΣΗ              ----------------

        UserEpidomaStegasiAitisiNoTextBox.Text = ""
        UserEpidomaStegasiStateComboBox.SelectedIndex = -1
        UserEpidomaStegasiStateComboBox.Text = ""
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaStegasiFromDateTimePicker)
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaStegasiToDateTimePicker)
        UserEpidomaStegasiMoneyNumericUpDown.Value = 0
        UserEpidomaStegasiInfoDateToolStripLabel.Text = ""

        '-----------------       KOT          -----------------------

        UserEpidomaKOTAitisiNoTextBox.Text = ""
        UserEpidomaKOTStateComboBox.SelectedIndex = -1
        UserEpidomaKOTStateComboBox.Text = ""
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpidomaKOTCreateDateDateTimePicker)
        UserEpidomaKOTCategoryComboBox.SelectedIndex = -1
        UserEpidomaKOTCategoryComboBox.Text = ""
        UserEpidomaKOTInfoDateToolStripLabel.Text = ""

        '-----------------       GEMI          -----------------------
        UserEpagelmaGEMINumberTextBox.Text = ""
        UserEpagelmaGEMIEpimelitirioDescTextBox.Text = ""
        UserEpagelmaGEMIEpimelitirioNumberTextBox.Text = ""
        ' Cleared alongside the GEMI fields, even though it is not one of them.
        UserHomeIsSoulmateCheckBox.Checked = False

        '-----------------   ΣΤΕΓΑΣΗ και ΚΟΤ ---------------------

        UserEmployeeBossAMETextBox.Text = ""
        UserUnemployedOAEDDepartmentTextBox.Text = ""
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEmployeeBossStartDateDateTimePicker)
        UserAMETextBox.Text = ""
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaLiksisDateTimePicker)

        '----------------           ΘΕΡΜΑΝΣΗ              ----------------

        UserEpidomaThermansiAitisiNoTextBox.Text = ""
        UserEpidomaThermansiFuelTypeComboBox.Text = ""
        UserEpidomaThermansiDateTextBox.Text = ""
        UserEpidomaThermansiPeriodTextBox.Text = ""
        UserEpidomaThermansiResultTextBox.Text = ""
        UserEpidomaThermansiStateTextBox.Text = ""
        UserEpidomaThermansiInfoDateToolStripLabel.Text = ""

        '----------------           A21              ----------------

        UserEpidomaA21AitisiNoTextBox.Text = ""
        UserEpidomaA21DateTextBox.Text = ""
        UserEpidomaA21MoneyCalculationNumericUpDown.Value = 0
        UserEpidomaA21MoneyGotAlreadyNumericUpDown.Value = 0
        UserEpidomaA21PaymentCalculationDateTextBox.Text = ""
        UserEpidomaA21StateTextBox.Text = ""
        UserEpidomaA21InfoDateToolStripLabel.Text = ""

        '---------------------------------------------------------

        'Codes other list view

        With Codes_OtherListView
            .Items.Clear()
            ' Five columns taking 0.15, 0.15, 0.2, 0.2 and 0.25 of the width. At a width of 400
            ' they become 60, 60, 80, 80 and 100, which fills 380 of the 400.
            .Columns(0).Width = .Width * 0.15  'State
            .Columns(1).Width = .Width * 0.15 'Code
            .Columns(2).Width = .Width * 0.2 'info
            .Columns(3).Width = .Width * 0.2 'Χρηματο
            .Columns(4).Width = .Width * 0.25
        End With

        With UserChildrenInfoListView
            .Items.Clear()
            ' A width of 0 hides the first column while keeping it as item data. The other seven
            ' columns take 0.16 four times and 0.1 three times, 0.94 in total. At a width of 600
            ' they become 96, 96, 96, 96, 60, 60 and 60.
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.16
            .Columns(2).Width = .Width * 0.16
            .Columns(3).Width = .Width * 0.16
            .Columns(4).Width = .Width * 0.16
            .Columns(5).Width = .Width * 0.1
            .Columns(6).Width = .Width * 0.1
            .Columns(7).Width = .Width * 0.1
        End With

        With UserCarsInfoListView
            .Items.Clear()
            ' The first column is hidden here too, and the visible columns add up to 0.95 of the
            ' width. The fraction 0.05 keeps the sixth column narrow, for example 25 pixels at a
            ' width of 500.
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.1
            .Columns(2).Width = .Width * 0.2
            .Columns(3).Width = .Width * 0.15
            .Columns(4).Width = .Width * 0.15
            .Columns(5).Width = .Width * 0.05
            .Columns(6).Width = .Width * 0.2
            .Columns(7).Width = .Width * 0.1
        End With

        'Code Hospitals info---------------------------
        With Codes_HospitalsListView
            .Items.Clear()
            ' The three visible hospital columns take 0.55, 0.2 and 0.2. At a width of 400 they
            ' become 220, 80 and 80.
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.55
            .Columns(2).Width = .Width * 0.2
            .Columns(3).Width = .Width * 0.2
        End With

        '++++++++++++++++++++++++++Totals++++++++++++++++++++
        CodesOtherTotals()
        CodesHospitalsTotals()
        ' The children list view was emptied above, so its count label is set straight to zero
        ' instead of being recounted.
        ChildrenTotalToolStripStatusLabel.Text = "0 παιδιά"
    End Sub

End Class
