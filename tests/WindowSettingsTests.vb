Imports System.IO
Imports System.Windows.Forms
Imports NorroLia.My

''' <summary>
''' Drives the window settings dialog end to end from the main form, checking its controls, the
''' settings XML held in MySettings.Default.internal_xml, the spconfig.xml file and the messages
''' collected by Ui.
''' </summary>
Public Class WindowSettingsTests

    ''' <summary>
    ''' Finds the window element with the given name inside the named scene; First throws if the
    ''' scene is absent, while a missing window yields Nothing, which later asserts use to test
    ''' presence.
    ''' </summary>
    Private Function sceneWindow(scene As String, key As String) As XElement
        Return MySettings.Default.internal_xml.<norrolia>.<scenes>.<scene>.First(Function(s) s.@name = scene).<window>.FirstOrDefault(Function(w) w.@name = key)
    End Function

    <Fact>
    Public Sub Dialog_ListsWhatTheSceneHas_UpdatesWindows_AndManagesScenes()
        Dim main = Program.Start()
        Dim spconfig = Path.Combine(Program.Folder, "spconfig.xml")
        ' Deleting spconfig.xml first means the later load of that file reflects only what this
        ' test's update wrote.
        File.Delete(spconfig)
        ' Empty last scene and field, tab 1 and display 1 fix the dialog's starting state, so the
        ' checks on the opened dialog below have a known baseline.
        MySettings.Default.flash_scene_last = ""
        MySettings.Default.flash_field_last = ""
        MySettings.Default.flash_tab_last = 1
        MySettings.Default.flash_display_default = 1
        ' Declared outside the lambdas so the second Ui.Run block keeps working with the same
        ' dialog instance.
        Dim flash As NorroLia.window_flash = Nothing
        Ui.Run(Sub()
                   main.WindowSettingsToolStripMenuItem.PerformClick()
                   flash = MyProject.Forms.window_flash
                   Assert.True(flash.Visible)
                   Assert.True(Screen.PrimaryScreen.Bounds.Contains(flash.Bounds))
                   Assert.Equal(1, flash.flash_tabs.SelectedIndex)
                   Assert.Equal({"_global"}, flash.flash_scene.Items.Cast(Of String))
                   ' Skip(14) restricts the check to the last three field entries.
                   Assert.Equal({"Ticker", "Text #1", "Text #2"}, flash.flash_field.Items.Cast(Of String).Skip(14))
                   Assert.Equal({"Arial"}, flash.flash_font.Items.Cast(Of String))
                   Assert.Equal({"tnet_instant", "Fade", "tnet_slide"}, flash.flash_transition.Items.Cast(Of String))
                   Assert.Equal("false", sceneWindow("_global", "to").@enabled)
                   Assert.Equal(640D, flash.flash_x.Value)
                   Assert.Equal({500D, 20D, 500D, 20D}, {flash.flash_mask_tr_x.Value, flash.flash_mask_tr_y.Value, flash.flash_mask_br_x.Value, flash.flash_mask_br_y.Value})
                   Assert.False(flash.flash_scene_remove.Enabled)

                   ' Picking Text #2 under scene _global targets window txt2, as the status text
                   ' and XML lookups below confirm.
                   flash.flash_field.SelectedItem = "Text #2"
                   flash.flash_x.Value = 100
                   flash.flash_color.Text = "#FF0000"
                   Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb, flash.flash_color_display.BackColor.ToArgb)
                   ' A left mouse-down on the update control writes the edited values into
                   ' internal_xml and spconfig.xml; the right mouse-down after it produces the
                   ' last scene and field message asserted after the block.
                   Ui.Raise(flash.flash_update, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Assert.Equal("Updated _global.txt2", flash.label_s.Text)
                   Assert.Equal("100", sceneWindow("_global", "txt2").<pos>.<x>.Value)
                   Ui.Raise(flash.flash_update, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
               End Sub)
        ' Ui.Messages gathers shown texts; at this point it holds exactly one.
        Assert.Equal({"last_scene: _global" & Environment.NewLine & "last_field: Text #2"}, Ui.Messages)
        Assert.Equal("#FF0000", XDocument.Load(spconfig).<norrolia>.<scenes>.<scene>.<window>.First(Function(w) w.@name = "txt2").<text>.<color>.Value)

        Ui.Run(Sub()
                   Ui.Typed = "stage.xml"
                   ' Three adds are tried, with a file name, an empty name and a plain name; only
                   ' three scenes are listed afterwards, so the empty name adds nothing.
                   Ui.Raise(flash.flash_scene_add, "OnClick", EventArgs.Empty)
                   Ui.Typed = ""
                   Ui.Raise(flash.flash_scene_add, "OnClick", EventArgs.Empty)
                   Ui.Typed = "Event"
                   Ui.Raise(flash.flash_scene_add, "OnClick", EventArgs.Empty)
                   Assert.Equal({"_global", "stage.xml", "Event"}, flash.flash_scene.Items.Cast(Of String))
                   flash.flash_scene.SelectedItem = "Event"
                   flash.flash_x.Value = 150
                   ' Updating under Event changes only that scene's txt2, so stage.xml shows the
                   ' default x of 640 while Event keeps 150.
                   Ui.Raise(flash.flash_update, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Assert.Equal("Updated Event.txt2", flash.label_s.Text)
                   flash.flash_scene.SelectedItem = "stage.xml"
                   Assert.NotNull(sceneWindow("stage.xml", "txt2"))
                   Assert.Equal(640D, flash.flash_x.Value)
                   flash.flash_scene.SelectedItem = "Event"
                   Assert.Equal(150D, flash.flash_x.Value)
                   flash.flash_scene.SelectedItem = "stage.xml"
                   ' Appends a second stage.xml scene element; the scene names checked after
                   ' removal show that no stage.xml element remains.
                   MySettings.Default.internal_xml.<norrolia>.<scenes>(0).Add(<scene name="stage.xml"/>)
                   ' Removal asks twice for confirmation, with the warnings checked after the
                   ' block, and leaves _global selected.
                   Ui.Raise(flash.flash_scene_remove, "OnClick", EventArgs.Empty)
                   Assert.Equal({"_global", "Event"}, flash.flash_scene.Items.Cast(Of String))
                   Assert.Equal("_global", flash.flash_scene.SelectedItem)
                   Assert.Equal({"_global", "Event"}, MySettings.Default.internal_xml.<norrolia>.<scenes>.<scene>.Select(Function(s) s.@name))

                   flash.flash_display.SelectedIndex = 3
                   ' Storing the current display as default leaves the button disabled.
                   flash.flash_set_display_default.PerformClick()
                   Assert.Equal(3, MySettings.Default.flash_display_default)
                   Assert.False(flash.flash_set_display_default.Enabled)

                   ' With link_scale on, setting x scale copies it to y; the mouse-down on
                   ' scale_link unlinks them, so x of 3 leaves y at 2.
                   Assert.True(MySettings.Default.link_scale)
                   flash.flash_scale_x.Value = 2
                   Assert.Equal(2D, flash.flash_scale_y.Value)
                   Ui.Raise(flash.scale_link, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   flash.flash_scale_x.Value = 3
                   Assert.Equal(2D, flash.flash_scale_y.Value)

                   flash.flash_color.Text = ""
                   ' Clicking the swatch with an empty text box refills it with the colour set
                   ' earlier.
                   Ui.Raise(flash.flash_color_display, "OnClick", EventArgs.Empty)
                   Assert.Equal("#FF0000", flash.flash_color.Text)

                   ' Escape disposes the dialog, and the main form is enabled afterwards.
                   Ui.Raise(flash, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                   Assert.True(flash.IsDisposed)
                   Assert.True(main.Enabled)
               End Sub)
        ' Skip(1) passes over the earlier last scene message; the two warnings come from removing
        ' stage.xml.
        Assert.Equal({"Warning: Are you sure you want to delete 'stage.xml'?" & Environment.NewLine & "This will delete your configuration for this file.",
                      "Warning: Are you REALLY sure you want to delete 'stage.xml'?"}, Ui.Messages.Skip(1))

        ' Ui.Typed supplies the path for the save and open prompts.
        Ui.Typed = Path.Combine(Program.Folder, "flash-test.brivivel")
        Ui.Run(Sub()
                   main.file_save.PerformClick()
                   ' New drops txt2 from _global, and reopening the saved file restores its x of
                   ' 100, so the save round-trips the settings.
                   main.file_new.PerformClick()
                   Assert.Null(sceneWindow("_global", "txt2"))
                   main.file_open.PerformClick()
                   Assert.Equal("100", sceneWindow("_global", "txt2").<pos>.<x>.Value)
               End Sub)
    End Sub

End Class
