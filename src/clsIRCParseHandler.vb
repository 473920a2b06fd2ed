''' <summary>
''' Splits a line from the server into its prefix, command, parameters and trailing text.
''' </summary>
Public Class clsIRCParseHandler

    ''' <summary>
    ''' ":nick!u@h PRIVMSG #chan :hi there" gives {"nick!u@h", "PRIVMSG", "#chan", "hi there"}.
    ''' </summary>
    Public Function parseIncomingReply(ByVal line As String) As String()
        line = line.TrimEnd(vbCr, vbLf)
        Dim prefix = ""
        Dim trailing = ""
        If line.StartsWith(":") Then
            prefix = line.Substring(1, (line & " ").IndexOf(" ") - 1)
            line = line.Substring(Math.Min(prefix.Length + 2, line.Length))
        End If
        If line.IndexOf(" :") > -1 Then
            trailing = line.Substring(line.IndexOf(" :") + 2)
            line = line.Substring(0, line.IndexOf(" :"))
        End If
        Dim words = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim command = If(words.Length > 0, words(0), "")
        Return {prefix, command, String.Join(" ", words.Skip(1)), trailing}
    End Function

End Class
