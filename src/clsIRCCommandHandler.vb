''' <summary>
''' Kept by window_irc beside the connection it is made with.
''' </summary>
Public Class clsIRCCommandHandler

    Dim irc As clsIRCHandler

    Public Sub New(ByVal irc_handler As clsIRCHandler)
        irc = irc_handler
    End Sub

End Class
