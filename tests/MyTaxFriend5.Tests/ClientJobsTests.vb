Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>
''' Jobs A3-A12, B2-B7, C2-C13 and F1-F2 through the program's own handlers. MainWindow is the default instance,
''' not shown unless another test showed it. Each test starts from a client file of its own (password 1234);
''' the module's fields, mtf4.dat and settings.dat are put back afterwards, and files the test made are removed.
''' </summary>
Public Class ClientJobsTests
    Inherits ProgramTest
    Implements IDisposable

    Const Hidden = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly AppDir As String = RealDirectoryPath()
    Private Shared ReadOnly MonoPath As FieldInfo = GetType(Form).Assembly.GetType("System.MonoToolsLocator").GetField("Mono")
    Private Shared ReadOnly MonoWas As Object = MonoPath.GetValue(Nothing)
    Private Shared Crash As Exception
    Private ReadOnly Saved As Object(), Before As String(), Kept As New Dictionary(Of String, Byte())
    Private Guard As Form, CardClosed As ManualResetEventSlim

    Private Shared ReadOnly Property F As MyTaxFriend5.My.MyProject.MyForms
        Get
            Return MyTaxFriend5.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        For Each n In {"settings.dat", "mtf4.dat"}
            Kept(n) = If(File.Exists(AppDir & n), File.ReadAllBytes(AppDir & n), Nothing)
        Next
        File.Delete(AppDir & "settings.dat")
        Before = Directory.GetFiles(AppDir)
        Saved = Ui.Run(Function() SaveModule())
        Ui.Run(Sub() ClientFileTests.NewClientFile())
    End Sub

    Private Sub Restore() Implements IDisposable.Dispose
        MyBase.Dispose()
        Ui.Run(Sub()
                   For Each x In Application.OpenForms.Cast(Of Form)().Where(Function(o) o Is Guard OrElse TypeOf o Is LoginForm OrElse TypeOf o Is SearchAdvanced OrElse TypeOf o Is DatesInfo).ToList()
                       x.Close()
                   Next
                   MonoPath.SetValue(Nothing, MonoWas)
                   PutBackModule(Saved)
               End Sub)
        For Each n In Directory.GetFiles(AppDir).Except(Before) : File.Delete(n) : Next
        For Each k In Kept
            If k.Value Is Nothing Then File.Delete(AppDir & k.Key) Else File.WriteAllBytes(AppDir & k.Key, k.Value)
        Next
        Dim c = Crash : Crash = Nothing
        Assert.Null(c)
    End Sub

    ''' <summary>A client with the blank dates (1/1/1900) that the card writes.</summary>
    Private Shared Function Client(afm As String, surname As String) As DataUsers
        Dim u = ClientFileTests.NewClient(afm, surname)
        For Each d In GetType(DataUsers).GetFields().Where(Function(x) x.FieldType Is GetType(Date) AndAlso CDate(x.GetValue(u)) = Date.MinValue)
            d.SetValue(u, #1/1/1900#)
        Next
        Return u
    End Function

    Private Shared Function Reload() As List(Of DataUsers)
        PassMePlease = ""
        ImportAll()
        Return UsersInfo
    End Function

    ''' <summary>Starts a on the UI thread; the event is set when a has returned (after the dialogs it opened).
    ''' An exception it throws fails the test.</summary>
    Private Shared Function Start(a As Action) As ManualResetEventSlim
        Dim done As New ManualResetEventSlim
        Ui.Post(Sub()
                    Try
                        a()
                    Catch ex As Exception
                        Crash = ex
                    Finally
                        done.Set()
                    End Try
                End Sub)
        Return done
    End Function

    Private Shared Sub Finished(done As ManualResetEventSlim)
        Assert.True(done.Wait(20000))
    End Sub

    ''' <summary>Runs an event handler as its event does (the card's buttons on hidden tabs ignore PerformClick);
    ''' the question it asks (holding ask) is answered Yes.</summary>
    Private Shared Sub Press(o As Object, handler As String, Optional ask As String = Nothing)
        Dim done = Start(Sub() o.GetType().GetMethod(handler, Hidden).Invoke(o, {o, EventArgs.Empty}))
        If ask IsNot Nothing Then Assert.True(Ui.Answer(ask, DialogResult.Yes))
        Finished(done)
    End Sub

    ''' <summary>Under Mono, Application.Restart (and Exit) closes every form, ends the UI thread's message loop and
    ''' starts "mono" again with the runner's own arguments. From here on a form first in Application.OpenForms refuses
    ''' that close, so Exit stops there, and the new process is /bin/true.</summary>
    Private Sub NoRestart()
        Guard = Ui.Run(Function()
                           Dim g As New Form With {.ShowInTaskbar = False}
                           AddHandler g.FormClosing, Sub(s, e) e.Cancel = e.CloseReason = CloseReason.ApplicationExitCall
                           g.Show()
                           Dim l = CType(GetType(ReadOnlyCollectionBase).GetProperty("InnerList", Hidden).GetValue(Application.OpenForms), ArrayList)
                           l.Remove(g) : l.Insert(0, g)
                           MonoPath.SetValue(Nothing, "/bin/true")
                           Return g
                       End Function)
    End Sub

    Private Shared Function Login() As LoginForm
        Dim l = Ui.Run(Function() New LoginForm())
        Ui.Run(Sub() l.Show())
        Return l
    End Function

    ''' <summary>Answers the folder or file dialog (Mono's own form) with a path.</summary>
    Private Shared Sub PickPath(path As String)
        Dim box = Ui.WaitForm(Function(x) x.GetType().Name = "DialogForm")
        Ui.Run(Sub()
                   Dim d = box.GetType().GetField("owner", Hidden).GetValue(box)
                   If TypeOf d Is FolderBrowserDialog Then
                       CType(d, FolderBrowserDialog).SelectedPath = path
                       box.DialogResult = DialogResult.OK
                   Else ' typed into the file name box, then Save/Open
                       CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(d), ComboBox).Text = path
                       CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(d), Button).PerformClick()
                   End If
               End Sub)
    End Sub

    ''' <summary>The main window with its client list filled.</summary>
    Private Shared Function MainList() As MainWindow
        Return Ui.Run(Function()
                          F.MainWindow.UserActions_SearchToolStripTextBox.Text = ""
                          F.MainWindow.FillUsersList()
                          Return F.MainWindow
                      End Function)
    End Function

    Private Shared Function Names(list As ListView) As String()
        Return Ui.Run(Function() list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray())
    End Function

    Private Shared Sub Pick(list As ListView, ParamArray names As String())
        Ui.Run(Sub()
                   list.Handle.ToString() ' under Mono a list keeps a selection once its window exists
                   For Each i As ListViewItem In list.Items
                       i.Selected = names.Contains(i.SubItems(1).Text)
                   Next
               End Sub)
    End Sub

    ''' <summary>Shows the card of client index (-1: a new client) as the dialog it is.</summary>
    Private Function OpenCard(index As Integer) As UserEdit
        Dim c = Ui.Run(Function() F.UserEdit)
        If index > -1 Then Ui.Run(Sub() c.ReadUserInfo(index))
        CardClosed = Start(Sub()
                               If index = -1 Then c.ReadUserInfo(-1)
                               c.ShowDialog()
                           End Sub)
        If index = -1 Then Assert.True(Ui.Answer("Taxisnet;", DialogResult.No))
        Assert.NotNull(Ui.WaitForm(Function(x) x Is c))
        Return c
    End Function

    Private Sub CloseCard(c As UserEdit, Optional ok As Boolean = False)
        If ok Then Ui.Post(Sub() c.OK.PerformClick()) Else Ui.Run(Sub() c.DialogResult = DialogResult.Cancel)
        Finished(CardClosed)
    End Sub

#Region "A. Access and data safety"
    ''' <summary>A3: the previous version's mtf4.dat, from a folder the user picks, becomes the client file.</summary>
    <Fact>
    Public Sub A3_ImportsPreviousVersionFromChosenFolder()
        Dim old = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "MyTaxFriend4")).FullName
        Client("123456783", "ΠΑΛΙΟΣ")
        ExportAll(False)
        File.Copy(AppDir & "mtf4.dat", old & "/mtf4.dat", True)
        ClientFileTests.NewClientFile()
        Dim l = Login()
        NoRestart()
        Dim done = Start(Sub() l.TransferMTF4DataToolStripButton.PerformClick())
        Assert.True(Ui.Answer("Θέλετε να συνεχίσετε", DialogResult.Yes))
        Assert.True(Ui.Answer("επιλέξτε τον κατάλογο", DialogResult.OK))
        PickPath(old)
        Assert.True(Ui.Answer("επανεκκινήσει", DialogResult.OK))
        Finished(done)
        Assert.Equal("ΠΑΛΙΟΣ", Reload().Single().Eponimo)
        Directory.Delete(old, True)
    End Sub

    ''' <summary>A4: dates stored month first (another machine's format) are read as such and written back day first.</summary>
    <Fact>
    Public Sub A4_ConvertsDatesToGreekFormat()
        CommandsSettings_IsAllDataCrypt = False
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        ExportAll(False)
        File.WriteAllText(AppDir & "mtf4.dat", File.ReadAllText(AppDir & "mtf4.dat").Replace("15/03/1980", "03/15/1980"), Text.Encoding.Unicode)
        DateErrorOnce = True ' no message for the unreadable date at login
        Dim l = Login()
        Dim done = Start(Sub() l.ConvertDateToGRToolStripButton.PerformClick())
        Assert.True(Ui.Answer("μετατροπή", DialogResult.Yes))
        Assert.True(Ui.Answer("αντίγραφο ασφαλείας", DialogResult.OK))
        Finished(done)
        Assert.True(File.Exists(AppDir & "mtf4-olddate.dat"))
        Assert.Equal(New Date(1980, 3, 15), Reload().Single().HmerominiaGennisis)
    End Sub

    ''' <summary>A5: a forgotten password wipes the client file and the AADE special codes kept in settings.dat,
    ''' encrypted with it (the restart that follows is kept from happening).</summary>
    <Fact>
    Public Sub A5_ForgottenPasswordWipesFile()
        CommandsSettings_AADEBI_Username = EncryptMe("aadeuser") : CommandsSettings_AADEBI_Password = EncryptMe("aadepass")
        ExportSettings()
        Dim l = Login()
        NoRestart()
        Dim done = Start(Sub() l.GetType().GetMethod("ForgotPassLinkLabel_LinkClicked", Hidden).Invoke(l, {l, Nothing}))
        Assert.True(Ui.Answer("αρχικοποίηση", DialogResult.Yes))
        Assert.True(Ui.Answer("επανεκκίνηση", DialogResult.OK))
        Finished(done)
        Assert.False(File.Exists(AppDir & "mtf4.dat"))
        Assert.Equal({"", ""}, File.ReadAllLines(AppDir & "settings.dat").Skip(10).Take(2))
    End Sub

    ''' <summary>A6: a new password re-encrypts the client's and the hospital codes; the file's access code is the new
    ''' password (the one LoginForm compares), so the old one no longer opens it.</summary>
    <Fact>
    Public Sub A6_ChangePasswordReencrypts()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        HospitalsInfo.Add(New DataHospitals With {.AFM = "123456783", .HospitalName = "ΕΥΑΓΓΕΛΙΣΜΟΣ", .Username = EncryptMe("huser"), .Password = EncryptMe("hpass")})
        ExportAll(False)
        NoRestart()
        Dim done = Start(Sub() F.MainWindow.SettingsAndSystem_ChangePassToolStripMenuItem.PerformClick())
        Assert.True(Ui.Answer("τρέχοντα κωδικό", DialogResult.OK, "1234"))
        Assert.True(Ui.Answer("Γράψτε τον νέο", DialogResult.OK, "5678"))
        Assert.True(Ui.Answer("ξανά τον νέο", DialogResult.OK, "5678"))
        Assert.True(Ui.Answer("ολοκληρώθηκε", DialogResult.OK))
        Finished(done)
        Dim u = Reload().Single()
        Assert.Equal("5678", DecryptLog(IntroCodeCrypt))
        Assert.Equal("papadopoulos", DecryptMe(u.Codes_AADE_Username))
        Assert.Equal("hpass", DecryptMe(HospitalsInfo.Single().Password))
    End Sub

    ''' <summary>A8/A9: the backup zip holds the client file, settings and services; restoring it brings the clients back.</summary>
    <Fact>
    Public Sub A8A9_BackupThenRestore()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        ExportAll(False)
        ExportSettings()
        ' The main window's start makes the docs folder, which the backup packs.
        Directory.CreateDirectory(RealDirectoryPath() & "docs")
        Dim zip = Path.Combine(Path.GetTempPath(), "mtf-backup.zip")
        File.WriteAllText(zip, "") ' an earlier backup of that name, which the save dialog lets the user replace
        Dim done = Start(Sub() F.MainWindow.SettingsAndSystem_BackupToolStripMenuItem.PerformClick())
        Assert.True(Ui.Answer("θα δημιουργήσετε", DialogResult.Yes))
        Dim replacing = Threading.Tasks.Task.Run(Function() Ui.Answer("already exists", DialogResult.OK)) ' the dialog asks while its Save click runs
        PickPath(zip)
        Assert.True(replacing.Result)
        Assert.True(Ui.Answer("ολοκληρώθηκε", DialogResult.OK))
        Finished(done)
        Using z = Compression.ZipFile.OpenRead(zip)
            Assert.Superset(New HashSet(Of String)({"mtf4.dat", "settings.dat", "services_new.dat", "services\0.mco"}), z.Entries.Select(Function(e) e.FullName).ToHashSet())
        End Using
        ClientFileTests.NewClientFile()
        NoRestart()
        done = Start(Sub() F.MainWindow.SettingsAndSystem_RestoreToolStripMenuItem.PerformClick())
        Assert.True(Ui.Answer("επαναφέρετε", DialogResult.Yes))
        PickPath(zip)
        Assert.True(Ui.Answer("επανεκκίνηση", DialogResult.OK))
        Finished(done)
        Assert.Equal("ΠΑΠΑΔΟΠΟΥΛΟΣ", Reload().Single().Eponimo)
        File.Delete(zip)
    End Sub

    ''' <summary>A10: the Settings window turns encrypt-all-data off (the file is rewritten in plain text) and on again;
    ''' with save-on-exit and a new client category, the choices go to settings.dat (as on exit) and are read back. The
    ''' list's columns chosen there (ΑΜΚΑ off and the mobile on, then back) stay when the window is resized.</summary>
    <Fact>
    Public Sub A10_SettingsWrittenAndReadBack()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        ExportAll(False)
        Dim s = Ui.Run(Function() F.Settings)
        For Each encrypt In {False, True}
            Dim done = Start(Sub() F.MainWindow.SettingsAndSystem_SettingsToolStripMenuItem.PerformClick())
            Assert.NotNull(Ui.WaitForm(Function(x) x Is s))
            Ui.Run(Sub()
                       s.UsersColumnsCheckedListBox.SetItemChecked(4, encrypt)
                       s.UsersColumnsCheckedListBox.SetItemChecked(9, Not encrypt)
                   End Sub)
            Ui.Post(Sub() s.Settings_AllDataEncryptedCheckBox.Checked = encrypt)
            If Not encrypt Then
                Assert.True(Ui.Answer("ΠΡΟΣΟΧΗ", DialogResult.Yes))
                Ui.Post(Sub() s.UsersCategoriesAddToolStripButton.PerformClick())
                Assert.True(Ui.Answer("νέα ομάδα", DialogResult.OK, "ΕΝΟΙΚΙΑ"))
                ' OK only once the input box has returned and the category is in the list
                Assert.True(SpinWait.SpinUntil(Function() Ui.Run(Function() s.UsersCategoriesListBox.Items.Count = 1), 5000))
                Ui.Run(Sub() s.Settings_SaveOnExitCheckBox.Checked = True)
            End If
            Ui.Post(Sub() s.OK.PerformClick())
            Finished(done)
            Assert.Equal(Not encrypt, File.ReadAllText(AppDir & "mtf4.dat").Contains("ΠΑΠΑΔΟΠΟΥΛΟΣ"))
            Press(Ui.Run(Function() F.MainWindow), "MainWindow_ResizeEnd")
            Assert.Equal({encrypt, Not encrypt}, Ui.Run(Function() {F.MainWindow.MainUsersListView.Columns(5).Width > 0, F.MainWindow.MainUsersListView.Columns(10).Width > 0}))
            Ui.Run(Sub()
                       ExportSettings()
                       CommandsSettings_IsAllDataCrypt = Not encrypt : CommandsSettings_SaveOnExit = False : CategoriesList.Clear()
                       ImportSettings()
                   End Sub)
            Assert.Equal(encrypt, CommandsSettings_IsAllDataCrypt)
            Assert.True(CommandsSettings_SaveOnExit)
            Assert.Equal({"ΕΝΟΙΚΙΑ"}, CategoriesList)
        Next
    End Sub

    ''' <summary>A11: with save-on-exit on, a card saved with OK leaves the file as it was; closing the main window
    ''' (after its question) writes the client file and settings.dat.</summary>
    <Fact>
    Public Sub A11_SavesOnExit()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        ExportAll(False)
        CommandsSettings_SaveOnExit = True
        Dim file1 = File.ReadAllBytes(AppDir & "mtf4.dat"), c = OpenCard(0)
        Ui.Run(Sub() c.UserKinitoTextBox.Text = "6977000000")
        CloseCard(c, ok:=True)
        Assert.Equal(file1, File.ReadAllBytes(AppDir & "mtf4.dat"))
        NoRestart() ' the close ends in Application.Exit
        Dim m = Ui.Run(Function() F.MainWindow)
        Dim done = Start(Sub() m.GetType().GetMethod("MainWindow_FormClosing", Hidden).Invoke(m, {m, New FormClosingEventArgs(CloseReason.UserClosing, False)}))
        Assert.True(Ui.Answer("κλείσετε", DialogResult.Yes))
        Finished(done)
        Assert.True(File.Exists(AppDir & "settings.dat"))
        Assert.Equal("6977000000", Reload().Single().MobilePhone)
    End Sub

    ''' <summary>A12: the change-log tab shows changes.rtf and services\0.mco (reloaded on double-click).</summary>
    <Fact>
    Public Sub A12_ChangeLogsShown()
        Dim m = Ui.Run(Function() F.MainWindow)
        Press(m, "ChangesServicesTextBox_DoubleClick")
        Assert.Contains("Έκδοση 5", Ui.Run(Function() m.ChangesRichTextBox.Text))
        Assert.Equal(File.ReadAllText(AppDir & "services/0.mco"), Ui.Run(Function() m.ChangesServicesTextBox.Text))
    End Sub
