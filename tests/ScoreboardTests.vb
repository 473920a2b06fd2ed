Imports System.IO
Imports System.Windows.Forms
Imports NorroLia.My

Public Class ScoreboardTests

    Private Function storedColor(player As String) As String
        ' Reads the color attribute of the named field from the scene XML held in settings; First
        ' throws if no field has that name.
        Return MySettings.Default.internal_xml.<norrolia>.<fields>.<main>.<field>.First(Function(f) f.@name = player).@color
    End Function

    <Fact>
    Public Sub Scores_StepWithWheelAndKeys_MenusSetThem_AndTheTrayStepsAndSaves()
        Dim main = Program.Start()
        Dim scene = Path.Combine(Program.Folder, "score-test.brivivel")
        Ui.Typed = scene
        Ui.Run(Sub()
                   main.field_s1.Text = "2"
                   ' A wheel delta of 120 steps a plain number up by one: 2 becomes 3.
                   Ui.Raise(main.field_s1, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
                   Assert.Equal("3", main.field_s1.Text)
                   ' In the "x/y" form only the first number steps: Up turns 1/3 into 2/3, and a
                   ' wheel delta of -120 turns it back into 1/3.
                   main.field_s2.Text = "1/3"
                   Ui.Raise(main.field_s2, "OnKeyDown", New KeyEventArgs(Keys.Up))
                   Assert.Equal("2/3", main.field_s2.Text)
                   Ui.Raise(main.field_s2, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120))
                   Assert.Equal("1/3", main.field_s2.Text)
                   ' Text that is not a score is left as it is by the keys.
                   main.field_s2.Text = "win"
                   Ui.Raise(main.field_s2, "OnKeyDown", New KeyEventArgs(Keys.Down))
                   Assert.Equal("win", main.field_s2.Text)

                   ' A right click opens score_select for that field, so set_score_2_3 writes only
                   ' field_s2 and field_s1 keeps its 3.
                   Ui.Raise(main.field_s2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                   Assert.True(main.score_select.Visible)
                   main.set_score_2_3.PerformClick()
                   Assert.Equal("2/3", main.field_s2.Text)
                   Assert.Equal("3", main.field_s1.Text)

                   ' s1_up adds one to the score (3 becomes 4), and s1_reset sets it back to "0".
                   main.s1_up.PerformClick()
                   Assert.Equal("4", main.field_s1.Text)
                   main.s1_reset.PerformClick()
               End Sub)
        ' The scene file at the Typed path holds the reset score and the score set from the menu,
        ' so these steps saved the scene through the answered save dialog.
        Dim saved = XDocument.Load(scene).<norrolia>.<fields>.<main>.<field>
        Assert.Equal("0", saved.First(Function(f) f.@name = "s1").Value)
        Assert.Equal("2/3", saved.First(Function(f) f.@name = "s2").Value)
    End Sub

    <Fact>
    Public Sub Swaps_ExchangePlayersCharactersCamerasAndCustomTexts()
        Dim main = Program.Start()
        Ui.Run(Sub()
                   main.field_p1.Text = "Alice"
                   main.field_s1.Text = "2"
                   main.field_p2.Text = "Bob"
                   main.setPlayerColor(1, "red")
                   main.setPlayerColor(2, "blue")
                   ' The swap exchanges names, scores and colours: field_s2 was still "0" from
                   ' Start, so p1 now shows 0 and p2 shows 2.
                   main.player_swap.PerformClick()
                   Assert.Equal("Bob", main.field_p1.Text)
                   Assert.Equal("0", main.field_s1.Text)
                   Assert.Equal("Alice", main.field_p2.Text)
                   Assert.Equal("2", main.field_s2.Text)
                   ' The colour moves with the player, so p1's panel is now drawn blue (0,0,255)
                   ' and the stored names are exchanged.
                   Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb, main.panel_color_p1.BackColor.ToArgb)
                   Assert.Equal("blue", storedColor("p1"))
                   Assert.Equal("red", storedColor("p2"))

                   ' character_swap exchanges category and image: p1's category 1 and image 5 go
                   ' to p2, and p1 takes p2's category 0.
                   main.image_category_p1.SelectedIndex = 1
                   main.image_p1.SelectedIndex = 5
                   main.character_swap.PerformClick()
                   Assert.Equal(0, main.image_category_p1.SelectedIndex)
                   Assert.Equal(1, main.image_category_p2.SelectedIndex)
                   Assert.Equal(5, main.image_p2.SelectedIndex)

                   main.field_cam1.Text = "left"
                   main.field_cam2.Text = "right"
                   main.camera_swap.PerformClick()
                   Assert.Equal("right", main.field_cam1.Text)
                   Assert.Equal("left", main.field_cam2.Text)

                   ' The custom texts are on TabPage3, which is selected before they are filled.
                   main.TabControl1.SelectedTab = main.TabPage3
                   main.field_misc_1.Text = "one"
                   main.field_misc_2.Text = "two"
                   main.custom_swap.PerformClick()
                   Assert.Equal("two", main.field_misc_1.Text)
                   Assert.Equal("one", main.field_misc_2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PlayerColours_DialogPresetsAndHex_EachKeptPerPlayerThroughSaveAndOpen()
        Dim main = Program.Start()
        Dim scene = Path.Combine(Program.Folder, "colour-test.brivivel")
        Ui.Typed = scene
        Ui.Run(Sub()
                   ' A left click opens a colour dialog that Ui accepts unchanged, and the colour
                   ' is stored as a hex string, here #000000.
                   Ui.Raise(main.panel_color_p1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Assert.Equal("#000000", storedColor("p1"))

                   ' A right click opens the preset menu for that player only, so choosing green
                   ' leaves p1's colour as it was.
                   Ui.Raise(main.panel_color_p2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                   main.player_color_green.PerformClick()
                   Assert.Equal("green", storedColor("p2"))
                   Assert.Equal("#000000", storedColor("p1"))

                   Ui.Raise(main.panel_color_p1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                   ' Hex typed without '#' is stored with it and drawn: ff8000 becomes 255,128,0.
                   main.player_color_custom.Text = "ff8000"
                   Ui.Raise(main.player_color_custom, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   Assert.Equal("#ff8000", storedColor("p1"))
                   Assert.Equal(Color.FromArgb(255, 128, 0).ToArgb, main.panel_color_p1.BackColor.ToArgb)

                   ' The save, new and open steps all go through file dialogs that receive the
                   ' same Typed path, so the colours survive a round trip through the file.
                   main.file_save.PerformClick()
                   main.file_new.PerformClick()
                   main.file_open.PerformClick()
                   Assert.Equal("#ff8000", storedColor("p1"))
                   Assert.Equal("green", storedColor("p2"))
                   Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb, main.panel_color_p2.BackColor.ToArgb)

                   Ui.Raise(main.panel_color_p2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                   ' Text that is not valid hex stores "default", which is drawn black.
                   main.player_color_custom.Text = "zzzzzz"
                   Ui.Raise(main.player_color_custom, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   Assert.Equal("default", storedColor("p2"))
                   Assert.Equal(Color.Black.ToArgb, main.panel_color_p2.BackColor.ToArgb)

                   ' A scene that stores no colour for a player.
                   main.player_color_custom.Text = "abc"
                   ' With no color attribute on any field, opening the menu clears the custom box
                   ' for either player.
                   MySettings.Default.internal_xml.<norrolia>.<fields>.<main>.<field>.Attributes("color").Remove()
                   Ui.Raise(main.panel_color_p1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                   Assert.Equal("", main.player_color_custom.Text)
                   main.player_color_custom.Text = "abc"
                   Ui.Raise(main.panel_color_p2, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                   Assert.Equal("", main.player_color_custom.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CameraLabels_FillInThePlayerNames_AndTheBoxesSuggestNames()
        File.WriteAllText(Path.Combine(Program.Folder, "apconfig.xml"), "")
        Dim main = Program.Start()
        Ui.Run(Sub()
                   ' Names and rounds are added to the settings, and updateAutoComplete copies
                   ' them into the boxes: names into the player fields and rounds into field_ma
                   ' only.
                   MySettings.Default.internal_settings.<brivivel-settings>.<autocomplete>.<names>(0).Add(<name>Mango</name>)
                   MySettings.Default.internal_settings.<brivivel-settings>.<autocomplete>.<rounds>(0).Add(<round>Top 8</round>)
                   main.updateAutoComplete()
                   main.field_p1.Text = "Alice"
                   main.field_p2.Text = "Bob"
                   ' %p1% and %p2% are replaced with the current player names in the camera
                   ' outputs, which are checked only after waiting 500 ms.
                   main.field_cam1.Text = "%p1% hands"
                   main.field_cam2.Text = "%p2% face"
               End Sub)
        Ui.Wait(500)
        Ui.Run(Sub()
                   Assert.Equal("Alice hands", main.cam1_output.Text)
                   Assert.Equal("Bob face", main.cam2_output.Text)
                   Assert.Contains("Mango", main.field_p2.AutoCompleteCustomSource.Cast(Of String))
                   Assert.Contains("Top 8", main.field_ma.AutoCompleteCustomSource.Cast(Of String))
                   Assert.DoesNotContain("Top 8", main.field_p1.AutoCompleteCustomSource.Cast(Of String))
                   ' field_ma offers suggestions instead of completing the text in place.
                   Assert.Equal(AutoCompleteMode.Suggest, main.field_ma.AutoCompleteMode)
               End Sub)
    End Sub

End Class
