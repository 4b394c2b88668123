' Stand-in for the OPEKA allowance portals: www.epidomastegasis.gr/pub (housing allowance), keaprogram.gr/pubnr (KEA),
' www.idika.gr/kot (social electricity tariff) and www.idika.gr/epidomapaidiou/<year> (child benefit A21).
' Each: login page, GSIS sign-in (Common.vb), AMKA page, the signed-in person's applications from data\opeka.xml.
Imports System.Globalization
Imports System.Xml.Linq

Public Class OpekaPortal
    Implements IPortalHandler

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        Dim kind = "", base = ""
        Dim parts = req.Path.Split("/"c)
        If req.Host = "www.epidomastegasis.gr" AndAlso req.Path.StartsWith("/pub/") Then
            kind = "stegasi" : base = "/pub"
        ElseIf req.Host = "keaprogram.gr" AndAlso req.Path.StartsWith("/pubnr/") Then
            kind = "kea" : base = "/pubnr"
        ElseIf req.Host = "www.idika.gr" AndAlso req.Path.StartsWith("/kot/") Then
            kind = "kot" : base = "/kot"
        ElseIf req.Host = "www.idika.gr" AndAlso parts.Length > 3 AndAlso parts(1) = "epidomapaidiou" Then
            kind = "a21" : base = "/epidomapaidiou/" & parts(2)
        Else
            Return False
        End If
        Dim pth = req.Path.Substring(base.Length)
        Dim p = req.SignedIn(req.Host, False)
        Dim s = req.Session()
        If pth = "/Account/Login" OrElse p Is Nothing Then
            Dim go = "location.href='" & GsisUrl(req, base & "/Account/Amka") & "';return false"
            req.Send(Page("Είσοδος", If(kind = "kot", "<form><input type=""submit"" value=""Συνέχεια στο TaxisNet"" onclick=""" & go & """></form>",
                "<button type=""button"" id=""Gsis.OAuth2"" onclick=""" & go & """>Είσοδος με κωδικούς TaxisNet</button>")))
            Return True
        End If
        If pth = "/Account/Amka" Then
            Dim err = ""
            If req.Context.Request.HttpMethod = "POST" Then
                If req.Value("AMKA").Trim() = A(p, "amka") Then s(kind & ":amka") = A(p, "amka") : req.Redirect(base & "/Application") : Return True
                err = "<p class=""text-danger"">Ο ΑΜΚΑ δεν αντιστοιχεί στον χρήστη TaxisNet.</p>"
            End If
            req.Send(Page("Στοιχεία αιτούντος", err & "<form method=""post""><label>ΑΜΚΑ <input id=""AMKA"" name=""AMKA""></label> " &
                If(kind = "stegasi", "<button type=""submit"">Είσοδος</button>", "<input type=""submit"" value=""Είσοδος"">") & "</form>"))
            Return True
        End If
        ' The applications of the AMKA entered, latest first (KOT: latest last).
        Dim amka = If(s.ContainsKey(kind & ":amka"), s(kind & ":amka"), "")
        Dim apps = GovData("opeka").Elements(kind).Where(Function(x) A(x, "amka") = amka).
            OrderByDescending(Function(x) Date.ParseExact(A(x, "date"), "dd/MM/yyyy", CultureInfo.InvariantCulture)).ToList()
        If kind = "kot" Then apps.Reverse()
        Dim td = Function(cells As String()) "<tr>" & String.Join("", cells.Select(Function(c) "<td>" & H(c) & "</td>")) & "</tr>"
        If pth = "/Application" Then
            Dim rows = String.Join("", apps.Select(Function(x, i)
                                                       Select Case kind
                                                           Case "stegasi" : Return td({A(x, "no"), A(x, "date"), A(x, "state")})
                                                           Case "kea" : Return td({A(x, "date"), A(x, "state"), A(x, "no")})
                                                           Case "kot" : Return td({(i + 1).ToString(), A(x, "date"), A(x, "no"), A(x, "state"), A(x, "members"), amka, A(x, "category")})
                                                           Case Else : Return td({(i + 1).ToString(), A(x, "date"), A(x, "no"), A(x, "state")})
                                                       End Select
                                                   End Function))
            If kind = "a21" AndAlso apps.Count = 0 Then
                req.Send(Page("Επίδομα παιδιού " & parts(2), "<h3>ΑΙΤΗΣΗ - ΥΠΕΥΘΥΝΗ ΔΗΛΩΣΗ (Α21)</h3><p>Δεν έχετε αποθηκευμένη ή υποβληθείσα αίτηση. Συμπληρώστε νέα αίτηση.</p>"))
                Return True
            End If
            If apps.Count = 0 AndAlso kind <> "kot" Then rows = "<tr><td colspan=""3"">" & If(kind = "stegasi", "Δε βρέθηκαν αιτήσεις που να σας αφορούν", "Δε βρέθηκαν αιτήσεις") & "</td></tr>"
            Dim cls = If(kind = "kea", "table table-hover table-bordered table-condensed table-responsive member-table", "table member-table")
            Dim extra = ""
            If kind = "a21" Then
                Dim latest = apps(0)
                Dim el = CultureInfo.GetCultureInfo("el-GR")
                Dim money = Function(v As String) Decimal.Parse(v, CultureInfo.InvariantCulture).ToString("N2", el) & " €"
                extra = "<h4>Εκκαθάριση Πληρωμής " & Date.ParseExact(A(latest, "payment"), "dd/MM/yyyy", CultureInfo.InvariantCulture).ToString("dd-MM-yyyy") & "</h4><div class=""list-group"">" &
                    "<a class=""list-group-item"">Επίδομα παιδιού για το διάστημα " & H(A(latest, "from") & " - " & A(latest, "to")) & " <span class=""pull-right"">" & money(A(latest, "calculated")) & "</span></a>" &
                    "<a class=""list-group-item"">Ποσό που έχει ήδη καταβληθεί <span class=""pull-right"">" & money(A(latest, "paid")) & "</span></a></div>"
            End If
            req.Send(Page("Οι αιτήσεις μου", "<table class=""" & cls & """><tbody>" & rows & "</tbody></table>" & If(apps.Count = 0, "<p>Δεν υπάρχουν αιτήσεις.</p>", "") & extra))
            Return True
        End If
        ' /Application/Edit/<no> (housing) or /Application/View/<no> (KEA): the application's summary row.
        Dim app = apps.FirstOrDefault(Function(x) "/Application/" & If(kind = "kea", "View/", "Edit/") & A(x, "no") = pth)
        If app Is Nothing Then req.Send(Page("Αίτηση", "<p>Η αίτηση δεν βρέθηκε.</p>"), 404) : Return True
        req.Send(Page("Αίτηση " & A(app, "no"), "<div class=""application-info-row""><span class=""id"">" & H(A(app, "no")) & "</span> <span class=""state"">" & H(A(app, "state")) &
            "</span> <span class=""period"">" & H(A(app, "from") & " - " & A(app, "to")) & "</span> <span class=""amount"">" & H(A(app, "amount")) & " €</span></div>"))
        Return True
    End Function
End Class
