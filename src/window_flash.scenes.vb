' Manages the flash settings on the form: a scene list kept in step with an XML document held in
' settings, a color field whose text drives a preview swatch, hover images for the add and remove
' buttons, and saved tab and display choices. Adding a scene appends a name to the list and a
' matching scene element under the first "scenes" element, and removing one deletes both. Picking
' a color writes hex text into the color field, which fires that field's text handler to repaint
' the swatch. A timer calls saveXMLWindows on every tick.
Partial Public Class window_flash
    Inherits System.Windows.Forms.Form

#Region "special events"

    Private Sub flash_scale_y_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scale_y.ValueChanged
        ' When the scales are linked, a change to y is copied onto x.
        If My.Settings.link_scale Then
            flash_scale_x.Value = flash_scale_y.Value
        End If
    End Sub

    Private Sub flash_scale_y_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scale_y.GotFocus
        ' Records y as the last focused scale field, stored as 1.
        My.Settings.setting_last_scale_focus = 1
    End Sub

    Private Sub flash_color_display_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_color_display.Click
        Dim picker As New ColorDialog
        picker.Color = flash_color_display.BackColor

        If picker.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' ToArgb packs AARRGGBB into an Integer, and Substring(2, 6) drops the alpha pair;
            ' opaque red gives "ffff0000", then "ff0000", then "#FF0000". Setting Text also fires
            ' the color field's text handler.
            flash_color.Text = "#" + picker.Color.ToArgb.ToString("x").Substring(2, 6).ToUpper
            flash_color_display.BackColor = picker.Color
        End If
    End Sub

    Private Sub flash_scene_add_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scene_add.MouseEnter
        flash_scene_add.BackgroundImage = My.Resources.add_1
    End Sub

    Private Sub flash_scene_add_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scene_add.MouseLeave
        flash_scene_add.BackgroundImage = My.Resources.add_0
    End Sub

    Private Sub flash_scene_remove_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scene_remove.MouseEnter
        flash_scene_remove.BackgroundImage = My.Resources.minus_1
    End Sub

    Private Sub flash_scene_remove_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scene_remove.MouseLeave
        flash_scene_remove.BackgroundImage = My.Resources.minus_0
    End Sub

    Private Sub flash_preset_add_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_preset_add.MouseEnter
        flash_preset_add.BackgroundImage = My.Resources.add_1
    End Sub

    Private Sub flash_preset_add_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_preset_add.MouseLeave
        flash_preset_add.BackgroundImage = My.Resources.add_0
    End Sub

    Private Sub flash_preset_remove_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_preset_remove.MouseEnter
        flash_preset_remove.BackgroundImage = My.Resources.minus_1
    End Sub

    Private Sub flash_preset_remove_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_preset_remove.MouseLeave
        flash_preset_remove.BackgroundImage = My.Resources.minus_0
    End Sub


#End Region

    Private Sub flash_scene_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scene_add.Click

        ' InputBox returns an empty string on Cancel or on blank input, so the check below skips
        ' both.
        Dim new_scene = InputBox("Enter filename of new scene, including the file extension")

        If new_scene <> "" Then
            flash_scene.Items.Add(new_scene)
            ' Names are not checked for duplicates, so adding the same name twice gives two list
            ' entries and two elements.
            Dim add_scene As XElement = (<scene name=<%= new_scene %>></scene>)
            My.Settings.internal_xml.Descendants("scenes")(0).Add(add_scene)
        End If
    End Sub

    Private Sub flash_scene_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scene.SelectedIndexChanged
        ' The "_global" scene cannot be removed.
        If flash_scene.SelectedItem = "_global" Then
            flash_scene_remove.Enabled = False
        Else
            flash_scene_remove.Enabled = True
        End If
    End Sub

    Private Sub switchTabs(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_tabs.SelectedIndexChanged
        ' Saved at once so the same tab can be restored later.
        My.Settings.flash_tab_last = flash_tabs.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub flash_scene_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scene_remove.Click
        ' Two confirmations are required before the scene's configuration is deleted.
        If MsgBox("Warning: Are you sure you want to delete '" & flash_scene.SelectedItem & "'?" & Environment.NewLine & "This will delete your configuration for this file.", MsgBoxStyle.OkCancel) = vbOK Then
            If MsgBox("Warning: Are you REALLY sure you want to delete '" & flash_scene.SelectedItem & "'?", MsgBoxStyle.OkCancel) = vbOK Then
                Dim xml_node As IEnumerable(Of XElement)
                ' For a selected index of 3, index 2 becomes selected before the removal.
                Dim old_scene_item_slot As Integer = flash_scene.SelectedIndex - 1

                ' Captured now because changing SelectedIndex below changes SelectedItem.
                Dim removed_scene = flash_scene.SelectedItem

                ' Matches on the name attribute, so every element with that name is removed,
                ' duplicates included.
                xml_node = From el In My.Settings.internal_xml.Root.Descendants("scenes")(0).Elements
                           Where el.@name = flash_scene.SelectedItem
                           Select el

                If xml_node.Count > 0 Then
                    ' ToList takes the matches first, since removing one ends a live enumeration.
                    For Each el In xml_node.ToList()
                        el.Remove()
                    Next
                End If

                ' The previous scene is selected first, so the removal never leaves nothing selected.
                flash_scene.SelectedIndex = old_scene_item_slot
                flash_scene.Items.Remove(removed_scene)

                label_s.Text = "Deleted " & removed_scene
            End If
        End If
    End Sub

    Private Sub timer_flash_save_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_flash_save.Tick
        ' Each tick writes the current state through saveXMLWindows.
        saveXMLWindows()
    End Sub

    Private Sub flash_color_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_color.SelectedIndexChanged, flash_color.TextChanged
        ' Empty text leaves the swatch as it was.
        If flash_color.Text.Length > 0 Then
            Try
                ' A missing "#" is added before parsing, so "00FF00" and "#00FF00" give the same
                ' color.
                If flash_color.Text.Substring(0, 1) = "#" Then
                    flash_color_display.BackColor = ColorTranslator.FromHtml(flash_color.Text)
                Else
                    flash_color_display.BackColor = ColorTranslator.FromHtml("#" & flash_color.Text)
                End If
                ' Clears any image left by an earlier failed parse, so the plain color shows.
                flash_color_display.BackgroundImage = Nothing

            Catch ex As Exception
                ' Text that does not parse as a color shows white. The special values ("c:"
                ' prefixed, "rainbow", "rainbow2", "seizure") get the centered flash_standard
                ' image, and anything else gets the stretched no_color image.
                flash_color_display.BackColor = ColorTranslator.FromHtml("#FFFFFF")
                If flash_color.Text.StartsWith("c:", StringComparison.Ordinal) Or flash_color.Text = "rainbow" Or flash_color.Text = "rainbow2" Or flash_color.Text = "seizure" Then
                    flash_color_display.BackgroundImage = My.Resources.flash_standard
                    flash_color_display.BackgroundImageLayout = ImageLayout.Center
                Else
                    flash_color_display.BackgroundImage = My.Resources.no_color
                    flash_color_display.BackgroundImageLayout = ImageLayout.Stretch
                End If
            End Try

        End If
    End Sub

    Private Sub flash_set_display_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_set_display_default.Click
        ' The button is disabled once the current display choice has been saved as the default.
        sender.Enabled = False
        My.Settings.flash_display_default = flash_display.SelectedIndex
        My.Settings.Save()
    End Sub
End Class
