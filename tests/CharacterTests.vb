Imports System.IO
Imports System.Windows.Forms
Imports NorroLia.My

''' <summary>
''' Walks one image choice for player 1 from the category and image lists through the stored scene,
''' the flash layout, a reload, a catalogue that no longer holds the choice, the overlay output and
''' back to _None.
''' </summary>
Public Class CharacterTests

    <Fact>
    Public Sub ChoosingAnImage_ShowsIt_StoresItWithBase64_KeepsItOnReload_AndNoneEmptiesIt()
        Dim main = Program.Start()
        Ui.Typed = Path.Combine(Program.Folder, "character-test.brivivel")
        ' A lambda rather than a stored element, so each assertion reads whatever player-1 node
        ' internal_xml holds at that moment, including after the reloads below.
        Dim player_1 = Function() MySettings.Default.internal_xml.<norrolia>.<characters>.<player-1>(0)
        Ui.Run(Sub()
                   Assert.Equal({"_None", "Melee"}, main.image_category_p1.Items.Cast(Of String))
                   main.image_category_p1.SelectedItem = "Melee"
                   Assert.Equal("_None", main.image_p1.Items(0))
                   Assert.Contains("Fox", main.image_p1.Items.Cast(Of String))
                   main.image_p1.SelectedItem = "Fox"
                   Assert.Equal("Melee", player_1().<category>.Value)
                   Assert.Equal("Fox", player_1().<selection>.Value)
                   Assert.NotEmpty(player_1().<output>.<image>.<base64>.Value)
                   Assert.Equal(16, main.show_image_p1.Image.Width)
                   main.FlashWindowsToolStripMenuItem.PerformClick()
                   ' Maps a control's client area to form coordinates by way of the screen, so
                   ' controls inside different panels can be compared in one frame.
                   Dim onForm = Function(c As Control) main.RectangleToClient(c.RectangleToScreen(c.ClientRectangle))
                   ' With the flash panel opened, each background preview must sit wholly inside
                   ' the form and overlap none of the field list, its panel, the add and remove
                   ' buttons or the check box.
                   For Each preview In {main.show_image_background_p1, main.show_image_background_p2}
                       Assert.True(main.ClientRectangle.Contains(onForm(preview)))
                       For Each other As Control In {main.overlay_field, main.Panel20, main.custom_add, main.custom_remove, main.CheckBox1}
                           Assert.False(onForm(preview).IntersectsWith(onForm(other)))
                       Next
                   Next

                   ' Reloading must keep Fox selected, and the save then writes that choice into
                   ' the scene file that the reloads below read.
                   main.file_reload.PerformClick()
                   Assert.Equal("Fox", main.image_p1.SelectedItem)
                   main.file_save.PerformClick()
               End Sub)
        Dim catalogue = Path.Combine(Program.Folder, "apimages.xml")
        Dim full_catalogue = File.ReadAllText(catalogue)
        Dim shortened = XDocument.Parse(full_catalogue)
        ' Keeps only the first child of the catalogue root, so the saved Melee and Fox choice is
        ' expected to be missing and the reload must fall back to _None while still showing
        ' Refeshed.
        shortened.Root.Elements().Skip(1).Remove()
        shortened.Save(catalogue)
        Ui.Run(Sub()
                   main.file_reload.PerformClick()
                   Assert.Equal("_None", main.image_category_p1.SelectedItem)
                   Assert.Equal("Refeshed", main.status_message.Text)
               End Sub)
        ' With the full catalogue back, reloading the saved scene restores Fox, and the overlay
        ' output file must then carry its name and image data.
        File.WriteAllText(catalogue, full_catalogue)
        Ui.Run(Sub() main.file_reload.PerformClick())
        Dim output = XDocument.Load(Path.Combine(Program.Folder, "html5", "overlays", "brivivel-output.xml"))
        Assert.Equal("Fox", output.<norrolia>.<characters>.<player-1>.<output>.<image>.@name)
        Assert.NotEmpty(output.<norrolia>.<characters>.<player-1>.<output>.<image>.<base64>.Value)
        Ui.Run(Sub()
                   ' Choosing _None resets both stored values, not just the selection, and hides
                   ' the preview.
                   main.image_p1.SelectedItem = "_None"
                   Assert.Equal("_None", player_1().<category>.Value)
                   Assert.Equal("_None", player_1().<selection>.Value)
                   Assert.False(main.show_image_p1.Visible)
               End Sub)
    End Sub

End Class
