' Shared helpers for the rest of the module. Several functions spell Greek number words from fixed
' tables for 1–19, the tens and the hundreds, with separate feminine tables, and SayThousands
' hands the thousands part back to SayNumber. Each table is indexed straight from the input, so
' callers must split a value into these ranges first. Thin wrappers pick one of two Simple3Des
' pass values for general and log text, and small helpers handle Unix time, the program folder,
' links, language guessing and zero padding. The ListView routines edit lists in place, and
' MoveUp/MoveDown decide which selected items move before calling the single-item
' MoveListViewItemUp/Down.
Imports System.Text.RegularExpressions

Partial Module MyTaxFriendModule

#Region "ReadyFunctions"
    Private Function SayUnique(ByVal iNumber As Integer) As String
        Dim MyText As String
        Dim Unique As String() = {"ΕΝΑ", "ΔΥΟ", "ΤΡΙΑ", "ΤΕΣΣΕΡΑ", "ΠΕΝΤΕ", "ΕΞΙ", "ΕΠΤΑ", "ΟΚΤΩ", "ΕΝΝΙΑ", "ΔΕΚΑ", "ΕΝΤΕΚΑ",
                                  "ΔΩΔΕΚΑ", "ΔΕΚΑΤΡΙΑ", "ΔΕΚΑΤΕΣΣΕΡΑ", "ΔΕΚΑΠΕΝΤΕ", "ΔΕΚΑΕΞΙ", "ΔΕΚΑΕΠΤΑ", "ΔΕΚΑΟΚΤΩ", "ΔΕΚΑΕΝΝΙΑ"}
        ' The table is zero-based, so valid input is 1 to 19. For example, 13 reads index 12,
        ' "ΔΕΚΑΤΡΙΑ", while 0 or anything above 19 throws IndexOutOfRangeException.
        MyText = Unique(iNumber - 1)
        Unique = Nothing
        Return MyText
    End Function

    Private Function SayTens(ByVal iNumber As Integer) As String
        Dim MyText As String
        Dim Tens As String() = {"ΔΕΚΑ-Dummy", "ΕΙΚΟΣΙ", "ΤΡΙΑΝΤΑ", "ΣΑΡΑΝΤΑ", "ΠΕΝΗΝΤΑ", "ΕΞΗΝΤΑ", "ΕΒΔΟΜΗΝΤΑ", "ΟΓΔΟΝΤΑ", "ΕΝΕΝΗΝΤΑ"}
        ' Integer division picks the tens digit. For example, 45 gives 45 \ 10 - 1 = 3, "ΣΑΡΑΝΤΑ".
        ' Inputs 10 to 19 land on the placeholder first entry, and values below 10 give index -1
        ' and throw, so the caller must use SayUnique for anything under 20.
        MyText = Tens(iNumber \ 10 - 1)
        Tens = Nothing
        Return MyText
    End Function

    Private Function SayHundreds(ByVal iNumber As Integer) As String
        Dim MyText As String
        Dim Hundreds As String() = {"ΕΚΑΤΟΝ", "ΔΙΑΚΟΣΙΑ", "ΤΡΙΑΚΟΣΙΑ", "ΤΕΤΡΑΚΟΣΙΑ", "ΠΕΝΤΑΚΟΣΙΑ", "ΕΞΑΚΟΣΙΑ", "ΕΠΤΑΚΟΣΙΑ", "ΟΚΤΑΚΟΣΙΑ", "ΕΝΝΙΑΚΟΣΙΑ"}
        ' Only the hundreds digit matters, and the remainder is ignored. For example, 250 gives
        ' 250 \ 100 - 1 = 1, "ΔΙΑΚΟΣΙΑ". Input from 1000 upward gives index 9 or more and throws.
        MyText = Hundreds(iNumber \ 100 - 1)
        Hundreds = Nothing
        Return MyText
    End Function

    Private Function SayThousands(ByVal iNumber As Long) As String
        ' The shared flag is set before SayNumber runs, so the thousands count is spelled with the
        ' feminine tables. The flag stays set after this call returns.
        bFemale = True
        ' IIf evaluates both branches, so SayNumber is called and the flag is set even when the
        ' input is exactly 1000. Only exactly 1000 gets the fixed word. Any other value, for
        ' example 1500, becomes SayNumber(1) followed directly by "ΧΙΛΙΑΔΕΣ" with no space, and
        ' the remainder below 1000 is not spelled here.
        Return CStr(IIf(iNumber = 1000, "ΧΙΛΙΑ", SayNumber(iNumber \ 1000) & "ΧΙΛΙΑΔΕΣ"))
    End Function

    Private Function SayUniqueFemale(ByVal iNumber As Integer) As String
        Dim MyText As String
        Dim Unique As String() = {"ΜΙΑ", "ΔΥΟ", "ΤΡΕΙΣ", "ΤΕΣΣΕΡΙΣ", "ΠΕΝΤΕ", "ΕΞΙ", "ΕΠΤΑ", "ΟΚΤΩ", "ΕΝΝΙΑ", "ΔΕΚΑ", "ΕΝΤΕΚΑ",
                                  "ΔΩΔΕΚΑ", "ΔΕΚΑΤΡΕΙΣ", "ΔΕΚΑΤΕΣΣΕΡΕΙΣ", "ΔΕΚΑΠΕΝΤΕ", "ΔΕΚΑΕΞΙ", "ΔΕΚΑΕΠΤΑ", "ΔΕΚΑΟΚΤΩ", "ΔΕΚΑΕΝΝΙΑ"}
        ' Same indexing as SayUnique, 1 to 19. The forms differ only where Greek inflects: 1, 3,
        ' 4, 13 and 14. For example, 3 gives "ΤΡΕΙΣ" here but "ΤΡΙΑ" in SayUnique.
        MyText = Unique(iNumber - 1)
        Unique = Nothing
        Return MyText
    End Function

    Private Function SayHundredsFemale(ByVal iNumber As Integer) As String
        Dim MyText As String
        Dim Hundreds As String() = {"ΕΚΑΤΟΝ", "ΔΙΑΚΟΣΙΕΣ", "ΤΡΙΑΚΟΣΙΕΣ", "ΤΕΤΡΑΚΟΣΙΕΣ", "ΠΕΝΤΑΚΟΣΙΕΣ", "ΕΞΑΚΟΣΙΕΣ", "ΕΠΤΑΚΟΣΙΕΣ", "ΟΚΤΑΚΟΣΙΕΣ", "ΕΝΝΙΑΚΟΣΙΕΣ"}
        ' Same hundreds-digit indexing as SayHundreds. A hundred alone is "ΕΚΑΤΟΝ" in both tables,
        ' and the forms differ only from 200 on.
        MyText = Hundreds(iNumber \ 100 - 1)
        Hundreds = Nothing
        Return MyText
    End Function

    Public Function RealDirectoryPath() As String
        ' The result always ends with a backslash, so callers can append a file name directly
        ' whether or not the framework path already ends with one.
        If Right(My.Application.Info.DirectoryPath, 1) = "\" Then
            Return My.Application.Info.DirectoryPath
        Else
            Return My.Application.Info.DirectoryPath & "\"
        End If
    End Function

    Public Sub ShowPasswordStyleOrNot(thetextbox As System.Windows.Forms.TextBox)
        ' Each call flips masking, so two calls restore the original state.
        thetextbox.UseSystemPasswordChar = Not thetextbox.UseSystemPasswordChar
    End Sub
    Public Function DecryptMe(ByVal thestring As String) As String
        ' The Simple3Des object is built even when the input is empty. Text encrypted with
        ' EncryptMe can only be read back with DecryptMe, because the two pairs use different pass
        ' values.
        Dim MyDec As New Simple3Des(PassMePlease)
        ' Empty input short-circuits to an empty result without touching the cipher, so stored
        ' blank values round-trip as blank.
        If thestring = "" Then Return ""
        Return MyDec.DecryptData(thestring)
    End Function
    Public Function EncryptMe(ByVal thestring As String) As String
        Dim MyEnc As New Simple3Des(PassMePlease)
        If thestring = "" Then Return ""
        Return MyEnc.EncryptData(thestring)
    End Function
    Public Function DecryptLog(ByVal thestring As String) As String
        ' The log pair uses PassMePleaseLog, so log text and general text cannot be decrypted with
        ' each other's function.
        Dim MyDec As New Simple3Des(PassMePleaseLog)
        If thestring = "" Then Return ""
        Return MyDec.DecryptData(thestring)
    End Function
    Public Function EncryptLog(ByVal thestring As String) As String
        Dim MyEnc As New Simple3Des(PassMePleaseLog)
        If thestring = "" Then Return ""
        Return MyEnc.EncryptData(thestring)
    End Function
    Public Function ConvertUnixToDate(timestamp As Double) As Date
        ' The result's Kind is Unspecified and no time zone conversion is applied. Fractional
        ' seconds are kept, and 86400 gives exactly one day after the epoch.
        Return New DateTime(1970, 1, 1, 0, 0, 0).AddSeconds(timestamp)
    End Function
    Public Function ConvertDateToUnix(thedatetime As Date) As Double
        ' DateDiff returns whole seconds as a Long, which is widened to Double. Dates before the
        ' epoch give negative values.
        Return DateDiff(DateInterval.Second, DateSerial(1970, 1, 1), thedatetime)
    End Function
    Public Sub OpenExternalLink(thelink As String)
        Try
            ' The string is passed to the shell as is, so it can be a web address or a file path.
            Process.Start(thelink)
        Catch ex As Exception
            ' Any failure is shown to the user in a critical message box instead of being thrown,
            ' so callers never see the error.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία")
        End Try
    End Sub
    Public Function DetectLanguage(text As String) As String
        Dim greekCount As Integer = 0
        Dim englishCount As Integer = 0

        For Each c As Char In text
            Dim [cInt] As Integer = AscW(c)
            ' This range is the Greek and Coptic block, so Greek punctuation and marks in that
            ' block count too. Extended Greek characters outside it are not counted.
            If ([cInt] >= &H370 AndAlso [cInt] <= &H3FF) Then
                greekCount += 1
            ElseIf Char.IsLetter(c) AndAlso [cInt] <= &H7F Then
                englishCount += 1
            End If
        Next

        ' The larger count wins. For example, "Γεια hi" counts 4 to 2 and gives "GR". A tie,
        ' including text with no counted letters, returns an empty string.
        If greekCount > englishCount Then
            Return "GR"
        ElseIf englishCount > greekCount Then
            Return "EN"
        Else
            Return ""
        End If
    End Function
    Public Function AddDigitsToNumber(ByVal thenumber As Byte, ByVal totaldigits As Byte) As String
        ' The D formats pad with leading zeros but never truncate. For example, 5 with 2 digits
        ' gives "05", while 123 with 2 digits stays "123". Any other width returns the plain
        ' number.
        Select Case totaldigits
            Case 2
                Return thenumber.ToString("D2")
            Case 3
                Return thenumber.ToString("D3")
            Case 4
                Return thenumber.ToString("D4")
            Case Else
                Return thenumber.ToString
        End Select
    End Function
