' Loads one stored user into the UserEdit form's controls, or prepares the form for a new user
' when the index is -1. ClearAll runs first. A new user gets the children and cars groups disabled
' and an offer to jump to the Taxisnet credentials tab. An existing user has each field of
' UsersInfo(userindex) copied into its control: dates pass through FillDateValueOrBlank, stored
' credentials through DecryptMe, and the children, cars and hospitals lists are filled by AFM. The
' other-services credentials list is rebuilt unsorted, relabelled and then sorted, after which the
' two totals routines run.
Imports System.ServiceModel.Security.Tokens
Partial Public Class UserEdit
    Inherits Form

    ''' <summary>
    ''' userindex must be -1 or a valid index into UsersInfo; any other value fails when the With
    ''' block below reads the entry.
    ''' </summary>
    Sub ReadUserInfo(userindex As Integer)
        ' ClearAll runs before anything is filled; several steps below only tick boxes or append
        ' rows and never undo earlier state themselves.
        ClearAll()
        ' The index is kept as text in the OK button's Tag, so "-1" there marks a new user.
        OK.Tag = userindex.ToString
        If userindex = -1 Then 'Creating a new user
            ' A new user has no stored record, so the children and cars groups stay disabled and
            ' no field is filled.
            UserChildrenInfoGroupBox.Enabled = False
            UserCarsInfoGroupBox.Enabled = False

            ' ===== ENHANCED TAXISNET HINT =====
            Me.Focus()
            ' The Yes/No prompt asks whether to fill the basic user details automatically from
            ' Taxisnet after entering the access details on the credentials tab.
            Dim taxisAnswer As MsgBoxResult = MsgBox("Θέλετε να συμπληρωθούν αυτόματα οι βασικές πληροφορίες χρήστη από το Taxisnet;" & vbCrLf & vbCrLf &
                        "Αν επιλέξετε ΝΑΙ, συμπληρώστε τα στοιχεία πρόσβασης Taxisnet και πατήστε το πλήκτρο με το σήμα της ΑΑΔΕ για σύνδεση και άντληση των στοιχείων.",
                        MsgBoxStyle.Question Or MsgBoxStyle.YesNo,
                        "Αυτόματη άντληση στοιχείων")

            ' On Yes the tab at index 4 is selected and the Taxisnet username box gets focus; on
            ' No the form is left as ClearAll set it.
            If taxisAnswer = MsgBoxResult.Yes Then
                'Go to the Codes page and help them to enter the credentials
                UserEditTabControl.SelectedIndex = 4
                UserTaxisUsernameTextBox.Focus()
            End If
        Else
            ' An existing record may already have children and cars, so both groups are enabled
            ' before the record is read.
            UserChildrenInfoGroupBox.Enabled = True
            UserCarsInfoGroupBox.Enabled = True

            ' Every control below is filled from this one UsersInfo entry.
            With UsersInfo(userindex)
                'Κατασταση Χρηστη (στο ΜΗΤΡΩΟ ΦΟΡΟΛΟΓΟΥΜΕΝΩΝ)
                UserAFMTextBox.Text = .AFM
                UserDOYTextBox.Text = .DOY
                UserEponimoTextBox.Text = .Eponimo
                UserOnomaTextBox.Text = .Onoma
                UserOnomaPateraTextBox.Text = .OnomaPatera
                UserOnomaMiterasTextBox.Text = .OnomaMiteras
                UserOnomaSizigouTextBox.Text = .OnomaSoulmate
                UserAFMSizigouTextBox.Text = .AFMSoulmate
                UserAMKASizigouTextBox.Text = .AMKASoulmate
                ' Dates go through FillDateValueOrBlank rather than a direct assignment to the
                ' picker, here and for every date field below.
                FillDateValueOrBlank(.HmerominiaGennisis, UserHmerominiaGennisisDateTimePicker)
                UserToposGennisisTextBox.Text = .ToposGennisis
                UserADTTextBox.Text = .IDNumber
                ' SelectedIndex accepts only -1 up to the item count minus one; a stored IDType
                ' outside that range throws ArgumentOutOfRangeException here, and the same holds
                ' for Gender, FamilyStatus and EducationType further down.
                UserEidosTautotitasComboBox.SelectedIndex = .IDType
                FillDateValueOrBlank(.IDIssueDate, UserHmerominiaEkdosisDateTimePicker)
                UserEkdousaArxiTextBox.Text = .IDIssueService
                UserAMKATextBox.Text = .AMKA
                UserAMIKATextBox.Text = .AM_IKA
                UserAMOAEETextBox.Text = .AM_OAEE
                UserAMOGATextBox.Text = .AM_OGA
                UserAMDIASTextBox.Text = .AM_DIAS
                UserKatoikiaStatheroTextBox.Text = .HomeAddress_Telephone

                'Διεύθυνση κατοικίας και επαγγέλματος
                UserKatoikiaPoliTextBox.Text = .HomeAddress_City
                UserKatoikiaOdosTextBox.Text = .HomeAddress_Street
                UserKatoikiaArithmosTextBox.Text = .HomeAddress_Number
                UserKatoikiaTKTextBox.Text = .HomeAddress_TK
                UserEpagelmaPerigrafiTextBox.Text = .WorkAddress_Profession
                UserEpagelmaOdosTextBox.Text = .WorkAddress_Street
                UserEpagelmaArithmosTextBox.Text = .WorkAddress_Number
                UserEpagelmaTKTextBox.Text = .WorkAddress_TK
                FillDateValueOrBlank(.WorkAddress_StartDate, UserEpagelmaEnarxiDateTimePicker)
                UserEmailTextBox.Text = .Email
                UserEponimoPateraTextBox.Text = .EponimoPatera
                UserEponimoMiterasTextBox.Text = .EponimoMiteras
                UserEponimoSizigouTextBox.Text = .EponimoSoulmate
                UserKinitoTextBox.Text = .MobilePhone
                UserKatoikiaPerioxiTextBox.Text = .HomeAddress_Area
                UserKatoikiaEksoterikoCheckBox.Checked = .IsForeigner
                UserKatoikiaEksoterikoPoliTextBox.Text = .Foreigner_City
                UserKatoikiaEksoterikoXoraTextBox.Text = .Foreigner_Country
                UserEpagelmaPerioxiTextBox.Text = .WorkAddress_Area
                UserEpagelmaPoliTextBox.Text = .WorkAddress_City
                UserEpagelmaStatheroTextBox.Text = .WorkAddress_Telephone
                UserIBANTextBox.Text = .IBAN
                ' The box is checked when ClientDisabled is False, so it shows the inverse of the
                ' stored flag.
                UserDisabledCheckBox.Checked = Not .ClientDisabled

                'Στοιχεια Taxisnet
                Try
                    ' Each Taxisnet credential is decrypted in its own Try, so a failure on the
                    ' username still lets the password and key be read; a failed field keeps
                    ' whatever text its box had and the error text is shown in a message box.
                    UserTaxisUsernameTextBox.Text = DecryptMe(.Codes_AADE_Username)
                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά την ανάγνωση του ονόματος χρήστη ΑΑΔΕ" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Πρόβλημα στα δεδομένα")
                End Try
                Try
                    UserTaxisPasswordTextBox.Text = DecryptMe(.Codes_AADE_Password)
                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά την ανάγνωση του κωδικού χρήστη ΑΑΔΕ" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Πρόβλημα στα δεδομένα")
                End Try
                Try
                    UserTaxisKleidarithmosTextBox.Text = DecryptMe(.Codes_AADE_Key)
                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά την ανάγνωση του κλειδάριθμου χρήστη ΑΑΔΕ" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Πρόβλημα στα δεδομένα")
                End Try
                UserAMOAEDTextBox.Text = .OAED_Number

                'Στοιχεια Ταυτοτητας
                UserDisabilityLevelNumericUpDown.Value = .DisabilityLevel
                UserGenderComboBox.SelectedIndex = .Gender

                'Στοιχεια Εργασιας
                FillDateValueOrBlank(.WorkAddress_EndDate, UserEpagelmaDiakopiDateTimePicker)
                UserFamilyStatusComboBox.SelectedIndex = .FamilyStatus
                UserEducationTypeComboBox.SelectedIndex = .EducationType
                FillDateValueOrBlank(.CarLicenceEndDate, UserCarLicenceEndDateDateTimePicker)

                'Στοιχεια Αλλοδαπου
                UserForeigner_PassportNumberTextBox.Text = .Passport_Number
                FillDateValueOrBlank(.Passport_IssueDate, UserForeigner_PassportIssueDateDateTimePicker)
                FillDateValueOrBlank(.Passport_ExpirationDate, UserForeigner_PassportEndDateDateTimePicker)
                UserForeigner_ResidencePermitNumberTextBox.Text = .ResidencePermit_Number
                FillDateValueOrBlank(.ResidencePermit_IssueDate, UserForeigner_ResidencePermitIssueDateDateTimePicker)
                FillDateValueOrBlank(.ResidencePermit_ExpirationDate, UserForeigner_ResidencePermitEndDateDateTimePicker)
                UserForeigner_NationalityTextBox.Text = .Nationality
                UserElectricityNumberTextBox.Text = .HomeAddress_ElectricityNumber
                UserHomeSizeNumericUpDown.Value = .HomeAddress_Size

                'Στοιχεια Ιδιοκτησιας - Ενοικιαζόμενου
                UserMineInfo_ATAKTextBox.Text = .HomeAddress_ATAK
                ' The box is only ever ticked here: a non-empty ATAK checks it, an empty one
                ' leaves it as it is.
                If .HomeAddress_ATAK <> "" Then UserIsMineCheckBox.Checked = True
                UserRentalInfo_ContractNumberTextBox.Text = .HomeAddress_ContractNumber
                FillDateValueOrBlank(.HomeAddress_ContractExpirationDate, UserRentalInfo_ContractExpireDateDateTimePicker)

                ' Same one-way rule as for ATAK: a contract number ticks the rental box, an empty
                ' one leaves it untouched.
                If .HomeAddress_ContractNumber <> "" Then UserIsRentalCheckBox.Checked = True

                'Σημειώσεις
                UserNotesTextBox.Text = .Notes

                'Στοιχεια Παιδιών, Οχημάτων και Νοσοκομείων
                If UserAFMTextBox.Text <> "0" Then
                    ' Reached when the AFM just copied into the text box is anything but "0",
                    ' including an empty AFM; tabs 5 and 7 are enabled and the children, cars and
                    ' hospitals lists are filled for this AFM.
                    UserEditTabControl.TabPages(5).Enabled = True
                    UserEditTabControl.TabPages(7).Enabled = True
                    FillChildrenListView(.AFM, UserChildrenInfoListView)
                    FillCarsListView(.AFM, UserCarsInfoListView, True)
                    FillHospitalsListView(.AFM, Codes_HospitalsListView)
                Else
                    ' With AFM "0" both tabs and the hospitals list are disabled and none of the
                    ' three lists is filled.
                    UserEditTabControl.TabPages(5).Enabled = False
                    UserEditTabControl.TabPages(7).Enabled = False
                    Codes_HospitalsListView.Enabled = False
                End If

                'Στοιχεια Τράπεζας και Εργοδότη
                UserBankNameComboBox.Text = .IBAN_Bank
                UserEmployeeBossAFMTextBox.Text = .Work_BossAFM
                UserEmployeeBossAMKATextBox.Text = .Work_BossAMKA
                UserEmployeeBossNameTextBox.Text = .Work_BossName
                UserUnemployedOAEDCardTextBox.Text = .Work_Unemployed_OAEDCardID
                FillDateValueOrBlank(.Work_Unemployed_OAEDCardStartDate, UserUnemployedOAEDCardStartDateTimePicker)
                FillDateValueOrBlank(.Work_Unemployed_OAEDCardExpireDate, UserUnemployedOAEDCardEndDateTimePicker)

                'Στοιχεια Ενοικιαζόμενου
                UserRentalInfo_OwnerAFMTextBox.Text = .HomeAddress_OwnerAFM
                UserRentalInfo_NoRentCheckBox.Checked = .HomeAddress_NoRent
                UserKatoikiaEksoterikoAFMTextBox.Text = .Foreigner_AFM

                'Κωδικοί Αριθμοί Δραστηριότητας (ΚΑΔ)
                If .WorkAddress_KAD <> "" Then
                    ' Entries are separated by "|" and each must hold at least four parts
                    ' separated by " / ", else SplitKad(1) to SplitKad(3) throws
                    ' IndexOutOfRangeException, which nothing here catches. For example "A / B / C
                    ' / D|E / F / G / H" gives two rows, A with subitems B, C, D and E with F, G,
                    ' H; parts past the fourth are ignored.
                    Dim SplitKadString As String() = .WorkAddress_KAD.Split("|"c)
                    ' Every segment is processed, so an empty one, such as after a trailing "|",
                    ' splits to a single empty part and also fails on SplitKad(1).
                    For wishkad As Integer = 0 To SplitKadString.Length - 1
                        Dim sep As String() = {" / "}
                        Dim SplitKad As String() = SplitKadString(wishkad).Split(sep, StringSplitOptions.None)
                        Dim kdpar As New ListViewItem()
                        kdpar.Text = SplitKad(0)
                        kdpar.SubItems.Add(SplitKad(1))
                        kdpar.SubItems.Add(SplitKad(2))
                        kdpar.SubItems.Add(SplitKad(3))
                        ' Rows are appended; this method does not clear the KAD list first.
                        UserWorkSelf_KADListView.Items.Add(kdpar)
                    Next
                End If

                'Κατηγορίες-Ιδιότητες Χρήστη (the list is rebuilt in ClearAll)
                If UserCategoriesCheckedListBox.Items.Count > 0 Then
                    ' Each item whose text IsCategoryExistsInUserCategoriesString finds in the
                    ' Categories string is checked; no item is unchecked here, and with no items
                    ' the loop is skipped.
                    For wish As Integer = 0 To UserCategoriesCheckedListBox.Items.Count - 1
                        If IsCategoryExistsInUserCategoriesString(.Categories, CStr(UserCategoriesCheckedListBox.Items.Item(wish))) = True Then
                            UserCategoriesCheckedListBox.SetItemChecked(wish, True)
                        End If
                    Next
                End If

                UserPersonalNumberTextBox.Text = .PersonalNumber

                'Στοιχεία Επιχείρησης
                UserEpagelmaTitleTextBox.Text = .WorkAddress_Title
                UserEpagelmaDOYTextBox.Text = .WorkAddress_DOY
                UserEpagelmaNomikoDescrTextBox.Text = .WorkAddress_NomikoDescr
                ' A stored "Y" selects the first entry, "N" the second, and any other value, empty
                ' included, leaves no selection.
                Select Case .WorkAddressFPAActive
                    Case "Y"
                        UserEpagelmaFPAComboBox.SelectedIndex = 0
                    Case "N"
                        UserEpagelmaFPAComboBox.SelectedIndex = 1
                    Case Else
                        UserEpagelmaFPAComboBox.SelectedIndex = -1
                End Select

                UserMineInfo_KAEKTextBox.Text = .HomeAddress_KAEK
                FillDateValueOrBlank(.HmerominiaThanatou, UserHmerominiaThanatouDateTimePicker)

                FillDateValueOrBlank(.DisabilityStartDate, UserDisabilityFromDateTimePicker)
                FillDateValueOrBlank(.DisabilityEndDate, UserDisabilityToDateTimePicker)
                UserDisabilityActiveCheckBox.Checked = .DisabilityActive

                'Επιδόματα ΚΕΑ ΟΠΕΚΑ
                UserEpidomaKEAAitisiNoTextBox.Text = .OPEKA_KEA_AitisiNo
                UserEpidomaKEAStateComboBox.Text = .OPEKA_KEA_State
                FillDateValueOrBlank(.OPEKA_KEA_PeriodFrom, UserEpidomaKEAFromDateTimePicker)
                FillDateValueOrBlank(.OPEKA_KEA_PeriodTo, UserEpidomaKEAToDateTimePicker)
                UserEpidomaKEAMoneyNumericUpDown.Value = .OPEKA_KEA_Money
                UserEpidomaKEAInfoDateToolStripLabel.Text = .OPEKA_KEA_InFoDate

                'Επίδομα Στέγασης ΟΠΕΚΑ
                UserEpidomaStegasiAitisiNoTextBox.Text = .OPEKA_Stegasi_AitisiNo
                UserEpidomaStegasiStateComboBox.Text = .OPEKA_Stegasi_State
                FillDateValueOrBlank(.OPEKA_Stegasi_PeriodFrom, UserEpidomaStegasiFromDateTimePicker)
                FillDateValueOrBlank(.OPEKA_Stegasi_PeriodTo, UserEpidomaStegasiToDateTimePicker)
                UserEpidomaStegasiMoneyNumericUpDown.Value = .OPEKA_Stegasi_Money
                UserEpidomaStegasiInfoDateToolStripLabel.Text = .OPEKA_Stegasi_InfoDate

                'ΚΟΤ ΟΠΕΚΑ
                UserEpidomaKOTAitisiNoTextBox.Text = .OPEKA_KOT_AitisiNo
                UserEpidomaKOTStateComboBox.Text = .OPEKA_KOT_State
                FillDateValueOrBlank(.OPEKA_KOT_Date, UserEpidomaKOTCreateDateDateTimePicker)
                UserEpidomaKOTCategoryComboBox.Text = .OPEKA_KOT_Category
                UserEpidomaKOTInfoDateToolStripLabel.Text = .OPEKA_KOT_InfoDate

                'Στοιχεία ΓΕΜΗ
                UserEpagelmaGEMINumberTextBox.Text = .WorkGEMI_Number
                UserEpagelmaGEMIEpimelitirioDescTextBox.Text = .WorkGEMI_EpimelitirioDesc
                UserEpagelmaGEMIEpimelitirioNumberTextBox.Text = .WorkGEMI_EpimelitirioNumber

                'Συγγενης
                UserHomeIsSoulmateCheckBox.Checked = .HomeAddress_IsSoulmate 'Αν η κατοικία είναι του σύντροφου

                'Μισθωτή Εργασία -> Εργοδότης + ΟΑΕΔ
                UserEmployeeBossAMETextBox.Text = .Work_BossAME
                UserUnemployedOAEDDepartmentTextBox.Text = .Work_Unemployed_OAEDDepartment
                FillDateValueOrBlank(.Work_BossStartDate, UserEmployeeBossStartDateDateTimePicker)

                UserAMETextBox.Text = .AMErgodoti

                'Στοιχεία Ταυτότητας
                FillDateValueOrBlank(.IDExpirationDate, UserHmerominiaLiksisDateTimePicker)

                'Επίδομα Θέρμανσης απο ΑΑΔΕ
                UserEpidomaThermansiAitisiNoTextBox.Text = .AADE_Thermansi_AitisiNo
                UserEpidomaThermansiFuelTypeComboBox.Text = .AADE_Thermansi_FuelType
                UserEpidomaThermansiStateTextBox.Text = .AADE_Thermansi_State
                UserEpidomaThermansiPeriodTextBox.Text = .AADE_Thermansi_Period
                UserEpidomaThermansiDateTextBox.Text = .AADE_Thermansi_Date
                UserEpidomaThermansiResultTextBox.Text = .AADE_Thermansi_Result
                UserEpidomaThermansiInfoDateToolStripLabel.Text = .AADE_Thermansi_InfoDate

                'Επίδομα Α21 απο ΟΠΕΚΑ
                UserEpidomaA21AitisiNoTextBox.Text = .OPEKA_A21_AitisiNo
                UserEpidomaA21DateTextBox.Text = .OPEKA_A21_Date
                UserEpidomaA21PaymentCalculationDateTextBox.Text = .OPEKA_A21_PaymentsCalculationDate
                UserEpidomaA21StateTextBox.Text = .OPEKA_A21_State
                UserEpidomaA21MoneyCalculationNumericUpDown.Value = .OPEKA_A21_MoneyCalculation
                UserEpidomaA21MoneyGotAlreadyNumericUpDown.Value = .OPEKA_A21_MoneyGotAlready
                UserEpidomaA21InfoDateToolStripLabel.Text = .OPEKA_A21_InfoDate

                'Στοιχεία πρόσβασης σε λοιπές υπηρεσίες
                With Codes_OtherListView
                    ' BeginUpdate holds off redrawing until the EndUpdate further down. Sorting is
                    ' switched off so rows keep insertion order while they are added and renamed.
                    ' Items.Clear drops rows from a user shown earlier.
                    .BeginUpdate()
                    .Sorting = SortOrder.None
                    .Items.Clear()
                End With
                Try
                    ' All entries share one Try: if any DecryptMe call fails, the entries after it
                    ' are not added, those before it stay in the list, and the message asks for
                    ' the data to be entered again. Only the two KEAO entries pass a decrypted
                    ' last argument; the others pass an empty string.
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_IKA_Title), DecryptMe(.Codes_IKA_Username), DecryptMe(.Codes_IKA_Password), DecryptMe(.Codes_IKA_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_Epimelitirio_Title), DecryptMe(.Codes_Epimelitirio_Username), DecryptMe(.Codes_Epimelitirio_Password), DecryptMe(.Codes_Epimelitirio_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_GEMI_Title), DecryptMe(.Codes_GEMI_Username), DecryptMe(.Codes_GEMI_Password), DecryptMe(.Codes_GEMI_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_Dimos_Title), DecryptMe(.Codes_Dimos_Username), DecryptMe(.Codes_Dimos_Password), DecryptMe(.Codes_Dimos_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_Ermis_Title), DecryptMe(.Codes_Ermis_Username), DecryptMe(.Codes_Ermis_Password), DecryptMe(.Codes_Ermis_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_OAEE_Title), DecryptMe(.Codes_OAEE_Username), DecryptMe(.Codes_OAEE_Password), DecryptMe(.Codes_OAEE_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_OAED_Title), DecryptMe(.Codes_OAED_Username), DecryptMe(.Codes_OAED_Password), DecryptMe(.Codes_OAED_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_EOPYY_Title), DecryptMe(.Codes_EOPYY_Username), DecryptMe(.Codes_EOPYY_Password), DecryptMe(.Codes_EOPYY_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_KEAO_Title), DecryptMe(.Codes_KEAO_Username), DecryptMe(.Codes_KEAO_Password), DecryptMe(.Codes_KEAO_Key), DecryptMe(.Codes_KEAO_Tameio))
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_KEAO_Title2), DecryptMe(.Codes_KEAO_Username2), DecryptMe(.Codes_KEAO_Password2), DecryptMe(.Codes_KEAO_Key2), DecryptMe(.Codes_KEAO_Tameio2))
                    ' This entry passes fixed text instead of a decrypted password, and the next
                    ' one passes an empty key.
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_timologio_Title), DecryptMe(.Codes_timologio_Username), "Μ/Δ", DecryptMe(.Codes_timologio_Key), "")
                    CodesProc_AddEntryToListview(-1, Codes_OtherListView, DecryptMe(.Codes_timologio_FilikosTitle), DecryptMe(.Codes_timologio_FilikosUsername), DecryptMe(.Codes_timologio_FilikosPassword), "", "")
                Catch ex As Exception
                    MsgBox("Πρόβλημα κατά την ανάγνωση των στοιχείων πρόσβασης σε λοιπές υπηρεσίες. Παρακαλώ εισάγετε ξανά τα δεδομένα." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Πρόβλημα στα δεδομένα")
                End Try
                'Εκσυγχρονισμός ονομασίας ΟΑΕΔ σε ΔΥΠΑ
                With Codes_OtherListView
                    ' Renaming runs before sorting, so renamed rows are placed by their new label.
                    If .Items.Count > 0 Then
                        For wish As Integer = 0 To .Items.Count - 1
                            If .Items.Item(wish).Text = "ΟΑΕΔ" Then
                                .Items.Item(wish).Text = "ΔΥΠΑ"
                            End If
                        Next
                    End If
                    ' Sorting, Sort and EndUpdate sit outside the Try, so they still run after a
                    ' decrypt failure and the BeginUpdate above is balanced in that case too.
                    .Sorting = SortOrder.Ascending
                    .Sort()
                    .EndUpdate()
                End With
                ' Both totals routines run after the lists hold their final contents.
                ' CodesHospitalsTotals is called even when AFM "0" kept the hospitals list from
                ' being filled.
                CodesOtherTotals()

                CodesHospitalsTotals()
            End With
        End If

    End Sub

End Class
