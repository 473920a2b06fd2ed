' Applies the stored always-on-top and tray-minimize settings when the form resizes, and expands
' %-tokens in text through regText. regText first swaps in the live player names when asked. It
' then replaces short tokens with field values from internal_xml. Each %pid:N% token becomes that
' running process's window title, which is then rewritten by the regex rules in the music
' settings. When regText is called with the name "mu", it also switches the music note image and
' the scan menu item, and stores the result in music_title.
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Partial Public Class window_main
    Inherits System.Windows.Forms.Form

    Private Sub window_main_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' If any settings element is missing, the (0) indexing throws and the empty Catch ignores
        ' it, so TopMost and the tray state stay as they were.
        Try
            If My.Settings.internal_settings.<brivivel-settings>(0).<window>(0).<on-top>(0).Value = "True" Then
                TopMost = True
            Else
                TopMost = False
            End If
            If WindowState = FormWindowState.Minimized And My.Settings.internal_settings.<brivivel-settings>(0).<window>(0).<tray>(0).<min>(0).Value = "True" Then
                ShowInTaskbar = False
                tray_icon.Visible = True
                tray_icon.ShowBalloonTip(1000, "", "Brivivel has been minimized", ToolTipIcon.None)
            End If
        Catch
        End Try
    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        exiting = True
        Close()
    End Sub
    Function regText(inname As String, input As String, Optional live As Boolean = False)
        ' Live names are replaced before the generic pass, so %p1% and %p2% take the text box
        ' values instead of a field named p1 or p2.
        If live = True Then
            input = input.Replace("%p1%", field_p1.Text)
            input = input.Replace("%p2%", field_p2.Text)
        End If
        If Regex.IsMatch(input, "%[A-Za-z0-9]{1,3}%") Then
            Dim ms As MatchCollection = Regex.Matches(input, "%[A-Za-z0-9]{1,3}%")
            For Each m In ms
                ' Tokens of one to three letters or digits are looked up by the fields' name
                ' attribute; a token with no matching field stays in the text unchanged.
                Dim qrys = From node In My.Settings.internal_xml.<norrolia>(0).<fields>(0).Descendants Where node.@name = m.ToString.Replace("%", "") Select node
                For Each qry In qrys
                    input = input.Replace(m.ToString, qry.Value)
                Next
            Next
        End If
        Dim foundMusic As Boolean = False

        If Regex.IsMatch(input, "%pid:[0-9]{1,5}%") Then
            ' Unless it is marked manual, the note shows its scanning state as soon as a pid token
            ' appears; the check after the loop undoes this if no process with that id is found.
            If inname = "mu" And music_note.Tag <> "manual" Then
                music_note.Image = My.Resources.music_note_scan
                scan_music.Enabled = True
            End If
            Dim m As MatchCollection = Regex.Matches(input, "%pid:[0-9]{1,5}%")
            For Each s In m
                Dim newproc = s.ToString.Replace("%pid:", "").Replace("%", "")
                For Each p In Process.GetProcesses
                    ' For example, "%pid:1234%" gives "1234", which matches only a process whose
                    ' Id is exactly 1234.
                    If p.Id.ToString = newproc Then
                        If inname = "mu" Then foundMusic = True
                        input = input.Replace(s.ToString, p.MainWindowTitle)
                        For Each node In My.Settings.internal_settings.<brivivel-settings>(0).<music>(0).Elements
                            ' A rule group applies when its procsearch and titlesearch attributes
                            ' each either appear, ignoring case, in the process name and window
                            ' title, or are "*".
                            If (p.ProcessName.ToLower.IndexOf(node.@procsearch.ToLower) > -1 Or node.@procsearch = "*") And (p.MainWindowTitle.ToLower.IndexOf(node.@titlesearch.ToLower) > -1 Or node.@titlesearch = "*") Then
                                For Each innode In node.Elements
                                    ' Each pattern runs over the whole string, not just the title,
                                    ' and later rules see the output of earlier ones.
                                    If Regex.IsMatch(input, innode.<in>(0).Value) Then
                                        Dim mc As MatchCollection = Regex.Matches(input, innode.<in>(0).Value)
                                        For Each match In mc
                                            input = input.Replace(match.ToString, innode.<out>(0).Value)
                                        Next
                                    End If
                                Next
                            End If
                        Next
                        If inname = "mu" Then
                            music_title = input
                        End If

                    End If
                Next
            Next
        End If
        If foundMusic = False And inname = "mu" Then
            music_note.Image = My.Resources.music_note
            scan_music.Enabled = False
        End If

        Return input

    End Function

End Class
