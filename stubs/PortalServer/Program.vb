' Stand-in for the public-service websites (www1.aade.gr, notify.gov.gr, www.amka.gr, idika, myergani, ...)
' that the program drives with Chrome and its embedded browser. It is not those sites: it serves, on
' this machine only, plain pages with the ids, names and texts that the program's code looks for,
' filled from data\persons.xml and the request. Chrome reaches it through --host-resolver-rules.
' Each host family is one class that implements IPortalHandler (found by reflection at start).
' Usage: PortalServer.exe [HTTPS_PORT=8443] [HTTP_PORT]; loopback only. Mono's HttpListener matches
' the Host header against its prefixes and binds every interface for "*", so it listens on a free
' loopback port for plain HTTP and a small TLS front on the given port passes it each request,
' with the site's host in X-Forwarded-Host (certificate: ~/.config/.mono/httplistener/PORT.cer/.pvk).
Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates

Module Program
    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8443)
        Dim handlers = GetType(Program).Assembly.GetTypes().Where(Function(t) GetType(IPortalHandler).IsAssignableFrom(t) AndAlso t.IsClass).
            Select(Function(t) CType(Activator.CreateInstance(t), IPortalHandler)).ToList()
        Dim free As New TcpListener(IPAddress.Loopback, 0) : free.Start()
        Dim inner = CType(free.LocalEndpoint, IPEndPoint).Port : free.Stop()
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & inner & "/")
        listener.Start()
        Front.Start(port, inner, Front.LoadCertificate(port))
        If args.Length > 1 Then Front.Start(CInt(args(1)), inner, Nothing)
        Console.WriteLine("portal stand-in on port " & port)
        Do
            Dim ctx = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(ctx, handlers))
        Loop
    End Sub

    Private Sub Serve(ctx As HttpListenerContext, handlers As List(Of IPortalHandler))
        Dim req As New PortalRequest(ctx)
        Try
            Console.WriteLine(ctx.Request.HttpMethod & " " & req.Host & req.Path)
            If Not handlers.Any(Function(h) h.TryHandle(req)) Then req.Send("<html><body><h1>404</h1></body></html>", 404)
        Catch ex As Exception
            Console.WriteLine(ex.ToString())
            Try : req.Send("<html><body>" & Net.WebUtility.HtmlEncode(ex.Message) & "</body></html>", 500) : Catch : End Try
        End Try
    End Sub
End Module

''' <summary>The loopback front: one request per connection, passed on to the inner listener.</summary>
Module Front
    Function LoadCertificate(port As Integer) As X509Certificate2
        Dim dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".config", ".mono", "httplistener")
        Dim cert As New X509Certificate2(IO.Path.Combine(dir, port & ".cer"))
        Dim rsa As New System.Security.Cryptography.RSACryptoServiceProvider()
        Dim pvk = IO.File.ReadAllBytes(IO.Path.Combine(dir, port & ".pvk"))
        rsa.ImportCspBlob(pvk.Skip(24).ToArray()) ' a PVK file is a 24-byte header and a PRIVATEKEYBLOB
        Return cert.CopyWithPrivateKey(rsa)
    End Function

    Sub Start(port As Integer, inner As Integer, cert As X509Certificate2)
        Dim tl As New TcpListener(IPAddress.Loopback, port)
        tl.Start()
        Dim t As New Threading.Thread(Sub()
                                          Do
                                              Dim c = tl.AcceptTcpClient()
                                              Dim w As New Threading.Thread(Sub() Relay(c, inner, cert)) With {.IsBackground = True}
                                              w.Start()
                                          Loop
                                      End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Relay(c As TcpClient, inner As Integer, cert As X509Certificate2)
        Try
            Using c
                c.ReceiveTimeout = 30000
                Dim s As IO.Stream = c.GetStream()
                If cert IsNot Nothing Then
                    Dim ssl As New System.Net.Security.SslStream(s, False)
                    ssl.AuthenticateAsServer(cert, False, System.Security.Authentication.SslProtocols.Tls12, False)
                    s = ssl
                End If
                ' Reads the request head, then rewrites Host and Connection for the inner listener.
                Dim head As New IO.MemoryStream
                Dim b As Integer
                Do
                    b = s.ReadByte()
                    If b < 0 Then Exit Sub
                    head.WriteByte(CByte(b))
                Loop Until head.Length >= 4 AndAlso Text.Encoding.ASCII.GetString(head.ToArray(), CInt(head.Length) - 4, 4) = vbCrLf & vbCrLf OrElse head.Length > 65536
                Dim lines = Text.Encoding.UTF8.GetString(head.ToArray()).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
                Dim host = lines.FirstOrDefault(Function(l) l.StartsWith("Host:", StringComparison.OrdinalIgnoreCase))
                Dim length = lines.FirstOrDefault(Function(l) l.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase))
                lines.RemoveAll(Function(l) l.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) OrElse l.StartsWith("Connection:", StringComparison.OrdinalIgnoreCase))
                lines.Add("Host: 127.0.0.1:" & inner)
                lines.Add("Connection: close")
                If host IsNot Nothing Then lines.Add("X-Forwarded-Host: " & host.Substring(5).Trim())
                lines.Add("X-Forwarded-Proto: " & If(cert Is Nothing, "http", "https"))
                Using up As New TcpClient("127.0.0.1", inner), ups = up.GetStream()
                    Dim h = Text.Encoding.UTF8.GetBytes(String.Join(vbCrLf, lines) & vbCrLf & vbCrLf)
                    ups.Write(h, 0, h.Length)
                    Dim rest = If(length Is Nothing, 0, CLng(length.Substring(15).Trim()))
                    Dim buf(16383) As Byte
                    While rest > 0
                        Dim n = s.Read(buf, 0, CInt(Math.Min(buf.Length, rest)))
                        If n <= 0 Then Exit While
                        ups.Write(buf, 0, n) : rest -= n
                    End While
                    ups.CopyTo(s)
                End Using
                s.Flush()
            End Using
        Catch ex As Exception
            Console.WriteLine("front: " & ex.Message)
        End Try
    End Sub
End Module
