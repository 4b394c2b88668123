Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>
''' The embedded-browser jobs (D1, F3, F4, K3) against the portal stand-in: its HTTPS front on
''' MTF_STANDIN_PORT (8443), which the Gecko stand-in reaches through MTF_STANDIN_HOST. The clients
''' use the codes of stubs/PortalServer/data/persons.xml; the expected values come from there and
''' from data/taxisnet.xml.
''' </summary>
<Collection("Program")>
Public Class GeckoTests
    ''' <summary>
    ''' Tests drive the program's forms from the test thread through the Ui helpers. Ui.Run executes
    ''' a call on the UI thread and waits for it. Ui.Post queues a call that may open a modal window
    ''' without blocking the test. WithClients appends temporary clients to UsersInfo and hands
    ''' their indices to each test body. Afterwards it removes them and puts back the module fields
    ''' the jobs change. QuickFetch and CheckResult read results from the windows these jobs fill,
    ''' and Closed polls until the windows a job opened are gone, so one test's windows do not leak
    ''' into the next.
    ''' </summary>
    Private Shared ReadOnly Property App As MyTaxFriend5.My.MyProject.MyForms
        Get
            Return MyTaxFriend5.My.MyProject.Forms
        End Get
    End Property

    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("MTF_STANDIN_HOST")) Then
            Environment.SetEnvironmentVariable("MTF_STANDIN_HOST", "127.0.0.1:" & If(Environment.GetEnvironmentVariable("MTF_STANDIN_PORT"), "8443"))
        End If
    End Sub

    ''' <summary>Runs body with clients added to UsersInfo (afm|username|password each), then takes them
    ''' out, refills the main list if it shows clients and restores the module state the jobs set.</summary>
    Private Shared Sub WithClients(body As Action(Of Integer()), ParamArray clients As String())
        ' Snapshot of the five module fields the jobs overwrite, read on the UI thread and written
        ' back in the Finally block below.
        Dim saved = Ui.Run(Function() New Object() {ActiveUserInfo, ActiveService, ActiveStep, UsersMessages_SearchType, UsersMessages_SearchUserIndex})
        Dim first = Ui.Run(Function()
                               For Each c In clients
                                   Dim f = c.Split("|"c)
                                   ' Index is set from the count before Add, so it equals the new
                                   ' entry's position; tests later match list items whose text is
                                   ' that number.
                                   UsersInfo.Add(New DataUsers With {.AFM = f(0), .Eponimo = "ΔΟΚΙΜΗ", .Onoma = f(1), .Index = CStr(UsersInfo.Count),
                                       .Codes_AADE_Username = EncryptMe(f(1)), .Codes_AADE_Password = EncryptMe(f(2))})
                               Next
                               ' Clients are appended at the end, so the first new index is the
                               ' old count: with 10 existing clients and 2 added, 12 - 2 = 10, and
                               ' the body gets {10, 11}.
                               Return UsersInfo.Count - clients.Length
                           End Function)
        Try
            body(Enumerable.Range(first, clients.Length).ToArray())
        Finally
            Ui.Run(Sub()
                       ' This removes the right entries only if body has not added or removed
                       ' clients before them.
                       UsersInfo.RemoveRange(first, clients.Length)
                       With App.MainWindow
                           ' The list is refilled only when it already shows clients, so rows of
                           ' the removed clients vanish while the search text and show-all state
                           ' are kept.
                           If .MainUsersListView.Items.Count > 0 Then .FillUsersList(.UserActions_SearchToolStripTextBox.Text, .UserActions_ShowAllToolStripButton.Checked)
                       End With
                       ActiveUserInfo = saved(0) : ActiveService = saved(1) : ActiveStep = saved(2)
                       UsersMessages_SearchType = saved(3) : UsersMessages_SearchUserIndex = saved(4)
                   End Sub)
        End Try
    End Sub

    ''' <summary>Waits until no open form fits.</summary>
    Private Shared Function Closed(fits As Func(Of Form, Boolean)) As Boolean
        ' 50 polls 100 ms apart give about five seconds, and only visible forms count. False on
        ' timeout lets each caller decide whether to assert.
        For i = 1 To 50
            If Not Ui.Run(Function() Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Visible AndAlso fits(f))) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>D1: UserEdit's quick fetch through FirefoxWebBrowser; returns the review window's AADE column, or Nothing.</summary>
    Private Shared Function QuickFetch(index As Integer, Optional refusal As String = Nothing) As Dictionary(Of String, String)
        Ui.Run(Sub() App.UserEdit.ReadUserInfo(index))
        ' ShowDialog blocks the UI thread until the card closes, so it is posted after
        ' ReadUserInfo has loaded the client.
        Ui.Post(Sub() App.UserEdit.ShowDialog())
        Try
            Assert.NotNull(Ui.WaitForm(Function(f) TypeOf f Is UserEdit))
            ' Posted rather than run, because the fetch opens its own windows and would keep
            ' Ui.Run from returning.
            Ui.Post(Sub() App.UserEdit.GetAADEInfo_FastToolStripMenuItem.PerformClick())
            Dim result As Dictionary(Of String, String) = Nothing
            If refusal Is Nothing Then
                Dim review = Ui.WaitForm(Function(f) TypeOf f Is UserEdit_Fields)
                Assert.NotNull(review)
                ' Column 0 is the field name and column 3 the fetched AADE value; ToDictionary
                ' throws if a field name repeats.
                result = Ui.Run(Function() App.UserEdit_Fields.FieldsListView.Items.Cast(Of ListViewItem)().ToDictionary(Function(i) i.SubItems(0).Text, Function(i) i.SubItems(3).Text))
                Ui.Run(Sub() review.DialogResult = DialogResult.Cancel)
            Else
                ' On a refusal, the message box holding that text is answered OK and the result
                ' stays Nothing.
                Assert.True(Ui.Answer(refusal, DialogResult.OK))
            End If
            Assert.True(Closed(Function(f) TypeOf f Is FirefoxWebBrowser OrElse TypeOf f Is UserEdit_Fields))
            Return result
        Finally
            ' The card is closed even when an assertion failed, so the next test does not start
            ' under a modal UserEdit.
            Ui.Run(Sub() App.UserEdit.DialogResult = DialogResult.Cancel)
            ' Mono ignores Close on a form while another (here the modal UserEdit) is active and modal, so
            ' under a window manager the wait overlay that CloseWait closes stays until UserEdit has closed.
            Closed(Function(f)
                       ' Wait is closed only once UserEdit is hidden; the predicate stays true
                       ' while either form shows, so polling lasts until both are gone.
                       If TypeOf f Is Wait AndAlso Not App.UserEdit.Visible Then f.Close()
                       Return TypeOf f Is UserEdit OrElse TypeOf f Is Wait
                   End Function)
        End Try
    End Function

    <Fact>
    Public Sub QuickFetchFillsTheReviewWindowFromTheRegistryForm()
        WithClients(Sub(ix)
                        Dim got = QuickFetch(ix(0))
                        Assert.Equal("ΚΑΛΑΜΑΡΙΑΣ", got("UserDOYTextBox"))
                        Assert.Equal("ΓΕΩΡΓΙΟΣ", got("UserOnomaTextBox"))
                        Assert.Equal("15/03/1980", got("UserHmerominiaGennisisDateTimePicker"))
                        Assert.Equal("ΑΒ123456", got("UserADTTextBox"))
                        Assert.Equal("ΝΙΚΟΛΑΟΥ", got("UserEponimoSizigouTextBox"))
                        Assert.Equal("ΕΛΕΝΗ", got("UserOnomaSizigouTextBox"))
                        Assert.Equal("54630", got("UserKatoikiaTKTextBox"))
                    End Sub, "123456783|papadopoulos|pass1")
    End Sub

    <Fact>
    Public Sub QuickFetchRefusesAnAccountantsAccount()
        WithClients(Sub(ix) Assert.Null(QuickFetch(ix(0), "λογαριασμούς λογιστών")), "044556675|logistis|pass3")
    End Sub

    ''' <summary>The checks list's result column of a client (messages or debts), "" until set.</summary>
    Private Shared Function CheckResult(index As Integer, debts As Boolean) As String
        Return Ui.Run(Function()
                          Dim lv = App.MainWindow.UsersMessagesListView
                          ' The row is found by its text being the client index; First throws if
                          ' the client was not added to the list.
                          Dim item = lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = CStr(index))
                          ' The last column holds debts and the one before it messages: with 5
                          ' columns, debts are read from subitem 4 and messages from 3.
                          Return item.SubItems(lv.Columns.Count - If(debts, 1, 2)).Text
                      End Function)
    End Function

    <Fact>
    Public Sub ChecksListRunsMessagesAndDebtsForTwoClients()
        WithClients(Sub(ix)
                        ' Under Mono a list keeps a selection once its window exists (MainWindow is shown in the program).
                        Dim lv = Ui.Run(Function() App.MainWindow.UsersMessagesListView)
                        Ui.Run(Sub() lv.Handle.ToString())
                        ' The count before adding lets the Finally block remove only this test's
                        ' rows.
                        Dim before = Ui.Run(Function() lv.Items.Count)
                        Try
                            Ui.Run(Sub() Array.ForEach(ix, Sub(i) App.MainWindow.AddEntryToUsersMessagesListview(UsersInfo(i).AFM)))
                            For Each debts In {False, True}
                                Ui.Run(Sub()
                                           For Each i As ListViewItem In lv.Items
                                               ' Only this test's clients are selected, so the
                                               ' check runs for them alone.
                                               i.Selected = ix.Contains(CInt(i.Text))
                                           Next
                                           Call If(debts, App.MainWindow.RunCheck_DebtsToolStripMenuItem, App.MainWindow.RunCheck_MessagesToolStripMenuItem).PerformClick()
                                       End Sub)
                                Dim until = DateTime.Now.AddSeconds(30)
                                ' The list stays disabled while a check runs. The loop waits up to
                                ' 30 seconds for it to come back; on timeout it just ends and the
                                ' assertions below fail.
                                Do While DateTime.Now < until AndAlso Not Ui.Run(Function() lv.Enabled)
                                    Threading.Thread.Sleep(200)
                                Loop
                            Next
                            Assert.Equal("2 νέα μηνύματα.", CheckResult(ix(0), False))
                            Assert.Equal("Κανένα νέο μήνυμα.", CheckResult(ix(1), False))
                            Assert.Equal("Οφειλές: 1.562,34 €", CheckResult(ix(0), True))
                            Assert.Equal("Δεν βρέθηκαν οφειλές.", CheckResult(ix(1), True))
                        Finally
                            Ui.Run(Sub()
                                       ' Stopping the timer keeps further checks from running
                                       ' while the rows are removed.
                                       App.MainWindow.UsersMessagesTimer.Stop()
                                       Do While lv.Items.Count > before
                                           lv.Items.RemoveAt(lv.Items.Count - 1)
                                       Loop
                                       lv.Enabled = True
                                   End Sub)
                        End Try
                    End Sub, "123456783|papadopoulos|pass1", "111222336|nikolaou|pass2")
    End Sub

    <Fact>
    Public Sub SingleClientDebtsCheckShowsTheTotalAndWrongCodesAreRefused()
        WithClients(Sub(ix)
                        ' The second client's password is wrong, so its login fails and the box
                        ' reports the connection failure instead of a total.
                        For Each c In {New With {.Index = ix(0), .Text = "Οφειλές: 1.562,34 €"}, New With {.Index = ix(1), .Text = "Αποτυχία σύνδεσης στο TAXISNET"}}
                            Ui.Run(Sub()
                                       ' Showing all clients lists both temporary ones. Selecting
                                       ' one and calling FormArrangebySelectedUser sets up the
                                       ' tools menu for that client.
                                       App.MainWindow.FillUsersList("", True)
                                       App.MainWindow.MainUsersListView.Handle.ToString()
                                       For Each i As ListViewItem In App.MainWindow.MainUsersListView.Items
                                           i.Selected = (i.Text = CStr(c.Index))
                                       Next
                                       App.MainWindow.FormArrangebySelectedUser()
                                       App.MainWindow.UserToolsMenu_CheckDebtsToolStripMenuItem.PerformClick()
                                   End Sub)
                            ' 30 seconds are allowed because the job logs in before the box
                            ' appears.
                            Assert.True(Ui.Answer(c.Text, DialogResult.OK, seconds:=30))
                            Assert.True(Closed(Function(f) TypeOf f Is FireFoxWebBrowser_ForMessages))
                        Next
                    End Sub, "123456783|papadopoulos|pass1", "111222336|nikolaou|wrong")
    End Sub

    <Fact>
    Public Sub TestBrowserNavigatesBackAndForwardAndSavesTheOrders()
        ' The file that the save button writes when given the name geckotest.
        Dim file = RealDirectoryPath() & "orders-geckotest.txt"
        Ui.Run(Sub() App.Admin_TestBrowser.Show())
        Try
            ' Loading two pages leaves one history entry behind the current one, which the back
            ' and forward steps below need.
            For Each url In {"https://www1.aade.gr/taxisnet/mymessages/protected/messages.htm", "https://apps.ika.gr/eWorkContracts/"}
                Ui.Post(Sub() App.Admin_TestBrowser.OpenURLToolStripButton.PerformClick())
                Assert.True(Ui.Answer("URL για φόρτωση", DialogResult.OK, url))
                ' Waits until the browser's Url is exactly the address typed into the prompt.
                Assert.True(Ui.WaitForm(Function(f) TypeOf f Is Admin_TestBrowser AndAlso App.Admin_TestBrowser.TestingGeckoWebBrowser.Url IsNot Nothing AndAlso
                                            App.Admin_TestBrowser.TestingGeckoWebBrowser.Url.ToString() = url) IsNot Nothing)
            Next
            Ui.Post(Sub() App.Admin_TestBrowser.GoBackToolStripButton.PerformClick())
            Assert.NotNull(Ui.WaitForm(Function(f) TypeOf f Is Admin_TestBrowser AndAlso App.Admin_TestBrowser.TestingGeckoWebBrowser.DocumentTitle = "Σύνδεση - TAXISnet"))
            ' The fill command is recorded in InfoListBox as a line starting with COMMAND:, which
            ' the wait below looks for.
            Ui.Post(Sub() App.Admin_TestBrowser.Order_FillTextbyNameToolStripMenuItem.PerformClick())
            Assert.True(Ui.Answer("The Element Name", DialogResult.OK, "username"))
            Assert.NotNull(Ui.WaitForm(Function(f) TypeOf f Is Admin_TestBrowser AndAlso App.Admin_TestBrowser.InfoListBox.Items.Cast(Of String)().Any(Function(l) l.StartsWith("COMMAND:"))))
            Ui.Post(Sub() App.Admin_TestBrowser.GoForwardToolStripButton.PerformClick())
            Assert.NotNull(Ui.WaitForm(Function(f) TypeOf f Is Admin_TestBrowser AndAlso App.Admin_TestBrowser.TestingGeckoWebBrowser.DocumentTitle = "Σύνδεση Χρήστη"))
            Ui.Post(Sub() App.Admin_TestBrowser.Info_SaveToolStripButton.PerformClick())
            Assert.True(Ui.Answer("Όνομα αρχείου", DialogResult.OK, "geckotest"))
            Assert.NotNull(Ui.Opened("/orders-geckotest.txt")) ' the saved file, in the system's opener
            Dim lines = IO.File.ReadAllLines(file)
            ' Four titles in order: the two loads, then back to the first page, then forward to
            ' the second.
            Assert.Equal({"Σύνδεση - TAXISnet", "Σύνδεση Χρήστη", "Σύνδεση - TAXISnet", "Σύνδεση Χρήστη"},
                         lines.Where(Function(l) l.StartsWith("DOCUMENT TITLE: ")).Select(Function(l) l.Substring(16)).ToArray())
            Assert.Contains("URL: https://apps.ika.gr/eWorkContracts/", lines)
            Assert.Contains("COMMAND: FilltextbyName (username) ΕΠΙΤΥΧΙΑ", lines)
        Finally
            ' Runs even on failure; File.Delete does nothing when the file was never written.
            Ui.Run(Sub() App.Admin_TestBrowser.Close())
            IO.File.Delete(file)
        End Try
    End Sub
End Class
