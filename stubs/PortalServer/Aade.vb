' Stand-in for the AADE (tax authority) web applications on www1.aade.gr that the program drives with
' Chrome: the registry (saadeapps3/comregistry), lease declarations (sgsisapps/plcs), myCAR, form E9
' (etak), the heating-allowance applications (saadeapps5/myThermansiApp-web) and the heating invoices
' declaration (aadeapps3/myThermansi). Plain pages with the ids, names and texts the program's code
' looks for, filled from data\persons.xml and data\aade.xml; submitted invoices are kept in aade.xml.
' Every application signs in through the GSIS sign-in (PortalRequest.RequireSignIn).
Imports System.Globalization
Imports System.Xml.Linq

''' <summary>
''' Serves www1.aade.gr by matching the lower-cased path, with trailing slashes removed, against
''' fixed section prefixes. The myThermansi start page is the one page served without sign-in; every
''' other section first requires a taxisnet sign-in, then gets the person's record and the rest of
''' the path. Rows are picked by afm from one XML document that is loaded once and shared under
''' SyncLock. Only the invoice section writes: it opens a new ΠΡΟΣΩΡΙΝΗ declaration only when the
''' latest one is missing or submitted, and saves the file after each change. The dialog's script
''' posts each invoice and appends the returned row.
''' </summary>
Public Class Aade
    Implements IPortalHandler

    Private Shared ReadOnly DataFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "aade.xml")
    Private Shared ReadOnly Data As XDocument = XDocument.Load(DataFile)

    ''' <summary>The family's records of one kind for an AFM.</summary>
    Private Shared Function Rows(kind As String, afm As String) As List(Of XElement)
        SyncLock Data
            Return Data.Root.Elements(kind).Where(Function(e) A(e, "afm") = afm).ToList()
        End SyncLock
    End Function

    Private Shared Function D(text As String) As Date
        Return Date.ParseExact(text, "dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        If req.Host <> "www1.aade.gr" Then Return False
        Dim path = req.Path.TrimEnd("/"c).ToLowerInvariant()
        If path = "/aadeapps3/mythermansi" Then
            ' The public start page; the invoices behind it need the sign-in.
            req.Send(Page("myThermansi", "<h2>myThermansi</h2><div class=""btn1"" onclick=""location.href='/aadeapps3/myThermansi/parastatika'"" style=""cursor:pointer;border:1px solid #36c;padding:8px;width:220px""><p>Τα Παραστατικά μου</p></div>"))
            Return True
        End If
        Dim section = {"/saadeapps3/comregistry", "/sgsisapps/plcs", "/saadeapps3/mycar", "/etak", "/saadeapps5/mythermansiapp-web", "/aadeapps3/mythermansi/parastatika"}.
            FirstOrDefault(Function(s) path = s OrElse path.StartsWith(s & "/"))
        If section Is Nothing Then Return False
        Dim p = req.RequireSignIn("taxisnet")
        If p Is Nothing Then Return True
        Dim rest = path.Substring(section.Length)
        Select Case section
            Case "/saadeapps3/comregistry" : ComRegistry(req, p)
            Case "/sgsisapps/plcs" : Leases(req, p, rest)
            Case "/saadeapps3/mycar" : MyCar(req, p, rest)
            Case "/etak" : E9(req, p, rest)
            Case "/saadeapps5/mythermansiapp-web" : HeatApplications(req, p, rest)
            Case Else : Invoices(req, p, rest)
        End Select
        Return True
    End Function

    ' ---- Registry: one page with the three tabs' inputs; the #!/ fragment shows one of them.
    Private Sub ComRegistry(req As PortalRequest, p As XElement)
        Dim field = Function(label As String, model As String, value As String) "<label>" & H(label) & " <input type=""text"" ng-model=""" & model & """ value=""" & H(value) & """ size=""40"" readonly></label><br>"
        Dim home = A(p, "street") & " " & A(p, "streetno") & " ΤΚ:" & A(p, "tk") & " " & A(p, "city")
        req.Send(Page("Μητρώο & Επικοινωνία",
            "<p><a href=""#!/mhtrwofusikouhistory"">Μητρώο</a> | <a href=""#!/mhtrwoepikoinwnias"">Επικοινωνία</a> | <a href=""#!/mhtrwoiban"">IBAN</a></p>" &
            "<div class=""tab"" id=""mhtrwofusikouhistory""><h3>Στοιχεία μητρώου φυσικού προσώπου</h3>" &
            field("Α.Φ.Μ.", "mhtrwofusikou.afm", A(p, "afm")) & field("Δ.Ο.Υ.", "mhtrwofusikou.armodiadoy", A(p, "doy")) &
            field("Επώνυμο Όνομα", "mhtrwofusikou.epwnymoa", (A(p, "surname") & " " & A(p, "name")).Trim()) &
            field("Πατέρας", "mhtrwofusikou.epwnymob", (A(p, "fathersurname") & " " & A(p, "father")).Trim()) &
            field("Μητέρα", "mhtrwofusikou.epwnymoc", (A(p, "mothersurname") & " " & A(p, "mother")).Trim()) &
            field("Ημ. γέννησης", "mhtrwofusikou.hmgennhshs", A(p, "birthdate")) & field("Τόπος γέννησης", "mhtrwofusikou.xwragennhshs", A(p, "birthplace")) &
            field("Υπηκοότητα", "mhtrwofusikou.yphkoothta", A(p, "nationality")) & field("Οικ. κατάσταση", "mhtrwofusikou.oikogkatastash", A(p, "familystatus")) &
            field("Κατοικία", "mhtrwofusikou.dieykatoikias", If(A(p, "street") = "", "", home)) &
            field("Είδος ταυτότητας", "mhtrwofusikou.eidostaytothtas", A(p, "idtype")) & field("Αρ. ταυτότητας", "mhtrwofusikou.artaytothtas", A(p, "idnumber")) &
            field("Ημ. έκδοσης", "mhtrwofusikou.hmekdoshs", A(p, "iddate")) & field("Εκδούσα αρχή", "mhtrwofusikou.ekdoysaarxh", A(p, "idauthority")) &
            field("Ημ. θανάτου", "mhtrwofusikou.hmthanatoy", A(p, "deathdate")) & "</div>" &
            "<div class=""tab"" id=""mhtrwoepikoinwnias""><h3>Στοιχεία επικοινωνίας</h3>" &
            field("E-mail", "ldapinfo.mail", A(p, "email")) & field("Κινητό", "ldapinfo.mobilenumber", A(p, "mobile")) &
            field("Σταθερό", "ldapinfo.phonenumber", A(p, "phone")) & "</div>" &
            "<div class=""tab"" id=""mhtrwoiban""><h3>Λογαριασμός IBAN</h3>" & field("IBAN", "ibaninfo.iban", A(p, "iban")) & "</div>" &
            "<script>function show(){var h=location.hash.replace('#!/',''),t=document.querySelectorAll('.tab');" &
            "for(var i=0;i<t.length;i++)t[i].style.display=(t[i].id==h||(h==''&&i==0))?'block':'none';}window.onhashchange=show;show();</script>"))
    End Sub

    ' ---- Lease declarations: filter form, list of the person's leases as tenant, one lease's details.
    Private Sub Leases(req As PortalRequest, p As XElement, rest As String)
        Dim leases = Rows("rental", A(p, "afm"))
        If rest = "" Then
            Dim years = leases.Select(Function(l) D(A(l, "start")).Year).Distinct().OrderByDescending(Function(y) y)
            req.Send(Page("Δηλώσεις πληροφοριακών στοιχείων μισθώσεων", "<h3>Αναζήτηση δηλώσεων μίσθωσης (μισθωτής)</h3><form method=""post"" action=""/sgsisapps/plcs/list"">" &
                "<select name=""yearShow""><option value=""PLCSALL"">Όλες</option><option value=""PLCSACTIVEONLY"">Μόνο ενεργές</option>" &
                String.Concat(years.Select(Function(y) "<option value=""" & y & """>" & y & "</option>")) &
                "</select> <input type=""submit"" name=""button1"" value=""Αναζήτηση""></form>"))
        ElseIf rest = "/list" Then
            Dim show = req.Value("yearShow")
            Dim found = leases.Where(Function(l) show = "PLCSALL" OrElse (show = "PLCSACTIVEONLY" AndAlso D(A(l, "end")) >= Date.Today) OrElse
                                         D(A(l, "start")).Year.ToString() = show)
            Dim img = "data:image/svg+xml,%3Csvg xmlns='http://www.w3.org/2000/svg' width='18' height='18'%3E%3Crect width='18' height='18' fill='%2336c'/%3E%3C/svg%3E"
            req.Send(Page("Δηλώσεις μίσθωσης", "<table><tr><td class=""textbluelec6""><table border=""1"">" &
                "<tr><th>Αρ. δήλωσης</th><th>Υποβολή</th><th>Εκμισθωτής</th><th>Ακίνητο</th><th>Αποδοχή</th><th>Προβολή</th></tr>" &
                String.Concat(found.Select(Function(l) "<tr style=""background-color:#eef""><td>" & H(A(l, "number")) & "</td><td>" & H(A(l, "submitted")) &
                    "</td><td>" & H(A(l, "ownername")) & " (" & H(A(l, "ownerafm")) & ")</td><td>" & H(A(l, "street") & " " & A(l, "no") & ", " & A(l, "tk")) &
                    "</td><td>" & H(A(l, "accepted")) & "</td><td><form method=""post"" action=""/sgsisapps/plcs/details""><input type=""hidden"" name=""number"" value=""" &
                    H(A(l, "number")) & """><input type=""image"" alt=""Προβολή"" src=""" & img & """></form></td></tr>")) &
                "</table></td></tr></table>"))
        ElseIf rest = "/details" Then
            Dim l = leases.FirstOrDefault(Function(x) A(x, "number") = req.Value("number"))
            If l Is Nothing Then req.Send(Page("Δήλωση μίσθωσης", "<p>Δεν βρέθηκε η δήλωση.</p>"), 404) : Return
            Dim row = Function(n As Integer, label As String, cells As String()) "<tr class=""displaySubmissionDetails1""><td>" & n & "</td><td>" & H(label) & "</td><td>:</td>" &
                String.Concat(cells.Select(Function(c) "<td>" & H(c) & "</td>")) & "</tr>"
            req.Send(Page("Δήλωση μίσθωσης " & A(l, "number"), "<h3>Δήλωση πληροφοριακών στοιχείων μίσθωσης " & H(A(l, "number")) & "</h3>" &
                "<table><tr class=""displaysubmissiondetails1""><td>Α.Φ.Μ. εκμισθωτή</td><td>" & H(A(l, "ownerafm")) & "</td><td>Ονοματεπώνυμο</td><td>" & H(A(l, "ownername")) & "</td></tr></table>" &
                "<table><tr><td>Έναρξη μίσθωσης</td><td class=""textbluelec"">" & H(A(l, "start")) & "</td></tr><tr><td>Λήξη μίσθωσης</td><td class=""textbluelec"">" & H(A(l, "end")) & "</td></tr></table>" &
                "<table id=""propertyTable0"" border=""1"">" & row(1, "Οδός / Αριθμός / Τ.Κ.", {A(l, "street"), A(l, "no"), A(l, "tk")}) & row(2, "Περιοχή", {A(l, "area")}) &
                row(3, "Επιφάνεια (τ.μ.)", {A(l, "size")}) & row(4, "Αρ. παροχής ρεύματος", {A(l, "electricity")}) & "</table>"))
        Else
            req.Send(Page("404", "<h1>404</h1>"), 404)
        End If
    End Sub

    ' ---- myCAR: Τέλη, then Ειδοποιητήρια with the plate(s), and the vehicles' status page.
    Private Sub MyCar(req As PortalRequest, p As XElement, rest As String)
        Dim cars = Rows("car", A(p, "afm"))
        Dim tile = Function(text As String, go As String) "<div class=""tile"" onclick=""location.href='/saadeapps3/myCAR/" & go & "'"" style=""cursor:pointer;border:1px solid #36c;padding:8px;width:220px"">" & H(text) & "</div>"
        Select Case rest
            Case "" : req.Send(Page("myCAR", "<h2>myCAR</h2>" & tile("Τέλη Κυκλοφορίας", "teli") & tile("Κατάσταση Οχημάτων", "katastasi")))
            Case "/teli" : req.Send(Page("myCAR - Τέλη", "<h3>Τέλη Κυκλοφορίας</h3>" & tile("Ειδοποιητήρια", "eidopoiitiria")))
            Case "/eidopoiitiria"
                If cars.Count = 0 Then req.Send(Page("myCAR - Ειδοποιητήρια", "<p>Από τα τηρούμενα στοιχεία στα αρχεία της ΑΑΔΕ δεν εμφανίζονται οχήματα στην ιδιοκτησία σας.</p>")) : Return
                Dim html = "<h3>Ειδοποιητήρια τελών κυκλοφορίας</h3><label>Αριθμός κυκλοφορίας <input type=""text"" ng-model=""userdetails.arkykl"" value=""" &
                    If(cars.Count = 1, H(A(cars(0), "plate")), "") & """ readonly></label>"
                If cars.Count > 1 Then
                    html &= " <input type=""button"" ng-click=""openMyModalSelectArKykl()"" value=""Επιλογή οχήματος"" onclick=""document.getElementById('sel').style.display='block'"">" &
                        "<div id=""sel"" class=""modal"" style=""display:none;border:1px solid #888;padding:8px""><span class=""ui-select-toggle"" onclick=""document.getElementById('ch').style.display='block'"">Επιλέξτε όχημα ▾</span> " &
                        "<input type=""search"" class=""ui-select-search"" onkeydown=""if(event.key=='Escape')document.getElementById('ch').style.display='none'"">" &
                        "<ul class=""ui-select-choices"" id=""ch"" style=""display:none""><li><div class=""ui-select-choices-row""><span>Επιλογή όλων</span></div></li>" &
                        String.Concat(cars.Select(Function(c) "<li><div class=""ui-select-choices-row""><span>" & H(A(c, "plate")) & "</span></div></li>")) &
                        "</ul><button type=""button"" onclick=""document.getElementById('sel').style.display='none'"">Κλείσιμο</button></div>"
                End If
                req.Send(Page("myCAR - Ειδοποιητήρια", html & "<p><button type=""button"" onclick=""location.href='/saadeapps3/myCAR/katastasi'"">Κατάσταση Οχημάτων</button></p>"))
            Case "/katastasi"
                req.Send(Page("myCAR - Κατάσταση Οχημάτων", "<h3>Κατάσταση Οχημάτων (Α.Φ.Μ. " & H(A(p, "afm")) & ")</h3><table border=""1""><tr><th>Αρ. κυκλοφορίας</th><th>Είδος</th><th>Κατάσταση</th><th>Ποσοστό</th><th>Από</th></tr>" &
                    String.Concat(cars.Select(Function(c) "<tr>" & String.Concat({"plate", "kind", "status", "share", "since"}.Select(Function(k) "<td>" & H(A(c, k)) & "</td>")) & "</tr>")) & "</table>"))
            Case Else : req.Send(Page("404", "<h1>404</h1>"), 404)
        End Select
    End Sub

    ' ---- Form E9: enter, (for accountants) choose own AFM, year, "Περιουσιακή Κατάσταση" table 1.
    Private Sub E9(req As PortalRequest, p As XElement, rest As String)
        Select Case rest
            Case ""
                req.Send(Page("Ε9", "<h3>Δήλωση Στοιχείων Ακινήτων (Ε9)</h3><button id=""pt1:cbEnter"" type=""button"" onclick=""location.href='/etak/faces/" &
                    If(A(p, "accountant") = "true", "choose", "main") & "'"">Είσοδος</button>"))
            Case "/faces/choose"
                req.Send(Page("Ε9", "<button type=""button"" onclick=""location.href='/etak/faces/main'"">Θέλω να μπω με τον Α.Φ.Μ. μου</button> " &
                    "<button type=""button"">Θέλω να μπω ως εκπρόσωπος</button>"))
            Case "/faces/main"
                If A(p, "deathdate") <> "" Then req.Send(Page("Ε9", "<div class=""x18e"">Για τον Α.Φ.Μ. " & H(A(p, "afm")) & " έχει δηλωθεί θάνατος (" & H(A(p, "deathdate")) & ").</div>")) : Return
                Dim props = Rows("e9property", A(p, "afm"))
                Dim first = If(props.Count = 0, Date.Today.Year, Math.Min(Date.Today.Year, props.Min(Function(e) CInt(A(e, "since")))))
                Dim years = Enumerable.Range(first, Date.Today.Year - first + 1).Reverse().ToList()
                Dim asked = CInt(Val(req.Value("year"))) : Dim year = If(years.Contains(asked), asked, years(0))
                Dim html = "<label>Έτος <select id=""pt1:yearSelect"" onchange=""location.href='/etak/faces/main?year='+this.value"">" &
                    String.Concat(years.Select(Function(y) "<option value=""" & y & """" & If(y = year, " selected", "") & ">" & y & "</option>")) & "</select></label> " &
                    "<a id=""pt1:estatesAndLandsTab"" href=""/etak/faces/main?year=" & year & "&amp;tab=estates"">Περιουσιακή Κατάσταση</a>"
                If req.Value("tab") = "estates" Then
                    Dim held = props.Where(Function(e) CInt(A(e, "since")) <= year AndAlso (A(e, "until") = "" OrElse CInt(A(e, "until")) > year)).ToList()
                    Dim cols = {"c13", "atak", "c43", "kaek", "c30", "dimos", "c14", "address", "c29", "tk", "c23", "size", "c69", "electricity"}
                    html &= "<h4>Πίνακας 1 - Έτος " & year & "</h4><table class=""x17f"" border=""1""><thead><tr><th>Α.Τ.Α.Κ.</th><th>Κ.Α.Ε.Κ.</th><th>Δήμος</th><th>Διεύθυνση</th><th>Τ.Κ.</th><th>Επιφάνεια</th><th>Αρ. παροχής</th></tr></thead><tbody>" &
                        String.Concat(held.Select(Function(e, i) "<tr>" & String.Concat(Enumerable.Range(0, 7).Select(Function(k) "<td><span id=""pt1:r1:1:t2:" & i & ":" & cols(2 * k) & """>" &
                            H(A(e, cols(2 * k + 1))) & "</span></td>")) & "</tr>")) & "</tbody></table>"
                End If
                req.Send(Page("Ε9 - " & year, html))
            Case Else : req.Send(Page("404", "<h1>404</h1>"), 404)
        End Select
    End Sub

    ' ---- Heating-allowance applications: "Οι Αιτήσεις μου" and the applications table.
    Private Sub HeatApplications(req As PortalRequest, p As XElement, rest As String)
        If rest = "/aitiseis" Then
            Dim apps = Rows("heatapplication", A(p, "afm"))
            req.Send(Page("Οι Αιτήσεις μου", "<h3>Οι Αιτήσεις μου</h3><table id=""pn_id_1-table"" border=""1""><thead><tr><th>Αρ. αίτησης</th><th>Κατάσταση</th><th>Περίοδος</th><th>Ημερομηνία</th><th>Αποτέλεσμα</th></tr></thead><tbody>" &
                If(apps.Count = 0, "<tr><td colspan=""5"">Δεν βρέθηκαν αιτήσεις για τον Α.Φ.Μ. " & H(A(p, "afm")) & ".</td></tr>",
                   String.Concat(apps.Select(Function(x) "<tr>" & String.Concat({"number", "state", "period", "date", "result"}.Select(Function(k) "<td>" & H(A(x, k)) & "</td>")) & "</tr>"))) &
                "</tbody></table>"))
        Else
            req.Send(Page("myThermansi - Επίδομα θέρμανσης", "<h2>Επίδομα θέρμανσης</h2><div class=""btn2 tile"" onclick=""location.href='/saadeapps5/myThermansiApp-web/aitiseis'"" style=""cursor:pointer;border:1px solid #36c;padding:8px;width:220px""><p>Οι Αιτήσεις μου</p></div>"))
        End If
    End Sub

    ' ---- myThermansi invoices: the person's declaration, the invoice dialog with its calendar, and
    ' the records of what was submitted (aade.xml, "declaration" with its "invoice" children).
    Private Sub Invoices(req As PortalRequest, p As XElement, rest As String)
        Dim afm = A(p, "afm")
        If Rows("heatapplication", afm).Count = 0 Then req.Send(Page("Τα Παραστατικά μου", "<h4>Δεν έχετε δικαίωμα υποβολής δήλωσης παραστατικών, καθώς δεν βρέθηκε αίτηση επιδόματος θέρμανσης.</h4>")) : Return
        Dim post = req.Context.Request.HttpMethod = "POST"
        Dim base = "/aadeapps3/myThermansi/parastatika"
        SyncLock Data
            Dim current = Rows("declaration", afm).OrderBy(Function(x) CInt(A(x, "number"))).LastOrDefault()
            Dim open = current IsNot Nothing AndAlso A(current, "state") = "ΠΡΟΣΩΡΙΝΗ"
            Dim NewDeclaration = Function(kind As String) As XElement
                                     current = New XElement("declaration", New XAttribute("afm", afm), New XAttribute("number", Rows("declaration", afm).Count + 1),
                                         New XAttribute("kind", kind), New XAttribute("state", "ΠΡΟΣΩΡΙΝΗ"), New XAttribute("created", Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)))
                                     Data.Root.Add(current)
                                     Return current
                                 End Function
            If post AndAlso rest = "/tropopoiitiki" Then
                If Not open Then NewDeclaration.Invoke("Τροποποιητική") : Data.Save(DataFile)
                req.Redirect(base) : Return
            ElseIf post AndAlso rest = "/ypovoli" Then
                If open Then current.SetAttributeValue("state", "ΥΠΟΒΛΗΘΗΚΕ") : Data.Save(DataFile)
                req.Redirect(base) : Return
            ElseIf post AndAlso rest = "/invoice" Then
                If current IsNot Nothing AndAlso Not open Then req.Send("<tr><td colspan=""5"">Η δήλωση έχει υποβληθεί: δημιουργήστε τροποποιητική δήλωση.</td></tr>", 409) : Return
                Dim names = {"arepitagis", "afmekdoti", "companyname", "poso", "hmerominia"}
                If names.Any(Function(n) req.Value(n).Trim() = "") Then req.Send("<tr><td colspan=""5"">Συμπληρώστε όλα τα πεδία του παραστατικού.</td></tr>", 400) : Return
                If current Is Nothing Then NewDeclaration.Invoke("Αρχική")
                Dim inv As New XElement("invoice", names.Select(Function(n) New XAttribute(n, req.Value(n).Trim())))
                If req.Value("sharedbuilding") <> "" Then
                    For Each n In {"arepitagis2", "afmekdoti2", "poso2"}
                        inv.SetAttributeValue(n, req.Value(n).Trim())
                    Next
                End If
                current.Add(inv)
                Data.Save(DataFile)
                req.Send(InvoiceRow(inv)) : Return
            ElseIf rest <> "" Then
                req.Send(Page("404", "<h1>404</h1>"), 404) : Return
            End If
            Dim html = "<h3>Δήλωση παραστατικών δαπανών θέρμανσης - Α.Φ.Μ. " & H(afm) & "</h3>" &
                If(current Is Nothing, "<p>Δεν έχει υποβληθεί δήλωση.</p>", "<p>Δήλωση " & H(A(current, "number")) & " (" & H(A(current, "kind")) & ", " & H(A(current, "created")) & "): " & H(A(current, "state")) & "</p>") &
                "<p><label><input type=""checkbox"" id=""apodoxiCheckBox""> Αποδέχομαι ότι τα στοιχεία είναι αληθή</label></p>"
            If current Is Nothing OrElse open Then
                html &= "<button type=""button"" class=""btn btn-primary"" onclick=""openInv()"">Εισαγωγή Παραστατικού</button>"
                If open Then html &= " <form method=""post"" action=""" & base & "/ypovoli"" style=""display:inline""><button type=""submit"">Υποβολή Δήλωσης</button></form>"
            Else
                html &= "<button id=""button-basic"" type=""button"" onclick=""document.getElementById('actions').style.display='block'"">Ενέργειες ▾</button>" &
                    "<ul id=""actions"" style=""display:none""><li><a href=""#"" onclick=""document.getElementById('tropo').submit();return false;"">Δημιουργία Τροποποιητικής Δήλωσης</a></li></ul>" &
                    "<form id=""tropo"" method=""post"" action=""" & base & "/tropopoiitiki""></form>"
            End If
            html &= "<table border=""1""><thead><tr><th>Αρ. παραστατικού</th><th>Α.Φ.Μ. εκδότη</th><th>Επωνυμία</th><th>Ποσό</th><th>Ημερομηνία</th></tr></thead><tbody id=""list"">" &
                If(current Is Nothing, "", String.Concat(current.Elements("invoice").Select(AddressOf InvoiceRow))) & "</tbody></table>" & InvoiceDialog
            req.Send(Page("Τα Παραστατικά μου", html))
        End SyncLock
    End Sub

    Private Shared Function InvoiceRow(inv As XElement) As String
        Return "<tr>" & String.Concat({"arepitagis", "afmekdoti", "companyname", "poso", "hmerominia"}.Select(Function(k) "<td>" & H(A(inv, k)) & "</td>")) & "</tr>"
    End Function

    ''' <summary>The invoice dialog: fields, a month calendar (day cells span[data-date='yyyy-m-d'],
    ''' months from 0), the shared-building fields, and the save button that posts it.</summary>
    Private Const InvoiceDialog As String = "
