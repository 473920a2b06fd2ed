' Stand-in for the Windows COM object "microsoft.XMLHTTP" (MSXML's XMLHTTP), which RequestText in
' window_main.state.vb makes with CreateObject. Under Mono, CreateObject("x") makes the class of the
' program whose ProgId is "x", so src/NorroLia.vbproj compiles this file into the program off
' Windows only; on Windows the real COM object serves. Only the members the code calls are here.
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Text

<ProgId("microsoft.XMLHTTP")>
Public Class clsXMLHTTP

    Dim request As HttpWebRequest
    Dim response_text As String = ""

    ' Only synchronous requests are made by the code (async is False), so async is not used.
    Public Sub Open(ByVal method As Object, ByVal url As Object, Optional ByVal async As Object = True)
        request = CType(WebRequest.Create(CStr(url)), HttpWebRequest)
        request.Method = CStr(method)
    End Sub

    ' Sends the body (Nothing gives an empty body on POST) and reads the whole answer as text.
    Public Sub send(Optional ByVal body As Object = Nothing)
        If request.Method <> "GET" AndAlso request.Method <> "HEAD" Then
            Dim bytes = Encoding.UTF8.GetBytes(If(body Is Nothing, "", CStr(body)))
            request.ContentLength = bytes.Length
            Using stream = request.GetRequestStream()
                stream.Write(bytes, 0, bytes.Length)
            End Using
        End If
        Dim answer As WebResponse
        Try
            answer = request.GetResponse()
        Catch ex As WebException When ex.Response IsNot Nothing
            ' Like XMLHTTP, an HTTP error status (404 ...) still gives its body as the text.
            answer = ex.Response
        End Try
        Using reader As New StreamReader(answer.GetResponseStream())
            response_text = reader.ReadToEnd()
        End Using
        answer.Close()
    End Sub

    Public ReadOnly Property responseText As String
        Get
            Return response_text
        End Get
    End Property

End Class
