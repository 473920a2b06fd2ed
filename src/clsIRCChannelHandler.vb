''' <summary>
''' Joins channels on the connection it is given; the joined channel becomes the current one.
''' </summary>
Public Class clsIRCChannelHandler

    Public Event onJoinChannel(ByVal channel As String)

    Dim irc As clsIRCHandler

    Public Sub New(ByVal irc_handler As clsIRCHandler)
        irc = irc_handler
    End Sub

    Public Function JoinChannel(ByVal channel As String) As Boolean
        irc.SendData(irc.StringToBytes("JOIN " & channel & vbCrLf))
        irc.current_channel = channel
        RaiseEvent onJoinChannel(channel)
        Return True
    End Function

End Class
