' Stands in for the maker's update and download servers (www.updates.example, www.downloads.example,
' www.downloads-site.example). It is the HTTP proxy the program's web client is pointed at: it answers
' the absolute URLs for those hosts from files\<host>\<path>, makes sp.zip from package\ on each request,
' counts counter.php?page=X in memory and adds that total as the last line of count\logs\X.txt.
' HTTPS requests (CONNECT) are answered inside TLS with the certificate named by the second argument.
' Other hosts get 502; nothing leaves this machine. It listens on 127.0.0.1 only.
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module UpdateServer
    Private Root As String
    Private ReadOnly Counts As New Dictionary(Of String, Integer)
    Private Certificate As X509Certificate2

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8446)
        If args.Length > 1 Then Certificate = New X509Certificate2(args(1), "")
        ' The folder holding files\ and package\: the exe's folder or one of its parents.
        Root = AppDomain.CurrentDomain.BaseDirectory
        For i = 1 To 4
            If Directory.Exists(Path.Combine(Root, "files")) Then Exit For
            Root = Path.GetDirectoryName(Root.TrimEnd(Path.DirectorySeparatorChar))
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("UpdateServer: proxy http://127.0.0.1:" & port & "/ serving " & Root)
        Do
            Dim client = listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub() Serve(client))
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Try
            Using client
                Dim stream As Stream = client.GetStream()
                stream.ReadTimeout = 10000
                Dim host = ""
                Dim parts = ReadHead(stream, host)
                Dim scheme = "http"
                If parts(0) = "CONNECT" AndAlso Certificate IsNot Nothing Then
                    Dim established = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    stream.Write(established, 0, established.Length)
                    Dim ssl As New SslStream(stream, False)
                    ssl.AuthenticateAsServer(Certificate, False, System.Security.Authentication.SslProtocols.Tls12, False)
                    stream = ssl
                    parts = ReadHead(stream, host)
                    scheme = "https"
                End If
                Dim body As Byte() = {}
                Dim status = If(parts(0) = "CONNECT", 502, 400)
                Dim url As Uri = Nothing
                If parts.Length = 3 AndAlso parts(0) = "GET" AndAlso
                   ((Uri.TryCreate(parts(1), UriKind.Absolute, url) AndAlso url.Scheme = "http") OrElse Uri.TryCreate(scheme & "://" & host & parts(1), UriKind.Absolute, url)) Then
                    status = Answer(url, body)
                End If
                Console.WriteLine(Date.Now.ToString("HH:mm:ss") & " " & parts(0) & " " & If(url IsNot Nothing, url.ToString(), String.Join(" ", parts.Skip(1))) & " -> " & status)
                Dim head = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & If(status = 200, " OK", " Error") & vbCrLf &
                    "Content-Type: application/octet-stream" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Catch ex As Exception
            Console.WriteLine("UpdateServer: " & ex.Message)
        End Try
    End Sub

    ' The request line's parts, and the Host header's value in host.
    Private Function ReadHead(stream As Stream, ByRef host As String) As String()
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim parts = If(reader.ReadLine(), "").Split(" "c)
        Dim line = reader.ReadLine()
        Do Until String.IsNullOrEmpty(line)
            If line.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = line.Substring(5).Trim()
            line = reader.ReadLine()
        Loop
        Return parts
    End Function

    Private Function Answer(url As Uri, ByRef body As Byte()) As Integer
        Dim hostDir = Path.Combine(Root, "files", url.Host.ToLowerInvariant())
        If Not Directory.Exists(hostDir) Then Return 502
        Dim rel = Uri.UnescapeDataString(url.AbsolutePath).TrimStart("/"c)
        If url.Host.ToLowerInvariant() = "www.downloads.example" AndAlso rel = "v5/sp.zip" Then
            body = MakePackage()
            Return 200
        End If
        Dim file = Path.GetFullPath(Path.Combine(hostDir, rel))
        Dim page = Path.GetFileNameWithoutExtension(file)
        If rel = "v5/count/counter.php" AndAlso url.Query.StartsWith("?page=") Then
            page = url.Query.Substring(6)
            If page = "" OrElse Not page.All(AddressOf Char.IsLetterOrDigit) Then Return 400
            SyncLock Counts
                Counts(page) = If(Counts.ContainsKey(page), Counts(page), LastTotal(LogFile(page))) + 1
                body = Encoding.ASCII.GetBytes(Counts(page).ToString())
            End SyncLock
            Return 200
        End If
        If Not file.StartsWith(hostDir & Path.DirectorySeparatorChar) Then Return 404
        SyncLock Counts
            Dim counted = file = LogFile(page) AndAlso Counts.ContainsKey(page)
            If Not IO.File.Exists(file) AndAlso Not counted Then Return 404
            body = If(IO.File.Exists(file), IO.File.ReadAllBytes(file), New Byte() {})
            If counted Then body = body.Concat(Encoding.ASCII.GetBytes(Counts(page) & vbCrLf)).ToArray()
        End SyncLock
        Return 200
    End Function

    ' The count file the admin form reads for the counter's page value (the last line is the total).
    Private Function LogFile(page As String) As String
        Return Path.Combine(Root, "files", "www.downloads-site.example", "mytaxfriend5", "count", "logs", page & ".txt")
    End Function

    Private Function LastTotal(file As String) As Integer
        Dim total = 0
        If IO.File.Exists(file) Then Integer.TryParse(IO.File.ReadAllLines(file).LastOrDefault(), total)
        Return total
    End Function

    ' sp.zip: every file under package\, with paths relative to it (services_new.dat, services\<Tag>.mco, ...).
    Private Function MakePackage() As Byte()
        Dim dir = Path.Combine(Root, "package")
        Using ms As New MemoryStream()
            Using zip As New ZipArchive(ms, ZipArchiveMode.Create, True)
                For Each f In Directory.GetFiles(dir, "*", SearchOption.AllDirectories)
                    zip.CreateEntryFromFile(f, f.Substring(dir.Length + 1).Replace("\"c, "/"c))
                Next
            End Using
            Return ms.ToArray()
        End Using
    End Function
End Module
