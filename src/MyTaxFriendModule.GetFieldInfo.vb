' Turns a field key into the text shown for that field. Most keys read a property of a DataUsers
' record. Car and child keys instead read the module's shared CarsInfo and ChildrenInfo lists, at
' the positions held in ActiveCarIndex and ActiveChildIndex. Most keys copy a property as is. Date
' keys go through GetDateString with a selector, flags become a single space or an empty string,
' and Codes_ keys go through DecryptMe. This function reads the active car or child index but
' never sets it, so that index must be chosen before car or child keys are asked for.
Partial Module MyTaxFriendModule

    ''' <summary>
    ''' thefield picks the value, and theuser supplies it for every key except the Car_ and Child_
    ''' ones, which ignore it. The result is the field text; the key itself when nothing matches; or
    ''' Nothing when a car or child key is asked for with no active entry.
    ''' </summary>
    Public Function GetFieldInfo(ByVal thefield As String, theuser As DataUsers) As String
        ' Each key is matched as a whole string under the project's Option Compare setting. Under
        ' the default binary comparison, "afm" would miss the "AFM" case and come back as "afm"
        ' through Case Else. The first matching case runs and there is no fall-through between
        ' cases.
        Select Case thefield
            ' Plain keys return the property directly, so an empty or Nothing property comes back
            ' as it is with no substitution.
            Case "AFM" : Return theuser.AFM
            Case "Eponimo" : Return theuser.Eponimo
            Case "Onoma" : Return theuser.Onoma
            Case "EponimoPatera" : Return theuser.EponimoPatera
            Case "OnomaPatera" : Return theuser.OnomaPatera
            Case "EponimoMiteras" : Return theuser.EponimoMiteras
            Case "OnomaMiteras" : Return theuser.OnomaMiteras
            ' Date fields come in groups that share one property. The bare key passes "all" and
            ' the _Day, _Month and _Year keys pass "d", "m" and "y". All four read the same stored
            ' date and differ only in the selector GetDateString receives.
            Case "HmerominiaGennisis" : Return GetDateString(theuser.HmerominiaGennisis, "all")
            Case "HmerominiaGennisis_Day" : Return GetDateString(theuser.HmerominiaGennisis, "d")
            Case "HmerominiaGennisis_Month" : Return GetDateString(theuser.HmerominiaGennisis, "m")
            Case "HmerominiaGennisis_Year" : Return GetDateString(theuser.HmerominiaGennisis, "y")
            Case "ToposGennisis" : Return theuser.ToposGennisis
            Case "IDType" : Return theuser.IDType
            Case "IDNumber" : Return theuser.IDNumber
            ' Only the "all" selector is offered for this date, so a key such as "IDIssueDate_Day"
            ' has no case and returns the text "IDIssueDate_Day" itself.
            Case "IDIssueDate" : Return GetDateString(theuser.IDIssueDate, "all")
            Case "IDIssueService" : Return theuser.IDIssueService
            Case "DOY" : Return theuser.DOY
            Case "AFMSoulmate" : Return theuser.AFMSoulmate
            Case "AMKASoulmate" : Return theuser.AMKASoulmate
            Case "EponimoSoulmate" : Return theuser.EponimoSoulmate
            Case "OnomaSoulmate" : Return theuser.OnomaSoulmate
            Case "AMKA" : Return theuser.AMKA
            Case "AM_OAEE" : Return theuser.AM_OAEE
            Case "AM_IKA" : Return theuser.AM_IKA
            Case "AM_DIAS" : Return theuser.AM_DIAS
            Case "AM_OGA" : Return theuser.AM_OGA

            Case "HomeAddress_Street" : Return theuser.HomeAddress_Street
            Case "HomeAddress_Number" : Return theuser.HomeAddress_Number
            Case "HomeAddress_Area" : Return theuser.HomeAddress_Area
            Case "HomeAddress_TK" : Return theuser.HomeAddress_TK
            Case "HomeAddress_City" : Return theuser.HomeAddress_City
            Case "HomeAddress_Telephone" : Return theuser.HomeAddress_Telephone
            ' A True flag maps to a single space and False to an empty string, so the two states
            ' differ only by whether the result is empty. Trimming the value would make a set flag
            ' look unset.
            Case "IsForeigner" : Return If(theuser.IsForeigner, " ", "")
            Case "Foreigner_City" : Return theuser.Foreigner_City
            Case "Foreigner_Country" : Return theuser.Foreigner_Country

            Case "WorkAddress_Street" : Return theuser.WorkAddress_Street
            Case "WorkAddress_Number" : Return theuser.WorkAddress_Number
            Case "WorkAddress_Area" : Return theuser.WorkAddress_Area
            Case "WorkAddress_TK" : Return theuser.WorkAddress_TK
            Case "WorkAddress_City" : Return theuser.WorkAddress_City
            Case "WorkAddress_Telephone" : Return theuser.WorkAddress_Telephone

            Case "WorkAddress_Profession" : Return theuser.WorkAddress_Profession
            Case "WorkAddress_StartDate" : Return GetDateString(theuser.WorkAddress_StartDate, "all")
            Case "Email" : Return theuser.Email
            Case "MobilePhone" : Return theuser.MobilePhone
            Case "IBAN" : Return theuser.IBAN
            ' Replace removes every "GR" in the string, not only a leading one, and is
            ' case-sensitive: "GR12 3456" gives "12 3456", while "gr12" is left alone. The call is
            ' made on the IBAN value itself, so IBAN has to be a string here, not Nothing, unlike
            ' the plain IBAN key above.
            Case "IBAN_NOGR" : Return theuser.IBAN.Replace("GR", "")
            Case "Notes" : Return theuser.Notes
            Case "OAED_Number" : Return theuser.OAED_Number
            ' DisabilityLevel goes through ToString before returning, so its text form is whatever
            ' that conversion produces.
            Case "DisabilityLevel" : Return theuser.DisabilityLevel.ToString
            Case "WorkAddress_EndDate" : Return GetDateString(theuser.WorkAddress_EndDate, "all")
            Case "WorkAddress_EndDate_Day" : Return GetDateString(theuser.WorkAddress_EndDate, "d")
            Case "WorkAddress_EndDate_Month" : Return GetDateString(theuser.WorkAddress_EndDate, "m")
            Case "WorkAddress_EndDate_Year" : Return GetDateString(theuser.WorkAddress_EndDate, "y")

            Case "CarLicenceEndDate" : Return GetDateString(theuser.CarLicenceEndDate, "all")
            Case "CarLicenceEndDate_Day" : Return GetDateString(theuser.CarLicenceEndDate, "d")
            Case "CarLicenceEndDate_Month" : Return GetDateString(theuser.CarLicenceEndDate, "m")
            Case "CarLicenceEndDate_Year" : Return GetDateString(theuser.CarLicenceEndDate, "y")

            Case "Passport_Number" : Return theuser.Passport_Number
            Case "Passport_IssueDate" : Return GetDateString(theuser.Passport_IssueDate, "all")
            Case "Passport_IssueDate_Day" : Return GetDateString(theuser.Passport_IssueDate, "d")
            Case "Passport_IssueDate_Month" : Return GetDateString(theuser.Passport_IssueDate, "m")
            Case "Passport_IssueDate_Year" : Return GetDateString(theuser.Passport_IssueDate, "y")
            Case "Passport_ExpirationDate" : Return GetDateString(theuser.Passport_ExpirationDate, "all")
            Case "Passport_ExpirationDate_Day" : Return GetDateString(theuser.Passport_ExpirationDate, "d")
            Case "Passport_ExpirationDate_Month" : Return GetDateString(theuser.Passport_ExpirationDate, "m")
            Case "Passport_ExpirationDate_Year" : Return GetDateString(theuser.Passport_ExpirationDate, "y")

            Case "ResidencePermit_Number" : Return theuser.ResidencePermit_Number
            Case "ResidencePermit_IssueDate" : Return GetDateString(theuser.ResidencePermit_IssueDate, "all")
            Case "ResidencePermit_IssueDate_Day" : Return GetDateString(theuser.ResidencePermit_IssueDate, "d")
            Case "ResidencePermit_IssueDate_Month" : Return GetDateString(theuser.ResidencePermit_IssueDate, "m")
            Case "ResidencePermit_IssueDate_Year" : Return GetDateString(theuser.ResidencePermit_IssueDate, "y")
            Case "ResidencePermit_ExpirationDate" : Return GetDateString(theuser.ResidencePermit_ExpirationDate, "all")
            Case "ResidencePermit_ExpirationDate_Day" : Return GetDateString(theuser.ResidencePermit_ExpirationDate, "d")
            Case "ResidencePermit_ExpirationDate_Month" : Return GetDateString(theuser.ResidencePermit_ExpirationDate, "m")
            Case "ResidencePermit_ExpirationDate_Year" : Return GetDateString(theuser.ResidencePermit_ExpirationDate, "y")

            Case "Nationality" : Return theuser.Nationality
            Case "HomeAddress_ElectricityNumber" : Return theuser.HomeAddress_ElectricityNumber
            ' Both shortened variants take the same HomeAddress_ElectricityNumber and call
            ' GetPartOfString with 9 or 11 as the second argument and 0 as the third. The full
            ' number stays available through the key above.
            Case "HomeAddress_ElectricityNumber_9" : Return GetPartOfString(theuser.HomeAddress_ElectricityNumber, 9, 0)
            Case "HomeAddress_ElectricityNumber_11" : Return GetPartOfString(theuser.HomeAddress_ElectricityNumber, 11, 0)
            Case "HomeAddress_Size" : Return theuser.HomeAddress_Size
            Case "HomeAddress_ATAK" : Return theuser.HomeAddress_ATAK
            Case "HomeAddress_ContractNumber" : Return theuser.HomeAddress_ContractNumber
            Case "HomeAddress_ContractExpirationDate" : Return GetDateString(theuser.HomeAddress_ContractExpirationDate, "all")
            Case "HomeAddress_ContractExpirationDate_Day" : Return GetDateString(theuser.HomeAddress_ContractExpirationDate, "d")
            Case "HomeAddress_ContractExpirationDate_Month" : Return GetDateString(theuser.HomeAddress_ContractExpirationDate, "m")
            Case "HomeAddress_ContractExpirationDate_Year" : Return GetDateString(theuser.HomeAddress_ContractExpirationDate, "y")

            ' Car keys ignore theuser and read CarsInfo at ActiveCarIndex. When the index is -1 or
            ' lower, the If skips its Return and control leaves the Select without reaching Case
            ' Else, so the function ends returning Nothing rather than the key name. The index is
            ' only compared with -1, so any other value it holds must already be a valid position
            ' in CarsInfo.
            Case "Car_Plate" : If ActiveCarIndex > -1 Then Return CarsInfo(ActiveCarIndex).Plate
            Case "Car_Description" : If ActiveCarIndex > -1 Then Return CarsInfo(ActiveCarIndex).Description
            Case "Car_Year" : If ActiveCarIndex > -1 Then Return CarsInfo(ActiveCarIndex).Year
            Case "Car_InsuranceCompany" : If ActiveCarIndex > -1 Then Return CarsInfo(ActiveCarIndex).InsuranceCompany
            ' The insurance end date uses the same all/d/m/y selector pattern as the user's own
            ' dates, applied to the active car's InsuranceEndDate.
            Case "Car_InsuranceEndDate" : If ActiveCarIndex > -1 Then Return GetDateString(CarsInfo(ActiveCarIndex).InsuranceEndDate, "all")
            Case "Car_InsuranceEndDate_Day" : If ActiveCarIndex > -1 Then Return GetDateString(CarsInfo(ActiveCarIndex).InsuranceEndDate, "d")
            Case "Car_InsuranceEndDate_Month" : If ActiveCarIndex > -1 Then Return GetDateString(CarsInfo(ActiveCarIndex).InsuranceEndDate, "m")
            Case "Car_InsuranceEndDate_Year" : If ActiveCarIndex > -1 Then Return GetDateString(CarsInfo(ActiveCarIndex).InsuranceEndDate, "y")

            ' Child keys work like the car keys but use ActiveChildIndex and ChildrenInfo.
            ' Changing the active child between calls changes which child's data the same key
            ' returns, and an index of -1 gives Nothing.
            Case "Child_Surname" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).Surname
            Case "Child_Firstname" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).Firstname
            Case "Child_FathersName" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).FathersName
            Case "Child_MothersName" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).MothersName
            Case "Child_Birthdate" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).BirthDate, "all")
            Case "Child_Birthdate_Day" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).BirthDate, "d")
            Case "Child_Birthdate_Month" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).BirthDate, "m")
            Case "Child_Birthdate_Year" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).BirthDate, "y")
            Case "Child_AMKA" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).AMKA
            Case "Child_AFM" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).AFM
            Case "Child_UniversityID" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).UniversityID
            Case "Child_IEKRegistrationDate" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).IEKRegistrationDate, "all")
            Case "Child_IEKRegistrationDate_Day" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).IEKRegistrationDate, "d")
            Case "Child_IEKRegistrationDate_Month" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).IEKRegistrationDate, "m")
            Case "Child_IEKRegistrationDate_Year" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).IEKRegistrationDate, "y")

            ' Keys are not grouped by prefix in this Select, so IBAN_Bank and the Work_Boss keys
            ' sit apart from the IBAN and WorkAddress groups above. Search the whole list before
            ' adding a key, because with a duplicate label only the first matching case would ever
            ' run.
            Case "IBAN_Bank" : Return theuser.IBAN_Bank
            Case "Work_BossAFM" : Return theuser.Work_BossAFM
            Case "Work_BossAMKA" : Return theuser.Work_BossAMKA
            Case "Work_BossName" : Return theuser.Work_BossName
            Case "Work_Unemployed_OAEDCardID" : Return theuser.Work_Unemployed_OAEDCardID

            Case "Work_Unemployed_OAEDCardStartDate" : Return GetDateString(theuser.Work_Unemployed_OAEDCardStartDate, "all")
            Case "Work_Unemployed_OAEDCardStartDate_Day" : Return GetDateString(theuser.Work_Unemployed_OAEDCardStartDate, "d")
            Case "Work_Unemployed_OAEDCardStartDate_Month" : Return GetDateString(theuser.Work_Unemployed_OAEDCardStartDate, "m")
            Case "Work_Unemployed_OAEDCardStartDate_Year" : Return GetDateString(theuser.Work_Unemployed_OAEDCardStartDate, "y")
            Case "Work_Unemployed_OAEDCardExpireDate" : Return GetDateString(theuser.Work_Unemployed_OAEDCardExpireDate, "all")
            Case "Work_Unemployed_OAEDCardExpireDate_Day" : Return GetDateString(theuser.Work_Unemployed_OAEDCardExpireDate, "d")
            Case "Work_Unemployed_OAEDCardExpireDate_Month" : Return GetDateString(theuser.Work_Unemployed_OAEDCardExpireDate, "m")
            Case "Work_Unemployed_OAEDCardExpireDate_Year" : Return GetDateString(theuser.Work_Unemployed_OAEDCardExpireDate, "y")

            Case "HomeAddress_OwnerAFM" : Return theuser.HomeAddress_OwnerAFM
            ' HomeAddress_NoRent uses the same space-or-empty encoding as IsForeigner.
            Case "HomeAddress_NoRent" : Return If(theuser.HomeAddress_NoRent, " ", "")
            ' These school keys are a second block of child fields placed among the user's keys.
            ' They use the same ActiveChildIndex guard, so a missing active child also yields
            ' Nothing.
            Case "Child_SchoolID" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).SchoolID
            Case "Child_SchoolName" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).SchoolName
            Case "Child_SchoolClass" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).SchoolClass
            Case "Child_SchoolEndDate" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).SchoolEndDate, "all")
            Case "Child_SchoolEndDate_Day" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).SchoolEndDate, "d")
            Case "Child_SchoolEndDate_Month" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).SchoolEndDate, "m")
            Case "Child_SchoolEndDate_Year" : If ActiveChildIndex > -1 Then Return GetDateString(ChildrenInfo(ActiveChildIndex).SchoolEndDate, "y")

            Case "Foreigner_AFM" : Return theuser.Foreigner_AFM
            ' The pipe character acts as a separator here. Each "|" is replaced by vbNewLine, so
            ' "A|B" comes back as "A" and "B" on two lines, and a value with no "|" comes back
            ' unchanged.
            Case "WorkAddress_KAD" : Return theuser.WorkAddress_KAD.Replace("|", vbNewLine)

            Case "PersonalNumber" : Return theuser.PersonalNumber
            ' The death-date keys add _Day, _Month and _Year variants, unlike the ID issue date
            ' and the work start date, which offer only the full form.
            Case "HmerominiaThanatou" : Return GetDateString(theuser.HmerominiaThanatou, "all")
            Case "HmerominiaThanatou_Day" : Return GetDateString(theuser.HmerominiaThanatou, "d")
            Case "HmerominiaThanatou_Month" : Return GetDateString(theuser.HmerominiaThanatou, "m")
            Case "HmerominiaThanatou_Year" : Return GetDateString(theuser.HmerominiaThanatou, "y")
            Case "WorkAddress_DOY" : Return theuser.WorkAddress_DOY
            Case "WorkAddress_Title" : Return theuser.WorkAddress_Title
            Case "WorkAddress_NomikoDescr" : Return theuser.WorkAddress_NomikoDescr
            ' The card keeps the VAT flag as "Y", "N" or "".
            Case "WorkAddressFPAActive" : Return If(theuser.WorkAddressFPAActive = "Y", " ", "")
            Case "HomeAddress_KAEK" : Return theuser.HomeAddress_KAEK
            ' Child_SchoolYear sits among user keys but reads ChildrenInfo, so it depends on
            ' ActiveChildIndex like the other Child_ keys and gives Nothing when no child is
            ' active.
            Case "Child_SchoolYear" : If ActiveChildIndex > -1 Then Return ChildrenInfo(ActiveChildIndex).SchoolYear

            ' DisabilityActive uses the same single-space-or-empty encoding as the other flags,
            ' while the disability dates below follow the all/d/m/y pattern.
            Case "DisabilityActive" : Return If(theuser.DisabilityActive, " ", "")
            Case "DisabilityStartDate" : Return GetDateString(theuser.DisabilityStartDate, "all")
            Case "DisabilityStartDate_Day" : Return GetDateString(theuser.DisabilityStartDate, "d")
            Case "DisabilityStartDate_Month" : Return GetDateString(theuser.DisabilityStartDate, "m")
            Case "DisabilityStartDate_Year" : Return GetDateString(theuser.DisabilityStartDate, "y")
            Case "DisabilityEndDate" : Return GetDateString(theuser.DisabilityEndDate, "all")
            Case "DisabilityEndDate_Day" : Return GetDateString(theuser.DisabilityEndDate, "d")
            Case "DisabilityEndDate_Month" : Return GetDateString(theuser.DisabilityEndDate, "m")
            Case "DisabilityEndDate_Year" : Return GetDateString(theuser.DisabilityEndDate, "y")

            ' The three OPEKA groups share a shape: an application number and state as plain text,
            ' then dates split by selector. Stegasi and KEA each have a from/to period and a money
            ' value, while KOT has a single date and a category.
            Case "OPEKA_Stegasi_AitisiNo" : Return theuser.OPEKA_Stegasi_AitisiNo
            Case "OPEKA_Stegasi_State" : Return theuser.OPEKA_Stegasi_State
            Case "OPEKA_Stegasi_PeriodFrom" : Return GetDateString(theuser.OPEKA_Stegasi_PeriodFrom, "all")
            Case "OPEKA_Stegasi_PeriodFrom_Day" : Return GetDateString(theuser.OPEKA_Stegasi_PeriodFrom, "d")
            Case "OPEKA_Stegasi_PeriodFrom_Month" : Return GetDateString(theuser.OPEKA_Stegasi_PeriodFrom, "m")
            Case "OPEKA_Stegasi_PeriodFrom_Year" : Return GetDateString(theuser.OPEKA_Stegasi_PeriodFrom, "y")
            Case "OPEKA_Stegasi_PeriodTo" : Return GetDateString(theuser.OPEKA_Stegasi_PeriodTo, "all")
            Case "OPEKA_Stegasi_PeriodTo_Day" : Return GetDateString(theuser.OPEKA_Stegasi_PeriodTo, "d")
            Case "OPEKA_Stegasi_PeriodTo_Month" : Return GetDateString(theuser.OPEKA_Stegasi_PeriodTo, "m")
            Case "OPEKA_Stegasi_PeriodTo_Year" : Return GetDateString(theuser.OPEKA_Stegasi_PeriodTo, "y")
            ' Money values come back as stored, with no formatting or rounding done here.
            Case "OPEKA_Stegasi_Money" : Return theuser.OPEKA_Stegasi_Money

            Case "OPEKA_KEA_AitisiNo" : Return theuser.OPEKA_KEA_AitisiNo
            Case "OPEKA_KEA_State" : Return theuser.OPEKA_KEA_State
            Case "OPEKA_KEA_PeriodFrom" : Return GetDateString(theuser.OPEKA_KEA_PeriodFrom, "all")
            Case "OPEKA_KEA_PeriodFrom_Day" : Return GetDateString(theuser.OPEKA_KEA_PeriodFrom, "d")
            Case "OPEKA_KEA_PeriodFrom_Month" : Return GetDateString(theuser.OPEKA_KEA_PeriodFrom, "m")
            Case "OPEKA_KEA_PeriodFrom_Year" : Return GetDateString(theuser.OPEKA_KEA_PeriodFrom, "y")
            Case "OPEKA_KEA_PeriodTo" : Return GetDateString(theuser.OPEKA_KEA_PeriodTo, "all")
            Case "OPEKA_KEA_PeriodTo_Day" : Return GetDateString(theuser.OPEKA_KEA_PeriodTo, "d")
            Case "OPEKA_KEA_PeriodTo_Month" : Return GetDateString(theuser.OPEKA_KEA_PeriodTo, "m")
            Case "OPEKA_KEA_PeriodTo_Year" : Return GetDateString(theuser.OPEKA_KEA_PeriodTo, "y")
            Case "OPEKA_KEA_Money" : Return theuser.OPEKA_KEA_Money

            Case "OPEKA_KOT_AitisiNo" : Return theuser.OPEKA_KOT_AitisiNo
            Case "OPEKA_KOT_State" : Return theuser.OPEKA_KOT_State
            Case "OPEKA_KOT_Date" : Return GetDateString(theuser.OPEKA_KOT_Date, "all")
            Case "OPEKA_KOT_Date_Day" : Return GetDateString(theuser.OPEKA_KOT_Date, "d")
            Case "OPEKA_KOT_Date_Month" : Return GetDateString(theuser.OPEKA_KOT_Date, "m")
            Case "OPEKA_KOT_Date_Year" : Return GetDateString(theuser.OPEKA_KOT_Date, "y")
            Case "OPEKA_KOT_Category" : Return theuser.OPEKA_KOT_Category

            Case "WorkGEMI_Number" : Return theuser.WorkGEMI_Number
            Case "WorkGEMI_EpimelitirioDesc" : Return theuser.WorkGEMI_EpimelitirioDesc
            Case "WorkGEMI_EpimelitirioNumber" : Return theuser.WorkGEMI_EpimelitirioNumber
            Case "Work_BossAME" : Return theuser.Work_BossAME
            Case "Work_Unemployed_OAEDDepartment" : Return theuser.Work_Unemployed_OAEDDepartment
            Case "Work_BossStartDate" : Return GetDateString(theuser.Work_BossStartDate, "all")
            Case "Work_BossStartDate_Day" : Return GetDateString(theuser.Work_BossStartDate, "d")
            Case "Work_BossStartDate_Month" : Return GetDateString(theuser.Work_BossStartDate, "m")
            Case "Work_BossStartDate_Year" : Return GetDateString(theuser.Work_BossStartDate, "y")

            ' IDExpirationDate offers the day, month and year splits that IDIssueDate above does
            ' not.
            Case "IDExpirationDate" : Return GetDateString(theuser.IDExpirationDate, "all")
            Case "IDExpirationDate_Day" : Return GetDateString(theuser.IDExpirationDate, "d")
            Case "IDExpirationDate_Month" : Return GetDateString(theuser.IDExpirationDate, "m")
            Case "IDExpirationDate_Year" : Return GetDateString(theuser.IDExpirationDate, "y")
            Case "AMErgodoti" : Return theuser.AMErgodoti

            ' Every Codes_ key returns DecryptMe applied to the property, so the text held on the
            ' DataUsers record is not what the caller receives. The call runs again on each
            ' lookup, and nothing is cached in this function.
            Case "Codes_AADE_Key" : Return DecryptMe(theuser.Codes_AADE_Key)
            Case "Codes_AADE_Password" : Return DecryptMe(theuser.Codes_AADE_Password)
            Case "Codes_AADE_Username" : Return DecryptMe(theuser.Codes_AADE_Username)

            Case "Codes_Dimos_Key" : Return DecryptMe(theuser.Codes_Dimos_Key)
            Case "Codes_Dimos_Password" : Return DecryptMe(theuser.Codes_Dimos_Password)
            Case "Codes_Dimos_Username" : Return DecryptMe(theuser.Codes_Dimos_Username)

            Case "Codes_EOPYY_Key" : Return DecryptMe(theuser.Codes_EOPYY_Key)
            Case "Codes_EOPYY_Password" : Return DecryptMe(theuser.Codes_EOPYY_Password)
            Case "Codes_EOPYY_Username" : Return DecryptMe(theuser.Codes_EOPYY_Username)

            Case "Codes_Epimelitirio_Key" : Return DecryptMe(theuser.Codes_Epimelitirio_Key)
            Case "Codes_Epimelitirio_Password" : Return DecryptMe(theuser.Codes_Epimelitirio_Password)
            Case "Codes_Epimelitirio_Username" : Return DecryptMe(theuser.Codes_Epimelitirio_Username)

            Case "Codes_Ermis_Key" : Return DecryptMe(theuser.Codes_Ermis_Key)
            Case "Codes_Ermis_Password" : Return DecryptMe(theuser.Codes_Ermis_Password)
            Case "Codes_Ermis_Username" : Return DecryptMe(theuser.Codes_Ermis_Username)

            Case "Codes_GEMI_Key" : Return DecryptMe(theuser.Codes_GEMI_Key)
            Case "Codes_GEMI_Password" : Return DecryptMe(theuser.Codes_GEMI_Password)
            Case "Codes_GEMI_Username" : Return DecryptMe(theuser.Codes_GEMI_Username)

            Case "Codes_IKA_Key" : Return DecryptMe(theuser.Codes_IKA_Key)
            Case "Codes_IKA_Password" : Return DecryptMe(theuser.Codes_IKA_Password)
            Case "Codes_IKA_Username" : Return DecryptMe(theuser.Codes_IKA_Username)

            Case "Codes_KEAO_Key" : Return DecryptMe(theuser.Codes_KEAO_Key)
            ' KEAO has a second set of key, password, tameio and username, each passed through
            ' DecryptMe on its own in the same way as the first set.
            Case "Codes_KEAO_Key2" : Return DecryptMe(theuser.Codes_KEAO_Key2)
            Case "Codes_KEAO_Password" : Return DecryptMe(theuser.Codes_KEAO_Password)
            Case "Codes_KEAO_Password2" : Return DecryptMe(theuser.Codes_KEAO_Password2)
            Case "Codes_KEAO_Tameio" : Return DecryptMe(theuser.Codes_KEAO_Tameio)
            Case "Codes_KEAO_Tameio2" : Return DecryptMe(theuser.Codes_KEAO_Tameio2)
            Case "Codes_KEAO_Username" : Return DecryptMe(theuser.Codes_KEAO_Username)
            Case "Codes_KEAO_Username2" : Return DecryptMe(theuser.Codes_KEAO_Username2)

            Case "Codes_OAED_Key" : Return DecryptMe(theuser.Codes_OAED_Key)
            Case "Codes_OAED_Password" : Return DecryptMe(theuser.Codes_OAED_Password)
            Case "Codes_OAED_Username" : Return DecryptMe(theuser.Codes_OAED_Username)

            Case "Codes_OAEE_Key" : Return DecryptMe(theuser.Codes_OAEE_Key)
            Case "Codes_OAEE_Password" : Return DecryptMe(theuser.Codes_OAEE_Password)
            Case "Codes_OAEE_Username" : Return DecryptMe(theuser.Codes_OAEE_Username)

            ' The timologio group has key, username and the two Filikos entries. Any Codes_ key
            ' not listed in this Select reaches Case Else and returns its own name instead of a
            ' DecryptMe result.
            Case "Codes_timologio_Key" : Return DecryptMe(theuser.Codes_timologio_Key)
            Case "Codes_timologio_Username" : Return DecryptMe(theuser.Codes_timologio_Username)
            Case "Codes_timologio_FilikosUsername" : Return DecryptMe(theuser.Codes_timologio_FilikosUsername)
            Case "Codes_timologio_FilikosPassword" : Return DecryptMe(theuser.Codes_timologio_FilikosPassword)
            ' Case Else catches any key not matched above, including misspelled or differently
            ' cased ones.
            Case Else
                ' Because thefield comes back unchanged, an unknown key shows up as its own name
                ' rather than as an empty value: "Nickname" returns "Nickname".
                Return thefield
        End Select
    End Function

End Module
