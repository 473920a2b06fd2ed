Imports System.IO
Imports System.Windows.Forms
Imports NorroLia.My

''' <summary>
''' Drives saving, opening, recent files, start-up reopening and reload through the main form's file
''' menu and checks what lands on disk.
''' </summary>
Public Class FileTests

    ''' <summary>
    ''' Returns the live settings root, so edits made in a test take effect in the running program
    ''' without a save.
    ''' </summary>
    Private Function settings() As XElement
        Return MySettings.Default.internal_settings.Root
    End Function

    ''' <summary>
    ''' Deletes any file left from an earlier run so each test starts with the path free.
    ''' </summary>
    Private Function newPath(name As String) As String
        Dim file_path = Path.Combine(Program.Folder, name)
        File.Delete(file_path)
        Return file_path
    End Function

    <Fact>
    Public Sub Save_AsksForAPathFirst_ThenWritesSceneSettingsAndOutputs()
        Dim main = Program.Start()
        Dim scene = newPath("save-test.brivivel")
        Dim outputs = Path.Combine(Program.Folder, "save-test-out")
        If Directory.Exists(outputs) Then Directory.Delete(outputs, True)
        Dim overlay_output = Path.Combine(Program.Folder, "html5", "overlays", "brivivel-output.xml")
        File.Delete(overlay_output)
        Ui.Typed = scene
        Ui.Run(Sub()
                   ' Text outputs are switched on and pointed at a per-test folder, so the save
                   ' writes one file per field.
                   settings.<paths>.<files>(0).@enabled = "true"
                   settings.<paths>.<files>(0).Value = outputs
                   main.field_p1.Text = "Alice"
                   ' The %p1% token is expanded from field_p1 in ev.txt, giving Top 8 with Alice,
                   ' while the scene keeps Alice under p1 and an untouched score writes 0.
                   main.field_ev.Text = "Top 8 with %p1%"
                   main.file_save.PerformClick()
                   Assert.Equal("Saved!", main.status_message.Text)
                   Assert.Equal("save-test.brivivel", main.status_file.Text)
               End Sub)
        Dim saved = XDocument.Load(scene)
        Assert.Equal("Alice", saved.<norrolia>.<fields>.<main>.<field>.First(Function(f) f.@name = "p1").Value)
        Assert.Equal("Top 8 with Alice", File.ReadAllText(Path.Combine(outputs, "ev.txt")))
        Assert.Equal("0", File.ReadAllText(Path.Combine(outputs, "s1.txt")))
        Assert.Equal("Alice", XDocument.Load(overlay_output).<norrolia>.<fields>.<main>.<field>.First(Function(f) f.@name = "p1").Value)
        ' The saved path becomes the last recent entry in apconfig.xml.
        Assert.Equal(scene, XDocument.Load(Path.Combine(Program.Folder, "apconfig.xml")).<brivivel-settings>.<recent>.<file>.Last().Value)

        ' A later save writes at once; a dialog would now be cancelled.
        Ui.Answer = DialogResult.Cancel
        ' With a path known, Enter saves straight away; since any dialog would now be cancelled,
        ' finding Bob on disk shows none was shown.
        Ui.Run(Sub()
                   main.field_p1.Text = "Bob"
                   Ui.Raise(main, "OnKeyDown", New KeyEventArgs(Keys.Enter))
               End Sub)
        Assert.Equal("Bob", XDocument.Load(scene).<norrolia>.<fields>.<main>.<field>.First(Function(f) f.@name = "p1").Value)
    End Sub

    <Fact>
    Public Sub Save_CancelledDialog_WritesAndRecordsNothing()
        Dim main = Program.Start()
        Ui.Answer = DialogResult.Cancel
        ' A cancelled first save leaves the scene Untitled and adds no recent entry.
        Ui.Run(Sub()
                   main.file_save.PerformClick()
                   Assert.NotEqual("Saved!", main.status_message.Text)
                   Assert.Equal("Untitled", main.status_file.Text)
                   Assert.Empty(settings.<recent>.<file>)
               End Sub)
    End Sub

    <Fact>
    Public Sub Save_ThatFails_LeavesTheNextSaveWorking()
        Dim main = Program.Start()
        Dim scene = newPath("failed-save-test.brivivel")
        Ui.Typed = scene
        Ui.Run(Sub()
                   settings.<paths>.<files>(0).@enabled = "true"
                   ' A path under /dev/null cannot be made a folder, so writing outputs throws;
                   ' the next save with outputs off must still succeed and write Carol.
                   settings.<paths>.<files>(0).Value = "/dev/null/out"
                   Assert.ThrowsAny(Of IOException)(Sub() main.file_save.PerformClick())
                   settings.<paths>.<files>(0).@enabled = "false"
                   main.field_p1.Text = "Carol"
                   main.file_save.PerformClick()
                   Assert.Equal("Saved!", main.status_message.Text)
               End Sub)
        Assert.Equal("Carol", XDocument.Load(scene).<norrolia>.<fields>.<main>.<field>.First(Function(f) f.@name = "p1").Value)
    End Sub

    <Fact>
    Public Sub SaveAs_New_Open_BringsTheSceneBack()
        Dim main = Program.Start()
        Dim scene = newPath("open-test.brivivel")
        Ui.Typed = scene
        Ui.Run(Sub()
                   main.field_to.Text = "Genesis"
                   main.field_s2.Text = "2"
                   ' New resets the tournament text to empty and the score to 0, and opening the
                   ' saved-as file brings both back along with its name.
                   main.file_save_as.PerformClick()
                   main.file_new.PerformClick()
                   Assert.Equal("", main.field_to.Text)
                   Assert.Equal("0", main.field_s2.Text)
                   Assert.Equal("Untitled", main.status_file.Text)
                   main.file_open.PerformClick()
                   Assert.Equal("open-test.brivivel", main.status_file.Text)
                   Assert.Equal("Genesis", main.field_to.Text)
                   Assert.Equal("2", main.field_s2.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' An old brivivel root and any other unknown root are each refused with their own message, and
    ''' the open scene stays as it was.
    ''' </summary>
    <Theory>
    <InlineData("<brivivel/>", "Sorry, old Brivivel files aren't compatible with the new version.")>
    <InlineData("<scene/>", "Error: Invalid layout file")>
    Public Sub Open_RefusesOtherRoots_AndKeepsTheOpenScene(content As String, message As String)
        Dim main = Program.Start()
        Dim other = newPath("other.brivivel")
        File.WriteAllText(other, content)
        Ui.Typed = other
        Ui.Run(Sub()
                   main.field_to.Text = "Kept"
                   main.file_open.PerformClick()
                   Assert.Equal("Kept", main.field_to.Text)
                   Assert.Equal("Untitled", main.status_file.Text)
               End Sub)
        Assert.Equal({message}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub OpenRecent_ListsNewestFirst_OpensOne_ReportsMissing_AndClears()
        Dim main = Program.Start()
        Dim first = newPath("recent-1.brivivel")
        Dim gone = newPath("recent-gone.brivivel")
        Dim last = newPath("recent-3.brivivel")
        Ui.Run(Sub()
                   ' With max 2, three saves keep only the two newest, listed newest first:
                   ' recent-3, then recent-gone, then a separator.
                   settings.<recent>(0).@max = "2"
                   For Each scene In {first, gone, last}
                       Ui.Typed = scene
                       main.field_to.Text = Path.GetFileName(scene)
                       main.file_save_as.PerformClick()
                   Next
               End Sub)
        File.Delete(gone)
        Ui.Run(Sub()
                   main.recentList()
                   Dim items = main.OpenRecentToolStripMenuItem.DropDownItems
                   Assert.Equal("1. " & last, items(0).Text)
                   Assert.Equal("2. " & gone, items(1).Text)
                   Assert.IsType(Of ToolStripSeparator)(items(2))
                   ' Clicking the entry whose file was deleted reports File not found instead of
                   ' opening it.
                   items(1).PerformClick()
                   Assert.Equal({"File not found"}, Ui.Messages)
                   main.file_new.PerformClick()
                   items(0).PerformClick()
                   Assert.Equal("recent-3.brivivel", main.field_to.Text)
                   ' Clearing leaves the menu with a single (empty) item and removes the entries
                   ' from apconfig.xml.
                   main.ClearRecentToolStripMenuItem.PerformClick()
                   Assert.Equal("(empty)", main.OpenRecentToolStripMenuItem.DropDownItems(0).Text)
               End Sub)
        Assert.Empty(XDocument.Load(Path.Combine(Program.Folder, "apconfig.xml")).<brivivel-settings>.<recent>.<file>)
    End Sub

    <Fact>
    Public Sub Start_WithLoadModeZero_ReopensTheNewestRecentFile_OrANewSceneWhenItIsGone()
        Dim main = Program.Start()
        Dim scene = newPath("reopen.brivivel")
        Ui.Typed = scene
        Ui.Run(Sub()
                   main.field_ma.Text = "Grand Finals"
                   main.file_save.PerformClick()
                   ' Load mode 0 must be saved to apconfig.xml because the restart below reads
                   ' settings from disk.
                   settings.<load>(0).@mode = "0"
                   MySettings.Default.internal_settings.Save(Path.Combine(Program.Folder, "apconfig.xml"))
               End Sub)
        ' The restart reopens the newest recent scene; once that file is deleted, a further
        ' restart falls back to a new Untitled scene.
        main = Program.Start(keep_files:=True)
        Ui.Run(Sub() Assert.Equal("Grand Finals", main.field_ma.Text))
        File.Delete(scene)
        main = Program.Start(keep_files:=True)
        Ui.Run(Sub()
                   Assert.Equal("Untitled", main.status_file.Text)
                   Assert.Equal("", main.field_ma.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Reload_ReadsTheSceneAgain_AndExitCloses()
        Dim main = Program.Start()
        Ui.Run(Sub()
                   ' Reload reports Refeshed, and Exit, which sets exiting before calling Close,
                   ' leaves the form disposed.
                   main.file_reload.PerformClick()
                   Assert.Equal("Refeshed", main.status_message.Text)
                   main.ExitToolStripMenuItem.PerformClick()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

End Class
