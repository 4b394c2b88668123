' Stand-in for myergani.gov.gr (the employee's view of the ERGANI register): the TaxisNet entry link, the GSIS
' sign-in (Common.vb) and /Personal/Ergodotes.aspx with the signed-in person's employers from data\myergani.xml.
Public Class MyErganiPortal
    Implements IPortalHandler

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        If req.Host <> "myergani.gov.gr" Then Return False
        Dim p = req.SignedIn(req.Host, False)
        If p Is Nothing OrElse Not req.Path.StartsWith("/Personal/") Then
            req.Send(Page("myErgani", "<a id=""ctl00_ctl00_ContentHolder_ContentHolder_UseGSISLinkGov"" href=""" & GsisUrl(req, "/Personal/Default.aspx") & """>Είσοδος με κωδικούς TaxisNet</a>"))
            Return True
        End If
        If req.Path <> "/Personal/Ergodotes.aspx" Then
            req.Send(Page("myErgani", "<p>" & H(A(p, "name") & " " & A(p, "surname")) & " (ΑΦΜ: " & H(A(p, "afm")) & ")</p><a href=""/Personal/Ergodotes.aspx"">Εργοδότες</a>"))
            Return True
        End If
        Dim emp = GovData("myergani").Elements("employer").Where(Function(x) A(x, "employeeafm") = A(p, "afm")).ToList()
        Dim body = If(emp.Count = 0, "<span>Δεν βρέθηκε κάποιος εργοδότης</span>", "")
        For Each x In emp
            body &= "<div class=""widget""><div class=""widget-header""><span class=""widget-caption"">" & H(A(x, "name")) & " (ΑΦΜ: " & H(A(x, "afm")) & ")</span></div>" &
                "<div class=""widget-body""><div><label>Α.Μ.Ε.</label> <span>" & H(A(x, "ame")) & "</span></div><div><label>Διάστημα Εργασίας</label> <span>" & H(A(x, "from")) & "</span></div></div></div>"
        Next
        req.Send(Page("Εργοδότες", body))
        Return True
    End Function
End Class
