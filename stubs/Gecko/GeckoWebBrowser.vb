' Stand-in for Geckofx (the embedded Firefox browser control), not the real engine:
' GeckoWebBrowser loads pages over HTTP(S) with HttpWebRequest, keeps cookies and history,
' gives the code an HtmlAgilityPack DOM and shows the page's title and text in a read-only box.
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Windows.Forms
Imports HtmlAgilityPack

Namespace Gecko
    Public Class GeckoWebBrowser
        Inherits Control

        ' One cookie store for every browser, as in the real engine's profile.
        Friend Shared Cookies As New CookieContainer()
        Friend Shared ReadOnly Owners As New Runtime.CompilerServices.ConditionalWeakTable(Of HtmlAgilityPack.HtmlDocument, GeckoWebBrowser)
        Private ReadOnly history As New List(Of KeyValuePair(Of Uri, String))
        Private historyIndex As Integer = -1
        Private loadNumber As Integer
        Private ui As SynchronizationContext
        Private ReadOnly view As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}

        Public Event DocumentCompleted As EventHandler(Of Events.GeckoDocumentCompletedEventArgs)
        Public Event Load As EventHandler(Of DomEventArgs)
        Public Event DomClick As EventHandler(Of DomMouseEventArgs)

        Shared Sub New()
            ' Forms and options hold their content as children, as in a browser's DOM.
            HtmlNode.ElementsFlags.Remove("form")
            HtmlNode.ElementsFlags.Remove("option")
        End Sub

        Public Sub New()
            Controls.Add(view)
        End Sub

        ''' <summary>
        ''' This is only stored; nothing in this stub reads it, so it turns no activity observer on.
        ''' </summary>
        Public Property UseHttpActivityObserver As Boolean
        Public ReadOnly Property Document As GeckoDocument
        Public ReadOnly Property Url As Uri

        Public ReadOnly Property DocumentTitle As String
            Get
                Return If(_Document Is Nothing, "", _Document.Title)
            End Get
        End Property

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return historyIndex > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return historyIndex < history.Count - 1
            End Get
        End Property

        Public Sub Navigate(url As String)
            Dim target As Uri = Nothing
            If Not Uri.TryCreate(url, UriKind.Absolute, target) Then target = New Uri("http://" & url)
            StartLoad(target, "GET", Nothing)
        End Sub

        Public Sub GoBack()
            If CanGoBack Then historyIndex -= 1 : Revisit()
        End Sub

        Public Sub GoForward()
            If CanGoForward Then historyIndex += 1 : Revisit()
        End Sub

        Private Sub Revisit()
            loadNumber += 1
            Dim n = loadNumber, entry = history(historyIndex)
            Complete(Sub() If n = loadNumber Then ShowPage(entry.Key, entry.Value))
        End Sub

        ' Loads in the background; the page replaces the document on the UI thread, unless a later
        ' load has started meanwhile. Without a UI message loop the load runs inline.
        Friend Sub StartLoad(target As Uri, method As String, body As Byte())
            loadNumber += 1
            Dim n = loadNumber
            If SynchronizationContext.Current IsNot Nothing Then ui = SynchronizationContext.Current
            Dim work As Action = Sub()
                                     Dim page = Fetch(target, method, body)
                                     Complete(Sub()
                                                  If n <> loadNumber Then Return
                                                  history.RemoveRange(historyIndex + 1, history.Count - historyIndex - 1)
                                                  history.Add(page)
                                                  historyIndex = history.Count - 1
                                                  ShowPage(page.Key, page.Value)
                                              End Sub)
                                 End Sub
            If ui Is Nothing Then work() Else Tasks.Task.Run(work)
        End Sub

        Private Sub Complete(done As Action)
            If ui Is Nothing Then done() Else ui.Post(Sub(s) done(), Nothing)
        End Sub

        ' Follows redirects itself so that every hop keeps the URL as written while, with
        ' MTF_STANDIN_HOST set (e.g. "127.0.0.1:8443"), the connection goes to that host:port.
        Private Function Fetch(target As Uri, method As String, body As Byte()) As KeyValuePair(Of Uri, String)
            Try
                ' This gives up after 10 hops, where Firefox's default redirect limit is 20.
                For hop = 1 To 10
                    Dim standIn = Environment.GetEnvironmentVariable("MTF_STANDIN_HOST")
                    Dim useStandIn = Not String.IsNullOrEmpty(standIn) AndAlso target.Scheme.StartsWith("http")
                    Dim req = WebRequest.Create(If(useStandIn, New Uri(target.Scheme & "://" & standIn & target.PathAndQuery), target))
                    req.Method = method
                    Dim http = TryCast(req, HttpWebRequest)
                    If http IsNot Nothing Then
                        http.AllowAutoRedirect = False
                        If useStandIn Then
                            http.Host = target.Authority
                            http.ServerCertificateValidationCallback = Function(a, b, c, d) True
                        End If
                        http.UserAgent = CStr(GeckoPreferences.User("general.useragent.override"))
                        http.Headers(HttpRequestHeader.Cookie) = Cookies.GetCookieHeader(target)
                    End If
                    If body IsNot Nothing Then
                        req.ContentType = "application/x-www-form-urlencoded"
                        Using s = req.GetRequestStream()
                            s.Write(body, 0, body.Length)
                        End Using
                    End If
                    Dim resp As WebResponse
                    Try
                        resp = req.GetResponse()
                    Catch ex As WebException When ex.Response IsNot Nothing
                        resp = ex.Response
                    End Try
                    Using resp
                        Dim hr = TryCast(resp, HttpWebResponse)
                        If hr IsNot Nothing Then
                            Dim setCookie = resp.Headers("Set-Cookie")
                            If Not String.IsNullOrEmpty(setCookie) Then
                                Try
                                    Cookies.SetCookies(target, setCookie)
                                Catch ex As CookieException
                                End Try
                            End If
                            Dim location = resp.Headers("Location")
                            If CInt(hr.StatusCode) \ 100 = 3 AndAlso Not String.IsNullOrEmpty(location) Then
                                target = New Uri(target, location)
                                If hr.StatusCode <> 307 AndAlso hr.StatusCode <> 308 Then method = "GET" : body = Nothing
                                Continue For
                            End If
                        End If
                        ' Only the Content-Type charset is read, and a meta charset in the page is
                        ' ignored, unlike a browser. An unknown charset name throws and ends in
                        ' the error page below.
                        Dim enc As Encoding = Encoding.UTF8
                        Dim charset = If(resp.ContentType, "").Split(";"c).Select(Function(p) p.Trim()).FirstOrDefault(Function(p) p.StartsWith("charset=", StringComparison.OrdinalIgnoreCase))
                        If charset IsNot Nothing Then enc = Encoding.GetEncoding(charset.Substring(8).Trim(""""c))
                        Using s = resp.GetResponseStream(), r As New IO.StreamReader(s, enc)
                            Return New KeyValuePair(Of Uri, String)(target, r.ReadToEnd())
                        End Using
                    End Using
                Next
                Throw New WebException("Too many redirects")
            Catch ex As Exception
                Return New KeyValuePair(Of Uri, String)(target, "<html><head><title>Problem loading page</title></head><body>" & WebUtility.HtmlEncode(ex.Message) & "</body></html>")
            End Try
        End Function

        Private Sub ShowPage(address As Uri, html As String)
            Dim doc As New HtmlAgilityPack.HtmlDocument()
            ' Script elements are never run here, so the page's JavaScript does not change the DOM
            ' the code sees.
            doc.LoadHtml(html)
            Owners.Add(doc, Me)
            _Url = address
            _Document = New GeckoDocument(doc.DocumentNode)
            Dim text As New StringBuilder(DocumentTitle & vbCrLf & address.ToString() & vbCrLf & vbCrLf)
            For Each n In doc.DocumentNode.Descendants()
                If n.NodeType = HtmlNodeType.Text AndAlso Not {"script", "style", "title"}.Contains(n.ParentNode.Name) Then
                    Dim t = HtmlEntity.DeEntitize(n.InnerText).Trim()
                    If t <> "" Then text.AppendLine(t)
                ElseIf n.Name = "input" AndAlso n.GetAttributeValue("type", "") <> "hidden" Then
                    text.AppendLine("[" & n.GetAttributeValue("name", "") & ": " & HtmlEntity.DeEntitize(n.GetAttributeValue("value", "")) & "]")
                End If
            Next
            view.Text = text.ToString()
            RaiseEvent Load(Me, New DomEventArgs(New DOM.DomEventTarget(doc.DocumentNode)))
            RaiseEvent DocumentCompleted(Me, New Events.GeckoDocumentCompletedEventArgs())
        End Sub

        ' A link: its href, resolved against the page; an ASP.NET __doPostBack link submits the
        ' first form with __EVENTTARGET/__EVENTARGUMENT set, as the page's script would.
        Friend Sub FollowLink(href As String)
            ' Only __doPostBack is emulated. Other javascript: links and #fragments do nothing
            ' here, and a link's target attribute is ignored.
            If href.StartsWith("javascript:__doPostBack(") Then
                Dim args = href.Split("'"c)
                Dim form = CType(_Document.Forms(0), DOM.GeckoFormElement)
                For Each field In {"__EVENTTARGET", "__EVENTARGUMENT"}
                    Dim input = form.Node.Descendants("input").FirstOrDefault(Function(i) i.GetAttributeValue("name", "") = field)
                    If input Is Nothing Then input = form.Node.AppendChild(form.Node.OwnerDocument.CreateElement("input")) : input.SetAttributeValue("name", field)
                    input.SetAttributeValue("value", WebUtility.HtmlEncode(If(field = "__EVENTTARGET", args(1), args(3))))
                Next
                form.Submit()
            ElseIf Not href.StartsWith("javascript:") AndAlso Not href.StartsWith("#") Then
                StartLoad(New Uri(_Url, href), "GET", Nothing)
            End If
        End Sub

        Friend Sub RaiseDomClick(node As HtmlNode)
            RaiseEvent DomClick(Me, New DomMouseEventArgs(New DOM.DomEventTarget(node), (ModifierKeys And Keys.Shift) = Keys.Shift))
        End Sub
    End Class
End Namespace
