' Helper routines shared by the forms: lookups that return the index of a record in the module's
' shared lists, or -1 when there is no match; fillers that load those lists and fixed string
' arrays into ListViews and ComboBoxes; and converters between strings, dates, IBANs and Greek
' words. Across the file, DateSerial(1900, 1, 1) stands for "no date". FillDateValueOrBlank and
' GetDateValueOrBlank store that empty state in a DateTimePicker as a CustomFormat of a single
' space, and the string converters turn it into an empty string. The ListView fillers put each
' record's index in the shared list into the item text, so a selected row can be mapped back to
' its list entry. SayDate uses the module flag bFemale, which SayNumber reads and resets to False
' at the end of each call.
Imports System.Net.Mail
Imports System.Globalization

Partial Module MyTaxFriendModule

    ''' <summary>
    ''' Returns the bank name for a Greek IBAN from its three-digit bank code. It returns "" for
    ''' blank, non-GR or too short input, and "ΑΛΛΗ" for a code not in the map, so callers can tell
    ''' bad input apart from an unknown bank.
    ''' </summary>
    Public Function GetBankFromIBAN(iban As String) As String
        If String.IsNullOrWhiteSpace(iban) Then Return ""

        ' Removing spaces and upper-casing lets grouped or lower-case input such as "gr12 0140
        ' ..." pass the GR prefix test and keeps the character positions fixed.
        iban = iban.Replace(" ", "").ToUpper()
        ' Seven characters is the least that Substring(4, 3) needs; any shorter string would raise
        ' an exception there.
        If Not iban.StartsWith("GR") OrElse iban.Length < 7 Then Return ""

        ' Positions 4 to 6 skip the country code and the two check digits. For example,
        ' "GR120140..." gives "014", which maps to "ALPHA BANK".
        Dim bankCode As String = iban.Substring(4, 3)
        ' The map is built again on every call. Its keys are three-character strings, so the
        ' leading zeros must be kept.
        Dim bankMap As New Dictionary(Of String, String) From {
            {"011", "ΕΘΝΙΚΗ ΤΡΑΠΕΖΑ"},
            {"014", "ALPHA BANK"},
            {"017", "ΤΡΑΠΕΖΑ ΠΕΙΡΑΙΩΣ"},
            {"026", "EUROBANK"},
            {"023", "CITIBANK"},
            {"040", "ATTICA BANK"},
            {"055", "HSBC"},
            {"060", "OPTIMA BANK"},
            {"061", "VIVA BANK"},
            {"062", "ΠΑΝΚΡΗΤΙΑ ΤΡΑΠΕΖΑ"},
            {"072", "ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΤΡΑΠΕΖΑ ΗΠΕΙΡΟΥ"},
            {"073", "ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΤΡΑΠΕΖΑ ΘΕΣΣΑΛΙΑΣ"},
            {"074", "ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΤΡΑΠΕΖΑ ΚΑΡΔΙΤΣΑΣ"},
            {"075", "ΣΥΝΕΤΑΙΡΙΣΤΙΚΗ ΤΡΑΠΕΖΑ ΧΑΝΙΩΝ"}
        }

        If bankMap.ContainsKey(bankCode) Then Return bankMap(bankCode) Else Return "ΑΛΛΗ"
    End Function


    ''' <summary>
    ''' Looks up the IBAN length for a two-letter country code by scanning a fixed table. For
    ''' example, "GR" returns 27.
    ''' </summary>
    Public Function GetIbanLen(LandCode As String) As Integer
        'Αυτή η ρουτίνα δοκιμάζει να βρει αν το δοθέν Land Code συμπεριλαμβάνεται στα ISO Countries για εύρεση του μήκους του IBAN
        Dim IBANLen As Integer

        ' Column 0 of the 43 rows holds the country code and column 1 holds the IBAN length.
        Dim CountryLenArray(42, 1) As Object
        CountryLenArray(0, 0) = "AD" : CountryLenArray(0, 1) = 24              'ANDORRA
        CountryLenArray(1, 0) = "AT" : CountryLenArray(1, 1) = 20              'AUSTRIA
        CountryLenArray(2, 0) = "BA" : CountryLenArray(2, 1) = 20              'BOSNIA AND HERZEGOVINA
        CountryLenArray(3, 0) = "BE" : CountryLenArray(3, 1) = 16              'BELGIUM
        CountryLenArray(4, 0) = "BG" : CountryLenArray(4, 1) = 22              'BULGARIA
        CountryLenArray(5, 0) = "CH" : CountryLenArray(5, 1) = 21              'SWITZERLAND
        CountryLenArray(6, 0) = "CS" : CountryLenArray(6, 1) = 22              'REPUBLIC OF SERBIA
        CountryLenArray(7, 0) = "DE" : CountryLenArray(7, 1) = 22              'GERMANY
        CountryLenArray(8, 0) = "CZ" : CountryLenArray(8, 1) = 24              'CZECH REPUBLIC
        CountryLenArray(9, 0) = "DK" : CountryLenArray(9, 1) = 18              'DENMARK
        CountryLenArray(10, 0) = "EE" : CountryLenArray(10, 1) = 20            'ESTONIA
        CountryLenArray(11, 0) = "ES" : CountryLenArray(11, 1) = 24            'SPAIN
        CountryLenArray(12, 0) = "FI" : CountryLenArray(12, 1) = 18            'FINLAND
        CountryLenArray(13, 0) = "FO" : CountryLenArray(13, 1) = 18            'FAROE ISLANDS
        CountryLenArray(14, 0) = "FR" : CountryLenArray(14, 1) = 27            'FRANCE
        CountryLenArray(15, 0) = "GB" : CountryLenArray(15, 1) = 22            'UNITED KINGDOM
        CountryLenArray(16, 0) = "GI" : CountryLenArray(16, 1) = 23            'GIBRALTAR
        CountryLenArray(17, 0) = "GL" : CountryLenArray(17, 1) = 18            'GREENLAND
        CountryLenArray(18, 0) = "GR" : CountryLenArray(18, 1) = 27            'GREECE
        CountryLenArray(19, 0) = "HR" : CountryLenArray(19, 1) = 21            'CROATIA
        CountryLenArray(20, 0) = "HU" : CountryLenArray(20, 1) = 28            'HUNGARY
        CountryLenArray(21, 0) = "IE" : CountryLenArray(21, 1) = 22            'IRELAND
        CountryLenArray(22, 0) = "IS" : CountryLenArray(22, 1) = 26            'ICELAND
        CountryLenArray(23, 0) = "IT" : CountryLenArray(23, 1) = 27            'ITALY
        CountryLenArray(24, 0) = "LI" : CountryLenArray(24, 1) = 21            'LIECHTENSTEIN
        CountryLenArray(25, 0) = "LT" : CountryLenArray(25, 1) = 20            'LITHUANIA
        CountryLenArray(26, 0) = "LU" : CountryLenArray(26, 1) = 20            'LUXEMBOURG
        CountryLenArray(27, 0) = "LV" : CountryLenArray(27, 1) = 21            'LATVIA
        CountryLenArray(28, 0) = "MC" : CountryLenArray(28, 1) = 27            'MONACO
        CountryLenArray(29, 0) = "MK" : CountryLenArray(29, 1) = 19            'MACEDONIA
        CountryLenArray(30, 0) = "MT" : CountryLenArray(30, 1) = 31            'MALTA
        CountryLenArray(31, 0) = "NL" : CountryLenArray(31, 1) = 18            'NETHERLANDS
        CountryLenArray(32, 0) = "NO" : CountryLenArray(32, 1) = 15            'NORWAY
        CountryLenArray(33, 0) = "PL" : CountryLenArray(33, 1) = 28            'POLAND
        CountryLenArray(34, 0) = "PT" : CountryLenArray(34, 1) = 25            'PORTUGAL
        CountryLenArray(35, 0) = "RO" : CountryLenArray(35, 1) = 24            'ROMANIA
        CountryLenArray(36, 0) = "SE" : CountryLenArray(36, 1) = 24            'SWEDEN
        CountryLenArray(37, 0) = "SI" : CountryLenArray(37, 1) = 19            'SLOVENIA
        CountryLenArray(38, 0) = "SK" : CountryLenArray(38, 1) = 24            'SLOVAKIA
        CountryLenArray(39, 0) = "SM" : CountryLenArray(39, 1) = 27            'SAN MARINO
        CountryLenArray(40, 0) = "TN" : CountryLenArray(40, 1) = 24            'TUNISIA
        CountryLenArray(41, 0) = "TR" : CountryLenArray(41, 1) = 26            'TURKEY
        CountryLenArray(42, 0) = "CY" : CountryLenArray(42, 1) = 28            'CYPRUS

        ' The scan returns at the first row whose code equals LandCode exactly.
        For i = 0 To 42
            If CountryLenArray(i, 0) = LandCode Then
                Return CInt(CountryLenArray(i, 1))
            End If
        Next i

        ' IBANLen is never assigned, so a code that is not in the table returns 0, the Integer
        ' default.
        Return IBANLen
    End Function

    Public Function GetChildIndexbyAMKAandParentAFM(child_amka As String, parent_afm As String) As Integer
        'Διαβάζει το array ChildrenInfo και ελέγχει αν το AMKA του νέου παιδιού και ΑΦΜ γονέα υπάρχει στο array
        'Αν είναι επιτυχής η αναζήτηση, επιστρέφει το Index του παιδιού στο array ChildrenInfo διαφορετικά επιστρέφει -1
        Dim thechildreninfo As List(Of DataChildren)

        ' Reads the module-level ChildrenInfo list that the forms share.
        thechildreninfo = MyTaxFriendModule.ChildrenInfo
        If thechildreninfo.Count = 0 Then Return -1

        For i = 0 To thechildreninfo.Count - 1
            ' Both AMKA and parent AFM must match, compared case-insensitively through LCase. A
            ' child with the same AMKA under a different parent is not found, and the first
            ' matching index wins.
            If LCase(thechildreninfo(i).AMKA) = LCase(child_amka) And LCase(thechildreninfo(i).AFMOwner) = LCase(parent_afm) Then
                Return i
            End If
        Next i

        thechildreninfo = Nothing
        Return -1
    End Function

    Public Function GetCarIndexbyPlate(plate As String) As Integer
        'Διαβάζει το array CarsInfo και ελέγχει αν η πινακίδα υπάρχει στο array
        'Αν είναι επιτυχής η αναζήτηση, επιστρέφει το Index του αυτοκινήτου στο array CarsInfo διαφορετικά επιστρέφει -1
        Dim thecarsinfo As List(Of DataCars)

        ' Reads the module-level CarsInfo list.
        thecarsinfo = MyTaxFriendModule.CarsInfo
        If thecarsinfo.Count = 0 Then Return -1

        For i = 0 To thecarsinfo.Count - 1
            ' The plate comparison ignores case, so "abc1234" finds "ABC1234". The first car with
            ' that plate is returned.
            If LCase(thecarsinfo(i).Plate) = LCase(plate) Then
                Return i
            End If
        Next i

        thecarsinfo = Nothing
        Return -1
    End Function


    ''' <summary>
    ''' Unlike the child and car lookups, this compares the AFM exactly and case-sensitively. The
    ''' empty-string guard means an empty AFM never matches a record whose AFM is also empty.
    ''' </summary>
    Public Function GetUserIndexsbyAFM(afm As String) As Integer
        'Διαβάζει το array UserInfo και ελέγχει αν το ΑΦΜ υπάρχει στο array
        'Αν είναι επιτυχής η αναζήτηση, επιστρέφει το Index του Λογαριασμού στο array UserInfo διαφορετικά επιστρέφει -1

        'Αν το ίδιο το afm είναι κενό επέστρεψε -1
        If afm = "" Then Return -1
        If UsersInfo.Count = 0 Then Return -1

        'Βρες το ΑΦΜ στο array UserInfo
        For i = 0 To UsersInfo.Count - 1
            If UsersInfo(i).AFM = afm Then
                Return i
            End If
        Next i

        Return -1
    End Function

    ''' <summary>
    ''' Works like GetUserIndexsbyAFM but on AMKA: an exact comparison, the first match wins, and
    ''' empty input returns -1.
    ''' </summary>
    Public Function GetUserIndexsbyAMKA(amka As String) As Integer
        'Διαβάζει το array UserInfo και ελέγχει αν το AMKA υπάρχει στο array
        'Αν είναι επιτυχής η αναζήτηση, επιστρέφει το Index του Λογαριασμού στο array UserInfo διαφορετικά επιστρέφει -1

        'Αν το ίδιο το amka είναι κενό επέστρεψε -1
        If amka = "" Then Return -1
        If UsersInfo.Count = 0 Then Return -1

        'Βρες το AMKA στο array UserInfo
        For i = 0 To UsersInfo.Count - 1
            If UsersInfo(i).AMKA = amka Then
                Return i
            End If
        Next i

        Return -1
    End Function

    ''' <summary>
    ''' Builds a form for accent-insensitive comparison. For example, "Άννα Μ." becomes "αννα μ".
    ''' </summary>
    Public Function GetLowecaseAndWithoutTonesString(thestring As String) As String
        'Επιστρέφει τα πεζά γράμματα και χωρίς τόνους του string
        If thestring = "" Then Return thestring
        ' Lower-casing comes first so that upper-case accented letters turn into the lower-case
        ' accented forms that the Replace calls below handle.
        thestring = thestring.ToLower
        thestring = thestring.Replace("ά", "α")
        thestring = thestring.Replace("έ", "ε")
        thestring = thestring.Replace("ή", "η")
        thestring = thestring.Replace("ί", "ι")
        thestring = thestring.Replace("ϊ", "ι")
        thestring = thestring.Replace("ό", "ο")
        thestring = thestring.Replace("ύ", "υ")
        thestring = thestring.Replace("ϋ", "υ")
        thestring = thestring.Replace("ώ", "ω")
        ' Final sigma is mapped to σ so that word-final and inner sigma compare equal. Dots are
        ' then removed entirely.
        thestring = thestring.Replace("ς", "σ")
        thestring = thestring.Replace(".", "")
        Return thestring
    End Function

    ''' <summary>
    ''' Shows a stored date in the picker, or puts the picker into the blank state when the date is
    ''' the 1900 sentinel.
    ''' </summary>
    Public Sub FillDateValueOrBlank(thedate As Date, thedatepicker As DateTimePicker)
        'Συμπλήρωσε το DatePicker. Αν η ημερομηνία είναι κενή μην την εμφανίζεις
        If thedate <> DateSerial(1900, 1, 1) Then
            ' The format is restored before the value is set, so a picker left blank by an earlier
            ' call shows the date again.
            thedatepicker.CustomFormat = "dd/MM/yyyy"
            thedatepicker.Value = thedate
        Else
            ' The picker gets a valid placeholder value while blank. The single-space CustomFormat
            ' hides it and is the marker that GetDateStringOrBlank and GetDateValueOrBlank test.
            ' CustomFormat only takes effect when the picker's Format is Custom.
            thedatepicker.Value = Date.Now
            thedatepicker.CustomFormat = " "
        End If
    End Sub

    ''' <summary>
    ''' Setting both SelectedIndex and Text removes the selection and any text left in the edit part
    ''' of the combo.
    ''' </summary>
    Public Sub ClearCombo(thecombo As ComboBox)
        'Καθαρισμός ComboBox
        With thecombo
            .SelectedIndex = -1
            .Text = ""
        End With
    End Sub

    ''' <summary>
    ''' Returns "" for a blank picker, otherwise the day-first string. The invariant culture keeps
    ''' "/" as the separator whatever the regional settings are, which matches the day-first formats
    ''' that GetDateValueFromString accepts.
    ''' </summary>
    Public Function GetDateStringOrBlank(thedatepicker As DateTimePicker) As String
        If thedatepicker.CustomFormat = " " Then Return ""
        Return thedatepicker.Value.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' For a blank picker the placeholder Value is ignored and the sentinel is returned, so the
    ''' stored data keeps the "no date" state.
    ''' </summary>
    Public Function GetDateValueOrBlank(thedatepicker As DateTimePicker) As Date
        If thedatepicker.CustomFormat = " " Then
            Return DateSerial(1900, 1, 1)
        Else
            Return thedatepicker.Value
        End If
    End Function

    ''' <summary>
    ''' The sentinel becomes "". When addhour is set, the time is added in 24-hour HH:mm:ss form.
    ''' The invariant culture keeps "/" and ":" literal, so the result parses back through
    ''' GetDateValueFromString.
    ''' </summary>
    Public Function GetDateStringFromDate(thedate As Date, Optional addhour As Boolean = False) As String
        If thedate = DateSerial(1900, 1, 1) Then
            Return ""
        Else
            If Not addhour Then
                Return thedate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            Else
                Return thedate.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture)
            End If
        End If
    End Function

    ''' <summary>
    ''' Formats with the current culture because no provider is passed. thepart is any .NET date
    ''' format string: "yyyy" gives the four-digit year, and "MMMM" gives the month name in the
    ''' current culture.
    ''' </summary>
    Public Function GetDatePartStringFromDate(thedate As Date, thepart As String) As String
        If thedate = DateSerial(1900, 1, 1) Then
            Return ""
        Else
            Return thedate.ToString(thepart)
        End If
    End Function

    Public Function GetDateValueFromString(thedate As String) As Date
        'Επιστρέφει μια τιμή ημερομηνίας από ένα String
        'Σε Περίπτωση που είναι κενό ή με κάποιο άλλο πρόβλημα επιστροφή 1/1/1900
        Dim thedefaultdate As Date = DateSerial(1900, 1, 1)
        ' An empty string returns the sentinel without any message.
        If thedate = "" Then Return thedefaultdate
        Dim tempdate As Date

        'Αν είναι ενεργή η μετατροπή τότε fix την ημερομηνία
        If MyTaxFriendModule.DateConvertToGR Then
            'Υποστηριζόμενες Ημερομηνίες: MM/dd/yyyy, M/d/yyyy, MM-dd-yyyy
            Dim allowedformats() As String
            ' When DateConvertToGR is True, stored strings are read month-first. Only these six
            ' exact patterns are accepted, with or without a time part.
            ReDim allowedformats(5)
            allowedformats(0) = "MM/dd/yyyy"
            allowedformats(1) = "M/d/yyyy"
            allowedformats(2) = "MM-dd-yyyy"
            allowedformats(3) = "MM/dd/yyyy HH:mm:ss"
            allowedformats(4) = "M/d/yyyy HH:mm:ss"
            allowedformats(5) = "MM-dd-yyyy HH:mm:ss"

            ' In this branch a failed parse returns the sentinel silently, without the warning
            ' that the day-first branch shows.
            If Date.TryParseExact(thedate, allowedformats, System.Globalization.DateTimeFormatInfo.InvariantInfo, Globalization.DateTimeStyles.None, tempdate) Then
                Return tempdate
            Else
                Return DateSerial(1900, 1, 1)
            End If

        Else
            'Αν λειτουργεί κανονικά

            'Υποστηριζόμενες Ημερομηνίες: dd/MM/yyyy, d/M/yyyy, dd-MM-yyyy
            Dim allowedformats() As String
            ' The normal branch accepts the day-first forms, including the "dd/MM/yyyy HH:mm:ss"
            ' form that GetDateStringFromDate writes when addhour is set, so saved values parse
            ' back.
            ReDim allowedformats(5)
            allowedformats(0) = "dd/MM/yyyy"
            allowedformats(1) = "d/M/yyyy"
            allowedformats(2) = "dd-MM-yyyy"
            allowedformats(3) = "dd/MM/yyyy HH:mm:ss"
            allowedformats(4) = "d/M/yyyy HH:mm:ss"
            allowedformats(5) = "dd-MM-yyyy HH:mm:ss"

            If Date.TryParseExact(thedate, allowedformats, System.Globalization.DateTimeFormatInfo.InvariantInfo, Globalization.DateTimeStyles.None, tempdate) Then
                Return tempdate
            Else
                ' DateErrorOnce is a module flag. After the first warning, later bad dates return
                ' the sentinel without any message. Nothing in this file resets the flag.
                If DateErrorOnce = False Then
                    MsgBox("Πρόβλημα κατά την ανάγνωση της ημερομηνίας " & thedate & ". Η ημερομηνία δεν έχει τη σωστή μορφή. Αν έχετε μεταφέρει τη βάση δεδομένων από άλλον υπολογιστή με διαφορετική κωδικοποίηση, δοκιμάστε να κάνετε μετατροπή των ημερομηνιών από τις επιλογές στο κάτω μέρος στο παράθυρο εισόδου.", vbCritical, "Πρόβλημα στη μορφή ημερομηνίας")
                    DateErrorOnce = True
                End If
                Return DateSerial(1900, 1, 1)
            End If
        End If

    End Function

    ''' <summary>
    ''' Gives 14 digits from year down to second, so file names built from it sort in time order as
    ''' plain text.
    ''' </summary>
    Public Function GetDateForFilename(thedate As Date) As String
        Return thedate.ToString("yyyyMMddHHmmss")
    End Function

    ''' <summary>
    ''' An empty string returns thedefaultvalue, which is -1 unless the caller passes another value.
    ''' A non-empty string that CInt cannot convert raises an exception instead of returning the
    ''' default.
    ''' </summary>
    Public Function GetIntegerValueOrMinusOne(theinteger As String, Optional thedefaultvalue As Integer = -1) As Integer
        If theinteger = "" Then
            Return thedefaultvalue
        Else
            Return CInt(theinteger)
        End If
    End Function

    ''' <summary>
    ''' CByte only accepts values from 0 to 255, so "300" raises an OverflowException. Empty input
    ''' returns thedefaultvalue.
    ''' </summary>
    Public Function GetByteValueOrZero(thebyte As String, Optional thedefaultvalue As Byte = 0) As Byte
        If thebyte = "" Then
            Return thedefaultvalue
        Else
            Return CByte(thebyte)
        End If
    End Function

    ''' <summary>
    ''' CBool accepts "True" and "False" and numeric strings, with "0" giving False. Any other text
    ''' raises an exception, and empty input gives False.
    ''' </summary>
    Public Function GetBooleanValueOrFalse(theboolean As String) As Boolean
        If theboolean = "" Then
            Return False
        Else
            Return CBool(theboolean)
        End If
    End Function


    ''' <summary>
    ''' Acts only when Caps Lock is on. It sends a key-down and then a key-up of VK_CAPITAL through
    ''' keybd_event; the pair makes one full keypress, which toggles the lock off.
    ''' </summary>
    Public Sub DisableCapsLock()
        If Console.CapsLock = True Then
            keybd_event(VK_CAPITAL, &H45, KEYEVENTF_EXTENDEDKEY, 0)
            keybd_event(VK_CAPITAL, &H45, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        End If
    End Sub

    ''' <summary>
    ''' Clears the combo and then fills it from the array chosen by a key string. An unknown key
    ''' leaves the combo empty. Items are added in array order, so SelectedIndex equals the array
    ''' index that the GetUserInfoListOfStrings_*_StringByID functions expect.
    ''' </summary>
    Public Sub FillTheListsCombobox(thelist As String, thecombobox As ComboBox)
        'Συμπλήρωσε τα Comboboxes
        With thecombobox
            'Καθάρισε πρώτα
            .Items.Clear()

            ' The keys are compared exactly, so they must be passed in lower case as written here.
            Select Case thelist
                Case "gender"
                    If GenderList.Length > 0 Then
                        For i = 0 To GenderList.Length - 1
                            .Items.Add(GenderList(i))
                        Next
                    End If

                Case "childgender"
                    If ChildGenderList.Length > 0 Then
                        For i = 0 To ChildGenderList.Length - 1
                            .Items.Add(ChildGenderList(i))
                        Next
                    End If

                Case "familystatus"
                    If FamilyStatusList.Length > 0 Then
                        For i = 0 To FamilyStatusList.Length - 1
                            .Items.Add(FamilyStatusList(i))
                        Next
                    End If

                Case "education"
                    If EducationTypeList.Length > 0 Then
                        For i = 0 To EducationTypeList.Length - 1
                            .Items.Add(EducationTypeList(i))
                        Next
                    End If

                Case "bank"
                    If BanksList.Length > 0 Then
                        For i = 0 To BanksList.Length - 1
                            .Items.Add(BanksList(i))
                        Next
                    End If

                Case "idtype"
                    If IDTypeList.Length > 0 Then
                        For i = 0 To IDTypeList.Length - 1
                            .Items.Add(IDTypeList(i))
                        Next
                    End If

                Case "fueltype"
                    If FuelTypeList.Length > 0 Then
                        For i = 0 To FuelTypeList.Length - 1
                            .Items.Add(FuelTypeList(i))
                        Next
                    End If

            End Select
        End With
    End Sub

    ''' <summary>
    ''' An id outside the array, such as -1 from a combo with no selection, raises an exception
    ''' inside the Try and comes back as "". The four functions below follow the same pattern for
    ''' their own arrays.
    ''' </summary>
    Public Function GetUserInfoListOfStrings_Gender_StringByID(theid As Integer) As String
        Try
            Return GenderList(theid)
        Catch ex As Exception
            'Γύρισε ένα blank λευκό string
            Return ""
        End Try
    End Function

    Public Function GetUserInfoListOfStrings_Education_StringByID(theid As Integer) As String
        Try
            Return EducationTypeList(theid)
        Catch ex As Exception
            'Γύρισε ένα blank λευκό string
            Return ""
        End Try
    End Function

    Public Function GetUserInfoListOfStrings_FamilyStatus_StringByID(theid As Integer) As String
        Try
            Return FamilyStatusList(theid)
        Catch ex As Exception
            'Γύρισε ένα blank λευκό string
            Return ""
        End Try
    End Function

    Public Function GetUserInfoListOfStrings_ChildGender_StringByID(theid As Integer) As String
        Try
            Return ChildGenderList(theid)
        Catch ex As Exception
            'Γύρισε ένα blank λευκό string
            Return ""
        End Try
    End Function

    Public Function GetUserInfoListOfStrings_IDType_StringByID(theid As Integer) As String
        Try
            Return IDTypeList(theid)
        Catch ex As Exception
            'Γύρισε ένα blank λευκό string
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Joins the checked items with "|" in their checked order. For example, checking "A" and "C"
    ''' gives "A|C". FillFromTo_SeparatedString_StringList splits such a string back into a list.
    ''' </summary>
    Public Function GetUserCategoriesStringFromCheckedListbox(thelistbox As CheckedListBox) As String
        'Διαβάζει το ListBox με τις κατηγορίες και γυρίζει το string
        With thelistbox
            If .CheckedItems.Count = 0 Then Return ""

            Dim thecategoriestext As String = ""
            For i = 0 To .CheckedItems.Count - 1
                If i = 0 Then
                    ' CheckedItems holds Objects, so this line relies on an implicit conversion to
                    ' String.
                    thecategoriestext = .CheckedItems(i)
                Else
                    thecategoriestext = thecategoriestext & "|" & .CheckedItems(i)
                End If
            Next
            Return thecategoriestext
        End With
    End Function

    ''' <summary>
    ''' Uses the same "|" format as the category string. For example, {"x", "y", "z"} gives "x|y|z",
    ''' and an empty list gives "".
    ''' </summary>
    Public Function FillFromTo_StringList_SeparatedString(thelist As List(Of String)) As String
        'Φτιάξε από ένα List of Strings, ένα String με Separators
        If thelist.Count = 0 Then Return ""

        Dim thestring As String = ""
        For i = 0 To thelist.Count - 1
            If i = 0 Then
                thestring = thelist(i)
            Else
                thestring = thestring & "|" & thelist(i)
            End If
        Next

        Return thestring
    End Function

    ''' <summary>
    ''' Fills the caller's list in place rather than returning a new one. The list is cleared even
    ''' for empty input, so "" leaves it empty, and "A|B" adds two entries.
    ''' </summary>
    Public Sub FillFromTo_SeparatedString_StringList(thestring As String, thelist As List(Of String))
        'Στο thelist βάλε τα στοιχεία του thestring
        thelist.Clear()
        If thestring = "" Then Exit Sub

        Dim cat_array() As String = thestring.Split("|"c)

        For i = 0 To cat_array.Length - 1
            thelist.Add(CStr(cat_array(i)))
        Next
    End Sub

    ''' <summary>
    ''' Lists the children whose AFMOwner equals theownerafm exactly. This differs from the
    ''' case-insensitive test in GetChildIndexbyAMKAandParentAFM.
    ''' </summary>
    Public Sub FillChildrenListView(theownerafm As String, thelistview As ListView)
        'Συμπλήρωσε το ListView με τα παιδιά
        With thelistview
            ' Unlike the car and hospital fillers, this one has no early exit on an empty list, so
            ' the status label below is always refreshed.
            .Items.Clear()
            .BeginUpdate()
            For i = 0 To MyTaxFriendModule.ChildrenInfo.Count - 1
                If MyTaxFriendModule.ChildrenInfo(i).AFMOwner = theownerafm Then
                    With MyTaxFriendModule.ChildrenInfo(i)
                        ' The item text is the record's index in ChildrenInfo, not its row number.
                        ' After filtering, the first row may carry "5", and callers read that text
                        ' to reach the record. The trailing numbers mark the column positions.
                        Dim theitem As ListViewItem = thelistview.Items.Add(CStr(i))
                        theitem.SubItems.Add(.Surname)  '1
                        theitem.SubItems.Add(.Firstname)  '2
                        theitem.SubItems.Add(.FathersName)  '3
                        theitem.SubItems.Add(.MothersName)  '4
                        ' A sentinel birth date shows as an empty cell.
                        theitem.SubItems.Add(GetDateStringFromDate(.BirthDate))  '5
                        theitem.SubItems.Add(.AMKA)  '6
                        theitem.SubItems.Add(.AFM)  '7
                    End With
                End If
            Next
            .EndUpdate()

            ' The count is read from UserEdit.UserChildrenInfoListView, not from thelistview, and
            ' the label is updated even when ChildrenInfo is empty.
            If UserEdit.UserChildrenInfoListView.Items.Count = 1 Then
                UserEdit.ChildrenTotalToolStripStatusLabel.Text = CStr(UserEdit.UserChildrenInfoListView.Items.Count) & " παιδί"
            Else
                UserEdit.ChildrenTotalToolStripStatusLabel.Text = CStr(UserEdit.UserChildrenInfoListView.Items.Count) & " παιδιά"
            End If
        End With
    End Sub

    Public Sub FillCarsListView(theownerafm As String, thelistview As ListView, Optional showdisabled As Boolean = True)
        'Συμπλήρωσε το ListView με τα αυτοκίνητα και κλείδωσε αυτά που είναι ανενεργά
        With thelistview
            .Items.Clear()
            ' The early return comes before BeginUpdate, so no EndUpdate call is left unmatched.
            If MyTaxFriendModule.CarsInfo.Count = 0 Then Exit Sub
            .BeginUpdate()
            For i = 0 To MyTaxFriendModule.CarsInfo.Count - 1
                If MyTaxFriendModule.CarsInfo(i).AFMOwner = theownerafm Then
                    'Ελέγχεται αν εμφανίζει το συγκεκριμένο αυτοκίνητο ενώ είναι ανενεργό
                    Dim addtheitem As Boolean = True
                    ' An inactive car is skipped when showdisabled is False. Otherwise it is
                    ' listed and drawn in red further down.
                    If MyTaxFriendModule.CarsInfo(i).Active = False Then
                        'Αν θέλει να μην εμφανίσει τα ανενεργά
                        If showdisabled = False Then addtheitem = False
                    End If

                    If addtheitem = True Then
                        With MyTaxFriendModule.CarsInfo(i)
                            ' As with children, the item text is the car's index in CarsInfo, not
                            ' its row number.
                            Dim theitem As ListViewItem = thelistview.Items.Add(CStr(i))
                            theitem.SubItems.Add(.Plate)  '1
                            theitem.SubItems.Add(.Description)  '2
                            theitem.SubItems.Add(.CarType)  '3
                            theitem.SubItems.Add(.CarColor)  '4
                            theitem.SubItems.Add(.Year)  '5
                            theitem.SubItems.Add(.InsuranceCompany)  '6
                            theitem.SubItems.Add(GetDateStringFromDate(.InsuranceEndDate))  '7
                            If .Active = False Then theitem.ForeColor = Color.Red
                        End With
                    End If
                End If
            Next
            .EndUpdate()
        End With
    End Sub

    Public Sub FillHospitalsListView(theownerafm As String, thelistview As ListView)
        'Συμπλήρωσε το ListView με τα νοσοκομεία
        With thelistview
            .Items.Clear()
            If MyTaxFriendModule.HospitalsInfo.Count = 0 Then Exit Sub
            .BeginUpdate()
            For i = 0 To MyTaxFriendModule.HospitalsInfo.Count - 1
                If MyTaxFriendModule.HospitalsInfo(i).AFM = theownerafm Then
                    With MyTaxFriendModule.HospitalsInfo(i)
                        Dim theitem As ListViewItem = thelistview.Items.Add(CStr(i))
                        theitem.SubItems.Add(.HospitalName)  '1
                        ' The username is decrypted for display. The password column shows a fixed
                        ' mask, while the decrypted password is kept in the item's Tag.
                        theitem.SubItems.Add(DecryptMe(.Username))  '2
                        theitem.SubItems.Add("*****")  '3
                        theitem.Tag = DecryptMe(.Password)
                    End With
                End If
            Next
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Counts the hospital entries for an owner and joins their CarsInfo-style list indices with
    ''' "|". For example, matches at indices 2 and 5 give (2, "2|5"), and no match gives (0, "").
    ''' </summary>
    Public Function HospitalEntries(theownerafm As String) As (Integer, String)
        'Επέστρεψε πόσες εγγραφές υπάρχουν στο HospitalsInfo για το συγκεκριμένο owner
        'Επέστρεψε και τα ids τους στο String, τα οποία είναι διαχωρισμένα με "|"
        If MyTaxFriendModule.HospitalsInfo.Count = 0 Then Return (0, "")

        Dim thecounter As Integer = 0
        Dim theids As String = ""

        For i = 0 To MyTaxFriendModule.HospitalsInfo.Count - 1
            If MyTaxFriendModule.HospitalsInfo(i).AFM = theownerafm Then
                thecounter += 1
                ' The first index is written without a leading separator, which keeps the same
                ' format as FillFromTo_StringList_SeparatedString.
                If thecounter = 1 Then
                    theids = CStr(i)
                Else
                    theids = theids & "|" & CStr(i)
                End If
            End If
        Next

        Return (thecounter, theids)
    End Function

    ''' <summary>
    ''' Takes the picker out of the blank state. Value is left as it is, so a picker blanked by
    ''' FillDateValueOrBlank then shows its placeholder date.
    ''' </summary>
    Public Sub RestoreDateFormat(thedatepicker As DateTimePicker)
        thedatepicker.CustomFormat = "dd/MM/yyyy"
    End Sub

    ''' <summary>
    ''' Writes a date in Greek words: the day in feminine form, then the month name, then the year
    ''' in masculine form. bFemale must be set before each SayNumber call because SayNumber reads
    ''' the flag.
    ''' </summary>
    Public Function SayDate(thedate As Date) As String
        Dim tempstring As String = ""
        bFemale = True
        tempstring = tempstring & SayNumber(thedate.Day) & " "
        ' SayNumber has already reset the flag. Setting it here keeps the year masculine whatever
        ' SayNumber does.
        bFemale = False
        tempstring = tempstring & SayMonth(thedate.Month) & " "
        tempstring = tempstring & SayNumber(thedate.Year)
        Return tempstring
    End Function

    ''' <summary>
    ''' Expects a month from 1 to 12; 0 or 13 raises IndexOutOfRangeException. The names are in
    ''' upper-case genitive form, which follows the day number.
    ''' </summary>
    Private Function SayMonth(themonth As Integer) As String
        Dim monthsarray() As String = New String() {"ΙΑΝΟΥΑΡΙΟΥ", "ΦΕΒΡΟΥΑΡΙΟΥ", "ΜΑΡΤΙΟΥ", "ΑΠΡΙΛΙΟΥ", "ΜΑΪΟΥ", "ΙΟΥΝΙΟΥ", "ΙΟΥΛΙΟΥ", "ΑΥΓΟΥΣΤΟΥ", "ΣΕΠΤΕΜΒΡΙΟΥ", "ΟΚΤΩΒΡΙΟΥ", "ΝΟΕΜΒΡΙΟΥ", "ΔΕΚΕΜΒΡΙΟΥ"}
        Return monthsarray(themonth - 1)
    End Function

    ''' <summary>
    ''' Builds Greek words for a whole number from its decimal text. It handles the last two digits
    ''' first, then puts the hundreds word in front, then puts in front whatever SayThousands
    ''' returns for the rest.
    ''' </summary>
    Private Function SayNumber(ByVal curAmount As Long) As String
        Dim dblAmount As Double
        Dim lngRightAmount As Integer
        Dim strTeliko As Object
        ' Rounding a Long to 0 digits leaves its value unchanged; the result is only converted to
        ' Double.
        dblAmount = Math.Round(curAmount, 0)
        strTeliko = ""

        ' Str puts a leading space before a non-negative number, and Right takes its last two
        ' characters. For example, 345 becomes " 345", then "45", then 45, while 7 becomes " 7"
        ' and Val reads it as 7.
        lngRightAmount = CInt(Val(Microsoft.VisualBasic.Right(Str(dblAmount), 2)))

        'Μέχρι 2 ψηφία
        If dblAmount = 0 Then
        Else
            ' Values under 20 get a single word from SayUniqueFemale or SayUnique, chosen by
            ' bFemale. Larger values are split into tens and units, so 45 gives SayTens(45)
            ' followed by the word for 5.
            If lngRightAmount < 20 Then
                strTeliko = strTeliko & IIf(strTeliko = "", "", " ") & IIf(bFemale, SayUniqueFemale(lngRightAmount), SayUnique(lngRightAmount)) & " "
            Else
                strTeliko = strTeliko & SayTens(lngRightAmount) & " "
                ' This expression is the units digit (45 - 40 = 5). A zero units digit adds
                ' nothing, so 40 gives only SayTens.
                If (lngRightAmount - ((lngRightAmount \ 10) * 10)) > 0 Then
                    strTeliko = strTeliko & IIf(bFemale, SayUniqueFemale(lngRightAmount - ((lngRightAmount \ 10) * 10)), SayUnique(lngRightAmount - ((lngRightAmount \ 10) * 10))) & " "
                End If
            End If

            ' Removes the last two digits' value, so 345 becomes 300.
            dblAmount = dblAmount - lngRightAmount

            'Τον πρώτο αριθμό των τριών ψηφίων
            lngRightAmount = CInt(Val(Microsoft.VisualBasic.Right(Str(dblAmount), 3)))

            'Ψάξε για εκατοντάδες αν είναι πάνω από 100 € ή αν είναι πάνω από 0 ΕΥΡΩ ή αν είναι 100 ευρώ που σε αυτή την περίπτωση γράψε ΕΚΑΤΟ
            If (lngRightAmount > 100) Or (lngRightAmount = 100 And strTeliko <> "") Then
                ' The last three characters of " 300" give 300. The hundreds word goes in front of
                ' the tens and units already built, so 345 reads as hundreds, then tens, then
                ' units.
                strTeliko = IIf(bFemale, SayHundredsFemale(lngRightAmount), SayHundreds(lngRightAmount)) & " " & strTeliko
            End If

            ' When the last two digits added nothing and the hundreds part is exactly 100, the
            ' literal word is used in place of a SayHundreds call.
            If lngRightAmount = 100 And (strTeliko = "") Then strTeliko = "ΕΚΑΤΟ"
            ' Removes the hundreds, so 1345 goes 1300 and then 1000. What is left is a whole
            ' multiple of 1000.
            dblAmount = dblAmount - lngRightAmount

            'Ψάξε για πάνω από 1000 ευρώ
            If dblAmount >= 1000 Then
                ' The full remaining amount, such as 1000 and not 1, is passed to SayThousands,
                ' and its words are put in front.
                strTeliko = SayThousands(dblAmount) & " " & strTeliko
            End If
        End If

        ' Resets the flag so the next caller starts in masculine form. For 0 no words are added
        ' and "" is returned; otherwise the result ends with a trailing space.
        bFemale = False
        Return strTeliko
    End Function

End Module
