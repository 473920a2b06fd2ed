Imports System.IO
Imports System.Net.Sockets
Imports NorroLia.My
Imports System.Windows.Forms

Public Class IrcMonitorTests

    <Fact>
    Public Sub CodeWord_ShowsTheMonitor_WhichParsesCommandsOffline_ThenConnectsJoinsAndChats()
        ' Program.Start shows a fresh main window, and every control below is touched only inside
        ' Ui.Run on the UI thread.
        Dim main = Program.Start()
        Dim irc As NorroLia.window_irc = Nothing
        ' send takes the same path a user does: it fills the chat box and clicks the send button.
        Dim send = Sub(text As String)
                       irc.irc_chat_box.Text = text
                       irc.irc_send_button.PerformClick()
                   End Sub
        Ui.Run(Sub()
                   ' The monitor button stays hidden until the code word is typed into field_tk,
                   ' and that field is then cleared.
                   Assert.False(main.irc_manager_btn.Available)
                   main.field_tk.Text = "2cool"
                   Assert.Equal("", main.field_tk.Text)
                   Assert.True(main.irc_manager_btn.Available)
                   main.irc_manager_btn.PerformClick()
                   irc = MyProject.Forms.window_irc
                   Assert.True(irc.Visible)
                   ' A second click reuses the form instance held by MyProject.Forms instead of
                   ' opening another window.
                   main.irc_manager_btn.PerformClick()
                   Assert.Same(irc, MyProject.Forms.window_irc)

                   send("hello")
                   send("!brivivel [ab:x] [cd:y]")
                   ' Before connecting, a send reports that no channel is joined, but a !brivivel
                   ' line is still parsed locally and each bracketed command is listed.
                   Assert.Contains("> Not connected to channel", irc.irc_display.Text)
                   ' CRs are stripped so the check holds whatever line ending the display uses.
                   Assert.Contains("!! Found 2 commands" & vbLf & "Found: [ab:x]" & vbLf & "Found: [cd:y]", irc.irc_display.Text.Replace(vbCr, ""))

                   ' The login is taken from the in-memory settings XML, so user and oauth must be
                   ' set there before the connect button is clicked.
                   Dim irc_settings = MySettings.Default.internal_settings.<brivivel-settings>.<irc>(0)
                   irc_settings.<user>.Value = "norrobot"
                   irc_settings.<oauth>.Value = "oauth:x"
                   irc.irc_main_connect.PerformClick()
               End Sub)
        ' A second client in the channel.
        Dim peer As New TcpClient("irc.glados.tv", 6667) With {.ReceiveTimeout = 10000}
        ' ReceiveTimeout is 10 s, so a line that never comes makes ReadLine throw an IOException
        ' instead of hanging.
        Dim writer As New StreamWriter(peer.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
        Dim reader As New StreamReader(peer.GetStream())
        Dim readUntil = Function(text As String)
                            Dim line = reader.ReadLine()
                            While Not line.Contains(text)
                                line = reader.ReadLine()
                            End While
                            Return line
                        End Function
        writer.Write("PASS x" & vbCrLf & "NICK watcher" & vbCrLf & "USER watcher 0 * :watcher" & vbCrLf & "JOIN #brivivel" & vbCrLf)
        ' The 366 reply ends the names list, so the watcher is in the channel before the monitor
        ' sends anything to it.
        readUntil(" 366 ")
        Ui.Wait(1500)
        Ui.Run(Sub()
                   Assert.True(irc.clsIRC.Connected)
                   ' Outgoing lines are echoed to the display with "> ", and the membership
                   ' capability is requested once the connection is made.
                   Assert.Contains("> CAP REQ :twitch.tv/membership", irc.irc_display.Text)
                   Assert.Contains(" 001 norrobot ", irc.irc_display.Text)
                   ' With "Join" selected, the text in the box is used as a channel name and ends
                   ' up in irc_channel.
                   irc.irc_command_select.SelectedItem = "Join"
                   send("#brivivel")
                   Assert.Equal("#brivivel", irc.irc_channel.Text)
                   ' Ctrl+Down steps the command selection down one item, and the send that
                   ' follows shows the mode it reached by how the text goes out.
                   Ui.Raise(irc.irc_chat_box, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.Down))
                   send("hello all")
                   Assert.Contains("> PRIVMSG #brivivel :hello all", irc.irc_display.Text)
                   Ui.Raise(irc.irc_chat_box, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.Down))
                   send("bob hi")
                   Assert.Contains("> PRIVMSG #brivivel :/w bob hi", irc.irc_display.Text)
                   ' Four Ctrl+Up steps undo the two downward steps and the Join selection, which
                   ' brings the selection back to "[Free]", where a typed /join still moves
                   ' irc_channel.
                   For i = 1 To 4
                       Ui.Raise(irc.irc_chat_box, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.Up))
                   Next
                   Assert.Equal("[Free]", irc.irc_command_select.SelectedItem)
                   send("/join #second")
                   Assert.Equal("#second", irc.irc_channel.Text)
               End Sub)
        ' The server paces a client that sends several lines at once.
        Ui.Wait(4000)
        ' The first PRIVMSG the watcher sees is the channel message, which shows the monitor's
        ' lines arrived in the order they were sent.
        Assert.EndsWith(" PRIVMSG #brivivel :hello all", readUntil(" PRIVMSG "))
        ' A line from another client goes through the same !brivivel command parsing as a local
        ' send.
        writer.WriteLine("PRIVMSG #brivivel :!brivivel [p1:Ann] [s1:3]")
        Ui.Wait(1500)
        peer.Close()
        Ui.Run(Sub()
                   Assert.Contains("!! Found 2 commands" & vbLf & "Found: [p1:Ann]" & vbLf & "Found: [s1:3]", irc.irc_display.Text.Replace(vbCr, ""))
                   Assert.Contains("JOIN :#brivivel", irc.irc_display.Text)
                   Assert.Contains("JOIN :#second", irc.irc_display.Text)
                   Dim tray_close = MySettings.Default.internal_settings.<brivivel-settings>.<window>.<tray>.<close>(0)
                   ' With tray close on, closing the main window only hides it, so the IRC
                   ' connection stays up.
                   tray_close.Value = "True"
                   main.Close()
                   Assert.True(irc.clsIRC.Connected)
                   tray_close.Value = "False"
                   ' Closing the monitor asks whether to close the connection; Ui answers OK, so
                   ' the form is disposed and the client disconnects.
                   irc.Close()
                   Assert.True(irc.IsDisposed)
                   Assert.False(irc.clsIRC.Connected)
                   ' Any other text in field_tk hides the monitor button again.
                   main.field_tk.Text = "lame"
                   Assert.False(main.irc_manager_btn.Available)
               End Sub)
        ' Across the whole test, exactly one message box appeared.
        Assert.Equal({"Do you want to close the IRC connection?"}, Ui.Messages)
    End Sub

End Class
