Imports System.IO
Imports System.Windows.Forms
Imports NorroLia.My

Public Class MusicAndTrayTests

    <Fact>
    Public Sub MusicNote_PicksAPlayer_ScanTogglesAndSavesWhenTheTitleChanges_RulesApplyInTheOutputs()
        ' A running "vlc": a copy of sleep under that name.
        Dim player_path = Path.Combine(Path.GetTempPath(), "norrolia-player", "vlc")
        Directory.CreateDirectory(Path.GetDirectoryName(player_path))
        ' Passing True to File.Copy overwrites a copy left behind by an earlier run.
        File.Copy("/bin/sleep", player_path, True)
        Dim player = Process.Start(player_path, "60")
        Dim main = Program.Start()
        Dim scene = Path.Combine(Program.Folder, "music-test.brivivel")
        ' Typed is what Ui enters into file dialogs, so saving writes the scene to this path.
        Ui.Typed = scene
        Try
            Ui.Run(Sub()
                       ' A right click opens music_menu, which lists the running player under its
                       ' process id, and choosing that item puts a %pid:N% placeholder into
                       ' field_mu.
                       Ui.Raise(main.music_note, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                       main.music_menu.Items(player.Id.ToString).PerformClick()
                       Assert.Equal("%pid:" & player.Id & "%", main.field_mu.Text)
                       ' Text around the placeholder is kept, so with pid 4321 the field reads
                       ' "01.%pid:4321% - YouTube".
                       main.field_mu.Text = "01.%pid:" & player.Id & "% - YouTube"
                       Ui.Raise(main.music_note, "OnClick", EventArgs.Empty)
                       Assert.True(main.scan_music.Enabled)
                       main.file_save.PerformClick()
                       ' While scanning, the saved mu output is "null" rather than the field text.
                       Assert.Equal("null", MySettings.Default.internal_xml.<norrolia>.<output>.<mu>.Value)
                   End Sub)
            Ui.Wait(1500)
            ' While the title read from the player stays the same, nothing is auto-saved.
            Ui.Run(Sub() Assert.NotEqual("Auto-saved", main.status_message.Text))
            ' Killing the player changes what the placeholder resolves to, and the next scan
            ' auto-saves and switches scanning off.
            player.Kill()
            player.WaitForExit()
            Ui.Wait(1500)
            Ui.Run(Sub()
                       Assert.Equal("Auto-saved", main.status_message.Text)
                       Assert.False(main.scan_music.Enabled)
                       ' Each left click on the note toggles scanning.
                       Ui.Raise(main.music_note, "OnClick", EventArgs.Empty)
                       Assert.True(main.scan_music.Enabled)
                       Ui.Raise(main.music_note, "OnClick", EventArgs.Empty)
                       Assert.False(main.scan_music.Enabled)
                   End Sub)
        Finally
            ' If an assertion failed first, the player is killed here so its 60-second sleep does
            ' not outlive the test.
            If Not player.HasExited Then player.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Tray_CloseHidesToIt_OpenRestores_ExitEnds_AndOnTopHolds()
        Dim main = Program.Start()
        Ui.Run(Sub()
                   ' A fresh window starts on top.
                   Assert.True(main.TopMost)
                   Dim window = MySettings.Default.internal_settings.<brivivel-settings>.<window>(0)
                   window.<tray>.<min>.Value = "True"
                   window.<tray>.<close>.Value = "True"
                   ' With both tray options set, Close hides the window to the tray: it is not
                   ' disposed, leaves the taskbar and the tray icon shows.
                   main.Close()
                   Assert.False(main.IsDisposed)
                   Assert.False(main.ShowInTaskbar)
                   Assert.True(main.tray_icon.Visible)

                   main.OpenToolStripMenuItem.PerformClick()
                   Assert.Equal(FormWindowState.Normal, main.WindowState)
                   Assert.True(main.ShowInTaskbar)
                   Assert.False(main.tray_icon.Visible)

                   window.<on-top>.Value = "False"
                   ' The on-top setting is read on resize, so a change to it takes effect at the
                   ' next resize.
                   Ui.Raise(main, "OnResize", EventArgs.Empty)
                   Assert.False(main.TopMost)

                   main.Close()
                   ' Exit ends the program even though tray close is still on, and it removes the
                   ' tray icon.
                   main.ExitToolStripMenuItem1.PerformClick()
                   Assert.True(main.IsDisposed)
                   Assert.False(main.tray_icon.Visible)
               End Sub)
    End Sub

End Class
