' Stand-in for the DYPA e-services (eservices.oaed.gr): the start page, the sign-in through the
' shared GSIS pages (Common.vb), the AMKA check, the registrant's page and the list of
' unemployment cards, from data\dypa.xml by the afm of the person signed in.
Imports System.Xml.Linq

Public Class Dypa
    Implements IPortalHandler

    ''' <summary>
    ''' Registrants and their cards come only from data\dypa.xml, which is read once when the
    ''' handler is built, so later edits to the file show only after a restart.
    ''' </summary>
    Private ReadOnly Doc As XDocument = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "dypa.xml"))

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        If req.Host <> "eservices.oaed.gr" Then Return False
        Dim s = req.Session()
        Dim post = req.Context.Request.HttpMethod = "POST"
        Dim pg = (req.Value("p") & "::").Split(":"c)(1)
        If pg = "" OrElse pg = "LOGIN_DESKTOP" Then
            req.Send(Page("ΔΥΠΑ", "<h2>Ηλεκτρονικές Υπηρεσίες ΔΥΠΑ</h2><a href='/pls/apex/f?p=110:LOGIN_TAXIS'>Σύνδεση στο Σύστημα μέσω πιστοποίησης από την ΑΑΔΕ</a>"))
        ElseIf pg = "LOGIN_TAXIS" Then
            req.Send(Page("ΔΥΠΑ", "<a href='/pls/apex/f?p=110:AMKA'>Είσοδος στη ΑΑΔΕ</a>"))
        Else
            Dim person = req.RequireSignIn("dypa", False)
            If person Is Nothing Then Return True
            Dim reg = Doc.Root.Elements("registrant").FirstOrDefault(Function(r) A(r, "afm") = A(person, "afm"))
            If pg = "AMKA" Then
                Dim msg = ""
                If post Then
                    If req.Value("robot") = "" Then
                        msg = "Επιβεβαιώστε ότι δεν είστε ρομπότ."
                    ElseIf req.Value("amka").Trim() <> A(person, "amka") Then
                        msg = "Ο ΑΜΚΑ δεν αντιστοιχεί στον χρήστη που συνδέθηκε."
                    Else
                        s("dypa-amka") = A(person, "amka")
                        req.Redirect("/pls/apex/f?p=110:HOME")
                        Return True
                    End If
                End If
                req.Send(Page("ΔΥΠΑ", "<form method='post'><p style='color:red'>" & msg & "</p>ΑΜΚΑ <input type='text' id='ctl00_MainContent2_AMKA' name='amka'/>" &
                    "<label><input type='checkbox' id='ctl00_MainContent2_checkbox' name='robot'/>Δεν είμαι ρομπότ</label>" &
                    "<input type='submit' id='ctl00_MainContent2_SubmitAMKA' value='Υποβολή'/></form>"))
            ElseIf Not s.ContainsKey("dypa-amka") OrElse s("dypa-amka") <> A(person, "amka") Then
                req.Redirect("/pls/apex/f?p=110:AMKA")
            ElseIf reg Is Nothing Then
                req.Send(Page("ΔΥΠΑ", "<p>Δεν υπάρχει εγγραφή στο μητρώο της ΔΥΠΑ για τον ΑΜΚΑ " & H(s("dypa-amka")) & ".</p>"))
            ElseIf pg = "CARDS" Then
                Dim cols = {"ISACTIVE", "STARTDATE", "ENDDATE", "REGNUMBER", "ORGTITLE"}
                req.Send(Page("ΔΥΠΑ", "<h2>Δελτία Ανεργίας</h2><table class='uReport uReportHorizontal'><thead><tr>" &
                    String.Concat(cols.Select(Function(c) "<th id='" & c & "'>" & c & "</th>")) & "</tr></thead><tbody>" &
                    String.Concat(reg.Elements("card").Select(Function(c) "<tr>" &
                        String.Concat(cols.Select(Function(n) "<td headers='" & n & "'>" & H(A(c, n.ToLowerInvariant())) & "</td>")) & "</tr>")) & "</tbody></table>"))
            Else
                Dim active = reg.Elements("card").FirstOrDefault(Function(c) A(c, "isactive") = "ΕΝΕΡΓΟ ΔΕΛΤΙΟ")
                req.Send(Page("ΔΥΠΑ", "<div class='ui-dialog' id='notice'><a class='ui-dialog-titlebar-close' href='#' onclick=""document.getElementById('notice').style.display='none'"">Κλείσιμο</a>" &
                    "<p>Ενημερώστε έγκαιρα τα στοιχεία επικοινωνίας σας.</p></div><table>" &
                    "<tr><td>ΟΝΟΜΑΤΕΠΩΝΥΜΟ</td><td>" & H(A(person, "surname") & " " & A(person, "name")) & "</td></tr>" &
                    "<tr><td>ΑΡΙΘΜΟΣ ΜΗΤΡΩΟΥ ΔΥΠΑ</td><td>" & H(A(reg, "regno")) & "</td></tr>" &
                    If(active Is Nothing, "", "<tr><td>Χρονικό διάστημα για την επόμενη ανανέωση του Δελτίου Ανεργίας</td><td>" & H(A(active, "renewal")) & "</td></tr>") &
                    "</table><a href='/pls/apex/f?p=110:CARDS'>Δελτία Ανεργίας</a>"))
            End If
        End If
        Return True
    End Function
End Class
