' Provides a chat window for an IRC connection, sending typed lines and showing the traffic in a
' scrolling display. The helper handlers for commands, messages, channels and the bot are all
' built around the one clsIRC connection object. Incoming bytes arrive through onDataArrival, are
' split into lines, checked for "!brivivel" messages and echoed to the display on the UI thread.
' After connecting, onConnected logs in with stored credentials, and a timer keeps the status icon
' in step with the connection.
Imports System.Text.RegularExpressions
Public Class window_irc
    Public WithEvents clsIRC As New clsIRCHandler
    Public WithEvents clsIRCParser As New clsIRCParseHandler
    ''' <summary>
    ''' Each of these handlers is given the same clsIRC instance, so they all act on one connection.
    ''' </summary>
    Public WithEvents clsIRCCommands As New clsIRCCommandHandler(clsIRC)
    Public WithEvents clsIRCMessages As New clsIRCMessageHandler(clsIRC)
    Public WithEvents clsIRCChannels As New clsIRCChannelHandler(clsIRC)
    Public WithEvents clsIRCBot As New clsIRCBotHandler(clsIRC)
    Public WithEvents clsIRCRandomNick As New clsIRCRandomNickHandler

    ''' <summary>
    ''' Set once the user confirms closing, so the nested Close call below passes through instead of
    ''' asking again.
    ''' </summary>
    Dim close_window = False
    Private Sub window_irc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set main icon
        Me.Icon = My.Resources.StreamPanel

        irc_channel.Text = clsIRC.current_channel
        irc_command_select.SelectedIndex = 0

    End Sub

    Private Sub window_irc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A first close while connected is cancelled and turned into a prompt; the confirmed path
        ' then calls Close again, which re-enters this handler with close_window True and reaches
        ' the Else branch.
        If close_window = False And clsIRC.Connected = True Then
            e.Cancel = True
            If MsgBox("Do you want to close the IRC connection?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                close_window = True
                ' Mono closes the form without raising this event again, so the Else branch may not run.
                clsIRC.Disconnect()
                Close()
            End If
        Else
            clsIRC.Disconnect()
        End If
    End Sub

    Private Sub window_irc_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Fixed offsets keep controls pinned to the bottom and right edges. For example, a 600 by
        ' 400 form gives a 560 by 295 display and puts the send button at (500, 308).
        irc_display.Width = Me.Width - 40
        irc_display.Height = Me.Height - 105

        irc_command_select.Location = New Point(irc_command_select.Location.X, Me.Height - 91)
        irc_chat_box.Width = Me.Width - 206
        irc_chat_box.Location = New Point(irc_chat_box.Location.X, Me.Height - 90)
        irc_send_button.Location = New Point(Me.Width - 100, Me.Height - 92)
    End Sub

    Private Sub irc_send_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles irc_send_button.Click
        ' The test reads as (Trim = "") = False, which means the box is not blank.
        If clsIRC.Connected = True And irc_chat_box.Text.Trim = "" = False Then
            Try
                Dim sData As String = irc_chat_box.Text
                irc_chat_box.Clear()

                ' The drop-down picks how the text is wrapped. "Chat" sends it to the current
                ' channel, "Whisper" puts "/w " in front of it inside that channel, and any other
                ' choice sends the line raw.
                Select Case irc_command_select.SelectedItem
                    Case "Join"
                        clsIRCChannels.JoinChannel(sData)
                        Me.irc_display.AppendText("> JOIN " & sData & vbCrLf)
                    Case "Chat"
                        clsIRC.SendData(clsIRC.StringToBytes("PRIVMSG " & clsIRC.current_channel & " :" & sData & vbCrLf))
                        Me.irc_display.AppendText("> PRIVMSG " & clsIRC.current_channel & " :" & sData & vbCrLf)
                    Case "Whisper"
                        clsIRC.SendData(clsIRC.StringToBytes("PRIVMSG " & clsIRC.current_channel & " :/w " & sData & vbCrLf))
                        Me.irc_display.AppendText("> PRIVMSG " & clsIRC.current_channel & " :/w " & sData & vbCrLf)
                    Case Else
                        If sData.StartsWith("/join ") Or sData.StartsWith("JOIN ") Then
                            ' Replace strips every "/join " or "JOIN " anywhere in the text, not
                            ' only at the start. For example, "/join #abc" joins "#abc".
                            clsIRCChannels.JoinChannel(sData.Replace("/join ", "").Replace("JOIN ", ""))
                            Me.irc_display.AppendText("> JOIN " & sData.Replace("/join ", "").Replace("JOIN ", "") & vbCrLf)
                        Else
                            clsIRC.SendData(clsIRC.StringToBytes(sData & vbCrLf))
                            Me.irc_display.AppendText("> " & sData & vbCrLf)
                        End If
                End Select

            Catch ex As Exception
                ' Any exception from sending is written into the display rather than shown in a
                ' dialog.
                Me.irc_display.AppendText(ex.ToString)
            End Try
        ElseIf clsIRC.Connected = False And irc_chat_box.Text.Trim.StartsWith("!brivivel") Then

            Dim sData As String = irc_chat_box.Text
            irc_chat_box.Clear()

            'Try to run the command and see what happens
            'use "!!" to symbolize that it's trying manually
            Me.irc_display.AppendText("> !! Trying anyways: " & sData & vbCrLf)
            parseIRCCommand(sData)
        ElseIf clsIRC.Connected = False And irc_chat_box.Text.Trim = "" = False Then
            Me.irc_display.AppendText("> Not connected to channel" & vbCrLf)
        End If

    End Sub

    Public Sub ircClient_onJoinChannel(channel As String) Handles clsIRCChannels.onJoinChannel
        Try
            irc_channel.Text = channel
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub irc_chat_box_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles irc_chat_box.KeyDown

        If e.Control = True Then
            ' Ctrl+Up and Ctrl+Down step the mode selection within its bounds. At index 0, Ctrl+Up
            ' stays at 0.
            If e.KeyCode = Keys.Up Then
                If irc_command_select.SelectedIndex > 0 Then irc_command_select.SelectedIndex -= 1
            ElseIf e.KeyCode = Keys.Down Then
                If irc_command_select.SelectedIndex < irc_command_select.Items.Count - 1 Then irc_command_select.SelectedIndex += 1
            End If
        Else
            ' Plain Up and Down are caught here but have no effect.
            If e.KeyCode = Keys.Up Then
            ElseIf e.KeyCode = Keys.Down Then
            End If
        End If

    End Sub

    Public Function parseIRCCommand(ByVal command As String)
        ' The pre-check needs only one to three letters or digits before a colon, anywhere in the
        ' text. The second pattern also needs the brackets. So "!brivivel ab:x" passes the check
        ' but finds 0 commands, while "!brivivel [a:x] [bc:y]" finds 2.
        If Regex.IsMatch(command, "[A-Za-z0-9]{1,3}:") = True Then
            ' ((?!\]).)* stops at the first "]", so "[ab:x]y]" matches only "[ab:x]". Matches are
            ' only logged, never carried out.
            Dim m_commands As MatchCollection = Regex.Matches(command, "\[[A-Za-z0-9]{1,3}:((?!\]).)*\]")

            updateLog("!! Found " & m_commands.Count & " commands")
            For Each cmd In m_commands
                updateLog("Found: " & cmd.ToString)
            Next
        Else
            updateLog("!! Found 0 commands")
        End If

        Return True
    End Function

    Public Function brivivelIRC(ByVal command As String)
        ' The line arrives on the reader thread, so the commands are run on the UI thread.
        Dim reply = clsIRCParser.parseIncomingReply(command)
        ' Only lines that parse as PRIVMSG and whose text starts with "!brivivel" go on to command
        ' parsing.
        If reply(1) = "PRIVMSG" And reply(3).StartsWith("!brivivel") Then Me.Invoke(Sub() parseIRCCommand(reply(3)))
        Return True
    End Function

    Private Sub ircClient_onConnected() Handles clsIRC.onConnected
        ' Login runs before the capability requests, using the first user and oauth elements of
        ' the stored settings XML.
        clsIRC.Login(My.Settings.internal_settings.<brivivel-settings>(0).<irc>(0).<user>(0).Value, My.Settings.internal_settings.<brivivel-settings>(0).<irc>(0).<oauth>(0).Value)
        ' Each request is echoed to the display with the same "> " prefix used for user-sent
        ' lines.
        irc_display.AppendText("> CAP REQ :twitch.tv/membership" & vbCrLf)
        clsIRC.SendData(clsIRC.StringToBytes("CAP REQ :twitch.tv/membership" & vbCrLf))
        irc_display.AppendText("> CAP REQ :twitch.tv/commands" & vbCrLf)
        clsIRC.SendData(clsIRC.StringToBytes("CAP REQ :twitch.tv/commands" & vbCrLf))

        UpdateStatus()
    End Sub

    Private Function updateLog(ByVal text As String)
        irc_display.AppendText(text & vbCrLf)

        Return True
    End Function

    Public Sub ircClient_onDataArrival(ByVal Data() As Byte, ByVal totBytes As Integer) Handles clsIRC.onDataArrival
        Dim sData As String = clsIRC.BytestoString(Data)
        ' Splitting on LF alone and then removing CR handles CRLF endings. For example,
        ' "A\r\nB\r\n" gives "A", "B" and a trailing empty piece, and the empty piece is skipped.
        Dim arrData As String() = Split(sData, vbLf)
        Dim iX As Long = 0

        For iX = 0 To UBound(arrData)
            Dim line As String = Replace(Replace(arrData(iX), vbLf, ""), vbCr, "")

            If Trim(line) <> "" Then
                ' The raw piece, still carrying its CR, is what brivivelIRC receives. The display
                ' gets the cleaned line instead.
                brivivelIRC(arrData(iX))
                Try
                    ' Invoke moves the append onto the UI thread, because this event is raised
                    ' away from it.
                    Me.Invoke(Sub() Me.irc_display.AppendText(line & vbCrLf))
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' The default of -1 picks the icon from the live Connected flag. The values 1 and 2 leave the
    ''' image as it is.
    ''' </summary>
    Private Function UpdateStatus(Optional ByVal set_status As Integer = -1)

        If set_status = -1 Then
            If clsIRC.Connected = True Then
                irc_connection_status.Image = My.Resources.irc_connect_2
            Else
                irc_connection_status.Image = My.Resources.irc_connect_0
            End If
        Else
            Select Case set_status
                Case 1
                Case 2
            End Select
        End If

        Return True
    End Function


    Private Sub irc_main_connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles irc_main_connect.Click
        If clsIRC.Connected = True Then
            clsIRC.Disconnect()
            Me.irc_display.AppendText("Disconnected." & vbCrLf)

            UpdateStatus()
        Else

            ' A connect attempt uses plain port 6667, and the icon is refreshed straight away; the
            ' timer and onConnected refresh it again later.
            Dim ircPort As Integer = 6667
            clsIRC.Connect("irc.glados.tv", ircPort, False, "", "")

            UpdateStatus()
        End If
    End Sub

    Private Sub irc_check_status_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles irc_check_status_timer.Tick
        ' Polling keeps the icon correct even when the connection drops without a handler here
        ' being called.
        UpdateStatus()
    End Sub
End Class
