Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>The card's spouse, children, cars and paste readers (C7, C9-C11), client import/export and data sheets
''' (B8-B11), the tools (G1-G3) and the admin tools (K1, K2, K6, K7, K9, K10), each from its menu or button. Every test
''' starts from a new client file with clients A (index 0) and B (index 1), under Greek regional settings (the code
''' reads dd/MM/yyyy with IsDate/CDate); the module's fields and the files next to the program are put back after it.</summary>
Public Class ToolsTests
    Inherits ProgramTest
    Implements IDisposable
    Private Shared ReadOnly AppDir As String = RealDirectoryPath()
    Private ReadOnly Files As String() = {"mtf4.dat", "settings.dat", "services_new.dat"}
    Private ReadOnly Saved As Object(), SavedFiles As Byte()(), Culture As Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
    Private ReadOnly A, B As DataUsers

    Private Shared ReadOnly Property F As MyTaxFriend5.My.MyProject.MyForms
        Get
            Return MyTaxFriend5.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        SavedFiles = Files.Select(Function(n) If(File.Exists(AppDir & n), File.ReadAllBytes(AppDir & n), Nothing)).ToArray()
        Saved = SaveModule()
        ClientFileTests.NewClientFile()
        A = ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        B = ClientFileTests.NewClient("099887768", "ΝΙΚΟΛΑΟΥ")
        B.AMKA = "01017512342" : B.Onoma = "ΜΑΡΙΑ"
        ActiveUserInfo = A
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("el-GR") ' it goes with each call to the UI thread
    End Sub

    Private Sub Restore() Implements IDisposable.Dispose
        Ui.CloseDialogs()
        Ui.Run(Sub()
                   For Each x In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible AndAlso Not TypeOf o Is MainWindow).ToList()
                       For Each h In Ui.Controls(x).OfType(Of ToolStrip).SelectMany(Function(t) t.Items.OfType(Of ToolStripControlHost)).ToList()
                           h.Dispose() ' Mono leaves these to the finalizer, whose layout then fails
                       Next
                       x.Close()
                   Next
               End Sub)
        GC.Collect() : GC.WaitForPendingFinalizers() ' finalize what this test dropped while the UI thread is idle
        Thread.CurrentThread.CurrentCulture = Culture
        PutBackModule(Saved)
        For i = 0 To Files.Length - 1
            If SavedFiles(i) Is Nothing Then File.Delete(AppDir & Files(i)) Else File.WriteAllBytes(AppDir & Files(i), SavedFiles(i))
        Next
    End Sub

    ''' <summary>Clicks a button or menu item on the UI thread without waiting (it may open a dialog).</summary>
    Private Shared Sub Click(item As Func(Of Object))
        SpinWait.SpinUntil(Function() Ui.Run(Function() CBool(item().Enabled)), 5000) ' a dialog just closed may still hold its owner
        Ui.Post(Sub() item().PerformClick())
    End Sub

    ''' <summary>Waits for the program's dialog T, lets fill set it and press its button, answers what it asks, and
    ''' waits until its modal loop has ended (a click run inside that loop would be lost).</summary>
    Private Shared Function Fill(Of T As Form)(act As Action(Of T), Optional answers As Action = Nothing) As T
        Dim d = CType(Ui.WaitForm(Function(x) TypeOf x Is T), T)
        Assert.NotNull(d)
        Ui.Post(Sub() act(d))
        If answers IsNot Nothing Then answers()
        SpinWait.SpinUntil(Function() Ui.Run(Function() Not d.Visible AndAlso Not d.Modal), 10000)
        Return d
    End Function

    ''' <summary>Ui.Answer, then waits until the box's modal loop has ended.</summary>
    Private Shared Function Reply(part As String, result As DialogResult, Optional input As String = Nothing, Optional seconds As Integer = 20) As Boolean
        Return Ui.Answer(part, result, input, seconds) AndAlso SpinWait.SpinUntil(Function() Ui.Run(Function() Not Application.OpenForms.Cast(Of Form).Any(
            Function(f) f.Modal AndAlso f.DialogResult <> DialogResult.None AndAlso f.GetType().Assembly IsNot GetType(UserEdit).Assembly)), 10000)
    End Function

    ''' <summary>Chooses the row whose first column is key in the picker (SelectFromList) and presses OK.</summary>
    Private Shared Sub Pick(key As String)
        Fill(Of SelectFromList)(Sub(p)
                                    CType(p.SelectTabControl.SelectedTab.Controls(0), ListView).Items.Cast(Of ListViewItem).First(Function(i) i.Text = key).Selected = True
                                    p.OK.PerformClick()
                                End Sub)
    End Sub

    Private Shared Sub Paste(text As String)
        Fill(Of PasteText)(Sub(p)
                               p.PasteTextTextBox.Text = text
                               p.OK.PerformClick()
                           End Sub)
    End Sub

    Private Shared Sub Extra(set_ As Action(Of UserEdit_Extra))
        Fill(Of UserEdit_Extra)(Sub(x)
                                    set_(x)
                                    x.OK.PerformClick()
                                End Sub)
    End Sub

    ''' <summary>Shows the list's tab, as a user would, and selects the row whose column holds key.</summary>
    Private Shared Sub SelectRow(list As ListView, key As String, Optional column As Integer = 0)
        Ui.Run(Sub()
                   Dim c As Control = list
                   Do Until c Is Nothing
                       If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
                       c = c.Parent
                   Loop
                   list.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(column).Text = key).Selected = True
               End Sub)
    End Sub

    ''' <summary>The main window's client list (not on screen) with the clients of these AFMs selected.</summary>
    Private Shared Function Selected(ParamArray afms As String()) As MainWindow
        If IndexOfFields.Count = 0 Then FillIndexOfFields()
        Dim main = Ui.Run(Function() F.MainWindow)
        Ui.Run(Sub()
                   main.FillUsersList()
                   Dim h = main.MainUsersListView.Handle ' a selection needs the list's window
                   For Each i As ListViewItem In main.MainUsersListView.Items : i.Selected = afms.Contains(UsersInfo(CInt(i.Text)).AFM) : Next
               End Sub)
        Return main
    End Function

    ''' <summary>Answers Mono's save dialog with a full path, from the home folder (it opens in a Desktop that is not here).</summary>
    Private Shared Sub SaveAs(target As String)
        Dim d = Ui.WaitForm(Function(o) o.Modal AndAlso o.GetType().Name = "DialogForm")
        File.Delete(target)
        Ui.Post(Sub()
                    Dim home = Ui.Controls(d).First(Function(c) c.Text = "Personal")
                    home.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(home, {EventArgs.Empty})
                    Ui.Controls(d).OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(Path.GetExtension(target))).Text = target
                    Ui.Controls(d).OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                End Sub)
    End Sub

    Private Shared Function OpenCard(index As Integer) As UserEdit
        Dim card = Ui.Run(Function() F.UserEdit)
        Ui.Post(Sub()
                    card.ReadUserInfo(index)
                    card.ShowDialog()
                End Sub)
        Assert.NotNull(Ui.WaitForm(Function(x) x Is card))
        Settled(Function() card.Enabled)
        Return card
    End Function

    ''' <summary>Reads f on the UI thread once what was posted before has run.</summary>
    Private Shared Function Settled(Of T)(f As Func(Of T)) As T
        Thread.Sleep(300)
        Return Ui.Run(f)
    End Function

    Private Shared Function Mine(afm As String) As List(Of DataChildren)
        Return Ui.Run(Function() ChildrenInfo.Where(Function(c) c.AFMOwner = afm).ToList())
    End Function

    ''' <summary>C7: the picker links B as A's spouse; with Yes, B's record names A too; OK saves both.</summary>
    <Fact>
    Public Sub SpouseIsLinkedBothWays()
        Dim card = OpenCard(0)
        Click(Function() card.InsertUserToolStripButton)
        Pick("1")
        Assert.True(Reply("επικαιροποιηθούν", DialogResult.Yes))
        Assert.Equal("099887768 ΜΑΡΙΑ", Settled(Function() card.UserAFMSizigouTextBox.Text & " " & card.UserOnomaSizigouTextBox.Text))
        Assert.Equal("123456783 ΠΑΠΑΔΟΠΟΥΛΟΣ", B.AFMSoulmate & " " & B.EponimoSoulmate)
        Ui.Post(Sub() card.OK.PerformClick())
        Assert.True(SpinWait.SpinUntil(Function() Not Ui.Run(Function() card.Visible), 20000))
        PassMePlease = "" : ImportAll()
        Assert.Equal({"099887768", "123456783"}, UsersInfo.Select(Function(u) u.AFMSoulmate).ToArray())
    End Sub

    ''' <summary>C9: add a child, add client B as a child and edit it, copy the spouse's children, delete one (also
    ''' from the spouse's list), copy another client's children.</summary>
    <Fact>
    Public Sub ChildrenAreAddedEditedCopiedAndDeleted()
        A.AFMSoulmate = B.AFM
        ChildrenInfo.Add(New DataChildren With {.AFMOwner = B.AFM, .Firstname = "ΕΛΕΝΗ", .AMKA = "01011012345"})
        Dim card = OpenCard(0)
        Click(Function() card.UserChildrenInfo_AddToolStripButton)
        Extra(Sub(x)
                  x.ChildEdit_FirstnameTextBox.Text = "ΝΙΚΟΣ"
                  x.ChildEdit_AMKATextBox.Text = "02021512345"
              End Sub)
        Assert.Equal("ΠΑΠΑΔΟΠΟΥΛΟΣ ΝΙΚΟΣ ΓΕΩΡΓΙΟΣ", Settled(Function() Mine(A.AFM).Select(Function(c) c.Surname & " " & c.Firstname & " " & c.FathersName).Single()))
        Click(Function() card.UserChildrenInfo_InsertToolStripButton)
        Pick("1")
        SelectRow(card.UserChildrenInfoListView, CStr(ChildrenInfo.IndexOf(Mine(A.AFM).Last())))
        Click(Function() card.UserChildrenInfo_EditToolStripButton)
        Extra(Sub(x) x.ChildEdit_SchoolNameTextBox.Text = "1ο ΓΥΜΝΑΣΙΟ")
        Assert.Equal("ΜΑΡΙΑ 1ο ΓΥΜΝΑΣΙΟ", Settled(Function() Mine(A.AFM).Last().Firstname & " " & Mine(A.AFM).Last().SchoolName))

        Click(Function() card.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton)
        Assert.Equal("ΕΛΕΝΗ", Settled(Function() Mine(A.AFM).Last().Firstname))
        SelectRow(card.UserChildrenInfoListView, CStr(ChildrenInfo.IndexOf(Mine(A.AFM).Last())))
        Click(Function() card.UserChildrenInfo_DeleteToolStripButton)
        Assert.True(Reply("διαγράψετε την επιλεγμένη", DialogResult.Yes))
        Assert.True(Reply("και από τη λίστα", DialogResult.Yes))
        Assert.Empty(Settled(Function() ChildrenInfo.Where(Function(c) c.AMKA = "01011012345").ToList()))

        ChildrenInfo.Add(New DataChildren With {.AFMOwner = B.AFM, .Firstname = "ΕΛΕΝΗ", .AMKA = "01011012345"})
        Click(Function() card.UserChildrenInfo_InsertChildrenofOtherToolStripButton)
        Pick("1")
        Assert.Equal({"02021512345", "01017512342", "01011012345"}, Settled(Function() Mine(A.AFM).Select(Function(c) c.AMKA).ToArray()))
        Assert.Equal(3, Ui.Run(Function() card.UserChildrenInfoListView.Items.Count))
    End Sub

    ''' <summary>C10: add cars (a plate already there is refused), edit one, mark it as the spouse's, delete the other.</summary>
    <Fact>
    Public Sub CarsAreAddedEditedGivenToSpouseAndDeleted()
        A.AFMSoulmate = B.AFM
        Dim card = OpenCard(0)
        For Each plate In {"ΝΑΒ1234", "ΝΑΒ1234", "ΙΚΧ9876"}
            Click(Function() card.UserCarInfo_AddToolStripButton)
            Extra(Sub(x) x.CarEdit_PlateTextBox.Text = plate)
            Reply("υπάρχει ήδη", DialogResult.OK, seconds:=1)
        Next
        Assert.Equal({"ΝΑΒ1234", "ΙΚΧ9876"}, Settled(Function() CarsInfo.Where(Function(c) c.AFMOwner = A.AFM).Select(Function(c) c.Plate).ToArray()))
        SelectRow(card.UserCarsInfoListView, "0")
        Click(Function() card.UserCarInfo_EditToolStripButton)
        Extra(Sub(x)
                  x.CarEdit_ColorTextBox.Text = "ΛΕΥΚΟ"
                  x.CarEdit_ActiveCheckBox.Checked = False
              End Sub)
        Assert.Equal("ΛΕΥΚΟ False", Settled(Function() CarsInfo(0).CarColor & " " & CarsInfo(0).Active))
        SelectRow(card.UserCarsInfoListView, "0")
        Click(Function() card.UserCarInfo_SendToSoulmateToolStripButton)
        Assert.True(Reply("ιδιοκτησία του/της συζύγου", DialogResult.Yes))
        Assert.Equal(B.AFM, Settled(Function() CarsInfo(0).AFMOwner))
        SelectRow(card.UserCarsInfoListView, "1")
        Click(Function() card.UserCarInfo_DeleteToolStripButton)
        Assert.True(Reply("εγγραφή οχήματος", DialogResult.Yes))
        Assert.Equal("ΝΑΒ1234", Settled(Function() CarsInfo.Single().Plate))
        Assert.Equal(0, Ui.Run(Function() card.UserCarsInfoListView.Items.Count))
    End Sub

    ''' <summary>C11: text pasted from the rental, KAD, DYPA card, residence permit and A21 child pages fills the card;
    ''' a second A21 paste for the same AMKA merges into that child and keeps what it does not give.</summary>
    <Fact>
    Public Sub PastedTextFillsTheCard()
        Dim card = OpenCard(0)
        Dim r = Enumerable.Repeat("-", 40).ToArray() ' the rental page: values at fixed cells after their labels
        r(0) = "ΜΙΣΘΩΤΗΡΙΟ ΑΡ. 4455667" : r(1) = "Έως" : r(5) = "31/12/2027" : r(6) = "ΙΔΙΟΤΗΤΑ ΔΗΛΟΥΝΤΟΣ" : r(8) = "099887768"
        r(9) = "Οδός" : r(14) = "Αγίου Δημητρίου" : r(15) = "12" : r(16) = "54630" : r(24) = "Θεσσαλονίκη" : r(35) = "85"
        r(36) = "Αριθμός Παροχής ΔΕΗ" : r(39) = "123456789" & vbCr & "01"
        Ui.Run(Sub() card.UserIsRentalCheckBox.Checked = True)
        Dim a21 = Function(cells As String) String.Join(vbCrLf, cells.Split("|"c).Select(Function(c) c.Replace("=", vbTab)))
        For Each [step] In {({"RentalGetFromText", String.Join(vbTab, r)}), ({"UserWorkSelf_KADInsertText", String.Join(vbCrLf, {"47111000", "", "ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ", "", "ΚΥΡΙΑ", "", "01/01/2020"})}),
                           ({"UnemployedReadFromDYPALine", String.Join(vbTab, {"Κάρτα ανεργίας", "01/02/2026", "31/07/2026", "12345678"})}),
                           ({"ResidencePermitGetfromText", "Νόμιμος διαμένων Αρ. 998877 Λήξη:15/06/2028"}),
                           ({"UserChildrenInfo_GetInfoFromA21view", a21("ΑΜΚΑ=01011012345|Επώνυμο=ΑΠ|Επώνυμο (Λατινικά)=NIKOLAOU|Όνομα=ΕΛΕΝΗ|Ημ. Γέννησης=01/01/2010|Κωδικός Σχολείου / Σχολής=1234|Σχολείο / Σχολή=ΓΥΜΝΑΣΙΟ")}),
                           ({"UserChildrenInfo_GetInfoFromA21view", a21("ΑΜΚΑ=01011012345|Αριθμός Μαθητή=55")})}
            Click(Function() GetType(UserEdit).GetProperty([step](0) & "ToolStripButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(card))
            Paste([step](1))
        Next
        Dim day = Function(p As DateTimePicker) p.Value.ToString("dd/MM/yyyy")
        Assert.Equal({"4455667 31/12/2027 099887768", "ΑΓΊΟΥ ΔΗΜΗΤΡΊΟΥ 12 54630 ΘΕΣΣΑΛΟΝΊΚΗ 85 123456789", "47111000 ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ ΚΥΡΙΑ 01/01/2020",
                      "12345678 01/02/2026 31/07/2026", "998877 15/06/2028"}, Settled(Function() New String() {
            String.Join(" ", card.UserRentalInfo_ContractNumberTextBox.Text, day(card.UserRentalInfo_ContractExpireDateDateTimePicker), card.UserRentalInfo_OwnerAFMTextBox.Text),
            String.Join(" ", card.UserKatoikiaOdosTextBox.Text, card.UserKatoikiaArithmosTextBox.Text, card.UserKatoikiaTKTextBox.Text, card.UserKatoikiaPerioxiTextBox.Text, card.UserHomeSizeNumericUpDown.Value, card.UserElectricityNumberTextBox.Text),
            String.Join(" ", card.UserWorkSelf_KADListView.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text)),
            String.Join(" ", card.UserUnemployedOAEDCardTextBox.Text, day(card.UserUnemployedOAEDCardStartDateTimePicker), day(card.UserUnemployedOAEDCardEndDateTimePicker)),
            String.Join(" ", card.UserForeigner_ResidencePermitNumberTextBox.Text, day(card.UserForeigner_ResidencePermitEndDateDateTimePicker))}))
        Dim child = Mine(A.AFM).Single()
        Assert.Equal("NIKOLAOU ΕΛΕΝΗ 01/01/2010 1234-ΓΥΜΝΑΣΙΟ 55", String.Join(" ", child.Surname, child.Firstname, child.BirthDate.ToString("dd/MM/yyyy"), child.SchoolName, child.SchoolID))
    End Sub

    ''' <summary>C11: text of another shape is refused with the program's message and leaves the card as it was.</summary>
    <Theory>
    <InlineData("UnemployedReadFromDYPALine", "12345678" & vbTab & "01/02/2026", "Άγνωστος μορφότυπος")>
    <InlineData("ResidencePermitGetfromText", "Άδεια Αρ. 998877 Λήξη:15/06/2028", "Άγνωστος μορφότυπος")>
    <InlineData("UserChildrenInfo_GetInfoFromA21view", "Όνομα" & vbTab & "ΕΛΕΝΗ", "Δεν αναγνωρίστηκε ΑΜΚΑ")>
    Public Sub PastedTextOfAnotherShapeIsRefused(button As String, text As String, message As String)
        Dim card = OpenCard(0)
        Click(Function() GetType(UserEdit).GetProperty(button & "ToolStripButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(card))
        Paste(text)
        Assert.True(Reply(message, DialogResult.OK))
        Assert.Equal("", Settled(Function() card.UserUnemployedOAEDCardTextBox.Text & card.UserForeigner_ResidencePermitNumberTextBox.Text))
        Assert.Empty(ChildrenInfo)
    End Sub

    ''' <summary>B8: a file with a line without ';' is refused at step 1; a good file's columns are mapped at step 2;
    ''' step 3 backs up the client file, adds the new client, merges the known one and saves (a Cancel at the known one
    ''' first adds nothing). The new client's card opens.</summary>
    <Fact>
    Public Sub ClientsAreImportedFromCsv()
        Dim csv = Path.Combine(Path.GetTempPath(), "clients.csv"), kinds = {"ΑΦΜ", "Επώνυμο", "Όνομα", "Ημερομηνία γέννησης"}
        File.WriteAllLines(csv, {"090000045;ΔΗΜΟΥ;ΚΩΣΤΑΣ;05/06/1970", "no semicolon"})
        Click(Function() F.MainWindow.Tools_InsertClientsToolStripMenuItem)
        Dim w = CType(Ui.WaitForm(Function(x) TypeOf x Is InsertClientsWizard), InsertClientsWizard)
        Ui.Post(Sub()
                    w.CSVFileTextBox.Text = csv
                    w.NextButton.PerformClick()
                End Sub)
        Assert.True(Reply("Λανθασμένη μορφή αρχείου", DialogResult.OK))
        File.WriteAllLines(csv, {"090000045;ΔΗΜΟΥ;ΚΩΣΤΑΣ;05/06/1970", "123456783;ΠΑΠΑΔΟΠΟΥΛΟΣ;ΓΙΩΡΓΟΣ;"})
        Ui.Run(Sub() w.NextButton.PerformClick())
        Ui.Post(Sub()
                    For i = 0 To kinds.Length - 1
                        w.ClientsColumnsStringComboBox.SelectedIndex = i
                        w.ClientsColumnsValueComboBox.SelectedItem = kinds(i)
                        w.ClientsColumnsOrderButton.PerformClick()
                    Next
                    w.AutomaticExistingClientCheckBox.Checked = False
                    w.NextButton.PerformClick()
                End Sub)
        ' Cancel at the known client (the second row) leaves the new client of the first row out of the list
        Assert.True(Reply("υπάρχει ήδη", DialogResult.Cancel))
        Assert.True(SpinWait.SpinUntil(Function() Ui.Run(Function() GetUserIndexsbyAFM("090000045")) = -1, 5000))
        For Each bak In Directory.GetFiles(AppDir, "mtf4_*.bak") : File.Delete(bak) : Next
        Ui.Post(Sub()
                    w.AutomaticExistingClientCheckBox.Checked = True
                    w.NextButton.PerformClick()
                End Sub)
        Assert.True(SpinWait.SpinUntil(Function() Ui.Run(Function() w.ResultsLabel.Text).Contains("Έγινε εισαγωγή 2 φορολογουμένων με 4 πεδία"), 10000))
        Fill(Of InsertClientsWizard)(Sub(x) x.NextButton.PerformClick())
        For Each bak In Directory.GetFiles(AppDir, "mtf4_*.bak") : File.Delete(bak) : Next
        File.Delete(csv)
        PassMePlease = "" : ImportAll()
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ ΓΙΩΡΓΟΣ 15038012348", "ΝΙΚΟΛΑΟΥ ΜΑΡΙΑ 01017512342", "ΔΗΜΟΥ ΚΩΣΤΑΣ "}, UsersInfo.Select(Function(u) u.FullName & " " & u.AMKA).ToArray())
        Assert.Equal(#6/5/1970#, UsersInfo(2).HmerominiaGennisis)
        Dim card = OpenCard(2)
        Assert.Equal("090000045", Ui.Run(Function() card.UserAFMTextBox.Text))
    End Sub

    ''' <summary>B9: the selected clients' chosen fields go to a CSV file and to an .xlsx workbook (read back with ClosedXML).
    ''' The program then hands each file to the system's opener.</summary>
    <Fact>
    Public Sub SelectedClientsAreExportedToCsvAndExcel()
        Dim main = Selected("099887768", "123456783"), csv = Path.Combine(Path.GetTempPath(), "export.csv"), xlsx = Path.ChangeExtension(csv, ".xlsx")
        Click(Function() main.Tools_ExportDataToolStripMenuItem)
        Dim x = CType(Ui.WaitForm(Function(o) TypeOf o Is ExportData), ExportData)
        Ui.Run(Sub()
                   For Each i As ListViewItem In x.AllFieldsListView.Items : i.Selected = {"AFM", "Eponimo"}.Contains(i.SubItems(1).Text) : Next
                   x.AllFields_MoveToolStripButton.PerformClick()
                   ' both fields selected: moving the block up or down keeps their order
                   For Each i As ListViewItem In x.ExportFieldsListView.Items : i.Selected = True : Next
                   x.ExportFields_MoveUpToolStripButton.PerformClick()
               End Sub)
        Assert.Equal("ΑΦΜ", Ui.Run(Function() x.ExportFieldsListView.Items(0).Text))
        Ui.Run(Sub() x.ExportFields_MoveDownToolStripButton.PerformClick())
        For Each target In {csv, xlsx}
            Click(Function() If(target = csv, x.DoExport_CSVToolStripButton, x.DoExport_XSLXToolStripButton))
            SaveAs(target)
            Assert.True(Reply("Εξαγωγή δεδομένων ολοκληρώθηκε", DialogResult.OK))
            Assert.Equal(target, Ui.Opened(target))
        Next
        Assert.Equal({"""ΑΦΜ"",""Επώνυμο""", """099887768"",""ΝΙΚΟΛΑΟΥ""", """123456783"",""ΠΑΠΑΔΟΠΟΥΛΟΣ"""}, File.ReadAllLines(csv))
        Using book As New ClosedXML.Excel.XLWorkbook(xlsx)
            Assert.Equal("ΑΦΜ Επώνυμο 099887768 ΝΙΚΟΛΑΟΥ", String.Join(" ", {"A1", "B1", "A2", "B2"}.Select(Function(c) book.Worksheet(1).Cell(c).GetString()))) ' the AFM kept as text
        End Using
        File.Delete(csv) : File.Delete(xlsx)
    End Sub

    ''' <summary>B10/B11: a template with a field placeholder is saved under clientforms\; printing it from the list's menu
    ''' for the selected client writes tmp.rtf with the placeholder filled and hands it to the system's opener.</summary>
    <Fact>
    Public Sub DataSheetTemplateIsFilledForTheSelectedClient()
        Dim main = Selected("099887768"), template = AppDir & "clientforms/Καρτέλα ΤΕΣΤ.rtf"
        Click(Function() main.Documents_FormClientPrintToolStripMenuItem)
        Dim p = CType(Ui.WaitForm(Function(o) TypeOf o Is PrintClientForm), PrintClientForm)
        Ui.Run(Sub()
                   p.FormTextRichTextBox.Text = "AFM: " ' Latin: Mono's RTF writer drops Greek letters
                   p.FormTextRichTextBox.SelectionStart = 5
                   p.FormInsertFieldToolStripComboBox.Text = "ΑΦΜ"
                   p.FormInsertFieldToolStripButton.PerformClick()
               End Sub)
        Click(Function() p.SaveToolStripButton)
        Assert.True(Reply("τίτλο της φόρμας", DialogResult.OK, "Καρτέλα ΤΕΣΤ"))
        Assert.True(SpinWait.SpinUntil(Function() File.Exists(template), 5000))
        Ui.Run(Sub() p.Close())
        Ui.Run(Sub() main.GetType().GetMethod("UsersContextMenuStrip_Opening", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {main.UsersContextMenuStrip, New ComponentModel.CancelEventArgs()}))
        Click(Function() main.UserActions_ClientFormsToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Καρτέλα ΤΕΣΤ"))
        Assert.NotNull(Ui.Opened("/tmp.rtf"))
        Assert.Contains("AFM: 099887768", Settled(Function() File.ReadAllText(AppDir & "tmp.rtf")))
        Assert.Contains("AFM: [AFM]", File.ReadAllText(template))
        File.Delete(template) : File.Delete(AppDir & "tmp.rtf")
    End Sub

    ''' <summary>G1: the check tool tells a good AFM, AMKA and IBAN from one with a wrong check digit.</summary>
    <Fact>
    Public Sub CheckToolJudgesAfmAmkaAndIban()
        Click(Function() F.MainWindow.Tools_CheckNumberToolStripMenuItem)
        Dim c = CType(Ui.WaitForm(Function(o) TypeOf o Is CheckAFMCorrect), CheckAFMCorrect)
        Dim said = Ui.Run(Function() {({"123456783", "123456784"}, c.CheckAFMRadioButton), ({"15038012348", "15038012349"}, c.CheckAMKARadioButton),
                                      ({"GR1601101250000000012300695", "GR1601101250000000012300696"}, c.CheckIBANRadioButton)}.SelectMany(
            Function(k)
                k.Item2.Checked = True
                Return k.Item1.Select(Function(n)
                                          c.AFMTextBox.Text = n
                                          c.Button1.PerformClick()
                                          Return c.AFMResultLabel.Text
                                      End Function).ToList()
            End Function).ToArray())
        Assert.Equal({"Ο ΑΦΜ είναι έγκυρος", "Ο ΑΦΜ δεν είναι έγκυρος", "Ο ΑΜΚΑ είναι έγκυρος", "Ο ΑΜΚΑ δεν είναι έγκυρος", "Ο IBAN είναι έγκυρος", "Ο IBAN δεν είναι σωστός"}, said)
    End Sub

    ''' <summary>G2: keyed digits and Enter turn a net amount into gross and VAT at 24%, and a gross amount back into net.</summary>
    <Fact>
    Public Sub CalculatorTurnsNetIntoGrossAndBack()
        Click(Function() F.MainWindow.Tools_DetaxToolStripMenuItem)
        Dim c = CType(Ui.WaitForm(Function(o) TypeOf o Is Apoforologisi), Apoforologisi)
        Dim type = Function(box As String, keys As Keys(), shown As Func(Of String))
                       Return Ui.Run(Function()
                                         For Each k In keys
                                             GetType(Apoforologisi).GetMethod(box & "_KeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {c, New KeyEventArgs(k)})
                                         Next
                                         Return shown()
                                     End Function)
                   End Function
        Assert.Equal("124,00 24,00", type("KatharoPosoText", {Keys.D1, Keys.D0, Keys.D0, Keys.Enter}, Function() c.PliroteoPosoText.Text & " " & c.FPAPosoTextBox.Text))
        Assert.Equal("50,00 12,00", type("PliroteoPosoText", {Keys.Back, Keys.NumPad6, Keys.D2, Keys.Enter}, Function() c.KatharoPosoText.Text & " " & c.FPAPosoTextBox.Text))
    End Sub

    ''' <summary>G3: an invoice is added (client from the picker, company from energy.txt, attachment copied into
    ''' HeatInvoices\), copied, edited, marked done and not done, found by name and deleted; each change is saved.</summary>
    <Fact>
    Public Sub HeatInvoicesAreKept()
        Dim scan = Path.Combine(Path.GetTempPath(), "invoice.pdf")
        File.WriteAllText(scan, "%PDF-1.4")
        Click(Function() F.MainWindow.Tools_UserHeatInvoicesToolStripMenuItem)
        Dim h = CType(Ui.WaitForm(Function(o) TypeOf o Is HeatInvoices), HeatInvoices)
        Dim edit = Sub(button As ToolStripItem, row As String, change As Action(Of HeatInvoices_Edit), answers As Action)
                       If row IsNot Nothing Then SelectRow(h.HeatInvoicesListView, row, 10)
                       Click(Function() button)
                       Fill(Of HeatInvoices_Edit)(Sub(x)
                                                      x.HeatInvoiceInfo_InvoiceDateDateTimePicker.Value = #11/2/2025#
                                                      change(x)
                                                      x.OK.PerformClick()
                                                  End Sub, answers)
                   End Sub
        edit(h.HeatInvoices_AddToolStripButton, Nothing, Sub(x)
                                                            x.HeatInvoiceGeneral_ClientNameButton.PerformClick()
                                                            x.CompaniesListView.Items(0).Selected = True
                                                            x.HeatInvoiceInfo_InvoiceNumberTextBox.Text = "Α-17"
                                                            x.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = 250.5D
                                                            x.HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = scan
                                                            x.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.PerformClick()
                                                        End Sub, Sub()
                                                                     Pick("1")
                                                                     Assert.True(Reply("διαγραφεί το αρχικό", DialogResult.No))
                                                                     Assert.True(Reply("ολοκληρώθηκε", DialogResult.OK))
                                                                 End Sub)
        Dim first = Settled(Function() HeatInvoicesInfo.Single()), copied = AppDir & "HeatInvoices/" & first.Year & "_Α-17.pdf"
        Assert.Equal({B.AFM, "999000031", "<@>" & first.Year & "_Α-17.pdf"}, {first.ClientAFM, first.InvoiceAFM, first.AttachmentFile})
        Assert.True(File.Exists(copied) AndAlso File.Exists(scan))
        edit(h.HeatInvoices_CopyNewToolStripButton, "0", Sub(x)
                                                            x.HeatInvoiceInfo_InvoiceNumberTextBox.Text &= "18"
                                                            x.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = 100
                                                        End Sub, Nothing)
        edit(h.HeatInvoices_EditToolStripButton, "0", Sub(x) x.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = 300, Nothing)
        Assert.Equal({"Α-17 300", "Α-18 100"}, Settled(Function() HeatInvoicesInfo.Select(Function(i) i.InvoiceNumber & " " & i.InvoiceMoney).ToArray()))
        Dim done = New List(Of Boolean)
        For Each button In {h.HeatInvoices_SetAsDoneToolStripButton, h.HeatInvoices_SetAsNotDoneToolStripButton}
            SelectRow(h.HeatInvoicesListView, "1", 10)
            Ui.Run(Sub() button.PerformClick())
            done.Add(HeatInvoicesInfo(1).IsDone)
        Next
        Assert.Equal({True, False}, done)
        Assert.Equal(2, Ui.Run(Function()
                                   h.HeatInvoices_SearchNameToolStripComboBox.Text = "νικολα"
                                   h.HeatInvoices_SearchToolStripButton.PerformClick()
                                   Return h.HeatInvoicesListView.Items.Count
                               End Function))
        SelectRow(h.HeatInvoicesListView, "0", 10)
        Click(Function() h.HeatInvoices_DeleteToolStripButton)
        Assert.True(Reply("διαγράψετε τις επιλεγμένες", DialogResult.Yes))
        Assert.Equal(1, Settled(Function() h.HeatInvoicesListView.Items.Count))
        PassMePlease = "" : ImportAll()
        Assert.Equal("Α-18 False", HeatInvoicesInfo.Single().InvoiceNumber & " " & HeatInvoicesInfo.Single().IsDone)
        File.Delete(copied) : File.Delete(scan)
    End Sub

    ''' <summary>K1: a copied service with a new tag and title is appended and saved to services_new.dat, and the main
    ''' window's Services menu is rebuilt with it; the change log opens in notepad.exe (its stand-in hands it to the opener).</summary>
    <Fact>
    Public Sub ServicesListIsEditedAndMenuRebuilt()
        Dim main = Ui.Run(Function() F.MainWindow)
        Click(Function() main.AdminTools_ServicesToolStripMenuItem)
        Dim s = CType(Ui.WaitForm(Function(o) TypeOf o Is Admin_ServicesEdit), Admin_ServicesEdit)
        Dim count = Ui.Run(Function()
                               s.ServicesListView.Items(0).Selected = True
                               s.Services_CopyToolStripButton.PerformClick()
                               s.ServicesDetailsDataGridView.Rows(2).Cells(1).Value = "Test_Tools"
                               s.ServicesDetailsDataGridView.Rows(4).Cells(1).Value = "Δοκιμαστική υπηρεσία"
                               Return s.ServicesListView.Items.Count
                           End Function)
        Click(Function() s.ServiceDetails_OKToolStripButton)
        Assert.True(Reply("Σε ποια σειρά", DialogResult.OK, "0"))
        Assert.Equal(count + 1, Settled(Function() s.ServicesListView.Items.Count))
        Ui.Run(Sub() s.SaveToolStripButton.PerformClick())
        Assert.Contains("Tag=""Test_Tools""", File.ReadAllText(AppDir & "services_new.dat"))
        Assert.Contains("Δοκιμαστική υπηρεσία", Ui.Run(Function() main.Main_ServicesToolStripDropDownButton.DropDownItems.OfType(Of ToolStripMenuItem).
            First(Function(g) g.Text = s.ServicesListView.Items(0).Text).DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToList()))
        Ui.Post(Sub() s.Services_ShowLogFileToolStripButton.PerformClick())
        Assert.NotNull(Ui.Opened("/services/0.mco"))
        File.WriteAllBytes(AppDir & "services_new.dat", SavedFiles(2))
        Ui.Run(Sub() main.CreateServicesMenu())
    End Sub

    ''' <summary>K2: a step with a field action is written to services\Test_Tools.mco and read back.</summary>
    <Fact>
    Public Sub ServiceStepsAreSavedToMcoFile()
        Click(Function() F.MainWindow.AdminTools_CommandsFilesToolStripMenuItem)
        Dim c = CType(Ui.WaitForm(Function(o) TypeOf o Is AdminCommandsFiles), AdminCommandsFiles)
        Ui.Run(Sub()
                   c.CommandEdit_InfoTextBox.Text = "Γράψτε τον ΑΦΜ"
                   c.CommandEdit_TypeComboBox.SelectedItem = "action"
                   c.CommandActions_TypeComboBox.SelectedItem = "field"
                   c.CommandActions_FieldOrTextComboBox.Text = "AFM"
                   c.CommandActions_OKToolStripButton.PerformClick()
                   c.CommandEdit_OKToolStripButton.PerformClick()
                   c.CommandsEdit_LoginComboBox.SelectedItem = "AADE"
               End Sub)
        Click(Function() c.CommandsEdit_SaveToolStripButton)
        Assert.True(Reply("Γράψτε ένα όνομα υπηρεσίας", DialogResult.OK, "Test_Tools"))
        Assert.True(Reply("αποθηκεύτηκε επιτυχώς", DialogResult.OK))
        Assert.Contains("Test_Tools", Settled(Function() c.FilesListBox.Items.Cast(Of String).ToList()))
        ImportCommandsSet("Test_Tools")
        File.Delete(AppDir & "services/Test_Tools.mco")
        Assert.Equal("AADE Γράψτε τον ΑΦΜ action field:AFM", CommandsSettings_TypeLoginRequired & " " & String.Join(" ", ActiveCommandSet.Select(Function(x) x.CommandDescription & " " & x.CommandType & " " & x.CommandGo)))
    End Sub

    ''' <summary>K6: the services package version typed in is kept and shown in the main window's title.</summary>
    <Fact>
    Public Sub ServicesPackageVersionIsSet()
        Dim main = Ui.Run(Function() F.MainWindow)
        Click(Function() main.AdminTools_SetDatabaseVersionToolStripMenuItem)
        Assert.True(Reply("έκδοσης υπηρεσιών", DialogResult.OK, "7"))
        Assert.Contains("έκδοση υπηρεσιών 5.007", Settled(Function() main.Text))
        Assert.Equal(7, CommandsSettings_PackageVersion)
    End Sub

    ''' <summary>K7: sp.zip holds the services lists, the templates and the step files; explorer.exe (its stand-in)
    ''' then opens the folder that holds it.</summary>
    <Fact>
    Public Sub ServicesPackageIsBuilt()
        File.Delete(AppDir & "sp.zip")
        Click(Function() F.MainWindow.AdminTools_CreateServicesUpdateFileToolStripMenuItem)
        Assert.True(Reply("ολοκληρώθηκε", DialogResult.OK))
        Assert.Equal(AppDir.Replace("\", "/").TrimEnd("/"c), Ui.Opened(AppDir.Replace("\", "/").TrimEnd("/"c)))
        Using zip = IO.Compression.ZipFile.OpenRead(AppDir & "sp.zip")
            Assert.Empty({"services_new.dat", "services.dat", "templates\yd.pdf", "services\0.mco"}.Except(zip.Entries.Select(Function(e) e.FullName)))
        End Using
        File.Delete(AppDir & "sp.zip")
    End Sub

    ''' <summary>K9: text is split at the chosen separator, empty pieces kept.</summary>
    <Fact>
    Public Sub TextIsSplitIntoPieces()
        Click(Function() F.MainWindow.AdminTools_TextInPiecesToolStripMenuItem)
        Dim t = CType(Ui.WaitForm(Function(o) TypeOf o Is Admin_TextInPieces), Admin_TextInPieces)
        Assert.Equal({"1 α", "2 ", "3 β"}, Ui.Run(Function()
                                                   t.SourceTextBox.Text = "α||β"
                                                   t.Sep_VerticalLineRadioButton.Checked = True
                                                   t.OKToolStripButton.PerformClick()
                                                   Return t.TargetListView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text).ToArray()
                                               End Function))
    End Sub

    ''' <summary>K10: the selected client's name, and the transfer string for Admin Tools, go to the clipboard.</summary>
    <Fact>
    Public Sub ClientNameAndTransferStringAreCopied()
        B.MobilePhone = "6900000000"
        Dim main = Selected("099887768")
        Dim copied = Function(item As ToolStripItem)
                         Click(Function() item)
                         Assert.True(Reply("αντιγράφηκε επιτυχώς", DialogResult.OK))
                         Return Settled(Function() Clipboard.GetText())
                     End Function
        Assert.Equal("ΝΙΚΟΛΑΟΥ ΜΑΡΙΑ", copied(main.AdminTools_CopyNameToolStripMenuItem))
        Assert.Equal("ΝΙΚΟΛΑΟΥ|ΜΑΡΙΑ|099887768|01017512342|6900000000|a@example.com|ΑΒ123456", copied(main.AdminTools_TransferMTFAdminToolsToolStripMenuItem))
    End Sub
End Class
