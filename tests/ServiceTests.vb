Imports System.IO
Imports NorroLia.My

Public Class ServiceTests

    ''' <summary>The stand-in web server's data files (stubs/www), read on every request.</summary>
    Private ReadOnly www As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "www"))

    <Fact>
    Public Sub LoadNames_PutsTheServersNamesIntoThePlayerSuggestions()
        Dim main = Program.Start()
        ' The served name list has one name per line.
        Dim names = File.ReadAllLines(Path.Combine(www, "names.example", "brackets", "index"))
        Ui.Run(Sub()
                   ' The menu item loads the name list into the autocomplete names in settings and
                   ' into field_p1, keeping the server's order.
                   main.LoadNamesFromZalmetracomToolStripMenuItem.PerformClick()
                   Assert.Equal(names, MySettings.Default.internal_settings.<brivivel-settings>.<autocomplete>.<names>.<name>.Select(Function(n) n.Value))
                   Assert.Equal(names, main.field_p1.AutoCompleteCustomSource.Cast(Of String))
               End Sub)
    End Sub

    <Theory>
    <InlineData("2.0.0.0", "New program available")>
    <InlineData("1.7.0.0", "Major update available")>
    <InlineData("1.6.2.0", "Bug fix update available")>
    <InlineData("1.6.1.7", "Minor update available")>
    <InlineData("1.6.0.9", "Dev build")>
    Public Sub UpdateCheck_AtStart_TellsHowMuchNewerTheServersVersionIs(version As String, tooltip As String)
        Dim version_file = Path.Combine(www, "updates.example", "brivivel", "VERSION")
        ' The served file is restored in Finally so later tests see it unchanged.
        Dim served = File.ReadAllText(version_file)
        File.WriteAllText(version_file, version)
        Try
            Dim main = Program.Start()
            Ui.Run(Sub()
                       Assert.True(main.update_icon.Available)
                       Assert.Equal(tooltip, main.update_icon.ToolTipText)
                   End Sub)
        Finally
            File.WriteAllText(version_file, served)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheck_WithTheServerDown_HidesTheIcon_AndTheStartGoesOn()
        ' The server's process id is read from its pid file; killing that process makes the update
        ' request fail.
        Dim server = Process.GetProcessById(CInt(File.ReadAllText("/tmp/norrolia-stubs/server.pid")))
        server.Kill()
        server.WaitForExit()
        Try
            Dim main = Program.Start()
            Ui.Run(Sub()
                       ' A failed check hides the icon, and start still reaches an untitled scene
                       ' without any message box.
                       Assert.False(main.update_icon.Available)
                       Assert.Equal("Untitled", main.status_file.Text)
                   End Sub)
            Assert.Empty(Ui.Messages)
        Finally
            ' Runs the start script so the server is back for later tests.
            Process.Start("bash", Path.Combine(www, "..", "start")).WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub OpenProgramFolder_AndAbout()
        Dim main = Program.Start()
        Dim log = "/tmp/norrolia-stubs/explorer.log"
        ' The log is deleted first so only this click's entry is counted.
        File.Delete(log)
        Ui.Run(Sub()
                   main.ToolStripMenuOpenBrivivelDir.PerformClick()
                   main.AboutToolStripMenuItem.PerformClick()
                   Dim about = MyProject.Forms.window_about
                   Assert.Equal("About NorroLia", about.Text)
                   Assert.Equal("Version 1.6.1.0", about.LabelVersion.Text)
                   Assert.Equal("NorroLia", about.LabelProductName.Text)
                   Assert.StartsWith("Copyright", about.LabelCopyright.Text)
                   Assert.NotEmpty(about.TextBoxDescription.Text)
                   about.OKButton.PerformClick()
                   Assert.True(about.IsDisposed)
               End Sub)
        ' The folder opening is written to the log later, so after the wait the log holds exactly
        ' the program folder.
        Ui.Wait(1000)
        Assert.Equal({Program.Folder}, File.ReadAllLines(log))
    End Sub

End Class
