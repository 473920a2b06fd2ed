' Event handlers and helpers for the main form: removing a custom overlay field, stepping score
' fields by the mouse wheel or arrow keys, emulating Ctrl+Backspace word deletion, opening files
' directly or from a recent-files menu, and refreshing autocomplete and color data. Most of them
' read or change two shared XML trees held in My.Settings: internal_xml holds the field
' definitions and internal_settings holds the recent files and autocomplete lists. recentList
' rebuilds the recent menu from internal_settings every time it is hovered or cleared, and its
' items call openFile through MyMenuItems_Click.
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class window_main
    Inherits System.Windows.Forms.Form

#Region "Form Functions"

    Private Sub custom_remove_Click(sender As Object, e As EventArgs) Handles custom_remove.Click
        Dim custom_focus = overlay_field.SelectedItem
        ' The selected display name is the lookup into custom_list_r; the value found is what
        ' custom_list and the XML name attributes use.
        Dim custom_obj = custom_list_r(custom_focus)

        If MsgBox("Warning: Are you sure you want to delete '" & custom_focus & "'?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Dim custom_index As Integer = -1

            custom_list.Remove(custom_obj)
            custom_list_r.Remove(custom_focus)

            ' This search must run before overlay_field's selection moves, because it compares
            ' against SelectedItem, which still names the entry being deleted.
            For cnt = 0 To field_misc_1_select.Items.Count - 1
                If field_misc_1_select.Items(cnt).ToString = overlay_field.SelectedItem Then
                    custom_index = cnt
                End If
            Next

            If custom_index > -1 Then
                MsgBox("Removed at " & custom_index)
                ' One index serves both dropdowns, so field_misc_1_select and field_misc_2_select
                ' must hold the same items in the same order.
                field_misc_1_select.Items.RemoveAt(custom_index)
                field_misc_2_select.Items.RemoveAt(custom_index)
            Else
                MsgBox("Failed to remove")
            End If

            Dim index_pos As Integer = overlay_field.SelectedIndex
            ' Selection moves to the previous item before removal, so removing index 0 leaves
            ' SelectedIndex at -1 and no item selected.
            overlay_field.SelectedIndex = index_pos - 1
            overlay_field.Items.RemoveAt(index_pos)

            ' The scene's custom field elements are matched by their name attribute, which holds the
            ' key.
            Dim custom_field_remove = From el In My.Settings.internal_xml.Elements("norrolia")(0).Elements("fields")(0).Elements("custom")(0).Elements Where el.@name = custom_obj

            For Each el In custom_field_remove
                el.Remove()
            Next el
        End If
    End Sub

#End Region

#Region "Menu Functions"

    Private Sub AddFileToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' The scenes window is shown with this form as its owner.
        window_scenes.Show(Me)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        window_scenes.Show(Me)
    End Sub

#End Region

    Private Sub field_s_MouseWheel(sender As Object, e As MouseEventArgs) Handles field_s1.MouseWheel, field_s2.MouseWheel
        ' Late binding turns the text into a number for the arithmetic, so "7" becomes 8 on an
        ' upward scroll; a positive Delta means the wheel turned away from the user.
        If IsNumeric(sender.Text) Then
            If e.Delta > 0 Then
                sender.Text = sender.Text + 1
            Else
                sender.Text = sender.Text - 1
            End If
        Else
            If sender.Text.ToString.IndexOf("/") > -1 Then
                Dim score_values() As String = sender.Text.ToString.Split("/")

                ' Only text shaped like "score/total" is stepped, and only the left part changes,
                ' so "7/10" scrolled down becomes "6/10".
                If IsNumeric(score_values.ElementAt(0)) And IsNumeric(score_values.ElementAt(1)) Then
                    If e.Delta > 0 Then
                        sender.Text = (CDbl(score_values.ElementAt(0)) + 1) & "/" & score_values.ElementAt(1)
                    Else
                        sender.Text = (CDbl(score_values.ElementAt(0)) - 1) & "/" & score_values.ElementAt(1)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub field_KeyDown(sender As Object, e As KeyEventArgs) Handles field_p1.KeyDown, field_p2.KeyDown, field_s1.KeyDown, field_s2.KeyDown, field_an.KeyDown, field_co1.KeyDown, field_misc_1.KeyDown, field_misc_2.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or (e.KeyCode = Keys.Back And e.Modifiers = Keys.Control) Then
            ' Up, Down and Ctrl+Backspace are marked handled for every listed field, but only the
            ' score fields (names containing "field_s") change value here.
            e.Handled = True
            If sender.Name.indexOf("field_s") > -1 Then
                If IsNumeric(sender.Text) Then
                    If e.KeyCode = Keys.Up Then
                        sender.Text = sender.Text + 1
                    ElseIf e.KeyCode = Keys.Down Then
                        sender.Text = sender.Text - 1
                    End If
                Else
                    If sender.Text.ToString.IndexOf("/") > -1 Then
                        Dim score_values() As String = sender.Text.ToString.Split("/")

                        If IsNumeric(score_values.ElementAt(0)) And IsNumeric(score_values.ElementAt(1)) Then
                            If e.KeyCode = Keys.Up Then
                                sender.Text = (CDbl(score_values.ElementAt(0)) + 1) & "/" & score_values.ElementAt(1)
                            ElseIf e.KeyCode = Keys.Down Then
                                sender.Text = (CDbl(score_values.ElementAt(0)) - 1) & "/" & score_values.ElementAt(1)
                            End If
                        End If
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub field_KeyPress(sender As Object, e As KeyPressEventArgs) Handles field_p1.KeyPress, field_p2.KeyPress, field_ev.KeyPress, field_to.KeyPress, field_ma.KeyPress, field_cam1.KeyPress, field_cam2.KeyPress, field_mu.KeyPress, field_an.KeyPress, field_co1.KeyPress, field_co2.KeyPress, field_tw1.KeyPress, field_tw2.KeyPress, field_misc_1.KeyPress, field_misc_2.KeyPress, field_s1.KeyPress, field_s2.KeyPress


        ' Ctrl+Backspace arrives in KeyPress as character 127; it is swallowed and replaced by
        ' Ctrl+Shift+Left, which selects the previous word, then Backspace, which deletes that
        ' selection.
        If e.KeyChar = Convert.ToChar(127) Then
            erase_count += 1
            e.Handled = True
            SendKeys.Send("^+{LEFT}")
            SendKeys.Send("{BACKSPACE}")
        End If
    End Sub

    Private Sub MyMenuItems_Click(sender As Object, e As EventArgs)
        ' Each recent item's Name is "history_" plus the file path, so stripping the prefix gives
        ' back the path to check and open.
        If File.Exists(sender.Name.ToString.Replace("history_", "")) Then
            openFile(sender.Name.ToString.Replace("history_", ""))
        Else
            MsgBox("File not found")
        End If
    End Sub

    Private Sub file_open_Click(sender As Object, e As EventArgs) Handles file_open.Click
        If dialog_open.ShowDialog() = Windows.Forms.DialogResult.OK Then
            openFile(dialog_open.FileName)
        End If
    End Sub

#Region "Recent List Managment"

    Public Function recentList()
        ' Items are removed from the top until two remain; those last two fixed entries stay at
        ' the bottom, below the rebuilt file list.
        While OpenRecentToolStripMenuItem.DropDownItems.Count > 2
            OpenRecentToolStripMenuItem.DropDownItems.RemoveAt(0)
        End While

        Dim recent_list = From el In My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).Elements("file")

        ' The count starts one above the number of files because it is decremented before its
        ' first use.
        Dim counting_list As Integer = recent_list.Count + 1

        If recent_list.Count > 0 Then
            For Each el In recent_list
                counting_list -= 1
                Dim MenuItem As New ToolStripMenuItem
                MenuItem.Name = "history_" & el.Value
                MenuItem.Text = counting_list & ". " & el.Value
                AddHandler MenuItem.Click, AddressOf MyMenuItems_Click
                ' Each item goes in at position 0, so the order is reversed: with files A, B, C in
                ' the XML, A is labelled "3." and sinks to the bottom, and C shows first as "1.".
                OpenRecentToolStripMenuItem.DropDownItems.Insert(0, MenuItem)
            Next el
        Else
            ' With no recorded files, a disabled "(empty)" placeholder is shown so the submenu is
            ' never blank.
            Dim MenuItem As New ToolStripMenuItem
            MenuItem.Name = "history_empty"
            MenuItem.Text = "(empty)"
            MenuItem.Enabled = False
            OpenRecentToolStripMenuItem.DropDownItems.Insert(0, MenuItem)
        End If

        Return True
    End Function

    Private Sub OpenRecentToolStripMenuItem_MouseHover(sender As Object, e As EventArgs) Handles OpenRecentToolStripMenuItem.MouseHover
        ' The menu is rebuilt on every hover, so changes to the settings show up without any other
        ' refresh call.
        recentList()
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ClearRecentToolStripMenuItem.Click
        ' Every child of the recent element is removed, the file is saved to path_config, and the
        ' menu is rebuilt to show the placeholder.
        My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).RemoveNodes()
        My.Settings.internal_settings.Save(path_config)
        recentList()

    End Sub

