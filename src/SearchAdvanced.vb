''' <summary>
''' Builds a set of field, comparison and value filters and lists the UsersInfo records that satisfy
''' all of them. Choosing a field fills the comparison and value choices according to that field's
''' type. The add button checks the entry and appends a row to SearchFilterAddListView, and the OK
''' button runs SearchProcedure over every user. A user's own fields are read by reflection on
''' DataUsers, while car and child fields are checked against the CarsInfo and ChildrenInfo records
''' whose AFMOwner equals the user's AFM. Matches go into SearchFilterResultsListView with their
''' UsersInfo index in a hidden first column, which the open and filter-on-main buttons read back.
''' </summary>
Public Class SearchAdvanced

    Private Sub SearchAdvanced_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form opens with an empty filter list, empty results and freshly sized columns.
        ClearAll()
    End Sub

    ''' <summary>
    ''' Resets both lists and the value inputs, then sizes the filter columns as fractions of the
    ''' list width. For example, a width of 500 gives 200, 100 and 175 for field, comparison and
    ''' value. The fractions add up to 0.95, which leaves some spare width.
    ''' </summary>
    Private Sub ClearAll()
        FillFieldsList()
        SearchFilterAdd_ComparisonComboBox.Items.Clear()
        SearchFilterAdd_ValueComboBox.Items.Clear()
        SearchFilterAdd_ValueComboBox.Text = ""
        With SearchFilterAddListView
            .Items.Clear()
        End With
        SearchFilterResultsListView.Items.Clear()
        With SearchFilterAddListView
            .Columns(0).Width = .Width * 0.4
            .Columns(1).Width = .Width * 0.2
            .Columns(2).Width = .Width * 0.35
        End With
        ArrangeResultListColumns()
    End Sub

    ''' <summary>
    ''' Column 0 holds the UsersInfo index and is given zero width so it stays hidden. The other
    ''' columns share 0.95 of the width: at 500 the surname, name and father's name columns get 125
    ''' each, and the AFM and AMKA columns get 50 each. The resize handler calls this again so the
    ''' widths follow the list.
    ''' </summary>
    Private Sub ArrangeResultListColumns()
        With SearchFilterResultsListView
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.25
            .Columns(2).Width = .Width * 0.25
            .Columns(3).Width = .Width * 0.25
            .Columns(4).Width = .Width * 0.1
            .Columns(5).Width = .Width * 0.1
        End With
    End Sub

    ''' <summary>
    ''' Fills the field picker from IndexOfFields. Fields whose type contains "code" are left out,
    ''' so they cannot be used as filters.
    ''' </summary>
    Private Sub FillFieldsList()
        With SearchFilterAdd_FieldsComboBox
            ' Sorting is turned off while items are added and turned on at the end, so the list is
            ' sorted once, alphabetically by field name.
            .Sorted = False
            .Items.Clear()
            If IndexOfFields.Count > 0 Then
                ' The blank entry sorts ahead of every name, so it stays first. Selecting it
                ' clears the comparison and value boxes through FillFilterAddComboboxes.
                .Items.Add("")
                For Z As Integer = 0 To IndexOfFields.Count - 1
                    If IndexOfFields(Z).FieldType.Contains("code") = False Then
                        .Items.Add(IndexOfFields(Z).FieldName)
                    End If
                Next
            End If
            .Sorted = True
        End With
    End Sub


    ''' <summary>
    ''' Rebuilds the comparison choices, and for some types the value choices, from the type that
    ''' GetIndexOfFieldsType returns for the chosen field name. The comparison strings added here
    ''' are the exact strings SearchProcedure switches on, so a change to one must be matched in the
    ''' other. A type with no case here gets no comparisons, so the add button will refuse it.
    ''' </summary>
    Private Sub FillFilterAddComboboxes()
        SearchFilterAdd_ComparisonComboBox.Items.Clear()
        SearchFilterAdd_ValueComboBox.Items.Clear()
        SearchFilterAdd_ValueComboBox.Text = ""
        ' With the blank field chosen, the comparison box stays empty. The add button then stops
        ' at the missing-comparison check, because the blank entry has index 0 rather than -1.
        If SearchFilterAdd_FieldsComboBox.Text = "" Then Exit Sub
        Select Case GetIndexOfFieldsType(SearchFilterAdd_FieldsComboBox.Text)
            ' Text types allow substring matching ("περιέχει") or equality. Numeric and date types
            ' on the next case allow equality and ordering.
            Case "text", "car_text", "child_text"
                With SearchFilterAdd_ComparisonComboBox
                    .Items.Add("περιέχει")
                    .Items.Add("=")
                End With
            Case "number", "date", "car_date", "car_number", "child_date"
                With SearchFilterAdd_ComparisonComboBox
                    .Items.Add("=")
                    .Items.Add("<")
                    .Items.Add(">")
                End With
            ' The value strings ΟΧΙ and ΝΑΙ are the only ones SearchProcedure tests for boolean
            ' fields. Any other typed value never matches.
            Case "boolean"
                With SearchFilterAdd_ComparisonComboBox
                    .Items.Add("=")
                End With
                With SearchFilterAdd_ValueComboBox
                    .Items.Add("ΟΧΙ")
                    .Items.Add("ΝΑΙ")
                End With
            ' bank_list allows substring matching because SearchProcedure compares bank values as
            ' plain text, unlike the other list types.
            Case "bank_list"
                With SearchFilterAdd_ComparisonComboBox
                    .Items.Add("περιέχει")
                    .Items.Add("=")
                End With
                FillTheListsCombobox("bank", SearchFilterAdd_ValueComboBox)
            ' For education, family status and gender, only "=" is offered. SearchProcedure
            ' compares the value with the list entry at the stored index of the user's field.
            Case "education_list"
                With SearchFilterAdd_ComparisonComboBox
                    .Items.Add("=")
                End With
                FillTheListsCombobox("education", SearchFilterAdd_ValueComboBox)
            Case "familystatus_list"
                With SearchFilterAdd_ComparisonComboBox
                    .Items.Add("=")
                End With
                FillTheListsCombobox("familystatus", SearchFilterAdd_ValueComboBox)
            Case "gender_list"
                With SearchFilterAdd_ComparisonComboBox
                    .Items.Add("=")
                End With
                FillTheListsCombobox("gender", SearchFilterAdd_ValueComboBox)
        End Select
        ' Selecting the first comparison by default means the user usually only has to pick a
        ' value.
        If SearchFilterAdd_ComparisonComboBox.Items.Count > 0 Then SearchFilterAdd_ComparisonComboBox.SelectedIndex = 0
    End Sub

    Private Sub SearchFilterAdd_FieldsComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SearchFilterAdd_FieldsComboBox.SelectedIndexChanged
        FillFilterAddComboboxes()
    End Sub

    ''' <summary>
    ''' Checks that a field, a comparison and a value are chosen before adding a filter row. It also
    ''' checks that dates and numbers can be parsed, so that CDate and CInt in SearchProcedure get
    ''' text they can convert.
    ''' </summary>
    Private Sub SearchFilterAddButton_Click(sender As Object, e As EventArgs) Handles SearchFilterAddButton.Click
        If SearchFilterAdd_FieldsComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει κάποιο πεδίο.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        If SearchFilterAdd_ComparisonComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει μέθοδο σύγκρισης.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        If SearchFilterAdd_ValueComboBox.Text = "" Then
            MsgBox("Δεν έχετε επιλέξει κάποια τιμή.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        ' A value typed by hand when the list offers choices is allowed only after the user
        ' confirms.
        If SearchFilterAdd_ValueComboBox.Items.Count > 0 And SearchFilterAdd_ValueComboBox.SelectedIndex = -1 Then
            If MsgBox("Δεν έχετε επιλέξει τιμή από τη λίστα. Θέλετε να συνεχίσετε;.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ελλειπή στοιχεία") = MsgBoxResult.No Then Exit Sub
        End If
        ' Contains("date") covers date, car_date and child_date, so every date filter reaches
        ' CDate with text that IsDate accepts.
        If GetIndexOfFieldsType(SearchFilterAdd_FieldsComboBox.Text).Contains("date") = True And Not IsDate(SearchFilterAdd_ValueComboBox.Text) Then
            MsgBox("Δεν έχετε αναγράψει ημερομηνία σε πεδίο αναζήτησης βάσει ημερομηνίας.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If
        ' Contains("number") covers number and car_number, so CInt in SearchProcedure gets a
        ' valid integer.
        If GetIndexOfFieldsType(SearchFilterAdd_FieldsComboBox.Text).Contains("number") = True And Not IsIntegerValue(SearchFilterAdd_ValueComboBox.Text) Then
            MsgBox("Δεν έχετε αναγράψει αριθμό σε πεδίο αναζήτησης βάσει αριθμού.", MsgBoxStyle.Critical, "Ελλειπή στοιχεία")
            Exit Sub
        End If

        ' Row layout: Text is the field name, SubItems(1) is the comparison and SubItems(2) is the
        ' value. SearchProcedure reads the filters back by these positions.
        With SearchFilterAddListView
            .Items.Add(SearchFilterAdd_FieldsComboBox.Text)
            .Items(.Items.Count - 1).SubItems.Add(SearchFilterAdd_ComparisonComboBox.Text)
            .Items(.Items.Count - 1).SubItems.Add(SearchFilterAdd_ValueComboBox.Text)
        End With
    End Sub

    ''' <summary>
    ''' Returns True when CInt can convert the text. CInt throws on text that is not numeric or that
    ''' does not fit an Integer. Text with a fractional part that converts is accepted, and CInt
    ''' rounds it.
    ''' </summary>
    Private Function IsIntegerValue(Text As String) As Boolean
        Try
            Dim N As Integer = CInt(Text)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Tests every user against every filter and keeps only users who pass all of them (a logical
    ''' AND). Flag(F) starts at 1 for each filter and is set to 0 when the filter matches, and the
    ''' user is listed only if the flags add up to zero. Car and child filters pass when at least
    ''' one owned record matches.
    ''' </summary>
    Private Sub SearchProcedure()
        Dim Flag(SearchFilterAddListView.Items.Count - 1) As Byte
        Dim Total As Byte = 0
        Dim Term As String = ""
        With SearchFilterAddListView
            ' These exits come before BeginUpdate, so EndUpdate is never needed on an early
            ' return.
            If .Items.Count = 0 Then Exit Sub
            If UsersInfo.Count = 0 Then Exit Sub
            SearchFilterResultsListView.BeginUpdate()
            ' Sorting is set with False before the list is cleared and refilled, and with True on
            ' column 1 after the loop.
            MainWindow.SortTheListview(SearchFilterResultsListView, False, 1)
            SearchFilterResultsListView.Items.Clear()
            For Y As Integer = 0 To UsersInfo.Count - 1
                ' ActiveUserInfo is shared state. It is set to each user in turn, and after the
                ' search it holds the last user.
                ActiveUserInfo = UsersInfo(Y)

                For F As Integer = 0 To .Items.Count - 1
                    ' Each filter starts as failed. A type with no case below, or a comparison
                    ' with no branch, leaves it failed.
                    Flag(F) = 1
                    Term = .Items(F).SubItems(2).Text

                    Select Case GetIndexOfFieldsType(.Items(F).Text)
                        Case "text", "bank_list"
                            ' The display name is mapped to a DataUsers field name, and that
                            ' field's value is read from the current user. Both sides pass through
                            ' GetLowecaseAndWithoutTonesString, so they are compared in the same
                            ' normalized form.
                            Dim FIELDs As Reflection.FieldInfo = GetType(DataUsers).GetField(GetIndexOfFieldsIDByName(.Items(F).Text))
                            Dim UData As String = FIELDs.GetValue(ActiveUserInfo)
                            Select Case .Items(F).SubItems(1).Text
                                Case "περιέχει"
                                    If GetLowecaseAndWithoutTonesString(UData).Contains(GetLowecaseAndWithoutTonesString(Term)) Then Flag(F) = 0
                                Case "="
                                    If GetLowecaseAndWithoutTonesString(UData) = GetLowecaseAndWithoutTonesString(Term) Then Flag(F) = 0
                            End Select
                        Case "date"
                            Dim FIELDd As Reflection.FieldInfo = GetType(DataUsers).GetField(GetIndexOfFieldsIDByName(.Items(F).Text))
                            Dim UDate As Date = FIELDd.GetValue(ActiveUserInfo)
                            Select Case .Items(F).SubItems(1).Text
                                Case "="
                                    If UDate.Date = CDate(Term).Date Then Flag(F) = 0
                                Case "<"
                                    ' A stored date of 1900-01-01 is skipped for "<" and ">", so
                                    ' such users match only an "=" filter on that exact date.
                                    If UDate.Date <> DateSerial(1900, 1, 1) And UDate.Date < CDate(Term).Date Then Flag(F) = 0
                                Case ">"
                                    If UDate.Date <> DateSerial(1900, 1, 1) And UDate.Date > CDate(Term).Date Then Flag(F) = 0
                            End Select
                        Case "number"
                            Dim FIELDn As Reflection.FieldInfo = GetType(DataUsers).GetField(GetIndexOfFieldsIDByName(.Items(F).Text))
                            Dim UNumber As Integer = FIELDn.GetValue(ActiveUserInfo)
                            Select Case .Items(F).SubItems(1).Text
                                Case "="
                                    If UNumber = CInt(Term) Then Flag(F) = 0
                                Case "<"
                                    If UNumber < CInt(Term) Then Flag(F) = 0
                                Case ">"
                                    If UNumber > CInt(Term) Then Flag(F) = 0
                            End Select
                        Case "boolean"
                            Dim FIELDb As Reflection.FieldInfo = GetType(DataUsers).GetField(GetIndexOfFieldsIDByName(.Items(F).Text))
                            ' The stored value may be a String, where only "Y" counts as true, or
                            ' it may already be a Boolean.
                            Dim UBoolean As Boolean = If(TypeOf FIELDb.GetValue(ActiveUserInfo) Is String, FIELDb.GetValue(ActiveUserInfo) = "Y", FIELDb.GetValue(ActiveUserInfo))
                            Select Case .Items(F).SubItems(1).Text
                                Case "="
                                    If CStr(Term) = "ΟΧΙ" And UBoolean = False Then Flag(F) = 0
                                    If CStr(Term) = "ΝΑΙ" And UBoolean = True Then Flag(F) = 0
                            End Select
                        Case "education_list"
                            Dim FIELDl As Reflection.FieldInfo = GetType(DataUsers).GetField(GetIndexOfFieldsIDByName(.Items(F).Text))
                            Dim UList As Integer = FIELDl.GetValue(ActiveUserInfo)
                            ' A negative stored index means no entry was chosen. Continue For
                            ' skips the comparison, so the filter stays failed for that user.
                            If UList <= -1 Then Continue For
                            Select Case .Items(F).SubItems(1).Text
                                Case "="
                                    If CStr(Term) = EducationTypeList(UList) Then Flag(F) = 0
                            End Select
                        Case "familystatus_list"
                            Dim FIELDl As Reflection.FieldInfo = GetType(DataUsers).GetField(GetIndexOfFieldsIDByName(.Items(F).Text))
                            Dim UList As Integer = FIELDl.GetValue(ActiveUserInfo)
                            If UList <= -1 Then Continue For
                            Select Case .Items(F).SubItems(1).Text
                                Case "="
                                    If CStr(Term) = FamilyStatusList(UList) Then Flag(F) = 0
                            End Select
                        Case "gender_list"
                            Dim FIELDl As Reflection.FieldInfo = GetType(DataUsers).GetField(GetIndexOfFieldsIDByName(.Items(F).Text))
                            Dim UList As Integer = FIELDl.GetValue(ActiveUserInfo)
                            If UList <= -1 Then Continue For
                            Select Case .Items(F).SubItems(1).Text
                                Case "="
                                    If CStr(Term) = GenderList(UList) Then Flag(F) = 0
                            End Select

                        Case "car_text"
                            ' Scans the cars whose AFMOwner equals the user's AFM. The field ID is
                            ' passed through GetIndexCodeIDWithoutList before it is looked up on
                            ' DataCars.
                            If CarsInfo.Count > 0 Then
                                For U As Integer = 0 To CarsInfo.Count - 1
                                    If CarsInfo(U).AFMOwner = ActiveUserInfo.AFM Then
                                        Dim FIELDc As Reflection.FieldInfo = GetType(DataCars).GetField(GetIndexCodeIDWithoutList(GetIndexOfFieldsIDByName(.Items(F).Text)))
                                        Dim CData As String = FIELDc.GetValue(CarsInfo(U))
                                        Select Case .Items(F).SubItems(1).Text
                                            Case "περιέχει"
                                                ' Exit For leaves the loop over cars, not the loop
                                                ' over filters, as soon as one car matches.
                                                If GetLowecaseAndWithoutTonesString(CData).Contains(GetLowecaseAndWithoutTonesString(Term)) Then Flag(F) = 0 : Exit For
                                            Case "="
                                                If GetLowecaseAndWithoutTonesString(CData) = GetLowecaseAndWithoutTonesString(Term) Then Flag(F) = 0 : Exit For
                                        End Select
                                    End If
                                Next
                            End If
                        Case "car_date"
                            If CarsInfo.Count > 0 Then
                                For U As Integer = 0 To CarsInfo.Count - 1
                                    If CarsInfo(U).AFMOwner = ActiveUserInfo.AFM Then
                                        Dim FIELDc As Reflection.FieldInfo = GetType(DataCars).GetField(GetIndexCodeIDWithoutList(GetIndexOfFieldsIDByName(.Items(F).Text)))
                                        Dim CarDate As Date = FIELDc.GetValue(CarsInfo(U))
                                        Select Case .Items(F).SubItems(1).Text
                                            Case "="
                                                If CarDate.Date = CDate(Term).Date Then Flag(F) = 0 : Exit For
                                            Case "<"
                                                If CarDate.Date <> DateSerial(1900, 1, 1) And CarDate.Date < CDate(Term).Date Then Flag(F) = 0 : Exit For
                                            Case ">"
                                                If CarDate.Date <> DateSerial(1900, 1, 1) And CarDate.Date > CDate(Term).Date Then Flag(F) = 0 : Exit For
                                        End Select
                                    End If
                                Next
                            End If
                        Case "car_number"
                            If CarsInfo.Count > 0 Then
                                For U As Integer = 0 To CarsInfo.Count - 1
                                    If CarsInfo(U).AFMOwner = ActiveUserInfo.AFM Then
                                        Dim FIELDc As Reflection.FieldInfo = GetType(DataCars).GetField(GetIndexCodeIDWithoutList(GetIndexOfFieldsIDByName(.Items(F).Text)))
                                        Dim CNumber As Integer = FIELDc.GetValue(CarsInfo(U))
                                        Select Case .Items(F).SubItems(1).Text
                                            Case "="
                                                If CNumber = CInt(Term) Then Flag(F) = 0 : Exit For
                                            Case "<"
                                                If CNumber < CInt(Term) Then Flag(F) = 0 : Exit For
                                            Case ">"
                                                If CNumber > CInt(Term) Then Flag(F) = 0 : Exit For
                                        End Select
                                    End If
                                Next
                            End If

                        Case "child_text"
                            ' Works like the car case, but for children owned by the user's AFM,
                            ' read from DataChildren.
                            If ChildrenInfo.Count > 0 Then
                                For U As Integer = 0 To ChildrenInfo.Count - 1
                                    If ChildrenInfo(U).AFMOwner = ActiveUserInfo.AFM Then
                                        Dim FIELDch As Reflection.FieldInfo = GetType(DataChildren).GetField(GetIndexCodeIDWithoutList(GetIndexOfFieldsIDByName(.Items(F).Text)))
                                        Dim ChData As String = FIELDch.GetValue(ChildrenInfo(U))
                                        Select Case .Items(F).SubItems(1).Text
                                            Case "περιέχει"
                                                If GetLowecaseAndWithoutTonesString(ChData).Contains(GetLowecaseAndWithoutTonesString(Term)) Then Flag(F) = 0 : Exit For
                                            Case "="
                                                If GetLowecaseAndWithoutTonesString(ChData) = GetLowecaseAndWithoutTonesString(Term) Then Flag(F) = 0 : Exit For
                                        End Select
                                    End If
                                Next
                            End If
                        Case "child_date"
                            If ChildrenInfo.Count > 0 Then
                                For U As Integer = 0 To ChildrenInfo.Count - 1
                                    If ChildrenInfo(U).AFMOwner = ActiveUserInfo.AFM Then
                                        Dim FIELDch As Reflection.FieldInfo = GetType(DataChildren).GetField(GetIndexCodeIDWithoutList(GetIndexOfFieldsIDByName(.Items(F).Text)))
                                        Dim ChDate As Date = FIELDch.GetValue(ChildrenInfo(U))
                                        Select Case .Items(F).SubItems(1).Text
                                            Case "="
                                                If ChDate.Date = CDate(Term).Date Then Flag(F) = 0 : Exit For
                                            Case "<"
                                                If ChDate.Date <> DateSerial(1900, 1, 1) And ChDate.Date < CDate(Term).Date Then Flag(F) = 0 : Exit For
                                            Case ">"
                                                If ChDate.Date <> DateSerial(1900, 1, 1) And ChDate.Date > CDate(Term).Date Then Flag(F) = 0 : Exit For
                                        End Select
                                    End If
                                Next
                            End If
                    End Select
                Next
                ' For example, with three filters where the first two match and the third does
                ' not, the flags are 0, 0 and 1, so Total is 1 and the user is left out.
                Total = 0
                For K As Integer = 0 To Flag.Count - 1
                    Total += Flag(K)
                Next
                If Total = 0 Then
                    With SearchFilterResultsListView
                        ' The user's UsersInfo index Y goes into the hidden first column. The open
                        ' and filter-on-main buttons read it back from there.
                        With .Items.Add(Y)
                            .SubItems.Add(ActiveUserInfo.Eponimo)
                            .SubItems.Add(ActiveUserInfo.Onoma)
                            .SubItems.Add(ActiveUserInfo.OnomaPatera)
                            .SubItems.Add(ActiveUserInfo.AFM)
                            .SubItems.Add(ActiveUserInfo.AMKA)
                        End With
                    End With
                End If
            Next
            MainWindow.SortTheListview(SearchFilterResultsListView, True, 1)
            ' The status bar shows how many users matched.
            SearchFilterResultsTotalToolStripStatusLabel.Text = SearchFilterResultsListView.Items.Count & " αποτελέσματα"
            SearchFilterResultsListView.EndUpdate()
        End With
    End Sub

    Private Sub SearchFilterAdd_ValueComboBox_KeyUp(sender As Object, e As KeyEventArgs) Handles SearchFilterAdd_ValueComboBox.KeyUp
        ' Pressing Enter in the value box adds the filter, just like the add button.
        If e.KeyCode = Keys.Enter Then SearchFilterAddButton.PerformClick()
    End Sub

    Private Sub Filters_OKButton_Click(sender As Object, e As EventArgs) Handles Filters_OKButton.Click
        ' Nothing happens when there are no filters. The wait cursor is shown while the search
        ' runs.
        If SearchFilterAddListView.Items.Count < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        SearchProcedure()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub FilterOptions_DeleteToolStripButton_Click(sender As Object, e As EventArgs) Handles FilterOptions_DeleteToolStripButton.Click
        ' The selected filter rows are removed by ListsActions_Delete, which is shared list code.
        ListsActions_Delete(SearchFilterAddListView)
    End Sub

    Private Sub SearchFilterResultsListView_Resize(sender As Object, e As EventArgs) Handles SearchFilterResultsListView.Resize
        ArrangeResultListColumns()
    End Sub

    Private Sub SearchFilterAddListView_KeyUp(sender As Object, e As KeyEventArgs) Handles SearchFilterAddListView.KeyUp
        ' The Delete key does the same as the delete toolbar button.
        If e.KeyCode = Keys.Delete Then FilterOptions_DeleteToolStripButton.PerformClick()
    End Sub

    Private Sub ResultsOptions_OpenClientToolStripButton_Click(sender As Object, e As EventArgs) Handles ResultsOptions_OpenClientToolStripButton.Click
        If SearchFilterResultsListView.SelectedItems.Count = 0 Then Exit Sub
        ' The hidden index of the first selected result tells UserEdit which user to load.
        UserEdit.ReadUserInfo(SearchFilterResultsListView.SelectedItems(0).Text)
        ' When the edit dialog returns OK, the search runs again so the results reflect the
        ' changes.
        If UserEdit.ShowDialog = Windows.Forms.DialogResult.OK Then Filters_OKButton.PerformClick()
    End Sub

    Private Sub SearchFilterResultsListView_DoubleClick(sender As Object, e As EventArgs) Handles SearchFilterResultsListView.DoubleClick
        ResultsOptions_OpenClientToolStripButton.PerformClick()
    End Sub

    Private Sub FilterOptions_ClearToolStripButton_Click(sender As Object, e As EventArgs) Handles FilterOptions_ClearToolStripButton.Click
        With SearchFilterAddListView
            If .Items.Count = 0 Then Exit Sub
            ' All filters are cleared only after the user confirms. The results list is left as it
            ' is.
            If MsgBox("Θέλετε να διαγράψετε όλα τα φίλτρα αναζήτησης;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.Yes Then
                .Items.Clear()
            End If
        End With
    End Sub

    Private Sub ResultsOptions_FilterOnMainToolStripButton_Click(sender As Object, e As EventArgs) Handles ResultsOptions_FilterOnMainToolStripButton.Click
        If SearchFilterResultsListView.SelectedItems.Count = 0 Then Exit Sub
        ' The hidden index is used to look up the user's AFM, which is put into the main window's
        ' search box.
        MainWindow.UserActions_SearchToolStripTextBox.Text = UsersInfo(SearchFilterResultsListView.SelectedItems(0).Text).AFM
        ' The main list is refilled directly only when CommandsSettings_RefreshOnType is False.
        ' The main window is then focused so the filtered list is in view.
        If CommandsSettings_RefreshOnType = False Then MainWindow.FillUsersList(MainWindow.UserActions_SearchToolStripTextBox.Text, MainWindow.UserActions_ShowAllToolStripButton.Checked)
        MainWindow.Focus()
    End Sub
End Class
