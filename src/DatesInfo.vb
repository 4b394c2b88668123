''' <summary>
''' A form that lists clients from UsersInfo by one chosen field at a time: an expiry or start date,
''' a KOT application date, or a disability level. Each row is colored by how near its date is.
''' Toolbar and menu handlers set ActiveAction and then call FillUsers, which rebuilds the whole
''' ListView for that mode. The search box, the hide-expired toggle and a saved edit each re-run
''' FillUsers with the current mode. Column 0 holds a hidden sort key, and column 4 holds the AFM,
''' which the open-client and filter-on-main actions use to find the same client elsewhere.
''' ResizeColumns runs on load, on every fill and on each resize.
''' </summary>
Public Class DatesInfo

    'ACTIVE ACTION
    '1=DIAMONI
    '2=KARTA ANEGIAS
    '3=SYMVOLAIO
    '4=AMEA
    '5=MONTHS UNEMPLOYED
    '6=KEA
    '7=STEGASI
    '8=KOTAPPDATE
    Private ActiveAction As Integer = -1

    ''' <summary>
    ''' The list starts empty because clearall skips the row loop, so the count reads 0 until a mode
    ''' is picked. The hide-expired toggle is reset to unchecked each time the form loads.
    ''' </summary>
    Private Sub DatesInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HideExpiredToolStripButton.Checked = False
        ResizeColumns()
        FillUsers(True)
    End Sub

    ''' <summary>
    ''' Column 0 carries the sort key and is collapsed to zero width. Widths are percentages of the
    ''' ListView width and are set only for no mode and modes 1 to 4; in modes 5 to 8 the columns
    ''' keep their previous widths. Example: an 800-pixel list gives 160, 160, 160, 80, 80 and 120
    ''' for columns 1 to 6, which is 95% of the width.
    ''' </summary>
    Public Sub ResizeColumns()
        With DatesInfoListView
            .Columns(0).Width = 0
            Select Case ActiveAction
                Case -1, 1 To 4
                    .Columns(1).Width = CInt(.Width * (20 / 100))
                    .Columns(2).Width = CInt(.Width * (20 / 100))
                    .Columns(3).Width = CInt(.Width * (20 / 100))
                    .Columns(4).Width = CInt(.Width * (10 / 100))
                    .Columns(5).Width = CInt(.Width * (10 / 100))
                    .Columns(6).Width = CInt(.Width * (15 / 100))
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the list from UsersInfo for the current ActiveAction. With clearall True it only
    ''' clears the list, relabels column 6 and updates the count. Otherwise it adds one row per
    ''' matching enabled client whose field for the current mode holds a usable value, colors the
    ''' row, restores sorting and updates the count label.
    ''' </summary>
    Public Sub FillUsers(Optional clearall As Boolean = False)
        ' The search text and every compared client field both go through
        ' GetLowecaseAndWithoutTonesString, so matching compares the normalized forms on both
        ' sides.
        Dim SearchCrit As String = GetLowecaseAndWithoutTonesString(SearchClientToolStripTextBox.Text)
        With DatesInfoListView
            ' BeginUpdate is balanced by EndUpdate on both the clear-only branch and the fill
            ' branch, so neither branch can leave the ListView frozen.
            .BeginUpdate()
            ' Sorting is set to None before rows are added, because a sorted ListView inserts each
            ' new item at its sorted position. With None, the row just added is always at index
            ' Items.Count - 1, which the ForeColor lines below rely on. Sorting is switched back
            ' on after the loop.
            .Sorting = SortOrder.None
            .Sort()
            .Items.Clear()
            Call ResizeColumns()
            ' Column 6 gets a header naming the current mode's value. With ActiveAction at -1 no
            ' case matches, and the header keeps its previous text.
            Select Case ActiveAction
                Case 1
                    .Columns(6).Text = "Ημερομηνία λήξης άδειας διαμονής"
                Case 2
                    .Columns(6).Text = "Ημερομηνία λήξης κάρτας ανεργίας"
                Case 3
                    .Columns(6).Text = "Ημερομηνία λήξης μισθωτήριου συμβολαίου"
                Case 4
                    .Columns(6).Text = "Ποσοστό αναπηρίας %"
                Case 5
                    .Columns(6).Text = "Μήνες ανεργίας"
                Case 6
                    .Columns(6).Text = "Ημερομηνία λήξης ΚΕΑ"
                Case 7
                    .Columns(6).Text = "Ημερομηνία λήξης επιδόματος στέγασης"
                Case 8
                    .Columns(6).Text = "Ημερομηνία δημιουργίας αίτησης ΚΟΤ"
            End Select

            ' The clear-only path applies no sort and adds no rows, so the count label shows 0.
            If clearall = True Then
                .EndUpdate()
                CountToolStripStatusLabel.Text = .Items.Count & " εγγραφές"
            Else
                If UsersInfo.Count > 0 Then
                    For i As Integer = 0 To UsersInfo.Count - 1
                        Dim FoundUser As Boolean = False
                        ' Clients with ClientDisabled set are never listed. FoundUser stops the
                        ' field checks at the first field that contains the search text, checked
                        ' in the order Eponimo, Onoma, OnomaPatera, AFM, AMKA.
                        If UsersInfo(i).ClientDisabled = False Then
                            If GetLowecaseAndWithoutTonesString(UsersInfo(i).Eponimo).Contains(SearchCrit) = True Then FoundUser = True
                            If FoundUser = False Then If GetLowecaseAndWithoutTonesString(UsersInfo(i).Onoma).Contains(SearchCrit) = True Then FoundUser = True
                            If FoundUser = False Then If GetLowecaseAndWithoutTonesString(UsersInfo(i).OnomaPatera).Contains(SearchCrit) = True Then FoundUser = True
                            If FoundUser = False Then If GetLowecaseAndWithoutTonesString(UsersInfo(i).AFM).Contains(SearchCrit) = True Then FoundUser = True
                            If FoundUser = False Then If GetLowecaseAndWithoutTonesString(UsersInfo(i).AMKA).Contains(SearchCrit) = True Then FoundUser = True
                            If FoundUser = True Then
                                Select Case ActiveAction
                                    Case 1
                                        Dim ItemDate As Date = UsersInfo(i).ResidencePermit_ExpirationDate
                                        ' A date equal to DateSerial(1900, 1, 1) leaves the client
                                        ' out of this mode entirely. When hide-expired is checked,
                                        ' a date before today (a negative day difference) clears
                                        ' FoundUser, so that row is skipped too.
                                        If ItemDate <> DateSerial(1900, 1, 1) Then
                                            If HideExpiredToolStripButton.Checked = True And DateDiff(DateInterval.Day, Date.Now.Date, ItemDate) < 0 Then FoundUser = False
                                            If FoundUser = True Then
                                                ' Column 0 text is ConvertDateToUnix of the date and
                                                ' acts as the sort key. Columns 1 to 5 hold the
                                                ' client fields, and column 6 holds the date as a
                                                ' short date string. The same layout is repeated in
                                                ' every date mode.
                                                Dim LI As ListViewItem = .Items.Add(ConvertDateToUnix(ItemDate).ToString)
                                                LI.SubItems.Add(UsersInfo(i).Eponimo)
                                                LI.SubItems.Add(UsersInfo(i).Onoma)
                                                LI.SubItems.Add(UsersInfo(i).OnomaPatera)
                                                LI.SubItems.Add(UsersInfo(i).AFM)
                                                LI.SubItems.Add(UsersInfo(i).AMKA)
                                                LI.SubItems.Add(ItemDate.ToShortDateString)
                                                ' n counts calendar days from today to the expiry
                                                ' date. A past date is red, 0 to 30 days is blue, 31
                                                ' to 90 is dark green and 91 to 120 is green. Beyond
                                                ' 120 days the row keeps the default color. Example:
                                                ' an expiry 45 days ahead gives n = 45, which is
                                                ' dark green.
                                                Dim n As Long = DateDiff(DateInterval.Day, Date.Now.Date, ItemDate)
                                                Select Case n
                                                    Case Is < 0
                                                        .Items(.Items.Count - 1).ForeColor = Color.Red
                                                    Case 0 To 30
                                                        .Items(.Items.Count - 1).ForeColor = Color.Blue
                                                    Case 31 To 90
                                                        .Items(.Items.Count - 1).ForeColor = Color.DarkGreen
                                                    Case 91 To 120
                                                        .Items(.Items.Count - 1).ForeColor = Color.Green
                                                End Select
                                            End If
                                        End If
                                    Case 2
                                        Dim ItemDate As Date = UsersInfo(i).Work_Unemployed_OAEDCardExpireDate
                                        If ItemDate <> DateSerial(1900, 1, 1) Then
                                            If HideExpiredToolStripButton.Checked = True And DateDiff(DateInterval.Day, Date.Now.Date, ItemDate) < 0 Then FoundUser = False
                                            If FoundUser = True Then
                                                Dim LI As ListViewItem = .Items.Add(ConvertDateToUnix(ItemDate).ToString)
                                                LI.SubItems.Add(UsersInfo(i).Eponimo)
                                                LI.SubItems.Add(UsersInfo(i).Onoma)
                                                LI.SubItems.Add(UsersInfo(i).OnomaPatera)
                                                LI.SubItems.Add(UsersInfo(i).AFM)
                                                LI.SubItems.Add(UsersInfo(i).AMKA)
                                                LI.SubItems.Add(ItemDate.ToShortDateString)
                                                Dim n As Long = DateDiff(DateInterval.Day, Date.Now.Date, ItemDate)
                                                ' Same scheme as mode 1, except the blue band ends
                                                ' at 20 days. Example: n = 25 falls in 21 to 90 and
                                                ' is dark green.
                                                Select Case n
                                                    Case Is < 0
                                                        .Items(.Items.Count - 1).ForeColor = Color.Red
                                                    Case 0 To 20
                                                        .Items(.Items.Count - 1).ForeColor = Color.Blue
                                                    Case 21 To 90
                                                        .Items(.Items.Count - 1).ForeColor = Color.DarkGreen
                                                    Case 91 To 120
                                                        .Items(.Items.Count - 1).ForeColor = Color.Green
                                                End Select
                                            End If
                                        End If
                                    Case 3
                                        Dim ItemDate As Date = UsersInfo(i).HomeAddress_ContractExpirationDate
                                        If ItemDate <> DateSerial(1900, 1, 1) Then
                                            If HideExpiredToolStripButton.Checked = True And DateDiff(DateInterval.Day, Date.Now.Date, ItemDate) < 0 Then FoundUser = False
                                            If FoundUser = True Then
                                                Dim LI As ListViewItem = .Items.Add(ConvertDateToUnix(ItemDate).ToString)
                                                LI.SubItems.Add(UsersInfo(i).Eponimo)
                                                LI.SubItems.Add(UsersInfo(i).Onoma)
                                                LI.SubItems.Add(UsersInfo(i).OnomaPatera)
                                                LI.SubItems.Add(UsersInfo(i).AFM)
                                                LI.SubItems.Add(UsersInfo(i).AMKA)
                                                LI.SubItems.Add(ItemDate.ToShortDateString)
                                                Dim n As Long = DateDiff(DateInterval.Day, Date.Now.Date, ItemDate)
                                                ' Select Case takes the first band that matches, so
                                                ' n from 21 to 30 is blue here and dark green
                                                ' applies from 31 to 90. The green band extends to
                                                ' 180 days.
                                                Select Case n
                                                    Case Is < 0
                                                        .Items(.Items.Count - 1).ForeColor = Color.Red
                                                    Case 0 To 30
                                                        .Items(.Items.Count - 1).ForeColor = Color.Blue
                                                    Case 21 To 90
                                                        .Items(.Items.Count - 1).ForeColor = Color.DarkGreen
                                                    Case 91 To 180
                                                        .Items(.Items.Count - 1).ForeColor = Color.Green
                                                End Select
                                            End If
                                        End If
                                    Case 4
                                        ' Mode 4 lists by DisabilityLevel instead of a date. A
                                        ' level of zero skips the client, the hide-expired toggle
                                        ' is not consulted, and rows get no color.
                                        Dim Level As Byte = UsersInfo(i).DisabilityLevel
                                        If Level > 0 Then
                                            ' The sort key is the level passed through
                                            ' AddDigitsToNumber with 3 as its second argument,
                                            ' while column 6 shows the plain level.
                                            Dim LI As ListViewItem = .Items.Add(AddDigitsToNumber(Level, 3))
                                            LI.SubItems.Add(UsersInfo(i).Eponimo)
                                            LI.SubItems.Add(UsersInfo(i).Onoma)
                                            LI.SubItems.Add(UsersInfo(i).OnomaPatera)
                                            LI.SubItems.Add(UsersInfo(i).AFM)
                                            LI.SubItems.Add(UsersInfo(i).AMKA)
                                            LI.SubItems.Add(Level.ToString)
                                        End If
                                    Case 5
                                        ' Mode 5 measures from the card start date back to today
                                        ' rather than from today forward, and this branch has no
                                        ' hide-expired check.
                                        Dim ItemDate As Date = UsersInfo(i).Work_Unemployed_OAEDCardStartDate
                                        If ItemDate <> DateSerial(1900, 1, 1) Then
                                            If FoundUser = True Then
                                                Dim LI As ListViewItem = .Items.Add(ConvertDateToUnix(ItemDate).ToString)
                                                LI.SubItems.Add(UsersInfo(i).Eponimo)
                                                LI.SubItems.Add(UsersInfo(i).Onoma)
                                                LI.SubItems.Add(UsersInfo(i).OnomaPatera)
                                                LI.SubItems.Add(UsersInfo(i).AFM)
                                                LI.SubItems.Add(UsersInfo(i).AMKA)
                                                ' DateDiff with DateInterval.Month counts month
                                                ' boundaries crossed and ignores the day. Example: a
                                                ' start on the 31st of one month shows 1 month on
                                                ' the 1st of the next. Only more than 12 months,
                                                ' that is 13 and up, turns the row dark green.
                                                LI.SubItems.Add(DateDiff(DateInterval.Month, ItemDate, Date.Now.Date) & " μήνες (" & ItemDate.ToShortDateString & ")")
                                                Dim n As Long = (DateDiff(DateInterval.Month, ItemDate, Date.Now.Date))
                                                Select Case n
                                                    Case Is > 12
                                                        .Items(.Items.Count - 1).ForeColor = Color.DarkGreen
                                                End Select
                                            End If
                                        End If

                                    Case 6
                                        Dim ItemDate As Date = UsersInfo(i).OPEKA_KEA_PeriodTo
                                        If ItemDate <> DateSerial(1900, 1, 1) Then
                                            If HideExpiredToolStripButton.Checked = True And DateDiff(DateInterval.Day, Date.Now.Date, ItemDate) < 0 Then FoundUser = False
                                            If FoundUser = True Then
                                                Dim LI As ListViewItem = .Items.Add(ConvertDateToUnix(ItemDate).ToString)
                                                LI.SubItems.Add(UsersInfo(i).Eponimo)
                                                LI.SubItems.Add(UsersInfo(i).Onoma)
                                                LI.SubItems.Add(UsersInfo(i).OnomaPatera)
                                                LI.SubItems.Add(UsersInfo(i).AFM)
                                                LI.SubItems.Add(UsersInfo(i).AMKA)
                                                LI.SubItems.Add(ItemDate.ToShortDateString)
                                                Dim n As Long = DateDiff(DateInterval.Day, Date.Now.Date, ItemDate)
                                                ' Modes 6 and 7 use narrower bands than mode 1: a
                                                ' past date is red, 0 to 30 days blue, 31 to 60 dark
                                                ' green and 61 to 90 green. Beyond 90 days the row
                                                ' keeps the default color.
                                                Select Case n
                                                    Case Is < 0
                                                        .Items(.Items.Count - 1).ForeColor = Color.Red
                                                    Case 0 To 30
                                                        .Items(.Items.Count - 1).ForeColor = Color.Blue
                                                    Case 31 To 60
                                                        .Items(.Items.Count - 1).ForeColor = Color.DarkGreen
                                                    Case 61 To 90
                                                        .Items(.Items.Count - 1).ForeColor = Color.Green
                                                End Select
                                            End If
                                        End If
                                    Case 7
                                        Dim ItemDate As Date = UsersInfo(i).OPEKA_Stegasi_PeriodTo
                                        If ItemDate <> DateSerial(1900, 1, 1) Then
                                            If HideExpiredToolStripButton.Checked = True And DateDiff(DateInterval.Day, Date.Now.Date, ItemDate) < 0 Then FoundUser = False
                                            If FoundUser = True Then
                                                Dim LI As ListViewItem = .Items.Add(ConvertDateToUnix(ItemDate).ToString)
                                                LI.SubItems.Add(UsersInfo(i).Eponimo)
                                                LI.SubItems.Add(UsersInfo(i).Onoma)
                                                LI.SubItems.Add(UsersInfo(i).OnomaPatera)
                                                LI.SubItems.Add(UsersInfo(i).AFM)
                                                LI.SubItems.Add(UsersInfo(i).AMKA)
                                                LI.SubItems.Add(ItemDate.ToShortDateString)
                                                Dim n As Long = DateDiff(DateInterval.Day, Date.Now.Date, ItemDate)
                                                ' Same bands as mode 6: red, then 0 to 30 blue, 31
                                                ' to 60 dark green, 61 to 90 green.
                                                Select Case n
                                                    Case Is < 0
                                                        .Items(.Items.Count - 1).ForeColor = Color.Red
                                                    Case 0 To 30
                                                        .Items(.Items.Count - 1).ForeColor = Color.Blue
                                                    Case 31 To 60
                                                        .Items(.Items.Count - 1).ForeColor = Color.DarkGreen
                                                    Case 61 To 90
                                                        .Items(.Items.Count - 1).ForeColor = Color.Green
                                                End Select
                                            End If
                                        End If
                                    Case 8
                                        Dim ItemDate As Date = UsersInfo(i).OPEKA_KOT_Date
                                        If ItemDate <> DateSerial(1900, 1, 1) Then
                                            If FoundUser = True Then
                                                Dim LI As ListViewItem = .Items.Add(ConvertDateToUnix(ItemDate).ToString)
                                                LI.SubItems.Add(UsersInfo(i).Eponimo)
                                                LI.SubItems.Add(UsersInfo(i).Onoma)
                                                LI.SubItems.Add(UsersInfo(i).OnomaPatera)
                                                LI.SubItems.Add(UsersInfo(i).AFM)
                                                LI.SubItems.Add(UsersInfo(i).AMKA)
                                                LI.SubItems.Add(ItemDate.ToShortDateString)
                                                ' Mode 8 colors by a yearly 15 August cutoff instead
                                                ' of a day count. Before this year's 15 August,
                                                ' dates earlier than last year's 15 August are red;
                                                ' from this year's 15 August onward, dates earlier
                                                ' than that day are red. All other dates are green.
                                                ' Example: with today in March, an application from
                                                ' last September is green and one from last July is
                                                ' red. On 15 August itself, Date.Now is past
                                                ' midnight, so the second branch applies.
                                                Dim MyCurrentYear As Date = New Date(Date.Now.Year, 8, 15)
                                                Dim MyPreviousYear As Date = New Date(Date.Now.Year - 1, 8, 15)
                                                If Date.Now < MyCurrentYear Then
                                                    If ItemDate < MyPreviousYear Then
                                                        .Items(.Items.Count - 1).ForeColor = Color.Red
                                                    Else
                                                        .Items(.Items.Count - 1).ForeColor = Color.Green
                                                    End If
                                                Else
                                                    If ItemDate < MyCurrentYear Then
                                                        .Items(.Items.Count - 1).ForeColor = Color.Red
                                                    Else
                                                        .Items(.Items.Count - 1).ForeColor = Color.Green
                                                    End If
                                                End If
                                            End If
                                        End If

                                End Select
                            End If
                        End If
                    Next
                End If
                ' The sort is restored once the rows are in: ascending for the date modes and
                ' descending for mode 4. ListView sorting compares the column 0 key text as
                ' strings. With ActiveAction -1 no sort is set.
                Select Case ActiveAction
                    Case 1, 2, 3, 5, 6, 7, 8
                        .Sorting = SortOrder.Ascending
                        .Sort()
                    Case 4
                        .Sorting = SortOrder.Descending
                        .Sort()
                End Select
                .EndUpdate()
                ' The count reflects only the rows that passed the search, the usable-value check
                ' and the hide-expired filter, not the size of UsersInfo.
                CountToolStripStatusLabel.Text = .Items.Count & " εγγραφές"
            End If
        End With
    End Sub

    ''' <summary>
    ''' Every mode button or menu item follows the same order: set ActiveAction, enable or disable
    ''' the hide-expired toggle, then refill. The refill must come last so that FillUsers sees the
    ''' new mode.
    ''' </summary>
    Private Sub ResidencePermit_ToolStripButton_Click(sender As Object, e As EventArgs) Handles ResidencePermit_ToolStripButton.Click
        ActiveAction = 1
        HideExpiredToolStripButton.Enabled = True
        FillUsers()
    End Sub

    ''' <summary>
    ''' The list's own Resize and the form's ResizeEnd both re-apply the percentage widths, so the
    ''' columns follow the list size.
    ''' </summary>
    Private Sub DatesInfoListView_Resize(sender As Object, e As EventArgs) Handles DatesInfoListView.Resize
        ResizeColumns()
    End Sub

    ''' <summary>
    ''' Enter refreshes only when refresh-on-type is off. When it is on, the TextChanged handler
    ''' refreshes on every edit, so exactly one of the two paths runs for each setting.
    ''' </summary>
    Private Sub SearchClientToolStripTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles SearchClientToolStripTextBox.KeyUp
        If e.KeyCode = Keys.Return And CommandsSettings_RefreshOnType = False Then
            FillUsers()
        End If
    End Sub

    ''' <summary>
    ''' Refills so that the date branches in FillUsers read the toggle's current Checked state.
    ''' </summary>
    Private Sub HideExpiredToolStripButton_Click(sender As Object, e As EventArgs) Handles HideExpiredToolStripButton.Click
        FillUsers()
    End Sub

    Private Sub ResidenceContract_ToolStripButton_Click(sender As Object, e As EventArgs) Handles ResidenceContract_ToolStripButton.Click
        ActiveAction = 3
        HideExpiredToolStripButton.Enabled = True
        FillUsers()
    End Sub

    ''' <summary>
    ''' Mode 4 disables the hide-expired toggle because its branch in FillUsers never reads it.
    ''' </summary>
    Private Sub Disability_ToolStripButton_Click(sender As Object, e As EventArgs) Handles Disability_ToolStripButton.Click
        ActiveAction = 4
        HideExpiredToolStripButton.Enabled = False
        FillUsers()
    End Sub

    ''' <summary>
    ''' Double-click goes through PerformClick, so it and the toolbar button share one code path.
    ''' </summary>
    Private Sub DatesInfoListView_DoubleClick(sender As Object, e As EventArgs) Handles DatesInfoListView.DoubleClick
        ResultsOptions_OpenClientToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Looks up the client by the AFM in column 4 of the first selected row, loads it into UserEdit
    ''' and shows it modally. Nothing happens when no row is selected. The list is rebuilt only when
    ''' the dialog returns OK, so edited dates and levels appear in the right bands.
    ''' </summary>
    Private Sub ResultsOptions_OpenClientToolStripButton_Click(sender As Object, e As EventArgs) Handles ResultsOptions_OpenClientToolStripButton.Click
        With DatesInfoListView
            If .SelectedItems.Count = 0 Then Exit Sub
            UserEdit.ReadUserInfo(GetUserIndexsbyAFM(.SelectedItems(0).SubItems(4).Text))
            If UserEdit.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Call FillUsers()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies the selected row's AFM into MainWindow's search box and then moves focus to
    ''' MainWindow. MainWindow's list is filled here only when refresh-on-type is off, matching the
    ''' same split this form uses for its own search box.
    ''' </summary>
    Private Sub ResultsOptions_FilterOnMainToolStripButton_Click(sender As Object, e As EventArgs) Handles ResultsOptions_FilterOnMainToolStripButton.Click
        With DatesInfoListView
            If .SelectedItems.Count = 0 Then Exit Sub
            MainWindow.UserActions_SearchToolStripTextBox.Text = .SelectedItems(0).SubItems(4).Text
            If CommandsSettings_RefreshOnType = False Then
                With MainWindow
                    Call .FillUsersList(.UserActions_SearchToolStripTextBox.Text, .UserActions_ShowAllToolStripButton.Checked)
                End With
            End If
            MainWindow.Focus()
        End With
    End Sub

    ''' <summary>
    ''' In refresh-on-type mode every text change rebuilds the whole list from UsersInfo.
    ''' </summary>
    Private Sub SearchClientToolStripTextBox_TextChanged(sender As Object, e As EventArgs) Handles SearchClientToolStripTextBox.TextChanged
        If CommandsSettings_RefreshOnType = True Then
            Call FillUsers()
        End If
    End Sub

    Private Sub DatesInfo_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Call ResizeColumns()
    End Sub

    ''' <summary>
    ''' Mode 2 is reached from a menu item rather than a toolbar button but follows the same
    ''' set-mode, toggle, refill order.
    ''' </summary>
    Private Sub UnemploymentCardExpire_ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnemploymentCardExpire_ToolStripMenuItem.Click
        ActiveAction = 2
        HideExpiredToolStripButton.Enabled = True
        FillUsers()
    End Sub

    Private Sub UnemploymentLength_ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnemploymentLength_ToolStripMenuItem.Click
        ActiveAction = 5
        HideExpiredToolStripButton.Enabled = True
        FillUsers()
    End Sub
    Private Sub Allowance_KEAEndingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Allowance_KEAEndingToolStripMenuItem.Click
        ActiveAction = 6
        HideExpiredToolStripButton.Enabled = True
        FillUsers()
    End Sub

    Private Sub Allowance_StegasiEndingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Allowance_StegasiEndingToolStripMenuItem.Click
        ActiveAction = 7
        HideExpiredToolStripButton.Enabled = True
        FillUsers()
    End Sub

    ''' <summary>
    ''' Mode 8 leaves the hide-expired toggle enabled. Its branch in FillUsers colors by the 15
    ''' August cutoff and does not filter rows by that toggle.
    ''' </summary>
    Private Sub Allowance_KOTAppDateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Allowance_KOTAppDateToolStripMenuItem.Click
        ActiveAction = 8
        HideExpiredToolStripButton.Enabled = True
        FillUsers()
    End Sub
End Class