#End Region


    Public Function updateAutoComplete()
        ' Both collections are cleared before refilling, so repeated calls do not pile up
        ' duplicates.
        auto_rounds.Clear()
        auto_players.Clear()

        For Each el In My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("autocomplete")(0).Elements("rounds")(0).Elements
            auto_rounds.Add(el)
        Next

        field_ma.AutoCompleteCustomSource = auto_rounds

        For Each el In My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("autocomplete")(0).Elements("names")(0).Elements
            auto_players.Add(el)
        Next

        ' Both player fields share the same collection object.
        field_p1.AutoCompleteCustomSource = auto_players
        field_p2.AutoCompleteCustomSource = auto_players

        Return True
    End Function

    Public Function getPlayerColor(ByVal player As Integer)
        ' A main-field element matches when its player attribute equals the given number; if
        ' several match, the loop keeps the last one's color, and if none match the result is
        ' Nothing.
        Dim get_player_color = From el In My.Settings.internal_xml.Elements("norrolia")(0).Elements("fields")(0).Elements("main")(0).Elements Where el.Attribute("player").Value = player
        Dim player_color_found As String = Nothing

        If get_player_color.Count > 0 Then
            For Each el In get_player_color
                Try
                    player_color_found = el.@color
                Catch ex As Exception
                    MsgBox(el.@color & " -> " & ex.ToString)
                End Try
            Next
        End If

        Return player_color_found
    End Function

    Public Function ConvertToRgb(ByVal HexColor As String) As Color
        HexColor = Replace(HexColor, "#", "")

        ' Each pair of hex digits is read with Val and the "&H" prefix, so "#FF8000" gives red
        ' 255, green 128 and blue 0.
        Dim red As String = Val("&H" & Mid(HexColor, 1, 2))
        Dim green As String = Val("&H" & Mid(HexColor, 3, 2))
        Dim blue As String = Val("&H" & Mid(HexColor, 5, 2))

        Return System.Drawing.Color.FromArgb(red, green, blue)
    End Function


End Class
