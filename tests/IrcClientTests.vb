Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class IrcClientTests

    <Fact>
    Public Sub Connect_RaisesOnConnected_AndLinesFlowBothWays()
        Dim irc As NorroLia.clsIRCHandler = Nothing, peer As TcpClient = Nothing
        Dim connected = False
        ' Port 0 lets the system pick a free loopback port, and the port actually bound is read
        ' back from LocalEndpoint when connecting.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        irc = New NorroLia.clsIRCHandler
        AddHandler irc.onConnected, Sub() connected = True
        Dim received As New Concurrent.BlockingCollection(Of String)
        ' Each arrival is converted to a string and cut to its first count characters, so the
        ' queue holds exactly the text that was received.
        AddHandler irc.onDataArrival, Sub(data, count) received.Add(irc.BytestoString(data).Substring(0, count))
        ' The accept is started before Connect so the listener is already waiting, and Result then
        ' blocks until the client's socket has been accepted.
        Dim accepting = listener.AcceptTcpClientAsync()
        irc.Connect("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port, False, "", "")
        peer = accepting.Result
        ' This is checked as soon as Connect returns, so the test expects onConnected to be raised
        ' before Connect returns.
        Assert.True(connected)
        Assert.True(irc.Connected)

        Dim writer As New StreamWriter(peer.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
        Dim reader As New StreamReader(peer.GetStream())
        writer.WriteLine(":server 001 samplenick :Welcome")
        Dim line As String = Nothing
        Assert.True(received.TryTake(line, 5000))
        ' The CRLF is still on the end, which shows that an arrival is passed on whole rather than
        ' split into lines.
        Assert.Equal(":server 001 samplenick :Welcome" & vbCrLf, line)

        irc.Login("samplenick", "oauth:abc")
        Assert.Equal("PASS oauth:abc", reader.ReadLine())
        Assert.Equal("NICK samplenick", reader.ReadLine())
        Assert.StartsWith("USER samplenick", reader.ReadLine())

        writer.WriteLine("PING :tmi")
        ' The handler answers PING with PONG and the same argument without any call from the test.
        Assert.Equal("PONG :tmi", reader.ReadLine())

        Dim channels As New NorroLia.clsIRCChannelHandler(irc)
        Dim joined = ""
        AddHandler channels.onJoinChannel, Sub(c) joined = c
        channels.JoinChannel("#brivivel")
        Assert.Equal("JOIN #brivivel", reader.ReadLine())
        Assert.Equal("#brivivel", joined)
        Assert.Equal("#brivivel", irc.current_channel)

        irc.Disconnect()
        Assert.False(irc.Connected)
        listener.Stop()
    End Sub

    <Fact>
    Public Sub Disconnect_WhenNeverConnected_DoesNothing()
        Dim irc As New NorroLia.clsIRCHandler
        ' Disconnect on a handler that never connected must return without throwing.
        irc.Disconnect()
        Assert.False(irc.Connected)
    End Sub

End Class
