' Stand-in for the AADE RgWsPublic2 web service (https://www1.gsis.gr/wsaade/RgWsPublic2/RgWsPublic2).
' It is not that service: it listens on loopback only, reads the SOAP request, checks its WS-Security
' UsernameToken against users.txt and answers rgWsPublic2AfmMethod for the AFM asked from businesses.xml,
' in the XML that the program's client (src/AADE_BI) reads. Start: mono AadeService.exe [port] (default 8445).
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Module Program
    ReadOnly Srvc As XNamespace = "http://rgwspublic2/RgWsPublic2Service"
    ReadOnly Rg As XNamespace = "http://rgwspublic2/RgWsPublic2"
    ReadOnly Wsse As XNamespace = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd"
    ReadOnly Xsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
    ReadOnly Soap12 As XNamespace = "http://www.w3.org/2003/05/soap-envelope"
    ' basic_rec members in the order of rg_ws_public2_basic_rtType.
    ReadOnly BasicFields As String() = {"afm", "doy", "doy_descr", "i_ni_flag_descr", "deactivation_flag", "deactivation_flag_descr",
        "firm_flag_descr", "onomasia", "commer_title", "legal_status_descr", "postal_address", "postal_address_no", "postal_zip_code",
        "postal_area_description", "regist_date", "stop_date", "normal_vat_system_flag"}
    ReadOnly KindDescr As String() = {"", "ΚΥΡΙΑ", "ΔΕΥΤΕΡΕΥΟΥΣΑ", "ΛΟΙΠΗ", "ΒΟΗΘΗΤΙΚΗ"}
    Dim CallSeq As Long = 1000

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8445)
        Dim listener As New HttpListener
        ' Binds only the loopback address over plain HTTP, whereas the service it imitates is
        ' reached over HTTPS.
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("RgWsPublic2 stand-in on http://127.0.0.1:" & port & "/")
        Do
            Dim ctx = listener.GetContext()
            Try
                Serve(ctx)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Send(ctx, 400, "text/plain", ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Serve(ctx As HttpListenerContext)
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        Dim req = XDocument.Load(ctx.Request.InputStream)
        Dim env = req.Root.Name.Namespace
        Dim op = req.Root.Element(env + "Body").Elements().FirstOrDefault()
        If op Is Nothing OrElse op.Name <> Srvc + "rgWsPublic2AfmMethod" Then Throw New InvalidDataException("not an rgWsPublic2AfmMethod request")

        Dim user = req.Descendants(Wsse + "Username").FirstOrDefault()?.Value
        Dim pass = req.Descendants(Wsse + "Password").FirstOrDefault()?.Value
        Dim afm = op.Descendants(Rg + "afm_called_for").FirstOrDefault()?.Value
        Dim asOn = op.Descendants(Rg + "as_on_date").FirstOrDefault()?.Value
        If String.IsNullOrEmpty(asOn) Then asOn = Date.Today.ToString("yyyy-MM-dd")

        ' Accepts a token only when a non-comment line of users.txt splits into exactly two
        ' fields, the username and then the password, so a line with extra fields or a missing
        ' password never matches.
        Dim known = File.ReadAllLines(Path.Combine(dir, "users.txt")).Select(Function(l) l.Trim()).
            Where(Function(l) l <> "" AndAlso Not l.StartsWith("#")).
            Any(Function(l) l.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries).SequenceEqual({user, pass}))
        Dim biz As XElement = Nothing
        Dim err As String() = Nothing
        If Not known Then
            err = {"RG_WS_PUBLIC_TOKEN_USERNAME_NOT_AUTHENTICATED", "Ο συνδυασμός χρήστη/κωδικού πρόσβασης που δόθηκε δεν είναι έγκυρος"}
        Else
            biz = XDocument.Load(Path.Combine(dir, "businesses.xml")).Root.Elements("business").FirstOrDefault(Function(b) b.@afm = afm)
            If biz Is Nothing Then err = {"RG_WS_PUBLIC_EPIT_NF", "Ο Α.Φ.Μ. για τον οποίο ζητούνται πληροφορίες δεν ανήκει και δεν ανήκε ποτέ σε νομικό πρόσωπο, νομική οντότητα, ή φυσικό πρόσωπο με εισόδημα από επιχειρηματική δραστηριότητα."}
        End If
        Console.WriteLine("rgWsPublic2AfmMethod user=" & user & " afm=" & afm & " -> " & If(err Is Nothing, "found", err(0)))

        CallSeq += 1
        Dim result = New XElement(Rg + "rg_ws_public2_result_rtType",
            Item("call_seq_id", CallSeq.ToString()),
            New XElement(Rg + "error_rec", Item("error_code", err?(0)), Item("error_descr", err?(1))),
            New XElement(Rg + "afm_called_by_rec", Item("token_username", user), Item("token_afm", Nothing), Item("token_afm_fullname", Nothing),
                         Item("afm_called_by", Nothing), Item("afm_called_by_fullname", Nothing), Item("as_on_date", asOn)),
            New XElement(Rg + "basic_rec", BasicFields.Select(Function(f) Item(f, biz?.Attribute(f)?.Value))),
            New XElement(Rg + "firm_act_tab", biz?.Elements("activity").Select(Function(a) New XElement(Rg + "item",
                Item("firm_act_code", a.@code), Item("firm_act_descr", a.@descr), Item("firm_act_kind", a.@kind),
                Item("firm_act_kind_descr", KindDescr(CInt(a.@kind)))))))
        Dim answer = New XElement(env + "Envelope", New XAttribute(XNamespace.Xmlns + "env", env), New XAttribute(XNamespace.Xmlns + "srvc", Srvc),
            New XAttribute("xmlns", Rg.NamespaceName), New XAttribute(XNamespace.Xmlns + "xsi", Xsi), New XElement(env + "Header"),
            New XElement(env + "Body", New XElement(Srvc + "rgWsPublic2AfmMethodResponse", New XElement(Srvc + "result", result))))
        Send(ctx, 200, If(env = Soap12, "application/soap+xml", "text/xml"),
             "<?xml version=""1.0"" encoding=""UTF-8""?>" & answer.ToString(SaveOptions.DisableFormatting))
    End Sub

    ' An element of the RgWsPublic2 namespace; every member is nillable, so a missing value goes out as xsi:nil.
    Private Function Item(name As String, value As String) As XElement
        If String.IsNullOrEmpty(value) Then Return New XElement(Rg + name, New XAttribute(Xsi + "nil", "true"))
        Return New XElement(Rg + name, value)
    End Function

    Private Sub Send(ctx As HttpListenerContext, status As Integer, type As String, text As String)
        Dim bytes = Encoding.UTF8.GetBytes(text)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = type & "; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub
End Module
