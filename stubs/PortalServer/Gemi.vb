' Stand-in for the GEMI publicity portal (publicity.businessportal.gr, no sign-in): the search
' page (by AFM, GEMI number or name) and each company's page, from data\gemi.xml.
Imports System.Xml.Linq

Public Class Gemi
    Implements IPortalHandler

    Private ReadOnly Doc As XDocument = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "gemi.xml"))

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        If req.Host <> "publicity.businessportal.gr" Then Return False
        Dim body As String
        If req.Path.StartsWith("/company/") Then
            Dim c = Doc.Root.Elements("company").FirstOrDefault(Function(x) A(x, "gemi") = req.Path.Substring(9))
            If c Is Nothing Then req.Send(Page("Γ.Ε.ΜΗ. Δημοσιότητα", "<p>Η επιχείρηση δεν βρέθηκε.</p>"), 404) : Return True
            Dim row = Function(id As String, label As String, value As String) "<tr id='" & id & "'><td>" & label & "</td><td>" & value & "</td></tr>"
            Dim box = Function(label As String, value As String) "<tr><td><div>" & label & "</div></td><td><div>" & H(value) & "</div></td></tr>"
            body = "<h3>" & H(A(c, "name")) & "</h3><table>" & row("Basic1", "Αριθμός Γ.Ε.ΜΗ.", H(A(c, "gemi"))) &
                row("Basic2", "Διακριτικός Τίτλος", "<span>" & H(If(A(c, "title") = "", "Δεν βρέθηκε διακριτικός τίτλος", A(c, "title"))) & "</span>") &
                row("Basic3", "Επωνυμία", H(A(c, "name"))) & row("Basic4", "Α.Φ.Μ.", H(A(c, "afm"))) &
                row("Basic6", "Κατάσταση", H(A(c, "status"))) & row("Basic7", "Νομική Μορφή", H(A(c, "legalform"))) & "</table>" &
                "<h6 onclick=""this.nextElementSibling.style.display='block'"">Αρμόδια Τοπική Υπηρεσία Γ.Ε.ΜΗ.</h6><div style='display:none'><table>" &
                box("Aρμόδια Υπηρεσία ΓΕΜΗ", A(c, "service")) & box("Αριθμός Μητρώου Επιμελητηρίου", A(c, "chamberno")) & "</table></div>"
        Else
            Dim q = req.Value("q").Trim()
            body = "<input type='text' id='AutocompleteSearchItem' value='" & H(q) & "'/>" &
                "<svg data-testid='SearchIcon' width='24' height='24' onclick=""location='/?q='+encodeURIComponent(document.getElementById('AutocompleteSearchItem').value)""><circle cx='10' cy='10' r='7' stroke='black' fill='none'/></svg>"
            If q <> "" Then
                Dim found = Doc.Root.Elements("company").Where(Function(x) A(x, "afm") = q OrElse A(x, "gemi") = q OrElse A(x, "name").IndexOf(q, StringComparison.OrdinalIgnoreCase) >= 0).ToList()
                body &= If(found.Count = 0, "<p>Δεν βρέθηκαν αποτελέσματα.</p>",
                    "<table><thead><tr><th>Αρ. Γ.Ε.ΜΗ.</th><th>Επωνυμία</th><th>Α.Φ.Μ.</th></tr></thead><tbody>" &
                    String.Concat(found.Select(Function(x) "<tr><th><a href='/company/" & A(x, "gemi") & "'>" & H(A(x, "gemi")) & "</a></th><td>" & H(A(x, "name")) & "</td><td>" & H(A(x, "afm")) & "</td></tr>")) & "</tbody></table>")
            End If
        End If
        req.Send(Page("Γ.Ε.ΜΗ. Δημοσιότητα", body))
        Return True
    End Function
End Class