#End Region

#Region "B. Client list"
    ''' <summary>B2: Edit on the selected client opens its card; OK saves the change to the list and the file.</summary>
    <Fact>
    Public Sub B2_EditsSelectedClient()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        Dim m = MainList()
        Pick(m.MainUsersListView, "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        Dim done = Start(Sub() m.UsersActions_EditToolStripButton.PerformClick())
        Dim c = CType(Ui.WaitForm(Function(x) TypeOf x Is UserEdit), UserEdit)
        Ui.Run(Sub() c.UserEponimoTextBox.Text = "ΠΑΠΑΔΑΚΗΣ")
        Ui.Post(Sub() c.OK.PerformClick())
        Finished(done)
        Assert.Equal({"ΠΑΠΑΔΑΚΗΣ"}, Names(m.MainUsersListView))
        Assert.Equal("ΠΑΠΑΔΑΚΗΣ", Reload().Single().Eponimo)
    End Sub

    ''' <summary>B3: Delete removes the selected client (after the question) from the list and the file; the checks
    ''' list still names the client after it.</summary>
    <Fact>
    Public Sub B3_DeletesSelectedClient()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        Client("099887768", "ΓΕΩΡΓΙΟΥ")
        CommandsSettings_UsersMessagesString = "099887768"
        Dim m = MainList()
        Ui.Run(Sub() m.FillUsersMessagesList())
        Pick(m.MainUsersListView, "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        Dim done = Start(Sub() m.UsersActions_DeleteToolStripButton.PerformClick())
        Assert.True(Ui.Answer("θα διαγράψετε", DialogResult.Yes))
        Assert.True(Ui.Answer("διαγραφή ολοκληρώθηκε", DialogResult.OK))
        Finished(done)
        Assert.Equal({"ΓΕΩΡΓΙΟΥ"}, Names(m.MainUsersListView))
        Assert.Equal("ΓΕΩΡΓΙΟΥ", Ui.Run(Function() UsersInfo(CInt(m.UsersMessagesListView.Items(0).Text)).Eponimo))
        Assert.Equal("ΓΕΩΡΓΙΟΥ", Reload().Single().Eponimo)
        Ui.Run(Sub() m.UsersMessagesListView.Items.Clear())
    End Sub

    ''' <summary>B4: typing filters the list (any case and tones); erasing shows all; a category shows its clients.</summary>
    <Fact>
    Public Sub B4_SearchAndCategoryFilter()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ").Categories = "ΕΝΟΙΚΙΑ"
        Client("099887768", "ΓΕΩΡΓΙΟΥ")
        CategoriesList.Add("ΕΝΟΙΚΙΑ")
        Dim m = MainList()
        Ui.Run(Sub()
                   m.GetType().GetMethod("UpdateCategoriesToolStripButton", Hidden).Invoke(m, Nothing) ' as MainWindow_Load
                   m.UserActions_SearchToolStripTextBox.Text = "Παπαδόπουλος"
               End Sub)
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ"}, Names(m.MainUsersListView))
        Ui.Run(Sub() m.UserActions_EraseSearchToolStripButton.PerformClick())
        Assert.Equal(2, Names(m.MainUsersListView).Length)
        Ui.Run(Sub() m.UserActions_SearchCategoriesToolStripComboBox.SelectedIndex = 1)
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ"}, Names(m.MainUsersListView))
        Ui.Run(Sub() m.UserActions_SearchCategoriesToolStripComboBox.SelectedIndex = 0)
    End Sub

    ''' <summary>B5: "go to spouse" on a client's menu lists the spouse.</summary>
    <Fact>
    Public Sub B5_GoesToSpouse()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ").AFMSoulmate = "099887768"
        Client("099887768", "ΓΕΩΡΓΙΟΥ")
        Dim m = MainList()
        Pick(m.MainUsersListView, "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        Ui.Run(Sub()
                   m.GetType().GetMethod("UsersContextMenuStrip_Opening", Hidden).Invoke(m, {m, New ComponentModel.CancelEventArgs()}) ' enables the item
                   m.UsersActions_SwitchSoulmateToolStripMenuItem.PerformClick()
               End Sub)
        Assert.Equal({"ΓΕΩΡΓΙΟΥ"}, Names(m.MainUsersListView))
    End Sub

    ''' <summary>B6: advanced search on the VAT flag finds the client under it and shows them on the main list.</summary>
    <Fact>
    Public Sub B6_AdvancedSearch()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ").WorkAddressFPAActive = "Y"
        Client("099887768", "ΓΕΩΡΓΙΟΥ").WorkAddressFPAActive = "N"
        FillIndexOfFields() ' as MainWindow_Load
        Dim m = MainList(), s = Ui.Run(Function() F.SearchAdvanced)
        Ui.Run(Sub()
                   m.Tools_SearchAdvencedToolStripMenuItem.PerformClick()
                   s.SearchFilterAdd_FieldsComboBox.SelectedItem = "Εργασία: Υπαγωγή σε ΦΠΑ"
                   s.SearchFilterAdd_ValueComboBox.SelectedItem = "ΝΑΙ"
                   s.SearchFilterAddButton.PerformClick()
                   s.Filters_OKButton.PerformClick()
               End Sub)
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ"}, Names(s.SearchFilterResultsListView))
        Pick(s.SearchFilterResultsListView, "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        Ui.Run(Sub() s.ResultsOptions_FilterOnMainToolStripButton.PerformClick())
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ"}, Names(m.MainUsersListView))
    End Sub

    ''' <summary>B7: the residence-permit list shows each expiry coloured by urgency; "hide expired" drops the past one.</summary>
    <Fact>
    Public Sub B7_DateLists()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ").ResidencePermit_ExpirationDate = Date.Today.AddDays(-10)
        Client("099887768", "ΓΕΩΡΓΙΟΥ").ResidencePermit_ExpirationDate = Date.Today.AddDays(45)
        Dim d = Ui.Run(Function() F.DatesInfo)
        Ui.Run(Sub()
                   F.MainWindow.Tools_DatesInfoToolStripMenuItem.PerformClick()
                   d.ResidencePermit_ToolStripButton.PerformClick()
               End Sub)
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΓΕΩΡΓΙΟΥ"}, Names(d.DatesInfoListView))
        Assert.Equal({Drawing.Color.Red, Drawing.Color.DarkGreen}, Ui.Run(Function() d.DatesInfoListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.ForeColor).ToArray()))
        Ui.Run(Sub() d.HideExpiredToolStripButton.PerformClick())
        Assert.Equal({"ΓΕΩΡΓΙΟΥ"}, Names(d.DatesInfoListView))
    End Sub
#End Region

#Region "C. Client card"
    ''' <summary>C2: Clear empties the card; cancelling leaves the client as stored; a new card that follows
    ''' shows none of that client's values, and its categories unticked.</summary>
    <Fact>
    Public Sub C2_ClearsCard()
        With Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
            .Notes = "ΣΗΜΕΙΩΣΗ" : .AM_OGA = "1234" : .AM_DIAS = "5678" : .DisabilityLevel = 67 : .DisabilityActive = True : .Categories = "ΕΝΟΙΚΙΑ"
        End With
        CategoriesList.Add("ΕΝΟΙΚΙΑ")
        Dim c = OpenCard(0)
        Dim shown = Function() Ui.Run(Function() String.Join("|", c.UserAFMTextBox.Text, c.UserEponimoTextBox.Text, c.UserTaxisUsernameTextBox.Text, c.UserNotesTextBox.Text,
            c.UserAMOGATextBox.Text, c.UserAMDIASTextBox.Text, c.UserDisabilityLevelNumericUpDown.Value, c.UserDisabilityActiveCheckBox.Checked,
            String.Join(",", c.UserCategoriesCheckedListBox.Items.Cast(Of String)), c.UserCategoriesCheckedListBox.CheckedItems.Count))
        Assert.Equal("123456783|ΠΑΠΑΔΟΠΟΥΛΟΣ|papadopoulos|ΣΗΜΕΙΩΣΗ|1234|5678|67|True|ΕΝΟΙΚΙΑ|1", shown())
        Ui.Run(Sub() c.ClearToolStripButton.PerformClick())
        Assert.Equal("||||||0|False|ΕΝΟΙΚΙΑ|0", shown())
        CloseCard(c)
        Assert.Equal("ΠΑΠΑΔΟΠΟΥΛΟΣ", UsersInfo.Single().Eponimo)
        c = OpenCard(0)
        CloseCard(c)
        c = OpenCard(-1)
        Assert.Equal("||||||0|False|ΕΝΟΙΚΙΑ|0", shown())
        CloseCard(c)
    End Sub

    ''' <summary>C3: a person without AFM gets the next free temporary one, which the card accepts.</summary>
    <Fact>
    Public Sub C3_TemporaryAfm()
        Client("NoAFM1", "ΧΩΡΙΣΑΦΜ")
        Dim c = OpenCard(-1)
        Ui.Run(Sub()
                   c.CreateTempAFMButton.PerformClick()
                   c.UserEponimoTextBox.Text = "ΝΕΟΣ"
               End Sub)
        Assert.Equal("NoAFM2", Ui.Run(Function() c.UserAFMTextBox.Text))
        CloseCard(c, ok:=True)
        Assert.Equal("ΝΕΟΣ", Reload().Single(Function(u) u.AFM = "NoAFM2").Eponimo)
    End Sub

    ''' <summary>C4: leaving the IBAN box names the bank from the IBAN.</summary>
    <Fact>
    Public Sub C4_BankFromIban()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ").IBAN = ""
        Dim c = OpenCard(0)
        Ui.Run(Sub() c.UserIBANTextBox.Text = "GR1601101250000000012300695")
        Press(c, "UserIBANTextBox_LostFocus")
        Assert.Equal("ΕΘΝΙΚΗ ΤΡΑΠΕΖΑ", Ui.Run(Function() c.UserBankNameComboBox.Text))
        CloseCard(c)
    End Sub

    ''' <summary>C5/C6: a portal code and a hospital code entered through CodesOtherEdit are saved with the card,
    ''' encrypted even when the rest of the file is plain; the second of two KEAO codes is edited.</summary>
    <Fact>
    Public Sub C5C6_PortalAndHospitalCodes()
        CommandsSettings_IsAllDataCrypt = False
        With Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
            .Codes_KEAO_Username = EncryptMe("k1") : .Codes_KEAO_Password = EncryptMe("p1") : .Codes_KEAO_Tameio = EncryptMe("Ι.Κ.Α.")
            .Codes_KEAO_Username2 = EncryptMe("k2") : .Codes_KEAO_Password2 = EncryptMe("p2") : .Codes_KEAO_Tameio2 = EncryptMe("Ο.Γ.Α.")
        End With
        HospitalsNamesInfo.Add(New DataHospitalsNames With {.HospitalName = "ΕΥΑΓΓΕΛΙΣΜΟΣ"})
        Dim c = OpenCard(0), e = Ui.Run(Function() F.CodesOtherEdit)
        For Each code In {"ΕΟΠΥΥ", "ΕΥΑΓΓΕΛΙΣΜΟΣ"}
            Dim done = Start(Sub() Call If(code = "ΕΟΠΥΥ", c.CodesOther_AddToolStripButton, c.CodesHospitals_AddToolStripButton).PerformClick())
            Assert.NotNull(Ui.WaitForm(Function(x) x Is e))
            Ui.Run(Sub()
                       e.ForeasComboBox.SelectedItem = code
                       e.UsernameTextBox.Text = code & "-user"
                       e.PasswordTextBox.Text = code & "-pass"
                   End Sub)
            Ui.Post(Sub() e.OK.PerformClick())
            Finished(done)
        Next
        Ui.Run(Sub()
                   c.Codes_OtherListView.Handle.ToString() ' under Mono a list keeps a selection once its window exists
                   c.Codes_OtherListView.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = "k2").Selected = True
               End Sub)
        Dim edit = Start(Sub() c.CodesOther_EditToolStripButton.PerformClick())
        Assert.NotNull(Ui.WaitForm(Function(x) x Is e))
        Ui.Run(Sub() e.UsernameTextBox.Text = "k3")
        Ui.Post(Sub() e.OK.PerformClick())
        Finished(edit)
        CloseCard(c, ok:=True)
        Dim text = File.ReadAllText(AppDir & "mtf4.dat")
        Assert.Contains("ΠΑΠΑΔΟΠΟΥΛΟΣ", text)
        Assert.DoesNotContain("-user", text)
        Dim u = Reload().Single()
        Assert.Equal({"ΕΟΠΥΥ-user", "ΕΟΠΥΥ-pass"}, {DecryptMe(u.Codes_EOPYY_Username), DecryptMe(u.Codes_EOPYY_Password)})
        Assert.Equal({"k1", "k3"}, {DecryptMe(u.Codes_KEAO_Username), DecryptMe(u.Codes_KEAO_Username2)}.OrderBy(Function(x) x))
        Assert.Equal("ΕΥΑΓΓΕΛΙΣΜΟΣ-pass", DecryptMe(HospitalsInfo.Single().Password))
    End Sub

    ''' <summary>C8: the home address is copied from the spouse and from a client picked in the list (after the overwrite question).</summary>
    <Fact>
    Public Sub C8_CopiesHomeAddress()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ").AFMSoulmate = "099887768"
        With Client("099887768", "ΓΕΩΡΓΙΟΥ")
            .HomeAddress_Street = "ΕΡΜΟΥ" : .HomeAddress_Size = 80
        End With
        Client("111111111", "ΤΡΙΤΟΣ").HomeAddress_Street = "ΣΤΑΔΙΟΥ"
        Dim c = OpenCard(0)
        Press(c, "InsertHomeDetailsSoulmateToolStripButton_Click", "Υπάρχει ήδη συμπληρωμένη")
        Assert.Equal({"ΕΡΜΟΥ", "100", "80", "True"}, Ui.Run(Function() {c.UserKatoikiaOdosTextBox.Text, c.UserKatoikiaArithmosTextBox.Text, CStr(c.UserHomeSizeNumericUpDown.Value), CStr(c.UserHomeIsSoulmateCheckBox.Checked)}))
        Dim done = Start(Sub() c.InsertHomeDetailsToolStripButton.PerformClick())
        Assert.True(Ui.Answer("Υπάρχει ήδη συμπληρωμένη", DialogResult.Yes))
        Dim l = CType(Ui.WaitForm(Function(x) TypeOf x Is SelectFromList), SelectFromList)
        Pick(l.UsersListView, "111111111")
        Ui.Run(Sub() l.OK.PerformClick())
        Finished(done)
        Assert.Equal("ΣΤΑΔΙΟΥ", Ui.Run(Function() c.UserKatoikiaOdosTextBox.Text))
        CloseCard(c)
    End Sub

    ''' <summary>C12: the KAD number and text go to the clipboard; the mobile is copied to the landline (after the
    ''' question) and the ID number and date to the passport.</summary>
    <Fact>
    Public Sub C12_ClipboardAndCopyHelpers()
        With Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
            .WorkAddress_KAD = "47111000 / ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ / Κύρια / 01/01/2020"
            .MobilePhone = "6977000000" : .HomeAddress_Telephone = "2100000000" : .IDIssueDate = #5/5/2015#
        End With
        Dim c = OpenCard(0)
        Pick(c.UserWorkSelf_KADListView, "ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ")
        Press(c, "UserWorkSelf_KADCopyNumberToolStripButton_Click")
        Assert.Equal("47111000", Ui.Run(Function() Clipboard.GetText()))
        Press(c, "UserWorkSelf_KADCopyTextToolStripButton_Click")
        Assert.Equal("ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ", Ui.Run(Function() Clipboard.GetText()))
        Press(c, "UserKatoikiaStatheroCopyMobileButton_Click", "σταθερού")
        Press(c, "UserForeigner_PassportNumberCopyFromIDButton_Click")
        Assert.Equal({"6977000000", "ΑΒ123456", "05/05/2015"}, Ui.Run(Function() {c.UserKatoikiaStatheroTextBox.Text, c.UserForeigner_PassportNumberTextBox.Text, GetDateStringOrBlank(c.UserForeigner_PassportIssueDateDateTimePicker)}))
        CloseCard(c)
    End Sub

    ''' <summary>C13: fetched values are listed beside the card's with the differing ones ticked (all/none/differing
    ''' buttons); OK applies the ticked ones to the card, as the fetch buttons join the review window.</summary>
    <Fact>
    Public Sub C13_ReviewsFetchedValues()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ").HomeAddress_Street = "ΕΡΜΟΥ"
        Dim c = OpenCard(0), r = Ui.Run(Function() F.UserEdit_Fields)
        Dim cardCall = Sub(name As String) c.GetType().GetMethod(name, Hidden).Invoke(c, Nothing)
        Ui.Run(Sub()
                   r.ClearlAll("home")
                   cardCall("FillOldFieldsToUserEditFieldsListview")
                   r.FillNewField("UserKatoikiaOdosTextBox", "ΣΤΑΔΙΟΥ")
                   r.FillNewField("UserKatoikiaArithmosTextBox", "100")
                   r.ColorizeListview()
                   r.CheckDiffItems()
               End Sub)
        Dim done = Start(Sub()
                             If r.ShowDialog() = DialogResult.OK Then cardCall("FillNewFieldsFromUserEditFieldsListview")
                         End Sub)
        Assert.NotNull(Ui.WaitForm(Function(x) x Is r))
        Dim ticked = Function() Ui.Run(Function() r.FieldsListView.CheckedItems.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
        Assert.Equal({"UserKatoikiaOdosTextBox"}, ticked())
        Ui.Run(Sub() r.SelectAllToolStripButton.PerformClick())
        Assert.Equal(7, ticked().Length)
        Ui.Run(Sub() r.SelectNoneToolStripButton.PerformClick())
        Assert.Empty(ticked())
        Ui.Run(Sub() r.SelectDiffToolStripButton.PerformClick())
        Ui.Post(Sub() r.OK.PerformClick())
        Finished(done)
        Assert.Equal({"ΣΤΑΔΙΟΥ", "100"}, Ui.Run(Function() {c.UserKatoikiaOdosTextBox.Text, c.UserKatoikiaArithmosTextBox.Text}))
        CloseCard(c)
    End Sub
#End Region

#Region "F. Checks list"
    ''' <summary>F1/F2: selected clients join the checks list (kept in settings.dat); select all/none; Delete removes the selected.</summary>
    <Fact>
    Public Sub F1F2_ChecksList()
        Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        Client("099887768", "ΓΕΩΡΓΙΟΥ")
        Dim m = MainList(), l = m.UsersMessagesListView
        Ui.Run(Sub() l.Items.Clear())
        Pick(l)
        Pick(m.MainUsersListView, "ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΓΕΩΡΓΙΟΥ")
        Dim done = Start(Sub() m.UsersActions_AddToUserMessagesListToolStripButton.PerformClick())
        Assert.True(Ui.Answer("ολοκληρώθηκε", DialogResult.OK))
        Finished(done)
        Assert.Equal({"ΓΕΩΡΓΙΟΥ", "ΠΑΠΑΔΟΠΟΥΛΟΣ"}, Names(l))
        Assert.Equal("099887768|123456783", File.ReadAllLines(AppDir & "settings.dat")(2))
        Ui.Run(Sub() m.UsersMessages_SelectAlloolStripButton.PerformClick())
        Assert.Equal(2, Ui.Run(Function() l.SelectedItems.Count))
        Ui.Run(Sub() m.UsersMessages_SelectNoneToolStripButton.PerformClick())
        Assert.Equal(0, Ui.Run(Function() l.SelectedItems.Count))
        Pick(l, "ΓΕΩΡΓΙΟΥ")
        done = Start(Sub() m.UsersMessages_DeleteToolStripButton.PerformClick())
        Assert.True(Ui.Answer("Θέλετε να διαγράψετε 1", DialogResult.Yes))
        Finished(done)
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ"}, Names(l))
        Assert.Equal("123456783", CommandsSettings_UsersMessagesString)
        Ui.Run(Sub() l.Items.Clear())
    End Sub
#End Region

End Class
