' Helper routines that prepare text for autofill commands, check identifiers and write log lines.
' FormClientInfoReplaced expands bracketed placeholder codes from the fields of ActiveUserInfo and
' runs the stored credentials through DecryptMe. GetPassWithoutSpecialChars escapes characters
' before the text is sent on. IsAutofillExternal returns a Boolean and also sets the module-wide
' TotalExternalSteps, so it must run before that count is read. Dates use a fixed sentinel date to
' mean "empty", and the two logging subs append single lines to files under RealDirectoryPath().
' CheckAFM, CheckAMKA and CheckIBAN each compute a checksum over the characters they keep.
Partial Module MyTaxFriendModule

#Region "Usefull Functions Used to Return Results"

    ''' <summary>
    ''' A string no longer than chars comes back whole, so startindex only matters for longer
    ''' strings; otherwise Substring takes chars characters starting at startindex. Example:
    ''' "abcdef" with chars 3 gives "abc", while "ab" with chars 3 gives "ab". Because chars is a
    ''' Byte, at most 255 characters come back, and the result is typed Object.
    ''' </summary>
    Public Function GetPartOfString(thestring As String, chars As Byte, Optional startindex As Byte = 0) As Object     'We cut the thestring from startindex till chars
        If thestring.Length <= chars Then
            Return thestring
        Else
            Return thestring.Substring(startindex, chars)
        End If
    End Function
    ''' <summary>
    ''' Each character found in the set below is wrapped in braces and every other character is
    ''' copied unchanged, so "a+b(c" becomes "a{+}b{(}c". Braces are themselves in the set, so "{"
    ''' becomes "{{}".
    ''' </summary>
    Public Function GetPassWithoutSpecialChars(thestring As String) As String
        Dim specialchars As String = "+^%~(){}[]" 'We want to replace them with "special code"
        Dim sb As New Text.StringBuilder

        For Each c As Char In thestring
            If specialchars.Contains(c) Then
                sb.Append("{").Append(c).Append("}") 'passwords may interfere with autoit text parse codes
            Else
                sb.Append(c)
            End If
        Next

        Return sb.ToString
    End Function
    Public Function GetStringSameWithMoreOrNot(oldstring As String, newstring As String) As String
        'We receive two strings. In order to apply changes, they must: 1) be the same in beginning 2) one of them contains another, from beginning.

        If oldstring = "" Then
            ' An empty old string always yields the new one, whatever it holds.
            Return newstring
        ElseIf oldstring.Contains(newstring) OrElse newstring.Contains(oldstring) Then 'We return which contains the other, from beginning
            Dim thebiggest As String 'This one is to contain the oldstring if oldstring is bigger than newstring
            ' When the lengths are equal, containment means the two strings are identical, so
            ' picking oldstring changes nothing.
            If oldstring.Length >= newstring.Length Then
                thebiggest = oldstring
            Else
                thebiggest = newstring
            End If
            Return thebiggest
        Else
            ' When neither string contains the other, the new string replaces the old one
            ' outright.
            Return newstring
        End If

    End Function
    ''' <summary>
    ''' Each placeholder is a literal bracketed name, replaced one call after another. The closing
    ''' bracket keeps a short code such as [AFM] from matching inside [AFMSoulmate]. Codes missing
    ''' from the text leave it unchanged.
    ''' </summary>
    Public Function FormClientInfoReplaced(thetext As String) As String
        'We want data of the user currently activated, to replace [] codes, in autofill commands. 
        'Categories are here because when Sequential Autofill is enabled, user may change active user, through categories' changeuser.mcv files.

        'BasicInfo Category
        With ActiveUserInfo
            thetext = thetext.Replace("[AFM]", .AFM)
            thetext = thetext.Replace("[AFMSoulmate]", .AFMSoulmate)
            thetext = thetext.Replace("[AM_DIAS]", .AM_DIAS)
            thetext = thetext.Replace("[AM_IKA]", .AM_IKA)
            thetext = thetext.Replace("[AM_OAEE]", .AM_OAEE)
            thetext = thetext.Replace("[AM_OGA]", .AM_OGA)
            thetext = thetext.Replace("[AMKA]", .AMKA)
            thetext = thetext.Replace("[AMKASoulmate]", .AMKASoulmate)
            ' Credential fields are kept encrypted and are decrypted here, at substitution time;
            ' every other field is inserted as stored.
            thetext = thetext.Replace("[Codes_AADE_Key]", MyTaxFriendModule.DecryptMe(.Codes_AADE_Key))
            thetext = thetext.Replace("[Codes_AADE_Password]", MyTaxFriendModule.DecryptMe(.Codes_AADE_Password))
            thetext = thetext.Replace("[Codes_AADE_Username]", MyTaxFriendModule.DecryptMe(.Codes_AADE_Username))
            thetext = thetext.Replace("[Codes_Dimos_Key]", MyTaxFriendModule.DecryptMe(.Codes_Dimos_Key))
            thetext = thetext.Replace("[Codes_Dimos_Password]", MyTaxFriendModule.DecryptMe(.Codes_Dimos_Password))
            thetext = thetext.Replace("[Codes_Dimos_Username]", MyTaxFriendModule.DecryptMe(.Codes_Dimos_Username))
            thetext = thetext.Replace("[Codes_EOPYY_Key]", MyTaxFriendModule.DecryptMe(.Codes_EOPYY_Key))
            thetext = thetext.Replace("[Codes_EOPYY_Password]", MyTaxFriendModule.DecryptMe(.Codes_EOPYY_Password))
            thetext = thetext.Replace("[Codes_EOPYY_Username]", MyTaxFriendModule.DecryptMe(.Codes_EOPYY_Username))
            thetext = thetext.Replace("[Codes_Epimelitirio_Key]", MyTaxFriendModule.DecryptMe(.Codes_Epimelitirio_Key))
            thetext = thetext.Replace("[Codes_Epimelitirio_Password]", MyTaxFriendModule.DecryptMe(.Codes_Epimelitirio_Password))
            thetext = thetext.Replace("[Codes_Epimelitirio_Username]", MyTaxFriendModule.DecryptMe(.Codes_Epimelitirio_Username))
            thetext = thetext.Replace("[Codes_Ermis_Key]", MyTaxFriendModule.DecryptMe(.Codes_Ermis_Key))
            thetext = thetext.Replace("[Codes_Ermis_Password]", MyTaxFriendModule.DecryptMe(.Codes_Ermis_Password))
            thetext = thetext.Replace("[Codes_Ermis_Username]", MyTaxFriendModule.DecryptMe(.Codes_Ermis_Username))
            thetext = thetext.Replace("[Codes_GEMI_Key]", MyTaxFriendModule.DecryptMe(.Codes_GEMI_Key))
            thetext = thetext.Replace("[Codes_GEMI_Password]", MyTaxFriendModule.DecryptMe(.Codes_GEMI_Password))
            thetext = thetext.Replace("[Codes_GEMI_Username]", MyTaxFriendModule.DecryptMe(.Codes_GEMI_Username))
            thetext = thetext.Replace("[Codes_IKA_Key]", MyTaxFriendModule.DecryptMe(.Codes_IKA_Key))
            thetext = thetext.Replace("[Codes_IKA_Password]", MyTaxFriendModule.DecryptMe(.Codes_IKA_Password))
            thetext = thetext.Replace("[Codes_IKA_Username]", MyTaxFriendModule.DecryptMe(.Codes_IKA_Username))
            thetext = thetext.Replace("[Codes_KEAO_Key]", MyTaxFriendModule.DecryptMe(.Codes_KEAO_Key))
            thetext = thetext.Replace("[Codes_KEAO_Key2]", MyTaxFriendModule.DecryptMe(.Codes_KEAO_Key2))
            thetext = thetext.Replace("[Codes_KEAO_Password]", MyTaxFriendModule.DecryptMe(.Codes_KEAO_Password))
            thetext = thetext.Replace("[Codes_KEAO_Password2]", MyTaxFriendModule.DecryptMe(.Codes_KEAO_Password2))
            thetext = thetext.Replace("[Codes_KEAO_Tameio]", MyTaxFriendModule.DecryptMe(.Codes_KEAO_Tameio))
            thetext = thetext.Replace("[Codes_KEAO_Tameio2]", MyTaxFriendModule.DecryptMe(.Codes_KEAO_Tameio2))
            thetext = thetext.Replace("[Codes_KEAO_Username]", MyTaxFriendModule.DecryptMe(.Codes_KEAO_Username))
            thetext = thetext.Replace("[Codes_KEAO_Username2]", MyTaxFriendModule.DecryptMe(.Codes_KEAO_Username2))
            thetext = thetext.Replace("[Codes_OAED_Key]", MyTaxFriendModule.DecryptMe(.Codes_OAED_Key))
            thetext = thetext.Replace("[Codes_OAED_Password]", MyTaxFriendModule.DecryptMe(.Codes_OAED_Password))
            thetext = thetext.Replace("[Codes_OAED_Username]", MyTaxFriendModule.DecryptMe(.Codes_OAED_Username))
            thetext = thetext.Replace("[Codes_OAEE_Key]", MyTaxFriendModule.DecryptMe(.Codes_OAEE_Key))
            thetext = thetext.Replace("[Codes_OAEE_Password]", MyTaxFriendModule.DecryptMe(.Codes_OAEE_Password))
            thetext = thetext.Replace("[Codes_OAEE_Username]", MyTaxFriendModule.DecryptMe(.Codes_OAEE_Username))
            thetext = thetext.Replace("[Codes_timologio_Key]", MyTaxFriendModule.DecryptMe(.Codes_timologio_Key))
            thetext = thetext.Replace("[Codes_timologio_Username]", MyTaxFriendModule.DecryptMe(.Codes_timologio_Username))
            thetext = thetext.Replace("[DOY]", .DOY)
            thetext = thetext.Replace("[HomeAddress_ElectricityNumber]", .HomeAddress_ElectricityNumber)
            thetext = thetext.Replace("[Email]", .Email)
            thetext = thetext.Replace("[Eponimo]", .Eponimo)
            thetext = thetext.Replace("[EponimoMiteras]", .EponimoMiteras)
            thetext = thetext.Replace("[EponimoPatera]", .EponimoPatera)
            thetext = thetext.Replace("[EponimoSoulmate]", .EponimoSoulmate)
            thetext = thetext.Replace("[Foreigner_City]", .Foreigner_City)
            thetext = thetext.Replace("[Foreigner_Country]", .Foreigner_Country)
            ' Date fields go through ToShortDateString, so their form follows the current
            ' culture's short date pattern.
            thetext = thetext.Replace("[HmerominiaGennisis]", .HmerominiaGennisis.ToShortDateString)
            thetext = thetext.Replace("[HomeAddress_Area]", .HomeAddress_Area)
            thetext = thetext.Replace("[HomeAddress_City]", .HomeAddress_City)
            thetext = thetext.Replace("[HomeAddress_Number]", .HomeAddress_Number)
            thetext = thetext.Replace("[HomeAddress_Street]", .HomeAddress_Street)
            thetext = thetext.Replace("[HomeAddress_Telephone]", .HomeAddress_Telephone)
            thetext = thetext.Replace("[HomeAddress_TK]", .HomeAddress_TK)
            thetext = thetext.Replace("[IBAN]", .IBAN)
            thetext = thetext.Replace("[IDIssueDate]", .IDIssueDate)
            thetext = thetext.Replace("[IDIssueService]", .IDIssueService)
            thetext = thetext.Replace("[IDNumber]", .IDNumber)
            thetext = thetext.Replace("[IDType]", .IDType)
            thetext = thetext.Replace("[MobilePhone]", .MobilePhone)
            thetext = thetext.Replace("[Onoma]", .Onoma)
            thetext = thetext.Replace("[OnomaMiteras]", .OnomaMiteras)
            thetext = thetext.Replace("[OnomaPatera]", .OnomaPatera)
            thetext = thetext.Replace("[OnomaSoulmate]", .OnomaSoulmate)
            thetext = thetext.Replace("[ToposGennisis]", .ToposGennisis)
            thetext = thetext.Replace("[WorkAddress_Area]", .WorkAddress_Area)
            thetext = thetext.Replace("[WorkAddress_City]", .WorkAddress_City)
            thetext = thetext.Replace("[WorkAddress_Number]", .WorkAddress_Number)
            thetext = thetext.Replace("[WorkAddress_Profession]", .WorkAddress_Profession)
            thetext = thetext.Replace("[WorkAddress_StartDate]", .WorkAddress_StartDate.ToShortDateString)
            thetext = thetext.Replace("[WorkAddress_Street]", .WorkAddress_Street)
            thetext = thetext.Replace("[WorkAddress_Telephone]", .WorkAddress_Telephone)
            thetext = thetext.Replace("[WorkAddress_TK]", .WorkAddress_TK)
            thetext = thetext.Replace("[OAED_Number]", .OAED_Number)
            ' A unit suffix is added by concatenation, so a level of 67 becomes "67%". The same
            ' pattern adds " τμ" and " €" further down.
            thetext = thetext.Replace("[DisabilityLevel]", .DisabilityLevel & "%")
            ' Gender, FamilyStatus and EducationType hold indexes into GenderList,
            ' FamilyStatusList and EducationTypeList. A value of -1 marks no choice, and the
            ' placeholder is then removed instead of being left in the text.
            If .Gender > -1 Then thetext = thetext.Replace("[Gender]", GenderList(.Gender)) Else thetext = thetext.Replace("[Gender]", "")
            thetext = thetext.Replace("[WorkAddress_EndDate]", .WorkAddress_EndDate.ToShortDateString)
            If .FamilyStatus > -1 Then thetext = thetext.Replace("[FamilyStatus]", FamilyStatusList(.FamilyStatus)) Else thetext = thetext.Replace("[FamilyStatus]", "")
            If .EducationType > -1 Then thetext = thetext.Replace("[EducationType]", EducationTypeList(.EducationType)) Else thetext = thetext.Replace("[EducationType]", "")
            thetext = thetext.Replace("[CarLicenceEndDate]", .CarLicenceEndDate.ToShortDateString)
            thetext = thetext.Replace("[Passport_Number]", .Passport_Number)
            thetext = thetext.Replace("[Passport_IssueDate]", .Passport_IssueDate.ToShortDateString)
            thetext = thetext.Replace("[Passport_ExpirationDate]", .Passport_ExpirationDate.ToShortDateString)
            thetext = thetext.Replace("[ResidencePermit_Number]", .ResidencePermit_Number)
            thetext = thetext.Replace("[ResidencePermit_IssueDate]", .ResidencePermit_IssueDate.ToShortDateString)
            thetext = thetext.Replace("[ResidencePermit_ExpirationDate]", .ResidencePermit_ExpirationDate.ToShortDateString)
            thetext = thetext.Replace("[Nationality]", .Nationality)

            'HomeAddress Category
            thetext = thetext.Replace("[HomeAddress_ElectricityNumber]", .HomeAddress_ElectricityNumber)
            thetext = thetext.Replace("[HomeAddress_Size]", .HomeAddress_Size & " τμ")
            thetext = thetext.Replace("[HomeAddress_ATAK]", .HomeAddress_ATAK)
            thetext = thetext.Replace("[HomeAddress_ContractNumber]", .HomeAddress_ContractNumber)
            thetext = thetext.Replace("[HomeAddress_ContractExpirationDate]", .HomeAddress_ContractExpirationDate.ToShortDateString)

            thetext = thetext.Replace("[Notes]", .Notes)

            'Class_PersonName
            thetext = thetext.Replace("[PersonalNumber]", .PersonalNumber)
            thetext = thetext.Replace("[HmerominiaThanatou]", .HmerominiaThanatou.ToShortDateString)

            thetext = thetext.Replace("[WorkAddress_DOY]", .WorkAddress_DOY)
            thetext = thetext.Replace("[WorkAddress_Title]", .WorkAddress_Title)
            thetext = thetext.Replace("[WorkAddress_NomikoDescr]", .WorkAddress_NomikoDescr)
            thetext = thetext.Replace("[HomeAddress_KAEK]", .HomeAddress_KAEK)
            thetext = thetext.Replace("[DisabilityStartDate]", .DisabilityStartDate.ToShortDateString)
            thetext = thetext.Replace("[DisabilityEndDate]", .DisabilityEndDate.ToShortDateString)

            thetext = thetext.Replace("[OPEKA_Stegasi_AitisiNo]", .OPEKA_Stegasi_AitisiNo)
            thetext = thetext.Replace("[OPEKA_Stegasi_State]", .OPEKA_Stegasi_State)
            thetext = thetext.Replace("[OPEKA_Stegasi_PeriodFrom]", .OPEKA_Stegasi_PeriodFrom.ToShortDateString)
            thetext = thetext.Replace("[OPEKA_Stegasi_PeriodTo]", .OPEKA_Stegasi_PeriodTo.ToShortDateString)
            thetext = thetext.Replace("[OPEKA_Stegasi_Money]", .OPEKA_Stegasi_Money & " €")

            thetext = thetext.Replace("[OPEKA_KEA_AitisiNo]", .OPEKA_KEA_AitisiNo)
            thetext = thetext.Replace("[OPEKA_KEA_State]", .OPEKA_KEA_State)
            thetext = thetext.Replace("[OPEKA_KEA_PeriodFrom]", .OPEKA_KEA_PeriodFrom.ToShortDateString)
            thetext = thetext.Replace("[OPEKA_KEA_PeriodTo]", .OPEKA_KEA_PeriodTo.ToShortDateString)
            thetext = thetext.Replace("[OPEKA_KEA_Money]", .OPEKA_KEA_Money & " €")

            thetext = thetext.Replace("[OPEKA_KOT_AitisiNo]", .OPEKA_KOT_AitisiNo)
            thetext = thetext.Replace("[OPEKA_KOT_State]", .OPEKA_KOT_State)
            thetext = thetext.Replace("[OPEKA_KOT_Date]", .OPEKA_KOT_Date.ToShortDateString)
            thetext = thetext.Replace("[OPEKA_KOT_Category]", .OPEKA_KOT_Category)

            thetext = thetext.Replace("[WorkGEMI_Number]", .WorkGEMI_Number)
            thetext = thetext.Replace("[WorkGEMI_EpimelitirioDesc]", .WorkGEMI_EpimelitirioDesc)
            thetext = thetext.Replace("[WorkGEMI_EpimelitirioNumber]", .WorkGEMI_EpimelitirioNumber)
            thetext = thetext.Replace("[Work_BossAME]", .Work_BossAME)
            thetext = thetext.Replace("[Work_Unemployed_OAEDDepartment]", .Work_Unemployed_OAEDDepartment)
            thetext = thetext.Replace("[Work_BossStartDate]", .Work_BossStartDate.ToShortDateString)
            thetext = thetext.Replace("[IDExpirationDate]", .IDExpirationDate.ToShortDateString)

            thetext = thetext.Replace("[AADE_Thermansi_AitisiNo]", .AADE_Thermansi_AitisiNo)
            thetext = thetext.Replace("[AADE_Thermansi_FuelType]", .AADE_Thermansi_FuelType)
            thetext = thetext.Replace("[AADE_Thermansi_State]", .AADE_Thermansi_State)
            thetext = thetext.Replace("[AADE_Thermansi_Period]", .AADE_Thermansi_Period)
            thetext = thetext.Replace("[AADE_Thermansi_Date]", .AADE_Thermansi_Date)
            thetext = thetext.Replace("[AADE_Thermansi_Result]", .AADE_Thermansi_Result)
            thetext = thetext.Replace("[AMErgodoti]", .AMErgodoti)

            thetext = thetext.Replace("[OPEKA_A21_AitisiNo]", .OPEKA_A21_AitisiNo)
            thetext = thetext.Replace("[OPEKA_A21_Date]", .OPEKA_A21_Date)
            thetext = thetext.Replace("[OPEKA_A21_PaymentsCalculationDate]", .OPEKA_A21_PaymentsCalculationDate)
            thetext = thetext.Replace("[OPEKA_A21_State]", .OPEKA_A21_State)
            ' Money values are concatenated with " €" as they stand, so their number format is
            ' whatever the default string conversion gives.
            thetext = thetext.Replace("[OPEKA_A21_MoneyCalculation]", .OPEKA_A21_MoneyCalculation & " €")
            thetext = thetext.Replace("[OPEKA_A21_MoneyGotAlready]", .OPEKA_A21_MoneyGotAlready & " €")
        End With

        ' The text comes back with every code listed above substituted; any other bracketed text
        ' stays as written.
        Return thetext
    End Function

    ''' <summary>
    ''' Besides returning a Boolean, this sets the module-level TotalExternalSteps to the number of
    ''' actions for the matched tag. On False that count is left untouched, so a caller can rely on
    ''' it only after a True result. Tags are compared exactly and case-sensitively.
    ''' </summary>
    Public Function IsAutofillExternal(servicetag As String) As Boolean
        'We create a function to check if code is to custom-made autofill, who is affecting external to the physical-purpose site, processor

        Select Case servicetag
            Case "GovGR_Eksousiodotisi"
                TotalExternalSteps = 3 'This autofill has 3 actions
                Return True
            Case "GovGR_YD"
                TotalExternalSteps = 3 'This autofill has 3 actions
                Return True
            Case "GovGR_OikogeneiakiKatastasi"
                TotalExternalSteps = 1 'This autofill has 1 action
                Return True
            Case "GovGR_Eggyterwn"
                TotalExternalSteps = 1 'This autofill has 1 action
                Return True
            Case "GovGR_ProswriniAdeiaOdigisis"
                TotalExternalSteps = 1 'This autofill has 1 action
                Return True
            Case "GovGR_Vault"
                TotalExternalSteps = 1 'This autofill has 1 action
                Return True
            Case "EFKA_EnimerotikoSyntaksis"
                TotalExternalSteps = 2 'This autofill has 2 action
                Return True
            Case "Taxisnet_VevaiwsiTK"
                TotalExternalSteps = 1 'This autofill has 1 action
                Return True
            Case "EOPYY_PrwtovathmiaYgeia"
                TotalExternalSteps = 2 'This autofill has 2 action
                Return True
            Case "Taxisnet_TeliKukloforiasMe"
                TotalExternalSteps = 1 'This autofill has 1 action
                Return True
            Case "Taxisnet_TeliKukloforiasXwris"
                TotalExternalSteps = 1 'This autofill has 1 action
                Return True
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' The categories string is "|"-separated. An empty category means no filter and returns True,
    ''' even when both arguments are empty. An empty categories string with a category returns
    ''' False.
    ''' </summary>
    Public Function IsCategoryExistsInUserCategoriesString(thestring As String, thecategory As String) As Boolean
        If thestring = "" And thecategory <> "" Then 'User has no categories so there is no category selected. Return False.
            Return False
        ElseIf thecategory = "" Then 'If User has not selected a category to filter view, but thestring contains a category, it means so, return True
            Return True
        Else
            ' Each entry is compared whole, so "Work|Family" matches "family" but not "Fam".
            Dim thecategories() As String = thestring.Split("|")
            If thecategories.Length = 0 Then
                Return False
            Else
                For n = 0 To thecategories.Length - 1
                    ' LCase on both sides makes the comparison case-insensitive.
                    If LCase(thecategories(n)) = LCase(thecategory) Then
                        Return True
                    End If
                Next
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' The name is passed without an extension: "x" checks for services\x.mco under
    ''' RealDirectoryPath().
    ''' </summary>
    Public Function IsCommandsFileExists(thefile As String) As Boolean
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\services\" & thefile & ".mco") Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Walks the three standard uninstall registry locations for the machine (native and 32-bit)
    ''' and the current user. It returns True as soon as any entry's DisplayName contains the
    ''' searched text.
    ''' </summary>
    Public Function IsChromeInstalled() As Boolean
        Dim uninstallKeys As String() = New String() {"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall",
                                                  "HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\Microsoft\Windows\CurrentVersion\Uninstall",
                                                  "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Uninstall"}

        For Each regKey As String In uninstallKeys
            Dim hive As Microsoft.Win32.RegistryHive = Microsoft.Win32.RegistryHive.LocalMachine
            ' The hive is chosen from the path prefix; anything not under the current user is read
            ' from the local machine.
            If regKey.StartsWith("HKEY_CURRENT_USER\") Then hive = Microsoft.Win32.RegistryHive.CurrentUser
            ' Forcing the 64-bit view stops registry redirection, so both the native path and the
            ' WOW6432Node path are read exactly as written.
            Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(hive, Microsoft.Win32.RegistryView.Registry64)
            ' OpenSubKey needs a path relative to the hive, so the hive prefix is stripped first.
            Dim rk2 As Microsoft.Win32.RegistryKey = rk.OpenSubKey(regKey.Replace("HKEY_LOCAL_MACHINE\", "").Replace("HKEY_CURRENT_USER\", ""))

            ' A missing uninstall key is skipped after its base key is closed.
            If (rk2 Is Nothing) Then
                rk.Close()
                Continue For
            End If

            For Each skName As String In rk2.GetSubKeyNames()
                Dim sk As Microsoft.Win32.RegistryKey = rk2.OpenSubKey(skName)
                ' The "" default means an entry without DisplayName is compared as empty and never
                ' matches.
                Dim appName As String = CStr(sk.GetValue("DisplayName", ""))
                sk.Close()

                ' The match is a case-sensitive substring test. Both keys are closed before the
                ' early return.
                If appName.Contains("Google Chrome") Then
                    rk2.Close()
                    rk.Close()
                    Return True
                End If
            Next
            rk2.Close()
            rk.Close()
        Next

        ' Reached only after all three locations were scanned without a match.
        Return False
    End Function

#End Region

    Public Function GetDateString(thedate As Date, part As String) As String
        ' The sentinel date means "no date" and gives "" for every part.
        If thedate = #1/1/1900# Then
            Return ""
        End If

        ' "y" gives four digits, and "m" and "d" give two, so month 3 gives "03". Any other part,
        ' including "", returns the full day/month/year string.
        Select Case part
            Case "y"
                Return thedate.Year.ToString("0000")
            Case "m"
                Return thedate.Month.ToString("00")
            Case "d"
                Return thedate.Day.ToString("00")
            Case Else
                ' In a custom format "/" is the culture's date separator, so another culture may
                ' print a different character. CDate on a Date leaves the value as is.
                Return CDate(thedate).ToString("dd/MM/yyyy").Trim
        End Select
    End Function

    ''' <summary>
    ''' Expects "month/year" text. A missing "/" makes parts(1) fail, non-numeric parts make
    ''' Integer.Parse throw, and a month outside 1–12 makes the Date constructor throw.
    ''' </summary>
    Public Function ConvertMonthYearToFullDate(inputText As String, returnLastDay As Boolean) As Date
        Dim parts = inputText.Split("/"c)
        Dim month = Integer.Parse(parts(0))
        Dim year = Integer.Parse(parts(1))
        Dim d As Date = New Date(year, month, 1)

        ' Return the last day of the month
        If returnLastDay Then
            ' Going to the first of the next month and back one day gives the last day without a
            ' month-length table. Month 2 gives 28 or 29 depending on the year, and month 12 rolls
            ' into January and back to day 31.
            Return d.AddMonths(1).AddDays(-1)
        Else
            Return d
        End If

    End Function

    Public Function CreateDateID() As String
        ' A 14-digit local timestamp down to the second, which sorts correctly as text; two calls
        ' within the same second return the same ID.
        Return DateTime.Now.ToString("yyyyMMddHHmmss")
    End Function

    Public Sub AddtoLogFile(linetoadd As String)
        ' The "s" format is yyyy-MM-ddTHH:mm:ss, so the log lines sort chronologically as text.
        linetoadd = DateTime.Now.ToString("s") & " " & linetoadd
        ' The file name is joined to RealDirectoryPath() with no separator added here.
        Dim path As String = MyTaxFriendModule.RealDirectoryPath() & "log.mtf"
        Dim sw As IO.StreamWriter
        ' Both branches write, flush and close in the same way; only how the writer is opened
        ' differs, creating the file on first use.
        If Not IO.File.Exists(path) Then
            sw = IO.File.CreateText(path)
            sw.WriteLine(linetoadd)
            sw.Flush()
            sw.Close()
        Else
            sw = IO.File.AppendText(path)
            sw.WriteLine(linetoadd)
            sw.Flush()
            sw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Appends a change-log line to services\0.mco that records a service being added, changed or
    ''' deleted. The header number is "5." plus CommandsSettings_PackageVersion + 1 padded to three
    ''' digits, so a version of 19 gives "[5.020] ".
    ''' </summary>
    Public Sub AddtoServicesLogFile(servicecategory As String, servicename As String, type As Byte)
        If servicecategory = "" Or servicename = "" Or type = -1 Then Exit Sub 'We want these info.

        'For example: "[5.020] Μεταβολή: ΕΟΦ / Προσθήκη Μεσάζοντα Παρόχου"

        Dim linetowrite As String = "[5." & (CommandsSettings_PackageVersion + 1).ToString("D3") & "] "
        ' Type values 1, 2 and 0 select the three labels. Any other value leaves the line
        ' unlabelled, e.g. "[5.020] cat / name".
        Select Case type
            Case 1
                linetowrite &= "Προσθήκη: "
            Case 2
                linetowrite &= "Μεταβολή: "
            Case 0
                linetowrite &= "Διαγραφή: "
        End Select
        linetowrite &= servicecategory & " / " & servicename

        ' Unlike IsCommandsFileExists, no leading backslash is added before "services\".
        Dim path As String = MyTaxFriendModule.RealDirectoryPath() & "services\" & "0.mco" '0 because we want to read it first
        Dim sw As IO.StreamWriter
        If Not IO.File.Exists(path) Then
            sw = IO.File.CreateText(path)
            sw.WriteLine(linetowrite)
            sw.Flush()
            sw.Close()
        Else
            sw = IO.File.AppendText(path)
            sw.WriteLine(linetowrite)
            sw.Flush()
            sw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Accepts only nine characters whose Val is non-zero, which rules out "000000000". The first
    ''' eight digits are weighted by powers of two, from 256 for the first down to 2 for the eighth.
    ''' The sum mod 11, then mod 10, must equal the ninth digit.
    ''' </summary>
    Public Function CheckAFM(VatNo As String) As Boolean
        Dim WorkNo As String
        Dim Nota As Integer
        Dim Res As Object

        Try
            ' Starting at False means both the length check and any exception fall through to a
            ' False result.
            CheckAFM = False

            If Len(VatNo) = 9 And Not Val(VatNo) = 0 Then
                WorkNo = LTrim(Str(Val(VatNo)))

                Res = 0
                For Nota = 8 To 1 Step -1
                    ' Worked example "123456789": 256+256+192+128+80+48+28+16 = 1004; 1004 mod 11
                    ' = 3, which does not equal 9, so the result is False. Res is Object and ^
                    ' yields Double, so this sum is late-bound Double arithmetic.
                    Res = Res + Val(Mid(VatNo, Nota, 1)) * 2 ^ (9 - Nota)
                Next

                If ((Res Mod 11) Mod 10 = Val(Right(VatNo, 1))) Then
                    CheckAFM = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Function

    Public Function CheckAMKA(AMKANo As String) As Boolean
        Dim I As Integer, digit As Integer, sum As Integer, step2 As Boolean
        Dim m_Tmp As String, m_inspect As String
        Dim l_AMKA As Integer

        ' Only numeric characters are kept, so spaces or dashes between digits are ignored before
        ' the length test.
        l_AMKA = Len(AMKANo)
        For I = 1 To l_AMKA
            m_inspect = Mid(AMKANo, I, 1)
            If IsNumeric(m_inspect) Then
                m_Tmp = m_Tmp & m_inspect
            End If
        Next I

        ' Exactly 11 digits must remain after filtering; any other count fails at once.
        If Len(m_Tmp) <> 11 Then
            Return False
        Else
            ' Luhn-style check: digits in odd positions count as they are, and digits in even
            ' positions are doubled and reduced by 9 when above 9. For example, 7 in the second
            ' position counts as 14 − 9 = 5. The total must be a multiple of 10.
            For I = 1 To Len(m_Tmp)
                digit = CInt(Mid(m_Tmp, I, 1))

                If step2 Then
                    digit = digit * 2
                    If digit > 9 Then digit = digit - 9
                End If

                sum = sum + digit
                step2 = Not step2
            Next

            Return sum Mod 10 = 0
        End If
    End Function

    Public Function CheckIBAN(IBAN As String) As Boolean
        Dim sIBAN_rs As String

        Dim pos As Integer, IBAN_length As Integer
        Dim m As Long
        Dim m_next_char As String

        'Remove any spaces
        IBAN = UCase(Replace(IBAN, " ", ""))

        ' GetIbanLen turns the two-letter country prefix into the expected length, and 0 is
        ' treated as an unknown country.
        IBAN_length = GetIbanLen(Left(IBAN, 2))

        'Is the country code known?
        If IBAN_length = 0 Then
            Return False
        End If

        sIBAN_rs = ""
        For pos = 1 To Len(IBAN)
            m_next_char = Mid(IBAN, pos, 1)
            ' Keeps digits and the capitals A–Z (codes 65–90). Since UCase ran first, lowercase
            ' letters survive, while dashes and other symbols are dropped before the length check.
            If IsNumeric(m_next_char) Or (Asc(m_next_char) > 64 And Asc(m_next_char) < 91) Then
                sIBAN_rs = sIBAN_rs & m_next_char
            End If
        Next

        'Does the string length match the country code length?
        If Len(sIBAN_rs) <> IBAN_length Then
            ' A length that differs from the country's expected length fails before any
            ' arithmetic.
            CheckIBAN = False
            Exit Function
        End If

        'Reformat the IBAN
        IBAN = Mid(sIBAN_rs, 5) & Left(sIBAN_rs, 4)

        sIBAN_rs = vbNullString

        ' The first four characters (country code and check digits) have been moved to the end.
        ' Each letter now becomes its two-digit value, Asc minus 55, from A=10 to Z=35, so "GR"
        ' becomes "1627".
        For pos = 1 To Len(IBAN)
            If IsNumeric(Mid(IBAN, pos, 1)) Then
                sIBAN_rs = sIBAN_rs & Mid(IBAN, pos, 1)
            Else
                sIBAN_rs = sIBAN_rs & (Asc(Mid(IBAN, pos, 1)) - 55)
            End If
        Next pos

        'Find the modulo 97
        While Len(sIBAN_rs) <> 0
            ' The digit string is too long for any integer type, so it is reduced piece by piece.
            ' The previous remainder (at most two digits) is put in front of the next seven
            ' digits, which keeps each value within nine digits for CLng. For example, remainder
            ' 45 and chunk "1234567" give 451234567 mod 97.
            m = CLng(m & Mid(sIBAN_rs, 1, 7)) Mod 97
            sIBAN_rs = Mid(sIBAN_rs, 8)
        End While

        ' A correct IBAN leaves a remainder of exactly 1 after the rearrangement and letter
        ' conversion.
        Return m = 1

    End Function

End Module