<div class='modal' id='modal' style='display:none;border:2px solid #36c;padding:10px;margin-top:10px'>
 <form id='inv' onsubmit='return false'>
  <label>Αρ. παραστατικού <input name='arepitagis'></label><br>
  <label>Α.Φ.Μ. εκδότη <input name='afmekdoti'></label><br>
  <label>Επωνυμία <input name='companyname'></label><br>
  <label>Ποσό <input name='poso'></label><br>
  <label>Ημερομηνία <input name='hmerominia' id='hmerominia' readonly></label>
  <button type='button' class='p-datepicker-dropdown' onclick='openCal()'>&#128197;</button>
  <div id='cal' style='display:none;border:1px solid #888;padding:4px'>
   <button type='button' class='p-datepicker-prev-button' onclick='move(-1)'>&lt;</button>
   <button type='button' class='p-datepicker-select-month' id='mon'></button>
   <button type='button' class='p-datepicker-select-year' id='yr'></button>
   <button type='button' class='p-datepicker-next-button' onclick='move(1)'>&gt;</button>
   <div id='days'></div>
  </div><br>
  <label><input type='checkbox' name='sharedbuilding' onchange=""document.getElementById('shared').style.display=this.checked?'block':'none'""> Κοινόχρηστα πολυκατοικίας</label>
  <div id='shared' style='display:none'>
   <label>Αρ. παραστατικού κοινοχρήστων <input name='arepitagis2'></label><br>
   <label>Α.Φ.Μ. διαχειριστή <input name='afmekdoti2'></label><br>
   <label>Ποσό <input name='poso2'></label>
  </div>
 </form>
 <div class='modal-footer'><button type='button' class='btn btn-secondary' onclick=""document.getElementById('modal').style.display='none'"">Άκυρο</button>
  <button type='button' class='btn btn-info' onclick='save()'>Αποθήκευση</button></div>
