' Stand-in for notify.gov.gr (ΕΜΕΠ contact registry), www.amka.gr (AMKA search), www.hic.gr (car insurance check),
' dilosi.services.gov.gr (VEHICLE-INSURANCE and VEVAIOSI-FOITISIS) and mitroo.epan.gov.gr (disability register).
' Plain pages with the ids and texts the program looks for, filled from data\persons.xml, data\gov.xml and the request;
' the GSIS sign-in is the shared one of Common.vb (login.gsis.gr).
Imports System.Xml.Linq

''' <summary>Helpers of the gov.gr, OPEKA and myErgani stand-ins.</summary>
Public Module GovCommon
    Private ReadOnly Files As New Dictionary(Of String, XElement)

    ''' <summary>The root of data\&lt;name&gt;.xml.</summary>
    Public Function GovData(name As String) As XElement
        SyncLock Files
            If Not Files.ContainsKey(name) Then Files(name) = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name & ".xml")).Root
            Return Files(name)
        End SyncLock
    End Function

    ''' <summary>The first element of the data file with that name whose attribute key equals value.</summary>
    Public Function GovFind(file As String, element As String, key As String, value As String) As XElement
        Return GovData(file).Elements(element).FirstOrDefault(Function(e) String.Equals(CStr(e.Attribute(key)), value, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function GovHidden(name As String, value As String) As String
        Return "<input type=""hidden"" name=""" & name & """ value=""" & H(value) & """>"
    End Function

    ''' <summary>A label and its value as two sibling spans.</summary>
    Public Function GovField(label As String, value As String) As String
        Return "<div><span>" & H(label) & "</span> <span>" & H(value) & "</span></div>"
    End Function

    ''' <summary>The shared GSIS sign-in page, which hands the person back to nextPath on this host (see PortalRequest.SignedIn).</summary>
    Public Function GsisUrl(req As PortalRequest, nextPath As String) As String
        Return req.Url("login.gsis.gr", "/oauth2server/login.jsp?return=" & Uri.EscapeDataString(req.Url(req.Host, nextPath)))
    End Function

    ''' <summary>Upper case with spaces and dashes removed, for comparing plates and names.</summary>
    Public Function GovNorm(s As String) As String
        Return (If(s, "")).ToUpperInvariant().Replace(" ", "").Replace("-", "")
    End Function

    ''' <summary>For the CAPTCHA pages (no CAPTCHA here): the program's alert() asks the person to solve it and close it; with
    ''' no one to close it, the driver would dismiss it at the next command and fail that command. Here it is a note in the page.</summary>
    Public Const NoteForAlert As String = "<script>window.alert=function(m){var d=document.createElement('p');d.id='standin-note';d.textContent=m;document.body.insertBefore(d,document.body.firstChild);};</script>"
End Module

