Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>The client card's lists and paste readers (C7, C9-C11), import/export and data sheets (B8-B11),
''' the tools (G1-G3) and the admin tools (K1, K2, K6, K7, K9, K10). Each test starts from a new client file
''' with clients A and B; the module's fields and the files next to the program are put back after it.</summary>
Public Class ToolsTests
    Inherits ProgramTest
    Implements IDisposable
    Private Shared ReadOnly AppDir As String = RealDirectoryPath()
    Private Shared ReadOnly Fields As FieldInfo() = GetType(MyTaxFriendModule).GetFields(BindingFlags.Public Or BindingFlags.Static).Where(Function(x) Not x.IsInitOnly AndAlso Not x.IsLiteral).ToArray()
    Private ReadOnly Files As String() = {"mtf4.dat", "settings.dat", "services_new.dat"}
    Private ReadOnly Saved As Object(), SavedFiles As Byte()()
    Private ReadOnly A, B As DataUsers, Culture As Globalization.CultureInfo

    Private Shared ReadOnly Property F As MyTaxFriend5.My.MyProject.MyForms
        Get
            Return MyTaxFriend5.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        SavedFiles = Files.Select(Function(n) If(File.Exists(AppDir & n), File.ReadAllBytes(AppDir & n), Nothing)).ToArray()
        Saved = Fields.Select(Function(x) If(TypeOf x.GetValue(Nothing) Is IList AndAlso Not x.FieldType.IsArray, New ArrayList(CType(x.GetValue(Nothing), IList)), x.GetValue(Nothing))).ToArray()
        ClientFileTests.NewClientFile()
        A = ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        B = ClientFileTests.NewClient("099887768", "ΝΙΚΟΛΑΟΥ")
        For Each c In {A, B}
            For Each d In GetType(DataUsers).GetFields().Where(Function(x) x.FieldType Is GetType(Date) AndAlso CDate(x.GetValue(c)) = Date.MinValue)
                d.SetValue(c, #1/1/1900#) ' a date left blank on the card
            Next
        Next
        B.AMKA = "01017512342" : B.Onoma = "ΜΑΡΙΑ"
        ActiveUserInfo = A
        ' The office's Windows reads dates as dd/MM/yyyy (IsDate, CDate); the culture goes with each call to the UI thread.
        Culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("el-GR")
    End Sub

    Private Sub Restore() Implements IDisposable.Dispose
        Ui.CloseDialogs()
        Ui.Run(Sub()
                   For Each x In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible AndAlso Not TypeOf o Is MainWindow).ToList()
                       x.Close()
                   Next
               End Sub)
        Thread.CurrentThread.CurrentCulture = Culture
        For i = 0 To Fields.Length - 1
            If TypeOf Saved(i) Is ArrayList Then
                Dim l = CType(Fields(i).GetValue(Nothing), IList) : l.Clear()
                For Each x In CType(Saved(i), ArrayList) : l.Add(x) : Next
            Else
                Fields(i).SetValue(Nothing, Saved(i))
            End If
        Next
        For i = 0 To Files.Length - 1
            If SavedFiles(i) Is Nothing Then File.Delete(AppDir & Files(i)) Else File.WriteAllBytes(AppDir & Files(i), SavedFiles(i))
        Next
    End Sub

    ''' <summary>Clicks a button or menu item on the UI thread without waiting (it may open a dialog).</summary>
    Private Shared Sub Click(item As Func(Of Object))
        SpinWait.SpinUntil(Function() Ui.Run(Function() CBool(item().Enabled)), 5000) ' a dialog just closed may still hold its owner
        Ui.Post(Sub() item().PerformClick())
    End Sub

    ''' <summary>Waits for the picker, chooses the row whose first column is key, and presses OK.</summary>
    Private Shared Sub Pick(key As String)
        Dim p = CType(Ui.WaitForm(Function(x) TypeOf x Is SelectFromList), SelectFromList)
        Assert.NotNull(p)
        Ui.Post(Sub()
                    Dim list = CType(p.SelectTabControl.SelectedTab.Controls(0), ListView)
                    list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = key).Selected = True
                    p.OK.PerformClick()
                End Sub)
        Closed(p)
    End Sub

    ''' <summary>Waits until a dialog has closed (and so the form under it takes clicks again).</summary>
    Private Shared Sub Closed(dialog As Form)
        SpinWait.SpinUntil(Function() Ui.Run(Function() Not dialog.Visible AndAlso Not dialog.Modal), 10000)
    End Sub

    ''' <summary>Waits for the paste window, pastes text and presses OK.</summary>
    Private Shared Sub Paste(text As String)
        Dim p = CType(Ui.WaitForm(Function(x) TypeOf x Is PasteText), PasteText)
        Assert.NotNull(p)
        Ui.Post(Sub()
                    p.PasteTextTextBox.Text = text
                    p.OK.PerformClick()
                End Sub)
        Closed(p)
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

    ''' <summary>Answers the save dialog (Mono's own form) with a full path.</summary>
    Private Shared Sub SaveAs(target As String)
        Dim d = Ui.WaitForm(Function(o) o.Modal AndAlso o.GetType().Name = "DialogForm")
        Assert.NotNull(d)
        File.Delete(target)
        Dim name = Ui.Run(Function() Ui.Controls(d).OfType(Of ComboBox).First(Function(c) c.Text.EndsWith(Path.GetExtension(target))))
        Ui.Post(Sub()
                    Dim home = Ui.Controls(d).First(Function(c) c.Text = "Personal")
                    home.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(home, {EventArgs.Empty})
                    name.Text = target
                    Ui.Controls(d).OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                End Sub)
    End Sub

    ''' <summary>Opens client index's card and waits for it.</summary>
    Private Shared Function OpenCard(index As Integer) As UserEdit
        Dim card = Ui.Run(Function() F.UserEdit)
        Ui.Post(Sub()
                    card.ReadUserInfo(index)
                    card.ShowDialog()
                End Sub)
        Assert.NotNull(Ui.WaitForm(Function(x) x Is card))
        Settled(Function() card.Enabled) ' let the card finish opening
        Return card
    End Function

    ''' <summary>Waits until the UI thread has run everything posted before (a modal dialog, if one opened, stays).</summary>
    Private Shared Function Settled(Of T)(f As Func(Of T)) As T
        Thread.Sleep(300)
        Return Ui.Run(f)
    End Function

    ''' <summary>C7: the picker links client B as A's spouse, and with Yes B's card names A as spouse too.</summary>
    <Fact>
    Public Sub SpouseIsLinkedBothWays()
        Dim card = OpenCard(0)
        Click(Function() card.InsertUserToolStripButton)
        Pick("1")
        Assert.True(Ui.Answer("επικαιροποιηθούν", DialogResult.Yes))
        Assert.Equal("099887768", Settled(Function() card.UserAFMSizigouTextBox.Text))
        Assert.Equal("ΜΑΡΙΑ", Ui.Run(Function() card.UserOnomaSizigouTextBox.Text))
        Assert.Equal("123456783", B.AFMSoulmate)
        Assert.Equal("ΠΑΠΑΔΟΠΟΥΛΟΣ", B.EponimoSoulmate)
        Ui.Post(Sub() card.OK.PerformClick())
        Assert.True(SpinWait.SpinUntil(Function() Not Ui.Run(Function() card.Visible), 20000))
        PassMePlease = "" : ImportAll()
        Assert.Equal("099887768", UsersInfo(0).AFMSoulmate)
        Assert.Equal("123456783", UsersInfo(1).AFMSoulmate)
    End Sub

    ''' <summary>Waits for the child/car editor, lets fill set its fields, and presses OK.</summary>
    Private Shared Sub Extra(fill As Action(Of UserEdit_Extra))
        Dim x = CType(Ui.WaitForm(Function(o) TypeOf o Is UserEdit_Extra), UserEdit_Extra)
        Assert.NotNull(x)
        Ui.Post(Sub()
                    fill(x)
                    x.OK.PerformClick()
                End Sub)
        Closed(x)
    End Sub

    Private Shared Sub SelectRow(list As ListView, key As String, Optional column As Integer = 0)
        Ui.Run(Sub()
                   Dim c As Control = list ' the list's tab is shown first, as a user would
                   Do Until c Is Nothing
                       If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
                       c = c.Parent
                   Loop
                   list.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(column).Text = key).Selected = True
               End Sub)
    End Sub

    Private Shared Function Mine(afm As String) As List(Of DataChildren)
        Return Ui.Run(Function() ChildrenInfo.Where(Function(c) c.AFMOwner = afm).ToList())
    End Function    ''' <summary>C9: add a child, add client B as a child and edit it, copy the spouse's children, delete one
    ''' (also from the spouse's list), copy another client's children.</summary>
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
        Assert.Equal("ΜΑΡΙΑ", Settled(Function() Mine(A.AFM).Last().Firstname))
        SelectRow(card.UserChildrenInfoListView, CStr(ChildrenInfo.IndexOf(Mine(A.AFM).Last())))
        Click(Function() card.UserChildrenInfo_EditToolStripButton)
        Extra(Sub(x) x.ChildEdit_SchoolNameTextBox.Text = "1ο ΓΥΜΝΑΣΙΟ")
        Assert.Equal("1ο ΓΥΜΝΑΣΙΟ", Settled(Function() Mine(A.AFM).Last().SchoolName))

        Click(Function() card.UserChildrenInfo_InsertChildrenofSoulmateToolStripButton)
        Assert.Equal("ΕΛΕΝΗ", Settled(Function() Mine(A.AFM).Last().Firstname))
        SelectRow(card.UserChildrenInfoListView, CStr(ChildrenInfo.IndexOf(Mine(A.AFM).Last())))
        Click(Function() card.UserChildrenInfo_DeleteToolStripButton)
        Assert.True(Ui.Answer("διαγράψετε την επιλεγμένη", DialogResult.Yes))
        Assert.True(Ui.Answer("και από τη λίστα", DialogResult.Yes))
        Assert.Empty(Settled(Function() ChildrenInfo.Where(Function(c) c.AMKA = "01011012345").ToList()))

        ChildrenInfo.Add(New DataChildren With {.AFMOwner = B.AFM, .Firstname = "ΕΛΕΝΗ", .AMKA = "01011012345"})
        Click(Function() card.UserChildrenInfo_InsertChildrenofOtherToolStripButton)
        Pick("1")
        Assert.Equal({"02021512345", "01017512342", "01011012345"}, Settled(Function() Mine(A.AFM).Select(Function(c) c.AMKA).ToArray()))
        Assert.Equal(3, Ui.Run(Function() card.UserChildrenInfoListView.Items.Count))
    End Sub

    ''' <summary>C10: add a car (a second with the same plate is refused), edit it, mark it as the spouse's, delete one.</summary>
    <Fact>
    Public Sub CarsAreAddedEditedGivenToSpouseAndDeleted()
        A.AFMSoulmate = B.AFM
        Dim card = OpenCard(0)
        For Each plate In {"ΝΑΒ1234", "ΝΑΒ1234", "ΙΚΧ9876"}
            Click(Function() card.UserCarInfo_AddToolStripButton)
            Extra(Sub(x)
                      x.CarEdit_PlateTextBox.Text = plate
                      x.CarEdit_YearTextBox.Text = "2015"
                  End Sub)
            Ui.Answer("υπάρχει ήδη", DialogResult.OK, seconds:=2)
        Next
        Assert.Equal({"ΝΑΒ1234", "ΙΚΧ9876"}, Settled(Function() CarsInfo.Where(Function(c) c.AFMOwner = A.AFM AndAlso c.Year = "2015").Select(Function(c) c.Plate).ToArray()))
        SelectRow(card.UserCarsInfoListView, "0")
        Click(Function() card.UserCarInfo_EditToolStripButton)
        Extra(Sub(x)
                  x.CarEdit_ColorTextBox.Text = "ΛΕΥΚΟ"
                  x.CarEdit_ActiveCheckBox.Checked = False
              End Sub)
        Assert.Equal("ΛΕΥΚΟ False", Settled(Function() CarsInfo(0).CarColor & " " & CarsInfo(0).Active))
        SelectRow(card.UserCarsInfoListView, "0")
        Click(Function() card.UserCarInfo_SendToSoulmateToolStripButton)
        Assert.True(Ui.Answer("ιδιοκτησία του/της συζύγου", DialogResult.Yes))
        Assert.Equal(B.AFM, Settled(Function() CarsInfo(0).AFMOwner))
        SelectRow(card.UserCarsInfoListView, "1")
        Click(Function() card.UserCarInfo_DeleteToolStripButton)
        Assert.True(Ui.Answer("διαγράψετε την επιλεγμένη εγγραφή οχήματος", DialogResult.Yes))
        Assert.Equal("ΝΑΒ1234", Settled(Function() CarsInfo.Single().Plate))
        Assert.Equal(0, Ui.Run(Function() card.UserCarsInfoListView.Items.Count))
    End Sub

    ''' <summary>C11: text pasted from the rental, KAD, DYPA card, residence permit and A21 child pages fills the
    ''' card; a second A21 paste for the same AMKA merges into the child and keeps what it does not give.</summary>
    <Fact>
    Public Sub PastedTextFillsTheCard()
        Dim card = OpenCard(0)
        Dim r = Enumerable.Repeat("-", 40).ToArray()
        r(0) = "ΜΙΣΘΩΤΗΡΙΟ ΑΡ. 4455667" : r(1) = "Έως" : r(5) = "31/12/2027" : r(6) = "ΙΔΙΟΤΗΤΑ ΔΗΛΟΥΝΤΟΣ" : r(8) = "099887768"
        r(9) = "Οδός" : r(14) = "Αγίου Δημητρίου" : r(15) = "12" : r(16) = "54630" : r(24) = "Θεσσαλονίκη" : r(35) = "85"
        r(36) = "Αριθμός Παροχής ΔΕΗ" : r(39) = "123456789" & vbCr & "01"
        Ui.Run(Sub() card.UserIsRentalCheckBox.Checked = True)
        Click(Function() card.RentalGetFromTextToolStripButton)
        Paste(String.Join(vbTab, r))
        Click(Function() card.UserWorkSelf_KADInsertTextToolStripButton)
        Paste(String.Join(vbCrLf, {"47111000", "", "ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ", "", "ΚΥΡΙΑ", "", "01/01/2020"}))
        Click(Function() card.UnemployedReadFromDYPALineToolStripButton)
        Paste("Κάρτα ανεργίας" & vbTab & "01/02/2026" & vbTab & "31/07/2026" & vbTab & "12345678")
        Click(Function() card.ResidencePermitGetfromTextToolStripButton)
        Paste("Νόμιμος διαμένων Αρ. 998877 Λήξη:15/06/2028")
        For Each a21 In {"ΑΜΚΑ|01011012345|Επώνυμο|ΑΠ|Επώνυμο (Λατινικά)|NIKOLAOU|Όνομα|ΕΛΕΝΗ|Ημ. Γέννησης|01/01/2010|Κωδικός Σχολείου / Σχολής|1234|Σχολείο / Σχολή|ΓΥΜΝΑΣΙΟ",
                         "ΑΜΚΑ|01011012345|Αριθμός Μαθητή|55"}
            Click(Function() card.UserChildrenInfo_GetInfoFromA21viewToolStripButton)
            Dim pairs = a21.Split("|"c)
            Paste(String.Join(vbCrLf, Enumerable.Range(0, pairs.Length \ 2).Select(Function(i) pairs(2 * i) & vbTab & pairs(2 * i + 1))))
        Next
        Assert.Equal({"4455667", "31/12/2027", "099887768", "ΑΓΊΟΥ ΔΗΜΗΤΡΊΟΥ 12 54630 ΘΕΣΣΑΛΟΝΊΚΗ 85", "123456789"}, Settled(Function() New String() {card.UserRentalInfo_ContractNumberTextBox.Text,
            card.UserRentalInfo_ContractExpireDateDateTimePicker.Value.ToString("dd/MM/yyyy"), card.UserRentalInfo_OwnerAFMTextBox.Text,
            String.Join(" ", card.UserKatoikiaOdosTextBox.Text, card.UserKatoikiaArithmosTextBox.Text, card.UserKatoikiaTKTextBox.Text, card.UserKatoikiaPerioxiTextBox.Text, card.UserHomeSizeNumericUpDown.Value),
            card.UserElectricityNumberTextBox.Text}))
        Assert.Equal("47111000 ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ ΚΥΡΙΑ 01/01/2020", Ui.Run(Function() String.Join(" ", card.UserWorkSelf_KADListView.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text))))
        Assert.Equal("12345678 01/02/2026 31/07/2026", Ui.Run(Function() card.UserUnemployedOAEDCardTextBox.Text & " " & card.UserUnemployedOAEDCardStartDateTimePicker.Value.ToString("dd/MM/yyyy") & " " & card.UserUnemployedOAEDCardEndDateTimePicker.Value.ToString("dd/MM/yyyy")))
        Assert.Equal("998877 15/06/2028", Ui.Run(Function() card.UserForeigner_ResidencePermitNumberTextBox.Text & " " & card.UserForeigner_ResidencePermitEndDateDateTimePicker.Value.ToString("dd/MM/yyyy")))
        Dim child = Mine(A.AFM).Single()
        Assert.Equal("NIKOLAOU ΕΛΕΝΗ 01/01/2010 1234-ΓΥΜΝΑΣΙΟ 55", String.Join(" ", child.Surname, child.Firstname, child.BirthDate.ToString("dd/MM/yyyy"), child.SchoolName, child.SchoolID))
    End Sub

    ''' <summary>C11: text in another shape is refused with the program's message and leaves the card as it was.</summary>
    <Theory>
    <InlineData("UnemployedReadFromDYPALineToolStripButton", "12345678" & vbTab & "01/02/2026", "Άγνωστος μορφότυπος")>
    <InlineData("ResidencePermitGetfromTextToolStripButton", "Άδεια Αρ. 998877 Λήξη:15/06/2028", "Άγνωστος μορφότυπος")>
    <InlineData("UserChildrenInfo_GetInfoFromA21viewToolStripButton", "Όνομα" & vbTab & "ΕΛΕΝΗ", "Δεν αναγνωρίστηκε ΑΜΚΑ")>
    Public Sub PastedTextOfAnotherShapeIsRefused(button As String, text As String, message As String)
        Dim card = OpenCard(0)
        Click(Function() GetType(UserEdit).GetProperty(button, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(card))
        Paste(text)
        Assert.True(Ui.Answer(message, DialogResult.OK))
        Assert.Equal("", Settled(Function() card.UserUnemployedOAEDCardTextBox.Text & card.UserForeigner_ResidencePermitNumberTextBox.Text))
        Assert.Empty(ChildrenInfo)
    End Sub

    ''' <summary>B8: a file with a line that has no ';' is refused at step 1; a good file's columns are mapped at
    ''' step 2, and step 3 backs up the client file, adds the new client, merges the known one and saves.</summary>
    <Fact>
    Public Sub ClientsAreImportedFromCsv()
        Dim csv = Path.Combine(Path.GetTempPath(), "clients.csv")
        File.WriteAllLines(csv, {"090000045;ΔΗΜΟΥ;ΚΩΣΤΑΣ;05/06/1970", "nosemicolon"})
        Click(Function() F.MainWindow.Tools_InsertClientsToolStripMenuItem)
        Dim w = CType(Ui.WaitForm(Function(x) TypeOf x Is InsertClientsWizard), InsertClientsWizard)
        Ui.Post(Sub()
                    w.CSVFileTextBox.Text = csv
                    w.NextButton.PerformClick()
                End Sub)
        Assert.True(Ui.Answer("Λανθασμένη μορφή αρχείου", DialogResult.OK))
        File.WriteAllLines(csv, {"090000045;ΔΗΜΟΥ;ΚΩΣΤΑΣ;05/06/1970", "123456783;ΠΑΠΑΔΟΠΟΥΛΟΣ;ΓΙΩΡΓΟΣ;"})
        Ui.Run(Sub() w.NextButton.PerformClick())
        Ui.Post(Sub()
                   For Each kind In {"ΑΦΜ", "Επώνυμο", "Όνομα", "Ημερομηνία γέννησης"}
                       w.ClientsColumnsStringComboBox.SelectedIndex = Array.IndexOf({"ΑΦΜ", "Επώνυμο", "Όνομα", "Ημερομηνία γέννησης"}, kind)
                       w.ClientsColumnsValueComboBox.SelectedItem = kind
                       w.ClientsColumnsOrderButton.PerformClick()
                   Next
                   w.NextButton.PerformClick()
               End Sub)
        Assert.True(SpinWait.SpinUntil(Function() Ui.Run(Function() w.ResultsLabel.Text).Contains("Έγινε εισαγωγή 2 φορολογουμένων με 4 πεδία"), 10000))
        Click(Function() w.NextButton)
        Closed(w)
        For Each bak In Directory.GetFiles(AppDir, "mtf4_*.bak") : File.Delete(bak) : Next
        PassMePlease = "" : ImportAll()
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ ΓΙΩΡΓΟΣ", "ΝΙΚΟΛΑΟΥ ΜΑΡΙΑ", "ΔΗΜΟΥ ΚΩΣΤΑΣ"}, UsersInfo.Select(Function(u) u.FullName).ToArray())
        Assert.Equal(#6/5/1970#, UsersInfo(2).HmerominiaGennisis)
        Assert.Equal("15038012348", UsersInfo(0).AMKA)
        File.Delete(csv)
        Dim card = OpenCard(2)
        Assert.Equal("090000045", Ui.Run(Function() card.UserAFMTextBox.Text))
    End Sub

    ''' <summary>B9: the selected clients' chosen fields go to a CSV file and to an .xlsx workbook (read back with ClosedXML).</summary>
    <Fact>
    Public Sub SelectedClientsAreExportedToCsvAndExcel()
        Dim main = Selected("099887768", "123456783")
        Click(Function() main.Tools_ExportDataToolStripMenuItem)
        Dim x = CType(Ui.WaitForm(Function(o) TypeOf o Is ExportData), ExportData)
        Ui.Run(Sub()
                   For Each i As ListViewItem In x.AllFieldsListView.Items : i.Selected = {"AFM", "Eponimo"}.Contains(i.SubItems(1).Text) : Next
                   x.AllFields_MoveToolStripButton.PerformClick()
               End Sub)
        Dim csv = Path.Combine(Path.GetTempPath(), "export.csv"), xlsx = Path.ChangeExtension(csv, ".xlsx")
        Click(Function() x.DoExport_CSVToolStripButton)
        SaveAs(csv)
        Assert.True(Ui.Answer("Εξαγωγή δεδομένων ολοκληρώθηκε", DialogResult.OK))
        Ui.Answer("Αποτυχία", DialogResult.OK, seconds:=3) ' no program here opens the file (xdg-open)
        Click(Function() x.DoExport_XSLXToolStripButton)
        SaveAs(xlsx)
        Assert.True(Ui.Answer("Εξαγωγή δεδομένων ολοκληρώθηκε", DialogResult.OK))
        Ui.Answer("Αποτυχία", DialogResult.OK, seconds:=3) ' no program here opens the file (xdg-open)
        Assert.Equal({"""ΑΦΜ"",""Επώνυμο""", """099887768"",""ΝΙΚΟΛΑΟΥ""", """123456783"",""ΠΑΠΑΔΟΠΟΥΛΟΣ"""}, File.ReadAllLines(csv))
        Using book As New ClosedXML.Excel.XLWorkbook(xlsx)
            Assert.Equal("ΑΦΜ Επώνυμο 123456783 ΠΑΠΑΔΟΠΟΥΛΟΣ", String.Join(" ", book.Worksheet(1).Cell(1, 1).GetString(), book.Worksheet(1).Cell(1, 2).GetString(), book.Worksheet(1).Cell(3, 1).GetString(), book.Worksheet(1).Cell(3, 2).GetString()))
        End Using
        File.Delete(csv) : File.Delete(xlsx)
    End Sub

    ''' <summary>B10/B11: a data-sheet template with a field placeholder is saved under clientforms\; printing it for
    ''' the selected client writes tmp.rtf with the placeholder filled.</summary>
    <Fact>
    Public Sub DataSheetTemplateIsFilledForTheSelectedClient()
        Dim main = Selected("099887768")
        Click(Function() main.Documents_FormClientPrintToolStripMenuItem)
        Dim p = CType(Ui.WaitForm(Function(o) TypeOf o Is PrintClientForm), PrintClientForm)
        Ui.Run(Sub()
                   p.FormTextRichTextBox.Text = "AFM: " ' Latin: Mono's RTF writer drops Greek letters
                   p.FormTextRichTextBox.SelectionStart = p.FormTextRichTextBox.TextLength
                   p.FormInsertFieldToolStripComboBox.Text = "ΑΦΜ"
                   p.FormInsertFieldToolStripButton.PerformClick()
               End Sub)
        Click(Function() p.SaveToolStripButton)
        Assert.True(Ui.Answer("τίτλο της φόρμας", DialogResult.OK, "Καρτέλα ΤΕΣΤ"))
        Dim template = AppDir & "clientforms/Καρτέλα ΤΕΣΤ.rtf"
        Assert.True(SpinWait.SpinUntil(Function() File.Exists(template), 5000))
        Ui.Run(Sub() p.Close())
        Assert.Contains("[AFM]", File.ReadAllText(template))

        Ui.Run(Sub() main.GetType().GetMethod("UsersContextMenuStrip_Opening", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {main.UsersContextMenuStrip, New ComponentModel.CancelEventArgs()}))
        Click(Function() main.UserActions_ClientFormsToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Καρτέλα ΤΕΣΤ"))
        Ui.Answer("Αποτυχία", DialogResult.OK, seconds:=3)
        Dim printed = Settled(Function() File.ReadAllText(AppDir & "tmp.rtf"))
        Assert.Contains("AFM: 099887768", printed)
        Assert.Contains("[AFM]", File.ReadAllText(template))
        File.Delete(template) : File.Delete(AppDir & "tmp.rtf")
    End Sub

    ''' <summary>G1: the check tool tells a good AFM, AMKA and IBAN from one with a wrong check digit.</summary>
    <Fact>
    Public Sub CheckToolJudgesAfmAmkaAndIban()
        Click(Function() F.MainWindow.Tools_CheckNumberToolStripMenuItem)
        Dim c = CType(Ui.WaitForm(Function(o) TypeOf o Is CheckAFMCorrect), CheckAFMCorrect)
        Dim verdicts = Ui.Run(Function()
                                  Dim said As New List(Of String)
                                  For Each kind In {({"ΑΦΜ", "123456783", "123456784"}), ({"ΑΜΚΑ", "15038012348", "15038012349"}), ({"IBAN", "GR1601101250000000012300695", "GR1601101250000000012300696"})}
                                      c.CheckAFMRadioButton.Checked = kind(0) = "ΑΦΜ" : c.CheckAMKARadioButton.Checked = kind(0) = "ΑΜΚΑ" : c.CheckIBANRadioButton.Checked = kind(0) = "IBAN"
                                      For Each number In {kind(1), kind(2)}
                                          c.AFMTextBox.Text = number
                                          c.Button1.PerformClick()
                                          said.Add(c.AFMResultLabel.Text)
                                      Next
                                  Next
                                  Return said
                              End Function)
        Assert.Equal({"Ο ΑΦΜ είναι έγκυρος", "Ο ΑΦΜ δεν είναι έγκυρος", "Ο ΑΜΚΑ είναι έγκυρος", "Ο ΑΜΚΑ δεν είναι έγκυρος", "Ο IBAN είναι έγκυρος", "Ο IBAN δεν είναι σωστός"}, verdicts)
    End Sub

    ''' <summary>G2: keyed digits and Enter turn a net amount into gross and VAT at 24%, and a gross amount back into net.</summary>
    <Fact>
    Public Sub CalculatorTurnsNetIntoGrossAndBack()
        Click(Function() F.MainWindow.Tools_DetaxToolStripMenuItem)
        Dim c = CType(Ui.WaitForm(Function(o) TypeOf o Is Apoforologisi), Apoforologisi)
        Dim type = Sub(handler As String, keys As Keys())
                       Dim m = GetType(Apoforologisi).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance)
                       Ui.Run(Sub()
                                  For Each k In keys : m.Invoke(c, {c, New KeyEventArgs(k)}) : Next
                              End Sub)
                   End Sub
        type("KatharoPosoText_KeyUp", {Keys.D1, Keys.D0, Keys.D0, Keys.Enter})
        Assert.Equal("124,00 24,00", Ui.Run(Function() c.PliroteoPosoText.Text & " " & c.FPAPosoTextBox.Text))
        type("PliroteoPosoText_KeyUp", {Keys.Back, Keys.NumPad6, Keys.D2, Keys.Enter})
        Assert.Equal("50,00 12,00", Ui.Run(Function() c.KatharoPosoText.Text & " " & c.FPAPosoTextBox.Text))
    End Sub

    ''' <summary>G3: an invoice is added (client from the picker, company from energy.txt, attachment copied into
    ''' HeatInvoices\), copied, edited, marked done and not done, found by name, and deleted; each change is saved.</summary>
    <Fact>
    Public Sub HeatInvoicesAreKept()
        Dim scan = Path.Combine(Path.GetTempPath(), "invoice.pdf")
        File.WriteAllText(scan, "%PDF-1.4")
        Click(Function() F.MainWindow.Tools_UserHeatInvoicesToolStripMenuItem)
        Dim h = CType(Ui.WaitForm(Function(o) TypeOf o Is HeatInvoices), HeatInvoices)
        Dim edit = Sub(button As ToolStripItem, fill As Action(Of HeatInvoices_Edit), answers As Action)
                       Click(Function() button)
                       Dim x = CType(Ui.WaitForm(Function(o) TypeOf o Is HeatInvoices_Edit), HeatInvoices_Edit)
                       Ui.Run(Sub() x.HeatInvoiceInfo_InvoiceDateDateTimePicker.Value = #11/2/2025#)
                       Ui.Post(Sub() fill(x))
                       answers()
                       Closed(x)
                   End Sub
        edit(h.HeatInvoices_AddToolStripButton, Sub(x)
                                                   x.HeatInvoiceGeneral_ClientNameButton.PerformClick()
                                                   x.CompaniesListView.Items(0).Selected = True
                                                   x.HeatInvoiceInfo_InvoiceNumberTextBox.Text = "Α-17"
                                                   x.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = 250.5D
                                                   x.HeatInvoiceInfo_InvoiceAttachmentToolStripTextBox.Text = scan
                                                   x.HeatInvoiceInfo_InvoiceAttachment_CopyToFolderToolStripButton.PerformClick()
                                                   x.OK.PerformClick()
                                               End Sub, Sub()
                                                            Pick("1")
                                                            Assert.True(Ui.Answer("Θέλετε να διαγραφεί το αρχικό", DialogResult.No))
                                                            Assert.True(Ui.Answer("ολοκληρώθηκε", DialogResult.OK))
                                                        End Sub)
        Dim first = Settled(Function() HeatInvoicesInfo.Single())
        Dim copied = AppDir & "HeatInvoices/" & first.Year & "_Α-17.pdf"
        Assert.Equal({B.AFM, "999000031", "<@>" & first.Year & "_Α-17.pdf"}, {first.ClientAFM, first.InvoiceAFM, first.AttachmentFile})
        Assert.True(File.Exists(copied) AndAlso File.Exists(scan))

        SelectRow(h.HeatInvoicesListView, "0", 10)
        edit(h.HeatInvoices_CopyNewToolStripButton, Sub(x)
                                                       x.HeatInvoiceInfo_InvoiceNumberTextBox.Text &= "18"
                                                       x.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = 100
                                                       x.OK.PerformClick()
                                                   End Sub, Sub() Return)
        SelectRow(h.HeatInvoicesListView, "0", 10)
        edit(h.HeatInvoices_EditToolStripButton, Sub(x)
                                                    x.HeatInvoiceInfo_InvoiceMoneyNumericUpDown.Value = 300
                                                    x.OK.PerformClick()
                                                End Sub, Sub() Return)
        Assert.Equal({"Α-17 300", "Α-18 100"}, Settled(Function() HeatInvoicesInfo.Select(Function(i) i.InvoiceNumber & " " & i.InvoiceMoney).ToArray()))
        SelectRow(h.HeatInvoicesListView, "1", 10)
        Ui.Run(Sub() h.HeatInvoices_SetAsDoneToolStripButton.PerformClick())
        Assert.Equal({False, True}, HeatInvoicesInfo.Select(Function(i) i.IsDone).ToArray())
        SelectRow(h.HeatInvoicesListView, "1", 10)
        Ui.Run(Sub() h.HeatInvoices_SetAsNotDoneToolStripButton.PerformClick())
        Assert.False(HeatInvoicesInfo(1).IsDone)
        Assert.Equal(2, Ui.Run(Function()
                                   h.HeatInvoices_SearchNameToolStripComboBox.Text = "νικολα"
                                   h.HeatInvoices_SearchToolStripButton.PerformClick()
                                   Return h.HeatInvoicesListView.Items.Count
                               End Function))
        SelectRow(h.HeatInvoicesListView, "0", 10)
        Click(Function() h.HeatInvoices_DeleteToolStripButton)
        Assert.True(Ui.Answer("διαγράψετε τις επιλεγμένες", DialogResult.Yes))
        Assert.Equal(1, Settled(Function() h.HeatInvoicesListView.Items.Count))
        PassMePlease = "" : ImportAll()
        Assert.Equal("Α-18", HeatInvoicesInfo.Single().InvoiceNumber)
        File.Delete(copied) : File.Delete(scan)
    End Sub

    ''' <summary>K1: a copied service with a new tag and title is appended and saved to services_new.dat, and the main
    ''' window's Services menu is rebuilt with it.</summary>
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
        Assert.True(Ui.Answer("Σε ποια σειρά", DialogResult.OK, "0"))
        Assert.Equal(count + 1, Settled(Function() s.ServicesListView.Items.Count))
        Ui.Run(Sub() s.SaveToolStripButton.PerformClick())
        Assert.Contains("Tag=""Test_Tools""", File.ReadAllText(AppDir & "services_new.dat"))
        Dim group = Ui.Run(Function() s.ServicesListView.Items(0).Text)
        Assert.Contains("Δοκιμαστική υπηρεσία", Ui.Run(Function() main.Main_ServicesToolStripDropDownButton.DropDownItems.OfType(Of ToolStripMenuItem).
            First(Function(g) g.Text = group).DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToList()))
        File.WriteAllBytes(AppDir & "services_new.dat", SavedFiles(2))
        Ui.Run(Sub() main.CreateServicesMenu())
    End Sub

    ''' <summary>K2: a step with a field action is written to services\&lt;name&gt;.mco and read back.</summary>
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
        Assert.True(Ui.Answer("Γράψτε ένα όνομα υπηρεσίας", DialogResult.OK, "Test_Tools"))
        Assert.True(Ui.Answer("αποθηκεύτηκε επιτυχώς", DialogResult.OK))
        Assert.Contains("Test_Tools", Settled(Function() c.FilesListBox.Items.Cast(Of String).ToList()))
        ImportCommandsSet("Test_Tools")
        Assert.Equal("AADE Γράψτε τον ΑΦΜ action field:AFM", CommandsSettings_TypeLoginRequired & " " & String.Join(" ", ActiveCommandSet.Select(Function(x) x.CommandDescription & " " & x.CommandType & " " & x.CommandGo)))
        File.Delete(AppDir & "services/Test_Tools.mco")
    End Sub

    ''' <summary>K6: the services package version typed in is kept and shown in the main window's title.</summary>
    <Fact>
    Public Sub ServicesPackageVersionIsSet()
        Dim main = Ui.Run(Function() F.MainWindow)
        Click(Function() main.AdminTools_SetDatabaseVersionToolStripMenuItem)
        Assert.True(Ui.Answer("έκδοσης υπηρεσιών", DialogResult.OK, "7"))
        Assert.Contains("έκδοση υπηρεσιών 5.007", Settled(Function() main.Text))
        Assert.Equal(7, CommandsSettings_PackageVersion)
    End Sub

    ''' <summary>K7: sp.zip holds the services lists, the templates and the step files.</summary>
    <Fact>
    Public Sub ServicesPackageIsBuilt()
        File.Delete(AppDir & "sp.zip")
        Click(Function() F.MainWindow.AdminTools_CreateServicesUpdateFileToolStripMenuItem)
        Assert.True(Ui.Answer("ολοκληρώθηκε", DialogResult.OK))
        Ui.Answer("Αποτυχία", DialogResult.OK, seconds:=3) ' explorer.exe is not to be had here
        Using zip = IO.Compression.ZipFile.OpenRead(AppDir & "sp.zip")
            Dim names = zip.Entries.Select(Function(e) e.FullName).ToList()
            Assert.Contains("services_new.dat", names)
            Assert.Contains("templates\yd.pdf", names)
            Assert.Contains("services\0.mco", names)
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
        Click(Function() main.AdminTools_CopyNameToolStripMenuItem)
        Assert.True(Ui.Answer("αντιγράφηκε επιτυχώς", DialogResult.OK))
        Assert.Equal("ΝΙΚΟΛΑΟΥ ΜΑΡΙΑ", Settled(Function() Clipboard.GetText()))
        Click(Function() main.AdminTools_TransferMTFAdminToolsToolStripMenuItem)
        Assert.True(Ui.Answer("αντιγράφηκε επιτυχώς", DialogResult.OK))
        Assert.Equal("ΝΙΚΟΛΑΟΥ|ΜΑΡΙΑ|099887768|01017512342|6900000000|a@example.com|ΑΒ123456", Settled(Function() Clipboard.GetText()))
    End Sub
End Class
