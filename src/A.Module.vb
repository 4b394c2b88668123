' Loads every saved client record from the data file into the in-memory lists in one forward pass
' over the XML. ImportAll empties the user, child, car, hospital and heat-invoice lists first,
' then reads each element in document order. A Settings element supplies the file version, the
' encrypted access value and the authorisation texts. UserInfo elements become DataUsers, with any
' nested Asfalistiki_Emmesa entries, while CarsInfo, ChildrenInfo, HospitalsInfo and
' HeatInvoicesInfo become flat records linked to a client through an AFM field rather than by
' nesting. ValueDecryptedOrNot is the single switch that decides whether each stored attribute is
' decrypted before use.
Partial Module MyTaxFriendModule

    ''' <summary>
    ''' Shared text for the authorisation documents, set only by the Settings element in ImportAll.
    ''' ImportAll does not clear these fields first, so a file with no Settings element leaves the
    ''' values from an earlier load. An attribute missing from Settings sets its field to Nothing,
    ''' because XmlReader.GetAttribute returns Nothing for an absent name.
    ''' </summary>
    Public YDText, EksousiodotisiText, EksousiodotisiPersonID, AADEEksousiodotisiPersonID, EksousiodotisiPerson, EksousiodotisiFatherName, EksousiodotisiAFM, EksousiodotisiAT As String
    ''' <summary>
    ''' Applies the current CommandsSettings_IsAllDataCrypt setting to one stored value. The flag is
    ''' read at each call and is not taken from the file, so every field of every record in one
    ''' import is treated the same way. When the flag is off, the value passes through unchanged,
    ''' including Nothing for a missing attribute.
    ''' </summary>
    Function ValueDecryptedOrNot(thevalue As String) As String
        If CommandsSettings_IsAllDataCrypt Then Return DecryptMe(thevalue) Else Return thevalue
    End Function

    ''' <summary>
    ''' Διαβάζει το XML αρχείο και επαναφέρει τα Users, αυτοκίνητα κλπ στα Lists UsersInfo, CarsInfo κλπ...
    ''' </summary>
    Sub ImportAll()
        ' All five lists are emptied before the file is checked. A missing data file therefore
        ' leaves them empty instead of keeping the previous contents, and entries are never
        ' appended twice to an earlier load.
        UsersInfo.Clear()
        ChildrenInfo.Clear()
        CarsInfo.Clear()
        HospitalsInfo.Clear()
        HeatInvoicesInfo.Clear()

        ' The path is the string from RealDirectoryPath joined directly to the file name, so that
        ' string must already end with a separator. When the file is absent, nothing else in the
        ' module state changes beyond the cleared lists.
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf4.dat") Then
            ' With XmlResolver set to Nothing, the reader does not fetch external resources such
            ' as a DTD referenced by the file. Only the local file content is parsed.
            Dim xmlinfo As Xml.XmlReader = New Xml.XmlTextReader(RealDirectoryPath() & "mtf4.dat") With {.XmlResolver = Nothing}
            Try
            ' A single forward-only pass: each branch below acts on the element the reader is
            ' positioned on and never goes back. Order in the file matters, because Settings must
            ' come before any UserInfo for the version and access value to be in place when the
            ' client check runs. There is no Catch, so a malformed file raises out of ImportAll
            ' and leaves the lists holding whatever was added before the error.
            Do While (xmlinfo.Read())
                ' Only start tags carry data here; text, whitespace and end tags are skipped. The
                ' name tests are separate Ifs, not ElseIf, but an element can match only one name.
                If xmlinfo.NodeType = Xml.XmlNodeType.Element Then
                    ' Settings is expected once, before the client elements. A second Settings
                    ' element would overwrite the version and texts, although PassMePlease is kept
                    ' once it is set.
                    If xmlinfo.Name = "Settings" Then
                        If xmlinfo.AttributeCount > 0 Then
                            ' Version is read as a byte, with 0 passed as the second argument. The
                            ' value gates the access check at each UserInfo. For example, a file
                            ' with Version="2" makes that check active, while Version="1" or no
                            ' Version at all means it is never tested.
                            DatabaseVersion = GetByteValueOrZero(xmlinfo.GetAttribute("Version"), 0)
                            ' The Access value is kept encrypted; the data key is decrypted from it
                            ' here, so a file with no client yet gives the key that the card uses.
                            IntroCodeCrypt = xmlinfo.GetAttribute("Access")
                            ' PassMePlease is only filled while it is empty, so a value already
                            ' set before ImportAll runs is kept and the file's Access value is not
                            ' applied over it.
                            If PassMePlease = "" Then PassMePlease = DecryptLog(IntroCodeCrypt)
                            ' The next eight values are stored exactly as read, without
                            ' ValueDecryptedOrNot, unlike most client fields below.
                            YDText = xmlinfo.GetAttribute("YDText")
                            EksousiodotisiText = xmlinfo.GetAttribute("ExousiodotisiText")
                            EksousiodotisiPerson = xmlinfo.GetAttribute("ExousiodotisiPerson")
                            EksousiodotisiFatherName = xmlinfo.GetAttribute("ExousiodotisiFather")
                            EksousiodotisiAFM = xmlinfo.GetAttribute("ExousiodotisiAFM")
                            EksousiodotisiAT = xmlinfo.GetAttribute("ExousiodotisiADT")
                            EksousiodotisiPersonID = xmlinfo.GetAttribute("ExousiodotisiPersonID")
                            AADEEksousiodotisiPersonID = xmlinfo.GetAttribute("AADEExousiodotisiPersonID")
                        End If
                    End If
                    ' The UserInfo handling covers the access check, building the client and
                    ' reading its nested children.
                    If xmlinfo.Name = "UserInfo" Then
                        ' This repeats the derivation from the Settings branch so that
                        ' PassMePlease is set even if it was still empty when Settings was read.
                        ' If no Settings element came first, IntroCodeCrypt still holds whatever
                        ' value it had before ImportAll ran.
                        If PassMePlease = "" Then
                            PassMePlease = DecryptLog(IntroCodeCrypt)
                        End If
                        ' When this matches, loading stops before the current client is added.
                        ' Anything read before this point stays in the lists, and nothing after it
                        ' is read. The reader is also closed here, before Exit Sub.
                        If PassMePlease = PassMePleaseLog And DatabaseVersion > 1 Then
                            xmlinfo.Close()
                            Exit Sub
                        End If
                        ' A UserInfo with no attributes is skipped, and so is its subtree
                        ' handling. The outer loop then walks into its children, and any
                        ' Asfalistiki_Emmesa elements found there are ignored, because only the
                        ' inner loop below collects them.
                        If xmlinfo.AttributeCount > 0 Then
                            ' Most fields go through ValueDecryptedOrNot and then, where needed,
                            ' through a date, byte, integer or boolean helper. The service
                            ' credential attributes C1U through C12TT are stored exactly as read,
                            ' whatever the encryption flag is. The second argument to
                            ' GetIntegerValueOrMinusOne is -1 for coded choices such as IDType,
                            ' Gender, FamilyStatus and EducationType, but 0 for HomeAddress_Size
                            ' and the OPEKA money fields. Attribute names must match the writer
                            ' exactly, including spellings such as IsForeginer and
                            ' WorkAdressNumber.
                            Dim AdUser As New DataUsers With {
                                .AFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("AFM")),
                                .Eponimo = ValueDecryptedOrNot(xmlinfo.GetAttribute("LastName")),
                                .Onoma = ValueDecryptedOrNot(xmlinfo.GetAttribute("FirstName")),
                                .EponimoPatera = ValueDecryptedOrNot(xmlinfo.GetAttribute("FatherLastName")),
                                .OnomaPatera = ValueDecryptedOrNot(xmlinfo.GetAttribute("FatherFirstName")),
                                .EponimoMiteras = ValueDecryptedOrNot(xmlinfo.GetAttribute("MotherLastName")),
                                .OnomaMiteras = ValueDecryptedOrNot(xmlinfo.GetAttribute("MotherFirstName")),
                                .HmerominiaGennisis = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("Birthdate"))),
                                .ToposGennisis = ValueDecryptedOrNot(xmlinfo.GetAttribute("Birthplace")),
                                .IDType = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("IDType")), -1),
                                .IDNumber = ValueDecryptedOrNot(xmlinfo.GetAttribute("IDNumber")),
                                .IDIssueDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("IDIssueDate"))),
                                .IDIssueService = ValueDecryptedOrNot(xmlinfo.GetAttribute("IDIssueService")),
                                .DOY = ValueDecryptedOrNot(xmlinfo.GetAttribute("TaxOffice")),
                                .AFMSoulmate = ValueDecryptedOrNot(xmlinfo.GetAttribute("AFMSoulmate")),
                                .AMKASoulmate = ValueDecryptedOrNot(xmlinfo.GetAttribute("AMKASoulmate")),
                                .EponimoSoulmate = ValueDecryptedOrNot(xmlinfo.GetAttribute("SoulmateLastName")),
                                .OnomaSoulmate = ValueDecryptedOrNot(xmlinfo.GetAttribute("SoulmateFirstName")),
                                .AMKA = ValueDecryptedOrNot(xmlinfo.GetAttribute("AMKA")),
                                .AM_OAEE = ValueDecryptedOrNot(xmlinfo.GetAttribute("AMOAEE")),
                                .AM_IKA = ValueDecryptedOrNot(xmlinfo.GetAttribute("AMIKA")),
                                .AM_DIAS = ValueDecryptedOrNot(xmlinfo.GetAttribute("AMDIAS")),
                                .AM_OGA = ValueDecryptedOrNot(xmlinfo.GetAttribute("AMOGA")),
                                .HomeAddress_Street = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddressStreet")),
                                .HomeAddress_Number = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddressNumber")),
                                .HomeAddress_Area = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddressArea")),
                                .HomeAddress_TK = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddressTK")),
                                .HomeAddress_City = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddressCity")),
                                .HomeAddress_Telephone = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddressTel")),
                                .IsForeigner = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("IsForeginer"))),
                                .Foreigner_City = ValueDecryptedOrNot(xmlinfo.GetAttribute("ForeignerCity")),
                                .Foreigner_Country = ValueDecryptedOrNot(xmlinfo.GetAttribute("ForeignerCountry")),
                                .WorkAddress_Street = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressStreet")),
                                .WorkAddress_Number = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAdressNumber")),
                                .WorkAddress_Area = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressArea")),
                                .WorkAddress_TK = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressTK")),
                                .WorkAddress_City = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressCity")),
                                .WorkAddress_Telephone = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressTel")),
                                .WorkAddress_Profession = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressProfession")),
                                .WorkAddress_StartDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressDate"))),
                                .Email = ValueDecryptedOrNot(xmlinfo.GetAttribute("Email")),
                                .MobilePhone = ValueDecryptedOrNot(xmlinfo.GetAttribute("MobilePhone")),
                                .IBAN = ValueDecryptedOrNot(xmlinfo.GetAttribute("IBAN")),
                                .ClientDisabled = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("IsDisabled"))),
                                .Codes_AADE_Username = xmlinfo.GetAttribute("C1U"),
                                .Codes_AADE_Password = xmlinfo.GetAttribute("C1P"),
                                .Codes_AADE_Key = xmlinfo.GetAttribute("C1K"),
                                .Codes_IKA_Username = xmlinfo.GetAttribute("C2U"),
                                .Codes_IKA_Password = xmlinfo.GetAttribute("C2P"),
                                .Codes_IKA_Key = xmlinfo.GetAttribute("C2K"),
                                .Codes_OAEE_Username = xmlinfo.GetAttribute("C3U"),
                                .Codes_OAEE_Password = xmlinfo.GetAttribute("C3P"),
                                .Codes_OAEE_Key = xmlinfo.GetAttribute("C3K"),
                                .Codes_Epimelitirio_Username = xmlinfo.GetAttribute("C4U"),
                                .Codes_Epimelitirio_Password = xmlinfo.GetAttribute("C4P"),
                                .Codes_Epimelitirio_Key = xmlinfo.GetAttribute("C4K"),
                                .Codes_GEMI_Username = xmlinfo.GetAttribute("C5U"),
                                .Codes_GEMI_Password = xmlinfo.GetAttribute("C5P"),
                                .Codes_GEMI_Key = xmlinfo.GetAttribute("C5K"),
                                .Codes_Dimos_Username = xmlinfo.GetAttribute("C6U"),
                                .Codes_Dimos_Password = xmlinfo.GetAttribute("C6P"),
                                .Codes_Dimos_Key = xmlinfo.GetAttribute("C6K"),
                                .Codes_Ermis_Username = xmlinfo.GetAttribute("C7U"),
                                .Codes_Ermis_Password = xmlinfo.GetAttribute("C7P"),
                                .Codes_Ermis_Key = xmlinfo.GetAttribute("C7K"),
                                .Codes_OAED_Username = xmlinfo.GetAttribute("C8U"),
                                .Codes_OAED_Password = xmlinfo.GetAttribute("C8P"),
                                .Codes_OAED_Key = xmlinfo.GetAttribute("C8K"),
                                .Codes_KEAO_Tameio = xmlinfo.GetAttribute("C9T"),
                                .Codes_KEAO_Username = xmlinfo.GetAttribute("C9U"),
                                .Codes_KEAO_Password = xmlinfo.GetAttribute("C9P"),
                                .Codes_KEAO_Key = xmlinfo.GetAttribute("C9K"),
                                .Codes_KEAO_Tameio2 = xmlinfo.GetAttribute("C9T2"),
                                .Codes_KEAO_Username2 = xmlinfo.GetAttribute("C9U2"),
                                .Codes_KEAO_Password2 = xmlinfo.GetAttribute("C9P2"),
                                .Codes_KEAO_Key2 = xmlinfo.GetAttribute("C9K2"),
                                .Codes_IKA_Title = xmlinfo.GetAttribute("C2TT"),
                                .Codes_OAEE_Title = xmlinfo.GetAttribute("C3TT"),
                                .Codes_Epimelitirio_Title = xmlinfo.GetAttribute("C4TT"),
                                .Codes_GEMI_Title = xmlinfo.GetAttribute("C5TT"),
                                .Codes_Dimos_Title = xmlinfo.GetAttribute("C6TT"),
                                .Codes_Ermis_Title = xmlinfo.GetAttribute("C7TT"),
                                .Codes_OAED_Title = xmlinfo.GetAttribute("C8TT"),
                                .Codes_KEAO_Title = xmlinfo.GetAttribute("C9TT"),
                                .Codes_KEAO_Title2 = xmlinfo.GetAttribute("C9TT2"),
                                .Codes_EOPYY_Username = xmlinfo.GetAttribute("C10U"),
                                .Codes_EOPYY_Password = xmlinfo.GetAttribute("C10P"),
                                .Codes_EOPYY_Key = xmlinfo.GetAttribute("C10K"),
                                .Codes_EOPYY_Title = xmlinfo.GetAttribute("C10TT"),
                                .Codes_timologio_Username = xmlinfo.GetAttribute("C11U"),
                                .Codes_timologio_Key = xmlinfo.GetAttribute("C11K"),
                                .Codes_timologio_Title = xmlinfo.GetAttribute("C11TT"),
                                .Codes_timologio_FilikosUsername = xmlinfo.GetAttribute("C12U"),
                                .Codes_timologio_FilikosPassword = xmlinfo.GetAttribute("C12P"),
                                .Codes_timologio_FilikosTitle = xmlinfo.GetAttribute("C12TT"),
                                .OAED_Number = ValueDecryptedOrNot(xmlinfo.GetAttribute("OAED_Number")),
                                .DisabilityLevel = GetByteValueOrZero(ValueDecryptedOrNot(xmlinfo.GetAttribute("DisabilityLevel")), 0),
                                .Gender = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("Gender")), -1),
                                .WorkAddress_EndDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddress_EndDate"))),
                                .FamilyStatus = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("FamilyStatus")), -1),
                                .EducationType = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("EducationType")), -1),
                                .CarLicenceEndDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("CarLicenceEndDate"))),
                                .Passport_Number = ValueDecryptedOrNot(xmlinfo.GetAttribute("Passport_Number")),
                                .Passport_IssueDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("Passport_IssueDate"))),
                                .Passport_ExpirationDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("Passport_ExpirationDate"))),
                                .ResidencePermit_Number = ValueDecryptedOrNot(xmlinfo.GetAttribute("ResidencePermit_Number")),
                                .ResidencePermit_IssueDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("ResidencePermit_IssueDate"))),
                                .ResidencePermit_ExpirationDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("ResidencePermit_ExpirationDate"))),
                                .Nationality = ValueDecryptedOrNot(xmlinfo.GetAttribute("Nationality")),
                                .HomeAddress_ElectricityNumber = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_ElectricityNumber")),
                                .HomeAddress_Size = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_Size")), 0),
                                .HomeAddress_ATAK = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_ATAK")),
                                .HomeAddress_ContractNumber = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_ContractNumber")),
                                .HomeAddress_ContractExpirationDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_ContractExpirationDate"))),
                                .Notes = ValueDecryptedOrNot(xmlinfo.GetAttribute("Notes")),
                                .IBAN_Bank = ValueDecryptedOrNot(xmlinfo.GetAttribute("IBAN_Bank")),
                                .Work_BossAFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_BossAFM")),
                                .Work_BossAMKA = ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_BossAMKA")),
                                .Work_BossName = ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_BossName")),
                                .Work_Unemployed_OAEDCardID = ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_Unemployed_OAEDCardID")),
                                .Work_Unemployed_OAEDCardStartDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_Unemployed_OAEDCardStartDate"))),
                                .Work_Unemployed_OAEDCardExpireDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_Unemployed_OAEDCardExpireDate"))),
                                .HomeAddress_OwnerAFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_OwnerAFM")),
                                .HomeAddress_NoRent = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_NoRent"))),
                                .Foreigner_AFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("Foreigner_AFM")),
                                .WorkAddress_KAD = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddress_KAD")),
                                .Categories = ValueDecryptedOrNot(xmlinfo.GetAttribute("Categories")),
                                .PersonalNumber = ValueDecryptedOrNot(xmlinfo.GetAttribute("PN")),
                                .WorkAddress_DOY = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressDOY")),
                                .WorkAddress_Title = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressTitle")),
                                .WorkAddress_NomikoDescr = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressNomikoDescr")),
                                .WorkAddressFPAActive = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkAddressFPAActive")),
                                .AsfalistikiEnimerotita_LastUpdate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("AsfalistikiEnimerotita_LastUpdate"))),
                                .AsfalistikiEnimerotita_ActiveUpTo = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("AsfalistikiEnimerotita_ActiveUpTo"))),
                                .AsfalistikiEnimerotita_Active = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("AsfalistikiEnimerotita_Active"))),
                                .HomeAddress_KAEK = ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_KAEK")),
                                .HmerominiaThanatou = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("Deathdate"))),
                                .DisabilityStartDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("DisabilityStartDate"))),
                                .DisabilityEndDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("DisabilityEndDate"))),
                                .DisabilityActive = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("DisabilityActive"))),
                                .OPEKA_Stegasi_AitisiNo = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_Stegasi_AitisiNo")),
                                .OPEKA_Stegasi_State = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_Stegasi_State")),
                                .OPEKA_Stegasi_PeriodFrom = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_Stegasi_PeriodFrom"))),
                                .OPEKA_Stegasi_PeriodTo = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_Stegasi_PeriodTo"))),
                                .OPEKA_Stegasi_Money = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_Stegasi_Money")), 0),
                                .OPEKA_Stegasi_InfoDate = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_Stegasi_InfoDate")),
                                .OPEKA_KEA_AitisiNo = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KEA_AitisiNo")),
                                .OPEKA_KEA_State = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KEA_State")),
                                .OPEKA_KEA_PeriodFrom = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KEA_PeriodFrom"))),
                                .OPEKA_KEA_PeriodTo = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KEA_PeriodTo"))),
                                .OPEKA_KEA_Money = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KEA_Money")), 0),
                                .OPEKA_KEA_InFoDate = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KEA_InFoDate")),
                                .OPEKA_KOT_AitisiNo = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KOT_AitisiNo")),
                                .OPEKA_KOT_State = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KOT_State")),
                                .OPEKA_KOT_Date = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KOT_Date"))),
                                .OPEKA_KOT_Category = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KOT_Category")),
                                .OPEKA_KOT_InfoDate = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_KOT_InfoDate")),
                                .WorkGEMI_Number = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkGEMI_Number")),
                                .WorkGEMI_EpimelitirioDesc = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkGEMI_EpimelitirioDesc")),
                                .WorkGEMI_EpimelitirioNumber = ValueDecryptedOrNot(xmlinfo.GetAttribute("WorkGEMI_EpimelitirioNumber")),
                                .HomeAddress_IsSoulmate = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("HomeAddress_IsSoulmate"))),
                                .Work_BossAME = ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_BossAME")),
                                .Work_Unemployed_OAEDDepartment = ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_Unemployed_OAEDDepartment")),
                                .Work_BossStartDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("Work_BossStartDate"))),
                                .IDExpirationDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("IDExpirationDate"))),
                                .AADE_Thermansi_AitisiNo = ValueDecryptedOrNot(xmlinfo.GetAttribute("AADE_Thermansi_AitisiNo")),
                                .AADE_Thermansi_FuelType = ValueDecryptedOrNot(xmlinfo.GetAttribute("AADE_Thermansi_FuelType")),
                                .AADE_Thermansi_State = ValueDecryptedOrNot(xmlinfo.GetAttribute("AADE_Thermansi_State")),
                                .AADE_Thermansi_Period = ValueDecryptedOrNot(xmlinfo.GetAttribute("AADE_Thermansi_Period")),
                                .AADE_Thermansi_Date = ValueDecryptedOrNot(xmlinfo.GetAttribute("AADE_Thermansi_Date")),
                                .AADE_Thermansi_Result = ValueDecryptedOrNot(xmlinfo.GetAttribute("AADE_Thermansi_Result")),
                                .AADE_Thermansi_InfoDate = ValueDecryptedOrNot(xmlinfo.GetAttribute("AADE_Thermansi_InfoDate")),
                                .AMErgodoti = ValueDecryptedOrNot(xmlinfo.GetAttribute("AMErgodoti")),
                                .OPEKA_A21_AitisiNo = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_A21_AitisiNo")),
                                .OPEKA_A21_Date = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_A21_Date")),
                                .OPEKA_A21_MoneyCalculation = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_A21_MoneyCalculation")), 0),
                                .OPEKA_A21_MoneyGotAlready = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_A21_MoneyGotAlready")), 0),
                                .OPEKA_A21_PaymentsCalculationDate = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_A21_PaymentsCalculationDate")),
                                .OPEKA_A21_State = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_A21_State")),
                                .OPEKA_A21_InfoDate = ValueDecryptedOrNot(xmlinfo.GetAttribute("OPEKA_A21_InfoDate"))
                            }
                            ' A self-closing <UserInfo .../> has no children and produces no
                            ' EndElement node. Running the inner loop on it would read on until
                            ' some later </UserInfo> and swallow the elements in between, so the
                            ' client is added straight away here.
                            If xmlinfo.IsEmptyElement Then
                                'δεν έχει εμμεσα
                                UsersInfo.Add(AdUser)
                            Else
                                ' The inner loop reads the client's children until its matching
                                ' </UserInfo>. Elements other than Asfalistiki_Emmesa that appear
                                ' inside it, even CarsInfo or ChildrenInfo, are passed over and
                                ' never reach the outer branches. If the file ends before the end
                                ' tag, the loop stops at end of input and the client is still
                                ' added.
                                Do While (xmlinfo.Read())
                                    If xmlinfo.NodeType = Xml.XmlNodeType.Element Then
                                        ' Each Asfalistiki_Emmesa child becomes one entry attached
                                        ' to the current client, in file order. For example,
                                        ' <UserInfo ...><Asfalistiki_Emmesa
                                        ' .../><Asfalistiki_Emmesa .../></UserInfo> gives that
                                        ' client two list entries.
                                        If xmlinfo.Name = "Asfalistiki_Emmesa" Then
                                            Dim ItIsMade As New DataAsfalistikiIkanotitaEmmesa With {
                                                .Surname = ValueDecryptedOrNot(xmlinfo.GetAttribute("Surname")),
                                                .Firstname = ValueDecryptedOrNot(xmlinfo.GetAttribute("Firstname")),
                                                .BirthDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("BirthDate"))),
                                                .Active = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("Active")))}
                                            ' The list is used through the new DataUsers instance
                                            ' without being created here, so the DataUsers
                                            ' constructor or field initializer must provide it.
                                            AdUser.AsfalistikiEnimerotita_EmmesaList.Add(ItIsMade)
                                        End If
                                    End If
                                    ' Only the end of UserInfo stops the inner loop. Because a
                                    ' child element is self-contained, the first UserInfo end tag
                                    ' seen after the start belongs to the current client.
                                    If xmlinfo.NodeType = Xml.XmlNodeType.EndElement Then
                                        If xmlinfo.Name = "UserInfo" Then Exit Do
                                    End If
                                Loop
                                ' The client is added only after all its children are read, so
                                ' code reading UsersInfo afterwards sees each client's list
                                ' already complete.
                                UsersInfo.Add(AdUser)
                            End If
                        End If
                    End If
                    ' Cars, children, hospitals and heat invoices are top-level elements, not
                    ' nested under UserInfo. Each record points to its client only through an AFM
                    ' value such as AFMOwner or ClientAFM, and that value is not checked against
                    ' UsersInfo here.
                    If xmlinfo.Name = "CarsInfo" Then
                        If xmlinfo.AttributeCount > 0 Then
                            ' Year is kept as the decrypted string with no numeric parsing, so an
                            ' empty or non-numeric year loads as it is.
                            Dim NewCar As New DataCars With {
                                .AFMOwner = ValueDecryptedOrNot(xmlinfo.GetAttribute("AFMOwner")),
                                .Plate = ValueDecryptedOrNot(xmlinfo.GetAttribute("Plate")),
                                .Description = ValueDecryptedOrNot(xmlinfo.GetAttribute("Description")),
                                .Year = ValueDecryptedOrNot(xmlinfo.GetAttribute("Year")),
                                .InsuranceCompany = ValueDecryptedOrNot(xmlinfo.GetAttribute("InsuranceCompany")),
                                .InsuranceEndDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("InsuranceEndDate"))),
                                .Active = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("Active"))),
                                .CarType = ValueDecryptedOrNot(xmlinfo.GetAttribute("CarType")),
                                .CarColor = ValueDecryptedOrNot(xmlinfo.GetAttribute("CarColor"))
                            }
                            ' A car element with no attributes never gets this far, so every added
                            ' car has come from at least one attribute.
                            CarsInfo.Add(NewCar)
                        End If
                    End If
                    ' Children follow the same pattern, with two coded fields: EducationType and
                    ' Gender pass -1 as the second argument, matching the client fields of the
                    ' same names.
                    If xmlinfo.Name = "ChildrenInfo" Then
                        If xmlinfo.AttributeCount > 0 Then
                            Dim NewChild As New DataChildren With {
                                .AFMOwner = ValueDecryptedOrNot(xmlinfo.GetAttribute("AFMOwner")),
                                .Surname = ValueDecryptedOrNot(xmlinfo.GetAttribute("Surname")),
                                .Firstname = ValueDecryptedOrNot(xmlinfo.GetAttribute("Firstname")),
                                .FathersName = ValueDecryptedOrNot(xmlinfo.GetAttribute("FathersName")),
                                .MothersName = ValueDecryptedOrNot(xmlinfo.GetAttribute("MothersName")),
                                .BirthDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("BirthDate"))),
                                .AMKA = ValueDecryptedOrNot(xmlinfo.GetAttribute("AMKA")),
                                .AFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("AFM")),
                                .EducationType = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("EducationType")), -1),
                                .UniversityID = ValueDecryptedOrNot(xmlinfo.GetAttribute("UniversityID")),
                                .IEKRegistrationDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("IEKRegistrationDate"))),
                                .SchoolID = ValueDecryptedOrNot(xmlinfo.GetAttribute("SchoolID")),
                                .SchoolName = ValueDecryptedOrNot(xmlinfo.GetAttribute("SchoolName")),
                                .SchoolClass = ValueDecryptedOrNot(xmlinfo.GetAttribute("SchoolClass")),
                                .SchoolEndDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("SchoolEndDate"))),
                                .Gender = GetIntegerValueOrMinusOne(ValueDecryptedOrNot(xmlinfo.GetAttribute("Gender")), -1),
                                .SchoolYear = ValueDecryptedOrNot(xmlinfo.GetAttribute("SchoolYear"))
                            }
                            ' Several children can share one AFMOwner, and the list keeps them in
                            ' file order.
                            ChildrenInfo.Add(NewChild)
                        End If
                    End If
                    ' Hospital entries hold login details per client AFM.
                    If xmlinfo.Name = "HospitalsInfo" Then
                        If xmlinfo.AttributeCount > 0 Then
                            ' AFM and HospitalName go through ValueDecryptedOrNot, but the UN and
                            ' P attributes are stored exactly as read, like the client service
                            ' codes.
                            Dim NewHosp As New DataHospitals With {
                                .AFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("AFM")),
                                .HospitalName = ValueDecryptedOrNot(xmlinfo.GetAttribute("HospitalName")),
                                .Username = xmlinfo.GetAttribute("UN"),
                                .Password = xmlinfo.GetAttribute("P")
                                }
                            HospitalsInfo.Add(NewHosp)
                        End If
                    End If
                    ' Heat invoices are grouped by Year and ClientAFM values, which stay strings
                    ' and are not parsed.
                    If xmlinfo.Name = "HeatInvoicesInfo" Then
                        If xmlinfo.AttributeCount > 0 Then
                            ' InvoiceMoney and KoinoxristaMoney are parsed with the current
                            ' culture's separators. An empty or non-numeric value reads as 0, so it
                            ' does not end the whole import at that point.
                            Dim invoicemoney As Decimal = 0, koinoxristamoney As Decimal = 0
                            ' Decimal.TryParse leaves the variable at 0 when parsing fails. A
                            ' value written as "12.50" under a culture that uses a comma as the
                            ' decimal separator can therefore load as a different number or as 0,
                            ' with no error.
                            Decimal.TryParse(ValueDecryptedOrNot(xmlinfo.GetAttribute("InvoiceMoney")), invoicemoney)
                            Decimal.TryParse(ValueDecryptedOrNot(xmlinfo.GetAttribute("KoinoxristaMoney")), koinoxristamoney)
                            ' The two amounts already parsed above are placed next to the string
                            ' and date fields, which go through the usual decrypt-then-convert
                            ' steps.
                            Dim AddThis As New DataHeatInvoice With {
                                .Year = ValueDecryptedOrNot(xmlinfo.GetAttribute("Year")),
                                .ClientAFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("ClientAFM")),
                                .InvoiceNumber = ValueDecryptedOrNot(xmlinfo.GetAttribute("InvoiceNumber")),
                                .InvoiceCompany = ValueDecryptedOrNot(xmlinfo.GetAttribute("InvoiceCompany")),
                                .InvoiceAFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("InvoiceAFM")),
                                .InvoiceDate = GetDateValueFromString(ValueDecryptedOrNot(xmlinfo.GetAttribute("InvoiceDate"))),
                                .InvoiceMoney = invoicemoney,
                                .IsKoinoxrista = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("IsKoinoxrista"))),
                                .KoinoxristaInvoice = ValueDecryptedOrNot(xmlinfo.GetAttribute("KoinoxristaInvoice")),
                                .KoinoxristaDiaxeiristisAFM = ValueDecryptedOrNot(xmlinfo.GetAttribute("KoinoxristaDiaxeiristisAFM")),
                                .KoinoxristaMoney = koinoxristamoney,
                                .IsDone = GetBooleanValueOrFalse(ValueDecryptedOrNot(xmlinfo.GetAttribute("IsDone"))),
                                .AttachmentFile = ValueDecryptedOrNot(xmlinfo.GetAttribute("AttachmentFile"))
                                }
                            ' Invoices are appended in file order. Nothing here checks for a
                            ' duplicate InvoiceNumber, so repeated elements give repeated entries.
                            HeatInvoicesInfo.Add(AddThis)
                        End If
                    End If
                End If
            Loop
            ' This runs on every exit, including an exception. The early exit at the access check
            ' closes the reader on its own as well.
            Finally
                ' Closing the reader also releases the data file's handle, so the file can be
                ' rewritten after an import. This includes an import that stopped on an exception.
                xmlinfo.Close()
            End Try
        End If
    End Sub
End Module
