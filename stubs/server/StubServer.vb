' Stand-in for the web servers the program names: names.example (POST /brackets/?brivivel gives the
' player names, one per line) and updates.example (https, /brivivel/VERSION gives the newest
' version). stubs/start points those names at 127.0.0.1 and runs this with
'   mono StubServer.exe <www folder> <certificate .pfx> <log file>
' It listens on 127.0.0.1 port 80 (http) and 443 (https, the .pfx made by stubs/start, no password).
' GET and POST get the bytes of the data file <www folder>/<host>/<path> (the query is left out; a
' path ending in "/" reads the file "index" there), so names.example/brackets/index and
' updates.example/brivivel/VERSION in stubs/www. Anything else gets 404. One line a request is logged.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module StubServer

    Dim www As String
    Dim certificate As X509Certificate2
    Dim log_file As String

    Sub Main(ByVal args() As String)
        www = Path.GetFullPath(args(0))
        certificate = New X509Certificate2(args(1), "")
        log_file = args(2)
        ' https first: once port 80 answers (stubs/start waits for it), both are up.
        Dim https As New TcpListener(IPAddress.Loopback, 443)
        https.Start()
        Dim http As New TcpListener(IPAddress.Loopback, 80)
        http.Start()
        Call New Thread(Sub() listen(https, True)).Start()
        Call New Thread(Sub() listen(http, False)).Start()
    End Sub

    Sub listen(ByVal listener As TcpListener, ByVal use_ssl As Boolean)
        While True
            Dim client = listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub() answer(client, use_ssl))
        End While
    End Sub

    Sub answer(ByVal client As TcpClient, ByVal use_ssl As Boolean)
        Try
            Using client
                Dim stream As Stream = client.GetStream()
                If use_ssl Then
                    Dim ssl As New SslStream(stream)
                    ssl.AuthenticateAsServer(certificate)
                    stream = ssl
                End If
                ' Request line and headers, up to the empty line.
                Dim request_line = readLine(stream)
                ' A connection closed without a request (such as a port probe) gets no answer.
                If request_line = "" Then Return
                Dim host = ""
                Dim length = 0
                Dim line = readLine(stream)
                While line <> ""
                    Dim name = line.Split(":"c)(0).Trim().ToLowerInvariant()
                    Dim value = line.Substring(line.IndexOf(":"c) + 1).Trim()
                    If name = "host" Then host = value.Split(":"c)(0).ToLowerInvariant()
                    If name = "content-length" Then length = Integer.Parse(value)
                    If name = "expect" Then writeText(stream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                    line = readLine(stream)
                End While
                For i = 1 To length
                    stream.ReadByte()
                Next

                Dim parts = request_line.Split(" "c)
                Dim method = parts(0)
                Dim target = parts(1).Split("?"c)(0)
                If target.EndsWith("/") Then target &= "index"
                Dim file = Path.GetFullPath(Path.Combine(www, host, target.TrimStart("/"c)))
                Dim status = "404 Not Found"
                Dim body = Encoding.UTF8.GetBytes("not found" & vbLf)
                If (method = "GET" OrElse method = "POST") AndAlso host <> "" AndAlso
                        file.StartsWith(www & Path.DirectorySeparatorChar) AndAlso IO.File.Exists(file) Then
                    status = "200 OK"
                    body = IO.File.ReadAllBytes(file)
                End If
                writeText(stream, "HTTP/1.1 " & status & vbCrLf &
                          "Content-Type: text/plain; charset=utf-8" & vbCrLf &
                          "Content-Length: " & body.Length & vbCrLf &
                          "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(body, 0, body.Length)
                stream.Flush()
                writeLog((If(use_ssl, "https ", "http ")) & host & " " & request_line & " -> " & status)
            End Using
        Catch ex As Exception
            writeLog("error: " & ex.Message)
        End Try
    End Sub

    Function readLine(ByVal stream As Stream) As String
        Dim bytes As New List(Of Byte)
        Dim b = stream.ReadByte()
        While b <> -1 AndAlso b <> 10
            If b <> 13 Then bytes.Add(CByte(b))
            b = stream.ReadByte()
        End While
        Return Encoding.UTF8.GetString(bytes.ToArray())
    End Function

    Sub writeText(ByVal stream As Stream, ByVal text As String)
        Dim bytes = Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    Sub writeLog(ByVal text As String)
        SyncLock log_file
            IO.File.AppendAllText(log_file, DateTime.Now.ToString("s") & " " & text & vbLf)
        End SyncLock
    End Sub

End Module
