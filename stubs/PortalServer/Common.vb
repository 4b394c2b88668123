' Stand-in for the public-service websites: the request wrapper, the sign-in sessions, the
' persons data file and the GSIS sign-in pages (login.gsis.gr) that every host family shares.
Imports System.Net
Imports System.Xml.Linq

Public Interface IPortalHandler
    ''' <summary>Answers the request and returns True when the host and path are this family's.</summary>
    Function TryHandle(req As PortalRequest) As Boolean
End Interface

Public Class PortalRequest
    Public ReadOnly Context As HttpListenerContext
    Public ReadOnly Host As String
    Public ReadOnly Path As String
    Public ReadOnly Query As Specialized.NameValueCollection
    Public ReadOnly Form As New Specialized.NameValueCollection

    Public Sub New(ctx As HttpListenerContext)
        Context = ctx
        Host = ctx.Request.Url.Host.ToLowerInvariant()
        If ctx.Request.Headers("X-Forwarded-Host") IsNot Nothing Then Host = ctx.Request.Headers("X-Forwarded-Host").Split(":"c)(0).ToLowerInvariant()
        Path = ctx.Request.Url.AbsolutePath
        Query = ctx.Request.QueryString
        If ctx.Request.HasEntityBody Then
            Using r As New IO.StreamReader(ctx.Request.InputStream, Text.Encoding.UTF8)
                Dim body = r.ReadToEnd()
                If (ctx.Request.ContentType & "").Contains("x-www-form-urlencoded") Then Form = Web.HttpUtility.ParseQueryString(body)
            End Using
        End If
    End Sub

    ''' <summary>A value from the posted form or, failing that, from the query string.</summary>
    Public Function Value(name As String) As String
        Return If(Form(name), If(Query(name), ""))
    End Function

    ''' <summary>The sign-in session of this browser (cookie "standin_session"), created on first use.</summary>
    Public Function Session() As Dictionary(Of String, String)
        Dim c = Context.Request.Cookies("standin_session")
        Dim id As String = If(c Is Nothing, Nothing, c.Value)
        SyncLock Sessions
            If id Is Nothing OrElse Not Sessions.ContainsKey(id) Then
                id = Guid.NewGuid().ToString("N")
                Sessions(id) = New Dictionary(Of String, String)
                Context.Response.Headers.Add("Set-Cookie", "standin_session=" & id & "; Path=/")
            End If
            Return Sessions(id)
        End SyncLock
    End Function
    Private Shared ReadOnly Sessions As New Dictionary(Of String, Dictionary(Of String, String))

    ''' <summary>The person signed in on this browser session for the given host family, or Nothing.
    ''' A "gsiscode" in the query (the GSIS sign-in's hand-back) signs its person in. With auto,
    ''' where the program types the credentials with SendKeys (which reaches no browser here), the
    ''' run names the person to sign in through MTF_STANDIN_USER.</summary>
    Public Function SignedIn(family As String, Optional auto As Boolean = True) As XElement
        Dim s = Session()
        Dim code = Query("gsiscode")
        If code IsNot Nothing Then
            SyncLock Codes
                If Codes.ContainsKey(code) Then s("user:" & family) = Codes(code) : Codes.Remove(code)
            End SyncLock
        End If
        If Not s.ContainsKey("user:" & family) Then
            Dim named = Environment.GetEnvironmentVariable("MTF_STANDIN_USER")
            If Not auto OrElse String.IsNullOrEmpty(named) Then Return Nothing
            s("user:" & family) = named
        End If
        Return Persons.ByUsername(s("user:" & family))
    End Function
    Friend Shared ReadOnly Codes As New Dictionary(Of String, String)

    ''' <summary>The signed-in person, or Nothing after sending the browser to the GSIS sign-in page,
    ''' which comes back here once signed in. sendKeys: the code types the credentials with SendKeys
    ''' (see SignedIn), and an unknown MTF_STANDIN_USER gets the wrong-credentials text.</summary>
    Public Function RequireSignIn(family As String, Optional sendKeys As Boolean = True) As XElement
        Dim p = SignedIn(family, sendKeys)
        If p Is Nothing Then Redirect(Url("login.gsis.gr", "/oauth2server/login.jsp?" & If(sendKeys, "sk=1&", "") &
            "return=" & Uri.EscapeDataString(Url(Host, Context.Request.Url.PathAndQuery))))
        Return p
    End Function

    ''' <summary>An address on a host of the stand-in, by the scheme and port this request came.</summary>
    Public Function Url(toHost As String, pathAndQuery As String) As String
        Dim h = If(Context.Request.Headers("X-Forwarded-Host"), Host)
        Return If(Context.Request.Headers("X-Forwarded-Proto"), "https") & "://" & toHost &
            If(h.Contains(":"), h.Substring(h.IndexOf(":"c)), "") & pathAndQuery
    End Function

    Public Sub SignIn(family As String, person As XElement)
        Session()("user:" & family) = CStr(person.Attribute("username"))
    End Sub

    Public Sub Send(html As String, Optional status As Integer = 200, Optional contentType As String = "text/html; charset=utf-8")
        Dim bytes = Text.Encoding.UTF8.GetBytes(html)
        SendBytes(bytes, status, contentType)
    End Sub

    Public Sub SendBytes(bytes As Byte(), Optional status As Integer = 200, Optional contentType As String = "application/octet-stream")
        Context.Response.StatusCode = status
        Context.Response.ContentType = contentType
        Context.Response.ContentLength64 = bytes.Length
        Context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        Context.Response.OutputStream.Close()
    End Sub

    Public Sub Redirect(url As String)
        Context.Response.Redirect(url)
        Context.Response.Close()
    End Sub
End Class

''' <summary>data\persons.xml: one &lt;person&gt; each, with attributes (username, password, afm, amka, ...) and child elements.</summary>
Public Module Persons
    Private ReadOnly Doc As XDocument = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "persons.xml"))

    Public Function All() As IEnumerable(Of XElement)
        Return Doc.Root.Elements("person")
    End Function

    Public Function ByAttribute(name As String, value As String) As XElement
        Return All().FirstOrDefault(Function(p) String.Equals(CStr(p.Attribute(name)), value, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function ByUsername(username As String) As XElement
        Return ByAttribute("username", username)
    End Function

    ''' <summary>The person whose username and password these are, or Nothing.</summary>
    Public Function Check(username As String, password As String) As XElement
        Dim p = ByUsername(username)
        If p IsNot Nothing AndAlso CStr(p.Attribute("password")) = password Then Return p
        Return Nothing
    End Function

    ''' <summary>An attribute of the person, "" when missing.</summary>
    Public Function A(p As XElement, name As String) As String
        Return If(CStr(p.Attribute(name)), "")
    End Function

    ''' <summary>Text for HTML: only &amp; &lt; &gt; and quotes are escaped (Greek letters stay as they are).</summary>
    Public Function H(text As String) As String
        Return (text & "").Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;").Replace("'", "&#39;")
    End Function

    ''' <summary>A plain page: the title and the body's HTML.</summary>
    Public Function Page(title As String, body As String) As String
        Return "<!DOCTYPE html><html><head><meta charset=""utf-8""><title>" & H(title) & "</title></head><body>" & body & "</body></html>"
    End Function
End Module

''' <summary>The GSIS sign-in (login.gsis.gr): ids j_username, j_password, btn-login-submit, then the
''' consent button btn-submit; a wrong-credentials text is in #errDiv label.error. It hands the person
''' back to the "return" address with a one-time gsiscode (see PortalRequest.SignedIn).</summary>
Public Class GsisSignIn
    Implements IPortalHandler

    Public Function TryHandle(req As PortalRequest) As Boolean Implements IPortalHandler.TryHandle
        If req.Host <> "login.gsis.gr" Then Return False
        Dim back = req.Value("return")
        Dim post = req.Context.Request.HttpMethod = "POST"
        If post AndAlso req.Path.EndsWith("/authorize") Then
            Dim code = req.Value("code")
            Dim known As Boolean
            SyncLock PortalRequest.Codes
                known = PortalRequest.Codes.ContainsKey(code)
            End SyncLock
            If Not known OrElse Not back.StartsWith("http") Then req.Send(Page("GSIS", "<h3>Άκυρο αίτημα</h3>"), 400) : Return True
            req.Redirect(back & If(back.Contains("?"), "&", "?") & "gsiscode=" & code)
            Return True
        End If
        Dim err = ""
        If post Then
            Dim p = Persons.Check(req.Value("j_username"), req.Value("j_password"))
            If p IsNot Nothing Then
                Dim code = Guid.NewGuid().ToString("N")
                SyncLock PortalRequest.Codes
                    PortalRequest.Codes(code) = A(p, "username")
                End SyncLock
                req.Send(Page("GSIS - Συναίνεση", "<form method=""post"" action=""/oauth2server/authorize""><p>Η υπηρεσία ζητά τα στοιχεία του χρήστη " &
                    H(A(p, "username")) & " (Α.Φ.Μ. " & H(A(p, "afm")) & ").</p><input type=""hidden"" name=""code"" value=""" & code &
                    """><input type=""hidden"" name=""return"" value=""" & H(back) & """><button type=""submit"" id=""btn-submit"">Αποστολή</button></form>"))
                Return True
            End If
            err = "Λάθος όνομα χρήστη ή κωδικός πρόσβασης."
        ElseIf req.Value("sk") = "1" Then
            ' SendKeys "typed" the credentials of the person that the run names, and no one has that name.
            Dim named = Environment.GetEnvironmentVariable("MTF_STANDIN_USER")
            If Not String.IsNullOrEmpty(named) AndAlso Persons.ByUsername(named) Is Nothing Then err = "Λάθος όνομα χρήστη ή κωδικός πρόσβασης."
        End If
        req.Send(Page("Σύνδεση - Taxisnet", "<h3>Είσοδος με κωδικούς Taxisnet</h3>" &
            If(err = "", "", "<div id=""errDiv""><label class=""error"">" & H(err) & "</label></div>") &
            "<form method=""post"" action=""/oauth2server/login.jsp""><input type=""hidden"" name=""return"" value=""" & H(back) & """>" &
            "<label>Χρήστης <input type=""text"" id=""j_username"" name=""j_username"" autofocus></label><br>" &
            "<label>Κωδικός <input type=""password"" id=""j_password"" name=""j_password""></label><br>" &
            "<button type=""submit"" id=""btn-login-submit"">Σύνδεση</button></form>"))
        Return True
    End Function
End Class
