' Collects the edit form's controls into a DataUsers record and stores it in UsersInfo, either
' appending a new entry or replacing the one whose index is held in OK.Tag. OK_Click sets the
' order of calls: CheckForErrors validates first, WriteUserInfo then builds and stores the record,
' WriteUserInfo calls WriteHospitalsInfo to push the hospital rows into HospitalsInfo, and
' ExportAll runs last unless saving is left for exit. Login fields pass through EncryptMe before
' they reach either list. The remaining handlers reset date pickers through FillDateValueOrBlank
' with 1/1/1900, call RestoreDateFormat when a picker gains focus or changes, delegate password
' display and clear the form.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Xml.Serialization

Partial Public Class UserEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a brand-new DataUsers on every call instead of editing the stored one, so any
    ''' DataUsers member not assigned below keeps whatever DataUsers gives a new instance, apart
    ''' from the four AsfalistikiEnimerotita fields copied back when editing. Returns False only
    ''' when a new user's AFM is already taken; in that case nothing is stored and
    ''' WriteHospitalsInfo is not called.
    ''' </summary>
    Private Function WriteUserInfo() As Boolean

        Dim T As New DataUsers

        With T

            .AFM = UserAFMTextBox.Text
            .DOY = UserDOYTextBox.Text
            .Eponimo = UserEponimoTextBox.Text
            .Onoma = UserOnomaTextBox.Text
            .OnomaPatera = UserOnomaPateraTextBox.Text
            .OnomaMiteras = UserOnomaMiterasTextBox.Text
            .OnomaSoulmate = UserOnomaSizigouTextBox.Text
            .AFMSoulmate = UserAFMSizigouTextBox.Text
            .AMKASoulmate = UserAMKASizigouTextBox.Text
            .HmerominiaGennisis = GetDateValueOrBlank(UserHmerominiaGennisisDateTimePicker)
            .ToposGennisis = UserToposGennisisTextBox.Text
            .IDNumber = UserADTTextBox.Text
            ' SelectedIndex is stored, not the text, so -1 means no selection and the saved number
            ' depends on the order of the combo's items; reordering them changes the meaning of
            ' existing records. The same holds for Gender, FamilyStatus and EducationType below.
            .IDType = UserEidosTautotitasComboBox.SelectedIndex
            .IDIssueDate = GetDateValueOrBlank(UserHmerominiaEkdosisDateTimePicker)
            .IDIssueService = UserEkdousaArxiTextBox.Text
            .AMKA = UserAMKATextBox.Text
            .AM_IKA = UserAMIKATextBox.Text
            .AM_OAEE = UserAMOAEETextBox.Text
            .AM_OGA = UserAMOGATextBox.Text
            .AM_DIAS = UserAMDIASTextBox.Text
            .HomeAddress_Telephone = UserKatoikiaStatheroTextBox.Text
            .HomeAddress_City = UserKatoikiaPoliTextBox.Text
            .HomeAddress_Street = UserKatoikiaOdosTextBox.Text
            .HomeAddress_Number = UserKatoikiaArithmosTextBox.Text
            .HomeAddress_TK = UserKatoikiaTKTextBox.Text
            .WorkAddress_Profession = UserEpagelmaPerigrafiTextBox.Text
            .WorkAddress_Street = UserEpagelmaOdosTextBox.Text
            .WorkAddress_Number = UserEpagelmaArithmosTextBox.Text
            .WorkAddress_TK = UserEpagelmaTKTextBox.Text
            .WorkAddress_StartDate = GetDateValueOrBlank(UserEpagelmaEnarxiDateTimePicker)
            .Email = UserEmailTextBox.Text
            .EponimoPatera = UserEponimoPateraTextBox.Text
            .EponimoMiteras = UserEponimoMiterasTextBox.Text
            .EponimoSoulmate = UserEponimoSizigouTextBox.Text
            .MobilePhone = UserKinitoTextBox.Text
            .HomeAddress_Area = UserKatoikiaPerioxiTextBox.Text

            .IsForeigner = UserKatoikiaEksoterikoCheckBox.Checked
            .Foreigner_City = UserKatoikiaEksoterikoPoliTextBox.Text
            .Foreigner_Country = UserKatoikiaEksoterikoXoraTextBox.Text
            .WorkAddress_Area = UserEpagelmaPerioxiTextBox.Text
            .WorkAddress_City = UserEpagelmaPoliTextBox.Text
            .WorkAddress_Telephone = UserEpagelmaStatheroTextBox.Text
            .IBAN = UserIBANTextBox.Text
            ' Stored as the inverse of the checkbox: a checked UserDisabledCheckBox saves
            ' ClientDisabled = False, an unchecked one saves True.
            .ClientDisabled = Not UserDisabledCheckBox.Checked
            .OAED_Number = UserAMOAEDTextBox.Text
            ' Convert.ToByte rounds the decimal to the nearest whole number, ties to even, and
            ' throws OverflowException outside 0 to 255, so the control's Minimum and Maximum must
            ' stay inside that range.
            .DisabilityLevel = Convert.ToByte(UserDisabilityLevelNumericUpDown.Value)
            .Gender = UserGenderComboBox.SelectedIndex
            .WorkAddress_EndDate = GetDateValueOrBlank(UserEpagelmaDiakopiDateTimePicker)
            .FamilyStatus = UserFamilyStatusComboBox.SelectedIndex
            .EducationType = UserEducationTypeComboBox.SelectedIndex
            .CarLicenceEndDate = GetDateValueOrBlank(UserCarLicenceEndDateDateTimePicker)
            .Passport_Number = UserForeigner_PassportNumberTextBox.Text
            .Passport_IssueDate = GetDateValueOrBlank(UserForeigner_PassportIssueDateDateTimePicker)
            .Passport_ExpirationDate = GetDateValueOrBlank(UserForeigner_PassportEndDateDateTimePicker)
            .ResidencePermit_Number = UserForeigner_ResidencePermitNumberTextBox.Text
            .ResidencePermit_IssueDate = GetDateValueOrBlank(UserForeigner_ResidencePermitIssueDateDateTimePicker)
            .ResidencePermit_ExpirationDate = GetDateValueOrBlank(UserForeigner_ResidencePermitEndDateDateTimePicker)
            .Nationality = UserForeigner_NationalityTextBox.Text
            .HomeAddress_ElectricityNumber = UserElectricityNumberTextBox.Text

            ' A NumericUpDown keeps its last Value when the user empties its text, so empty text
            ' is checked explicitly and saved as Minimum; e.g. typing 80 then clearing the box
            ' saves Minimum (0 if Minimum is 0), not 80.
            If UserHomeSizeNumericUpDown.Text = "" Then
                .HomeAddress_Size = Convert.ToInt32(UserHomeSizeNumericUpDown.Minimum)
            Else
                .HomeAddress_Size = Convert.ToInt32(UserHomeSizeNumericUpDown.Value)
            End If

            ' ATAK is kept only while the ownership box is checked, so unchecking it blanks the
            ' saved ATAK; KAEK further down is saved whatever this box shows.
            If UserIsMineCheckBox.Checked Then
                .HomeAddress_ATAK = UserMineInfo_ATAKTextBox.Text
            Else
                .HomeAddress_ATAK = ""
            End If
            If UserIsRentalCheckBox.Checked Then
                ' An empty contract number is replaced by "0" in the textbox itself, so the form
                ' shows 0 after saving and "0" is what gets stored.
                If UserRentalInfo_ContractNumberTextBox.Text = "" Then UserRentalInfo_ContractNumberTextBox.Text = "0"
                .HomeAddress_ContractNumber = UserRentalInfo_ContractNumberTextBox.Text
                .HomeAddress_ContractExpirationDate = GetDateValueOrBlank(UserRentalInfo_ContractExpireDateDateTimePicker)
                .HomeAddress_OwnerAFM = UserRentalInfo_OwnerAFMTextBox.Text
                .HomeAddress_NoRent = UserRentalInfo_NoRentCheckBox.Checked
            Else
                .HomeAddress_ContractNumber = ""
                ' When the home is not rented the contract fields are reset, the date to 1/1/1900,
                ' the same date the Clear buttons hand to FillDateValueOrBlank.
                .HomeAddress_ContractExpirationDate = #1/1/1900#
                .HomeAddress_OwnerAFM = ""
                .HomeAddress_NoRent = False
            End If
            .Notes = UserNotesTextBox.Text
            .IBAN_Bank = UserBankNameComboBox.Text

            .Work_BossAFM = UserEmployeeBossAFMTextBox.Text ' Xrisimopoieitai san AFM stegastika (Prin itan o ergodotis)
            .Work_BossAMKA = UserEmployeeBossAMKATextBox.Text
            .Work_BossName = UserEmployeeBossNameTextBox.Text
            .Work_Unemployed_OAEDCardID = UserUnemployedOAEDCardTextBox.Text
            .Work_Unemployed_OAEDCardStartDate = GetDateValueOrBlank(UserUnemployedOAEDCardStartDateTimePicker)
            .Work_Unemployed_OAEDCardExpireDate = GetDateValueOrBlank(UserUnemployedOAEDCardEndDateTimePicker)

            .Foreigner_AFM = UserKatoikiaEksoterikoAFMTextBox.Text

            ' Each list row becomes "col0 / col1 / col2 / col3" and rows are joined with "|"; e.g.
            ' rows (A,B,C,D) and (E,F,G,H) give "A / B / C / D|E / F / G / H". Every row needs at
            ' least four columns or SubItems(3) throws. With no rows WorkAddress_KAD is left
            ' unassigned, so it takes the DataUsers default rather than the previously saved
            ' value.
            If UserWorkSelf_KADListView.Items.Count > 0 Then ' .WorkAddress_KAD
                Dim KadCodes As String = ""
                Dim KadCode As String
                For i = 0 To UserWorkSelf_KADListView.Items.Count - 1
                    KadCode = UserWorkSelf_KADListView.Items(i).Text & " / " & UserWorkSelf_KADListView.Items(i).SubItems(1).Text & " / " & UserWorkSelf_KADListView.Items(i).SubItems(2).Text & " / " & UserWorkSelf_KADListView.Items(i).SubItems(3).Text
                    ' The first row is appended without a separator so the string never starts
                    ' with "|".
                    If i = 0 Then
                        KadCodes = KadCodes & KadCode
                    Else
                        KadCodes = KadCodes & "|" & KadCode
                    End If
                Next
                .WorkAddress_KAD = KadCodes
            End If

            .Categories = GetUserCategoriesStringFromCheckedListbox(UserCategoriesCheckedListBox)
            .PersonalNumber = UserPersonalNumberTextBox.Text

            .WorkAddress_Title = UserEpagelmaTitleTextBox.Text
            .WorkAddress_DOY = UserEpagelmaDOYTextBox.Text
            .WorkAddress_NomikoDescr = UserEpagelmaNomikoDescrTextBox.Text
            ' Maps the combo position to a flag: index 0 gives "Y", 1 gives "N", and anything
            ' else, including -1 for no selection, gives an empty string.
            Select Case UserEpagelmaFPAComboBox.SelectedIndex
                Case 0
                    .WorkAddressFPAActive = "Y"
                Case 1
                    .WorkAddressFPAActive = "N"
                Case Else
                    .WorkAddressFPAActive = ""
            End Select
            .HomeAddress_KAEK = UserMineInfo_KAEKTextBox.Text
            .HmerominiaThanatou = GetDateValueOrBlank(UserHmerominiaThanatouDateTimePicker)

            .DisabilityStartDate = GetDateValueOrBlank(UserDisabilityFromDateTimePicker)
            .DisabilityEndDate = GetDateValueOrBlank(UserDisabilityToDateTimePicker)
            .DisabilityActive = UserDisabilityActiveCheckBox.Checked

            .OPEKA_KEA_AitisiNo = UserEpidomaKEAAitisiNoTextBox.Text
            .OPEKA_KEA_State = UserEpidomaKEAStateComboBox.Text
            .OPEKA_KEA_PeriodFrom = GetDateValueOrBlank(UserEpidomaKEAFromDateTimePicker)
            .OPEKA_KEA_PeriodTo = GetDateValueOrBlank(UserEpidomaKEAToDateTimePicker)
            ' Convert.ToInt32 rounds the decimal ties-to-even, e.g. 10.5 becomes 10 and 11.5
            ' becomes 12; the other money fields below are converted the same way.
            .OPEKA_KEA_Money = Convert.ToInt32(UserEpidomaKEAMoneyNumericUpDown.Value)
            ' The info date is copied as the label's display text, not parsed, so whatever the
            ' label shows is what is stored.
            .OPEKA_KEA_InFoDate = UserEpidomaKEAInfoDateToolStripLabel.Text

            .OPEKA_Stegasi_AitisiNo = UserEpidomaStegasiAitisiNoTextBox.Text
            .OPEKA_Stegasi_State = UserEpidomaStegasiStateComboBox.Text
            .OPEKA_Stegasi_PeriodFrom = GetDateValueOrBlank(UserEpidomaStegasiFromDateTimePicker)
            .OPEKA_Stegasi_PeriodTo = GetDateValueOrBlank(UserEpidomaStegasiToDateTimePicker)
            .OPEKA_Stegasi_Money = Convert.ToInt32(UserEpidomaStegasiMoneyNumericUpDown.Value)
            .OPEKA_Stegasi_InfoDate = UserEpidomaStegasiInfoDateToolStripLabel.Text


            .OPEKA_KOT_AitisiNo = UserEpidomaKOTAitisiNoTextBox.Text
            .OPEKA_KOT_State = UserEpidomaKOTStateComboBox.Text
            .OPEKA_KOT_Date = GetDateValueOrBlank(UserEpidomaKOTCreateDateDateTimePicker)
            .OPEKA_KOT_Category = UserEpidomaKOTCategoryComboBox.Text
            .OPEKA_KOT_InfoDate = UserEpidomaKOTInfoDateToolStripLabel.Text


            .WorkGEMI_Number = UserEpagelmaGEMINumberTextBox.Text
            .WorkGEMI_EpimelitirioDesc = UserEpagelmaGEMIEpimelitirioDescTextBox.Text
            .WorkGEMI_EpimelitirioNumber = UserEpagelmaGEMIEpimelitirioNumberTextBox.Text

            .HomeAddress_IsSoulmate = UserHomeIsSoulmateCheckBox.Checked

            .Work_BossAME = UserEmployeeBossAMETextBox.Text
            .Work_Unemployed_OAEDDepartment = UserUnemployedOAEDDepartmentTextBox.Text
            .Work_BossStartDate = GetDateValueOrBlank(UserEmployeeBossStartDateDateTimePicker)
            .AMErgodoti = UserAMETextBox.Text
            .IDExpirationDate = GetDateValueOrBlank(UserHmerominiaLiksisDateTimePicker)

            .AADE_Thermansi_AitisiNo = UserEpidomaThermansiAitisiNoTextBox.Text
            .AADE_Thermansi_FuelType = UserEpidomaThermansiFuelTypeComboBox.Text
            ' Unlike the KEA and Stegasi dates, the heating-allowance and A21 dates are free text
            ' from textboxes and are stored exactly as typed.
            .AADE_Thermansi_Date = UserEpidomaThermansiDateTextBox.Text
            .AADE_Thermansi_Period = UserEpidomaThermansiPeriodTextBox.Text
            .AADE_Thermansi_Result = UserEpidomaThermansiResultTextBox.Text
            .AADE_Thermansi_State = UserEpidomaThermansiStateTextBox.Text
            .AADE_Thermansi_InfoDate = UserEpidomaThermansiInfoDateToolStripLabel.Text

            .OPEKA_A21_AitisiNo = UserEpidomaA21AitisiNoTextBox.Text
            .OPEKA_A21_Date = UserEpidomaA21DateTextBox.Text
            .OPEKA_A21_PaymentsCalculationDate = UserEpidomaA21PaymentCalculationDateTextBox.Text
            .OPEKA_A21_State = UserEpidomaA21StateTextBox.Text
            .OPEKA_A21_MoneyCalculation = Convert.ToInt32(UserEpidomaA21MoneyCalculationNumericUpDown.Value)
            .OPEKA_A21_MoneyGotAlready = Convert.ToInt32(UserEpidomaA21MoneyGotAlreadyNumericUpDown.Value)
            .OPEKA_A21_InfoDate = UserEpidomaA21InfoDateToolStripLabel.Text

            ' The Taxis username, password and key go through EncryptMe before being stored,
            ' including when they are empty.
            .Codes_AADE_Username = EncryptMe(UserTaxisUsernameTextBox.Text)
            .Codes_AADE_Password = EncryptMe(UserTaxisPasswordTextBox.Text)
            .Codes_AADE_Key = EncryptMe(UserTaxisKleidarithmosTextBox.Text)

            ' The title used to find the row is read from T's own Codes_IKA_Title, which was never
            ' set above, so it is whatever a new DataUsers holds. The column argument picks the
            ' value: 1 username, 2 password, 3 key, 4 Tameio. The last argument is 0 here and in
            ' every other service, and 1 only for the second KEAO set.
            .Codes_IKA_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_IKA_Title, 1, 0))
            .Codes_IKA_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_IKA_Title, 2, 0))
            .Codes_IKA_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_IKA_Title, 3, 0))

            .Codes_Epimelitirio_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Epimelitirio_Title, 1, 0))
            .Codes_Epimelitirio_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Epimelitirio_Title, 2, 0))
            .Codes_Epimelitirio_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Epimelitirio_Title, 3, 0))

            .Codes_GEMI_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_GEMI_Title, 1, 0))
            .Codes_GEMI_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_GEMI_Title, 2, 0))
            .Codes_GEMI_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_GEMI_Title, 3, 0))

            .Codes_Dimos_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Dimos_Title, 1, 0))
            .Codes_Dimos_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Dimos_Title, 2, 0))
            .Codes_Dimos_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Dimos_Title, 3, 0))

            .Codes_Ermis_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Ermis_Title, 1, 0))
            .Codes_Ermis_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Ermis_Title, 2, 0))
            .Codes_Ermis_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_Ermis_Title, 3, 0))

            .Codes_OAEE_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_OAEE_Title, 1, 0))
            .Codes_OAEE_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_OAEE_Title, 2, 0))
            .Codes_OAEE_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_OAEE_Title, 3, 0))

            .Codes_OAED_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_OAED_Title, 1, 0))
            .Codes_OAED_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_OAED_Title, 2, 0))
            .Codes_OAED_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_OAED_Title, 3, 0))
            .Codes_EOPYY_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_EOPYY_Title, 1, 0))
            .Codes_EOPYY_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_EOPYY_Title, 2, 0))
            .Codes_EOPYY_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_EOPYY_Title, 3, 0))

            .Codes_KEAO_Tameio = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_KEAO_Title, 4, 0))
            .Codes_KEAO_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_KEAO_Title, 1, 0))
            .Codes_KEAO_Password = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_KEAO_Title, 2, 0))
            .Codes_KEAO_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_KEAO_Title, 3, 0))


            ' 2eto KEAO
            .Codes_KEAO_Tameio2 = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_KEAO_Title, 4, 1))
            ' Uses the same KEAO title as the first set but passes 1 as the last argument, so
            ' these four fields hold the second KEAO login while the first set holds the one
            ' fetched with 0.
            .Codes_KEAO_Username2 = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_KEAO_Title, 1, 1))
            .Codes_KEAO_Password2 = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_KEAO_Title, 2, 1))
            .Codes_KEAO_Key2 = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_KEAO_Title, 3, 1))

            ' For timologio only username (column 1) and key (column 3) are read; the Filikos
            ' fields use their own title and take username and password.
            .Codes_timologio_Username = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_timologio_Title, 1, 0))
            .Codes_timologio_Key = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_timologio_Title, 3, 0))
            .Codes_timologio_FilikosUsername = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_timologio_FilikosTitle, 1, 0))
            .Codes_timologio_FilikosPassword = EncryptMe(CodesProc_GetStringFromListview(Codes_OtherListView, .Codes_timologio_FilikosTitle, 2, 0))


        End With

        ' OK.Tag is -1 when adding a user and otherwise holds the UsersInfo index of the user
        ' being edited.
        If CInt(OK.Tag) = -1 Then 'Add new user
            ' An AFM of "0" skips the duplicate check, so any number of users may be saved with
            ' AFM "0"; values containing "NoAFM", which CheckForErrors lets through unchecked, are
            ' still checked for duplicates here.
            If T.AFM <> "0" Then
                ' GetUserIndexsbyAFM returns -1 when no match is found; returning False makes
                ' OK_Click stop, leaving the form open with nothing saved.
                If GetUserIndexsbyAFM(T.AFM) <> -1 Then
                    MsgBox("Υπάρχει ήδη χρήστης με αυτό τον ΑΦΜ. Η διαδικασία θα διακοπεί.", vbCritical, "Διπλοεγγραφή")
                    Return False
                End If
            End If
            UsersInfo.Add(T)
        Else
            ' These four fields have no controls on the form, so they are copied from the stored
            ' record before T replaces it; any other DataUsers field without a control needs the
            ' same copy or it resets on every edit.
            T.AsfalistikiEnimerotita_Active = UsersInfo(OK.Tag).AsfalistikiEnimerotita_Active
            T.AsfalistikiEnimerotita_ActiveUpTo = UsersInfo(OK.Tag).AsfalistikiEnimerotita_ActiveUpTo
            T.AsfalistikiEnimerotita_EmmesaList = UsersInfo(OK.Tag).AsfalistikiEnimerotita_EmmesaList
            T.AsfalistikiEnimerotita_LastUpdate = UsersInfo(OK.Tag).AsfalistikiEnimerotita_LastUpdate

            ' Replacing in place keeps the user at the same index, so OK.Tag stays valid for this
            ' user.
            UsersInfo(OK.Tag) = T
        End If
        ' Hospital rows are written after the user record for both add and edit, and HasChanges is
        ' set only once both have been stored.
        WriteHospitalsInfo()
        HasChanges = True
        Return True

    End Function

    ''' <summary>
    ''' Turns each row of Codes_HospitalsListView into a new DataHospitals tied to the AFM currently
    ''' in the form. A row whose Text is empty is appended; otherwise its Text is used as the
    ''' HospitalsInfo index to overwrite. This method only adds or replaces entries; it removes none
    ''' from HospitalsInfo.
    ''' </summary>
    Private Sub WriteHospitalsInfo()

        With Codes_HospitalsListView
            If .Items.Count = 0 Then Exit Sub
            For i = 0 To .Items.Count - 1
                Dim Listitem = .Items(i)
                Dim T As New DataHospitals
                With T
                    .AFM = UserAFMTextBox.Text
                    .HospitalName = Listitem.SubItems(1).Text
                    .Username = EncryptMe(Listitem.SubItems(2).Text)
                    ' The password comes from the item's Tag rather than a column, so it never
                    ' appears in the list view; the Object Tag is converted implicitly when passed
                    ' to EncryptMe.
                    .Password = EncryptMe(Listitem.Tag)
                End With
                If Listitem.Text = "" Then 'Add new entry
                    HospitalsInfo.Add(T)
                Else
                    ' The row's Text is converted implicitly to an index, so it must be numeric
                    ' and within HospitalsInfo's range, or the assignment throws.
                    HospitalsInfo(Listitem.Text) = T
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Returns True at the first failed check after showing its message, so only one error is
    ''' reported per click; False means every check passed. Checks run in the order AFM, surname,
    ''' email, AMKA, spouse AFM, IBAN.
    ''' </summary>
    Private Function CheckForErrors() As Boolean

        '1 ΑΦΜ
        If UserAFMTextBox.Text <> "0" And Not UserAFMTextBox.Text.Contains("NoAFM") Then
            ' Reached only when the AFM is neither "0" nor contains "NoAFM"; e.g. "NoAFM1" is
            ' accepted without validation. Because Or does not short-circuit, CheckAFM is called
            ' even when the text is empty.
            If UserAFMTextBox.Text = "" Or Not CheckAFM(UserAFMTextBox.Text) Then
                MsgBox("Ο ΑΦΜ δεν είναι σωστός.", vbCritical, "Λάθος πεδίο")
                Return True
            End If
        End If

        'Ελεγχος επιθετου
        If UserEponimoTextBox.Text = "" Then
            MsgBox("Δεν έχετε γράψει επώνυμο χρήστη", vbCritical + vbOKOnly, "Κενό πεδίο")
            Return True
        End If

        'Ελεγχος ηλεκτρονικού ταχυδρομείου (Email)
        If UserEmailTextBox.Text <> "" And (Not UserEmailTextBox.Text.Contains("@") Or Not UserEmailTextBox.Text.Contains(".")) Then
            MsgBox("Δεν έχετε γράψει σωστή διεύθυνση email", vbCritical + vbOKOnly, "Λάθος πεδίο")
            Return True
        End If

        'ελεγχος ΑΜΚΑ
        If UserAMKATextBox.Text <> "" Then 'Αν δεν ειναι κενο
            ' AMKA is optional; CheckAMKA runs only when something was typed.
            If Not CheckAMKA(UserAMKATextBox.Text) Then
                MsgBox("Λανθασμένος ΑΜΚΑ.", vbCritical + vbOKOnly, "Λάθος πεδίο")
                Return True
            End If
        End If

        ' 3 ΑΦΜ Συζύγου
        If UserAFMSizigouTextBox.Text <> "" Then
            ' The spouse AFM is optional and, unlike the main AFM, has no "0" or "NoAFM"
            ' exemption.
            If Not CheckAFM(UserAFMSizigouTextBox.Text) Then
                MsgBox("Ο ΑΦΜ συζύγου δεν είναι σωστός.", vbCritical, "Λάθος πεδίο")
                Return True
            End If
        End If

        ' IBAN
        If UserIBANTextBox.Text <> "" Then
            ' IBAN is optional; CheckIBAN runs only when the field is not empty.
            If Not CheckIBAN(UserIBANTextBox.Text) Then
                MsgBox("Λανθασμένος λογαριασμός τράπεζας (IBAN).", vbCritical, "Λάθος πεδίο")
                Return True
            End If
        End If

        Return False
    End Function

    Private Sub ClearBirthDateButton_Click(sender As Object, e As EventArgs) Handles ClearBirthDateButton.Click
        ' Each Clear button passes 1/1/1900 to FillDateValueOrBlank for its own picker; the
        ' handlers differ only in the picker they target.
        FillDateValueOrBlank(#1/1/1900#, UserHmerominiaGennisisDateTimePicker)
    End Sub

    Private Sub ClearIDDateButton_Click(sender As Object, e As EventArgs) Handles ClearIDDateButton.Click
        FillDateValueOrBlank(#1/1/1900#, UserHmerominiaEkdosisDateTimePicker)
    End Sub

    Private Sub ClearBusinessStartDateButton_Click(sender As Object, e As EventArgs) Handles ClearBusinessStartDateButton.Click
        FillDateValueOrBlank(#1/1/1900#, UserEpagelmaEnarxiDateTimePicker)
    End Sub

    Private Sub UserHmerominiaGennisisDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserHmerominiaGennisisDateTimePicker.GotFocus
        ' GotFocus and ValueChanged both call RestoreDateFormat, so the picker's format is
        ' restored both when the user enters it and when its value changes.
        RestoreDateFormat(UserHmerominiaGennisisDateTimePicker)
    End Sub

    Private Sub UserHmerominiaGennisisDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserHmerominiaGennisisDateTimePicker.ValueChanged
        RestoreDateFormat(UserHmerominiaGennisisDateTimePicker)
    End Sub

    Private Sub UserHmerominiaEkdosisDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserHmerominiaEkdosisDateTimePicker.GotFocus
        RestoreDateFormat(UserHmerominiaEkdosisDateTimePicker)
    End Sub

    Private Sub UserHmerominiaEkdosisDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserHmerominiaEkdosisDateTimePicker.ValueChanged
        RestoreDateFormat(UserHmerominiaEkdosisDateTimePicker)
    End Sub

    Private Sub UserEpagelmaEnarxiDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserEpagelmaEnarxiDateTimePicker.GotFocus
        RestoreDateFormat(UserEpagelmaEnarxiDateTimePicker)
    End Sub

    Private Sub UserEpagelmaEnarxiDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserEpagelmaEnarxiDateTimePicker.ValueChanged
        RestoreDateFormat(UserEpagelmaEnarxiDateTimePicker)
    End Sub

    Private Sub UserTaxisShowPassButton_Click(sender As Object, e As EventArgs) Handles UserTaxisShowPassButton.Click
        ' Passes the Taxis password box to ShowPasswordStyleOrNot, which decides how the password
        ' is displayed.
        ShowPasswordStyleOrNot(UserTaxisPasswordTextBox)
    End Sub

    ''' <summary>
    ''' Validation runs before the wait cursor is shown, and the cursor is restored on both the
    ''' save-failure path and the success path. DialogResult is set to OK only after the record is
    ''' stored and, unless CommandsSettings_SaveOnExit is set, ExportAll(False) has run.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        If CheckForErrors() Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        If Not WriteUserInfo() Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If Not CommandsSettings_SaveOnExit Then ExportAll(False)
        Me.Cursor = Cursors.Default
        DialogResult = DialogResult.OK
    End Sub


    Private Sub ClearToolStripButton_Click(sender As Object, e As EventArgs) Handles ClearToolStripButton.Click
        ' Resets the form through ClearAll; UsersInfo and HospitalsInfo are not touched until OK
        ' is clicked.
        ClearAll()
    End Sub


End Class
