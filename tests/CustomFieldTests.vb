Imports System.IO
Imports System.Windows.Forms
Imports NorroLia.My

''' <summary>
''' Covers the flash panel width, the field list and its key box, the add dialog's key suggestion
''' and checks, and a custom field from adding to removal.
''' </summary>
Public Class CustomFieldTests

    ''' <summary>
    ''' Reads apconfig.xml from disk on each call, so assertions see what the program wrote out
    ''' rather than its settings in memory.
    ''' </summary>
    Private Function savedSettings() As XElement
        Return XDocument.Load(Path.Combine(Program.Folder, "apconfig.xml")).Root
    End Function

    <Fact>
    Public Sub FlashWindows_WidensAndNarrows_AndTheStartRemembersIt()
        Dim main = Program.Start()
        Ui.Run(Sub()
                   ' 299 is the narrow width and 515 the width with the flash panel open; the
                   ' expanded state is then expected on disk as True.
                   Assert.Equal(299, main.Width)
                   main.FlashWindowsToolStripMenuItem.PerformClick()
                   Assert.Equal(515, main.Width)
               End Sub)
        Assert.Equal("True", savedSettings.<window>.<flash>.<expanded>.Value)
        ' A second start with keep_files:=True must read that saved state and open already
        ' widened, and closing the panel writes False back.
        main = Program.Start(keep_files:=True)
        Ui.Run(Sub()
                   Assert.Equal(515, main.Width)
                   main.FlashWindowsToolStripMenuItem.PerformClick()
                   Assert.Equal(299, main.Width)
               End Sub)
        Assert.Equal("False", savedSettings.<window>.<flash>.<expanded>.Value)
    End Sub

    <Fact>
    Public Sub OverlayFieldList_ShowsTheKey_AndOffersRemoveOnlyForCustomFields()
        Dim main = Program.Start()
        Ui.Run(Sub()
                   Dim items = main.overlay_field.Items.Cast(Of String).ToList()
                   ' Tournament comes first and the list holds 17 entries, since skipping 14
                   ' leaves exactly the last three; fields added later land at index 17 and push
                   ' the count to 19.
                   Assert.Equal("Tournament", items(0))
                   Assert.Equal({"Twitter 2", "Text #1", "Text #2"}, items.Skip(14))
                   ' A built-in field shows its key but cannot be removed, while a custom one such
                   ' as txt2 enables the remove button in dark red.
                   main.overlay_field.SelectedItem = "Player 2 Score"
                   Assert.Equal("s2", main.current_field_id.Text)
                   Assert.False(main.custom_remove.Enabled)
                   main.overlay_field.SelectedItem = "Text #2"
                   Assert.Equal("txt2", main.current_field_id.Text)
                   Assert.True(main.custom_remove.Enabled)
                   Assert.Equal(Color.FromArgb(153, 0, 0), main.custom_remove.BackColor)
               End Sub)
        ' The selected field name is kept under window/flash/field and written to disk.
        Assert.Equal("Text #2", savedSettings.<window>.<flash>.<field>.Value)
    End Sub

    <Fact>
    Public Sub AddDialog_SuggestsAKey_AndRefusesBadEntries()
        Dim main = Program.Start()
        Dim dialog As NorroLia.window_custom_field = Nothing
        Ui.Run(Sub()
                   ' The add dialog opens and the main form stays disabled while it is up.
                   Ui.Raise(main.custom_add, "OnClick", EventArgs.Empty)
                   dialog = MyProject.Forms.window_custom_field
                   Assert.True(dialog.Visible)
                   Assert.False(main.Enabled)
                   ' The suggested keys fit taking the first letter or digit of each word,
                   ' lowercased: Lap #3 Time gives l3t and 3 Laps gives 3l.
                   dialog.custom_name.Text = "Lap #3 Time"
                   Assert.Equal("l3t", dialog.custom_key.Text)
                   dialog.btn_ok.PerformClick()
                   Ui.Raise(main.custom_add, "OnClick", EventArgs.Empty)
                   MyProject.Forms.window_custom_field.custom_name.Text = "3 Laps"
                   Assert.Equal("3l", MyProject.Forms.window_custom_field.custom_key.Text)
                   MyProject.Forms.window_custom_field.btn_ok.PerformClick()
                   Ui.Raise(main.custom_add, "OnClick", EventArgs.Empty)
                   dialog = MyProject.Forms.window_custom_field
                   ' Each name and key pair must be refused with the message at the same position
                   ' in the list below; abcd, at four characters, is longer than the one to three
                   ' letters or digits a %key% token in regText can match, and l3t and Text #1 are
                   ' taken by the fields added just above.
                   For Each entry In {({"", ""}), ({"Tournament", "to2"}), ({"Speed", ""}), ({"Speed", "p1"}), ({"Speed", "abcd"}), ({"Speed", "l3t"}), ({"Text #1", "zz"})}
                       dialog.custom_name.Text = entry(0)
                       dialog.custom_key.Text = entry(1)
                       dialog.btn_ok.PerformClick()
                   Next
               End Sub)
        Ui.Wait(300)
        Assert.Equal({"Please set a name", "'Tournament' is a reserved name", "Please set a key", "'p1' is a reserved key",
                      "'abcd' is an invalid key", "'l3t' is already in use", "'Text #1' is already in use"}, Ui.Messages)
        Ui.Run(Sub()
                   ' Escape on the dialog re-enables the form; 19 entries are the 17 built-in ones
                   ' plus the two fields added before the bad entries.
                   Ui.Raise(dialog, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                   Assert.True(main.Enabled)
                   Assert.Equal(19, main.overlay_field.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddedField_IsPicked_Typed_SavedAndOpened_ThenRemoved()
        Dim main = Program.Start()
        Dim scene = Path.Combine(Program.Folder, "custom-test.brivivel")
        Ui.Typed = scene
        ' Read through a lambda so each check sees the current custom element.
        Dim custom = Function() MySettings.Default.internal_xml.<norrolia>.<fields>.<custom>(0)
        Ui.Run(Sub()
                   Ui.Raise(main.custom_add, "OnClick", EventArgs.Empty)
                   MyProject.Forms.window_custom_field.custom_name.Text = "Lap #3 Time"
                   MyProject.Forms.window_custom_field.btn_ok.PerformClick()
                   Assert.True(main.Enabled)
                   ' A new field is selected in the overlay list at once and offered in the misc
                   ' slot lists.
                   Assert.Equal("Lap #3 Time", main.overlay_field.SelectedItem)
                   Assert.Contains("Lap #3 Time", main.field_misc_2_select.Items.Cast(Of String))

                   main.field_misc_1_select.SelectedItem = "Lap #3 Time"
                   main.field_misc_1.Text = "1:23.4"
                   ' Text typed in a slot is stored on the custom field element whose name
                   ' attribute is the key.
                   Assert.Equal("1:23.4", custom().<field>.First(Function(f) f.@name = "l3t").Value)
                   ' Picking the same field in the second slot sets the first slot back to index 0
                   ' and disables its box, while the second shows the value, so one field fills
                   ' one slot at a time.
                   main.field_misc_2_select.SelectedItem = "Lap #3 Time"
                   Assert.Equal(0, main.field_misc_1_select.SelectedIndex)
                   Assert.False(main.field_misc_1.Enabled)
                   Assert.Equal("1:23.4", main.field_misc_2.Text)
                   main.field_misc_1_select.SelectedItem = "Text #1"
                   main.field_misc_1.Text = "first"

                   ' Save, new and open round-trip the custom field definition, its list position
                   ' and both slot choices with their text.
                   main.file_save.PerformClick()
                   main.file_new.PerformClick()
                   main.file_open.PerformClick()
                   Assert.Equal("Lap #3 Time", main.overlay_field.Items(17))
                   Assert.Equal("Text #1", main.field_misc_1_select.SelectedItem)
                   Assert.Equal("first", main.field_misc_1.Text)
                   Assert.Equal("Lap #3 Time", main.field_misc_2_select.SelectedItem)
                   Assert.Equal("1:23.4", main.field_misc_2.Text)

                   main.overlay_field.SelectedItem = "Lap #3 Time"
                   ' Removing the selected custom field drops it from the overlay and slot lists
                   ' and deletes its stored value.
                   Ui.Raise(main.custom_remove, "OnClick", EventArgs.Empty)
                   Assert.DoesNotContain("Lap #3 Time", main.overlay_field.Items.Cast(Of String))
                   Assert.DoesNotContain("Lap #3 Time", main.field_misc_1_select.Items.Cast(Of String))
                   Assert.Empty(custom().<field>.Where(Function(f) f.@name = "l3t"))
               End Sub)
        ' The overlay output written by the save above is expected still to hold the removed
        ' field's value.
        Dim output = XDocument.Load(Path.Combine(Program.Folder, "html5", "overlays", "brivivel-output.xml"))
        Assert.Equal("1:23.4", output.<norrolia>.<fields>.<custom>.<field>.First(Function(f) f.@name = "l3t").Value)
    End Sub

End Class