Public Class GovGrPortal
    Implements IPortalHandler

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        Select Case req.Host
            Case "notify.gov.gr" : If req.Path.StartsWith("/dsae/") Then Emep(req) : Return True
            Case "www.amka.gr" : Amka(req) : Return True
            Case "www.hic.gr" : If req.Path.StartsWith("/hic/") Then Hic(req) : Return True
            Case "dilosi.services.gov.gr"
                If req.Path.StartsWith("/templates/VEHICLE-INSURANCE") Then Vehicle(req) : Return True
                If req.Path.StartsWith("/templates/VEVAIOSI-FOITISIS") Then Foitisi(req) : Return True
            Case "mitroo.epan.gov.gr" : Mitroo(req) : Return True
        End Select
        Return False
    End Function

    ' notify.gov.gr: TaxisNet sign-in (username, password, btn_login; #errDiv label.error), terms (.ui-chkbox-box, form1:enterButton), the registry entry.
    ' The sign-in is checked in the page (a synchronous request) so that the error, or the terms, are there as soon as
    ' the click returns: the program looks for #errDiv right after the click, without waiting for a new page.
    Private Sub Emep(req As PortalRequest)
        ' Its own session key: this sign-in is typed by Selenium, so the run's MTF_STANDIN_USER is not wanted here.
        Dim s = req.Session()
        If req.Value("action") = "login" Then
            Dim u = Persons.Check(req.Value("username"), req.Value("password"))
            If u IsNot Nothing Then s("emep:user") = A(u, "username")
            req.Send(If(u Is Nothing, "Λάθος στοιχεία πρόσβασης. Ελέγξτε το όνομα χρήστη και τον κωδικό.", ""), 200, "text/plain; charset=utf-8")
            Return
        End If
        Dim p = If(s.ContainsKey("emep:user"), Persons.ByUsername(s("emep:user")), Nothing)
        If p Is Nothing OrElse req.Value("action") <> "enter" Then
            req.Send(Page("Εθνικό Μητρώο Επικοινωνίας", "<script>function signIn(){var g=function(i){return document.getElementById(i)},x=new XMLHttpRequest();" &
                "x.open('POST',location.pathname,false);x.setRequestHeader('Content-Type','application/x-www-form-urlencoded');" &
                "x.send('action=login&username='+encodeURIComponent(g('username').value)+'&password='+encodeURIComponent(g('password').value));" &
                "if(x.responseText){g('errDiv').innerHTML='<label class=""error""></label>';g('errDiv').firstChild.textContent=x.responseText}else{g('signin').style.display='none';g('terms').style.display='block'}}</script>" &
                "<div id=""errDiv""></div><div id=""signin""><input id=""username""> <input type=""password"" id=""password""> <button type=""button"" name=""btn_login"" onclick=""signIn()"">Σύνδεση</button></div>" &
                "<form method=""post"" id=""terms"" style=""display:none"">" & GovHidden("action", "enter") & "<p>Δηλώνω ότι έλαβα γνώση των όρων χρήσης.</p><div class=""ui-chkbox"">" &
                "<div class=""ui-chkbox-box"" style=""width:20px;height:20px;border:1px solid #000"" onclick=""this.textContent='✓';document.getElementById('form1:enterButton').disabled=false""></div></div>" &
                "<button type=""submit"" id=""form1:enterButton"" disabled>Είσοδος</button></form>"))
            Return
        End If
        Dim r = GovFind("gov", "emep", "afm", A(p, "afm"))
        If r Is Nothing Then req.Send(Page("Εθνικό Μητρώο Επικοινωνίας", "<p>Δεν υπάρχει εγγραφή στο Εθνικό Μητρώο Επικοινωνίας για τον ΑΦΜ " & H(A(p, "afm")) & ".</p>")) : Return
        Dim b As New Text.StringBuilder("<fieldset id=""form1:j_idt60""><legend>Προσωπικά στοιχεία</legend>")
        For Each f In {"Επώνυμο:|surname", "Όνομα:|name", "Πατρώνυμο:|father", "Μητρώνυμο:|mother", "Αριθμός εγγράφου ταυτοποίησης:|idnumber", "Α.Φ.Μ.:|afm"}
            b.Append(GovField(f.Split("|"c)(0), A(p, f.Split("|"c)(1))))
        Next
        b.Append("</fieldset><fieldset id=""form1:j_idt70""><legend>Κινητό τηλέφωνο</legend><div class=""d-flex""><span>Κινητό:</span><span>" & H(A(p, "mobile")) & "</span></div></fieldset>")
        b.Append("<fieldset id=""form1:j_idt75""><legend>Ηλεκτρονικό ταχυδρομείο</legend><div class=""d-flex""><span>Email:</span><span>" & H(A(p, "email")) & "</span></div></fieldset>")
        b.Append("<fieldset><legend>Σταθερό τηλέφωνο</legend>" & GovField("Αριθμός σταθερού τηλεφώνου:", A(p, "phone")) & "</fieldset><fieldset><legend>Διεύθυνση κατοικίας</legend>")
        For Each f In {"Χώρα:|country", "Περιφέρεια:|region", "Περιφερειακή ενότητα:|unit", "Δήμος:|municipality", "Δημοτική ενότητα:|munitunit", "Κοινότητα:|community"}
            b.Append(GovField(f.Split("|"c)(0), A(r, f.Split("|"c)(1))))
        Next
        For Each f In {"Πόλη/Χωριό:|city", "Συνοικία/Περιοχή:|area", "Ταχυδρομικός κώδικας:|tk", "Οδός:|street", "Αριθμός :|streetno"}
            b.Append(GovField(f.Split("|"c)(0), A(p, f.Split("|"c)(1))))
        Next
        req.Send(Page("Εθνικό Μητρώο Επικοινωνίας", b.Append("</fieldset>").ToString()))
    End Sub

    ' www.amka.gr: search tab, step 1 (names, birth date), 'Βήμα 2' (AFM, ID), 'Αναζητηση'; the AMKA of the one person who fits all.
    Private Sub Amka(req As PortalRequest)
        Dim res = ""
        If req.Context.Request.HttpMethod = "POST" Then
            Dim digits = Function(s As String) New String(s.Where(AddressOf Char.IsDigit).ToArray())
            Dim p = Persons.All().FirstOrDefault(Function(x) A(x, "amka") <> "" AndAlso
                GovNorm(A(x, "surname")) = GovNorm(req.Value("last")) AndAlso GovNorm(A(x, "name")) = GovNorm(req.Value("first")) AndAlso
                GovNorm(A(x, "father")) = GovNorm(req.Value("father")) AndAlso GovNorm(A(x, "mother")) = GovNorm(req.Value("mother")) AndAlso
                digits(A(x, "birthdate")) = digits(req.Value("birth")) AndAlso A(x, "afm") = req.Value("afm").Trim() AndAlso GovNorm(A(x, "idnumber")) = GovNorm(req.Value("idno")))
            res = If(p Is Nothing, "<p class=""search-result-error"">Δεν βρέθηκε ΑΜΚΑ με τα στοιχεία που δώσατε.</p>",
                "<div class=""search-result""><p>ΑΜΚΑ</p><p class=""search-result-identifier-value"">" & H(A(p, "amka")) & "</p></div>")
        End If
        Dim inp = Function(id As String, name As String, label As String) "<label>" & label & " <input id=""" & id & """ name=""" & name & """></label> "
        req.Send(Page("Αναζήτηση ΑΜΚΑ", res & "<a href=""#"" id=""search-amka-tab"" onclick=""document.getElementById('amka-form').style.display='block';return false"">Βρες τον ΑΜΚΑ σου</a>" &
            "<form id=""amka-form"" method=""post"" action=""/"" style=""display:none"">" & inp("amka-last-name", "last", "Επώνυμο") & inp("amka-first-name", "first", "Όνομα") &
            inp("amka-birth-date", "birth", "Ημερομηνία γέννησης") & inp("amka-father-name", "father", "Όνομα πατέρα") & inp("amka-mother-name", "mother", "Όνομα μητέρας") &
            "<button type=""button"" onclick=""document.getElementById('step2').style.display='block'"">Βήμα 2</button><div id=""step2"" style=""display:none"">" &
            inp("amka-afm", "afm", "ΑΦΜ") & inp("amka-id-text", "idno", "Αριθμός ταυτότητας") & "<button type=""submit"">Αναζητηση</button></div></form>"))
    End Sub

    ' www.hic.gr: plate (license), owner AFM (tax_no), security code (no real CAPTCHA), BtnSearch; the answer in Res_Text.
    Private Sub Hic(req As PortalRequest)
        Dim res = ""
        If req.Context.Request.HttpMethod = "POST" Then
            Dim plate = req.Value("license").Trim()
            Dim r = GovData("gov").Elements("insurance").FirstOrDefault(Function(x) GovNorm(A(x, "plate")) = GovNorm(plate) AndAlso A(x, "afm") = req.Value("tax_no").Trim())
            Dim thanks = " Ευχαριστούμε που χρησιμοποιήσατε την εφαρμογή ______________________________"
            res = "<span id=""Res_Text"">Το όχημα με αριθμό κυκλοφορίας " & H(plate) & If(r Is Nothing, " δεν εμφανίζεται ασφαλισμένο στη βάση δεδομένων μας.",
                " είναι ασφαλισμένο στήν " & H(A(r, "company")) & " από " & H(A(r, "from")) & " έως " & H(A(r, "to"))) & thanks & "</span>"
        End If
        req.Send(Page("Έλεγχος ασφάλισης οχήματος", NoteForAlert & "<form method=""post"">" &
            "<label>Αριθμός κυκλοφορίας <input id=""license"" name=""license""></label> <label>ΑΦΜ ιδιοκτήτη <input id=""tax_no"" name=""tax_no""></label> " &
            "<label>Κωδικός ασφαλείας (δεν ελέγχεται εδώ) <input id=""captcha"" name=""captcha""></label> <input type=""submit"" id=""BtnSearch"" value=""Αναζήτηση""></form>" & res))
    End Sub

    ' dilosi VEHICLE-INSURANCE: no CAPTCHA here; plate (platenumber) + 'Συνέχεια', then the vehicle's Τύπος, Κατασκευαστής, Χρώμα, Κατάσταση.
    Private Sub Vehicle(req As PortalRequest)
        Dim plate = req.Value("platenumber").Trim()
        If plate = "" Then
            req.Send(Page("Ασφάλιση οχήματος", NoteForAlert & "<form method=""post""><label>Αριθμός κυκλοφορίας <input id=""platenumber"" name=""platenumber""></label> <button type=""submit"">Συνέχεια</button></form>"))
            Return
        End If
        Dim r = GovData("gov").Elements("vehicle").FirstOrDefault(Function(x) GovNorm(A(x, "plate")) = GovNorm(plate))
        If r Is Nothing Then req.Send(Page("Ασφάλιση οχήματος", NoteForAlert & "<p>Δεν βρέθηκε όχημα με αριθμό κυκλοφορίας " & H(plate) & ".</p>")) : Return
        Dim dl = "<dl><dt><span>Αριθμός κυκλοφορίας</span></dt><dd>" & H(A(r, "plate")) & "</dd>"
        For Each f In {"Τύπος|type", "Κατασκευαστής|maker", "Χρώμα|color", "Κατάσταση|state"}
            dl &= "<dt><span>" & f.Split("|"c)(0) & "</span></dt><dd>" & H(A(r, f.Split("|"c)(1))) & "</dd>"
        Next
        req.Send(Page("Στοιχεία οχήματος", NoteForAlert & dl & "</dl>"))
    End Sub

    ' dilosi VEVAIOSI-FOITISIS: start, 'ΓΓΠΣΨΔ' sign-in, the declarant, terms, for whom (child), which child, gender, the school enrolment.
    Private Sub Foitisi(req As PortalRequest)
        Dim stp = req.Value("step")
        Dim form = Function(st As String, inner As String) "<form method=""get"" action=""/templates/VEVAIOSI-FOITISIS/create"">" & GovHidden("step", st) & inner & "<button type=""submit"">Συνέχεια</button></form>"
        Dim p = req.SignedIn(req.Host, False)
        If stp = "" Then req.Send(Page("Βεβαίωση φοίτησης", "<p>Έκδοση βεβαίωσης φοίτησης μαθητή.</p>" & form("auth", ""))) : Return
        If stp = "auth" OrElse p Is Nothing Then
            req.Send(Page("Αυθεντικοποίηση", "<button type=""button"" onclick=""location.href='" & GsisUrl(req, "/templates/VEVAIOSI-FOITISIS/create?step=info") & "'"">Σύνδεση με κωδικούς ΓΓΠΣΨΔ (TaxisNet)</button>"))
            Return
        End If
        Dim kids = GovData("gov").Elements("foitisi").Where(Function(x) A(x, "afm") = A(p, "afm")).ToList()
        Dim radio = Function(name As String, value As String, label As String) "<div class=""ds-radios__item""><input class=""ds-radios__input"" type=""radio"" name=""" & name & """ id=""" & name & value & """ value=""" & H(value) & """><label class=""ds-radios__label"" for=""" & name & value & """>" & H(label) & "</label></div>"
        Select Case stp
            Case "info" : req.Send(Page("Τα στοιχεία σας", GovField("Ονοματεπώνυμο", A(p, "name") & " " & A(p, "surname")) & GovField("ΑΦΜ", A(p, "afm")) & form("terms", "")))
            Case "terms" : req.Send(Page("Όροι χρήσης", "<p>Τα στοιχεία αντλούνται από το Πληροφοριακό Σύστημα των σχολικών μονάδων.</p>" & form("whom", "")))
            Case "whom" : req.Send(Page("Για ποιον αφορά η βεβαίωση", form("child", radio("whom", "self", "Για εμένα") & radio("whom", "child", "Για τέκνο μου"))))
            Case "child"
                Dim list = String.Join("", kids.Select(Function(k, i) radio("child", i.ToString(), A(k, "firstname") & " " & A(k, "surname"))))
                req.Send(Page("Επιλογή τέκνου", If(req.Value("whom") <> "child" OrElse kids.Count = 0, "<p>Δεν βρέθηκαν τέκνα για τα οποία μπορείτε να εκδώσετε βεβαίωση.</p>", form("gender", list))))
            Case "gender" : req.Send(Page("Φύλο μαθητή", form("result", GovHidden("child", req.Value("child")) & radio("gender", "Άρρεν", "Άρρεν") & radio("gender", "Θήλυ", "Θήλυ"))))
            Case Else
                Dim i As Integer
                Dim k = If(Integer.TryParse(req.Value("child"), i) AndAlso i >= 0 AndAlso i < kids.Count, kids(i), Nothing)
                If k Is Nothing OrElse A(k, "gender") <> req.Value("gender") Then req.Send(Page("Βεβαίωση φοίτησης", "<p>Δεν βρέθηκαν στοιχεία φοίτησης για τον μαθητή.</p>")) : Return
                Dim dl = "<dl>"
                For Each f In {"Ονοματεπώνυμο μαθητή|name", "Όνομα Σχολείου Φοίτησης|school", "Σχολικό έτος|year", "Τάξη Εγγραφής στο τρέχον σχολικό έτος|class", "Αριθμός Μητρώου (ΑΜ) του μαθητή στο σχολείο|am", "Διεύθυνση Εκπαίδευσης όπου υπάγεται το σχολείο|directorate"}
                    dl &= "<dt><span>" & H(f.Split("|"c)(0)) & "</span></dt><dd>" & H(If(f.EndsWith("|name"), A(k, "firstname") & " " & A(k, "surname"), A(k, f.Split("|"c)(1)))) & "</dd>"
                Next
                req.Send(Page("Βεβαίωση φοίτησης", dl & "</dl>"))
        End Select
    End Sub

    ' mitroo.epan.gov.gr: 'Είσοδος με κωδικούς TaxisNet', sign-in, AMKA (formcontrolname amka), then the certifications grid or the no-certification text.
    Private Sub Mitroo(req As PortalRequest)
        Dim p = req.SignedIn(req.Host, False)
        If p Is Nothing OrElse req.Path = "/" Then
            req.Send(Page("Μητρώο ατόμων με αναπηρία", "<a href=""" & GsisUrl(req, "/amka") & """><h5>Είσοδος με κωδικούς TaxisNet</h5></a>"))
            Return
        End If
        If req.Path = "/amka" AndAlso req.Context.Request.HttpMethod = "POST" Then
            If req.Value("amka").Trim() <> A(p, "amka") Then
                req.Send(Page("Μητρώο ατόμων με αναπηρία", "<p>Ο ΑΜΚΑ δεν αντιστοιχεί στον συνδεδεμένο χρήστη.</p>")) : Return
            End If
            req.Session()("mitroo:amka") = A(p, "amka")
            If GovFind("gov", "disability", "amka", A(p, "amka")) Is Nothing Then
                req.Send(Page("Μητρώο ατόμων με αναπηρία", "<p>Δεν βρέθηκε ψηφιοποιημένη πιστοποίηση αναπηρίας για τον ΑΜΚΑ " & H(A(p, "amka")) & ".</p>"))
            Else
                req.Send(Page("Μητρώο ατόμων με αναπηρία", "<nav><a href=""/certifications""><span>Στοιχεία Πιστοποιήσεων</span></a></nav>" & GovField("Ονοματεπώνυμο", A(p, "name") & " " & A(p, "surname"))))
            End If
            Return
        End If
        Dim d = If(req.Path = "/certifications" AndAlso req.Session().ContainsKey("mitroo:amka"), GovFind("gov", "disability", "amka", req.Session()("mitroo:amka")), Nothing)
        If d Is Nothing Then
            req.Send(Page("Μητρώο ατόμων με αναπηρία", "<form method=""post"" action=""/amka""><label>ΑΜΚΑ <input formcontrolname=""amka"" name=""amka""></label> <button type=""submit""><span>Είσοδος</span></button></form>"))
            Return
        End If
        Dim row = String.Join("", {A(d, "decision"), A(d, "center"), A(d, "percent") & "%", A(d, "date"), A(d, "from"), A(d, "to"), A(d, "status")}.Select(Function(c) "<td>" & H(c) & "</td>"))
        req.Send(Page("Στοιχεία Πιστοποιήσεων", "<div class=""k-grid""><div class=""k-grid-header""><table><thead><tr><th>Απόφαση</th><th>ΚΕΠΑ</th><th>Ποσοστό</th><th>Ημ. απόφασης</th><th>Από</th><th>Έως</th><th>Κατάσταση</th></tr></thead></table></div>" &
            "<div class=""k-grid-content""><table><tbody><tr>" & row & "</tr></tbody></table></div></div>"))
    End Sub
End Class
