Imports System.IO
Imports System.Reflection
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>
''' The Command Center jobs (E1-E8, D24) with the services files that ship beside the program. The app-bar
''' option is off (its shell32/user32 calls have no library under Mono), so the bar docks at the bottom right.
''' A service's URL goes to the system's opener (recorded in the test run). SendKeys types into the active window, which a window manager
''' would name; the tests name a form of their own (Pad) instead.
''' </summary>
<Collection("Program")>
Public Class CommandCenterTests
    Implements IDisposable
    Const Hidden = BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly Files As String() = {"settings.dat", "mtf4.dat"}
    Private Saved As Object(), SavedFiles As Byte()(), Pad As Form
    Private A, B As DataUsers

    Private Shared ReadOnly Property F As MyTaxFriend5.My.MyProject.MyForms
        Get
            Return MyTaxFriend5.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        SavedFiles = Files.Select(Function(n) If(File.Exists(StartTests.AppDir & n), File.ReadAllBytes(StartTests.AppDir & n), Nothing)).ToArray()
        Ui.Run(Sub()
                   Saved = SaveModule()
                   If PassMePlease = "" Then PassMePlease = "1234"
                   CommandsSettings_AppBarActivation = False
                   If ServicesData.Count = 0 Then F.MainWindow.CreateServicesMenu()
                   B = New DataUsers With {.AFM = "987654324", .Eponimo = "ΔΕΥΤΕΡΟΣ", .Onoma = "ΠΕΛΑΤΗΣ"}
                   A = New DataUsers With {.AFM = "123456783", .AMKA = "15038012348", .Eponimo = "ΠΡΩΤΟΣ", .Onoma = "ΠΕΛΑΤΗΣ", .Gender = 1, .AFMSoulmate = B.AFM,
                       .Codes_AADE_Username = EncryptMe("aade1"), .Codes_AADE_Password = EncryptMe("pw1"), .Codes_KEAO_Username = EncryptMe("keao1"),
                       .Codes_KEAO_Username2 = EncryptMe("keao2"), .Codes_KEAO_Password2 = EncryptMe("pw2"), .Codes_KEAO_Tameio2 = EncryptMe("ΤΑΜΕΙΟ Β")}
                   For Each c In {A, B}
                       For Each d In GetType(DataUsers).GetFields().Where(Function(x) x.FieldType Is GetType(Date))
                           d.SetValue(c, #1/1/1900#) ' a date left blank on the card
                       Next
                       UsersInfo.Add(c) : c.Index = CStr(UsersInfo.Count - 1)
                   Next
                   ActiveUserInfo = A
               End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub()
                   For Each m In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal AndAlso o.Visible).Reverse().ToList()
                       m.DialogResult = DialogResult.Cancel
                   Next
               End Sub)
        Ui.Run(Sub()
                   For Each x In Application.OpenForms.Cast(Of Form).Where(Function(o) TypeOf o Is MTF5_CommandCenter OrElse o Is Pad).ToList()
                       x.Close()
                   Next
                   SetActiveWindow(IntPtr.Zero)
                   PutBackModule(Saved)
                   F.MainWindow.CreateFavoritessMenu()
                   If LastUsedServices.Count > 0 Then F.MainWindow.AddLastService(LastUsedServices(0)) Else F.MainWindow.UsersActions_LastUsedToolStripMenuItem.DropDownItems.Clear()
               End Sub)
        For i = 0 To Files.Length - 1
            If SavedFiles(i) Is Nothing Then File.Delete(StartTests.AppDir & Files(i)) Else File.WriteAllBytes(StartTests.AppDir & Files(i), SavedFiles(i))
        Next
    End Sub

    ''' <summary>Plays the window manager: names a window as the display's active one (Mono's SendKeys asks for it).</summary>
    Private Shared Sub SetActiveWindow(h As IntPtr)
        Const S = BindingFlags.NonPublic Or BindingFlags.Static
        Dim x11 = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
        Dim g = Function(n As String) x11.GetField(n, S).GetValue(Nothing)
        Dim change = x11.GetMethods(S).First(Function(m) m.Name = "XChangeProperty" AndAlso m.GetParameters()(6).ParameterType Is GetType(IntPtr()))
        change.Invoke(Nothing, {g("DisplayHandle"), g("RootWindow"), g("_NET_ACTIVE_WINDOW"), New IntPtr(33), 32, [Enum].ToObject(change.GetParameters()(5).ParameterType, 0), New IntPtr() {h}, 1})
    End Sub

    ''' <summary>Shows the test's own form as the active window, with a focused box that keeps every key typed
    ''' (SendWait handles its keys itself, so TAB is typed, not a move to the next box).</summary>
    Private Function TypingPad() As Func(Of String)
        Dim t = Ui.Run(Function()
                           Dim box = New TextBox With {.Multiline = True, .AcceptsTab = True, .AcceptsReturn = True}
                           Pad = New Form : Pad.Controls.Add(box) : Pad.Show() : box.Focus()
                           SetActiveWindow(Pad.Handle)
                           Return box
                       End Function)
        Return Function() Ui.Run(Function() t.Text)
    End Function

    Private Shared Function Find(items As ToolStripItemCollection, tag As String) As ToolStripItem
        For Each i In items.OfType(Of ToolStripMenuItem)()
            If CStr(i.Tag) Like tag & "|*" Then Return i
            Dim inner = Find(i.DropDownItems, tag)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Sub CallHidden(o As Object, name As String, ParamArray args() As Object)
        o.GetType().GetMethod(name, Hidden).Invoke(o, args)
    End Sub

    ''' <summary>Starts a on the UI thread; the event is set when a has returned (after the dialogs it opened).</summary>
    Private Shared Function Start(a As Action) As Threading.ManualResetEventSlim
        Dim done As New Threading.ManualResetEventSlim
        Ui.Post(Sub()
                    Try
                        a()
                    Finally
                        done.Set()
                    End Try
                End Sub)
        Return done
    End Function

    Private Shared Sub Finished(e As Threading.ManualResetEventSlim)
        Assert.True(e.Wait(20000))
    End Sub

    ''' <summary>Chooses the entry whose first column is text in the open SelectFromList picker.</summary>
    Private Shared Sub Choose(list As Func(Of SelectFromList, ListView), text As String)
        Dim picker = CType(Ui.WaitForm(Function(x) TypeOf x Is SelectFromList), SelectFromList)
        Ui.Run(Sub()
                   list(picker).Items.Cast(Of ListViewItem).First(Function(i) i.Text = text).Selected = True
                   picker.OK.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Waits for the launch and returns the Command Center.</summary>
    Private Shared Function Opened(launch As Threading.ManualResetEventSlim) As MTF5_CommandCenter
        Finished(launch)
        Return Ui.Run(Function() Application.OpenForms.OfType(Of MTF5_CommandCenter).Single())
    End Function

    Private Shared Function Rows(cc As MTF5_CommandCenter) As Integer
        Return Ui.Run(Function() cc.CommandsDataGridView.Rows.Count)
    End Function

    ''' <summary>E1: the Services menu opens the service's steps for the client, docked at the bottom right; the
    ''' AMKA lookup, a favourite for a client without Taxisnet codes and a last-used service without its .mco refuse.</summary>
    <Fact>
    Public Sub ServicesMenuFavouritesAndLastUsedLaunchOrRefuse()
        Dim cc = Opened(Start(Sub() Find(F.MainWindow.Main_ServicesToolStripDropDownButton.DropDownItems, "Taxisnet_Messages").PerformClick()))
        Assert.NotNull(Ui.Opened("https://www1.aade.gr/taxisnet/mytaxisnet/"))
        Assert.Equal({"ΠΡΩΤΟΣ ΠΕΛΑΤΗΣ", "TAXISnet: Η θυρίδα μου (μηνύματα)"}, Ui.Run(Function() cc.InfoListView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()))
        Assert.Equal(3, Rows(cc))
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Size, Ui.Run(Function() New Drawing.Size(cc.Right, cc.Bottom)))
        Assert.Equal("Taxisnet_Messages", LastUsedServices(0))
        Ui.Run(Sub() cc.Close())

        Ui.Post(Sub() Find(F.MainWindow.Main_ServicesToolStripDropDownButton.DropDownItems, "Other_ExwAMKA").PerformClick())
        Assert.True(Ui.Answer("απαραίτητα το ονοματεπώνυμο", DialogResult.OK))
        Ui.Post(Sub()
                    ActiveUserInfo = B : FavoritesList.Add("OPEKA_KEA") : F.MainWindow.CreateFavoritessMenu()
                    F.MainWindow.UsersActions_FavoritesToolStripMenuItem.DropDownItems(0).PerformClick()
                End Sub)
        Assert.True(Ui.Answer("απαιτεί στοιχεία πρόσβασης Taxisnet", DialogResult.OK))
        Ui.Post(Sub()
                    ServicesData.Add(New DataServices With {.ServiceTag = "Test_NoFile", .ServiceGroup = "Λοιπά", .ServiceText = "Χωρίς οδηγίες"})
                    F.MainWindow.AddLastService("Test_NoFile")
                    F.MainWindow.UsersActions_LastUsedToolStripMenuItem.DropDownItems(0).PerformClick()
                End Sub)
        Assert.True(Ui.Answer("δεν είναι διαθέσιμη", DialogResult.OK))
        Assert.False(Ui.Run(Function() Application.OpenForms.OfType(Of MTF5_CommandCenter).Any()))
    End Sub

    ''' <summary>E2: a step button runs the step's commands: the child picker (SelectFromList) first, then the
    ''' child's AMKA is typed; the info tab lists the client's data and children.</summary>
    <Fact(Skip:="Under Xvfb with openbox, Mono's SendKeys reaches the test's target window only some of the time (1 failure in 5 whole runs)")>
    Public Sub StepButtonPicksChildThenTypesItsAmka()
        Ui.Run(Sub() ChildrenInfo.Add(New DataChildren With {.AFMOwner = A.AFM, .Surname = "ΠΡΩΤΟΣ", .Firstname = "ΠΑΙΔΙ", .AMKA = "01011012345"}))
        Dim cc = Opened(Start(Sub() F.MainWindow.StartWebServicebyTag("OPEKA_A21")))
        Assert.Contains("ΑΜΚΑ: 01011012345", Ui.Run(Function() cc.OtherInfoTextBox.Text))
        Dim clickStep = Function() Start(Sub()
                                             cc.CommandsDataGridView.CurrentCell = cc.CommandsDataGridView.Rows(3).Cells(1)
                                             CallHidden(cc, "CommandsDataGridView_CellContentClick", cc.CommandsDataGridView, New DataGridViewCellEventArgs(1, 3))
                                         End Sub)
        Dim first = clickStep()
        Choose(Function(p) p.ChildrenListView, CStr(ChildrenInfo.Count - 1))
        Assert.True(Ui.Answer("Πατήστε ξανά", DialogResult.OK))
        Finished(first)
        Dim typed = TypingPad()
        Finished(clickStep())
        Assert.Equal("01011012345", typed())
        Assert.True(Ui.Run(Function() cc.Visible))
    End Sub

    ''' <summary>E3: a KEAO service asks for the fund (KEAOSelect); the login menu copies that account's username
    ''' and password to the clipboard, and the login button types user, TAB, password.</summary>
    <Fact>
    Public Sub LoginMenuUsesTheChosenKeaoAccount()
        Dim launch = Start(Sub() Find(F.MainWindow.Main_ServicesToolStripDropDownButton.DropDownItems, "KEAO_Rythmiseis").PerformClick())
        Dim k = CType(Ui.WaitForm(Function(x) TypeOf x Is KEAOSelect), KEAOSelect)
        Assert.Equal("ΤΑΜΕΙΟ Β", Ui.Run(Function() k.KEAOSelectComboBox.Items(1)))
        Ui.Run(Sub()
                   k.KEAOSelectComboBox.SelectedIndex = 1
                   k.OK.PerformClick()
               End Sub)
        Dim cc = Opened(launch)
        For Each copy In {(cc.CredentialsOptions_CopyUsernameToolStripMenuItem, "Όνομα χρήστη αντιγράφηκε", "keao2"), (cc.CredentialsOptions_CopyPasswordToolStripMenuItem, "Κωδικός πρόσβασης αντιγράφηκε", "pw2")}
            Dim copying = Start(Sub() copy.Item1.PerformClick())
            Assert.True(Ui.Answer(copy.Item2, DialogResult.OK))
            Finished(copying)
            Assert.Equal(copy.Item3, Ui.Run(Function() Clipboard.GetText()))
        Next
        Dim typed = TypingPad()
        Ui.Run(Sub() cc.CredentialsOptionsToolStripSplitButton.PerformButtonClick())
        Assert.Equal("keao2" & vbTab & "pw2" & vbLf, typed().Replace(vbCr, ""))
    End Sub

    ''' <summary>E4: the spouse is listed in the bar; choosing an entry or a client from the picker switches the
    ''' bar's client, and the edit button opens that client's card.</summary>
    <Fact>
    Public Sub BarSwitchesClientAndEditsIt()
        Dim cc = Opened(Start(Sub() F.MainWindow.StartWebServicebyTag("GEMI_Dimosiotita")))
        Dim client = Function() Ui.Run(Function() cc.InfoListView.Items(0).Text)
        Ui.Run(Sub() cc.ChangeClientToolStripDropDownButton.DropDownItems(3).PerformClick())
        Assert.Equal("ΔΕΥΤΕΡΟΣ ΠΕΛΑΤΗΣ", client())
        Dim changing = Start(Sub() cc.ChangeUser_SelectToolStripMenuItem.PerformClick())
        Choose(Function(p) p.UsersListView, A.Index)
        Assert.True(Ui.Answer("υπάρχει ήδη", DialogResult.OK))
        Finished(changing)
        Assert.Equal("ΠΡΩΤΟΣ ΠΕΛΑΤΗΣ", client())
        Ui.Post(Sub() cc.EditClientInfoToolStripButton.PerformClick())
        Dim card = CType(Ui.WaitForm(Function(x) TypeOf x Is UserEdit), UserEdit)
        Assert.Equal(A.AFM, Ui.Run(Function() card.UserAFMTextBox.Text))
        Ui.Run(Sub() card.DialogResult = DialogResult.Cancel)
    End Sub

    ''' <summary>E5: reload opens the page again and reloads the steps; show-only-commands hides the info steps
    ''' and is saved; reset gives the bar its width and the full height.</summary>
    <Fact>
    Public Sub BarReloadsShowsOnlyCommandsAndResets()
        Dim cc = Opened(Start(Sub() F.MainWindow.StartWebServicebyTag("Taxisnet_Messages")))
        Assert.Same(cc, Opened(Start(Sub() cc.ReloadWebpageToolStripButton.PerformClick())))
        Ui.Run(Sub() cc.ShowOnlyCommandsToolStripButton.PerformClick())
        Assert.Equal(2, Rows(cc))
        Assert.Equal("-1", Trim(File.ReadAllLines(StartTests.AppDir & "settings.dat")(7)))
        Ui.Run(Sub() cc.ReloadCommandsToolStripButton.PerformClick())
        Assert.Equal(2, Rows(cc))
        Ui.Run(Sub() cc.ResetWindowToolStripButton.PerformClick())
        Dim area = Screen.PrimaryScreen.WorkingArea
        Assert.Equal(New Drawing.Rectangle(area.Width - 310, 0, 310, area.Height), Ui.Run(Function() cc.Bounds))
    End Sub

    ''' <summary>E6: ServicesSearch finds services by text, keeps favourites (add, move, delete, saved to the
    ''' settings and the main window's menu) and launches the chosen service.</summary>
    <Fact>
    Public Sub ServicesSearchKeepsFavouritesAndLaunches()
        FavoritesList.Clear()
        Dim search = Start(Sub() F.ServicesSearch.ShowDialog())
        Dim s = CType(Ui.WaitForm(Function(x) TypeOf x Is ServicesSearch), ServicesSearch)
        Dim pick = Sub(l As ListView, i As Integer) Ui.Run(Sub()
                                                               l.SelectedItems.Clear() : l.Items(i).Selected = True
                                                           End Sub)
        Ui.Run(Sub() s.SearchTextBox.Text = "επιδομα")
        Assert.Equal(3, Ui.Run(Function() s.SearchListView.Items.Count))
        For i = 0 To 1
            pick(s.SearchListView, i) : Ui.Run(Sub() s.FavoritesMenu_AddToolStripButton.PerformClick())
        Next
        Dim first = FavoritesList(0), second = FavoritesList(1)
        pick(s.FavoritesListView, 1) : Ui.Run(Sub() s.FavoritesMenu_UpToolStripButton.PerformClick())
        Assert.Equal({second, first}, FavoritesList)
        pick(s.FavoritesListView, 0) : Ui.Run(Sub() s.FavoritesMenu_DownToolStripButton.PerformClick())
        Assert.Equal({first, second}, FavoritesList)
        pick(s.FavoritesListView, 0)
        Dim deleting = Start(Sub() s.FavoritesMenu_DeleteToolStripButton.PerformClick())
        Assert.True(Ui.Answer("Θέλετε να διαγράψετε", DialogResult.Yes))
        Finished(deleting)
        Assert.Equal({second}, Ui.Run(Function() FavoritesList.ToArray()))
        Assert.Equal(second, File.ReadAllLines(StartTests.AppDir & "settings.dat")(8))
        Assert.Equal(1, Ui.Run(Function() F.MainWindow.UsersActions_FavoritesToolStripMenuItem.DropDownItems.Count))
        pick(s.FavoritesListView, 0) ' the last favourite deleted is saved too
        deleting = Start(Sub() s.FavoritesMenu_DeleteToolStripButton.PerformClick())
        Assert.True(Ui.Answer("Θέλετε να διαγράψετε", DialogResult.Yes))
        Finished(deleting)
        Assert.Equal("", File.ReadAllLines(StartTests.AppDir & "settings.dat")(8))
        Assert.Equal(0, Ui.Run(Function() F.MainWindow.UsersActions_FavoritesToolStripMenuItem.DropDownItems.Count))
        pick(s.SearchListView, 0) : Ui.Post(Sub() CallHidden(s, "SearchListView_DoubleClick", s.SearchListView, EventArgs.Empty))
        Dim cc = Opened(search)
        Assert.Equal(GetServiceName("Taxisnet_MyThermansi"), Ui.Run(Function() cc.InfoListView.Items(1).Text))
        Assert.False(Ui.Run(Function() s.Visible))
    End Sub

    ''' <summary>E7/E8: the client list's Taxisnet messages button and the checks list's debts button open their
    ''' Taxisnet service for the selected client.</summary>
    <Fact>
    Public Sub ClientAndChecksListsOpenTaxisnetServices()
        Dim w = Ui.Run(Function() F.MainWindow)
        Dim cc = Opened(Start(Sub()
                    w.FillUsersList("", True) : w.MainUsersListView.Handle.ToString() : w.UsersMessagesListView.Handle.ToString()
                    w.MainUsersListView.Items.Cast(Of ListViewItem).First(Function(i) i.Text = A.Index).Selected = True
                    ActiveUserInfo = A
                    w.UserActions_TaxisnetMessagesToolStripButton.PerformClick()
                End Sub))
        Assert.Equal(GetServiceName("Taxisnet_Messages"), Ui.Run(Function() cc.InfoListView.Items(1).Text))
        cc = Opened(Start(Sub()
                    w.AddEntryToUsersMessagesListview(A.AFM)
                    w.UsersMessagesListView.Items.Cast(Of ListViewItem).First(Function(i) i.Text = A.Index).Selected = True
                    w.UserMessages_DebtsToolStripButton.PerformClick()
                End Sub))
        Assert.Equal(GetServiceName("Taxisnet_Prospopoiimeni"), Ui.Run(Function() cc.InfoListView.Items(1).Text))
        Ui.Run(Sub()
                   w.UsersMessagesListView.Items.Cast(Of ListViewItem).First(Function(i) i.Text = A.Index).Remove()
                   UsersInfo.Remove(A) : UsersInfo.Remove(B)
                   w.FillUsersList(w.UserActions_SearchToolStripTextBox.Text, w.UserActions_ShowAllToolStripButton.Checked)
               End Sub)
    End Sub

    ''' <summary>D24: the card's go-to-service button opens the service for the card's client.</summary>
    <Fact>
    Public Sub CardButtonOpensItsService()
        Ui.Post(Sub()
                    F.UserEdit.ReadUserInfo(CInt(A.Index))
                    F.UserEdit.ShowDialog()
                End Sub)
        Dim card = CType(Ui.WaitForm(Function(x) TypeOf x Is UserEdit), UserEdit)
        Dim cc = Opened(Start(Sub() card.UserEpidomaKEAGotoOPEKAToolStripButton.PerformClick()))
        Assert.Equal(GetServiceName("OPEKA_KEA"), Ui.Run(Function() cc.InfoListView.Items(1).Text))
        Ui.Run(Sub() cc.Close())
        Ui.Run(Sub() card.DialogResult = DialogResult.Cancel)
    End Sub

    ''' <summary>ExecuteCommand on a bar for client A, without opening its page.</summary>
    Private Function Bar() As MTF5_CommandCenter
        Return Ui.Run(Function()
                          Dim cc As New MTF5_CommandCenter
                          GetType(MTF5_CommandCenter).GetField("CommandCenterActiveUser", Hidden).SetValue(cc, A)
                          Return cc
                      End Function)
    End Function

    ''' <summary>field: types the client's value, presskey: TAB and a named key ({BACKSPACE}), selectchoice: the
    ''' choice at the client's value; an unknown kind and a selectchoice without choices are passed over.</summary>
    <Fact>
    Public Sub ExecuteCommandTypesFieldsKeysAndChoices()
        Dim cc = Bar(), typed = TypingPad()
        Ui.Run(Sub() CallHidden(cc, "ExecuteCommand", "field:AFM|presskey:BACKSPACE|presskey:TAB|nokind:AFM|selectchoice:gender|selectchoice:gender>M#F"))
        Assert.Equal("12345678" & vbTab & "F", typed())
        Ui.Run(Sub() cc.Dispose())
    End Sub

    ''' <summary>waitingmessage: shows its text; link: goes to the system's opener.</summary>
    <Fact>
    Public Sub ExecuteCommandShowsMessagesAndOpensLinks()
        Dim cc = Bar()
        Ui.Post(Sub() CallHidden(cc, "ExecuteCommand", "waitingmessage:Περιμένετε τη σελίδα|link:https://www.aade.gr/a:b"))
        Assert.True(Ui.Answer("Περιμένετε τη σελίδα", DialogResult.OK))
        Assert.NotNull(Ui.Opened("https://www.aade.gr/a:b"))
        Ui.Run(Sub() cc.Dispose())
    End Sub

    ''' <summary>choosefromlist_car: the first run picks the client's car (SelectFromList) and stops; the next run
    ''' goes on to type the car's plate.</summary>
    <Fact>
    Public Sub ExecuteCommandPicksCarThenGoesOn()
        Ui.Run(Sub() CarsInfo.Add(New DataCars With {.AFMOwner = A.AFM, .Plate = "IKA1234", .Active = True}))
        Dim cc = Bar()
        Dim picking = Start(Sub() CallHidden(cc, "ExecuteCommand", "choosefromlist_car:|field:Car_Plate"))
        Choose(Function(p) p.CarsListView, CStr(CarsInfo.Count - 1))
        Assert.True(Ui.Answer("Πατήστε ξανά", DialogResult.OK))
        Finished(picking)
        Dim typed = TypingPad()
        Ui.Run(Sub() CallHidden(cc, "ExecuteCommand", "choosefromlist_car:|field:Car_Plate"))
        Assert.Equal("IKA1234", typed())
        Ui.Run(Sub() cc.Dispose())
    End Sub
End Class
