' Stand-in for the pages that the program's embedded (Gecko) browser visits: on www1.aade.gr the
' Taxisnet registry form (taxisnet/registry/...), the e-messages (taxisnet/mymessages/...) and the
' debts (taxisnet/info/...), each behind the Taxisnet sign-in (fields username and password, first
' form); and the IKA employers' application apps.ika.gr/eWorkContracts (sign-in j_username and
' j_password, the insured-person lookup of the contracts page). Filled from data\persons.xml (codes,
' personal data) and data\taxisnet.xml (messages, debts, IKA records) for the signed-in person.
Imports System.Globalization
Imports System.Xml.Linq

Public Class TaxisnetGecko
    Implements IPortalHandler

    Private Shared ReadOnly Data As XDocument = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "taxisnet.xml"))

    ' The registry form's fields: block, field, label, persons.xml attribute ("" = computed).
    Private Shared ReadOnly Registry As String() = {"|f010|Δ.Ο.Υ.|doy", "blockA|f012A|Α.Φ.Μ.|afm", "blockA|f014|Επώνυμο|surname",
        "blockA|f015|Όνομα|name", "blockA|f017|Επώνυμο πατέρα|fathersurname", "blockA|f024|Όνομα πατέρα|father",
        "blockA|f019|Επώνυμο μητέρας|mothersurname", "blockA|f018|Όνομα μητέρας|mother", "blockA|f020|Ημερομηνία γέννησης|birthdate",
        "blockA|birthplace|Τόπος γέννησης|birthplace", "blockA|birthCountryExt|Χώρα γέννησης (αλλοδαπή)|birthcountry",
        "blockB|f027|Είδος ταυτότητας|idtype", "blockB|f028|Αριθμός ταυτότητας|idnumber", "blockB|f029|Ημερομηνία έκδοσης|iddate",
        "blockB|f030|Εκδούσα αρχή|idauthority", "blockD|f036A|Α.Φ.Μ. συζύγου|spouseafm", "blockD|f037|Ονοματεπώνυμο συζύγου|",
        "blockE|f042A|Τ.Κ.|tk", "blockE|f040|Οδός|street", "blockE|f040A|Αριθμός|streetno"}

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        If req.Host = "apps.ika.gr" AndAlso req.Path.StartsWith("/eWorkContracts/") Then Ika(req) : Return True
        If req.Host <> "www1.aade.gr" OrElse Not {"/taxisnet/registry/", "/taxisnet/mymessages/", "/taxisnet/info/"}.Any(Function(s) req.Path.StartsWith(s)) Then Return False
        Taxisnet(req)
        Return True
    End Function

    Private Shared Function Taxpayer(p As XElement, kind As String) As IEnumerable(Of XElement)
        Return Data.Root.Elements("taxpayer").Where(Function(t) A(t, "afm") = A(p, "afm")).Elements(kind)
    End Function

    ''' <summary>The protected pages answer a signed-out visit with the sign-in form, which posts back
    ''' to the same address; accepted codes set the session and come back here by GET.</summary>
    Private Sub Taxisnet(req As PortalRequest)
        Dim err = ""
        If req.Context.Request.HttpMethod = "POST" AndAlso req.Form("username") IsNot Nothing Then
            Dim p = Persons.Check(req.Value("username"), req.Value("password"))
            If p IsNot Nothing Then req.SignIn("taxisgecko", p) : req.Redirect(req.Url(req.Host, req.Path)) : Return
            err = "Λανθασμένο όνομα χρήστη ή κωδικός πρόσβασης."
        End If
        Dim who = If(err = "", req.SignedIn("taxisgecko", False), Nothing)
        If who Is Nothing Then
            req.Send(Page("Σύνδεση - TAXISnet", "<h3>Είσοδος στο TAXISnet</h3>" & If(err = "", "", "<p class=""error"">" & H(err) & "</p>") &
                "<form method=""post"" action=""" & H(req.Path) & """><label>Όνομα χρήστη <input type=""text"" name=""username""></label><br>" &
                "<label>Κωδικός <input type=""password"" name=""password""></label><br><input type=""submit"" value=""Είσοδος""></form>"))
        ElseIf req.Path = "/taxisnet/registry/protected/modificationElementsVatForm.htm" AndAlso A(who, "accountant") = "true" Then
            ' An accountant's account opens on the search for the client it acts for.
            req.Send(Page("Μεταβολή στοιχείων μητρώου", "<form name=""searchForm"" method=""post"">Α.Φ.Μ. εντολέα " &
                "<input type=""text"" name=""taxpayerVatNumberPattern""> <input type=""submit"" value=""Αναζήτηση""></form>"))
        ElseIf req.Path = "/taxisnet/registry/protected/modificationElementsVatForm.htm" Then
            Dim sp = If(A(who, "spouseafm") = "", Nothing, Persons.ByAttribute("afm", A(who, "spouseafm")))
            Dim body = "<h3>Δήλωση μεταβολής στοιχείων μητρώου (Μ1)</h3><form name=""document"" method=""post"">"
            For Each g In Registry.Select(Function(r) r.Split("|"c)).GroupBy(Function(r) r(0))
                body &= "<fieldset><legend>" & If(g.Key = "", "Αρμόδια Δ.Ο.Υ.", "Πίνακας " & g.Key.Substring(5)) & "</legend>" &
                    String.Concat(g.Select(Function(r) "<label>" & r(2) & " <input type=""text"" name=""document." & If(g.Key = "", "", g.Key & ".") & r(1) &
                    """ value=""" & H(If(r(3) <> "", A(who, r(3)), If(sp Is Nothing, "", A(sp, "surname") & " " & A(sp, "name")))) & """></label><br>")) & "</fieldset>"
            Next
            req.Send(Page("Μεταβολή στοιχείων μητρώου", body & "</form>"))
        ElseIf req.Path = "/taxisnet/mymessages/protected/messages.htm" Then
            req.Send(Page("Τα μηνύματά μου", "<h3>Θυρίδα μηνυμάτων - " & H(A(who, "surname") & " " & A(who, "name")) & "</h3><table><tr><th>Ημερομηνία</th><th>Θέμα</th></tr>" &
                String.Concat(Taxpayer(who, "message").Select(Function(m) "<tr class=""" & If(A(m, "read") = "true", "read", "unread") & """><td>" &
                H(A(m, "date")) & "</td><td>" & H(m.Value) & "</td></tr>")) & "</table>"))
        ElseIf req.Path = "/taxisnet/info/protected/debts.htm" Then
            Dim debts = Taxpayer(who, "debt").ToList()
            Dim el = CultureInfo.GetCultureInfo("el-GR")
            Dim total = debts.Sum(Function(d) Decimal.Parse(A(d, "amount"), CultureInfo.InvariantCulture))
            req.Send(Page("Οφειλές", "<h3>Οφειλές - Α.Φ.Μ. " & H(A(who, "afm")) & "</h3>" & If(debts.Count = 0, "<p>Δεν υπάρχουν οφειλές.</p>",
                "<table><tr><th>Είδος</th><th>Λήξη</th><th>Ποσό</th></tr>" & String.Concat(debts.Select(Function(d) "<tr><td>" & H(A(d, "kind")) & "</td><td>" &
                H(A(d, "due")) & "</td><td>" & Decimal.Parse(A(d, "amount"), CultureInfo.InvariantCulture).ToString("N2", el) & " €</td></tr>")) &
                "</table><p>Σύνολο: <span id=""totalDebt"">" & total.ToString("N2", el) & " €</span></p>")))
        Else
            req.Send(Page("Σφάλμα", "<h3>Η σελίδα δεν βρέθηκε.</h3>"), 404)
        End If
    End Sub

    ''' <summary>eWorkContracts: the sign-in (j_security_check), the start page and the contracts page,
    ''' whose search of an insured person (by AFM or AMKA) answers with the results table.</summary>
    Private Sub Ika(req As PortalRequest)
        Dim post = req.Context.Request.HttpMethod = "POST"
        Dim refused = False
        If post AndAlso req.Path = "/eWorkContracts/j_security_check" Then
            Dim p = Persons.Check(req.Value("j_username"), req.Value("j_password"))
            If p IsNot Nothing Then req.SignIn("ika", p) : req.Redirect(req.Url(req.Host, "/eWorkContracts/faces/secure/index.xhtml")) : Return
            refused = True
        End If
        Dim who = If(refused, Nothing, req.SignedIn("ika", False))
        If who Is Nothing Then
            req.Send(Page("Σύνδεση Χρήστη", "<h3>e-Συμβάσεις εργαζομένων - Σύνδεση</h3>" & If(refused, "<p>Λανθασμένα στοιχεία εισόδου.</p>", "") &
                "<form method=""post"" action=""/eWorkContracts/j_security_check""><label>Χρήστης <input type=""text"" id=""j_username"" name=""j_username""></label><br>" &
                "<label>Κωδικός <input type=""password"" id=""j_password"" name=""j_password""></label><br><input type=""submit"" value=""Είσοδος""></form>"))
        ElseIf req.Path <> "/eWorkContracts/faces/secure/contracts.xhtml" Then
            req.Send(Page("e-Συμβάσεις", "<h3>Εργοδότης: " & H(A(who, "surname") & " " & A(who, "name")) & " (Α.Φ.Μ. " & H(A(who, "afm")) & ")</h3>" &
                "<a href=""/eWorkContracts/faces/secure/contracts.xhtml"">Συμβάσεις</a>"))
        ElseIf Not post Then
            Dim lov = "<button type=""button""><span class=""ui-button-icon-left ui-icon ui-c ui-icon-lov""></span>{0}</button> "
            req.Send(Page("Συμβάσεις", "<h3>Συμβάσεις εργαζομένων</h3><form id=""insuredLOVform"" name=""insuredLOVform"" method=""post"">" &
                String.Format(lov, "Σύμβαση") & String.Format(lov, "Ασφαλισμένος") & "<br>" &
                "<label><input type=""radio"" id=""insuredLOVform:insuredLOVfilterFilterType_0"" name=""insuredLOVform:insuredLOVfilterFilterType"" value=""amka"" checked> Α.Μ.Κ.Α.</label>" &
                "<label><input type=""radio"" id=""insuredLOVform:insuredLOVfilterFilterType_1"" name=""insuredLOVform:insuredLOVfilterFilterType"" value=""afm""> Α.Φ.Μ.</label><br>" &
                "Α.Μ.Κ.Α. <input type=""text"" id=""insuredLOVform:insuredLOVfilterAmka"" name=""insuredLOVform:insuredLOVfilterAmka""> " &
                "Α.Φ.Μ. <input type=""text"" id=""insuredLOVform:insuredLOVfilterAfm"" name=""insuredLOVform:insuredLOVfilterAfm""> " &
                "<button type=""submit"" id=""insuredLOVform:j_idt227"" name=""insuredLOVform:j_idt227"">Αναζήτηση</button></form>"))
        Else
            Dim byAfm = req.Value("insuredLOVform:insuredLOVfilterFilterType") = "afm"
            Dim key = req.Value(If(byAfm, "insuredLOVform:insuredLOVfilterAfm", "insuredLOVform:insuredLOVfilterAmka")).Trim()
            Dim p = If(key = "", Nothing, Persons.ByAttribute(If(byAfm, "afm", "amka"), key))
            Dim ins = If(p Is Nothing, Nothing, Data.Root.Elements("insured").FirstOrDefault(Function(i) A(i, "afm") = A(p, "afm")))
            If ins Is Nothing Then req.Send(Page("Συμβάσεις", "<p>Δεν βρέθηκαν ασφαλισμένοι με τα κριτήρια αναζήτησης.</p>")) : Return
            Dim heads = {"Α.Μ.Κ.Α.", "Α.Μ. ΕΦΚΑ", "Α.Φ.Μ.", "Επώνυμο", "Όνομα", "Όνομα πατέρα", "Όνομα μητέρας", "Ημερομηνία γέννησης", "Ένδειξη"}
            Dim values = {A(p, "amka"), A(ins, "am"), A(p, "afm"), A(p, "surname"), A(p, "name"), A(p, "father"), A(p, "mother"), A(p, "birthdate"), A(ins, "status")}
            req.Send(Page("Συμβάσεις", "<h3>Αποτελέσματα αναζήτησης</h3><table><tr>" & String.Concat(heads.Select(Function(t) "<th class=""submissionCol"">" & H(t) & "</th>")) &
                "</tr><tr>" & String.Concat(values.Select(Function(v) "<td class=""submissionCol"">" & H(v) & "</td>")) & "</tr></table>"))
        End If
    End Sub
End Class
