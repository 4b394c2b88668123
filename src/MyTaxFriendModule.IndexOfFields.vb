' Builds the catalogue of per-person data fields. FillIndexOfFields empties the IndexOfFields
' collection and refills it with one DataIndexOfFields entry per field. Each entry holds an
' identifier in FieldCodeID, a Greek label in FieldName and a type string in FieldType. The
' entries are written out one block at a time in a fixed sequence, so after a call the collection
' holds exactly this list, whatever it held before. IndexOfFields must already refer to a
' collection object when the method runs. FieldType groups the entries: plain kinds (text, date,
' number, boolean), car_ and child_ kinds for the Car_ and Child_ entries, list kinds for choice
' fields, and code for every Codes_ entry.
Partial Module MyTaxFriendModule

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only effect is on IndexOfFields. Because the
    ''' first step clears the collection, calling it again rebuilds the same list instead of
    ''' appending a second copy, so it can be re-run to reset the catalogue. Nothing here reads an
    ''' entry back or validates it. A mistyped FieldType or a repeated FieldCodeID goes into the
    ''' collection exactly as written.
    ''' </summary>
    Public Sub FillIndexOfFields()

        ' With evaluates IndexOfFields once, and every .Clear and .Add below acts on that same
        ' object. If IndexOfFields is Nothing when this runs, the .Clear call throws a
        ' NullReferenceException before any entry is added.
        With IndexOfFields
            ' Clearing first keeps repeated calls from stacking up. Without it, a second call
            ' would leave two entries for every FieldCodeID, for example two "AFM" entries, and
            ' each further call would add one more copy of all of them.
            .Clear()

            ' One variable serves every entry. Each block starts with New so that the three
            ' properties set next go onto a fresh object. If a New were dropped, that block would
            ' overwrite the object just added. If DataIndexOfFields is a class, the earlier entry
            ' in the collection would then change as well.
            Dim aFieldItem As DataIndexOfFields
            aFieldItem = New DataIndexOfFields
            ' The identifiers follow no single naming style (compare AFM, Eponimo, IDNumber,
            ' AM_OAEE, HomeAddress_Street). Match them character for character as written here,
            ' not by a naming rule.
            aFieldItem.FieldCodeID = "AFM"
            aFieldItem.FieldName = "ΑΦΜ"
            ' FieldType is a plain string, so nothing at compile time limits it to the values used
            ' in this list. A misspelt value such as "txt" would be stored unchanged alongside the
            ' others.
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' Every block repeats the same four steps: new object, FieldCodeID, FieldName,
            ' FieldType, then Add. A block that skipped one assignment would leave that property
            ' at whatever default DataIndexOfFields gives it.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Eponimo"
            aFieldItem.FieldName = "Επώνυμο"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Onoma"
            aFieldItem.FieldName = "Όνομα"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' The parent entries come in pairs that share a suffix, Eponimo/Onoma with Patera and
            ' then with Miteras. Keep a new pair in the same shape so the IDs stay predictable.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "EponimoPatera"
            aFieldItem.FieldName = "Επώνυμο πατέρα"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OnomaPatera"
            aFieldItem.FieldName = "Όνομα πατέρα"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "EponimoMiteras"
            aFieldItem.FieldName = "Επώνυμο μητέρας"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OnomaMiteras"
            aFieldItem.FieldName = "Όνομα μητέρας"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HmerominiaGennisis"
            aFieldItem.FieldName = "Ημερομηνία γέννησης"
            ' HmerominiaGennisis is the first "date" entry. Most IDs that name a date carry this
            ' type, but several further down (AADE_Thermansi_Date and the OPEKA_A21_ dates) are
            ' typed "text" instead.
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "ToposGennisis"
            aFieldItem.FieldName = "Τόπος γέννησης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' The ID-prefixed entries here (IDNumber, IDIssueDate, IDIssueService) are one group.
            ' IDExpirationDate belongs with them by name but is added much later, so the group is
            ' not contiguous in the collection.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "IDNumber"
            aFieldItem.FieldName = "Ταυτότητα: Αριθμός"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "IDIssueDate"
            aFieldItem.FieldName = "Ταυτότητα: Ημερομηνία έκδοσης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "IDIssueService"
            aFieldItem.FieldName = "Ταυτότητα: Υπηρεσία έκδοσης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "DOY"
            aFieldItem.FieldName = "ΔΟΥ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' The four Soulmate entries share one label prefix before the colon. That convention
            ' runs through the list: the text before ": " names the group and the text after it
            ' names the item. AMKASoulmate and AFMSoulmate are plain text, just as AMKA and AFM
            ' are for the main person.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AFMSoulmate"
            aFieldItem.FieldName = "Σύζυγος: ΑΦΜ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AMKASoulmate"
            aFieldItem.FieldName = "Σύζυγος: ΑΜΚΑ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "EponimoSoulmate"
            aFieldItem.FieldName = "Σύζυγος: Επώνυμο"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OnomaSoulmate"
            aFieldItem.FieldName = "Σύζυγος: Όνομα"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' AMKA and the AM_ entries that follow are all typed text, not number. Only entries
            ' typed number or car_number carry a numeric FieldType, however numeric a text entry's
            ' value may look.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AMKA"
            aFieldItem.FieldName = "ΑΜΚΑ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AM_OAEE"
            aFieldItem.FieldName = "ΑΜ ΟΑΕΕ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AM_IKA"
            aFieldItem.FieldName = "ΑΜ ΙΚΑ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AM_DIAS"
            aFieldItem.FieldName = "Αριθμός ΔΙΑΣ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AM_OGA"
            aFieldItem.FieldName = "ΑΜ ΟΓΑ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' First HomeAddress_ block, running to HomeAddress_Telephone. Further HomeAddress_
            ' entries (ElectricityNumber, Size, ATAK, the two Contract entries, OwnerAFM, NoRent,
            ' KAEK) are added in later places, so the HomeAddress_ entries are spread out in the
            ' collection.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_Street"
            aFieldItem.FieldName = "Κατοικία: Οδός"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_Number"
            aFieldItem.FieldName = "Κατοικία: Αριθμός"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_Area"
            aFieldItem.FieldName = "Κατοικία: Περιοχή"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_TK"
            aFieldItem.FieldName = "Κατοικία: ΤΚ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_City"
            aFieldItem.FieldName = "Κατοικία: Πόλη"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_Telephone"
            aFieldItem.FieldName = "Κατοικία: Τηλέφωνο"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            ' IsForeigner is the first boolean entry. The two Foreigner_ entries right after it
            ' are text. Foreigner_AFM shares their prefix but is added much later, after
            ' HomeAddress_NoRent.
            aFieldItem.FieldCodeID = "IsForeigner"
            aFieldItem.FieldName = "Ένδειξη κατοίκου εξωτερικού"
            aFieldItem.FieldType = "boolean"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Foreigner_City"
            aFieldItem.FieldName = "Κάτοικος εξωτερικού: Πόλη διαμονής"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Foreigner_Country"
            aFieldItem.FieldName = "Κάτοικος εξωτερικού: Χώρα διαμονής"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' WorkAddress_ block, with labels sharing one prefix before the colon, as in the home
            ' block. WorkAddress_StartDate is typed date here. Its counterpart WorkAddress_EndDate
            ' is appended later, after DisabilityLevel, and WorkAddress_KAD, _DOY, _Title and
            ' _NomikoDescr come later still.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_Street"
            aFieldItem.FieldName = "Εργασία: Οδός"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_Number"
            aFieldItem.FieldName = "Εργασία: Αριθμός"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_Area"
            aFieldItem.FieldName = "Εργασία: Περιοχή"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_TK"
            aFieldItem.FieldName = "Εργασία: ΤΚ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_City"
            aFieldItem.FieldName = "Εργασία: Πόλη"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_Telephone"
            aFieldItem.FieldName = "Εργασία: Τηλέφωνο"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_Profession"
            aFieldItem.FieldName = "Εργασία: Επάγγελμα"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_StartDate"
            aFieldItem.FieldName = "Εργασία: Ημερομηνία έναρξης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            ' Email and MobilePhone are plain text; nothing in this list gives any entry a
            ' format-specific type.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Email"
            aFieldItem.FieldName = "Email"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "MobilePhone"
            aFieldItem.FieldName = "Κινητό τηλέφωνο"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' IBAN holds text only. The bank that goes with it is a separate entry, IBAN_Bank,
            ' added later with the bank_list type.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "IBAN"
            aFieldItem.FieldName = "IBAN"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' FieldCodeID and label need not share wording: the label of OAED_Number has ΔΥΠΑ
            ' where the ID has OAED, as do the Codes_OAED_ and Work_Unemployed_OAED entries.
            ' Locate entries by FieldCodeID, not by searching labels.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OAED_Number"
            aFieldItem.FieldName = "ΑΜ ΔΥΠΑ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' DisabilityLevel is the first number entry. The other plain number entries are
            ' HomeAddress_Size and the four money entries under OPEKA_Stegasi_, OPEKA_KEA_ and
            ' OPEKA_A21_. Car_Year uses car_number instead.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "DisabilityLevel"
            aFieldItem.FieldName = "Ποσοστό αναπηρίας"
            aFieldItem.FieldType = "number"
            .Add(aFieldItem)

            ' Appended here, after DisabilityLevel, rather than beside WorkAddress_StartDate.
            ' Moving it next to StartDate would shift the position of every entry between the two
            ' places.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_EndDate"
            aFieldItem.FieldName = "Εργασία: Ημερομηνία διακοπής"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            ' CarLicenceEndDate has no underscore after Car and is typed plain date, not car_date.
            ' A check on the "Car_" prefix or on a "car_" type does not include it.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "CarLicenceEndDate"
            aFieldItem.FieldName = "Ημερομηνία λήξης διπλώματος"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            ' The Passport_ and ResidencePermit_ blocks follow the same three-entry pattern: a
            ' text Number, then IssueDate and ExpirationDate as date.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Passport_Number"
            aFieldItem.FieldName = "Διαβατήριο: Αριθμός"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Passport_IssueDate"
            aFieldItem.FieldName = "Διαβατήριο: Ημερομηνία έκδοσης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Passport_ExpirationDate"
            aFieldItem.FieldName = "Διαβατήριο: Ημερομηνία λήξης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "ResidencePermit_Number"
            aFieldItem.FieldName = "Άδεια διαμονής: Αριθμός"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "ResidencePermit_IssueDate"
            aFieldItem.FieldName = "Άδεια διαμονής: Ημερομηνία έκδοσης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "ResidencePermit_ExpirationDate"
            aFieldItem.FieldName = "Άδεια διαμονής: Ημερομηνία λήξης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Nationality"
            aFieldItem.FieldName = "Εθνικότητα"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' Second HomeAddress_ block. Within it, HomeAddress_Size is number,
            ' HomeAddress_ContractExpirationDate is date, and the remaining entries are text.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_ElectricityNumber"
            aFieldItem.FieldName = "Κατοικία: Αριθμός παροχής ΔΕΗ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_Size"
            aFieldItem.FieldName = "Κατοικία: Εμβαδόν"
            aFieldItem.FieldType = "number"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_ATAK"
            aFieldItem.FieldName = "Κατοικία: ΑΤΑΚ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_ContractNumber"
            aFieldItem.FieldName = "Κατοικία: Αριθμός μισθωτηρίου συμβολαίου"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_ContractExpirationDate"
            aFieldItem.FieldName = "Κατοικία: Ημερομηνία λήξης μισθωτηρίου συμβολαίου"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            ' Every Car_ entry carries a car_ type (car_text, car_number or car_date) rather than
            ' a plain one. One FieldType string therefore marks both the kind of value and
            ' membership of the Car_ group. A new Car_ entry typed plain "text" would not share
            ' that car_ prefix.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Car_Plate"
            aFieldItem.FieldName = "ΙΧ: Αριθμός πινακίδας"
            aFieldItem.FieldType = "car_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Car_Description"
            aFieldItem.FieldName = "ΙΧ: Περιγραφή"
            aFieldItem.FieldType = "car_text"
            .Add(aFieldItem)

            ' Car_Year is the only entry typed car_number.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Car_Year"
            aFieldItem.FieldName = "ΙΧ: Έτος πρώτης κυκλοφορίας"
            aFieldItem.FieldType = "car_number"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Car_InsuranceCompany"
            aFieldItem.FieldName = "ΙΧ: Ασφαλιστική εταιρία"
            aFieldItem.FieldType = "car_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Car_InsuranceEndDate"
            aFieldItem.FieldName = "ΙΧ: Ημερομηνία λήξης ασφάλειας"
            aFieldItem.FieldType = "car_date"
            .Add(aFieldItem)

            ' Child_ entries likewise use child_ types: child_text, child_date and, for
            ' Child_Gender, child_gender_list. Child_AMKA and Child_AFM are child_text, while the
            ' person's own AMKA and AFM are plain text. The child versions therefore differ from
            ' the person-level ones in FieldType as well as in FieldCodeID.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_Surname"
            aFieldItem.FieldName = "Παιδί: Επώνυμο"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_Firstname"
            aFieldItem.FieldName = "Παιδί: Όνομα"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_FathersName"
            aFieldItem.FieldName = "Παιδί: Όνομα πατέρα"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_MothersName"
            aFieldItem.FieldName = "Παιδί: Όνομα μητέρας"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_Birthdate"
            aFieldItem.FieldName = "Παιδί: Ημερομηνία γέννησης"
            aFieldItem.FieldType = "child_date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_AMKA"
            aFieldItem.FieldName = "Παιδί: ΑΜΚΑ"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_AFM"
            aFieldItem.FieldName = "Παιδί: ΑΦΜ"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_UniversityID"
            aFieldItem.FieldName = "Παιδί: Αριθμός ακαδημαϊκής ταυτότητας"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            ' Child_IEKRegistrationDate is child_date, like Child_Birthdate. Every Child_ ID that
            ' ends in Date in this list gets child_date.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_IEKRegistrationDate"
            aFieldItem.FieldName = "Παιδί: Ημερομηνία εγγραφής σε σχολή"
            aFieldItem.FieldType = "child_date"
            .Add(aFieldItem)

            ' IBAN_Bank introduces the list types. The five used are bank_list, education_list,
            ' familystatus_list, gender_list and child_gender_list, and each belongs to exactly
            ' one entry.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "IBAN_Bank"
            aFieldItem.FieldName = "Τράπεζα"
            aFieldItem.FieldType = "bank_list"
            .Add(aFieldItem)

            ' Work_ entries use a different prefix from WorkAddress_ entries, so a match on one
            ' does not catch the other. The Work_Boss group gains Work_BossAME and
            ' Work_BossStartDate much later in the list.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_BossAFM"
            aFieldItem.FieldName = "Εργοδότης: ΑΦΜ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_BossAMKA"
            aFieldItem.FieldName = "Εργοδότης: ΑΜΚΑ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_BossName"
            aFieldItem.FieldName = "Εργοδότης: Όνοματεπώνυμο"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' Work_Unemployed_ group: a text card ID and two date entries.
            ' Work_Unemployed_OAEDDepartment joins the group much later, after the WorkGEMI_
            ' entries.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_Unemployed_OAEDCardID"
            aFieldItem.FieldName = "Στοιχεία ΔΥΠΑ: Αριθμός κάρτας ανεργίας"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_Unemployed_OAEDCardStartDate"
            aFieldItem.FieldName = "Στοιχεία ΔΥΠΑ: Ημερομηνία έκδοσης κάρτας ανεργίας"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_Unemployed_OAEDCardExpireDate"
            aFieldItem.FieldName = "Στοιχεία ΔΥΠΑ: Ημερομηνία λήξης κάρτας ανεργίας"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            ' More Child_ entries, added after the Work_Unemployed_ block. With Child_Gender and
            ' Child_SchoolYear further down, the Child_ entries sit in three separate places in
            ' the list.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_SchoolID"
            aFieldItem.FieldName = "Παιδί: Κωδικός σχολείου"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_SchoolName"
            aFieldItem.FieldName = "Παιδί: Όνομα σχολείου"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_SchoolClass"
            aFieldItem.FieldName = "Παιδί: Τάξη"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_SchoolEndDate"
            aFieldItem.FieldName = "Παιδί: Ημερομηνία αποφοίτησης"
            aFieldItem.FieldType = "child_date"
            .Add(aFieldItem)

            ' EducationType, FamilyStatus and Gender each take their own list type. Gender and
            ' Child_Gender use different type strings (gender_list and child_gender_list).
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "EducationType"
            aFieldItem.FieldName = "Επίπεδο εκπαίδευσης"
            aFieldItem.FieldType = "education_list"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "FamilyStatus"
            aFieldItem.FieldName = "Οικογενειακή κατάσταση"
            aFieldItem.FieldType = "familystatus_list"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Gender"
            aFieldItem.FieldName = "Φύλο"
            aFieldItem.FieldType = "gender_list"
            .Add(aFieldItem)

            ' Every entry sets exactly the three properties FieldCodeID, FieldName and FieldType.
            ' Notes gets no further setting and is typed text like the short entries.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Notes"
            aFieldItem.FieldName = "Σημειώσεις"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_OwnerAFM"
            aFieldItem.FieldName = "Κατοικία: ΑΦΜ ιδιοκτήτη"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            ' Boolean, like IsForeigner, WorkAddressFPAActive and DisabilityActive. These four are
            ' the only boolean entries.
            aFieldItem.FieldCodeID = "HomeAddress_NoRent"
            aFieldItem.FieldName = "Κατοικία: Παραχώρηση"
            aFieldItem.FieldType = "boolean"
            .Add(aFieldItem)

            ' Foreigner_AFM joins the Foreigner_ group from far above and, like Foreigner_City and
            ' Foreigner_Country, is text.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Foreigner_AFM"
            aFieldItem.FieldName = "Κάτοικος εξωτερικού: ΑΦΜ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' WorkAddress_KAD, WorkAddress_DOY, WorkAddress_Title and WorkAddress_NomikoDescr
            ' extend the WorkAddress_ group from here, all as text.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_KAD"
            aFieldItem.FieldName = "Εργασία: ΚΑΔ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "PersonalNumber"
            aFieldItem.FieldName = "Προσωπικός Αριθμός"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HmerominiaThanatou"
            aFieldItem.FieldName = "Ημερομηνία θανάτου"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_DOY"
            aFieldItem.FieldName = "Εργασία: ΔΟΥ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_Title"
            aFieldItem.FieldName = "Εργασία: Τίτλος"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddress_NomikoDescr"
            aFieldItem.FieldName = "Εργασία: Μορφή"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' This ID has no underscore after WorkAddress, unlike the other WorkAddress_ entries,
            ' so a prefix match on "WorkAddress_" misses it.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkAddressFPAActive"
            aFieldItem.FieldName = "Εργασία: Υπαγωγή σε ΦΠΑ"
            aFieldItem.FieldType = "boolean"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "HomeAddress_KAEK"
            aFieldItem.FieldName = "Κατοικία: ΚΑΕΚ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_Gender"
            aFieldItem.FieldName = "Παιδί: Φύλο"
            aFieldItem.FieldType = "child_gender_list"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Child_SchoolYear"
            aFieldItem.FieldName = "Παιδί: Σχολικό Έτος"
            aFieldItem.FieldType = "child_text"
            .Add(aFieldItem)

            ' DisabilityActive, DisabilityStartDate and DisabilityEndDate go with DisabilityLevel
            ' far above. The period is held as two independent date entries, and nothing in this
            ' list ties the start to come before the end.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "DisabilityActive"
            aFieldItem.FieldName = "Ενεργή πιστοποίηση αναπηρίας"
            aFieldItem.FieldType = "boolean"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "DisabilityStartDate"
            aFieldItem.FieldName = "Αναπηρία: Ισχύς από"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "DisabilityEndDate"
            aFieldItem.FieldName = "Αναπηρία: Ισχύς έως"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            ' OPEKA_Stegasi_ and OPEKA_KEA_ share one five-entry pattern: AitisiNo and State as
            ' text, PeriodFrom and PeriodTo as date, and Money as number. OPEKA_KOT_ departs from
            ' it, with a single Date, a Category and no Money entry.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_Stegasi_AitisiNo"
            aFieldItem.FieldName = "Επιδόμα Στέγασης: Αριθμός αίτησης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_Stegasi_State"
            aFieldItem.FieldName = "Επιδόμα Στέγασης: Κατάσταση"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_Stegasi_PeriodFrom"
            aFieldItem.FieldName = "Επιδόμα Στέγασης: Από"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_Stegasi_PeriodTo"
            aFieldItem.FieldName = "Επιδόμα Στέγασης: Έως"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_Stegasi_Money"
            aFieldItem.FieldName = "Επιδόμα Στέγασης: Ποσό"
            aFieldItem.FieldType = "number"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KEA_AitisiNo"
            aFieldItem.FieldName = "Επιδόμα ΕΕΕ (ΚΕΑ): Αριθμός αίτησης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KEA_State"
            aFieldItem.FieldName = "Επιδόμα ΕΕΕ (ΚΕΑ): Κατάσταση"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KEA_PeriodFrom"
            aFieldItem.FieldName = "Επιδόμα ΕΕΕ (ΚΕΑ): Από"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KEA_PeriodTo"
            aFieldItem.FieldName = "Επιδόμα ΕΕΕ (ΚΕΑ): Έως"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KEA_Money"
            aFieldItem.FieldName = "Επιδόμα ΕΕΕ (ΚΕΑ): Ποσό"
            aFieldItem.FieldType = "number"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KOT_AitisiNo"
            aFieldItem.FieldName = "ΚΟΤ: Αριθμός αίτησης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KOT_State"
            aFieldItem.FieldName = "ΚΟΤ: Κατάσταση"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KOT_Date"
            aFieldItem.FieldName = "ΚΟΤ: Ηερομηνία αίτησης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_KOT_Category"
            aFieldItem.FieldName = "ΚΟΤ: Κατηγορία"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' The WorkGEMI_ entries are text. Unlike most grouped entries, their labels carry no
            ' prefix before a colon.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkGEMI_Number"
            aFieldItem.FieldName = "Αριθμός ΓΕΜΗ"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkGEMI_EpimelitirioDesc"
            aFieldItem.FieldName = "Επιμελητήριο"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "WorkGEMI_EpimelitirioNumber"
            aFieldItem.FieldName = "Αριθμός μητρώου επιμελητηρίου"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_Unemployed_OAEDDepartment"
            aFieldItem.FieldName = "Στοιχεία ΔΥΠΑ: Υπηρεσία υπαγωγής"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' Work_BossAME and AMErgodoti are separate entries with their own FieldCodeIDs.
            ' AMErgodoti's label equals the part after the colon in Work_BossAME's label, so
            ' labels alone do not tell them apart.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_BossAME"
            aFieldItem.FieldName = "Εργοδότης: ΑΜ Εργοδότη"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Work_BossStartDate"
            aFieldItem.FieldName = "Εργοδότης: Ημερομηνία πρόσληψης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            ' IDExpirationDate completes the ID group begun with IDNumber. It is appended here,
            ' well after IDIssueService.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "IDExpirationDate"
            aFieldItem.FieldName = "Ταυτότητα: Ημερομηνία λήξης"
            aFieldItem.FieldType = "date"
            .Add(aFieldItem)

            ' The six AADE_Thermansi_ entries are all typed text, including AADE_Thermansi_Date
            ' and AADE_Thermansi_Period. Anything that picks handling by FieldType groups
            ' AADE_Thermansi_Date with the text entries, not the date ones.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AADE_Thermansi_AitisiNo"
            aFieldItem.FieldName = "Επίδομα θέρμανσης: Αριθμός Υποβολής"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AADE_Thermansi_FuelType"
            aFieldItem.FieldName = "Επίδομα θέρμανσης: ΅Είδος καυσίμου"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AADE_Thermansi_State"
            aFieldItem.FieldName = "Επίδομα θέρμανσης: Κατάσταση Αίτησης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AADE_Thermansi_Period"
            aFieldItem.FieldName = "Επίδομα θέρμανσης: Περίοδος Υποβολής"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AADE_Thermansi_Date"
            aFieldItem.FieldName = "Επίδομα θέρμανσης: Ημ/νία Υποβολής"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AADE_Thermansi_Result"
            aFieldItem.FieldName = "Επίδομα θέρμανσης: Αποτέλεσμα Αίτησης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "AMErgodoti"
            aFieldItem.FieldName = "ΑΜ Εργοδότη"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            ' OPEKA_A21_ entries: AitisiNo, Date, State and PaymentsCalculationDate are text, and
            ' the two Money entries are number. Unlike in OPEKA_Stegasi_ and OPEKA_KEA_, the dates
            ' here carry the text type.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_A21_AitisiNo"
            aFieldItem.FieldName = "Α21 Επίδομα παιδιού: Αριθμός Αίτησης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_A21_Date"
            aFieldItem.FieldName = "Α21 Επίδομα παιδιού: Ημερ/νία Αίτησης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_A21_State"
            aFieldItem.FieldName = "Α21 Επίδομα παιδιού: Κατάσταση"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_A21_PaymentsCalculationDate"
            aFieldItem.FieldName = "Α21 Επίδομα παιδιού: Ημερ/νία εκκαθάρισης"
            aFieldItem.FieldType = "text"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_A21_MoneyCalculation"
            aFieldItem.FieldName = "Α21 Επίδομα παιδιού: Δικαιούμενο ποσό"
            aFieldItem.FieldType = "number"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "OPEKA_A21_MoneyGotAlready"
            aFieldItem.FieldName = "Α21 Επίδομα παιδιού: Εισπραχθέν ποσό"
            aFieldItem.FieldType = "number"
            .Add(aFieldItem)

            ' From here to the end every entry is a Codes_ entry with FieldType code, 39 in all,
            ' and no entry before this point uses that type. The groups run in alphabetical order
            ' of their IDs (AADE, Dimos, EOPYY, Epimelitirio, Ermis, GEMI, IKA, KEAO, OAED, OAEE,
            ' timologio). Most groups hold Key, Password and Username in that order.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_AADE_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΑΑΔΕ (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_AADE_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΑΑΔΕ (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_AADE_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΑΑΔΕ (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Dimos_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: Δήμος (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Dimos_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: Δήμος (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Dimos_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: Δήμος (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_EOPYY_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΕΟΠΥ (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_EOPYY_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΕΟΠΥ (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_EOPYY_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΕΟΠΥ (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Epimelitirio_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: Επιμελητήριο (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Epimelitirio_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: Επιμελητήριο (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Epimelitirio_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: Επιμελητήριο (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Ermis_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ERMIS (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Ermis_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ERMIS (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_Ermis_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ERMIS (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_GEMI_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΓΕΜΗ (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_GEMI_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΓΕΜΗ (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_GEMI_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΓΕΜΗ (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_IKA_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΙΚΑ (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_IKA_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΙΚΑ (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_IKA_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΙΚΑ (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            ' KEAO has two sets. The first set has no suffix (Key, Password, Tameio, Username) and
            ' the second repeats each ID with 2 appended, while the labels mark them #1 and #2.
            ' Tameio appears only in this group, which gives KEAO eight entries instead of three.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_KEAO_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΚΕΑΟ #1 (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_KEAO_Key2"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΚΕΑΟ #2 (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_KEAO_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΚΕΑΟ #1 (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_KEAO_Password2"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΚΕΑΟ #2 (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_KEAO_Tameio"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΚΕΑΟ #1 (όνομα ταμείου)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_KEAO_Tameio2"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΚΕΑΟ #2 (όνομα ταμείου)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_KEAO_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΚΕΑΟ #1 (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_KEAO_Username2"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΚΕΑΟ #2 (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            ' The Codes_OAED_ and Codes_OAEE_ groups differ by one letter in their IDs. Both keep
            ' the Key, Password, Username order.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_OAED_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΔΥΠΑ (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_OAED_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΔΥΠΑ (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_OAED_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΔΥΠΑ (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_OAEE_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΟΑΕΕ (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_OAEE_Password"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΟΑΕΕ (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_OAEE_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: ΟΑΕΕ (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            ' The timologio part of these IDs is lowercase, unlike the other groups, so any
            ' case-sensitive comparison must use it exactly as written. The group has Key and
            ' Username but no plain Password entry. Its two Filikos entries come after those,
            ' which breaks the Key, Password, Username order of the other groups.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_timologio_Key"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: e-Timologio (κλειδάριθμος)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_timologio_Username"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: e-Timologio (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_timologio_FilikosPassword"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: e-Timologio Φιλικός κωδικός (κωδικός)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

            ' Last entry in the list. Entries added after this block come after the Codes_ group,
            ' and adding them there leaves every existing entry at its current position.
            aFieldItem = New DataIndexOfFields
            aFieldItem.FieldCodeID = "Codes_timologio_FilikosUsername"
            aFieldItem.FieldName = "Κωδικός πρόσβασης: e-Timologio Φιλικός κωδικός (όνομα χρήστη)"
            aFieldItem.FieldType = "code"
            .Add(aFieldItem)

        End With
    End Sub

End Module
