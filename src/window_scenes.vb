''' <summary>
''' Scenes window that acts as a hand-made modal dialog: opening it disables the main window,
''' closing it re-enables it, and both steps reset the scene selector to its first entry.
''' </summary>
Public Class window_scenes

    Private Sub window_scenes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The Closing handler must undo this, or the main window stays unusable.
        window_main.Enabled = False
        flash_setting_scene.SelectedIndex = 0
    End Sub

    Private Sub window_scenes_Closing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        window_main.Enabled = True
        flash_setting_scene.SelectedIndex = 0
    End Sub

    Private Sub file_setting_add_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles file_setting_add.KeyDown
        If e.KeyValue = Keys.Enter Then
        End If
    End Sub

End Class
