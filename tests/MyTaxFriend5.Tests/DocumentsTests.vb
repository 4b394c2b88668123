Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports PdfSharp.Pdf
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>
''' H1-H10: ▸Έντυπα for the client selected in the main list opens DocumentsPDF (ClearAll, FillSavedInfo);
''' a form is chosen from its menus, its tab filled (person and plate pickers through SelectFromList) and OK
''' writes docs\&lt;date&gt;-&lt;LABEL&gt; [Surname Name].pdf, read back here with PDFsharp. A file or folder opened
''' goes to the system's opener (recorded in the test run).
''' </summary>
Public Class DocumentsTests
    Inherits ProgramTest
    Implements IDisposable

    ''' <summary>
    ''' The path is built by plain concatenation, so StartTests.AppDir must already end with a
    ''' separator. Every written file is looked for, and later deleted, in this folder.
    ''' </summary>
    Private ReadOnly Docs As String = StartTests.AppDir & "docs"
    ''' <summary>
    ''' These are the files present before the test. Write and Dispose only look at files outside
    ''' this set, so older documents with the same label are neither asserted on nor removed.
    ''' </summary>
    Private ReadOnly Before As String()
    ''' <summary>
    ''' Holds what SaveModule returned; Dispose hands it back to PutBackModule.
    ''' </summary>
    Private Saved As Object()
    ''' <summary>
    ''' A is the client whose documents are written. B and C are only chosen in pickers. All three
    ''' are appended to UsersInfo in that order, so their Index texts follow their positions.
    ''' </summary>
    Private A, B, C As DataUsers
    ''' <summary>
    ''' Set by Open to the Έντυπα window it found; every step until the next Open works on this
    ''' instance.
    ''' </summary>
    Private D As DocumentsPDF

    Public Sub New()
        ' GetFiles on the next step throws if the folder is missing, so it is created first.
        Directory.CreateDirectory(Docs) ' as MainWindow_Load does
        Before = Directory.GetFiles(Docs)
        Ui.Run(Sub()
                   ' Taken before any change below, so the changes made in this block are undone
                   ' by Dispose.
                   Saved = SaveModule()
                   If PassMePlease = "" Then PassMePlease = "1234"
                   A = Client("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΓΕΩΡΓΙΟΣ")
                   B = Client("987654324", "ΔΗΜΗΤΡΙΟΥ", "ΜΑΡΙΑ")
                   C = Client("099887768", "ΝΙΚΟΛΑΟΥ", "ΠΕΤΡΟΣ")
                   ' Two entries split by "|", each written as code / description / role. FormD211
                   ' expects the first as kad_kyrios and the second as kad_deyter1.
                   A.WorkAddress_KAD = "47.11.10.01 / ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ / ΚΥΡΙΑ|56.10.11.01 / ΕΣΤΙΑΤΟΡΙΟ / ΔΕΥΤΕΡΕΥΟΥΣΑ"
                   ' The only car the test adds is owned by A and appended last, which is why
                   ' ThesiApplication picks the row CarsInfo.Count - 1.
                   CarsInfo.Add(New DataCars With {.AFMOwner = A.AFM, .Plate = "ΝΑΒ1234", .Active = True})
                   ' These are cleared so that YDText and EksousiodotisiPersonID, asserted after a
                   ' write, can only hold values set during this test.
                   YDText = "" : EksousiodotisiText = "" : EksousiodotisiPersonID = "" : AADEEksousiodotisiPersonID = ""
               End Sub)
    End Sub

    ''' <summary>
    ''' Every client gets the same fixed details and differs only in AFM and names. The client is
    ''' registered in UsersInfo before it is returned.
    ''' </summary>
    Private Shared Function Client(afm As String, surname As String, name As String) As DataUsers
        Dim u As New DataUsers
        ' Reflection reaches each public Date field, so no date stays at its default.
        ' HmerominiaGennisis and IDIssueDate are then overwritten below.
        For Each fld In GetType(DataUsers).GetFields().Where(Function(x) x.FieldType Is GetType(Date))
            fld.SetValue(u, #1/1/1900#) ' a date left blank on the card
        Next
        With u
            ' EponimoPatera repeats the surname, which gives "ΙΩΑΝΝΗΣ ΠΑΠΑΔΟΠΟΥΛΟΣ" for A's
            ' onomapatera field.
            .AFM = afm : .Eponimo = surname : .Onoma = name : .OnomaPatera = "ΙΩΑΝΝΗΣ" : .EponimoPatera = surname
            .OnomaMiteras = "ΕΛΕΝΗ" : .EponimoMiteras = "ΚΩΣΤΑ" : .HmerominiaGennisis = #3/15/1980# : .ToposGennisis = "ΣΕΡΡΕΣ"
            ' "ΑΒ" plus the first six AFM digits: "123456783" gives "ΑΒ123456" and "987654324"
            ' gives "ΑΒ987654", the values the tests assert. An AFM shorter than six characters
            ' would make Substring throw.
            .IDNumber = "ΑΒ" & afm.Substring(0, 6) : .IDIssueDate = #5/20/2010# : .IDIssueService = "Τ.Α. ΚΑΛΑΜΑΡΙΑΣ" : .DOY = "Δ' ΘΕΣΣΑΛΟΝΙΚΗΣ"
            .HomeAddress_Street = "ΕΓΝΑΤΙΑΣ" : .HomeAddress_Number = "100" : .HomeAddress_TK = "54630" : .HomeAddress_Area = "ΚΕΝΤΡΟ"
            .HomeAddress_City = "ΘΕΣΣΑΛΟΝΙΚΗ" : .HomeAddress_Telephone = "2310123456" : .MobilePhone = "6971234567" : .Email = afm & "@example.com"
            .WorkAddress_Street = "ΤΣΙΜΙΣΚΗ" : .WorkAddress_Number = "7" : .WorkAddress_TK = "54623" : .WorkAddress_City = "ΘΕΣΣΑΛΟΝΙΚΗ"
            .FamilyStatus = 1 : .Nationality = "ΕΛΛΗΝΙΚΗ"
        End With
        ' Index is the position in UsersInfo as text, taken after Add. Rows in the main list and
        ' in SelectFromList are matched against this text.
        UsersInfo.Add(u) : u.Index = CStr(UsersInfo.Count - 1)
        Return u
    End Function

    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        ' The base runs first, so no dialog of the test is still waiting while files are deleted
        ' and the module is restored.
        MyBase.Dispose() ' cancels the open dialogs, DocumentsPDF among them
        ' Only files created during the test are deleted.
        For Each f In Directory.GetFiles(Docs).Except(Before) : File.Delete(f) : Next
        Ui.Run(Sub()
                   PutBackModule(Saved)
                   ' The list is rebuilt from the restored data, so the test's clients drop out of
                   ' it.
                   MyTaxFriend5.My.MyProject.Forms.MainWindow.FillUsersList("", True)
                   MyTaxFriend5.My.MyProject.Forms.MainWindow.FormArrangebySelectedUser() ' no row selected: menus off again
                   ' The saved state is put back a second time, after the window refresh, so
                   ' restoring is the last thing done to the module.
                   PutBackModule(Saved)
               End Sub)
    End Sub

    ''' <summary>Runs a click on the UI thread without waiting (it may open dialogs); Done waits until its handler has returned.</summary>
    Private Shared Function Click(a As Action) As Threading.ManualResetEventSlim
        Dim done As New Threading.ManualResetEventSlim(False)
        ' Post is used instead of Run because the handler may block in a modal dialog. The test
        ' thread must stay free to answer that dialog through Ui.Answer.
        Ui.Post(Sub()
                    ' Finally sets the event even when the action throws, so Done does not wait
                    ' the full timeout after a failing handler.
                    Try : a() : Finally : done.Set() : End Try
                End Sub)
        Return done
    End Function

    Private Shared Sub Done(click As Threading.ManualResetEventSlim)
        ' A dialog left unanswered makes this fail after 20 seconds instead of hanging the run.
        Assert.True(click.Wait(20000))
    End Sub

    ''' <summary>Selects A in the main list, then clicks an item of its ▸Έντυπα menu.</summary>
    Private Function Documents(item As Func(Of MainWindow, ToolStripItem)) As Threading.ManualResetEventSlim
        Return Click(Sub()
                         Dim w = MyTaxFriend5.My.MyProject.Forms.MainWindow
                         ' Reading Handle creates the list's window handle, so selecting a row
                         ' acts as it does on a visible list.
                         w.FillUsersList("", True) : w.MainUsersListView.Handle.ToString() ' shown, as in the program
                         ' First throws if no row's text equals A's Index.
                         w.MainUsersListView.Items.Cast(Of ListViewItem).First(Function(i) i.Text = A.Index).Selected = True
                         ' Turns the menus on for the selected row, as Dispose turns them off with
                         ' none selected.
                         w.FormArrangebySelectedUser()
                         item(w).PerformClick()
                     End Sub)
    End Function

    ''' <summary>▸Έντυπα▸all documents, then the form's menu item (answering its notice, if any).</summary>
    Private Sub Open(menu As String, Optional notice As String = Nothing)
        ' The returned event is not awaited: that click stays inside the modal DocumentsPDF until
        ' a test closes it or Dispose cancels it.
        Documents(Function(w) w.Documents_AllToolStripMenuItem)
        D = CType(Ui.WaitForm(Function(f) TypeOf f Is DocumentsPDF AndAlso f.Text = "Έντυπα"), DocumentsPDF)
        Assert.NotNull(D)
        ' Every drop-down button's items are searched for one with this Name, so a menu can sit
        ' under any button. First throws if none matches.
        Dim shown = Click(Sub() D.ToolStrip1.Items.OfType(Of ToolStripDropDownButton).SelectMany(Function(b) b.DropDownItems.Cast(Of ToolStripItem)).First(Function(i) i.Name = menu).PerformClick())
        ' The menu handler waits on this message box, so it is answered before Done, or Done would
        ' time out.
        If notice IsNot Nothing Then Assert.True(Ui.Answer(notice, DialogResult.OK))
        Done(shown)
    End Sub

    ''' <summary>Presses a picker button, chooses the row with that text in SelectFromList and presses its OK.</summary>
    Private Sub Pick(press As Action, row As String)
        Dim picked = Click(press)
        ' The press handler waits inside the modal SelectFromList. The test thread finds it,
        ' selects a row and presses OK there, and only then can the handler return.
        Dim s = CType(Ui.WaitForm(Function(f) TypeOf f Is SelectFromList), SelectFromList)
        Assert.NotNull(s)
        Ui.Run(Sub()
                   ' The first control of the selected tab is used as the list; the row is matched
                   ' by its text, which for persons is their Index.
                   CType(s.SelectTabControl.SelectedTab.Controls(0), ListView).Items.Cast(Of ListViewItem).First(Function(i) i.Text = row).Selected = True
                   s.OK.PerformClick()
               End Sub)
        Done(picked)
    End Sub

    ''' <summary>Presses OK, answers the "open it?" question and returns the written file's field values.</summary>
    Private Function Write(label As String, Optional open As Boolean = False) As Dictionary(Of String, String)
        Dim ok = Click(Sub() D.OKToolStripButton.PerformClick())
        ' Yes makes the program hand the new file to the opener; No leaves it closed.
        Assert.True(Ui.Answer("Έντυπο δημιουργήθηκε", If(open, DialogResult.Yes, DialogResult.No)))
        Done(ok)
        ' Single needs exactly one new file ending in "-LABEL [FullName].pdf", so a test may write
        ' each label only once.
        Dim written = Directory.GetFiles(Docs).Except(Before).Single(Function(f) f.EndsWith("-" & label & " [" & A.FullName & "].pdf"))
        ' The opener's record is looked up by file name and compared with the full path written
        ' with forward slashes.
        If open Then Assert.Equal(written.Replace("\", "/"), Ui.Opened(Path.GetFileName(written)))
        ' The name must start with 14 digits and a hyphen before the label. Escape stops
        ' characters in a label from being read as pattern syntax.
        Assert.Matches("^\d{14}-" & Regex.Escape(label), Path.GetFileName(written))
        Dim values As New Dictionary(Of String, String)
        ' Import mode only reads the file, which is enough to read field values.
        Dim doc = PdfSharp.Pdf.IO.PdfReader.Open(written, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
        For i = 0 To doc.AcroForm.Fields.Count - 1
            Dim f = doc.AcroForm.Fields(i)
            ' Check boxes and choices store a PDF name such as "/yes", "/Off" or "/3", with its
            ' slash kept; text fields store a string.
            values(f.Name) = If(TypeOf f.Elements("/V") Is PdfName, f.Elements.GetName("/V"), f.Elements.GetString("/V"))
        Next
        ' The first content stream of page one, decoded as ASCII, lets ThesiApplication check
        ' which template text the page carries.
        values("page") = System.Text.Encoding.ASCII.GetString(doc.Pages(0).Contents.Elements.GetDictionary(0).Stream.UnfilteredValue)
        Return values
    End Function

    ''' <summary>H1, H2: solemn declaration and general authorisation (person picker); the texts are kept for mtf4.dat.</summary>
    <Fact>
    Public Sub DeclarationAndAuthorisation()
        Open("DocsOther_YDToolStripMenuItem")
        Ui.Run(Sub()
                   D.DocsYD_ForeasTextBox.Text = "ΔΟΥ Δ' ΘΕΣΣΑΛΟΝΙΚΗΣ"
                   D.DocsYD_TextTextBox.Text = "Δηλώνω ότι δεν έχω άλλη κατοικία."
               End Sub)
        Dim v = Write("ΥΠΕΥΘΥΝΗ ΔΗΛΩΣΗ")
        ' The expected and actual arrays are compared element by element. The birth date goes
        ' through SayDate, as the program formats it.
        Assert.Equal({"ΔΟΥ Δ' ΘΕΣΣΑΛΟΝΙΚΗΣ", "ΓΕΩΡΓΙΟΣ", "ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΙΩΑΝΝΗΣ ΠΑΠΑΔΟΠΟΥΛΟΣ", SayDate(A.HmerominiaGennisis), "ΑΒ123456", "ΕΓΝΑΤΙΑΣ", A.AFM, "Δηλώνω ότι δεν έχω άλλη κατοικία."},
                     {v("pros"), v("onoma"), v("eponimo"), v("onomapatera"), v("imerominiagennisis"), v("adt"), v("toposkatoikiasodos"), v("afm"), v("keimeno")})
        ' The declaration text stays in YDText after writing.
        Assert.Equal("Δηλώνω ότι δεν έχω άλλη κατοικία.", YDText)

        ' The second form is chosen in the same open window, so D still refers to it and no Open
        ' is needed.
        Ui.Run(Sub() D.DocsOther_EksousiodotisiToolStripMenuItem.PerformClick())
        Pick(Sub() D.DocsEksousiodotisi_SelectToolStripButton.PerformClick(), B.Index)
        Ui.Run(Sub() D.DocsEksousiodotisi_TextTextBox.Text = "να παραλάβει το εκκαθαριστικό μου.")
        v = Write("ΕΞΟΥΣΙΟΔΟΤΗΣΗ")
        ' The written name carries the prefix "ος/η ", and the address joins street and number:
        ' "ΕΓΝΑΤΙΑΣ" and "100" give "ΕΓΝΑΤΙΑΣ 100".
        Assert.Equal({"ος/η ΓΕΩΡΓΙΟΣ ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΕΓΝΑΤΙΑΣ 100", "ΔΗΜΗΤΡΙΟΥ ΜΑΡΙΑ", "ΑΒ987654", "να παραλάβει το εκκαθαριστικό μου."},
                     {v("onomateponimo"), v("dieuthinsi"), v("eksosiodotimenos_onoma"), v("eksosiodotimenos_adt"), v("keimeno")})
        ' The picked person is remembered by Index, here B's.
        Assert.Equal(B.Index, EksousiodotisiPersonID)
    End Sub

    ''' <summary>H3, H4: the AADE authorisations (same tab): authorised person, third party and key delivery; the one
    ''' written next in the window opened again, without a third party, names none.</summary>
    <Fact>
    Public Sub AadeAuthorisations()
        ' Each entry holds the menu item name, file label, field holding A's name (spelled
        ' differently in the two forms), and the third party's expected name. An empty name means
        ' no third party is chosen.
        For Each form In {({"DocsAADE_EksousiodotisiAFMToolStripMenuItem", "ΑΑΔΕ-ΑΦΜ", "onomaterponimo", "ΝΙΚΟΛΑΟΥ ΠΕΤΡΟΣ"}),
                          ({"DocsAADE_EksousiodotisiKleidarithmosToolStripMenuItem", "ΑΑΔΕ ΚΛΕΙΔΑΡΙΘΜΟΣ", "onomateponimo", ""})}
            Open(form(0))
            Pick(Sub() D.DocsAADEEksousiodotisi_SelectToolStripButton.PerformClick(), B.Index)
            Ui.Run(Sub() D.DocsAADEEksousiodotisi_KeyDeliverCheckBox.Checked = True)
            ' Only the first pass picks C. The second pass runs in a freshly opened window and
            ' expects an empty name and "/Off".
            If form(3) <> "" Then
                Ui.Run(Sub() D.DocsAADEEksousiodotisi_ForOtherCheckBox.Checked = True)
                Pick(Sub() D.DocsAADEEksousiodotisi_SelectOtherPersonToolStripButton.PerformClick(), C.Index)
            End If
            Dim v = Write(form(1))
            Assert.Equal({A.FullName, "ΑΒ123456", "ΔΗΜΗΤΡΙΟΥ ΜΑΡΙΑ", B.AFM, form(3), If(form(3) = "", "/Off", "/yes"), "/yes"},
                         {v(form(2)), v("id"), v("eksousiodotimenos_onomateponimo"), v("eksousiodotimenos_afm"), v("ekmerous_onomateponimo"), v("ekmerousbutton"), v("kleidarithmosyes")})
            ' The authorised person's Index is kept in the Tag of the active-client box.
            Assert.Equal(B.Index, Ui.Run(Function() D.DocsAADEEksousiodotisi_ActiveClientTextBox.Tag))
            Ui.Run(Sub() D.DialogResult = DialogResult.Cancel)
            ' The test waits up to 10 seconds for the closed window to disappear, so the next
            ' pass's Open does not find it.
            Assert.True(Threading.SpinWait.SpinUntil(Function() Not Ui.Run(Function() D.Visible), 10000))
        Next
    End Sub

    ''' <summary>H5: Δ210 with a related person and relation; with a tax representative his address is used.</summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub FormD210(representative As Boolean)
        ' B's street differs from A's. With a representative the expected street is B's
        ' "ΑΡΙΣΤΟΤΕΛΟΥΣ"; without one it is A's "ΕΓΝΑΤΙΑΣ".
        B.HomeAddress_Street = "ΑΡΙΣΤΟΤΕΛΟΥΣ"
        Open("DocsAADE_D210ToolStripMenuItem")
        Pick(Sub() D.DocsAADED210_SxetizomenoiAddToolStripButton.PerformClick(), B.Index)
        Ui.Run(Sub()
                   ' The picked person is the only row, so it is row 0. Its relation is set by
                   ' choosing index 0 and confirming, and is then expected as "ΑΣΚΩΝ ΓΟΝΙΚΗ
                   ' ΜΕΡΙΜΝΑ".
                   D.DocsAADED210_SxetizomenoiListView.Items(0).Selected = True
                   D.DocsAADED210_SxetizomenoiEidosSxesisToolStripComboBox.SelectedIndex = 0
                   D.DocsAADED210_SxetizomenoiEidosSxesisOKToolStripButton.PerformClick()
                   D.DocsAADED210_AllInfoCheckBox.Checked = True : D.DocsAADED210_IDCheckBox.Checked = True
                   D.DocsAADED210_AddressCheckBox.Checked = True : D.DocsAADED210_FamilyStatusCheckBox.Checked = True
                   D.DocsAADED210_KatastasiForologoumenouComboBox.SelectedIndex = 0
                   D.DocsAADED210_ForologikosCheckBox.Checked = representative
               End Sub)
        Dim v = Write("ΕΝΤΥΠΟ Δ210")
        ' The year field takes only the year of HmerominiaGennisis: 3/15/1980 gives "1980".
        Assert.Equal({A.DOY, A.AFM, "ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΓΕΩΡΓΙΟΣ", "1980", "ΑΒ123456", "ΕΓΓΑΜΟΣ", "ΔΙΚΑΣΤΙΚΗ ΣΥΜΠΑΡΑΣΤΑΣΗ", B.AFM, "ΔΗΜΗΤΡΙΟΥ ΜΑΡΙΑ", "ΑΣΚΩΝ ΓΟΝΙΚΗ ΜΕΡΙΜΝΑ"},
                     {v("prosdoy"), v("afm"), v("eponimo"), v("onoma"), v("imerominiagennisis_etos"), v("id_noumero"), v("familystatus"), v("katastasi_forologoumenou"), v("sxetizomenos_afm1"), v("sxetizomenos_onomateponimo1"), v("sxetizomenos_sxesi1")})
        If representative Then
            Assert.Equal({"ΑΡΙΣΤΟΤΕΛΟΥΣ", "/yes", "/yes"}, {v("dieuthinsi_odos"), v("xwrakatoikias_eksoterikobutton"), v("not_forologikos_no_button")})
        Else
            Assert.Equal({"ΕΓΝΑΤΙΑΣ", "/yes", "/yes"}, {v("dieuthinsi_odos"), v("xwrakatoikias_elladabutton"), v("koinopoiisi_both_button")})
        End If
    End Sub

    ''' <summary>H6: Δ211 with a representative, a member, the client's KADs plus one typed in; the KAD search link.</summary>
    <Fact>
    Public Sub FormD211()
        Open("DocsAADE_D211ToolStripMenuItem", "πολυπλοκότητας")
        Pick(Sub() D.DocsAADED211_EkproswpoiAddToolStripButton.PerformClick(), B.Index)
        Pick(Sub() D.DocsAADED211_MeliAddToolStripButton.PerformClick(), C.Index)
        Ui.Run(Sub()
                   D.DocsAADED211_EkproswpoiListView.Items(0).Selected = True
                   D.DocsAADED211_EkproswpoiEidosSxesisToolStripComboBox.SelectedIndex = 0
                   D.DocsAADED211_EkproswpoiEidosSxesisToolStripButton.PerformClick()
                   ' Adds A's two KADs taken from WorkAddress_KAD.
                   D.DocsAADED211_KADAddExistingToolStripButton.PerformClick()
                   ' A VB date literal is month/day/year, so this is 5 March 2026, written as
                   ' "05", "03", "2026".
                   D.DocsAADED211_DilwsiDateTimePicker.Value = #3/5/2026#
                   D.DocsAADED211_FillEdraCheckBox.Checked = True : D.DocsAADED211_FillEpikoinwniaCheckBox.Checked = True
                   D.DocsAADED211_EidosEgatastasisComboBox.SelectedIndex = 0
               End Sub)
        Dim added = Click(Sub() D.DocsAADED211_KADAddToolStripButton.PerformClick())
        ' The first prompt takes the code and the second its description. "62.01" is written out
        ' as "62.01.00.00. - ΠΡΟΓΡΑΜΜΑΤΙΣΜΟΣ" in kad_deyter2, after A's two KADs.
        Assert.True(Ui.Answer("σε μορφή", DialogResult.OK, "62.01"))
        Assert.True(Ui.Answer("περιγραφή", DialogResult.OK, "ΠΡΟΓΡΑΜΜΑΤΙΣΜΟΣ"))
        Done(added)
        Dim link = Click(Sub() D.DocsAADED211_KADAnazitisiToolStripLabel.PerformClick())
        ' Pressing the search label hands a web page to the opener instead of writing anything.
        Assert.NotNull(Ui.Opened("https://www.taxheaven.gr/codes/kad2026"))
        Done(link)
        Dim v = Write("ΕΝΤΥΠΟ Δ211")
        Assert.Equal({"05", "03", "2026", A.AFM, "ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΙΩΑΝΝΗΣ", "ΤΣΙΜΙΣΚΗ", "6971234567", "47.11.10.01. - ΛΙΑΝΙΚΟ ΕΜΠΟΡΙΟ", "56.10.11.01. - ΕΣΤΙΑΤΟΡΙΟ",
                      "62.01.00.00. - ΠΡΟΓΡΑΜΜΑΤΙΣΜΟΣ", B.AFM, "ΓΙΑ ΕΠΙΧΕΙΡΗΣΗ", "ΝΙΚΟΛΑΟΥ ΠΕΤΡΟΣ", "ΑΓΡΟΤΙΚΗ ΕΚΜΕΤΑΛΛΕΥΣΗ"},
                     {v("date_dd"), v("date_mm"), v("date_yyyy"), v("afm"), v("eponimo"), v("patronimo"), v("work_odos"), v("mobile"), v("kad_kyrios"), v("kad_deyter1"),
                      v("kad_deyter2"), v("ekproswpoisi_afm1"), v("ekproswpoisi_sxesi1"), v("melos_onomateponimo1"), v("egatastasi_eidos")})
    End Sub

    ''' <summary>H7: Α010 with request and attachments; the offer to open the file is taken.</summary>
    <Fact>
    Public Sub FormA010()
        Open("DocsAADE_A010ToolStripMenuItem")
        Ui.Run(Sub()
                   D.DocsAADEA010_RequestTextBox.Text = "Χορήγηση βεβαίωσης." : D.DocsAADEA010_AttachmentsTextBox.Text = "Αντίγραφο ταυτότητας"
               End Sub)
        Dim v = Write("ΕΝΤΥΠΟ Α010", open:=True)
        ' The year field is the current year, taken from Date.Now.
        Assert.Equal({A.DOY, A.AFM, A.FullName, A.Email, "6971234567", "Χορήγηση βεβαίωσης.", "Αντίγραφο ταυτότητας", Date.Now.ToString("yyyy")},
                     {v("doy"), v("afm"), v("onomatepwnymo"), v("email"), v("tilefono"), v("aitima"), v("synimena"), v("imerominia_etos")})
    End Sub

    ''' <summary>H8: Α110 with role, the "other" reason and its text, and the representative picker.</summary>
    <Fact>
    Public Sub FormA110()
        Open("DocsAADE_A110ToolStripMenuItem")
        Pick(Sub() D.DocsAADEA110_SelectRepresentantiveToolStripButton.PerformClick(), B.Index)
        Ui.Run(Sub()
                   ' Index 2 and index 3 appear in the file as "/3" and "/4", one above each
                   ' index.
                   D.DocsAADEA110_RoleComboBox.SelectedIndex = 2 : D.DocsAADEA110_ReasonComboBox.SelectedIndex = 3
                   D.DocsAADEA110_ReasonOtherTextBox.Text = "Διόρθωση στοιχείων" : D.DocsAADEA110_ExplainTextBox.Text = "Λάθος πατρώνυμο."
               End Sub)
        Dim v = Write("ΕΝΤΥΠΟ Α110")
        Assert.Equal({A.AFM, "ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΓΕΩΡΓΙΟΣ", "ΙΩΑΝΝΗΣ", "/3", "/4", "Διόρθωση στοιχείων", "Λάθος πατρώνυμο.", B.AFM, "ΔΗΜΗΤΡΙΟΥ ΜΑΡΙΑ"},
                     {v("afm"), v("eponimo"), v("onoma"), v("patronimo"), v("idiotita_select"), v("epilogi_select"), v("epilogi_allo_text"), v("epeksigiseis"), v("afm_ekprosopoy"), v("onomateponimo_ekprosopoy")})
    End Sub

    ''' <summary>H9: THESi parking application, first or renewal template, plate from the client's cars.</summary>
    <Theory>
    <InlineData(0, "ARXIKI")>
    <InlineData(1, "ANANEOSI")>
    Public Sub ThesiApplication(docType As Integer, template As String)
        Open("DocsDT_ThesibyParkpalToolStripMenuItem")
        ' Car rows are matched by their position in CarsInfo as text.
        Pick(Sub() D.DocsThesiPlateNumberButton.PerformClick(), CStr(CarsInfo.Count - 1))
        Ui.Run(Sub()
                   ' docType 0 expects the page text "ARXIKI" and 1 expects "ANANEOSI". Zone index
                   ' 1 is expected as "Γ'".
                   D.DocsThesiDocTypeComboBox.SelectedIndex = docType : D.DocsThesiZwniComboBox.SelectedIndex = 1
                   D.DocsThesiCardNumberTextBox.Text = "12345"
               End Sub)
        Dim v = Write("ΑΙΤΗΣΗ THESI")
        Assert.Contains(template, v("page"))
        Assert.Equal({"ΠΑΠΑΔΟΠΟΥΛΟΣ", "ΓΕΩΡΓΙΟΣ", "ΚΩΣΤΑ ΕΛΕΝΗ", "ΕΓΝΑΤΙΑΣ", "54630", "6971234567", "12345", "Γ'", "ΝΑΒ1234"},
                     {v("eponimo"), v("onoma"), v("mitronimo"), v("odos"), v("tk"), v("kinito"), v("karta"), v("zoni"), v("arithmos_kykloforias")})
    End Sub

    ''' <summary>A field the code checks left empty: its message, and no file.</summary>
    <Theory>
    <InlineData("DocsOther_YDToolStripMenuItem", "φορέα υποβολής", "Γράψτε το κείμενο")>
    <InlineData("DocsOther_EksousiodotisiToolStripMenuItem", "εξουσιοδοτούμενος", "Γράψτε το κείμενο")>
    <InlineData("DocsDT_ThesibyParkpalToolStripMenuItem", Nothing, "είδος αίτησης")>
    Public Sub EmptyFieldIsRefused(menu As String, question As String, message As String)
        Open(menu)
        ' Nothing has been filled, so OK leads to the check's message instead of a file.
        Dim ok = Click(Sub() D.OKToolStripButton.PerformClick())
        ' For the first two forms a question comes first and is answered Yes; the THESi form goes
        ' straight to its message.
        If question IsNot Nothing Then Assert.True(Ui.Answer(question, DialogResult.Yes))
        Assert.True(Ui.Answer(message, DialogResult.OK))
        Done(ok)
        ' A refused form must leave no new file in the docs folder.
        Assert.Empty(Directory.GetFiles(Docs).Except(Before))
    End Sub

    ''' <summary>H10: ▸Έντυπα▸show documents hands the docs folder to the system's opener.</summary>
    <Fact>
    Public Sub DocsFolderOpens()
        Dim shown = Documents(Function(w) w.Documents_ShowAllToolStripMenuItem)
        ' The expected value is the docs path with forward slashes, looked up in the opener's
        ' record by "/docs".
        Assert.Equal(Docs.Replace("\", "/"), Ui.Opened("/docs"))
        Done(shown)
    End Sub
End Class
