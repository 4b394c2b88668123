' Downloads three employer data sets from the Ergani portal by driving Chrome through Selenium,
' keeps each one as an Excel file under DigitalCards named after the active user's AFM, and shows
' them in three filterable lists. Each SeleniumOps_ method logs in, walks the portal menus,
' exports a grid that arrives as Grid.xlsx in the application directory, moves it to its own file
' name and calls the matching Read...ExcelFile method. Each of those methods refills one of the
' three list fields. The Fill... methods turn those lists into ListView rows and cross-reference
' card punches with the monthly work time organisation by AFM and date. The IsIndexChangedbyRobot
' flag stops programmatic combo changes from triggering RefreshLists, and the calendar month and
' year combos must be filled before the calendar file can be found or fetched.
Imports System.Globalization
Imports System.IO
Imports ClosedXML.Excel
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI

Public Class KartaErgasias
    ''' <summary>
    ''' Punch records read from &lt;AFM&gt;.xlsx. A start or end that could not be parsed holds the
    ''' 1900-01-01 marker, and every lookup and filter below tests for that marker.
    ''' </summary>
    Private ErganiDigitalCardInfo As New List(Of DataErganiDigitalCard)
    ''' <summary>
    ''' Rows read from &lt;AFM&gt;_active.xlsx. They feed the active-workers list, and they limit
    ''' the worker filter when the active-only checkbox is ticked.
    ''' </summary>
    Private ErganiActiveWorkersInfo As New List(Of DataErganiActiveWorkers)
    ''' <summary>
    ''' Work time organisation rows for the month selected in the calendar combos. The whole list is
    ''' replaced on each ReadCalendarExcelFile call, so it holds one month's file at a time.
    ''' </summary>
    Private ErganiCalendarInfo As New List(Of DataErganiCalendar)
    ''' <summary>
    ''' Running sum of the durations of the card rows currently shown. FillDigitalCardEntries resets
    ''' it, and GetDurationText is the only place that adds to it.
    ''' </summary>
    Private Stats_TotalHours As TimeSpan = TimeSpan.Zero
    ''' <summary>
    ''' Count of missing punch sides among the card rows shown. It is reset and incremented in
    ''' FillDigitalCardEntries.
    ''' </summary>
    Private Stats_TotalOrphans As Integer = 0
    ''' <summary>
    ''' Raised while code changes combo selections or loads data, so the SelectedIndexChanged
    ''' handlers skip RefreshLists and the lists are not rebuilt halfway through a load.
    ''' </summary>
    Private IsIndexChangedbyRobot As Boolean = False


    ''' <summary>
    ''' Finds the WorkStatus text of the calendar row with the same AFM and day as a punch entry.
    ''' The first matching row wins, "-" means no match, and fixed messages cover an unloaded
    ''' calendar, a missing date or a month that differs from the loaded one.
    ''' </summary>
    Private Function GetOrganosiXronouInfo(thedigitalcardentry As DataErganiDigitalCard) As String

        'pairnei mia eggrafh ka8ikis kai epistrefei ta stoixeia organosis xronou

        If ErganiCalendarInfo.Count = 0 Then Return "Μη φόρτωση στοιχείων οργάνωσης χρόνου εργασίας"

        Dim liststartdate As Date, listenddate As Date

        ' The day comes from the start punch, or from the end punch when the start is missing. For
        ' example, an entry with no start and an end of 03/05 08:00 is looked up on 03/05.
        If thedigitalcardentry.Worker_DateStart.Date <> DateSerial(1900, 1, 1) Then
            liststartdate = thedigitalcardentry.Worker_DateStart
        ElseIf thedigitalcardentry.Worker_DateEnd.Date <> DateSerial(1900, 1, 1) Then
            liststartdate = thedigitalcardentry.Worker_DateEnd
        Else
            Return "Λανθασμένη ημερομηνία"
        End If
        ' Only the first calendar row is checked. This relies on the calendar file being fetched
        ' and named per month, so all of its rows share one year and month.
        If ErganiCalendarInfo(0).Worker_WorkDate.Year <> liststartdate.Year Or ErganiCalendarInfo(0).Worker_WorkDate.Month <> liststartdate.Month Then
            Return "Δεν φορτώθηκαν δεδομένα του μήνα αναφοράς"
        End If

        For Each itemmonth In ErganiCalendarInfo
            If thedigitalcardentry.Worker_AFM = itemmonth.Worker_AFM Then
                If liststartdate.Date = itemmonth.Worker_WorkDate.Date Then
                    Return itemmonth.WorkStatus
                End If
            End If
        Next

        Return "-"

    End Function

    ''' <summary>
    ''' Builds the punch times text shown in the calendar list for one worker day. For example,
    ''' entries 08:00–12:00 and 13:00–17:00 become "08:00 - 12:00 &amp; 13:00 - 17:00", and a
    ''' missing side prints as "ΜΔ". It returns "-" when no entry matches and an empty string for a
    ''' row carrying the 1900 marker.
    ''' </summary>
    Private Function GetKartaErgasiasInfo(thecalendarentry As DataErganiCalendar) As String
        If thecalendarentry.Worker_WorkDate.Date = DateSerial(1900, 1, 1) Then Return ""
        If ErganiDigitalCardInfo.Count = 0 Then Return "Μη φόρτωση στοιχείων ψηφιακής κάρτας εργασίας"
        Dim resultdata As String = ""
        For Each digitalrecord In ErganiDigitalCardInfo
            If thecalendarentry.Worker_AFM = digitalrecord.Worker_AFM Then
                ' A match on either date means an overnight shift, such as 22:00 on the 5th to
                ' 06:00 on the 6th, is listed under both days.
                If thecalendarentry.Worker_WorkDate.Date = digitalrecord.Worker_DateStart.Date Or thecalendarentry.Worker_WorkDate.Date = digitalrecord.Worker_DateEnd.Date Then
                    Dim startdatetext As String = ""
                    Dim enddatetext As String = ""
                    If digitalrecord.Worker_DateStart.Date <> DateSerial(1900, 1, 1) Then
                        startdatetext = digitalrecord.Worker_DateStart.ToString("HH:mm")
                    Else
                        startdatetext = "ΜΔ"
                    End If
                    If digitalrecord.Worker_DateEnd.Date <> DateSerial(1900, 1, 1) Then
                        enddatetext = digitalrecord.Worker_DateEnd.ToString("HH:mm")
                    Else
                        enddatetext = "ΜΔ"
                    End If
                    If resultdata = "" Then
                        resultdata = startdatetext & " - " & enddatetext
                    Else
                        resultdata = resultdata & " & " & startdatetext & " - " & enddatetext
                    End If
                End If
            End If
        Next
        If resultdata <> "" Then Return resultdata Else Return "-"
    End Function

    ''' <summary>
    ''' The order matters. ClearAll fills the month and year combos that ReadCalendarExcelFile uses
    ''' to build its file name. The three reads then run with the flag up, and RefreshLists runs
    ''' once at the end to build the lists with all data present.
    ''' </summary>
    Private Sub KartaErgasias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClearGridFiles()
        ClearAll()
        ' FillFilterData, called from the reads, resets the filter combos' SelectedIndex. Without
        ' the flag, each reset would fire a full refresh before the other files were loaded.
        IsIndexChangedbyRobot = True
        ReadDigitalCardExcelFile()
        ReadActiveWorkersExcelFile()
        ReadCalendarExcelFile()
        IsIndexChangedbyRobot = False
        RefreshLists()
    End Sub

    Private Sub ClearAll()
        ' The window title carries the active user's surname and first name.
        Text = "Ψηφιακή κάρτα εργασίας" & " [" & ActiveUserInfo.Eponimo & " " & ActiveUserInfo.Onoma & "]"

        ' Setting SelectedIndex below fires the handlers, and this flag stops them from refreshing
        ' lists whose data is not loaded yet.
        IsIndexChangedbyRobot = True

        With Filter_ParartimaComboBox
            .Items.Clear()
            .Items.Add("ΟΛΑ")
            .SelectedIndex = 0
        End With

        With Filter_WorkerNameComboBox
            .Items.Clear()
            .Items.Add("ΟΛΟΙ")
            .SelectedIndex = 0
        End With


        With ActiveWorkersOnlyCheckBox
            ' The active-only filter can be switched on only when an active-workers file exists
            ' for this AFM. Otherwise it is off and greyed out.
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_active.xlsx") Then
                .Enabled = True
                .Checked = True
            Else
                .Enabled = False
                .Checked = False
            End If
        End With

        ' Index 3 is the current-month option. Its SelectedIndexChanged handler sets the two date
        ' pickers, and because the flag is up it does not refresh.
        Filter_DateOptionsComboBox.SelectedIndex = 3

        ArrangeListviews()

        With KartaErgasiasListView
            .BeginUpdate()
            .Items.Clear()
            .Sorting = SortOrder.None
            .EndUpdate()
        End With

        With ActiveWorkersListView
            .BeginUpdate()
            .Items.Clear()
            .Sorting = SortOrder.None
            .EndUpdate()
        End With

        With CalendarListView
            .BeginUpdate()
            .Items.Clear()
            .Sorting = SortOrder.None
            .EndUpdate()
        End With

        With Calendar_MonthToolStripComboBox
            .Items.Clear()
            ' Index 0 is January, so every place that needs a month number uses SelectedIndex + 1.
            .Items.AddRange({"Ιανουάριος", "Φεβρουάριος", "Μάρτιος", "Απρίλιος", "Μάιος", "Ιούνιος", "Ιούλιος", "Αύγουστος", "Σεπτέμβριος", "Οκτώβριος", "Νοέμβριος", "Δεκέμβριος"})
        End With

        With Calendar_YearToolStripComboBox
            .Items.Clear()
            ' Years start at 2020, so index i stands for year 2020 + i. Every SelectedIndex + 2020
            ' in this class relies on that.
            For i = 2020 To Date.Now.Year
                .Items.Add(i)
            Next
        End With

        Calendar_MonthToolStripComboBox.SelectedIndex = Date.Now.Month - 1
        Calendar_YearToolStripComboBox.SelectedItem = Date.Now.Year

        IsIndexChangedbyRobot = False

    End Sub

    ''' <summary>
    ''' The calendar search runs first because it reloads the selected month's calendar list. The
    ''' filter search then rebuilds the card list, whose last column looks each entry up in that
    ''' calendar list, and then rebuilds the calendar list itself.
    ''' </summary>
    Private Sub RefreshLists()
        Calendar_SearchToolStripButton.PerformClick()
        Filter_SearchButton.PerformClick()
    End Sub
    ''' <summary>
    ''' Deletes leftover grid*.xlsx files from the application directory at load. The download steps
    ''' treat any .xls* file there as a finished download and expect the new file to be named
    ''' Grid.xlsx. Any file that cannot be deleted is skipped without a message.
    ''' </summary>
    Private Sub ClearGridFiles()

        Dim localexcelfiles() As String = Directory.GetFiles(RealDirectoryPath(), "grid*.xlsx")
        For Each excelfile In localexcelfiles
            Try
                My.Computer.FileSystem.DeleteFile(excelfile)
            Catch ex As Exception

            End Try
        Next


    End Sub

    ''' <summary>
    ''' Column widths are fractions of the current control width, and the form's SizeChanged handler
    ''' calls this again so the columns keep their proportions.
    ''' </summary>
    Private Sub ArrangeListviews()
        With KartaErgasiasListView
            .BeginUpdate()
            .Columns(0).Width = CInt(.Width * 0.03)
            .Columns(1).Width = CInt(.Width * 0.07)
            .Columns(2).Width = CInt(.Width * 0.12)
            .Columns(3).Width = CInt(.Width * 0.12)
            .Columns(4).Width = CInt(.Width * 0.15)
            .Columns(5).Width = CInt(.Width * 0.15)
            .Columns(6).Width = CInt(.Width * 0.1)
            ' Column 7 holds the entry's index in ErganiDigitalCardInfo. Its zero width keeps it
            ' in each row without showing it.
            .Columns(7).Width = 0
            .Columns(8).Width = CInt(.Width * 0.1)
            .EndUpdate()
        End With

        With ActiveWorkersListView
            .BeginUpdate()
            .Columns(0).Width = CInt(.Width * 0.05)
            .Columns(1).Width = CInt(.Width * 0.15)
            .Columns(2).Width = CInt(.Width * 0.15)
            .Columns(3).Width = CInt(.Width * 0.15)
            .Columns(4).Width = CInt(.Width * 0.2)
            .Columns(5).Width = CInt(.Width * 0.1)
            .EndUpdate()
        End With
        With CalendarListView
            .BeginUpdate()
            .Columns(0).Width = CInt(.Width * 0.03)
            .Columns(1).Width = CInt(.Width * 0.07)
            .Columns(2).Width = CInt(.Width * 0.12)
            .Columns(3).Width = CInt(.Width * 0.12)
            .Columns(4).Width = CInt(.Width * 0.1)
            .Columns(5).Width = CInt(.Width * 0.05)
            .Columns(6).Width = CInt(.Width * 0.05)
            .Columns(7).Width = CInt(.Width * 0.1)
            .Columns(8).Width = CInt(.Width * 0.16)
            .Columns(9).Width = CInt(.Width * 0.1)
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Fetches the digital card grid. The steps are: log in, open the work time menu and then the
    ''' actual employment calendar, search, export to Excel, wait for the download, move Grid.xlsx
    ''' to DigitalCards\&lt;AFM&gt;.xlsx and reread it. If any portal step fails, the method closes
    ''' the browser, restores the cursor, shows a message and stops, leaving the previous file
    ''' untouched.
    ''' </summary>
    Private Sub SeleniumOps_GetKartaErgasias()

        Me.Cursor = Cursors.WaitCursor

        DisableCapsLock()


        ' These options turn off password, autofill and notification prompts that could cover the
        ' page, and they send downloads to the application directory without a save dialog.
        Dim theoptions As New ChromeOptions()
        theoptions.BinaryLocation = ChromeEXEPath
        Dim aservice As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        theoptions.AddArgument("--start-maximized")
        theoptions.AddArgument("--disable-gpu")
        theoptions.AddUserProfilePreference("credentials_enable_service", False)
        theoptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        theoptions.AddUserProfilePreference("autofill.profile_enabled", False)
        theoptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        theoptions.AddArgument("--disable-notifications")
        theoptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        Dim localdirpath As String = RealDirectoryPath()
        theoptions.AddUserProfilePreference("download.default_directory", localdirpath)
        theoptions.AddUserProfilePreference("download.prompt_for_download", False)
        theoptions.AddUserProfilePreference("download.directory_upgrade", True)
        theoptions.AddUserProfilePreference("safebrowsing.enabled", True)

        Dim parameters As New Dictionary(Of String, Object) From {
            {"behavior", "allow"},
            {"downloadPath", localdirpath}
        }

        Dim driver As New ChromeDriver(aservice, theoptions)
        ' Download behaviour is also set through a DevTools command, with the same folder as the
        ' profile preference.
        driver.ExecuteCdpCommand("Browser.setDownloadBehavior", parameters)
        driver.Navigate().GoToUrl("https://eservices.yeka.gr")
        Dim driverwait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))

        Try
            ' The wait gives the login page up to 10 seconds to show the username field. The
            ' stored portal credentials are decrypted with DecryptMe just before they are typed.
            driverwait.Until(Function(d) d.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_UserName"))).SendKeys(DecryptMe(ActiveUserInfo.Codes_IKA_Username))
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_Password")).SendKeys(DecryptMe(ActiveUserInfo.Codes_IKA_Password))
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_Login")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν τα πεδία εισαγωγής κωδικών. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        ' Fixed pauses of the configured length give each portal page time to load after a click,
        ' because the later clicks use FindElement without waiting.
        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        'click epilogh Erganitikos Xronos
        Try
            ' Menu entries are found by their exact visible span text. If the portal renames one,
            ' the wait times out and the catch reports a moved menu.
            driverwait.Until(Function(d) d.FindElement(By.XPath("//span[text()='ΧΡΟΝΟΣ ΕΡΓΑΣΙΑΣ']"))).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            'click epilogh Karta Ergasias
            driverwait.Until(Function(d) d.FindElement(By.XPath("//span[text()='Κάρτα Εργασίας']"))).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            driverwait.Until(Function(d) d.FindElement(By.XPath("//span[text()='Ημερολόγιο Πραγματικής Απασχόλησης']"))).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκε το μενού Ημερολογίου Πραγματικής Απασχόλησης. Πιθανόν το υπομενού να έχει μεταφερθεί αλλου. Ενημερώστε μας για την αλλαγή. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        'click Anazitisi
        Try
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_DailyWorkTimesSearchControl_SearchControlSearchButton")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκε το πλήκτρο Αναζήτησης. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        'click export to excel
        Try
            ' The export icon is found by its alt text. The message treats its absence as there
            ' being no card data.
            driver.FindElement(By.XPath("//img[@alt='Εξαγωγή σε Excel']")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν δεδομένα ψηφιακής κάρτας εργασσίας. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Χωρίς δεδομένα")
            Exit Sub
        End Try

        Try
            Dim downloadok As Boolean = False
            ' The loop polls once a second for up to about 30 seconds. It stops when at least one
            ' .xls* file exists and no Chrome .crdownload partial file remains. If time runs out
            ' it carries on anyway, and the Grid.xlsx check below decides the outcome.
            For i = 1 To 30
                Dim excelfiles() As String = Directory.GetFiles(localdirpath, "*.xls*")
                If excelfiles.Length > 0 Then
                    Dim crdownload() As String = Directory.GetFiles(localdirpath, "*.crdownload")
                    If crdownload.Length = 0 Then
                        downloadok = True
                        Exit For
                    End If
                End If
                Threading.Thread.Sleep(1000)
            Next

        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Πρόβλημα κατά το κατέβασμα των δεδομένων ψηφιακής κάρτας εργασίας. Η διαδικασία θα διακοπεί." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        driver.Quit()
        Me.Cursor = Cursors.Default

        ' The form stays disabled while the file is moved and reread, and every exit path below
        ' enables it again.
        Me.Enabled = False

        If My.Computer.FileSystem.DirectoryExists(RealDirectoryPath() & "\DigitalCards") = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(RealDirectoryPath() & "\DigitalCards")
            Catch ex As Exception
                MsgBox("Αδυνατή η δημιουργία του καταλόγου αποθήκευσης δεδομένων.", MsgBoxStyle.Critical, "Αποτυχία")
                Me.Enabled = True
                Exit Sub
            End Try
        End If

        ' The export must arrive as Grid.xlsx. It overwrites any earlier card file for this AFM,
        ' and the card list is then reread from the new file.
        Try
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\Grid.xlsx") = True Then
                My.Computer.FileSystem.MoveFile(RealDirectoryPath() & "\Grid.xlsx", RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & ".xlsx", True)
            Else
                MsgBox("Δεν βρέθηκε κατεβασμένο αρχείο ή η αποθήκευση απέτυχε.", MsgBoxStyle.Critical, "Μη εύρεση αρχείου")
                Me.Enabled = True
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("H αποθήκευση απέτυχε." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Μη εύρεση αρχείου")
            Me.Enabled = True
            Exit Sub
        End Try

        'ανανεωση δεδομενων
        ReadDigitalCardExcelFile()
        ' The form is enabled only after the card data has been reread and the lists refilled.
        Me.Enabled = True
        Activate()

    End Sub

    ''' <summary>
    ''' Fetches the employee register with the current-employees box ticked, following the same
    ''' login, search, export and wait pattern as the card fetch. The result is saved as
    ''' DigitalCards\&lt;AFM&gt;_active.xlsx and reread through ReadActiveWorkersExcelFile.
    ''' </summary>
    Private Sub SeleniumOps_GetActiveWorkers()

        Me.Cursor = Cursors.WaitCursor

        DisableCapsLock()

        Dim theoptions As New ChromeOptions()
        theoptions.BinaryLocation = ChromeEXEPath
        Dim aservice As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        theoptions.AddArgument("--start-maximized")
        theoptions.AddArgument("--disable-gpu")
        theoptions.AddUserProfilePreference("credentials_enable_service", False)
        theoptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        theoptions.AddUserProfilePreference("autofill.profile_enabled", False)
        theoptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        theoptions.AddArgument("--disable-notifications")
        theoptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)

        Dim localdirpath As String = RealDirectoryPath()
        theoptions.AddUserProfilePreference("download.default_directory", localdirpath)
        theoptions.AddUserProfilePreference("download.prompt_for_download", False)
        theoptions.AddUserProfilePreference("download.directory_upgrade", True)
        theoptions.AddUserProfilePreference("safebrowsing.enabled", True)

        Dim parameters As New Dictionary(Of String, Object) From {
            {"behavior", "allow"},
            {"downloadPath", localdirpath}
        }

        Dim driver As New ChromeDriver(aservice, theoptions)
        driver.ExecuteCdpCommand("Browser.setDownloadBehavior", parameters)
        driver.Navigate().GoToUrl("https://eservices.yeka.gr")
        Dim driverwait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))

        Try
            driverwait.Until(Function(d) d.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_UserName"))).SendKeys(DecryptMe(ActiveUserInfo.Codes_IKA_Username))
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_Password")).SendKeys(DecryptMe(ActiveUserInfo.Codes_IKA_Password))
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_Login")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν τα πεδία εισαγωγής κωδικών. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        'click epilogh mitroon
        Try
            driverwait.Until(Function(d) d.FindElement(By.XPath("//span[text()='ΜΗΤΡΩΑ']"))).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            'click for stoixeia prosopikou
            driverwait.Until(Function(d) d.FindElement(By.XPath("//span[text()='Στοιχεία Προσωπικού']"))).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            ' The current-employees checkbox is ticked through script rather than a click, and the
            ' change event is then sent by hand. Setting checked from script does not fire change
            ' by itself, so the page's own handlers would not see the new state.
            Dim currentbox As IWebElement = driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_ErgazomenosSearchControl_CurrentBox"))
            Dim js As IJavaScriptExecutor = CType(driver, IJavaScriptExecutor)
            js.ExecuteScript("arguments[0].checked=true;", currentbox)

            js.ExecuteScript("arguments[0].dispatchEvent(new Event('change'));", currentbox)

        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν δεδομένα ενεργών εργαζόμενων. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)


        'click Anazitisi
        Try
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_ErgazomenosSearchControl_SearchControlSearchButton")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκε το πλήκτρο Αναζήτησης. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        'click export to excel
        Try
            driver.FindElement(By.XPath("//img[@alt='Εξαγωγή σε Excel']")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν δεδομένα ψηφιακής κάρτας εργασσίας. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Χωρίς δεδομένα")
            Exit Sub
        End Try

        Try
            Dim downloadok As Boolean = False
            For i = 1 To 30
                Dim excelfiles() As String = Directory.GetFiles(localdirpath, "*.xls*")
                If excelfiles.Length > 0 Then
                    Dim crdownload() As String = Directory.GetFiles(localdirpath, "*.crdownload")
                    If crdownload.Length = 0 Then
                        downloadok = True
                        Exit For
                    End If
                End If
                Threading.Thread.Sleep(1000)
            Next

        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Πρόβλημα κατά το κατέβασμα των δεδομένων ψηφιακής κάρτας εργασίας. Η διαδικασία θα διακοπεί." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        driver.Quit()
        Me.Cursor = Cursors.Default

        Me.Enabled = False

        If My.Computer.FileSystem.DirectoryExists(RealDirectoryPath() & "\DigitalCards") = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(RealDirectoryPath() & "\DigitalCards")
            Catch ex As Exception
                MsgBox("Αδυνατή η δημιουργία του καταλόγου αποθήκευσης δεδομένων.", MsgBoxStyle.Critical, "Αποτυχία")
                Me.Enabled = True
                Exit Sub
            End Try
        End If

        Try
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\Grid.xlsx") = True Then
                ' The _active suffix keeps this file apart from the card file of the same AFM, and
                ' both are replaced on each fetch.
                My.Computer.FileSystem.MoveFile(RealDirectoryPath() & "\Grid.xlsx", RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_active.xlsx", True)
            Else
                MsgBox("Δεν βρέθηκε κατεβασμένο αρχείο ή η αποθήκευση απέτυχε.", MsgBoxStyle.Critical, "Μη εύρεση αρχείου")
                Me.Enabled = True
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("H αποθήκευση απέτυχε." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Μη εύρεση αρχείου")
            Me.Enabled = True
            Exit Sub
        End Try

        'ανανεωση δεδομενων
        ReadActiveWorkersExcelFile()
        Me.Enabled = True
        Activate()

    End Sub

    ''' <summary>
    ''' Fetches the work time organisation status for the month chosen in the calendar combos. It
    ''' types the first and last day of that month into the portal's date fields, then searches,
    ''' exports and saves the result as
    ''' DigitalCards\&lt;AFM&gt;_calendar_&lt;yyyy&gt;_&lt;MM&gt;.xlsx. A later
    ''' ReadCalendarExcelFile finds the file under the same month selection.
    ''' </summary>
    Private Sub SeleniumOps_GetCalendar()
        Me.Cursor = Cursors.WaitCursor
        ' For example, year index 4 and month index 1 give 2024-02-01 to 2024-02-29, because
        ' DaysInMonth accounts for the leap year.
        Dim startdate As Date = DateSerial(Calendar_YearToolStripComboBox.SelectedIndex + 2020, Calendar_MonthToolStripComboBox.SelectedIndex + 1, 1)
        Dim enddate As Date = DateSerial(Calendar_YearToolStripComboBox.SelectedIndex + 2020, Calendar_MonthToolStripComboBox.SelectedIndex + 1, Date.DaysInMonth(Calendar_YearToolStripComboBox.SelectedIndex + 2020, Calendar_MonthToolStripComboBox.SelectedIndex + 1))

        DisableCapsLock()

        Dim theoptions As New ChromeOptions()
        theoptions.BinaryLocation = ChromeEXEPath
        Dim aservice As ChromeDriverService = ChromeDriverService.CreateDefaultService(ChromeDriverEXEPath)
        theoptions.AddArgument("--start-maximized")
        theoptions.AddArgument("--disable-gpu")
        theoptions.AddUserProfilePreference("credentials_enable_service", False)
        theoptions.AddUserProfilePreference("profile.password_manager_enabled", False)
        theoptions.AddUserProfilePreference("autofill.profile_enabled", False)
        theoptions.AddUserProfilePreference("autofill.credit_card_enabled", False)
        theoptions.AddArgument("--disable-notifications")
        theoptions.AddUserProfilePreference("profile.default_content_setting_values.notifications", 2)
        Dim localdirpath As String = RealDirectoryPath()
        theoptions.AddUserProfilePreference("download.default_directory", localdirpath)
        theoptions.AddUserProfilePreference("download.prompt_for_download", False)
        theoptions.AddUserProfilePreference("download.directory_upgrade", True)
        theoptions.AddUserProfilePreference("safebrowsing.enabled", True)

        Dim parameters As New Dictionary(Of String, Object) From {
        {"behavior", "allow"},
        {"downloadPath", localdirpath}
    }

        Dim driver As New ChromeDriver(aservice, theoptions)
        driver.ExecuteCdpCommand("Browser.setDownloadBehavior", parameters)
        driver.Navigate().GoToUrl("https://eservices.yeka.gr")
        Dim js As IJavaScriptExecutor = CType(driver, IJavaScriptExecutor)

        Dim driverwait As New WebDriverWait(driver, TimeSpan.FromSeconds(10))

        Try
            driverwait.Until(Function(d) d.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_UserName"))).SendKeys(DecryptMe(ActiveUserInfo.Codes_IKA_Username))
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_Password")).SendKeys(DecryptMe(ActiveUserInfo.Codes_IKA_Password))
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_SiteLogin_Login")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν τα πεδία εισαγωγής κωδικών. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        'click epilogh Erganitikos Xronos
        Try
            driverwait.Until(Function(d) d.FindElement(By.XPath("//span[text()='ΧΡΟΝΟΣ ΕΡΓΑΣΙΑΣ']"))).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            'click epilogh Organosi Xronou Ergasias
            driverwait.Until(Function(d) d.FindElement(By.XPath("//span[text()='Ψηφιακή Οργάνωση Χρόνου Εργασίας']"))).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)
            driverwait.Until(Function(d) d.FindElement(By.XPath("//span[text()='Τρέχουσα Κατάσταση Ψηφιακής Οργάνωσης Χρόνου Εργασίας']"))).Click()
            Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

            Dim datefromTextBox As IWebElement = driver.FindElement(By.Id("igtxtctl00_ctl00_ContentHolder_ContentHolder_ErgazomenosWorkingSearchControl_DateFromEdit"))
            datefromTextBox.Click()
            ' Each date field is cleared with select-all and Delete, then the date is typed as
            ' eight digits (01022024 for 1 February 2024). Tab moves focus out so the field takes
            ' the new value before the search.
            datefromTextBox.SendKeys(OpenQA.Selenium.Keys.Control + "a")
            datefromTextBox.SendKeys(OpenQA.Selenium.Keys.Delete)
            datefromTextBox.SendKeys(startdate.ToString("ddMMyyyy"))
            datefromTextBox.SendKeys(OpenQA.Selenium.Keys.Tab)

            Dim dateeTextBox As IWebElement = driver.FindElement(By.Id("igtxtctl00_ctl00_ContentHolder_ContentHolder_ErgazomenosWorkingSearchControl_DateToEdit"))
            dateeTextBox.Click()
            dateeTextBox.SendKeys(OpenQA.Selenium.Keys.Control + "a")
            dateeTextBox.SendKeys(OpenQA.Selenium.Keys.Delete)
            dateeTextBox.SendKeys(enddate.ToString("ddMMyyyy"))
            dateeTextBox.SendKeys(OpenQA.Selenium.Keys.Tab)

        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν δεδομένα ψηφιακής οργάνωσης χρόνου εργασίας. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        'click Anazitisi
        Try
            driver.FindElement(By.Id("ctl00_ctl00_ContentHolder_ContentHolder_ErgazomenosWorkingSearchControl_SearchControlSearchButton")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκε το πλήκτρο Αναζήτησης. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        Threading.Thread.Sleep(CommandsSettings_SeleniumWaitTime)

        'click export to excel
        Try
            driver.FindElement(By.XPath("//img[@alt='Εξαγωγή σε Excel']")).Click()
        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Δεν βρέθηκαν δεδομένα ψηφιακής οργάνωσης χρόνου εργασίας. Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Χωρίς δεδομένα")
            Exit Sub
        End Try

        Try
            Dim downloadok As Boolean = False
            For i = 1 To 30
                Dim excelfiles() As String = Directory.GetFiles(localdirpath, "*.xls*")
                If excelfiles.Length > 0 Then
                    Dim crdownload() As String = Directory.GetFiles(localdirpath, "*.crdownload")
                    If crdownload.Length = 0 Then
                        downloadok = True
                        Exit For
                    End If
                End If
                Threading.Thread.Sleep(1000)
            Next

        Catch ex As Exception
            driver.Quit()
            Me.Cursor = Cursors.Default
            MsgBox("Πρόβλημα κατά το κατέβασμα των δεδομένων ψηφιακής οργάνωσης χρόνου εργασίας. Η διαδικασία θα διακοπεί." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Λάθος")
            Exit Sub
        End Try

        driver.Quit()
        Me.Cursor = Cursors.Default

        Me.Enabled = False

        If My.Computer.FileSystem.DirectoryExists(RealDirectoryPath() & "\DigitalCards") = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(RealDirectoryPath() & "\DigitalCards")
            Catch ex As Exception
                MsgBox("Αδυνατή η δημιουργία του καταλόγου αποθήκευσης δεδομένων.", MsgBoxStyle.Critical, "Αποτυχία")
                Me.Enabled = True
                Exit Sub
            End Try
        End If

        Try
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\Grid.xlsx") = True Then
                ' The year and two-digit month of startdate go into the file name, such as
                ' _calendar_2024_02.xlsx. This matches the name that ReadCalendarExcelFile and
                ' GetUpdateDateTime build from the combos.
                My.Computer.FileSystem.MoveFile(RealDirectoryPath() & "\Grid.xlsx", RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_calendar_" & startdate.ToString("yyyy") & "_" & startdate.ToString("MM") & ".xlsx", True)
            Else
                MsgBox("Δεν βρέθηκε κατεβασμένο αρχείο ή η αποθήκευση απέτυχε.", MsgBoxStyle.Critical, "Μη εύρεση αρχείου")
                Me.Enabled = True
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("H αποθήκευση απέτυχε." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Μη εύρεση αρχείου")
            Me.Enabled = True
            Exit Sub
        End Try

        'ανανεωση δεδομενων
        ReadCalendarExcelFile()
        Me.Enabled = True
        Activate()

    End Sub

    ''' <summary>
    ''' Rebuilds ErganiDigitalCardInfo from the first sheet of &lt;AFM&gt;.xlsx, skipping the header
    ''' row. If the file is missing, it offers to fetch one, and that fetch rereads the file itself.
    ''' It then refreshes the update-time list, the filter combos and the card list, whether or not
    ''' the read succeeded.
    ''' </summary>
    Public Sub ReadDigitalCardExcelFile()

        Wait.DisplayWait("data", False)

        ErganiDigitalCardInfo.Clear()

        Try
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & ".xlsx") = True Then

                Using workbook As New XLWorkbook(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & ".xlsx")
                    Dim worksheet As IXLWorksheet = workbook.Worksheet(1)
                    For Each row As IXLRow In worksheet.RowsUsed.Skip(1)
                        Dim gridrecord As New DataErganiDigitalCard

                        With gridrecord
                            .Parartima = row.Cell(1).GetString
                            .Worker_AFM = row.Cell(2).GetString
                            .Worker_LastName = row.Cell(3).GetString
                            .Worker_FirstName = row.Cell(4).GetString

                            Dim datestartstring As String = row.Cell(5).GetString.Trim
                            Dim datestart As Date
                            ' Column 5 holds the single date of the row in day/month/year form.
                            ' Both time columns are added to this date.
                            Date.TryParseExact(datestartstring, "d/M/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, datestart)

                            Dim timestartstring As String = row.Cell(6).GetString.Trim
                            Dim timestart As TimeSpan
                            Dim enddatestring As String = row.Cell(7).GetString.Trim
                            Dim timeend As TimeSpan

                            ' A start time that does not parse as hh:mm puts the 1900 marker in
                            ' place of the start, making this an orphan entry for the fill and
                            ' lookup methods.
                            If TimeSpan.TryParseExact(timestartstring, "hh\:mm", CultureInfo.InvariantCulture, timestart) = False Then
                                .Worker_DateStart = DateSerial(1900, 1, 1)
                            Else
                                .Worker_DateStart = datestart.Add(timestart)
                            End If
                            If TimeSpan.TryParseExact(enddatestring, "hh\:mm", CultureInfo.InvariantCulture, timeend) = False Then
                                .Worker_DateEnd = DateSerial(1900, 1, 1)
                            Else
                                .Worker_DateEnd = datestart.Add(timeend)
                                ' An end earlier than its start is moved to the next day. For
                                ' example, 5/3/2024 with 22:00 and 06:00 gives a start of
                                ' 2024-03-05 22:00 and an end of 2024-03-06 06:00. A start
                                ' carrying the 1900 marker is always earlier, so it never causes
                                ' this shift.
                                If .Worker_DateStart > .Worker_DateEnd Then
                                    .Worker_DateEnd = .Worker_DateEnd.AddDays(1)
                                End If
                            End If

                        End With

                        ErganiDigitalCardInfo.Add(gridrecord)

                    Next
                End Using

            Else

                Wait.Close()
                If MsgBox("Δεν βρέθηκαν αποθηκευμένα δεδομένα ψηφιακής κάρτας. Θέλετε να αντλήσετε τα δεδομένα από το σύστημα Εργάνη;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Νέα δεδομένα") = MsgBoxResult.Yes Then
                    ' PerformClick runs the whole browser fetch at this point, and that fetch
                    ' calls this method again once the file is saved.
                    StartProcedure_DigitalCardToolStripButton.PerformClick()
                End If

            End If
        Catch ex As Exception
            Wait.Close()
            MsgBox("Πρόβλημα κατά την ανάγνωση των δεδομένων ψηφιακής κάρτας εργασίας." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Λάθος")
        End Try


        GetUpdateDateTime()
        FillFilterData()
        FillDigitalCardEntries()
        Wait.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds ErganiActiveWorkersInfo from the first sheet of &lt;AFM&gt;_active.xlsx, skipping
    ''' the header row, and keeps the start date as text. Unlike the other reads, a missing file
    ''' brings no prompt and a read error is swallowed without a message. The list view is refilled
    ''' in either case.
    ''' </summary>
    Public Sub ReadActiveWorkersExcelFile()
        Wait.DisplayWait("data", False)

        ErganiActiveWorkersInfo.Clear()

        Try
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_active.xlsx") = True Then

                Using workbook As New XLWorkbook(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_active.xlsx")
                    Dim worksheet As IXLWorksheet = workbook.Worksheet(1)
                    For Each row As IXLRow In worksheet.RowsUsed.Skip(1)
                        Dim gridrecord As New DataErganiActiveWorkers

                        With gridrecord
                            .AFM = row.Cell(1).GetString
                            .FirstName = row.Cell(2).GetString
                            .LastName = row.Cell(3).GetString
                            .FathersName = row.Cell(4).GetString
                            .Parartima = row.Cell(5).GetString
                            .DateStart = row.Cell(6).GetString

                        End With

                        ErganiActiveWorkersInfo.Add(gridrecord)

                    Next
                End Using

                ' Setting Checked here can fire the checkbox handler, which rebuilds the filter
                ' combos with the new list.
                With ActiveWorkersOnlyCheckBox
                    .Enabled = True
                    .Checked = True
                End With

            End If

            GetUpdateDateTime()
            FillFilterData()
            Wait.Close()
        Catch ex As Exception
            Wait.Close()
        End Try

        FillActiveWorkersEntries()

    End Sub

    ''' <summary>
    ''' Rebuilds ErganiCalendarInfo from the file of the month and year selected in the calendar
    ''' combos, skipping the header row. In this file the first name comes before the surname,
    ''' unlike the card file. It then refreshes the update-time list and the calendar list.
    ''' </summary>
    Public Sub ReadCalendarExcelFile()
        Wait.Show()
        Wait.Refresh()

        ErganiCalendarInfo.Clear()

        Try
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_calendar_" & (Calendar_YearToolStripComboBox.SelectedIndex + 2020).ToString & "_" & (Calendar_MonthToolStripComboBox.SelectedIndex + 1).ToString("00") & ".xlsx") = True Then

                Using workbook As New XLWorkbook(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_calendar_" & (Calendar_YearToolStripComboBox.SelectedIndex + 2020).ToString & "_" & (Calendar_MonthToolStripComboBox.SelectedIndex + 1).ToString("00") & ".xlsx")
                    Dim worksheet As IXLWorksheet = workbook.Worksheet(1)
                    For Each row As IXLRow In worksheet.RowsUsed.Skip(1)
                        Dim gridrecord As New DataErganiCalendar

                        With gridrecord
                            .Parartima = row.Cell(1).GetString
                            .Worker_AFM = row.Cell(2).GetString
                            .Worker_FirstName = row.Cell(3).GetString
                            .Worker_LastName = row.Cell(4).GetString

                            Dim dateworkstring As String = row.Cell(5).GetString.Trim
                            ' The work date is parsed straight into the record's field with the
                            ' same day/month/year pattern as the card file.
                            Date.TryParseExact(dateworkstring, "d/M/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, .Worker_WorkDate)
                            .IsDigitalDeclaration = row.Cell(6).GetString
                            .IsDigitalCard = row.Cell(7).GetString
                            .BreakStatus = row.Cell(8).GetString
                            .WorkStatus = row.Cell(9).GetString
                        End With

                        ErganiCalendarInfo.Add(gridrecord)

                    Next
                End Using

            Else
                Wait.Close()
            End If
        Catch ex As Exception
            Wait.Close()
            MsgBox("Πρόβλημα κατά την ανάγνωση των δεδομένων ψηφιακής οργάνωσης χρόνου εργασίας." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Λάθος")
        End Try

        GetUpdateDateTime()
        FillCalendarEntries()
        Wait.Close()
    End Sub

    ''' <summary>
    ''' Lists the last write time of each stored file, or an unavailable note, and selects the first
    ''' entry. The calendar line depends on the month currently chosen, so it changes when the
    ''' calendar combos change.
    ''' </summary>
    Private Sub GetUpdateDateTime()
        With UpdateTimeToolStripComboBox
            .BeginUpdate()
            .Items.Clear()

            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & ".xlsx") Then
                Dim modificationDate As DateTime = File.GetLastWriteTime(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & ".xlsx")
                UpdateTimeToolStripComboBox.Items.Add("Ψηφιακή κάρτας εργασίας: " & modificationDate.ToString("dd/MM/yyyy HH:mm:ss"))
            Else
                UpdateTimeToolStripComboBox.Items.Add("Ψηφιακή κάρτας εργασίας: Μη διαθέσιμο")
            End If

            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_active.xlsx") Then
                Dim modificationDate As DateTime = File.GetLastWriteTime(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_active.xlsx")
                UpdateTimeToolStripComboBox.Items.Add("Στοιχεία ενεργών εργαζόμενων: " & modificationDate.ToString("dd/MM/yyyy HH:mm:ss"))
            Else
                UpdateTimeToolStripComboBox.Items.Add("Στοιχεία ενεργών εργαζόμενων: Μη διαθέσιμο")
            End If

            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_calendar_" & (Calendar_YearToolStripComboBox.SelectedIndex + 2020).ToString & "_" & (Calendar_MonthToolStripComboBox.SelectedIndex + 1).ToString("00") & ".xlsx") Then
                Dim modificationDate As DateTime = File.GetLastWriteTime(RealDirectoryPath() & "\DigitalCards\" & ActiveUserInfo.AFM & "_calendar_" & (Calendar_YearToolStripComboBox.SelectedIndex + 2020).ToString & "_" & (Calendar_MonthToolStripComboBox.SelectedIndex + 1).ToString("00") & ".xlsx")
                UpdateTimeToolStripComboBox.Items.Add("Οργάνωση χρόνου εργασίας: " & modificationDate.ToString("dd/MM/yyyy HH:mm:ss"))
            Else
                UpdateTimeToolStripComboBox.Items.Add("Οργάνωση χρόνου εργασίας: Μη διαθέσιμο")
            End If

            .SelectedIndex = 0

            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Returns the length of a punch pair as hours:minutes with hours not wrapped at 24, so 22:00
    ''' to 06:00 next day gives "08:00" and a 26.5-hour span gives "26:30". As a side effect it adds
    ''' the span to Stats_TotalHours, which is why it is called only while filling visible rows. A
    ''' pair with either side missing returns the orphan text and adds nothing.
    ''' </summary>
    Private Function GetDurationText(dtStart As Date, dtEnd As Date) As String
        If dtStart.Date = DateSerial(1900, 1, 1) OrElse dtEnd.Date = DateSerial(1900, 1, 1) Then Return "ΟΡΦΑΝΟ"
        Dim span As TimeSpan = dtEnd - dtStart
        Stats_TotalHours += span
        Return String.Format("{0:00}:{1:00}", CInt(Math.Floor(span.TotalHours)), span.Minutes)
    End Function

    ''' <summary>
    ''' Shows the row count of the card list, the accumulated hours (floored) with leftover minutes,
    ''' and the orphan count. Both fill methods call it, so it always reflects the last card fill.
    ''' </summary>
    Private Sub UpdateStatistics()
        Stats_TotalEntriesToolStripStatusLabel.Text = "Εγγραφές ψηφιακής κάρτας: " & KartaErgasiasListView.Items.Count
        Stats_TotalWorkTimeToolStripStatusLabel.Text = "Συνολικές ώρες ψηφιακής κάρτας: " & CInt(Math.Floor(Stats_TotalHours.TotalHours)) & " ώρες " & Stats_TotalHours.Minutes & " λεπτά"
        Stats_TotalOrphansToolStripStatusLabel.Text = "Ορφανά χτυπήματα: " & Stats_TotalOrphans.ToString.Trim
    End Sub
    ''' <summary>
    ''' Rebuilds both filter combos from the loaded data and resets them to the "all" entries, so
    ''' any earlier branch or worker choice is lost. Worker entries take the form "AFM | Surname
    ''' Name", and the list views read the AFM back from the part before the bar.
    ''' </summary>
    Private Sub FillFilterData()
        With Filter_ParartimaComboBox
            .Items.Clear()
            .Items.Add("ΟΛΑ")
            .SelectedIndex = 0
        End With
        With Filter_WorkerNameComboBox
            .Items.Clear()
            .Items.Add("ΟΛΟΙ")
            .SelectedIndex = 0
        End With

        If ErganiDigitalCardInfo.Count > 0 Then
            For Each ikadigitalentry In ErganiDigitalCardInfo
                ' Branch names are compared exactly and case-sensitively, while worker entries
                ' below are compared ignoring case.
                If Filter_ParartimaComboBox.Items.Cast(Of String).Any(Function(x) x.Equals(ikadigitalentry.Parartima)) = False Then
                    Filter_ParartimaComboBox.Items.Add(ikadigitalentry.Parartima)
                End If
                Dim additemworker As Boolean
                ' With the active-only filter on and an active list present, a worker is added
                ' only if their AFM appears in the active list and the entry is not already in the
                ' combo. With the filter off, only the duplicate check applies.
                If ActiveWorkersOnlyCheckBox.Checked And ErganiActiveWorkersInfo.Count > 0 Then
                    additemworker = False
                    For Each activeworker In ErganiActiveWorkersInfo
                        If Filter_WorkerNameComboBox.Items.Cast(Of String).Any(Function(x) x.Equals(ikadigitalentry.Worker_AFM & " | " & ikadigitalentry.Worker_LastName & " " & ikadigitalentry.Worker_FirstName, StringComparison.OrdinalIgnoreCase)) = False Then
                            If ikadigitalentry.Worker_AFM = activeworker.AFM Then
                                additemworker = True
                                Exit For
                            End If
                        End If
                    Next
                Else
                    additemworker = Not Filter_WorkerNameComboBox.Items.Cast(Of String).Any(Function(x) x.Equals(ikadigitalentry.Worker_AFM & " | " & ikadigitalentry.Worker_LastName & " " & ikadigitalentry.Worker_FirstName, StringComparison.OrdinalIgnoreCase))
                End If

                If additemworker Then
                    Filter_WorkerNameComboBox.Items.Add(ikadigitalentry.Worker_AFM & " | " & ikadigitalentry.Worker_LastName & " " & ikadigitalentry.Worker_FirstName)
                End If
            Next
        Else
            'sumplirisi me stoixeia ergazomenwn
            If ErganiActiveWorkersInfo.Count > 0 Then
                For Each activeworker In ErganiActiveWorkersInfo
                    If Filter_ParartimaComboBox.Items.Cast(Of String).Any(Function(x) x.Equals(activeworker.Parartima)) = False Then
                        Filter_ParartimaComboBox.Items.Add(activeworker.Parartima)
                    End If
                    ' This branch adds every active-worker row without a duplicate check.
                    Filter_WorkerNameComboBox.Items.Add(activeworker.AFM & " | " & activeworker.LastName & " " & activeworker.FirstName)
                Next
                ' Setting Checked can fire the checkbox handler and rerun this method. The rerun
                ' ends in this same branch, and because Checked is already true it raises no
                ' further event.
                ActiveWorkersOnlyCheckBox.Checked = True
                ActiveWorkersOnlyCheckBox.Enabled = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the card list from ErganiDigitalCardInfo using the branch, worker and date-picker
    ''' filters. It resets the hour and orphan totals first, because GetDurationText and the orphan
    ''' count add to them row by row.
    ''' </summary>
    Private Sub FillDigitalCardEntries()
        Stats_TotalHours = TimeSpan.Zero
        Stats_TotalOrphans = 0
        KartaErgasiasListView.Items.Clear()

        If ErganiDigitalCardInfo.Count > 0 Then
            ' The worker filter keeps the text before the first bar, which is the AFM. The "ΟΛΟΙ"
            ' entry has no bar, so it stays whole and matches the all-workers test.
            Dim selectedworker As String = Filter_WorkerNameComboBox.Text.Split("|"c)(0).Trim
            Dim samedate_start As Boolean
            Dim samedate_end As Boolean
            Dim samedate_dates As Boolean

            Dim datestart As Date = Filter_DateFromDateTimePicker.Value
            Dim datend As Date = Filter_DateToDateTimePicker.Value

            For Each ikadigitalentry In ErganiDigitalCardInfo

                Dim sameparartimo As Boolean = Filter_ParartimaComboBox.Text = "ΟΛΑ" OrElse ikadigitalentry.Parartima = Filter_ParartimaComboBox.Text
                Dim sameworker As Boolean = selectedworker = "ΟΛΟΙ" OrElse ikadigitalentry.Worker_AFM = selectedworker

                ' An entry is kept in three cases: only an end punch that falls inside the range;
                ' only a start punch that falls inside it; or both punches present with the start
                ' on or after the range start and the end on or before the range end. An entry
                ' with both sides missing is never shown. For example, with a March range, a shift
                ' from 31/03 22:00 to 01/04 06:00 is left out because its end falls after the
                ' range.
                samedate_start = ikadigitalentry.Worker_DateStart = DateSerial(1900, 1, 1) AndAlso ikadigitalentry.Worker_DateEnd >= datestart AndAlso ikadigitalentry.Worker_DateEnd <= datend
                samedate_end = (ikadigitalentry.Worker_DateStart >= datestart AndAlso ikadigitalentry.Worker_DateStart <= datend AndAlso ikadigitalentry.Worker_DateEnd = DateSerial(1900, 1, 1))
                samedate_dates = ikadigitalentry.Worker_DateStart >= datestart AndAlso ikadigitalentry.Worker_DateEnd <= datend AndAlso ikadigitalentry.Worker_DateStart <> DateSerial(1900, 1, 1) AndAlso ikadigitalentry.Worker_DateEnd <> DateSerial(1900, 1, 1)
                If sameparartimo And sameworker Then
                    If samedate_start Or samedate_end Or samedate_dates Then
                        Dim myListItem As New ListViewItem(ikadigitalentry.Parartima.ToString)
                        myListItem.SubItems.Add(ikadigitalentry.Worker_AFM)
                        myListItem.SubItems.Add(ikadigitalentry.Worker_LastName)
                        myListItem.SubItems.Add(ikadigitalentry.Worker_FirstName)
                        ' Each missing side adds one orphan, so a shown entry adds at most one,
                        ' since a shown entry always has at least one side.
                        If ikadigitalentry.Worker_DateStart.Date = DateSerial(1900, 1, 1) Then
                            myListItem.SubItems.Add("")
                            Stats_TotalOrphans += 1
                        Else
                            myListItem.SubItems.Add(ikadigitalentry.Worker_DateStart.ToString("dd/MM/yyyy HH:mm"))
                        End If
                        If ikadigitalentry.Worker_DateEnd.Date = DateSerial(1900, 1, 1) Then
                            myListItem.SubItems.Add("")
                            Stats_TotalOrphans += 1
                        Else
                            myListItem.SubItems.Add(ikadigitalentry.Worker_DateEnd.ToString("dd/MM/yyyy HH:mm"))
                        End If
                        myListItem.SubItems.Add(GetDurationText(ikadigitalentry.Worker_DateStart, ikadigitalentry.Worker_DateEnd))
                        myListItem.SubItems.Add(CStr(ErganiDigitalCardInfo.IndexOf(ikadigitalentry)))
                        ' This column depends on ErganiCalendarInfo already holding the month of
                        ' the entry, which RefreshLists ensures by reloading the calendar first.
                        myListItem.SubItems.Add(GetOrganosiXronouInfo(ikadigitalentry))

                        KartaErgasiasListView.Items.Add(myListItem)
                    End If
                End If

            Next

        End If

        UpdateStatistics()

    End Sub

    ''' <summary>
    ''' Lists every active-worker row without filtering.
    ''' </summary>
    Private Sub FillActiveWorkersEntries()
        ActiveWorkersListView.Items.Clear()

        If ErganiActiveWorkersInfo.Count > 0 Then
            For Each activeworker In ErganiActiveWorkersInfo
                Dim myListItem As New ListViewItem(activeworker.Parartima.ToString)
                myListItem.SubItems.Add(activeworker.AFM)
                myListItem.SubItems.Add(activeworker.LastName)
                myListItem.SubItems.Add(activeworker.FirstName)
                myListItem.SubItems.Add(activeworker.FathersName)
                myListItem.SubItems.Add(activeworker.DateStart)

                ActiveWorkersListView.Items.Add(myListItem)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the calendar list for the month chosen in the calendar combos, applying the same
    ''' branch and worker filters as the card list. Each row gets the day name abbreviation and the
    ''' card punches found for that worker day. The end bound is midnight of the last day, which
    ''' still includes that day because work dates carry no time.
    ''' </summary>
    Private Sub FillCalendarEntries()
        CalendarListView.Items.Clear()

        If ErganiCalendarInfo.Count > 0 Then
            Dim selectedworker As String = Filter_WorkerNameComboBox.Text.Split("|"c)(0).Trim
            Dim samedate As Boolean

            Dim datestart As Date = New Date(Calendar_YearToolStripComboBox.SelectedIndex + 2020, Calendar_MonthToolStripComboBox.SelectedIndex + 1, 1)
            Dim datend As Date = New Date(Calendar_YearToolStripComboBox.SelectedIndex + 2020, Calendar_MonthToolStripComboBox.SelectedIndex + 1, Date.DaysInMonth(Calendar_YearToolStripComboBox.SelectedIndex + 2020, Calendar_MonthToolStripComboBox.SelectedIndex + 1))

            For Each ikacalendarentry In ErganiCalendarInfo

                Dim sameparartimo As Boolean = Filter_ParartimaComboBox.Text = "ΟΛΑ" OrElse ikacalendarentry.Parartima = Filter_ParartimaComboBox.Text
                Dim sameworker As Boolean = selectedworker = "ΟΛΟΙ" OrElse ikacalendarentry.Worker_AFM = selectedworker
                samedate = ikacalendarentry.Worker_WorkDate >= datestart AndAlso ikacalendarentry.Worker_WorkDate <= datend

                If sameparartimo And sameworker Then
                    If samedate Then
                        Dim myListItem As New ListViewItem(ikacalendarentry.Parartima.ToString)
                        myListItem.SubItems.Add(ikacalendarentry.Worker_AFM)
                        myListItem.SubItems.Add(ikacalendarentry.Worker_LastName)
                        myListItem.SubItems.Add(ikacalendarentry.Worker_FirstName)
                        ' Takes the first two letters of the Greek day name in upper case,
                        ' followed by the date.
                        myListItem.SubItems.Add(ikacalendarentry.Worker_WorkDate.ToString("ddd", New CultureInfo("el-GR")).Substring(0, 2).ToUpper & " " & ikacalendarentry.Worker_WorkDate.ToString("dd/MM/yyyy"))
                        myListItem.SubItems.Add(ikacalendarentry.IsDigitalDeclaration)
                        myListItem.SubItems.Add(ikacalendarentry.IsDigitalCard)
                        myListItem.SubItems.Add(ikacalendarentry.BreakStatus)
                        myListItem.SubItems.Add(ikacalendarentry.WorkStatus)
                        myListItem.SubItems.Add(GetKartaErgasiasInfo(ikacalendarentry))
                        ' A row turns red when its status column (index 8), in lower case,
                        ' contains "εργασια " but not "άδεια", and the punch column (index 9) is
                        ' exactly "-". These are scheduled work days with no matching punch. The
                        ' messages for unloaded card data do not trigger it, because they are not
                        ' "-".
                        If myListItem.SubItems(8).Text.ToLower.Contains("εργασια ") And Not (myListItem.SubItems(8).Text.ToLower.Contains("άδεια")) And myListItem.SubItems(9).Text = "-" Then
                            myListItem.ForeColor = Color.Red
                        End If

                        CalendarListView.Items.Add(myListItem)
                    End If
                End If

            Next
        End If
        UpdateStatistics()
    End Sub

    Private Sub StartProcedureToolStripButton_Click(sender As Object, e As EventArgs) Handles StartProcedure_DigitalCardToolStripButton.Click
        SeleniumOps_GetKartaErgasias()
    End Sub

    ''' <summary>
    ''' The card list is rebuilt before the calendar list, and each is filtered with the current
    ''' combo and picker values.
    ''' </summary>
    Private Sub Filter_SearchButton_Click(sender As Object, e As EventArgs) Handles Filter_SearchButton.Click
        FillDigitalCardEntries()
        FillCalendarEntries()
    End Sub

    Private Sub Filter_DateOptionsComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Filter_DateOptionsComboBox.SelectedIndexChanged
        ' The ranges start at 00:01 and end at 23:59 of the boundary days. "All" runs from 2010 to
        ' now, and "today" runs from 00:01 to now.
        Select Case Filter_DateOptionsComboBox.SelectedIndex
            Case 0  'ΟΛΑ
                Filter_DateFromDateTimePicker.Value = New Date(2010, 1, 1, 0, 1, 0)
                Filter_DateToDateTimePicker.Value = Date.Now
            Case 1  'Σήμερα
                Filter_DateFromDateTimePicker.Value = New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, 0, 1, 0)
                Filter_DateToDateTimePicker.Value = Date.Now
            Case 2  'Αυτή την εβδομάδα
                Dim todaydate As Date = Date.Today
                Dim weekstart As Date
                ' Sunday (0) becomes 7, so weeks run Monday to Sunday. On a Sunday, 7 - 1 = 6 days
                ' are subtracted to reach that week's Monday.
                Dim weekdaynumber As Integer = todaydate.DayOfWeek
                If weekdaynumber < DayOfWeek.Monday Then weekdaynumber += 7
                Dim daysToSubtract As Integer = weekdaynumber - DayOfWeek.Monday
                weekstart = todaydate.AddDays(-daysToSubtract)
                Filter_DateFromDateTimePicker.Value = New Date(weekstart.Year, weekstart.Month, weekstart.Day, 0, 1, 0)
                Filter_DateToDateTimePicker.Value = New Date(weekstart.AddDays(6).Year, weekstart.AddDays(6).Month, weekstart.AddDays(6).Day, 23, 59, 0)
            Case 3  'Αυτόν τον μήνα
                Filter_DateFromDateTimePicker.Value = New Date(Date.Now.Year, Date.Now.Month, 1, 0, 1, 0)
                Filter_DateToDateTimePicker.Value = New Date(Date.Now.Year, Date.Now.Month, Date.DaysInMonth(Date.Now.Year, Date.Now.Month), 23, 59, 0)
            Case 4  'Προηγούμενος μήνας
                Filter_DateFromDateTimePicker.Value = New Date(Date.Now.AddMonths(-1).Year, Date.Now.AddMonths(-1).Month, 1, 0, 1, 0)
                Filter_DateToDateTimePicker.Value = New Date(Date.Now.AddMonths(-1).Year, Date.Now.AddMonths(-1).Month, Date.DaysInMonth(Date.Now.AddMonths(-1).Year, Date.Now.AddMonths(-1).Month), 23, 59, 0)
            Case 5  'Προηγούμενα 3 μήνες
                ' "Previous 3 months" covers two earlier months plus the whole current one. In
                ' May, for example, it runs from 1 March to 31 May. The 6-month option does the
                ' same with five earlier months.
                Filter_DateFromDateTimePicker.Value = New Date(Date.Now.AddMonths(-2).Year, Date.Now.AddMonths(-2).Month, 1, 0, 1, 0)
                Filter_DateToDateTimePicker.Value = New Date(Date.Now.Year, Date.Now.Month, Date.DaysInMonth(Date.Now.Year, Date.Now.Month), 23, 59, 0)
            Case 6  'Προηγούμενα 6 μήνες
                Filter_DateFromDateTimePicker.Value = New Date(Date.Now.AddMonths(-5).Year, Date.Now.AddMonths(-5).Month, 1, 0, 1, 0)
                Filter_DateToDateTimePicker.Value = New Date(Date.Now.Year, Date.Now.Month, Date.DaysInMonth(Date.Now.Year, Date.Now.Month), 23, 59, 0)
            Case 7  'Φέτος
                Filter_DateFromDateTimePicker.Value = New Date(Date.Now.Year, 1, 1, 0, 1, 0)
                Filter_DateToDateTimePicker.Value = New Date(Date.Now.Year, 12, 31, 23, 59, 0)
        End Select

        ' When ClearAll sets the option during setup, the flag is up, so the pickers change
        ' without a refresh.
        If Not IsIndexChangedbyRobot Then RefreshLists()

    End Sub

    ''' <summary>
    ''' Keeps the column widths proportional whenever the form is resized.
    ''' </summary>
    Private Sub KartaErgasias_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        ArrangeListviews()
    End Sub

    Private Sub StartProcedure_ActiveWorkersToolStripButton_Click(sender As Object, e As EventArgs) Handles StartProcedure_ActiveWorkersToolStripButton.Click
        SeleniumOps_GetActiveWorkers()
    End Sub

    Private Sub StartProcedure_CalendarToolStripButton_Click(sender As Object, e As EventArgs) Handles StartProcedure_CalendarToolStripButton.Click
        SeleniumOps_GetCalendar()
    End Sub

    Private Sub Calendar_SearchToolStripButton_Click(sender As Object, e As EventArgs) Handles Calendar_SearchToolStripButton.Click
        ' This exits when either calendar combo has no selection. Otherwise it reloads that
        ' month's file, and when nothing was read it offers to fetch the month from the portal.
        ' That fetch saves and rereads the file itself.
        If Calendar_YearToolStripComboBox.SelectedIndex = -1 Or Calendar_MonthToolStripComboBox.SelectedIndex = -1 Then Exit Sub
        ReadCalendarExcelFile()
        If ErganiCalendarInfo.Count = 0 Then
            If MsgBox("Δεν βρέθηκαν δεδομένα ψηφιακής οργάνωσης χρόνου εργασίας για αυτό τον μήνα. Θέλετε να αντλήσετε τα δεδομένα από το Εργάνη;", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Άντληση στοιχείων") = MsgBoxResult.Yes Then
                StartProcedure_CalendarToolStripButton.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the filter combos with or without the active-workers limit. Resetting their
    ''' selection fires their SelectedIndexChanged handlers, which refresh the lists unless the flag
    ''' is up.
    ''' </summary>
    Private Sub ActiveWorkesOnlyCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ActiveWorkersOnlyCheckBox.CheckedChanged
        FillFilterData()
    End Sub

    ''' <summary>
    ''' Changing the month or year, when done by the user, reloads that month's calendar file
    ''' through RefreshLists and may prompt to fetch it.
    ''' </summary>
    Private Sub Calendar_MonthToolStripComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Calendar_MonthToolStripComboBox.SelectedIndexChanged
        If Not IsIndexChangedbyRobot Then RefreshLists()
    End Sub

    Private Sub Calendar_YearToolStripComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Calendar_YearToolStripComboBox.SelectedIndexChanged
        If Not IsIndexChangedbyRobot Then RefreshLists()
    End Sub

    ''' <summary>
    ''' A user change of branch or worker refreshes both lists with the new filter.
    ''' </summary>
    Private Sub Filter_ParartimaComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Filter_ParartimaComboBox.SelectedIndexChanged
        If Not IsIndexChangedbyRobot Then RefreshLists()
    End Sub

    Private Sub Filter_WorkerNameComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Filter_WorkerNameComboBox.SelectedIndexChanged
        If Not IsIndexChangedbyRobot Then RefreshLists()
    End Sub

    ''' <summary>
    ''' These buttons reuse the toolbar start buttons, so each fetch runs the same code path
    ''' wherever it is started.
    ''' </summary>
    Private Sub Calendar_UpdateFromErganiToolStripButton_Click(sender As Object, e As EventArgs) Handles Calendar_UpdateFromErganiToolStripButton.Click
        StartProcedure_CalendarToolStripButton.PerformClick()
    End Sub

    Private Sub DigitalCard_UpdateFromErganiButton_Click(sender As Object, e As EventArgs) Handles DigitalCard_UpdateFromErganiButton.Click
        StartProcedure_DigitalCardToolStripButton.PerformClick()
    End Sub
End Class
