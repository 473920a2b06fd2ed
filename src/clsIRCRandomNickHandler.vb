''' <summary>
''' Kept by window_irc; it holds nothing yet.
''' </summary>
Public Class clsIRCRandomNickHandler

End Class
