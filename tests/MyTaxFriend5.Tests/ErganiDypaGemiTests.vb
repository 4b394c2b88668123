Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports ClosedXML.Excel
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>
''' G5 (digital work card), D13 (DYPA unemployment card), D10 (GEMI data) and D11 (the company's GEMI
''' page) through the program's own code, against the portal stand-in (Chrome through the wrappers of
''' stubs/chrome). The run needs a window manager on the display
''' (D10 minimizes Chrome). The module's fields and the DigitalCards folder are put back afterwards.
''' </summary>
Public Class ErganiDypaGemiTests
    Inherits ProgramTest
    Implements IDisposable

    Private Shared ReadOnly Cards As String = RealDirectoryPath().TrimEnd("\"c) & "/DigitalCards/"
    Private ReadOnly Saved As Object(), CardsBefore As String()
    Private ReadOnly Caller As Form, CallerEnabled As Boolean

    Private Shared ReadOnly Property F As MyTaxFriend5.My.MyProject.MyForms
        Get
            Return MyTaxFriend5.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        Directory.CreateDirectory(Cards)
        CardsBefore = Directory.GetFiles(Cards)
        Saved = Ui.Run(Function() SaveModule())
        ' The digital card window shows the wait screen, which disables the form that last called it (and leaves it so).
        Caller = Ui.Run(Function() F.Wait.CallerForm)
        CallerEnabled = Caller IsNot Nothing AndAlso Ui.Run(Function() Caller.Enabled)
        UsersInfo.Clear()
        PassMePlease = "1234"
        CommandsSettings_SeleniumWaitTime = 500 ' the least the settings window allows
    End Sub

    Private Sub Restore() Implements IDisposable.Dispose
        MyBase.Dispose()
        Ui.Run(Sub()
                   For Each k In Application.OpenForms.OfType(Of KartaErgasias)().ToList() : k.Close() : Next
                   F.Wait.CallerForm = Caller
                   If Caller IsNot Nothing AndAlso Not Caller.IsDisposed Then Caller.Enabled = CallerEnabled : Caller.Cursor = Cursors.Default
                   PutBackModule(Saved)
               End Sub)
        For Each n In Directory.GetFiles(Cards).Except(CardsBefore) : File.Delete(n) : Next
    End Sub

    ''' <summary>Runs a on the UI thread and answers every message box it opens until it returns: Yes
    ''' where the box holds one of yes, No otherwise (the program's repeat questions). Returns the boxes' texts.</summary>
    Private Shared Function Act(a As Action, ParamArray yes As String()) As List(Of String)
        Dim seen As New List(Of String), answered As New HashSet(Of Form), err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Ui.Post(Sub()
                    Try
                        a()
                    Catch ex As Exception
                        err = ex
                    Finally
                        done.Set()
                    End Try
                End Sub)
        Dim until = DateTime.Now.AddMinutes(3)
        Do Until done.Wait(200)
            Assert.True(DateTime.Now < until, "no end; boxes: " & String.Join(" | ", seen))
            Dim box = Ui.Run(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm" AndAlso Not answered.Contains(x)))
            If box Is Nothing Then Continue Do
            answered.Add(box)
            Dim text = Ui.Run(Function() box.Text & " " & String.Join(" ", box.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                                  Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(box)))))
            seen.Add(text)
            Ui.Run(Sub() box.DialogResult = If(yes.Any(Function(y) text.Contains(y)), DialogResult.Yes, DialogResult.No))
        Loop
        If err IsNot Nothing Then Throw New Exception("the job threw", err)
        Return seen
    End Function

    Private Shared Sub Has(seen As List(Of String), part As String)
        Assert.True(seen.Any(Function(t) t.Contains(part)), "no box with '" & part & "'; boxes: " & String.Join(" | ", seen))
    End Sub

    ''' <summary>Runs a private Click handler (menu items are enabled only by a list selection; buttons on hidden tabs skip PerformClick).</summary>
    Private Shared Sub Press(o As Object, handler As String)
        o.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(o, {o, EventArgs.Empty})
    End Sub

    ''' <summary>Runs the DYPA job in the office's culture (el-GR): it reads the portal's dates with CDate.</summary>
    Private Shared Sub Dypa(m As MainWindow)
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("el-GR")
        Try
            m.SeleniumOps_DYPAStoixeiaAnergias()
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    Private Shared Function Rows(list As ListView) As String()()
        Return Ui.Run(Function() list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()).ToArray())
    End Function

    Private Shared Function Stats(k As KartaErgasias) As String
        Return Ui.Run(Function() k.Stats_TotalEntriesToolStripStatusLabel.Text & "; " & k.Stats_TotalWorkTimeToolStripStatusLabel.Text & "; " & k.Stats_TotalOrphansToolStripStatusLabel.Text)
    End Function

    ''' <summary>G5: the employer's card, staff and February 2025 schedule come from ERGANI into DigitalCards\ and
    ''' fill the window; the date, branch and active-staff filters and the totals follow. Without ERGANI codes
    ''' the window does not open; an employer without punches gets the portal's no-data stop.</summary>
    <Fact>
    Public Sub G5_DigitalCardDownloadsAndFilters()
        Dim m = Ui.Run(Function() F.MainWindow)
        Dim boss = ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        ActiveUserInfo = boss
        Has(Act(Sub() Press(m, "Tools_UserCheckKartaErgasiasToolStripMenuItem_Click")), "κωδικοί ΕΦΚΑ εργοδότη")
        Assert.False(Ui.Run(Function() Application.OpenForms.OfType(Of KartaErgasias)().Any()))

        boss.Codes_IKA_Username = EncryptMe("erg123456783") : boss.Codes_IKA_Password = EncryptMe("ergpass1")
        Has(Act(Sub() Press(m, "Tools_UserCheckKartaErgasiasToolStripMenuItem_Click"), "αποθηκευμένα δεδομένα ψηφιακής κάρτας"), "αποθηκευμένα δεδομένα ψηφιακής κάρτας")
        Dim k = Ui.Run(Function() Application.OpenForms.OfType(Of KartaErgasias)().Single())
        Assert.True(File.Exists(Cards & "123456783.xlsx"))
        Assert.Empty(Rows(k.KartaErgasiasListView)) ' the default filter is this month; the data are of 2025
        Act(Sub() k.StartProcedure_ActiveWorkersToolStripButton.PerformClick())
        Assert.True(File.Exists(Cards & "123456783_active.xlsx"))
        Act(Sub()
                k.Calendar_YearToolStripComboBox.SelectedItem = 2025
                k.Calendar_MonthToolStripComboBox.SelectedIndex = 1
            End Sub)
        Act(Sub() k.Calendar_UpdateFromErganiToolStripButton.PerformClick())
        Assert.True(File.Exists(Cards & "123456783_calendar_2025_02.xlsx"))

        Act(Sub() k.Filter_DateOptionsComboBox.SelectedIndex = 0) ' ΟΛΑ
        Assert.Equal("Εγγραφές ψηφιακής κάρτας: 7; Συνολικές ώρες ψηφιακής κάρτας: 40 ώρες 50 λεπτά; Ορφανά χτυπήματα: 2", Stats(k))
        Dim card = Rows(k.KartaErgasiasListView)
        Assert.Equal({"1", "202020202", "ΔΗΜΗΤΡΙΟΥ", "ΑΝΝΑ", "03/02/2025 22:00", "04/02/2025 06:15", "08:15"}, card.First(Function(r) r(1) = "202020202").Take(7))
        Assert.Equal("ΕΡΓΑΣΙΑ 09:00-17:00", card.First(Function(r) r(1) = "101010101").Last())
        Assert.Equal("Δεν φορτώθηκαν δεδομένα του μήνα αναφοράς", card.Single(Function(r) r(4).StartsWith("03/03/2025")).Last())
        ' The schedule: a work day without any punch is red.
        Assert.Equal(7, Rows(k.CalendarListView).Length)
        Assert.Equal("-", Ui.Run(Function() k.CalendarListView.Items.Cast(Of ListViewItem)().Single(Function(i) i.ForeColor = Drawing.Color.Red).SubItems(9).Text))
        ' Active staff only: the worker who left is not offered.
        Assert.Equal({"ΟΛΟΙ", "101010101 | ΙΩΑΝΝΟΥ ΚΩΝΣΤΑΝΤΙΝΟΣ", "202020202 | ΔΗΜΗΤΡΙΟΥ ΑΝΝΑ"}, Ui.Run(Function() k.Filter_WorkerNameComboBox.Items.Cast(Of String)().ToArray()))
        Act(Sub() k.Filter_ParartimaComboBox.SelectedItem = "1")
        Assert.Equal("Εγγραφές ψηφιακής κάρτας: 3; Συνολικές ώρες ψηφιακής κάρτας: 16 ώρες 15 λεπτά; Ορφανά χτυπήματα: 1", Stats(k))

        Dim other = ClientFileTests.NewClient("111222336", "ΝΙΚΟΛΑΟΥ")
        other.Codes_IKA_Username = EncryptMe("erg111222336") : other.Codes_IKA_Password = EncryptMe("ergpass2")
        ActiveUserInfo = other
        Has(Act(Sub() k.StartProcedure_DigitalCardToolStripButton.PerformClick()), "Δεν βρέθηκαν δεδομένα ψηφιακής κάρτας εργασσίας")
        Assert.False(File.Exists(Cards & "111222336.xlsx"))
        Ui.Run(Sub() k.Close())
    End Sub

    ''' <summary>G5's reading of a stored card: the first used row is taken for the header (so a file without one
    ''' loses its first row); a date not d/M/yyyy keeps its row out of every date filter; a time not hh:mm is a
    ''' missing punch (empty, ΟΡΦΑΝΟ, counted); an end before the start is on the next day.</summary>
    <Fact>
    Public Sub G5_StoredCardReadingRules()
        Using wb As New XLWorkbook()
            Dim ws = wb.Worksheets.Add("Grid")
            Dim data = {New String() {"0", "111111111", "ΠΡΩΤΟΣ", "Α", "3/2/2025", "08:00", "16:00"},
                        New String() {"0", "222222222", "ΔΕΥΤΕΡΟΣ", "Β", "2025-02-03", "08:00", "16:00"},
                        New String() {"0", "333333333", "ΤΡΙΤΟΣ", "Γ", "3/2/2025", "22:00", "06:15"},
                        New String() {"0", "444444444", "ΤΕΤΑΡΤΟΣ", "Δ", "3/2/2025", "8:58", "17:00"}}
            For r = 0 To data.Length - 1
                For c = 0 To 6
                    ws.Cell(r + 1, c + 1).DataType = XLDataType.Text
                    ws.Cell(r + 1, c + 1).SetValue(data(r)(c))
                Next
            Next
            wb.SaveAs(Cards & "099887768.xlsx")
        End Using
        Dim u = ClientFileTests.NewClient("099887768", "ΓΕΩΡΓΙΟΥ")
        u.Codes_IKA_Username = EncryptMe("erg")
        ActiveUserInfo = u
        Dim m = Ui.Run(Function() F.MainWindow)
        Act(Sub() Press(m, "Tools_UserCheckKartaErgasiasToolStripMenuItem_Click"))
        Dim k = Ui.Run(Function() Application.OpenForms.OfType(Of KartaErgasias)().Single())
        Act(Sub() k.Filter_DateOptionsComboBox.SelectedIndex = 0) ' ΟΛΑ

        Assert.Equal({"ΟΛΟΙ", "222222222 | ΔΕΥΤΕΡΟΣ Β", "333333333 | ΤΡΙΤΟΣ Γ", "444444444 | ΤΕΤΑΡΤΟΣ Δ"}, Ui.Run(Function() k.Filter_WorkerNameComboBox.Items.Cast(Of String)().ToArray()))
        Dim card = Rows(k.KartaErgasiasListView)
        Assert.Equal({"333333333", "444444444"}, card.Select(Function(r) r(1)))
        Assert.Equal({"03/02/2025 22:00", "04/02/2025 06:15", "08:15"}, card(0).Skip(4).Take(3))
        Assert.Equal({"", "03/02/2025 17:00", "ΟΡΦΑΝΟ"}, card(1).Skip(4).Take(3))
        Assert.Equal("Εγγραφές ψηφιακής κάρτας: 2; Συνολικές ώρες ψηφιακής κάρτας: 8 ώρες 15 λεπτά; Ορφανά χτυπήματα: 1", Stats(k))
        Ui.Run(Sub() k.Close())
    End Sub

    ''' <summary>D13: the DYPA registration number and the card in force come into the client (after the question),
    ''' dates included. Without Taxisnet codes nothing starts; a registrant with no card in force keeps only the
    ''' number, unasked.</summary>
    <Fact>
    Public Sub D13_UnemploymentCardFromDypa()
        Dim m = Ui.Run(Function() F.MainWindow)
        Dim u = ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ") ' papadopoulos/pass1, AMKA 15038012348
        ActiveUserInfo = u
        u.Codes_AADE_Username = ""
        Has(Act(Sub() Dypa(m)), "απαιτούνται κωδικοί Taxisnet")

        u.Codes_AADE_Username = EncryptMe("papadopoulos")
        HasChanges = False
        Dim seen = Act(Sub() Dypa(m), "Θέλετε να συνεχίσετε", "Θέλετε να γίνει εισαγωγή")
        Has(seen, "Αριθμός Δελτίου Ανεργίας: 202500012934")
        Has(seen, "Επόμενη ανανέωση το διάστημα: 06/04/2025 - 13/04/2025")
        Assert.Equal({"5012345678", "202500012934", "ΚΠΑ2 ΚΑΛΑΜΑΡΙΑΣ"}, {u.OAED_Number, u.Work_Unemployed_OAEDCardID, u.Work_Unemployed_OAEDDepartment})
        Assert.Equal({New Date(2025, 1, 13), New Date(2025, 4, 13)}, {u.Work_Unemployed_OAEDCardStartDate, u.Work_Unemployed_OAEDCardExpireDate})
        Assert.True(HasChanges)

        Dim n = ClientFileTests.NewClient("111222336", "ΝΙΚΟΛΑΟΥ")
        n.AMKA = "22078504564" : n.Codes_AADE_Username = EncryptMe("nikolaou") : n.Codes_AADE_Password = EncryptMe("pass2")
        ActiveUserInfo = n
        HasChanges = False
        Has(Act(Sub() Dypa(m), "Θέλετε να συνεχίσετε"), "Δεν βρέθηκε ενεργό δελτίο ανεργίας")
        Assert.Equal("5087654321", n.OAED_Number)
        Assert.False(HasChanges)
    End Sub

    ''' <summary>D10: the card's GEMI button fills number, title (asked, as the card had one), legal form and chamber;
    ''' it refuses without an AFM and reports an AFM not in GEMI. D11: the company button refuses without a GEMI
    ''' number, else opens the portal's main page in Chrome and the company's page as a second tab.</summary>
    <Fact>
    Public Sub D10D11_GemiDataAndPage()
        Dim u = ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        For Each d In GetType(DataUsers).GetFields().Where(Function(x) x.FieldType Is GetType(Date) AndAlso CDate(x.GetValue(u)) = Date.MinValue)
            d.SetValue(u, #1/1/1900#) ' the blank date that the card writes
        Next
        Dim card = Ui.Run(Function() F.UserEdit)
        Ui.Run(Sub() card.ReadUserInfo(0))
        Ui.Post(Sub() card.ShowDialog())
        Assert.NotNull(Ui.WaitForm(Function(x) x Is card))
        Ui.Run(Sub()
                   card.UserEpagelmaTitleTextBox.Text = "ΠΑΛΙΟΣ ΤΙΤΛΟΣ"
                   card.UserEpagelmaNomikoDescrTextBox.Text = ""
                   card.UserEpagelmaGEMINumberTextBox.Text = ""
                   card.UserAFMTextBox.Text = ""
               End Sub)
        Has(Act(Sub() Press(card, "UserEpagelmaGEMIURLButton_Click")), "απαραίτητος ο αριθμός ΓΕΜΗ")
        Has(Act(Sub() card.UserWorkSelf_GEMIGetInfoToolStripButton.PerformClick()), "συμπλήρωση ΑΦΜ")

        Ui.Run(Sub() card.UserAFMTextBox.Text = "123456783")
        Has(Act(Sub() card.UserWorkSelf_GEMIGetInfoToolStripButton.PerformClick(), "αντικαταστήσετε τον τίτλο"), "(ΠΑΠΑΔΟΠΟΥΛΟΣ ΣΥΜΒΟΥΛΕΥΤΙΚΗ)")
        Assert.Equal({"158743206000", "ΠΑΠΑΔΟΠΟΥΛΟΣ ΣΥΜΒΟΥΛΕΥΤΙΚΗ", "Ατομική Επιχείρηση", "ΕΜΠΟΡΙΚΟ ΚΑΙ ΒΙΟΜΗΧΑΝΙΚΟ ΕΠΙΜΕΛΗΤΗΡΙΟ ΘΕΣΣΑΛΟΝΙΚΗΣ", "148523"},
                     Ui.Run(Function() {card.UserEpagelmaGEMINumberTextBox.Text, card.UserEpagelmaTitleTextBox.Text, card.UserEpagelmaNomikoDescrTextBox.Text,
                                        card.UserEpagelmaGEMIEpimelitirioDescTextBox.Text, card.UserEpagelmaGEMIEpimelitirioNumberTextBox.Text}))
        Ui.Run(Sub() card.UserAFMTextBox.Text = "044556675")
        Has(Act(Sub() card.UserWorkSelf_GEMIGetInfoToolStripButton.PerformClick()), "δεν είναι εγεγραμμένη στο ΓΕΜΗ")

        ' D11, with a Chrome profile of this test's own (XDG_CONFIG_HOME), so that its tabs can be read and it can be ended.
        Dim profile = Path.Combine(Path.GetTempPath(), "mtf-d11-" & Guid.NewGuid().ToString("N"))
        Dim xdg = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", profile)
        Try
            Act(Sub() Press(card, "UserEpagelmaGEMIURLButton_Click"))
        Finally
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", xdg)
        End Try
        Dim tabs = ""
        Try
            Dim until = DateTime.Now.AddSeconds(30)
            Do Until tabs.Contains("https://publicity.businessportal.gr/company/158743206000") OrElse DateTime.Now > until
                Thread.Sleep(500)
                Dim sessions = Path.Combine(profile, "chromium", "Default", "Sessions")
                If Directory.Exists(sessions) Then tabs = String.Concat(Directory.GetFiles(sessions).Select(Function(s) Text.Encoding.ASCII.GetString(File.ReadAllBytes(s))))
            Loop
        Finally
            For Each p In Directory.GetDirectories("/proc").Where(Function(d) Path.GetFileName(d).All(AddressOf Char.IsDigit))
                Try
                    If File.ReadAllText(p & "/comm").StartsWith("chrom") AndAlso File.ReadAllText(p & "/environ").Contains("XDG_CONFIG_HOME=" & profile & vbNullChar) Then Diagnostics.Process.GetProcessById(CInt(Path.GetFileName(p))).Kill()
                Catch
                End Try
            Next
        End Try
        Assert.Matches("https://publicity\.businessportal\.gr/(?!company)", tabs)
        Assert.Contains("https://publicity.businessportal.gr/company/158743206000", tabs)
        Ui.Run(Sub() card.DialogResult = DialogResult.Cancel)
        Thread.Sleep(2000)
        Try : Directory.Delete(profile, True) : Catch : End Try
    End Sub
End Class
