' Writes every in-memory collection into an indented UTF-16 XML file and then swaps that file into
' place as mtf4.dat. A single Settings element always comes first. When at least one user exists,
' one element follows for each user (with nested Asfalistiki_Emmesa children), car, child,
' hospital and heat invoice, in that fixed order. Output goes to mtf4.tmp and is copied over
' mtf4.dat only after the writer closes, so a failure while writing leaves the previous data file
' untouched. An optional progress form is sized to the total record count and moved forward once
' per top-level record; success clears the shared HasChanges flag.
Imports System.Globalization

Partial Module MyTaxFriendModule

	''' <summary>
	''' Returns True only when the temp file was written, copied over mtf4.dat and deleted; every
	''' other path returns False. A failure while building the XML shows a message box, but a
	''' failure during the copy or delete returns False with no message. With showprogress False,
	''' SaveProgressForm is never touched, because each progress step below checks the flag.
	''' </summary>
	Public Function ExportAll(Optional showprogress As Boolean = True) As Boolean
		' Declared outside the Try so the outer Catch can still close a half-written file. It
		' stays Nothing if the constructor itself throws, and the Catch tests for that before
		' closing.
		Dim MTF4File As Xml.XmlTextWriter = Nothing
		Try
			' UnicodeEncoding with default settings writes UTF-16 little-endian with a byte-order
			' mark, and WriteStartDocument below names that encoding in the XML declaration.
			Dim unicode As New System.Text.UnicodeEncoding()
            ' The path is built by plain concatenation, so RealDirectoryPath must return a folder
            ' that already ends in a path separator. Any existing mtf4.tmp is overwritten.
            MTF4File = New Xml.XmlTextWriter(RealDirectoryPath() & "mtf4.tmp", unicode)
            ' Indentation of three spaces per nesting level only changes layout; each element's
            ' attributes still stay on that element's single line.
            MTF4File.Formatting = Xml.Formatting.Indented
            MTF4File.Indentation = 3
            ' The root element opened next is never closed explicitly; Close further down finishes
            ' it.
            MTF4File.WriteStartDocument()    'Δημιουργία έγγραφου xml

            ' Every element written below, including Settings, becomes a child of this root.
            MTF4File.WriteStartElement("MyTaxFriend4Datafile")
            MTF4File.WriteStartElement("Settings")
            ' Settings is written unconditionally before any record, so even a database with no
            ' users produces a file that carries the version and the authorization texts.
            MTF4File.WriteAttributeString("Version", DatabaseVersion.ToString())
            ' IntroCodeCrypt is written exactly as held, without ValueEncryptedOrNot, and the same
            ' value feeds DecryptLog just below.
            MTF4File.WriteAttributeString("Access", IntroCodeCrypt)
            MTF4File.WriteAttributeString("YDText", YDText)
            MTF4File.WriteAttributeString("ExousiodotisiText", EksousiodotisiText)
            MTF4File.WriteAttributeString("ExousiodotisiPerson", EksousiodotisiPerson)
            MTF4File.WriteAttributeString("ExousiodotisiFather", EksousiodotisiFatherName)
            MTF4File.WriteAttributeString("ExousiodotisiAFM", EksousiodotisiAFM)
            MTF4File.WriteAttributeString("ExousiodotisiADT", EksousiodotisiAT)
            MTF4File.WriteAttributeString("ExousiodotisiPersonID", EksousiodotisiPersonID)
            MTF4File.WriteAttributeString("AADEExousiodotisiPersonID", AADEEksousiodotisiPersonID)
            MTF4File.WriteEndElement()
            ' PassMePlease is assigned before any record is written, so this value is already in
            ' place for everything called during the loops below.
            PassMePlease = DecryptLog(IntroCodeCrypt)
            ' All five collections are written inside this branch, not just users. When UsersInfo
            ' is empty, the file holds only Settings, even if cars, children, hospitals or
            ' invoices exist.
            If UsersInfo.Count > 0 Then
                If showprogress Then
                    With SaveProgressForm.SaveProgressBar
                        .Minimum = 0  'Setting the Minimum Value
                        ' Each of the five loops takes one step per top-level element, so the bar
                        ' ends exactly at Maximum; nested Asfalistiki_Emmesa entries add no step.
                        ' Example: 3 users, 2 cars, 0 children, 1 hospital and 4 invoices give
                        ' Maximum 10, reached after the last invoice is written.
                        .Maximum = UsersInfo.Count + CarsInfo.Count + ChildrenInfo.Count + HospitalsInfo.Count + HeatInvoicesInfo.Count  'Setting Maximum Value
                        .Value = 0
                    End With
                    ' Show is non-modal, so the loops carry on in this same method. The Refresh
                    ' paints the form at once, before the first record is written.
                    SaveProgressForm.Show()
                    SaveProgressForm.Refresh()
                End If

                With UsersInfo
					' Each user becomes one UserInfo element that holds its data in attributes.
					' The attribute names are the file's field names, so they must be matched
					' exactly as spelled, including IsForeginer and WorkAdressNumber.
					For k = 0 To .Count - 1
                        MTF4File.WriteStartElement("UserInfo")
                        ' Personal fields pass through ValueEncryptedOrNot before writing.
                        ' Numbers, flags and enum-like values are first turned into text with
                        ' ToString.
                        MTF4File.WriteAttributeString("AFM", ValueEncryptedOrNot(.Item(k).AFM))
                        MTF4File.WriteAttributeString("LastName", ValueEncryptedOrNot(.Item(k).Eponimo))
                        MTF4File.WriteAttributeString("FirstName", ValueEncryptedOrNot(.Item(k).Onoma))
                        MTF4File.WriteAttributeString("FatherLastName", ValueEncryptedOrNot(.Item(k).EponimoPatera))
                        MTF4File.WriteAttributeString("FatherFirstName", ValueEncryptedOrNot(.Item(k).OnomaPatera))
                        MTF4File.WriteAttributeString("MotherLastName", ValueEncryptedOrNot(.Item(k).EponimoMiteras))
                        MTF4File.WriteAttributeString("MotherFirstName", ValueEncryptedOrNot(.Item(k).OnomaMiteras))
                        ' Dates use the fixed pattern dd/MM/yyyy with the invariant culture, so
                        ' the text does not depend on regional settings. Day and month are always
                        ' two digits: the fifth day of the third month is written as 05/03/
                        ' followed by the four-digit year.
                        MTF4File.WriteAttributeString("Birthdate", ValueEncryptedOrNot(.Item(k).HmerominiaGennisis.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("Birthplace", ValueEncryptedOrNot(.Item(k).ToposGennisis))
                        MTF4File.WriteAttributeString("IDType", ValueEncryptedOrNot(.Item(k).IDType.ToString))
                        MTF4File.WriteAttributeString("IDNumber", ValueEncryptedOrNot(.Item(k).IDNumber.ToString))
                        MTF4File.WriteAttributeString("IDIssueDate", ValueEncryptedOrNot(.Item(k).IDIssueDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("IDIssueService", ValueEncryptedOrNot(.Item(k).IDIssueService))
                        MTF4File.WriteAttributeString("TaxOffice", ValueEncryptedOrNot(.Item(k).DOY))
                        MTF4File.WriteAttributeString("AFMSoulmate", ValueEncryptedOrNot(.Item(k).AFMSoulmate))
                        MTF4File.WriteAttributeString("AMKASoulmate", ValueEncryptedOrNot(.Item(k).AMKASoulmate))
                        MTF4File.WriteAttributeString("SoulmateLastName", ValueEncryptedOrNot(.Item(k).EponimoSoulmate))
                        MTF4File.WriteAttributeString("SoulmateFirstName", ValueEncryptedOrNot(.Item(k).OnomaSoulmate))
                        MTF4File.WriteAttributeString("AMKA", ValueEncryptedOrNot(.Item(k).AMKA))
                        MTF4File.WriteAttributeString("AMOAEE", ValueEncryptedOrNot(.Item(k).AM_OAEE))
                        MTF4File.WriteAttributeString("AMIKA", ValueEncryptedOrNot(.Item(k).AM_IKA))
                        MTF4File.WriteAttributeString("AMDIAS", ValueEncryptedOrNot(.Item(k).AM_DIAS))
                        MTF4File.WriteAttributeString("AMOGA", ValueEncryptedOrNot(.Item(k).AM_OGA))
                        MTF4File.WriteAttributeString("HomeAddressStreet", ValueEncryptedOrNot(.Item(k).HomeAddress_Street))
                        MTF4File.WriteAttributeString("HomeAddressNumber", ValueEncryptedOrNot(.Item(k).HomeAddress_Number.ToString))
                        MTF4File.WriteAttributeString("HomeAddressArea", ValueEncryptedOrNot(.Item(k).HomeAddress_Area))
                        MTF4File.WriteAttributeString("HomeAddressTK", ValueEncryptedOrNot(.Item(k).HomeAddress_TK))
                        MTF4File.WriteAttributeString("HomeAddressCity", ValueEncryptedOrNot(.Item(k).HomeAddress_City))
                        MTF4File.WriteAttributeString("HomeAddressTel", ValueEncryptedOrNot(.Item(k).HomeAddress_Telephone))
                        MTF4File.WriteAttributeString("IsForeginer", ValueEncryptedOrNot(.Item(k).IsForeigner.ToString))
                        MTF4File.WriteAttributeString("ForeignerCity", ValueEncryptedOrNot(.Item(k).Foreigner_City))
                        MTF4File.WriteAttributeString("ForeignerCountry", ValueEncryptedOrNot(.Item(k).Foreigner_Country))
                        MTF4File.WriteAttributeString("WorkAddressStreet", ValueEncryptedOrNot(.Item(k).WorkAddress_Street))
                        MTF4File.WriteAttributeString("WorkAdressNumber", ValueEncryptedOrNot(.Item(k).WorkAddress_Number.ToString))
                        MTF4File.WriteAttributeString("WorkAddressArea", ValueEncryptedOrNot(.Item(k).WorkAddress_Area))
                        MTF4File.WriteAttributeString("WorkAddressTK", ValueEncryptedOrNot(.Item(k).WorkAddress_TK))
                        MTF4File.WriteAttributeString("WorkAddressCity", ValueEncryptedOrNot(.Item(k).WorkAddress_City))
                        MTF4File.WriteAttributeString("WorkAddressTel", ValueEncryptedOrNot(.Item(k).WorkAddress_Telephone))
                        MTF4File.WriteAttributeString("WorkAddressProfession", ValueEncryptedOrNot(.Item(k).WorkAddress_Profession))
                        MTF4File.WriteAttributeString("WorkAddressDate", ValueEncryptedOrNot(.Item(k).WorkAddress_StartDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("Email", ValueEncryptedOrNot(.Item(k).Email))
                        MTF4File.WriteAttributeString("MobilePhone", ValueEncryptedOrNot(.Item(k).MobilePhone))
                        MTF4File.WriteAttributeString("IBAN", ValueEncryptedOrNot(.Item(k).IBAN))
                        MTF4File.WriteAttributeString("IsDisabled", ValueEncryptedOrNot(.Item(k).ClientDisabled.ToString))
                        ' The C-numbered credential groups are written as stored, without
                        ' ValueEncryptedOrNot, unlike the personal fields around them. Each group
                        ' holds a username, password and key, plus a title further down; KEAO also
                        ' has a T field and a second full set suffixed with 2.
                        MTF4File.WriteAttributeString("C1U", .Item(k).Codes_AADE_Username)
                        MTF4File.WriteAttributeString("C1P", .Item(k).Codes_AADE_Password)
						MTF4File.WriteAttributeString("C1K", .Item(k).Codes_AADE_Key)
						MTF4File.WriteAttributeString("C2U", .Item(k).Codes_IKA_Username)
                        MTF4File.WriteAttributeString("C2P", .Item(k).Codes_IKA_Password)
						MTF4File.WriteAttributeString("C2K", .Item(k).Codes_IKA_Key)
						MTF4File.WriteAttributeString("C3U", .Item(k).Codes_OAEE_Username)
                        MTF4File.WriteAttributeString("C3P", .Item(k).Codes_OAEE_Password)
						MTF4File.WriteAttributeString("C3K", .Item(k).Codes_OAEE_Key)
						MTF4File.WriteAttributeString("C4U", .Item(k).Codes_Epimelitirio_Username)
                        MTF4File.WriteAttributeString("C4P", .Item(k).Codes_Epimelitirio_Password)
						MTF4File.WriteAttributeString("C4K", .Item(k).Codes_Epimelitirio_Key)
						MTF4File.WriteAttributeString("C5U", .Item(k).Codes_GEMI_Username)
                        MTF4File.WriteAttributeString("C5P", .Item(k).Codes_GEMI_Password)
						MTF4File.WriteAttributeString("C5K", .Item(k).Codes_GEMI_Key)
						MTF4File.WriteAttributeString("C6U", .Item(k).Codes_Dimos_Username)
                        MTF4File.WriteAttributeString("C6P", .Item(k).Codes_Dimos_Password)
						MTF4File.WriteAttributeString("C6K", .Item(k).Codes_Dimos_Key)
						MTF4File.WriteAttributeString("C7U", .Item(k).Codes_Ermis_Username)
                        MTF4File.WriteAttributeString("C7P", .Item(k).Codes_Ermis_Password)
						MTF4File.WriteAttributeString("C7K", .Item(k).Codes_Ermis_Key)
						MTF4File.WriteAttributeString("C8U", .Item(k).Codes_OAED_Username)
                        MTF4File.WriteAttributeString("C8P", .Item(k).Codes_OAED_Password)
						MTF4File.WriteAttributeString("C8K", .Item(k).Codes_OAED_Key)
						MTF4File.WriteAttributeString("C9T", .Item(k).Codes_KEAO_Tameio)
                        MTF4File.WriteAttributeString("C9U", .Item(k).Codes_KEAO_Username)
                        MTF4File.WriteAttributeString("C9P", .Item(k).Codes_KEAO_Password)
						MTF4File.WriteAttributeString("C9K", .Item(k).Codes_KEAO_Key)
						MTF4File.WriteAttributeString("C9T2", .Item(k).Codes_KEAO_Tameio2)
						MTF4File.WriteAttributeString("C9U2", .Item(k).Codes_KEAO_Username2)
						MTF4File.WriteAttributeString("C9P2", .Item(k).Codes_KEAO_Password2)
						MTF4File.WriteAttributeString("C9K2", .Item(k).Codes_KEAO_Key2)
						MTF4File.WriteAttributeString("C2TT", .Item(k).Codes_IKA_Title)
                        MTF4File.WriteAttributeString("C3TT", .Item(k).Codes_OAEE_Title)
                        MTF4File.WriteAttributeString("C4TT", .Item(k).Codes_Epimelitirio_Title)
                        MTF4File.WriteAttributeString("C5TT", .Item(k).Codes_GEMI_Title)
                        MTF4File.WriteAttributeString("C6TT", .Item(k).Codes_Dimos_Title)
                        MTF4File.WriteAttributeString("C7TT", .Item(k).Codes_Ermis_Title)
                        MTF4File.WriteAttributeString("C8TT", .Item(k).Codes_OAED_Title)
                        MTF4File.WriteAttributeString("C9TT", .Item(k).Codes_KEAO_Title)
                        MTF4File.WriteAttributeString("C9TT2", .Item(k).Codes_KEAO_Title2)
						' Group C11 writes no P attribute and group C12 writes no K attribute, so
						' only the attributes named here exist in the file for those two.
						MTF4File.WriteAttributeString("C10U", .Item(k).Codes_EOPYY_Username)
						MTF4File.WriteAttributeString("C10P", .Item(k).Codes_EOPYY_Password)
						MTF4File.WriteAttributeString("C10K", .Item(k).Codes_EOPYY_Key)
						MTF4File.WriteAttributeString("C10TT", .Item(k).Codes_EOPYY_Title)
						MTF4File.WriteAttributeString("C11U", .Item(k).Codes_timologio_Username)
						MTF4File.WriteAttributeString("C11K", .Item(k).Codes_timologio_Key)
						MTF4File.WriteAttributeString("C11TT", .Item(k).Codes_timologio_Title)
						MTF4File.WriteAttributeString("C12U", .Item(k).Codes_timologio_FilikosUsername)
						MTF4File.WriteAttributeString("C12P", .Item(k).Codes_timologio_FilikosPassword)
						MTF4File.WriteAttributeString("C12TT", .Item(k).Codes_timologio_FilikosTitle)
						MTF4File.WriteAttributeString("OAED_Number", ValueEncryptedOrNot(.Item(k).OAED_Number))
                        MTF4File.WriteAttributeString("DisabilityLevel", ValueEncryptedOrNot(.Item(k).DisabilityLevel.ToString))
                        MTF4File.WriteAttributeString("Gender", ValueEncryptedOrNot(.Item(k).Gender.ToString))
                        MTF4File.WriteAttributeString("WorkAddress_EndDate", ValueEncryptedOrNot(.Item(k).WorkAddress_EndDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("FamilyStatus", ValueEncryptedOrNot(.Item(k).FamilyStatus.ToString))
                        MTF4File.WriteAttributeString("EducationType", ValueEncryptedOrNot(.Item(k).EducationType.ToString))
                        MTF4File.WriteAttributeString("CarLicenceEndDate", ValueEncryptedOrNot(.Item(k).CarLicenceEndDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("Passport_Number", ValueEncryptedOrNot(.Item(k).Passport_Number))
                        MTF4File.WriteAttributeString("Passport_IssueDate", ValueEncryptedOrNot(.Item(k).Passport_IssueDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("Passport_ExpirationDate", ValueEncryptedOrNot(.Item(k).Passport_ExpirationDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("ResidencePermit_Number", ValueEncryptedOrNot(.Item(k).ResidencePermit_Number))
                        MTF4File.WriteAttributeString("ResidencePermit_IssueDate", ValueEncryptedOrNot(.Item(k).ResidencePermit_IssueDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("ResidencePermit_ExpirationDate", ValueEncryptedOrNot(.Item(k).ResidencePermit_ExpirationDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("Nationality", ValueEncryptedOrNot(.Item(k).Nationality))
                        MTF4File.WriteAttributeString("HomeAddress_ElectricityNumber", ValueEncryptedOrNot(.Item(k).HomeAddress_ElectricityNumber))
                        MTF4File.WriteAttributeString("HomeAddress_Size", ValueEncryptedOrNot(.Item(k).HomeAddress_Size.ToString))
                        MTF4File.WriteAttributeString("HomeAddress_ATAK", ValueEncryptedOrNot(.Item(k).HomeAddress_ATAK))
                        MTF4File.WriteAttributeString("HomeAddress_ContractNumber", ValueEncryptedOrNot(.Item(k).HomeAddress_ContractNumber))
                        MTF4File.WriteAttributeString("HomeAddress_ContractExpirationDate", ValueEncryptedOrNot(.Item(k).HomeAddress_ContractExpirationDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("Notes", ValueEncryptedOrNot(.Item(k).Notes))
                        MTF4File.WriteAttributeString("IBAN_Bank", ValueEncryptedOrNot(.Item(k).IBAN_Bank))
                        MTF4File.WriteAttributeString("Work_BossAFM", ValueEncryptedOrNot(.Item(k).Work_BossAFM))
                        MTF4File.WriteAttributeString("Work_BossAMKA", ValueEncryptedOrNot(.Item(k).Work_BossAMKA))
                        MTF4File.WriteAttributeString("Work_BossName", ValueEncryptedOrNot(.Item(k).Work_BossName))
                        MTF4File.WriteAttributeString("Work_Unemployed_OAEDCardID", ValueEncryptedOrNot(.Item(k).Work_Unemployed_OAEDCardID))
                        MTF4File.WriteAttributeString("Work_Unemployed_OAEDCardStartDate", ValueEncryptedOrNot(.Item(k).Work_Unemployed_OAEDCardStartDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("Work_Unemployed_OAEDCardExpireDate", ValueEncryptedOrNot(.Item(k).Work_Unemployed_OAEDCardExpireDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("HomeAddress_OwnerAFM", ValueEncryptedOrNot(.Item(k).HomeAddress_OwnerAFM))
                        MTF4File.WriteAttributeString("HomeAddress_NoRent", ValueEncryptedOrNot(.Item(k).HomeAddress_NoRent.ToString))
                        MTF4File.WriteAttributeString("Foreigner_AFM", ValueEncryptedOrNot(.Item(k).Foreigner_AFM))
                        MTF4File.WriteAttributeString("WorkAddress_KAD", ValueEncryptedOrNot(.Item(k).WorkAddress_KAD))
						MTF4File.WriteAttributeString("Categories", ValueEncryptedOrNot(.Item(k).Categories))
						MTF4File.WriteAttributeString("PN", ValueEncryptedOrNot(.Item(k).PersonalNumber))
						MTF4File.WriteAttributeString("WorkAddressDOY", ValueEncryptedOrNot(.Item(k).WorkAddress_DOY))
						MTF4File.WriteAttributeString("WorkAddressTitle", ValueEncryptedOrNot(.Item(k).WorkAddress_Title))
						MTF4File.WriteAttributeString("WorkAddressNomikoDescr", ValueEncryptedOrNot(.Item(k).WorkAddress_NomikoDescr))
						MTF4File.WriteAttributeString("WorkAddressFPAActive", ValueEncryptedOrNot(.Item(k).WorkAddressFPAActive))

                        'Ασφαλιστική Ενημερότητα
                        MTF4File.WriteAttributeString("AsfalistikiEnimerotita_LastUpdate", ValueEncryptedOrNot(.Item(k).AsfalistikiEnimerotita_LastUpdate.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("AsfalistikiEnimerotita_ActiveUpTo", ValueEncryptedOrNot(.Item(k).AsfalistikiEnimerotita_ActiveUpTo.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("AsfalistikiEnimerotita_Active", ValueEncryptedOrNot(.Item(k).AsfalistikiEnimerotita_Active.ToString()))

                        'Νέεςσ μεταβλητές Νοε 2023
                        MTF4File.WriteAttributeString("HomeAddress_KAEK", ValueEncryptedOrNot(.Item(k).HomeAddress_KAEK))
                        MTF4File.WriteAttributeString("Deathdate", ValueEncryptedOrNot(.Item(k).HmerominiaThanatou.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        'Νέα Χαρακτηριστικά Αναπηρίας
                        MTF4File.WriteAttributeString("DisabilityStartDate", ValueEncryptedOrNot(.Item(k).DisabilityStartDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("DisabilityEndDate", ValueEncryptedOrNot(.Item(k).DisabilityEndDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("DisabilityActive", ValueEncryptedOrNot(.Item(k).DisabilityActive.ToString()))

						'Στοιχεία ΟΠΕΚΑ
						MTF4File.WriteAttributeString("OPEKA_Stegasi_AitisiNo", ValueEncryptedOrNot(.Item(k).OPEKA_Stegasi_AitisiNo))
						MTF4File.WriteAttributeString("OPEKA_Stegasi_State", ValueEncryptedOrNot(.Item(k).OPEKA_Stegasi_State))
						MTF4File.WriteAttributeString("OPEKA_Stegasi_PeriodFrom", ValueEncryptedOrNot(.Item(k).OPEKA_Stegasi_PeriodFrom.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
						MTF4File.WriteAttributeString("OPEKA_Stegasi_PeriodTo", ValueEncryptedOrNot(.Item(k).OPEKA_Stegasi_PeriodTo.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
						' Amounts use parameterless ToString; for numeric values that follows the
						' current culture, unlike the invariant-culture dates.
						MTF4File.WriteAttributeString("OPEKA_Stegasi_Money", ValueEncryptedOrNot(.Item(k).OPEKA_Stegasi_Money.ToString()))
						' InfoDate is handed over without a format string, so it is written in
						' whatever form the record holds it.
						MTF4File.WriteAttributeString("OPEKA_Stegasi_InfoDate", ValueEncryptedOrNot(.Item(k).OPEKA_Stegasi_InfoDate))

                        MTF4File.WriteAttributeString("OPEKA_KEA_AitisiNo", ValueEncryptedOrNot(.Item(k).OPEKA_KEA_AitisiNo))
                        MTF4File.WriteAttributeString("OPEKA_KEA_State", ValueEncryptedOrNot(.Item(k).OPEKA_KEA_State))
                        MTF4File.WriteAttributeString("OPEKA_KEA_PeriodFrom", ValueEncryptedOrNot(.Item(k).OPEKA_KEA_PeriodFrom.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("OPEKA_KEA_PeriodTo", ValueEncryptedOrNot(.Item(k).OPEKA_KEA_PeriodTo.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("OPEKA_KEA_Money", ValueEncryptedOrNot(.Item(k).OPEKA_KEA_Money.ToString()))
                        MTF4File.WriteAttributeString("OPEKA_KEA_InFoDate", ValueEncryptedOrNot(.Item(k).OPEKA_KEA_InFoDate))

                        MTF4File.WriteAttributeString("OPEKA_KOT_AitisiNo", ValueEncryptedOrNot(.Item(k).OPEKA_KOT_AitisiNo))
                        MTF4File.WriteAttributeString("OPEKA_KOT_State", ValueEncryptedOrNot(.Item(k).OPEKA_KOT_State))
                        MTF4File.WriteAttributeString("OPEKA_KOT_Date", ValueEncryptedOrNot(.Item(k).OPEKA_KOT_Date.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("OPEKA_KOT_Category", ValueEncryptedOrNot(.Item(k).OPEKA_KOT_Category))
                        MTF4File.WriteAttributeString("OPEKA_KOT_InfoDate", ValueEncryptedOrNot(.Item(k).OPEKA_KOT_InfoDate))

                        'ΓΕΜΗ
						MTF4File.WriteAttributeString("WorkGEMI_Number", ValueEncryptedOrNot(.Item(k).WorkGEMI_Number))
						MTF4File.WriteAttributeString("WorkGEMI_EpimelitirioDesc", ValueEncryptedOrNot(.Item(k).WorkGEMI_EpimelitirioDesc))
                        MTF4File.WriteAttributeString("WorkGEMI_EpimelitirioNumber", ValueEncryptedOrNot(.Item(k).WorkGEMI_EpimelitirioNumber))

                        'Άλλα στοιχεία
                        MTF4File.WriteAttributeString("HomeAddress_IsSoulmate", ValueEncryptedOrNot(.Item(k).HomeAddress_IsSoulmate.ToString))
                        MTF4File.WriteAttributeString("Work_BossAME", ValueEncryptedOrNot(.Item(k).Work_BossAME))
                        MTF4File.WriteAttributeString("Work_Unemployed_OAEDDepartment", ValueEncryptedOrNot(.Item(k).Work_Unemployed_OAEDDepartment))
                        MTF4File.WriteAttributeString("Work_BossStartDate", ValueEncryptedOrNot(.Item(k).Work_BossStartDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                        MTF4File.WriteAttributeString("IDExpirationDate", ValueEncryptedOrNot(.Item(k).IDExpirationDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))

                        'Θέρμανση και Δαπάνη Αποδεικτικού
                        MTF4File.WriteAttributeString("AADE_Thermansi_AitisiNo", ValueEncryptedOrNot(.Item(k).AADE_Thermansi_AitisiNo))
                        MTF4File.WriteAttributeString("AADE_Thermansi_FuelType", ValueEncryptedOrNot(.Item(k).AADE_Thermansi_FuelType))
                        MTF4File.WriteAttributeString("AADE_Thermansi_State", ValueEncryptedOrNot(.Item(k).AADE_Thermansi_State))
                        MTF4File.WriteAttributeString("AADE_Thermansi_Period", ValueEncryptedOrNot(.Item(k).AADE_Thermansi_Period))
                        MTF4File.WriteAttributeString("AADE_Thermansi_Date", ValueEncryptedOrNot(.Item(k).AADE_Thermansi_Date))
                        MTF4File.WriteAttributeString("AADE_Thermansi_Result", ValueEncryptedOrNot(.Item(k).AADE_Thermansi_Result))
                        MTF4File.WriteAttributeString("AADE_Thermansi_InfoDate", ValueEncryptedOrNot(.Item(k).AADE_Thermansi_InfoDate))

						MTF4File.WriteAttributeString("AMErgodoti", ValueEncryptedOrNot(.Item(k).AMErgodoti))

                        'Α21
                        MTF4File.WriteAttributeString("OPEKA_A21_AitisiNo", ValueEncryptedOrNot(.Item(k).OPEKA_A21_AitisiNo))
                        MTF4File.WriteAttributeString("OPEKA_A21_Date", ValueEncryptedOrNot(.Item(k).OPEKA_A21_Date))
                        MTF4File.WriteAttributeString("OPEKA_A21_MoneyCalculation", ValueEncryptedOrNot(.Item(k).OPEKA_A21_MoneyCalculation.ToString()))
                        MTF4File.WriteAttributeString("OPEKA_A21_MoneyGotAlready", ValueEncryptedOrNot(.Item(k).OPEKA_A21_MoneyGotAlready.ToString()))
                        MTF4File.WriteAttributeString("OPEKA_A21_PaymentsCalculationDate", ValueEncryptedOrNot(.Item(k).OPEKA_A21_PaymentsCalculationDate))
                        MTF4File.WriteAttributeString("OPEKA_A21_State", ValueEncryptedOrNot(.Item(k).OPEKA_A21_State))
                        MTF4File.WriteAttributeString("OPEKA_A21_InfoDate", ValueEncryptedOrNot(.Item(k).OPEKA_A21_InfoDate))

                        'Ασφαλιστική ενημερότητα εμμέσων νομικών προσώπων
                        If .Item(k).AsfalistikiEnimerotita_EmmesaList.Count > 0 Then
                            ' Inside this inner With, .Count and .Item(p) refer to the user's
                            ' Emmesa list, not to UsersInfo.
                            With .Item(k).AsfalistikiEnimerotita_EmmesaList
                                ' Each entry becomes one Asfalistiki_Emmesa child with four
                                ' attributes. An empty list writes no child, and UserInfo then has
                                ' attributes only.
                                For p = 0 To .Count - 1
                                    MTF4File.WriteStartElement("Asfalistiki_Emmesa")
                                    MTF4File.WriteAttributeString("Surname", ValueEncryptedOrNot(.Item(p).Surname))
                                    MTF4File.WriteAttributeString("Firstname", ValueEncryptedOrNot(.Item(p).Firstname))
                                    MTF4File.WriteAttributeString("BirthDate", ValueEncryptedOrNot(.Item(p).BirthDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                                    MTF4File.WriteAttributeString("Active", ValueEncryptedOrNot(.Item(p).Active.ToString()))
                                    MTF4File.WriteEndElement()
                                Next
                            End With
                        End If

                        ' Closes this user's UserInfo element, together with any
                        ' Asfalistiki_Emmesa children written above it.
                        MTF4File.WriteEndElement()

                        ' The step comes after the element is fully written, so the bar counts
                        ' completed users.
                        If showprogress Then
                            With SaveProgressForm.SaveProgressBar
                                .Value += 1
                            End With
                            ' Only the bar is refreshed, so it repaints at each step while the
                            ' loop keeps running.
                            SaveProgressForm.SaveProgressBar.Refresh()
                        End If
                    Next
                End With
                'Στοιχεία ΙΧ
                If CarsInfo.Count > 0 Then
					' Cars, children, hospitals and invoices are written as siblings of the
					' UserInfo elements, not nested inside them. Each row links to its person
					' through its own AFM field: AFMOwner, AFM or ClientAFM.
					With CarsInfo
						For k = 0 To .Count - 1
							MTF4File.WriteStartElement("CarsInfo")
							MTF4File.WriteAttributeString("AFMOwner", ValueEncryptedOrNot(.Item(k).AFMOwner))
							MTF4File.WriteAttributeString("Plate", ValueEncryptedOrNot(.Item(k).Plate))
							MTF4File.WriteAttributeString("Description", ValueEncryptedOrNot(.Item(k).Description))
							MTF4File.WriteAttributeString("Year", ValueEncryptedOrNot(.Item(k).Year))
							MTF4File.WriteAttributeString("InsuranceCompany", ValueEncryptedOrNot(.Item(k).InsuranceCompany))
							' Same invariant dd/MM/yyyy pattern as the user dates; a bool like
							' Active is written as True or False.
							MTF4File.WriteAttributeString("InsuranceEndDate", ValueEncryptedOrNot(.Item(k).InsuranceEndDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
							MTF4File.WriteAttributeString("Active", ValueEncryptedOrNot(.Item(k).Active.ToString()))
							MTF4File.WriteAttributeString("CarType", ValueEncryptedOrNot(.Item(k).CarType))
							MTF4File.WriteAttributeString("CarColor", ValueEncryptedOrNot(.Item(k).CarColor))
							MTF4File.WriteEndElement()

							If showprogress Then
								With SaveProgressForm.SaveProgressBar
									.Value += 1
								End With
								SaveProgressForm.SaveProgressBar.Refresh()
							End If
						Next
					End With
				End If
                'Παιδιά
                If ChildrenInfo.Count > 0 Then
					With ChildrenInfo
						For k = 0 To .Count - 1
							' Child records follow the same rules as users: personal values go
							' through ValueEncryptedOrNot, and every date uses the invariant
							' dd/MM/yyyy pattern.
							MTF4File.WriteStartElement("ChildrenInfo")
							MTF4File.WriteAttributeString("AFMOwner", ValueEncryptedOrNot(.Item(k).AFMOwner))
							MTF4File.WriteAttributeString("Surname", ValueEncryptedOrNot(.Item(k).Surname))
							MTF4File.WriteAttributeString("Firstname", ValueEncryptedOrNot(.Item(k).Firstname))
							MTF4File.WriteAttributeString("FathersName", ValueEncryptedOrNot(.Item(k).FathersName))
							MTF4File.WriteAttributeString("MothersName", ValueEncryptedOrNot(.Item(k).MothersName))
							MTF4File.WriteAttributeString("BirthDate", ValueEncryptedOrNot(.Item(k).BirthDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
							MTF4File.WriteAttributeString("AMKA", ValueEncryptedOrNot(.Item(k).AMKA))
							MTF4File.WriteAttributeString("AFM", ValueEncryptedOrNot(.Item(k).AFM))
							MTF4File.WriteAttributeString("EducationType", ValueEncryptedOrNot(.Item(k).EducationType.ToString))
							MTF4File.WriteAttributeString("UniversityID", ValueEncryptedOrNot(.Item(k).UniversityID))
							MTF4File.WriteAttributeString("IEKRegistrationDate", ValueEncryptedOrNot(.Item(k).IEKRegistrationDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
							MTF4File.WriteAttributeString("SchoolID", ValueEncryptedOrNot(.Item(k).SchoolID))
							MTF4File.WriteAttributeString("SchoolName", ValueEncryptedOrNot(.Item(k).SchoolName))
							MTF4File.WriteAttributeString("SchoolClass", ValueEncryptedOrNot(.Item(k).SchoolClass))
							MTF4File.WriteAttributeString("SchoolEndDate", ValueEncryptedOrNot(.Item(k).SchoolEndDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
							MTF4File.WriteAttributeString("Gender", ValueEncryptedOrNot(.Item(k).Gender.ToString))
							MTF4File.WriteAttributeString("SchoolYear", ValueEncryptedOrNot(.Item(k).SchoolYear))
							MTF4File.WriteEndElement()

							If showprogress Then
								With SaveProgressForm.SaveProgressBar
									.Value += 1
								End With
								SaveProgressForm.SaveProgressBar.Refresh()
							End If
						Next
					End With
				End If
				'Νοσηλευτήρια
				If HospitalsInfo.Count > 0 Then
					With HospitalsInfo
						For k = 0 To .Count - 1
							MTF4File.WriteStartElement("HospitalsInfo")
							MTF4File.WriteAttributeString("AFM", ValueEncryptedOrNot(.Item(k).AFM))
							MTF4File.WriteAttributeString("HospitalName", ValueEncryptedOrNot(.Item(k).HospitalName))
							' Each hospital's username and password are written as held, without
							' ValueEncryptedOrNot, under the short names UN and P.
							MTF4File.WriteAttributeString("UN", .Item(k).Username)
							MTF4File.WriteAttributeString("P", .Item(k).Password)
							MTF4File.WriteEndElement()

							If showprogress Then
								With SaveProgressForm.SaveProgressBar
									.Value += 1
								End With
								SaveProgressForm.SaveProgressBar.Refresh()
							End If
						Next
					End With
				End If

                'Τιμολόγια Πετρελαίου-Φυσικού Αερίου ΔΕΘ/ΕΠΕΑ
                If HeatInvoicesInfo.Count > 0 Then
					With HeatInvoicesInfo
						For k = 0 To .Count - 1
							MTF4File.WriteStartElement("HeatInvoicesInfo")
							MTF4File.WriteAttributeString("Year", ValueEncryptedOrNot(.Item(k).Year))
							MTF4File.WriteAttributeString("ClientAFM", ValueEncryptedOrNot(.Item(k).ClientAFM))
							MTF4File.WriteAttributeString("InvoiceNumber", ValueEncryptedOrNot(.Item(k).InvoiceNumber))
							MTF4File.WriteAttributeString("InvoiceCompany", ValueEncryptedOrNot(.Item(k).InvoiceCompany))
							MTF4File.WriteAttributeString("InvoiceAFM", ValueEncryptedOrNot(.Item(k).InvoiceAFM))
							' InvoiceDate uses the same invariant pattern; the InvoiceMoney and
							' KoinoxristaMoney amounts use parameterless ToString like the other
							' amounts.
							MTF4File.WriteAttributeString("InvoiceDate", ValueEncryptedOrNot(.Item(k).InvoiceDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
							MTF4File.WriteAttributeString("InvoiceMoney", ValueEncryptedOrNot(.Item(k).InvoiceMoney.ToString()))
							MTF4File.WriteAttributeString("IsKoinoxrista", ValueEncryptedOrNot(.Item(k).IsKoinoxrista.ToString()))
							MTF4File.WriteAttributeString("KoinoxristaInvoice", ValueEncryptedOrNot(.Item(k).KoinoxristaInvoice))
							MTF4File.WriteAttributeString("KoinoxristaDiaxeiristisAFM", ValueEncryptedOrNot(.Item(k).KoinoxristaDiaxeiristisAFM))
							MTF4File.WriteAttributeString("KoinoxristaMoney", ValueEncryptedOrNot(.Item(k).KoinoxristaMoney.ToString()))
							MTF4File.WriteAttributeString("IsDone", ValueEncryptedOrNot(.Item(k).IsDone.ToString()))
							' Only the string stored in AttachmentFile is written, not the
							' contents of any file it may name.
							MTF4File.WriteAttributeString("AttachmentFile", ValueEncryptedOrNot(.Item(k).AttachmentFile))
							MTF4File.WriteEndElement()

							If showprogress Then
								With SaveProgressForm.SaveProgressBar
									.Value += 1
								End With
								SaveProgressForm.SaveProgressBar.Refresh()
							End If
						Next
					End With
				End If
			End If

			' Close finishes the still-open root element and releases mtf4.tmp, which must happen
			' before the copy below reads it. If Close throws, the outer Catch removes the temp
			' file and reports the error.
			MTF4File.Close()

            ' The progress form is closed before the copy, so a copy failure never leaves it open.
            If showprogress Then SaveProgressForm.Close()

            ' The copy has its own Try, so a failure here returns False without the message box
            ' below. In that case mtf4.tmp may stay on disk, and HasChanges keeps its value.
            Try
                ' CopyFile with overwrite True replaces mtf4.dat in one call. mtf4.dat is never
                ' opened during the XML output, so it is untouched by any failure above.
                My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "mtf4.tmp", _
                    RealDirectoryPath() & "mtf4.dat", True)
                ' If this delete throws after a successful copy, mtf4.dat has already been
                ' replaced, yet the method still returns False and HasChanges stays set.
                My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mtf4.tmp")
                ' HasChanges is cleared only after both the copy and the delete have succeeded.
                HasChanges = False
                Return True
            Catch copyMsg As Exception
                Return False
            End Try
        Catch msg As Exception
            ' Reached for any failure while creating, filling or closing the XML writer, and never
            ' for the copy, which has its own Catch. The progress form is closed first so it does
            ' not stay open after the failure.
            If showprogress Then SaveProgressForm.Close()
            Try
                ' Closing a writer that has already failed can throw again. The empty Catch keeps
                ' that second error from replacing the original one shown below.
                If MTF4File IsNot Nothing Then MTF4File.Close()
            Catch closeMsg As Exception

            End Try
            Try
                ' Removes the partial temp file. A failed delete is ignored, for example when the
                ' writer never created the file. mtf4.dat has not been touched at this point.
                My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mtf4.tmp")
            Catch subMsg As Exception

            End Try
			' The message box shows a fixed heading followed by the caught exception's text, with
			' a critical icon and only an OK button.
			MsgBox("Το αρχείο δεν αποθηκεύτηκε." & vbNewLine & vbNewLine & msg.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Αρχείο δεν αποθηκεύτηκε")
            Return False
        End Try
    End Function

End Module