#End Region

    Class DataAsfalistikiIkanotitaEmmesa
        Public Surname As String = ""
        Public Firstname As String = ""
        ''' <summary>
        ''' The birth date starts at a fixed early default rather than Date.MinValue, so code that
        ''' tests for an unset date must compare against that value.
        ''' </summary>
        Public BirthDate As Date = DateSerial(1900, 1, 1)
        Public Active As Boolean = False
    End Class
    Partial Class DataUsers
        'Taxation Info
        Public AFM As String
        Public Eponimo As String
        Public Onoma As String
        Public EponimoPatera As String
        Public OnomaPatera As String
        Public EponimoMiteras As String
        Public OnomaMiteras As String
        Public HmerominiaGennisis As Date
        Public ToposGennisis As String
        Public IDType As Integer
        Public IDNumber As String
        Public IDIssueDate As Date
        Public IDIssueService As String
        Public DOY As String
        Public AFMSoulmate As String
        Public AMKASoulmate As String
        Public EponimoSoulmate As String
        Public OnomaSoulmate As String
        Public AMKA As String
        Public AM_OAEE As String
        Public AM_IKA As String
        Public AM_DIAS As String
        Public AM_OGA As String
        Public HomeAddress_Street As String
        Public HomeAddress_Number As String
        Public HomeAddress_Area As String
        Public HomeAddress_TK As String
        Public HomeAddress_City As String
        Public HomeAddress_Telephone As String
        Public IsForeigner As Boolean
        Public Foreigner_City As String
        Public Foreigner_Country As String
        Public WorkAddress_Street As String
        Public WorkAddress_Number As String
        Public WorkAddress_Area As String
        Public WorkAddress_TK As String
        Public WorkAddress_City As String
        Public WorkAddress_Telephone As String
        Public WorkAddress_Profession As String
        Public WorkAddress_StartDate As Date
        Public Email As String
        Public MobilePhone As String
        Public IBAN As String
        Public ClientDisabled As Boolean
        Public OAED_Number As String
        Public DisabilityLevel As Byte
        Public Gender As Integer
        Public WorkAddress_EndDate As Date
        Public FamilyStatus As Integer
        Public EducationType As Integer
        'Personal Info
        Public CarLicenceEndDate As Date
        Public Passport_Number As String
        Public Passport_IssueDate As Date
        Public Passport_ExpirationDate As Date
        Public ResidencePermit_Number As String
        Public ResidencePermit_IssueDate As Date
        Public ResidencePermit_ExpirationDate As Date
        Public Nationality As String
        'Others
        Public HomeAddress_ElectricityNumber As String
        Public HomeAddress_Size As Integer
        Public HomeAddress_ATAK As String
        Public HomeAddress_ContractNumber As String
        Public HomeAddress_ContractExpirationDate As Date
        Public Notes As String
        Public IBAN_Bank As String
        'Work Info
        Public Work_BossAFM As String
        Public Work_BossAMKA As String
        Public Work_BossName As String
        'Unemployed
        Public Work_Unemployed_OAEDCardID As String
        Public Work_Unemployed_OAEDCardStartDate As Date
        Public Work_Unemployed_OAEDCardExpireDate As Date
        Public HomeAddress_OwnerAFM As String
        Public HomeAddress_NoRent As Boolean
        Public Foreigner_AFM As String
        Public WorkAddress_KAD As String
        Public Categories As String
        Public Index As String
        Public PersonalNumber As String
        Public WorkAddress_DOY As String
        Public WorkAddress_Title As String
        Public WorkAddress_NomikoDescr As String
        Public WorkAddressFPAActive As String
        Public AsfalistikiEnimerotita_LastUpdate As Date
        Public AsfalistikiEnimerotita_Active As Boolean
        Public AsfalistikiEnimerotita_ActiveUpTo As Date
        ''' <summary>
        ''' No field in DataUsers has an initializer, so this list is Nothing until someone creates
        ''' it. String fields likewise start as Nothing rather than "", unlike the defaults in
        ''' DataAsfalistikiIkanotitaEmmesa.
        ''' </summary>
        Public AsfalistikiEnimerotita_EmmesaList As List(Of DataAsfalistikiIkanotitaEmmesa)
        Public HomeAddress_KAEK As String
        Public HmerominiaThanatou As Date
        Public DisabilityStartDate As Date
        Public DisabilityEndDate As Date
        Public DisabilityActive As Boolean
        Public OPEKA_Stegasi_AitisiNo As String
        Public OPEKA_Stegasi_State As String
        Public OPEKA_Stegasi_PeriodFrom As Date
        Public OPEKA_Stegasi_PeriodTo As Date
        Public OPEKA_Stegasi_Money As Integer
        Public OPEKA_Stegasi_InfoDate As String
        Public OPEKA_KEA_AitisiNo As String
        Public OPEKA_KEA_State As String
        Public OPEKA_KEA_PeriodFrom As Date
        Public OPEKA_KEA_PeriodTo As Date
        Public OPEKA_KEA_Money As Integer
        Public OPEKA_KEA_InFoDate As String
        Public OPEKA_KOT_AitisiNo As String
        Public OPEKA_KOT_State As String
        Public OPEKA_KOT_Date As Date
        Public OPEKA_KOT_Category As String
        Public OPEKA_KOT_InfoDate As String
        Public WorkGEMI_Number As String
        Public WorkGEMI_EpimelitirioDesc As String
        Public WorkGEMI_EpimelitirioNumber As String
        Public HomeAddress_IsSoulmate As Boolean
        Public Work_BossAME As String
        Public Work_Unemployed_OAEDDepartment As String
        Public Work_BossStartDate As Date
        Public IDExpirationDate As Date
        Public AADE_Thermansi_AitisiNo As String
        Public AADE_Thermansi_FuelType As String
        Public AADE_Thermansi_State As String
        Public AADE_Thermansi_Period As String
        Public AADE_Thermansi_Date As String
        Public AADE_Thermansi_Result As String
        Public AADE_Thermansi_InfoDate As String
        Public AMErgodoti As String
        Public OPEKA_A21_AitisiNo As String
        Public OPEKA_A21_Date As String
        Public OPEKA_A21_State As String
        Public OPEKA_A21_PaymentsCalculationDate As String
        Public OPEKA_A21_MoneyCalculation As Integer
        Public OPEKA_A21_MoneyGotAlready As Integer
        Public OPEKA_A21_InfoDate As String
        Public Codes_AADE_Username As String
        Public Codes_AADE_Password As String
        Public Codes_AADE_Key As String
        Public Codes_IKA_Username As String
        Public Codes_IKA_Password As String
        Public Codes_IKA_Key As String
        Public Codes_IKA_Title As String
        Public Codes_OAEE_Username As String
        Public Codes_OAEE_Password As String
        Public Codes_OAEE_Key As String
        Public Codes_OAEE_Title As String
        Public Codes_Epimelitirio_Username As String
        Public Codes_Epimelitirio_Password As String
        Public Codes_Epimelitirio_Key As String
        Public Codes_Epimelitirio_Title As String
        Public Codes_GEMI_Username As String
        Public Codes_GEMI_Password As String
        Public Codes_GEMI_Key As String
        Public Codes_GEMI_Title As String
        Public Codes_Dimos_Username As String
        Public Codes_Dimos_Password As String
        Public Codes_Dimos_Key As String
        Public Codes_Dimos_Title As String
        Public Codes_Ermis_Username As String
        Public Codes_Ermis_Password As String
        Public Codes_Ermis_Key As String
        Public Codes_Ermis_Title As String
        Public Codes_OAED_Username As String
        Public Codes_OAED_Password As String
        Public Codes_OAED_Key As String
        Public Codes_OAED_Title As String
        Public Codes_KEAO_Tameio As String
        Public Codes_KEAO_Username As String
        Public Codes_KEAO_Password As String
        Public Codes_KEAO_Key As String
        Public Codes_KEAO_Title As String
        Public Codes_KEAO_Tameio2 As String
        Public Codes_KEAO_Username2 As String
        Public Codes_KEAO_Password2 As String
        Public Codes_KEAO_Key2 As String
        Public Codes_KEAO_Title2 As String
        Public Codes_EOPYY_Username As String
        Public Codes_EOPYY_Password As String
        Public Codes_EOPYY_Key As String
        Public Codes_EOPYY_Title As String
        Public Codes_timologio_Username As String
        Public Codes_timologio_Key As String
        Public Codes_timologio_Title As String
        Public Codes_timologio_FilikosUsername As String
        Public Codes_timologio_FilikosPassword As String
        Public Codes_timologio_FilikosTitle As String
    End Class
    Public Sub ListsActions_MoveUp(ByVal thelist As System.Windows.Forms.ListView)
        With thelist
            For i As Integer = 0 To .Items.Count - 1
                ' The scan runs top-down and moves an item only if nothing selected sits directly
                ' above it. A selected block therefore shifts up by one, because each move puts
                ' the unselected neighbour below the moved item. A block already touching the top
                ' stays put, since index 0 is skipped and the items below it see a selected item
                ' above. For example, A, B*, C*, D becomes B*, C*, A, D.
                If .Items(i).Selected AndAlso (i = 0 OrElse Not .Items(i - 1).Selected) Then
                    MoveListViewItemUp(thelist, i)
                End If
            Next
        End With
    End Sub
    Public Sub ListsActions_MoveDown(ByVal thelist As System.Windows.Forms.ListView)
        With thelist
            ' This mirrors MoveUp, scanning bottom-up so a selected block shifts down by one as a
            ' unit. A block touching the bottom stays where it is.
            For i As Integer = .Items.Count - 1 To 0 Step -1
                With .Items(i)
                    If .Selected AndAlso (i = thelist.Items.Count - 1 OrElse Not thelist.Items(i + 1).Selected) Then
                        MoveListViewItemDown(thelist, .Index)
                    End If
                End With
            Next
        End With
    End Sub
    Public Sub ListsActions_Delete(ByVal thelist As System.Windows.Forms.ListView)
        With thelist
            If .SelectedItems.Count = 0 Then Exit Sub
            ' Nothing is removed unless the user answers Yes.
            If MsgBox("Θέλετε να διαγράψετε τις επιλεγμένες εγγραφές;", vbQuestion + vbYesNo, "Επιβεβαίωση") = vbNo Then Exit Sub
            .BeginUpdate()
            ' Removing from the end backwards keeps the indexes of items still to be checked
            ' unchanged. Removing forwards would skip the item that slides into a freed slot.
            For i As Integer = .Items.Count - 1 To 0 Step -1
                If .Items(i).Selected Then
                    .Items.RemoveAt(i)
                End If
            Next
            .EndUpdate()
        End With
    End Sub
    Public Sub ListsActions_Duplicate(ByVal thelist As System.Windows.Forms.ListView)
        With thelist
            If .SelectedItems.Count = 0 Then Exit Sub
            .BeginUpdate()
            ' Only the first selected item is copied, even when several are selected, and the copy
            ' is appended at the end rather than next to the original.
            .Items.Add(.SelectedItems(0).Clone)
            .EndUpdate()
        End With
    End Sub
    Public Sub ListsActions_MoveEntries(ByVal sourcelist As System.Windows.Forms.ListView, ByVal destlist As System.Windows.Forms.ListView)
        Dim myarray As New List(Of ListViewItem)
        ' The selection is copied to a separate list first, because removing items from sourcelist
        ' changes its SelectedItems collection during the loop.
        For Each item As ListViewItem In sourcelist.SelectedItems
            myarray.Add(item)
        Next
        sourcelist.BeginUpdate()
        destlist.BeginUpdate()
        For Each item As ListViewItem In myarray
            ' A clone is added because a ListViewItem cannot belong to two ListViews at once.
            ' Adding the original while it is still in sourcelist throws. Moved items keep their
            ' original relative order.
            destlist.Items.Add(DirectCast(item.Clone, ListViewItem))
            sourcelist.Items.Remove(item)
        Next
        sourcelist.EndUpdate()
        destlist.EndUpdate()
    End Sub
    Public Sub ListsActions_SelectAll(ByVal thelist As System.Windows.Forms.ListView)
        With thelist
            If .Items.Count = 0 Then Exit Sub
            For i As Integer = 0 To .Items.Count - 1
                .Items(i).Selected = True
            Next
        End With
    End Sub
    Public Sub ListsActions_SelectNone(ByVal thelist As System.Windows.Forms.ListView)
        With thelist
            If .Items.Count = 0 Then Exit Sub
            For i As Integer = 0 To .Items.Count - 1
                .Items(i).Selected = False
            Next
        End With
    End Sub
    Public Sub ListsActions_CheckAll(ByVal thelist As System.Windows.Forms.ListView)
        With thelist
            If .Items.Count = 0 Then Exit Sub
            For i As Integer = 0 To .Items.Count - 1
                .Items(i).Checked = True
            Next
        End With
    End Sub
    Public Sub ListsActions_CheckNone(ByVal thelist As System.Windows.Forms.ListView)
        With thelist
            If .Items.Count = 0 Then Exit Sub
            For i As Integer = 0 To .Items.Count - 1
                .Items(i).Checked = False
            Next
        End With
    End Sub
    Public Sub MoveListViewItemUp(ByVal _ListView As ListView, ByVal selectedIndex As Integer)
        Try
            ' The passed index already equals the item's Index, so this only guards against moving
            ' the top item.
            If Not (_ListView.Items(selectedIndex).Index = 0) Then
                Dim prevItemIndex As Integer = _ListView.Items(selectedIndex).Index
                Dim prevItem As ListViewItem = _ListView.Items(selectedIndex)
                ' The item is removed and reinserted one slot higher. Any exception, such as an
                ' out-of-range index, is swallowed, and the list is simply left unchanged.
                _ListView.Items.Remove(prevItem)
                _ListView.Items.Insert(prevItemIndex - 1, prevItem)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub MoveListViewItemDown(ByVal _ListView As ListView, ByVal selectedIndex As Integer)
        Try
            ' This guards the last item, which cannot move down, and then reinserts the item at
            ' index + 1 after removing it. After the removal, that slot lies just past the old
            ' neighbour.
            If Not (_ListView.Items(selectedIndex).Index + 1 = _ListView.Items.Count) Then
                Dim nextItemIndex As Integer = _ListView.Items(selectedIndex).Index
                Dim nextItem As ListViewItem = _ListView.Items(selectedIndex)
                _ListView.Items.Remove(nextItem)
                _ListView.Items.Insert(nextItemIndex + 1, nextItem)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub ListaActions_SelectUserForListview(ByVal thelistview As System.Windows.Forms.ListView, Optional ByVal thelistviewindex As Integer = -1)
        With My.Forms.SelectFromList
            .ClearAll()
            .Users_TabPage.Enabled = True
            ' The dialog is reset first and opened on its third tab, with the user list filled
            ' before it is shown.
            .SelectTabControl.SelectedIndex = 2
            .FillUsers("")
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim tempitem As New ListViewItem
                ' This relies on a selected item existing whenever the dialog returns OK.
                ' SelectedItems(0) throws otherwise.
                tempitem.Text = .UsersListView.SelectedItems(0).Text
                ' The new row is the user key followed by that user's AFM and "surname name" from
                ' UsersInfo, looked up by the same key.
                tempitem.SubItems.Add(UsersInfo(.UsersListView.SelectedItems(0).Text).AFM)
                tempitem.SubItems.Add(UsersInfo(.UsersListView.SelectedItems(0).Text).Eponimo & " " & UsersInfo(.UsersListView.SelectedItems(0).Text).Onoma)
                ' With the default of -1 the row is appended. Any other value replaces the row at
                ' that position, which must already exist.
                If thelistviewindex = -1 Then
                    thelistview.Items.Add(tempitem)
                Else
                    thelistview.Items.Item(thelistviewindex) = tempitem
                End If
            End If
        End With
    End Sub
    Public Function FormatKAD(ByVal value As String) As String
        ' Every non-digit is stripped, so dots, spaces and letters in the input do not matter.
        Dim digits As String = Regex.Replace(value, "\D", "") ' κράτα μόνο νούμερα

        ' Four to seven digits are padded on the right with zeros to eight. For example, "47.11"
        ' becomes "4711" and then "47110000".
        If digits.Length >= 4 AndAlso digits.Length < 8 Then
            digits = digits.PadRight(8, "0"c)
        End If

        ' Any other digit count, such as three or ten, returns the caller's original text
        ' unchanged rather than the stripped digits.
        If digits.Length <> 8 Then
            Return value
        End If

        ' The eight digits are split into pairs, each followed by a dot, including a trailing dot.
        ' For example, "47110000" gives "47.11.00.00.".
        Return $"{digits.Substring(0, 2)}.{digits.Substring(2, 2)}.{digits.Substring(4, 2)}.{digits.Substring(6, 2)}."
    End Function
End Module