</div>
<script>
var M=['Ιανουάριος','Φεβρουάριος','Μάρτιος','Απρίλιος','Μάιος','Ιούνιος','Ιούλιος','Αύγουστος','Σεπτέμβριος','Οκτώβριος','Νοέμβριος','Δεκέμβριος'],cy,cm;
function el(i){return document.getElementById(i);}
function openInv(){el('inv').reset();el('shared').style.display='none';el('cal').style.display='none';el('modal').style.display='block';}
function openCal(){var d=new Date();cy=d.getFullYear();cm=d.getMonth();draw();el('cal').style.display='block';}
function move(k){cm+=k;if(cm<0){cm=11;cy--;}if(cm>11){cm=0;cy++;}draw();}
function draw(){el('mon').textContent=M[cm];el('yr').textContent=cy;var h='',n=new Date(cy,cm+1,0).getDate();
 for(var d=1;d<=n;d++)h+='<span style=\'padding:2px;cursor:pointer\' data-date=\''+cy+'-'+cm+'-'+d+'\' onclick=\'pick('+d+')\'>'+d+'</span> ';el('days').innerHTML=h;}
function pick(d){el('hmerominia').value=('0'+d).slice(-2)+'/'+('0'+(cm+1)).slice(-2)+'/'+cy;el('cal').style.display='none';}
function save(){var b=new URLSearchParams(new FormData(el('inv')));el('modal').style.display='none';
 fetch('/aadeapps3/myThermansi/parastatika/invoice',{method:'POST',body:b}).then(function(r){return r.text();}).then(function(t){el('list').insertAdjacentHTML('beforeend',t);});}
</script>"
End Class
