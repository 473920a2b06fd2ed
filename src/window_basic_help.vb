''' <summary>
''' Help window that re-enables the main window whenever it closes, by any means; pressing Escape
''' closes it, so Escape also restores the main window.
''' </summary>
Public Class window_basic_help

    Private Sub window_basic_help_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        window_main.Enabled = True
    End Sub

    Private Sub window_basic_help_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
