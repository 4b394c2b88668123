Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports MyTaxFriend5.MyTaxFriendModule

''' <summary>
''' The card's portal jobs (D3 ΕΜΕΠ, D4 ΑΜΚΑ, D12 employer, D14–D17 OPEKA, D20/D21 car, D22 school,
''' D23 disability) through the program's own code, against the portal stand-in (Chrome through the wrappers of
''' stubs/chrome). papadopoulos/pass1 has data on every portal, nikolaou/pass2 on none. The jobs run in the
''' office's culture (el-GR): D21 reads its date with CDate. Module fields are put back afterwards, and
''' Chrome that a failed job left running is ended.
''' </summary>
Public Class GovPortalTests
    Inherits ProgramTest
    Implements IDisposable

    Private ReadOnly Saved As Object(), ChromesBefore As Integer()
    Private Card As UserEdit

    Public Sub New()
        ChromesBefore = Chromes()
        Saved = Ui.Run(Function() SaveModule())
        UsersInfo.Clear() : CarsInfo.Clear() : ChildrenInfo.Clear()
        CommandsSettings_SeleniumWaitTime = 1500
    End Sub

    Private Sub Restore() Implements IDisposable.Dispose
        MyBase.Dispose()
        If Card IsNot Nothing Then Ui.Run(Sub() Card.Dispose())
        For Each id In Chromes().Except(ChromesBefore)
            Try : Diagnostics.Process.GetProcessById(id).Kill() : Catch : End Try
        Next
        Ui.Run(Sub()
                   PutBackModule(Saved)
               End Sub)
    End Sub

    ''' <summary>The chromedriver and Chrome processes below this one.</summary>
    Private Shared Function Chromes() As Integer()
        Dim procs As New Dictionary(Of Integer, Tuple(Of Integer, String))
        For Each d In Directory.GetDirectories("/proc")
            Dim id As Integer, s As String
            If Not Integer.TryParse(Path.GetFileName(d), id) Then Continue For
            Try : s = File.ReadAllText(d & "/stat") : Catch : Continue For : End Try
            procs(id) = Tuple.Create(CInt(s.Substring(s.LastIndexOf(")"c) + 2).Split(" "c)(1)), s.Substring(s.IndexOf("("c) + 1, s.LastIndexOf(")"c) - s.IndexOf("("c) - 1))
        Next
        Dim mine As New HashSet(Of Integer) From {Diagnostics.Process.GetCurrentProcess().Id}
        For i = 1 To 20
            If Not procs.Where(Function(p) mine.Contains(p.Value.Item1) AndAlso mine.Add(p.Key)).ToList().Any() Then Exit For
        Next
        Return procs.Where(Function(p) mine.Contains(p.Key) AndAlso p.Value.Item2.StartsWith("chrom")).Select(Function(p) p.Key).ToArray()
    End Function

    ''' <summary>Opens the card of papadopoulos (Taxisnet codes, AMKA, ID) with the cars and children already listed.</summary>
    Private Function OpenCard() As UserEdit
        Dim u = ClientFileTests.NewClient("123456783", "ΠΑΠΑΔΟΠΟΥΛΟΣ")
        u.OnomaPatera = "ΙΩΑΝΝΗΣ" : u.OnomaMiteras = "ΜΑΡΙΑ"
        For Each o In {u}.Cast(Of Object)().Concat(CarsInfo.Cast(Of Object)()).Concat(ChildrenInfo.Cast(Of Object)())
            For Each x In o.GetType().GetFields()
                If x.FieldType Is GetType(String) AndAlso x.GetValue(o) Is Nothing Then x.SetValue(o, "")
                If x.FieldType Is GetType(Date) AndAlso CDate(x.GetValue(o)) = Date.MinValue Then x.SetValue(o, #1/1/1900#) ' the card's blank date
            Next
        Next
        Card = Ui.Run(Function()
                          Dim f As New UserEdit
                          f.Show()
                          f.ReadUserInfo(0)
                          Return f
                      End Function)
        Return Card
    End Function

    Private Shared Sub SignIn(c As UserEdit, user As String, pass As String, amka As String)
        Ui.Run(Sub()
                   c.UserTaxisUsernameTextBox.Text = user
                   c.UserTaxisPasswordTextBox.Text = pass
                   c.UserAMKATextBox.Text = amka
               End Sub)
    End Sub

    ''' <summary>Runs the card's Click handler in el-GR (buttons on a hidden tab page skip PerformClick) and answers
    ''' what it opens until it returns and done holds: a message box Yes where its text holds yes, else No; the
    ''' review window (D3) OK. Returns the boxes' texts, and the review's checked rows as "review: name=value|…".</summary>
    Private Shared Function Act(c As UserEdit, handler As String, Optional yes As String = Nothing, Optional done As Func(Of Boolean) = Nothing) As List(Of String)
        Dim seen As New List(Of String), answered As New HashSet(Of Form), err As Exception = Nothing
        Dim ended As New ManualResetEventSlim
        Ui.Post(Sub()
                    Dim culture = Thread.CurrentThread.CurrentCulture
                    Try
                        Thread.CurrentThread.CurrentCulture = New CultureInfo("el-GR")
                        GetType(UserEdit).GetMethod(handler & "_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {c, EventArgs.Empty})
                    Catch ex As Exception
                        err = ex
                    Finally
                        Thread.CurrentThread.CurrentCulture = culture
                        ended.Set()
                    End Try
                End Sub)
        Dim until = DateTime.Now.AddMinutes(3)
        Do Until ended.Wait(200) AndAlso (done Is Nothing OrElse Ui.Run(done))
            Assert.True(DateTime.Now < until, "no end; boxes: " & String.Join(" | ", seen))
            Dim box As Form = Nothing
            Try
                box = Ui.Run(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso Not answered.Contains(x) AndAlso
                                                                                      (x.GetType().Name = "MessageBoxForm" OrElse TypeOf x Is UserEdit_Fields)))
            Catch ex As Exception ' D23's worker thread opened a form meanwhile (the list changed under the look)
            End Try
            If box Is Nothing Then Continue Do
            answered.Add(box)
            Ui.Run(Sub()
                       If TypeOf box Is UserEdit_Fields Then
                           seen.Add("review: " & String.Join("|", CType(box, UserEdit_Fields).FieldsListView.CheckedItems.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.SubItems(3).Text)))
                           box.DialogResult = DialogResult.OK
                           Exit Sub
                       End If
                       Dim text = box.Text & " " & String.Join(" ", box.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                                       Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(box))))
                       seen.Add(text)
                       box.DialogResult = If(yes IsNot Nothing AndAlso text.Contains(yes), DialogResult.Yes, DialogResult.No)
                   End Sub)
        Loop
        If err IsNot Nothing Then Throw New Exception("the job threw", err)
        Return seen
    End Function

    Private Shared Sub Has(seen As List(Of String), part As String)
        Assert.True(seen.Any(Function(t) t.Contains(part)), "no box with '" & part & "'; boxes: " & String.Join(" | ", seen))
    End Sub

    ''' <summary>Asserts "Name=value|…" on the card's controls or a record's fields (dates dd/MM/yyyy).</summary>
    Private Shared Sub Holds(expected As String, o As Object)
        Dim shown = Ui.Run(Function() expected.Split("|"c).Select(Function(pair)
                                                                      Dim name = pair.Split("="c)(0)
                                                                      Dim x = If(TypeOf o Is Control, CType(o, Control).Controls.Find(name, True).Single(), o.GetType().GetField(name).GetValue(o))
                                                                      Dim v As String
                                                                      If TypeOf x Is DateTimePicker Then x = CType(x, DateTimePicker).Value
                                                                      If TypeOf x Is Date Then
                                                                          v = CDate(x).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
                                                                      ElseIf TypeOf x Is NumericUpDown Then
                                                                          v = CType(x, NumericUpDown).Value.ToString("0.##", CultureInfo.InvariantCulture)
                                                                      ElseIf TypeOf x Is CheckBox Then
                                                                          v = CType(x, CheckBox).Checked.ToString()
                                                                      ElseIf TypeOf x Is Control Then
                                                                          v = CType(x, Control).Text
                                                                      Else
                                                                          v = CStr(x)
                                                                      End If
                                                                      Return name & "=" & v
                                                                  End Function).ToArray())
        Assert.Equal(expected.Split("|"c), shown)
    End Sub

    ''' <summary>Selects row i alone, with its tab showing (a selection on a hidden tab doesn't count).</summary>
    Private Shared Sub Pick(list As ListView, i As Integer)
        Ui.Run(Sub()
                   Dim p = list.Parent
                   Do Until p Is Nothing
                       If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
                       p = p.Parent
                   Loop
                   For Each it As ListViewItem In list.Items : it.Selected = (it.Index = i) : Next
               End Sub)
    End Sub

    ''' <summary>D3: without both Taxisnet codes nothing starts; the contact registry's values come in the review
    ''' window, changed ones checked, and go on the card after OK; a wrong password gets the sign-in's message.</summary>
    <Fact>
    Public Sub D3_EmepReviewedIntoCard()
        Dim c = OpenCard()
        SignIn(c, "papadopoulos", "", "15038012348")
        Has(Act(c, "GetEMEPInfoToolStripButton"), "χρειάζονται τα στοιχεία ταυτοποίησης στο Taxisnet")
        SignIn(c, "papadopoulos", "pass1", "15038012348")
        Assert.Equal({"review: UserKinitoTextBox=6912345678|UserKatoikiaStatheroTextBox=2310123456|UserEmailTextBox=gpapadopoulos@example.com|UserKatoikiaOdosTextBox=ΕΓΝΑΤΙΑΣ|UserKatoikiaPerioxiTextBox=ΚΕΝΤΡΟ|UserKatoikiaTKTextBox=54630|UserKatoikiaPoliTextBox=ΘΕΣΣΑΛΟΝΙΚΗ"},
                     Act(c, "GetEMEPInfoToolStripButton"))
        Holds("UserKinitoTextBox=6912345678|UserKatoikiaStatheroTextBox=2310123456|UserEmailTextBox=gpapadopoulos@example.com|UserKatoikiaOdosTextBox=ΕΓΝΑΤΙΑΣ|" &
              "UserKatoikiaArithmosTextBox=100|UserKatoikiaPerioxiTextBox=ΚΕΝΤΡΟ|UserKatoikiaTKTextBox=54630|UserKatoikiaPoliTextBox=ΘΕΣΣΑΛΟΝΙΚΗ", c)
        SignIn(c, "papadopoulos", "wrong", "15038012348")
        Has(Act(c, "GetEMEPInfoToolStripButton"), "Λάθος στοιχεία πρόσβασης")
    End Sub

    ''' <summary>D4: a missing name stops it; an AMKA already there is replaced only after Yes; a person the
    ''' register doesn't know (wrong ID number) gets "not found" and the field stays empty.</summary>
    <Fact>
    Public Sub D4_AmkaFoundOrRefused()
        Dim c = OpenCard()
        Ui.Run(Sub() c.UserOnomaPateraTextBox.Text = "")
        Has(Act(c, "GetAMKAButton"), "όνομα πατέρα και μητέρας είναι υποχρεωτικό")
        Ui.Run(Sub() c.UserOnomaPateraTextBox.Text = "ΙΩΑΝΝΗΣ")
        Ui.Run(Sub() c.UserAMKATextBox.Text = "22078504564")
        Has(Act(c, "GetAMKAButton"), "Υπάρχει ήδη καταχωρημένος ΑΜΚΑ") ' No
        Assert.Equal("22078504564", Ui.Run(Function() c.UserAMKATextBox.Text))
        Assert.Single(Act(c, "GetAMKAButton", yes:="Υπάρχει ήδη καταχωρημένος ΑΜΚΑ"))
        Assert.Equal("15038012348", Ui.Run(Function() c.UserAMKATextBox.Text))

        Ui.Run(Sub()
                   c.UserAMKATextBox.Text = ""
                   c.UserADTTextBox.Text = "ΑΒ000000"
               End Sub)
        Has(Act(c, "GetAMKAButton"), "Δεν βρέθηκε χρήστης με αυτά")
        Assert.Equal("", Ui.Run(Function() c.UserAMKATextBox.Text))
    End Sub

    ''' <summary>D12 (myErgani) and D14–D17 (OPEKA): without a Taxisnet user name (and, for OPEKA, an AMKA) nothing
    ''' starts; papadopoulos's employer or latest application fills the card (an OPEKA check stamps its own tab's
    ''' check date); nikolaou, who has none, gets the portal's "not found".</summary>
    <Theory>
    <InlineData("BossGetFromErganiToolStripButton", False, "Δεν βρέθηκε κάποιος εργοδότης",
                "UserEmployeeBossNameTextBox=ΑΛΦΑ ΤΕΧΝΙΚΗ Α.Ε.|UserEmployeeBossAFMTextBox=099887768|UserEmployeeBossAMETextBox=1002003004|UserEmployeeBossStartDateDateTimePicker=01/09/2021")>
    <InlineData("UserEpidomaStegasiGetOPEKAToolStripButton", True, "Δε βρέθηκαν αιτήσεις που να σας αφορούν.",
                "UserEpidomaStegasiAitisiNoTextBox=2026104455|UserEpidomaStegasiStateComboBox=ΕΓΚΕΚΡΙΜΕΝΗ|UserEpidomaStegasiFromDateTimePicker=01/02/2026|UserEpidomaStegasiToDateTimePicker=31/12/2026|UserEpidomaStegasiMoneyNumericUpDown=180")>
    <InlineData("UserEpidomaKEAGetOPEKAToolStripButton", True, "Δεν βρέθηκαν αιτήσεις",
                "UserEpidomaKEAAitisiNoTextBox=7701234|UserEpidomaKEAStateComboBox=ΕΓΚΕΚΡΙΜΕΝΗ|UserEpidomaKEAFromDateTimePicker=01/03/2026|UserEpidomaKEAToDateTimePicker=31/08/2026|UserEpidomaKEAMoneyNumericUpDown=200")>
    <InlineData("UserEpidomaKOTGetOPEKAToolStripButton", True, "Δεν βρέθηκαν αιτήσεις",
                "UserEpidomaKOTAitisiNoTextBox=4609876|UserEpidomaKOTStateComboBox=ΕΓΚΕΚΡΙΜΕΝΗ|UserEpidomaKOTCategoryComboBox=Β|UserEpidomaKOTCreateDateDateTimePicker=18/01/2026")>
    <InlineData("UserEpidomaA21GetOPEKAToolStripButton", True, "Δεν βρέθηκε αποθηκευμένη ή υποβληθείσα αίτηση",
                "UserEpidomaA21AitisiNoTextBox=210005566|UserEpidomaA21DateTextBox=15/03/2026|UserEpidomaA21StateTextBox=ΟΡΙΣΤΙΚΟΠΟΙΗΜΕΝΗ|UserEpidomaA21PaymentCalculationDateTextBox=31-03-2026|UserEpidomaA21MoneyCalculationNumericUpDown=840|UserEpidomaA21MoneyGotAlreadyNumericUpDown=630")>
    Public Sub D12_D17_TaxisnetJobFillsCardOrRefuses(button As String, needsAmka As Boolean, notFound As String, found As String)
        Dim c = OpenCard()
        SignIn(c, "", "pass1", "15038012348")
        Has(Act(c, button), "απαιτούνται κωδικοί Taxisnet")
        If needsAmka Then
            SignIn(c, "papadopoulos", "pass1", "")
            Has(Act(c, button), "απαιτείται η συμπλήρωση ΑΜΚΑ")
        End If
        SignIn(c, "papadopoulos", "pass1", "15038012348")
        Assert.Empty(Act(c, button))
        Holds(found, c)
        If needsAmka Then Assert.NotEqual("", Ui.Run(Function() CType(GetType(UserEdit).GetProperty(button.Replace("GetOPEKAToolStripButton", "InfoDateToolStripLabel"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(c), ToolStripItem).Text))
        SignIn(c, "nikolaou", "pass2", "22078504564")
        Has(Act(c, button), notFound)
    End Sub

    ''' <summary>D20 (vehicle register) and D21 (insurance check): nothing without a selected car; after the CAPTCHA
    ''' question the selected car's data come into its record; an unknown or uninsured plate gets the refusal.</summary>
    <Theory>
    <InlineData("UserCarInfo_GovInfoToolStripButton", "CAPTCHA", "Description=TOYOTA|CarType=ΕΠΙΒΑΤΗΓΟ|CarColor=ΛΕΥΚΟ|Active=True", "ΧΧΧ9999", "Πρόβλημα κατά την άντληση των στοιχείων")>
    <InlineData("UserCarInfo_LoadHICInfoToolStripButton", "captcha", "InsuranceCompany=ΑΣΦΑΛΙΣΤΙΚΗ ΑΛΦΑ Α.Ε.|InsuranceEndDate=31/12/2026", "ΝΗΑ5678", "δεν εμφανίζεται ασφαλισμένο στη βάση")>
    Public Sub D20_D21_CarJobFillsCarOrRefuses(button As String, captcha As String, found As String, otherPlate As String, refusal As String)
        CarsInfo.Add(New DataCars With {.AFMOwner = "123456783", .Plate = "ΝΕΡ1234", .Year = "2015", .Active = False})
        CarsInfo.Add(New DataCars With {.AFMOwner = "123456783", .Plate = otherPlate, .Year = "2010", .Active = False})
        Dim c = OpenCard()
        Assert.Empty(Act(c, button))

        Pick(c.UserCarsInfoListView, 0)
        Dim seen = Act(c, button)
        Assert.Single(seen)
        Has(seen, captcha)
        Holds(found, CarsInfo(0))

        Pick(c.UserCarsInfoListView, 1)
        seen = Act(c, button)
        Assert.Equal(2, seen.Count)
        Has(seen, refusal)
    End Sub

    ''' <summary>D22: without Taxisnet codes or the child's gender nothing starts; the selected child's school
    ''' enrolment comes into its record; a child the portal doesn't list fails, and No ends Chrome.</summary>
    <Fact>
    Public Sub D22_SchoolEnrolmentIntoChild()
        ChildrenInfo.Add(New DataChildren With {.AFMOwner = "123456783", .Surname = "ΠΑΠΑΔΟΠΟΥΛΟΣ", .Firstname = "ΔΗΜΗΤΡΙΟΣ", .BirthDate = New Date(2013, 4, 2), .Gender = 0})
        ChildrenInfo.Add(New DataChildren With {.AFMOwner = "123456783", .Surname = "ΠΑΠΑΔΟΠΟΥΛΟΥ", .Firstname = "ΑΝΝΑ", .BirthDate = New Date(2015, 9, 9), .Gender = -1})
        Dim c = OpenCard()
        Pick(c.UserChildrenInfoListView, 1)
        SignIn(c, "papadopoulos", "", "15038012348")
        Has(Act(c, "UserChildrenInfo_GetGovFoitisiToolStripButton"), "Δεν έχουν συμπληρωθεί κωδικοί Taxisnet")
        SignIn(c, "papadopoulos", "pass1", "15038012348")
        Has(Act(c, "UserChildrenInfo_GetGovFoitisiToolStripButton"), "απαιτείται το γένος του παιδιού")
        ChildrenInfo(1).Gender = 1
        Has(Act(c, "UserChildrenInfo_GetGovFoitisiToolStripButton"), "Η διαδικασία απέτυχε")
        Assert.Equal("", ChildrenInfo(1).SchoolName)

        Pick(c.UserChildrenInfoListView, 0)
        Assert.Empty(Act(c, "UserChildrenInfo_GetGovFoitisiToolStripButton"))
        Holds("SchoolName=3ο ΓΥΜΝΑΣΙΟ ΚΑΛΑΜΑΡΙΑΣ [Δ.Δ.Ε. ΑΝΑΤΟΛΙΚΗΣ ΘΕΣΣΑΛΟΝΙΚΗΣ]|SchoolYear=2026-2027|SchoolClass=Β΄ ΓΥΜΝΑΣΙΟΥ|SchoolID=1542", ChildrenInfo(0))
    End Sub

    ''' <summary>D23 (on a worker thread): without an AMKA nothing starts; the certification's level, dates and
    ''' state come into the card; an AMKA without a digitised certification gets the portal's "not found".</summary>
    <Fact>
    Public Sub D23_DisabilityIntoCard()
        Dim c = OpenCard()
        Dim kepa = Function()
                       HasChanges = False
                       Return Act(c, "UserDisability_GetKEPAToolStripButton", done:=Function() HasChanges)
                   End Function
        SignIn(c, "papadopoulos", "pass1", "")
        Has(kepa(), "Για την υπηρεσία αυτή απαιτείται ΑΜΚΑ")
        SignIn(c, "papadopoulos", "pass1", "15038012348")
        Assert.Empty(kepa())
        Holds("UserDisabilityLevelNumericUpDown=67|UserDisabilityFromDateTimePicker=01/02/2023|UserDisabilityToDateTimePicker=31/01/2028|UserDisabilityActiveCheckBox=True", c)
        SignIn(c, "nikolaou", "pass2", "22078504564")
        Has(kepa(), "Δεν βρέθηκε ψηφιοποιημένη πιστοποίηση αναπηρίας")
    End Sub
End Class
