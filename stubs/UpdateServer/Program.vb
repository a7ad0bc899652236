' Stand-in for the update and download servers: the program reaches it through http_proxy.
' POST .../version.php answers "CODE;message;url" for the posted version, GET .../download/lang/<name>
' serves a language file, GET .../BLPconv.exe serves the BLPconv stand-in; anything else is 404.
Imports System.IO
Imports System.Net
Imports System.Text

Module Program

    Sub Main(ByVal args() As String)
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        ' A TcpListener, not an HttpListener: Mono's HttpListener bound to 127.0.0.1 refuses the proxied
        ' requests, whose host is the server's name, and one bound to every address is more than is needed.
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("Listening on 127.0.0.1:" & args(0))
        While True
            Using client As Sockets.TcpClient = listener.AcceptTcpClient()
                Dim stream As Sockets.NetworkStream = client.GetStream()
                Dim request() As String = ReadLine(stream).Split(" "c)
                Dim length As Integer = 0
                Dim header As String = ReadLine(stream)
                While header <> ""
                    If header.ToLowerInvariant().StartsWith("content-length:") Then length = Integer.Parse(header.Substring(15).Trim())
                    header = ReadLine(stream)
                End While
                Dim content(length - 1) As Byte
                Dim read As Integer = 0
                While read < length
                    read += stream.Read(content, read, length - read)
                End While
                Dim url As String = request(1)
                Dim status As String = "200 OK"
                Dim body() As Byte = Nothing
                If request(0) = "POST" AndAlso url.EndsWith("/version.php") Then
                    Dim form As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(Encoding.UTF8.GetString(content))
                    body = Encoding.UTF8.GetBytes(VersionReply(form("version"), Path.Combine(here, "server.settings")))
                ElseIf url.Contains("/download/lang/") Then
                    body = ReadIfExists(Path.Combine(here, "lang", Path.GetFileName(url)))
                ElseIf url.EndsWith("/BLPconv.exe") Then
                    body = ReadIfExists(Path.Combine(here, "BLPconv.exe"))
                End If
                If body Is Nothing Then
                    status = "404 Not Found"
                    body = Encoding.UTF8.GetBytes("Not found")
                End If
                Console.WriteLine(request(0) & " " & url & " " & status)
                Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        End While
    End Sub

    ' The settings file is read on each request, so a change to it takes effect at once.
    Function VersionReply(ByVal posted As String, ByVal settingsFile As String) As String
        Dim settings As New Dictionary(Of String, String)
        For Each line As String In File.ReadAllLines(settingsFile)
            If line.Contains("=") Then settings(line.Split("="c)(0)) = line.Substring(line.IndexOf("="c) + 1)
        Next
        Dim version As Version = Nothing, newest As Version = Nothing, lowest As Version = Nothing
        If posted Is Nothing OrElse Not Version.TryParse(posted.Trim(), version) Then Return "NOVERSION;No version was posted;"
        If Not (settings.ContainsKey("newest") AndAlso Version.TryParse(settings("newest"), newest) AndAlso settings.ContainsKey("lowest") AndAlso Version.TryParse(settings("lowest"), lowest)) Then Return "NOSETTINGS;The server's version settings can't be read;"
        If version >= newest Then Return "OK;Version up to date;"
        If version < lowest Then Return "OOD;Version " & posted & " is outdated, please download version " & settings("newest") & ";" & settings("page")
        Return "ERR;Version " & settings("newest") & " is available;" & settings("page")
    End Function

    Function ReadLine(ByVal stream As IO.Stream) As String
        Dim line As New StringBuilder
        Dim c As Integer = stream.ReadByte()
        While c >= 0 AndAlso c <> 10
            If c <> 13 Then line.Append(ChrW(c))
            c = stream.ReadByte()
        End While
        Return line.ToString()
    End Function

    Function ReadIfExists(ByVal file As String) As Byte()
        If IO.File.Exists(file) Then Return IO.File.ReadAllBytes(file)
        Return Nothing
    End Function
End Module
