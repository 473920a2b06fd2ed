Imports System.IO
Imports NorroLia.My

''' <summary>
''' Points the file manager at a fresh folder and checks which files it lists and how the found
''' state and feature checks follow the selection.
''' </summary>
Public Class FileManagerTests

    <Fact>
    Public Sub ChosenFolder_IsScanned_AndEachFileIsChecked()
        Program.Start()
        Dim folder = Path.Combine(Program.Folder, "manager-test")
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        ' Only overlay.swf, which starts with CWS, is expected in the list from disk; the empty
        ' .swf and the one-byte .txt are left out.
        File.WriteAllText(Path.Combine(folder, "overlay.swf"), "CWS" & vbLf)
        File.WriteAllText(Path.Combine(folder, "empty.swf"), "")
        File.WriteAllText(Path.Combine(folder, "short.txt"), "C")
        ' The browse result is a path inside the folder, and the assertions expect only its folder
        ' part to be kept, both on screen and in settings/save/local.
        Ui.Typed = folder & "\any"
        Ui.Run(Sub()
                   ' Adds the nodes the manager reads: a brivivel element, the save/local setting
                   ' it fills in, and a scene whose file is not on disk, listed first as gone.swf.
                   MySettings.Default.internal_xml.Root.Add(<brivivel/>)
                   MySettings.Default.internal_xml.Root.<settings>(0).Add(<save><local/></save>)
                   MySettings.Default.internal_xml.Root.<scenes>(0).Add(<scene name="gone.swf"/>)
                   Dim manager = MyProject.Forms.window_file_manager
                   manager.Show()
                   Ui.Raise(manager.manage_browse_folder, "OnClick", EventArgs.Empty)
                   Assert.Equal(folder, manager.manage_default_location.Text)
                   Assert.Equal(folder, MySettings.Default.internal_xml.<norrolia>.<settings>.<save>.<local>.Value)
                   Assert.Equal({"gone.swf", "overlay.swf"}, manager.manage_files.Items.Cast(Of String))
                   Assert.Equal("Not Found", manager.manage_file_result.Text)
                   manager.manage_files.SelectedIndex = 1
                   Assert.Equal("File Found", manager.manage_file_result.Text)
                   ' Checking a feature and then moving to another file is expected to clear every
                   ' check.
                   manager.manage_feature_list.SetItemChecked(4, True)
                   manager.manage_files.SelectedIndex = 0
                   Assert.Equal("Not Found", manager.manage_file_result.Text)
                   Assert.Empty(manager.manage_feature_list.CheckedItems)
                   manager.Close()
               End Sub)
    End Sub

End Class
