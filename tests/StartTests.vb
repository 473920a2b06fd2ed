Imports System.IO
Imports System.Windows.Forms
Imports NorroLia.My

''' <summary>Starts the main window as My.Application does, on the UI thread.</summary>
Public Module Program

    Public ReadOnly Property Folder As String
        Get
            ' The application directory, where the settings and catalogue files are kept.
            Return MyProject.Application.Info.DirectoryPath
        End Get
    End Property

    ''' <summary>Shows a new main window; the settings and catalogue files are removed first unless kept.</summary>
    Public Function Start(Optional keep_files As Boolean = False) As NorroLia.window_main
        ' With both files gone, Start writes fresh ones, which is what StartTests checks
        ' afterwards.
        If Not keep_files Then
            File.Delete(Path.Combine(Folder, "apconfig.xml"))
            File.Delete(Path.Combine(Folder, "apimages.xml"))
        End If
        ' Messages is cleared and Answer reset to OK so dialog results from an earlier test do not
        ' carry over.
        Ui.Messages.Clear()
        Ui.Answer = DialogResult.OK
        Dim main As NorroLia.window_main = Nothing
        Ui.Run(Sub()
                   ' Reading m_window_main avoids the MyProject.Forms getter, which would create a
                   ' window just to close it; after Close, the next read of window_main makes a
                   ' new window.
                   If MyProject.Forms.m_window_main IsNot Nothing Then MyProject.Forms.window_main.Close()
                   main = MyProject.Forms.window_main
                   main.Show()
               End Sub)
        Return main
    End Function

End Module

Public Class StartTests

    <Fact>
    Public Sub Start_ShowsAnUntitledSceneWithEmptyFields_AndWritesTheFiles()
        Dim main = Program.Start()
        Ui.Run(Sub()
                   Assert.Equal("Untitled", main.status_file.Text)
                   Assert.Equal("", main.field_p1.Text)
                   Assert.Equal("", main.field_to.Text)
                   Assert.Equal("0", main.field_s1.Text)
                   Assert.Equal("0", main.field_s2.Text)
                   Assert.StartsWith("v", main.version_number.Text)
               End Sub)
        Assert.Empty(Ui.Messages)
        Assert.True(File.Exists(Path.Combine(Program.Folder, "apconfig.xml")))
        Assert.True(File.Exists(Path.Combine(Program.Folder, "apimages.xml")))

        ' A file whose root is not brivivel-settings is rejected with two messages, and the window
        ' closes itself.
        File.WriteAllText(Path.Combine(Program.Folder, "apconfig.xml"), "<other-settings/>")
        main = Program.Start(keep_files:=True)
        Assert.Equal("Error: Invalid config file", Ui.Messages.First())
        Assert.Equal("Failed to load settings." & Environment.NewLine & Environment.NewLine & "Now closing.", Ui.Messages.Last())
        Ui.Run(Sub() Assert.True(main.IsDisposed))
    End Sub

    <Theory>
    <InlineData("<brivivel-settings version=""1.5.3""><load mode=""2""/></brivivel-settings>", "[1.5 -> 1.6]")>
    <InlineData("<brivivel-settings><load mode=""2""/></brivivel-settings>", "No version number found")>
    <InlineData("not xml", "Invalid settings file")>
    Public Sub Start_ReplacesOldOrBrokenSettings_WithTheTemplate(settings As String, message As String)
        File.WriteAllText(Path.Combine(Program.Folder, "apconfig.xml"), settings)
        Dim main = Program.Start(keep_files:=True)
        Assert.Contains(Ui.Messages, Function(m) m.Contains(message))
        Ui.Run(Sub()
                   Dim recent = MySettings.Default.internal_settings.<brivivel-settings>.<recent>.@max
                   Assert.Equal("10", recent)
                   ' Loading the template still ends in an untitled scene.
                   Assert.Equal("Untitled", main.status_file.Text)
               End Sub)
    End Sub

End Class
