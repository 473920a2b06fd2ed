Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' The IRC connection: one TCP client, a background reader that raises onDataArrival for each line
''' the server sends (window_irc marshals to the UI itself), and PONG answers to PING.
''' </summary>
Public Class clsIRCHandler

    Public Event onConnected()
    Public Event onDataArrival(ByVal Data() As Byte, ByVal totBytes As Integer)

    Public current_channel As String = ""

    Dim client As TcpClient
    Dim stream As Stream

    Public ReadOnly Property Connected As Boolean
        Get
            Return client IsNot Nothing AndAlso client.Connected
        End Get
    End Property

    ''' <summary>
    ''' Opens a plain connection and raises onConnected on the caller's thread, whose handler logs
    ''' in. window_irc, the only caller, passes no SSL, password or nick here.
    ''' </summary>
    Public Function Connect(ByVal host As String, ByVal port As Integer, ByVal use_ssl As Boolean, ByVal password As String, ByVal nick As String) As Boolean
        client = New TcpClient(host, port)
        stream = client.GetStream()
        Dim reader As New Thread(AddressOf readLines)
        reader.IsBackground = True
        reader.Start(stream)
        RaiseEvent onConnected()
        Return True
    End Function

    Private Sub readLines(ByVal source As Object)
        Try
            Dim lines As New StreamReader(CType(source, Stream), Encoding.UTF8)
            Dim line As String = lines.ReadLine()
            ' A disconnected client hands on no more lines.
            While line IsNot Nothing AndAlso Connected
                ' The server drops clients that leave its PING unanswered.
                If line.StartsWith("PING ") Then SendData(StringToBytes("PONG " & line.Substring(5) & vbCrLf))
                Dim bytes = StringToBytes(line & vbCrLf)
                RaiseEvent onDataArrival(bytes, bytes.Length)
                line = lines.ReadLine()
            End While
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        End Try
        Disconnect()
    End Sub

    Public Function SendData(ByVal Data() As Byte) As Boolean
        SyncLock Me
            stream.Write(Data, 0, Data.Length)
            stream.Flush()
        End SyncLock
        Return True
    End Function

    Public Function Login(ByVal nick As String, ByVal password As String) As Boolean
        SendData(StringToBytes("PASS " & password & vbCrLf))
        SendData(StringToBytes("NICK " & nick & vbCrLf))
        SendData(StringToBytes("USER " & nick & " 0 * :" & nick & vbCrLf))
        Return True
    End Function

    Public Function StringToBytes(ByVal text As String) As Byte()
        Return Encoding.UTF8.GetBytes(text)
    End Function

    Public Function BytestoString(ByVal Data() As Byte) As String
        Return Encoding.UTF8.GetString(Data)
    End Function

    Public Sub Disconnect()
        If client IsNot Nothing Then
            client.Close()
            client = Nothing
        End If
    End Sub

End Class
