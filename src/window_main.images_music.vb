' Lets the user drag, drop and align two overlay images inside their background panels, and saves
' each dropped position as x and y values in the internal_images XML setting, found by the
' selected category and image name. Drag state is shared through image_drag, the image's start
' location and the cursor's start position: MouseDown sets them, MouseMove reads them and MouseUp
' clears image_drag and writes the position. A right-click sets image_right_select, which tells
' the alignment handler which image to move. The file also builds a menu of running processes that
' look like music sources and runs a timer that auto-saves when the music title changes, along
' with several small menu and timer handlers.
Imports System.Threading
Imports System.Media
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class window_main
    Inherits System.Windows.Forms.Form

#Region "show_image_background_p1"
    ''' <summary>
    ''' Resetting image_drag to 0 stops any later MouseMove from moving the image. The drop position
    ''' is then written to every image element whose name matches the selection, and the display is
    ''' redrawn even when nothing was written.
    ''' </summary>
    Private Sub show_image_p1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles show_image_p1.MouseUp
        If image_controls = True Then
            image_drag = 0
            Dim image_category As Object = image_category_p1.SelectedItem
            Dim image_category_id As Integer = image_category_p1.SelectedIndex
            Dim image_name As Object = image_p1.SelectedItem

            ' SelectedIndex 0 and -1 (no selection) are both skipped, so only the second and later
            ' categories have positions saved. Each matching image element must already have x and
            ' y children, because element (0) of each is written directly.
            If image_category_id > 0 Then
                Dim m1 = From el As XElement In My.Settings.internal_images.<brivivel-images>(0).Elements Where el.Name = image_category Select el

                If m1.Count > 0 Then
                    Dim m2 = From i As XElement In m1.Elements Where i.Name = image_name Select i

                    If m2.Count > 0 Then
                        For Each el As XElement In m2
                            el.<x>(0).SetValue(show_image_p1.Location.X)
                            el.<y>(0).SetValue(show_image_p1.Location.Y)
                        Next
                    End If
                End If
            End If
            Call updateCharacterDisplay()
        End If
    End Sub
#End Region

#Region "show_image_background_p2"
    Private Sub show_image_background_p2_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles show_image_background_p2.MouseDown, show_image_p2.MouseDown
        If image_controls = True Then
            ' Only a left press on the image itself starts a drag; a left press on the empty
            ' background does nothing. A right press on either control opens the image menu at the
            ' cursor.
            If e.Button = Windows.Forms.MouseButtons.Left And sender.Name.ToString = "show_image_p2" Then
                image_drag = 2
                image_drag_x = show_image_p2.Location.X
                image_drag_y = show_image_p2.Location.Y
                ' Screen cursor coordinates are stored so MouseMove can work from the cursor's
                ' offset, which stays correct whether the events come from the image or from the
                ' panel.
                image_drag_mx = Cursor.Position.X
                image_drag_my = Cursor.Position.Y
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                ' The value 2 makes the next alignment menu click act on the second image rather
                ' than the first.
                image_right_select = 2
                image_menu.Show(New Point(MousePosition.X, MousePosition.Y))
            End If
        End If
    End Sub

    Private Sub show_image_background_p2_MouseMove(sender As Object, e As System.EventArgs) Handles show_image_background_p2.MouseMove, show_image_p2.MouseMove
        If image_drag = 2 And image_controls = True Then
            ' The new location is the start location shifted by the cursor's movement. For
            ' example, an image at X=50 pressed with the cursor at 300 and moved to 320 gives 50 -
            ' (300 - 320) = 70.
            show_image_p2.Location = New Point(image_drag_x - (image_drag_mx - Cursor.Position.X), image_drag_y - (image_drag_my - Cursor.Position.Y))
        End If
    End Sub

    Private Sub show_image_p2_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles show_image_p2.MouseUp
        ' Stores the second image's dropped position as the first image's handler does.
        If image_controls = True Then
            image_drag = 0
            Dim image_category As Object = image_category_p2.SelectedItem
            Dim image_category_id As Integer = image_category_p2.SelectedIndex
            Dim image_name As Object = image_p2.SelectedItem

            If image_category_id > 0 Then
                Dim m1 = From el As XElement In My.Settings.internal_images.<brivivel-images>(0).Elements Where el.Name = image_category Select el
                Dim m2 = From i As XElement In m1.Elements Where i.Name = image_name Select i
                ' Sets both coordinates on every element that matches the selected category and
                ' image name.
                For Each el As XElement In m2
                    el.<x>(0).SetValue(show_image_p2.Location.X)
                    el.<y>(0).SetValue(show_image_p2.Location.Y)
                Next
            End If
            Call updateCharacterDisplay()
        End If
    End Sub
#End Region

#Region "image_align_Click"
    Private Sub image_align_Click(sender As Object, e As System.EventArgs) Handles image_center.Click, image_center_horizontal.Click, image_center_vertical.Click, image_align_top.Click, image_align_bottom.Click, image_align_left.Click, image_align_right.Click
        ' Which image moves depends only on image_right_select, set by the last right-click; other
        ' values leave both images in place.
        If image_right_select = 1 Then
            ' Centering offsets are half the free space. The Doubles are converted to Integer when
            ' the Point is built, rounding half to even: a 300-wide panel with a 101-wide image
            ' gives 150 - 50.5 = 99.5, which becomes 100.
            Dim pc_h As Double = (show_image_background_p1.Width / 2) - (show_image_p1.Width / 2)
            Dim pc_v As Double = (show_image_background_p1.Height / 2) - (show_image_p1.Height / 2)
            Dim clicked As String = sender.Name.ToString()
            Dim new_point As Point
            If clicked = "image_align_left" Then
                new_point = New Point(0, show_image_p1.Location.Y)
            ElseIf clicked = "image_align_right" Then
                ' Right alignment puts the image's right edge on the panel's right edge: a
                ' 400-wide panel with a 100-wide image gives X = 300. Bottom alignment works the
                ' same way with heights.
                new_point = New Point(show_image_background_p1.Width - show_image_p1.Width, show_image_p1.Location.Y)
            ElseIf clicked = "image_align_top" Then
                new_point = New Point(show_image_p1.Location.X, 0)
            ElseIf clicked = "image_align_bottom" Then
                new_point = New Point(show_image_p1.Location.X, show_image_background_p1.Height - show_image_p1.Height)
            ElseIf clicked = "image_center_vertical" Then
                new_point = New Point(show_image_p1.Location.X, pc_v)
            ElseIf clicked = "image_center_horizontal" Then
                new_point = New Point(pc_h, show_image_p1.Location.Y)
            ElseIf clicked = "image_center" Then
                new_point = New Point(pc_h, pc_v)
            End If
            show_image_p1.Location = new_point
        ElseIf image_right_select = 2 Then
            Dim pc_h As Double = (show_image_background_p2.Width / 2) - (show_image_p2.Width / 2)
            Dim pc_v As Double = (show_image_background_p2.Height / 2) - (show_image_p2.Height / 2)
            Dim clicked As String = sender.Name.ToString()
            Dim new_point As Point
            If clicked = "image_align_left" Then
                new_point = New Point(0, show_image_p2.Location.Y)
            ElseIf clicked = "image_align_right" Then
                new_point = New Point(show_image_background_p2.Width - show_image_p2.Width, show_image_p2.Location.Y)
            ElseIf clicked = "image_align_top" Then
                new_point = New Point(show_image_p2.Location.X, 0)
            ElseIf clicked = "image_align_bottom" Then
                new_point = New Point(show_image_p2.Location.X, show_image_background_p2.Height - show_image_p2.Height)
            ElseIf clicked = "image_center_vertical" Then
                new_point = New Point(show_image_p2.Location.X, pc_v)
            ElseIf clicked = "image_center_horizontal" Then
                new_point = New Point(pc_h, show_image_p2.Location.Y)
            ElseIf clicked = "image_center" Then
                new_point = New Point(pc_h, pc_v)
            End If
            show_image_p2.Location = new_point
        End If
    End Sub
#End Region

#Region "Music note"
    Private Sub music_note_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles label_mu.MouseDown, music_note.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu is rebuilt from scratch on each right-click, so entries for processes that
            ' have exited disappear and repeat clicks add no duplicates.
            music_menu.Items.Clear()
            For Each p As Process In System.Diagnostics.Process.GetProcesses()
                Dim music_player As Boolean = False
                Dim process_name As String = p.ProcessName.ToLower()

                ' Each entry shows "Id/window title", keeps the process id in Name and the title
                ' in Tag, and sends its click to getMusic.
                Dim music_process As ToolStripMenuItem = New ToolStripMenuItem(p.Id & "/" & p.MainWindowTitle, Nothing, New EventHandler(AddressOf getMusic))
                music_process.Name = p.Id
                music_process.Tag = p.MainWindowTitle

                ' Checks run in order on the lower-cased process name, and the first substring
                ' match wins. Some matches set an icon and others leave the entry without one.
                If process_name.IndexOf("firefox") > -1 Then
                    music_player = True
                    music_process.Image = My.Resources.icon_firefox
                ElseIf process_name.IndexOf("edge") > -1 Then
                    music_player = True
                ElseIf process_name.IndexOf("opera") > -1 Then
                    music_player = True
                ElseIf process_name.IndexOf("chrome") > -1 Then
                    music_player = True
                    music_process.Image = My.Resources.icon_chrome
                ElseIf process_name.IndexOf("winamp") > -1 Then
                    music_player = True
                    music_process.Image = My.Resources.icon_winamp
                ElseIf process_name.IndexOf("mpc") > -1 Then
                    music_player = True
                    music_process.Image = My.Resources.icon_mpc
                ElseIf process_name.IndexOf("foobar") > -1 Then
                    music_player = True
                ElseIf process_name.IndexOf("vlc") > -1 Then
                    music_player = True
                    music_process.Image = My.Resources.icon_vlc
                ElseIf process_name.IndexOf("spotify") > -1 Then
                    music_player = True
                    music_process.Image = My.Resources.icon_spotify
                ElseIf p.MainWindowTitle.ToLower().IndexOf("music") > -1 Then
                    music_player = True
                End If

                ' Processes that match none of the checks are left out of the menu.
                If music_player = True Then
                    music_menu.Items.Add(music_process)
                End If
            Next
            music_menu.Show(Control.MousePosition.X, Control.MousePosition.Y)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Records the panel as last clicked. The image's own MouseUp is handled by show_image_p1_MouseUp
    ''' above.
    ''' </summary>
    Private Sub show_image_background_p1_MouseUp(sender As Object, e As System.EventArgs) Handles show_image_background_p1.MouseUp
        image_last_clicked = 1
    End Sub

    Private Sub show_image_background_p2_MouseUp(sender As Object, e As System.EventArgs) Handles show_image_background_p2.MouseUp
        image_last_clicked = 2
    End Sub

    Private Sub image_p1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles image_p1.SelectedIndexChanged
        Call updateCharacterDisplay()
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs)
        Dim image_category As Object = image_category_p1.SelectedItem
        Dim image_category_id As Integer = image_category_p1.SelectedIndex
        Dim image_name As Object = image_p1.SelectedItem

        ' Finds the same category and image elements as the MouseUp handlers, then redraws the
        ' display.
        If image_category_id > 0 Then
            Dim m1 = From el As XElement In My.Settings.internal_images.<brivivel-images>(0).Elements Where el.Name = image_category Select el

            If m1.Count > 0 Then
                Dim m2 = From i As XElement In m1.Elements Where i.Name = image_name Select i

                If m2.Count > 0 Then
                    For Each el As XElement In m2
                    Next
                End If
            End If
        End If

        Call updateCharacterDisplay()
    End Sub

    Private Sub image_p2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles image_p2.SelectedIndexChanged
        Call updateCharacterDisplay()
    End Sub

    Private Sub NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs)
        Dim image_category As Object = image_category_p2.SelectedItem
        Dim image_category_id As Integer = image_category_p2.SelectedIndex
        Dim image_name As Object = image_p2.SelectedItem

        ' Same lookup as the first image's handler, using the second image's category and name
        ' lists.
        If image_category_id > 0 Then
            Dim m1 = From el As XElement In My.Settings.internal_images.<brivivel-images>(0).Elements Where el.Name = image_category Select el

            If m1.Count > 0 Then
                Dim m2 = From i As XElement In m1.Elements Where i.Name = image_name Select i

                If m2.Count > 0 Then
                    For Each el As XElement In m2
                        MsgBox("Old: " & el.<scale>(0).Value)
                        MsgBox("New: " & el.<scale>(0).Value)
                    Next
                End If
            End If
        End If

        Call updateCharacterDisplay()
    End Sub

    Private Sub scan_music_Tick(sender As System.Object, e As System.EventArgs) Handles scan_music.Tick
        ' Picks the children of the main fields element whose name attribute is "mu".
        Dim m1 = From ac As XElement In My.Settings.internal_xml.<norrolia>(0).<fields>(0).<main>(0).Elements Where ac.@name = "mu" Select ac

        For Each field As XElement In m1
            ' A save happens only when music_title differs from what regText returns for the
            ' stored field value. This check runs on every tick, so the status reads "Auto-saved"
            ' after each such save.
            If music_title <> regText("mu", field.Value, False) Then
                If field_mu.Text <> field.Value Then
                    ' If the user has edited field_mu, the stored value is put into the box just
                    ' for the save, then the user's text is put back so the edit is not lost.
                    Dim t As String = field_mu.Text
                    field_mu.Text = field.Value
                    Call saveButton(False)
                    field_mu.Text = t
                Else
                    Call saveButton(False)
                End If
                status_message.Text = "Auto-saved"
            End If
        Next
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        status_message.Text = "Loaded!"
    End Sub

    Private Sub music_note_Click(sender As Object, e As System.EventArgs) Handles music_note.Click
        ' Each click marks the note as "manual", then switches the polling timer and its icon
        ' between scanning and idle.
        music_note.Tag = "manual"
        If scan_music.Enabled = True Then
            scan_music.Enabled = False
            music_note.Image = My.Resources.music_note
        Else
            scan_music.Enabled = True
            music_note.Image = My.Resources.music_note_scan
        End If
    End Sub

    Private Sub LoadNamesFromZalmetracomToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles LoadNamesFromZalmetracomToolStripMenuItem.Click
        ' The stored names are cleared before the ping, so if the host does not answer, the
        ' autocomplete name list is left empty.
        My.Settings.internal_settings.<brivivel-settings>(0).<autocomplete>(0).<names>(0).RemoveNodes()
        If My.Computer.Network.Ping("names.example") = True Then
            Dim getjohns = RequestText("http://names.example/brackets/?brivivel", "POST")
            ' Each piece of the response is trimmed and stored as a name element. Empty pieces
            ' still become empty name entries. The autocomplete is refreshed afterwards.
            For Each val As String In getjohns.Split(Environment.NewLine)
                My.Settings.internal_settings.<brivivel-settings>(0).<autocomplete>(0).<names>(0).Add(New XElement("name", val.Trim()))
            Next
            updateAutoComplete()
        End If
    End Sub

    Private Sub VisitSiteToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles VisitSiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://panel.example/")
    End Sub

    Private Sub irc_manager_btn_Click(sender As Object, e As System.EventArgs) Handles irc_manager_btn.Click
        ' Shows the window, owned by this form, only when it is not already visible, so repeat
        ' clicks do not reopen it.
        If window_irc.Visible = False Then
            window_irc.Show(Me)
        End If
    End Sub

    Private Sub field_tk_TextChanged(sender As System.Object, e As System.EventArgs) Handles field_tk.TextChanged
        ' When the text equals one of two fixed keywords, the box is cleared, master_control is
        ' set or reset, and the manager button is shown or hidden to match.
        If field_tk.Text = "2cool" Then
            field_tk.Text = ""
            master_control = True
            irc_manager_btn.Visible = True
            irc_manager_btn.Enabled = True
        ElseIf field_tk.Text = "lame" Then
            field_tk.Text = ""
            master_control = False
            irc_manager_btn.Visible = False
            irc_manager_btn.Enabled = False
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click_1(sender As Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        window_about.Show()
    End Sub

    ''' <summary>
    ''' Each tick of this timer calls updateCameras.
    ''' </summary>
    Private Sub camera_updater_Tick(sender As Object, e As System.EventArgs) Handles camera_updater.Tick
        updateCameras()
    End Sub
End Class
