' Stand-in for ERGANI (eservices.yeka.gr), the employers' portal: sign-in with the employer's
' codes, the menus, the real-work-time log, the staff register and the work-time schedule, each
' with "Εξαγωγή σε Excel" giving Grid.xlsx. Everything comes from data\ergani.xml for the
' employer signed in (one <employer afm username password> with <worker>, <punch> and <day>).
Imports System.Xml.Linq
Imports ClosedXML.Excel

Public Class Ergani
    Implements IPortalHandler

    Private Const Ids As String = "ctl00_ctl00_ContentHolder_ContentHolder_"
    ''' <summary>
    ''' Employers, workers, punches and days come only from data\ergani.xml, which is read once when
    ''' the handler is built, so changes to the file need a restart.
    ''' </summary>
    Private ReadOnly Doc As XDocument = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "ergani.xml"))

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        If req.Host <> "eservices.yeka.gr" Then Return False
        Dim s = req.Session()
        If req.Context.Request.HttpMethod = "POST" AndAlso req.Form(Ids & "SiteLogin_UserName") IsNot Nothing Then
            ' Matches the posted codes against the employer entries in the XML, and an employer
            ' with an empty username can never sign in.
            Dim emp = Doc.Root.Elements("employer").FirstOrDefault(Function(x) A(x, "username") = req.Value(Ids & "SiteLogin_UserName") AndAlso A(x, "password") = req.Value(Ids & "SiteLogin_Password") AndAlso A(x, "username") <> "")
            If emp Is Nothing Then req.Send(Page("ΕΡΓΑΝΗ", LoginForm("Λανθασμένο όνομα χρήστη ή κωδικός πρόσβασης."))) : Return True
            s("ergani") = A(emp, "afm")
            req.Redirect("/")
            Return True
        End If
        Dim employer = If(s.ContainsKey("ergani"), Doc.Root.Elements("employer").First(Function(x) A(x, "afm") = s("ergani")), Nothing)
        If employer Is Nothing Then req.Send(Page("ΕΡΓΑΝΗ", LoginForm(""))) : Return True
        Dim kind = req.Path.Trim("/"c).ToLowerInvariant()
        Dim rows As List(Of String()) = Nothing
        If req.Value("search") <> "" OrElse kind = "export" Then rows = Grid(employer, If(kind = "export", req.Value("kind"), kind), req)
        If kind = "export" Then
            Using wb As New XLWorkbook(), ms As New IO.MemoryStream()
                Dim ws = wb.Worksheets.Add("Grid")
                For r = 0 To rows.Count - 1
                    For c = 0 To rows(r).Length - 1
                        ' Writes every cell as text, so values such as an afm or a date keep
                        ' exactly the characters they have in the XML.
                        ws.Cell(r + 1, c + 1).DataType = XLDataType.Text
                        ws.Cell(r + 1, c + 1).SetValue(rows(r)(c))
                    Next
                Next
                wb.SaveAs(ms)
                req.Context.Response.AddHeader("Content-Disposition", "attachment; filename=Grid.xlsx")
                req.SendBytes(ms.ToArray(), 200, "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet")
            End Using
            Return True
        End If
        Dim body As String
        Select Case kind
            Case "card"
                body = "<h2>Ημερολόγιο Πραγματικής Απασχόλησης</h2><form method='get' action='/card'><input type='hidden' name='search' value='1'/>" &
                    "<input type='submit' id='" & Ids & "DailyWorkTimesSearchControl_SearchControlSearchButton' value='Αναζήτηση'/></form>"
            Case "staff"
                body = "<h2>Στοιχεία Προσωπικού</h2><form method='get' action='/staff'><input type='hidden' name='search' value='1'/>" &
                    "<label><input type='checkbox' name='current' id='" & Ids & "ErgazomenosSearchControl_CurrentBox'/>Τρέχον προσωπικό</label> " &
                    "<input type='submit' id='" & Ids & "ErgazomenosSearchControl_SearchControlSearchButton' value='Αναζήτηση'/></form>"
            Case "calendar"
                Dim today = Date.Today.ToString("dd/MM/yyyy")
                body = "<h2>Τρέχουσα Κατάσταση Ψηφιακής Οργάνωσης Χρόνου Εργασίας</h2><form method='get' action='/calendar'><input type='hidden' name='search' value='1'/>" &
                    "Από <input type='text' name='from' id='igtxt" & Ids & "ErgazomenosWorkingSearchControl_DateFromEdit' value='" & today & "'/> " &
                    "Έως <input type='text' name='to' id='igtxt" & Ids & "ErgazomenosWorkingSearchControl_DateToEdit' value='" & today & "'/> " &
                    "<input type='submit' id='" & Ids & "ErgazomenosWorkingSearchControl_SearchControlSearchButton' value='Αναζήτηση'/></form>"
            Case Else
                body = "<p>Εργοδότης: " & H(A(employer, "name")) & " (ΑΦΜ " & H(A(employer, "afm")) & ")</p>"
        End Select
        If rows IsNot Nothing Then
            If rows.Count = 1 Then
                body &= "<p>Δεν βρέθηκαν εγγραφές.</p>"
            Else
                body &= "<a href='/export?kind=" & kind & "&" & req.Context.Request.Url.Query.TrimStart("?"c) & "'><img alt='Εξαγωγή σε Excel' width='80' height='20'/></a><table border='1'>" &
                    String.Concat(rows.Select(Function(r) "<tr>" & String.Concat(r.Select(Function(c) "<td>" & H(c) & "</td>")) & "</tr>")) & "</table>"
            End If
        End If
        req.Send(Page("ΕΡΓΑΝΗ", Menu() & body))
        Return True
    End Function

    ''' <summary>The grid of one search (header row first), as the export writes it.</summary>
    Private Function Grid(employer As XElement, kind As String, req As PortalRequest) As List(Of String())
        Dim rows As New List(Of String())
        Dim worker = Function(afm As String) If(employer.Elements("worker").FirstOrDefault(Function(w) A(w, "afm") = afm), New XElement("worker"))
        Select Case kind
            Case "card"
                rows.Add({"Παράρτημα", "ΑΦΜ", "Επώνυμο", "Όνομα", "Ημερομηνία", "Έναρξη", "Λήξη"})
                For Each p In employer.Elements("punch")
                    Dim w = worker(A(p, "afm"))
                    rows.Add({A(w, "branch"), A(p, "afm"), A(w, "surname"), A(w, "name"), A(p, "date"), A(p, "start"), A(p, "end")})
                Next
            Case "staff"
                rows.Add({"ΑΦΜ", "Όνομα", "Επώνυμο", "Πατρώνυμο", "Παράρτημα", "Ημ/νία Πρόσληψης"})
                For Each w In employer.Elements("worker")
                    If req.Value("current") <> "" AndAlso A(w, "left") <> "" Then Continue For
                    rows.Add({A(w, "afm"), A(w, "name"), A(w, "surname"), A(w, "father"), A(w, "branch"), A(w, "hired")})
                Next
            Case "calendar"
                rows.Add({"Παράρτημα", "ΑΦΜ", "Όνομα", "Επώνυμο", "Ημερομηνία", "Ψηφιακή Δήλωση", "Ψηφιακή Κάρτα", "Διάλειμμα", "Κατάσταση Εργασίας"})
                Dim dfrom = ParseDate(req.Value("from")), dto = ParseDate(req.Value("to"))
                For Each d In employer.Elements("day")
                    Dim day = ParseDate(A(d, "date"))
                    If day < dfrom OrElse day > dto Then Continue For
                    Dim w = worker(A(d, "afm"))
                    rows.Add({A(w, "branch"), A(d, "afm"), A(w, "name"), A(w, "surname"), A(d, "date"), A(d, "declared"), A(d, "card"), A(d, "break"), A(d, "status")})
                Next
        End Select
        Return rows
    End Function

    ''' <summary>A date typed as ddMMyyyy (the masked field) or written d/M/yyyy; Date.MinValue if neither.</summary>
    Private Shared Function ParseDate(text As String) As Date
        Dim d As Date
        If Date.TryParseExact(text.Trim(), {"ddMMyyyy", "d/M/yyyy"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
        Return Date.MinValue
    End Function

    Private Shared Function LoginForm(errorText As String) As String
        Return "<h2>Είσοδος χρήστη</h2><form method='post' action='/'><p style='color:red'>" & H(errorText) & "</p>" &
            "Όνομα χρήστη <input type='text' name='" & Ids & "SiteLogin_UserName' id='" & Ids & "SiteLogin_UserName'/><br/>" &
            "Κωδικός <input type='password' name='" & Ids & "SiteLogin_Password' id='" & Ids & "SiteLogin_Password'/><br/>" &
            "<input type='submit' id='" & Ids & "SiteLogin_Login' value='Είσοδος'/></form>"
    End Function

    ''' <summary>The menus: a click on a heading opens its list; the last level links to the page.</summary>
    Private Shared Function Menu() As String
        Dim m = Function(title As String, inner As String) "<li><span onclick=""this.nextElementSibling.style.display='block'"">" & title & "</span><ul style='display:none'>" & inner & "</ul></li>"
        Dim l = Function(title As String, href As String) "<li><a href='" & href & "'><span>" & title & "</span></a></li>"
        Return "<ul>" & m("ΧΡΟΝΟΣ ΕΡΓΑΣΙΑΣ", m("Κάρτα Εργασίας", l("Ημερολόγιο Πραγματικής Απασχόλησης", "/card")) &
            m("Ψηφιακή Οργάνωση Χρόνου Εργασίας", l("Τρέχουσα Κατάσταση Ψηφιακής Οργάνωσης Χρόνου Εργασίας", "/calendar"))) &
            m("ΜΗΤΡΩΑ", l("Στοιχεία Προσωπικού", "/staff")) & "</ul><hr/>"
    End Function
End Class
