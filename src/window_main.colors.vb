' Handles the main window's controls for player colours, scores, cameras, image categories and
' dragging the player 1 image. Colour changes from the preset menu, the custom hex box and the
' ColorDialog all go through setPlayerColor. It paints panel_color_p1 or panel_color_p2 and writes
' the colour string into the matching player elements of My.Settings.internal_xml. The panel and
' score mouse handlers set the shared field player_selection, and later menu clicks read it, so a
' menu acts on the player whose control opened it. Image dragging uses the image_drag fields,
' which mouse down sets and mouse move reads.
Imports System.ComponentModel
Imports System.IO

Partial Public Class window_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False and changes nothing when player is not 1 or 2. Otherwise it returns True, even
    ''' when the colour could not be parsed. Preset names match in any casing, and any other string
    ''' is treated as a colour value. A windowsColor left at its default means none was passed; any
    ''' other value is used as-is instead of parsing the string.
    ''' </summary>
    Public Function setPlayerColor(ByVal player As Integer, ByVal set_color As String, Optional ByVal windowsColor As Color = Nothing)
        Dim player_panel As Object

        If player = 1 Then
            player_panel = panel_color_p1
            ' Clearing the icon first means only the preset cases put one back, so a custom colour
            ' leaves the panel with no image.
            player_panel.BackgroundImage = Nothing
        ElseIf player = 2 Then
            player_panel = panel_color_p2
            player_panel.BackgroundImage = Nothing
        Else
            Return False
        End If

        Select Case set_color.ToLower
            Case "default"
                player_panel.BackColor = Color.FromArgb(255, 255, 255)
                player_panel.BackgroundImage = My.Resources.panel_icon_html_1
            Case "red"
                player_panel.BackColor = Color.FromArgb(255, 0, 0)
                player_panel.BackgroundImage = My.Resources.panel_icon_html_0
            Case "green"
                player_panel.BackColor = Color.FromArgb(0, 255, 0)
                player_panel.BackgroundImage = My.Resources.panel_icon_html_1
            Case "blue"
                player_panel.BackColor = Color.FromArgb(0, 0, 255)
                player_panel.BackgroundImage = My.Resources.panel_icon_html_0
            Case "light"
                player_panel.BackColor = Color.LightGray
                player_panel.BackgroundImage = My.Resources.panel_icon_html_1
            Case "dark"
                player_panel.BackColor = Color.FromArgb(90, 90, 90)
                player_panel.BackgroundImage = My.Resources.panel_icon_html_0
            Case "rainbow"
                player_panel.BackColor = Color.FromArgb(90, 90, 90)
                player_panel.BackgroundImage = My.Resources.panel_icon_html_2
            Case "bad"
                player_panel.BackColor = Color.FromArgb(0, 0, 0)
                player_panel.BackgroundImage = My.Resources.panel_icon_html_0
                ' A "bad" custom entry shows a black panel, but the settings XML stores "default"
                ' instead.
                set_color = "default"
            Case Else
                If windowsColor <> Nothing Then
                    player_panel.BackColor = windowsColor
                Else
                    ' If ConvertToRgb throws, the panel keeps its previous back colour, with its
                    ' icon already cleared, and the string is still stored below.
                    Try
                        player_panel.BackColor = ConvertToRgb(set_color)
                    Catch ex As Exception
                    End Try
                End If
        End Select

        ' Picks each child of norrolia/fields/main that has a color attribute and whose player
        ' attribute matches the number. With no match, nothing is stored.
        Dim player_fields = From n As XElement In My.Settings.internal_xml.<norrolia>(0).<fields>(0).<main>(0).Elements
                        Where n.@color IsNot Nothing And n.@player = player

        ' The player's own element under main receives the string, not the panel's Color.
        If player_fields.Count > 0 Then
            For Each target_ele In player_fields
                ' Stores set_color in the casing it arrived in, because ToLower was used only for
                ' matching.
                target_ele.@color = set_color
            Next
        End If

        Return True
    End Function
    ''' <summary>
    ''' Each preset item acts on whichever player last opened the colour menu, through
    ''' player_selection.
    ''' </summary>
    Private Sub player_color_default_Click(sender As Object, e As EventArgs) Handles player_color_default.Click
        setPlayerColor(player_selection, "default")
    End Sub
    Private Sub player_color_rainbow_Click(sender As Object, e As EventArgs) Handles player_color_rainbow.Click
        setPlayerColor(player_selection, "rainbow")
    End Sub
    Private Sub player_color_green_Click(sender As Object, e As EventArgs) Handles player_color_green.Click
        setPlayerColor(player_selection, "green")
    End Sub
    Private Sub player_color_red_Click(sender As Object, e As EventArgs) Handles player_color_red.Click
        setPlayerColor(player_selection, "red")
    End Sub
    Private Sub player_color_blue_Click(sender As Object, e As EventArgs) Handles player_color_blue.Click
        setPlayerColor(player_selection, "blue")
    End Sub
    Private Sub player_color_light_Click(sender As Object, e As EventArgs) Handles player_color_light.Click
        setPlayerColor(player_selection, "light")
    End Sub
    Private Sub player_color_dark_Click(sender As Object, e As EventArgs) Handles player_color_dark.Click
        setPlayerColor(player_selection, "dark")
    End Sub
    Private Sub player_color_custom_KeyUpDown(sender As Object, e As KeyEventArgs) Handles player_color_custom.KeyUp, player_color_custom.KeyDown
        ' Runs on every key press and release, so the box always holds bare hex and the "#" is
        ' added only when committing.
        player_color_custom.Text = player_color_custom.Text.Replace("#", "")

        Try
            ' Typing "ff8800" previews #ff8800. Enter then stores "#ff8800", which matches no
            ' preset, so setPlayerColor passes it to ConvertToRgb.
            color_output.BackColor = ColorTranslator.FromHtml("#" & player_color_custom.Text)

            ' Enter commits. Other keys only update the preview swatch.
            If e.KeyCode = Keys.Enter Then
                setPlayerColor(player_selection, "#" & player_color_custom.Text)
            End If
        Catch ex As Exception
            ' When the text is not a valid HTML colour, the preview falls back to ConvertToRgb on
            ' the bare text. Enter then commits "bad", not the typed text.
            color_output.BackColor = ConvertToRgb(player_color_custom.Text)

            If e.KeyCode = Keys.Enter Then
                setPlayerColor(player_selection, "bad")
            End If
        End Try

    End Sub
    Private Sub panel_color_p1_MouseDown(sender As Object, e As MouseEventArgs) Handles panel_color_p1.MouseDown
        ' Set before either branch, so the colour menu items and the custom box act on player 1.
        player_selection = 1

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim cd As New ColorDialog

            If cd.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' ToArgb includes alpha, so the first two of the eight hex digits are dropped: an
                ' opaque orange gives "ffff8800" and is stored as "#ff8800". The dialog's Color is
                ' also passed, so the panel uses it directly instead of parsing the string.
                setPlayerColor(player_selection, "#" & cd.Color.ToArgb.ToString("x8").Substring(2, 6), cd.Color)
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            ' Only a stored "#" value is put back in the edit box. Preset names, or no stored
            ' colour, leave it empty.
            If getPlayerColor(1) IsNot Nothing AndAlso getPlayerColor(1).ToString.Length > 1 AndAlso getPlayerColor(1).ToString.Substring(0, 1) = "#" Then
                player_color_custom.Text = getPlayerColor(1).replace("#", "")
            Else
                player_color_custom.Text = ""
            End If
            player_colors.Show(Cursor.Position)
        End If
    End Sub
    Private Sub panel_color_p2_MouseDown(sender As Object, e As MouseEventArgs) Handles panel_color_p2.MouseDown
        ' Mirrors the player 1 handler for panel_color_p2.
        player_selection = 2

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim cd As New ColorDialog

            If cd.ShowDialog = Windows.Forms.DialogResult.OK Then
                setPlayerColor(player_selection, "#" & cd.Color.ToArgb.ToString("x8").Substring(2, 6), cd.Color)
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If getPlayerColor(2) IsNot Nothing AndAlso getPlayerColor(2).ToString.Length > 1 AndAlso getPlayerColor(2).ToString.Substring(0, 1) = "#" Then
                player_color_custom.Text = getPlayerColor(2).replace("#", "")
            Else
                player_color_custom.Text = ""
            End If
            player_colors.Show(Cursor.Position)
        End If
    End Sub
    Sub getMusic(ByVal sender As Object, ByVal e As EventArgs)
        ' Builds a placeholder of the form %pid:name% from the sender's Name, which is read
        ' late-bound, so the sender must have a Name property.
        field_mu.Text = "%pid:" & sender.Name.ToString & "%"
    End Sub
    Private Sub field_s1_MouseDown(sender As Object, e As MouseEventArgs) Handles field_s1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The score menu reads the shared player_selection to pick which score field to write.
            player_selection = 1
            score_select.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    Private Sub field_s2_MouseDown(sender As Object, e As MouseEventArgs) Handles field_s2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            player_selection = 2
            score_select.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    Private Sub set_score_Click(sender As Object, e As EventArgs) Handles set_score_0_2.Click, set_score_3_3.Click, set_score_2_2.Click, set_score_1_2.Click, set_score_0_3.Click, set_score_1_3.Click, set_score_2_3.Click
        ' A player_selection other than 1 or 2 changes nothing. Each item's name holds its score,
        ' so set_score_1_3 writes "1/3".
        If player_selection = 1 Then
            Select Case sender.Name.ToString
                Case "set_score_0_2" : field_s1.Text = "0/2"
                Case "set_score_1_2" : field_s1.Text = "1/2"
                Case "set_score_2_2" : field_s1.Text = "2/2"
                Case "set_score_0_3" : field_s1.Text = "0/3"
                Case "set_score_1_3" : field_s1.Text = "1/3"
                Case "set_score_2_3" : field_s1.Text = "2/3"
                Case "set_score_3_3" : field_s1.Text = "3/3"
            End Select
        ElseIf player_selection = 2 Then
            Select Case sender.Name
                Case "set_score_0_2" : field_s2.Text = "0/2"
                Case "set_score_1_2" : field_s2.Text = "1/2"
                Case "set_score_2_2" : field_s2.Text = "2/2"
                Case "set_score_0_3" : field_s2.Text = "0/3"
                Case "set_score_1_3" : field_s2.Text = "1/3"
                Case "set_score_2_3" : field_s2.Text = "2/3"
                Case "set_score_3_3" : field_s2.Text = "3/3"
            End Select
        End If
    End Sub
    Private Sub character_select_Opening(sender As Object, e As CancelEventArgs) Handles character_select.Opening
        ' The relative path is resolved against the current working directory. This handler only
        ' makes the special items visible and never hides them.
        If File.Exists("secret.txt") Then
            special_separator.Visible = True
            special_list.Visible = True
        End If
    End Sub

    Private Sub camera_swap_Click(sender As Object, e As EventArgs) Handles camera_swap.Click
        ' Swaps the two camera texts through a temporary variable.
        Dim cam_swap = field_cam1.Text
        field_cam1.Text = field_cam2.Text
        field_cam2.Text = cam_swap
    End Sub

    Private Sub image_category_p1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles image_category_p1.SelectedIndexChanged
        image_p1.Items.Clear()

        ' Matches top-level elements by their name attribute. The image children of every
        ' matching element are then listed.
        Dim ele_cat = From n As XElement In My.Settings.internal_images.<brivivel-images>(0).Elements
                        Where n.@name = image_category_p1.Text

        ' ele_cat is a deferred query, so each Elements("image") call runs it again. The image
        ' children of all matching categories are combined.
        If ele_cat.Elements("image").Count > 0 Then
            image_p1.Enabled = True
        Else
            image_p1.Enabled = False
        End If

        For Each a In ele_cat.Elements("image")
            image_p1.Items.Add(a.@name)
        Next

        If ele_cat.Elements("image").Count > 0 Then
            ' The first image is selected only when one exists. An empty list stays disabled with
            ' nothing selected.
            image_p1.SelectedIndex = 0
        End If
    End Sub
    Private Sub image_category_p2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles image_category_p2.SelectedIndexChanged
        ' Same as the player 1 handler, using image_category_p2 and image_p2.
        image_p2.Items.Clear()

        Dim ele_cat = From n As XElement In My.Settings.internal_images.<brivivel-images>(0).Elements
                        Where n.@name = image_category_p2.Text

        If ele_cat.Elements("image").Count > 0 Then
            image_p2.Enabled = True
        Else
            image_p2.Enabled = False
        End If

        For Each a In ele_cat.Elements("image")
            image_p2.Items.Add(a.@name)
        Next

        If ele_cat.Elements("image").Count > 0 Then
            image_p2.SelectedIndex = 0
        End If
    End Sub

    Private Sub show_image_background_p1_MouseDown(sender As Object, e As MouseEventArgs) Handles show_image_background_p1.MouseDown, show_image_p1.MouseDown
        If image_controls = True Then
            ' Only a left click on the image itself starts a drag, while a right click on the
            ' image or its background opens image_menu. Nothing happens while image_controls is
            ' False.
            If e.Button = Windows.Forms.MouseButtons.Left And sender.Name.ToString = "show_image_p1" Then
                image_drag = 1
                image_drag_x = show_image_p1.Location.X
                image_drag_y = show_image_p1.Location.Y
                image_drag_mx = Cursor.Position.X
                image_drag_my = Cursor.Position.Y
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                ' Records that the image menu was opened for player 1.
                image_right_select = 1

                image_menu.Show(New Point(MousePosition.X, MousePosition.Y))
            End If
        End If
    End Sub
    Private Sub show_image_background_p1_MouseMove(sender As Object, e As EventArgs) Handles show_image_background_p1.MouseMove, show_image_p1.MouseMove
        If image_drag = 1 And image_controls = True Then
            ' Cursor.Position is in screen coordinates, so the new location is the start location
            ' plus the cursor's travel. For example, a start of (100,50) with the cursor moving
            ' from (400,300) to (410,295) gives (110,45).
            show_image_p1.Location = New Point(image_drag_x - (image_drag_mx - Cursor.Position.X), image_drag_y - (image_drag_my - Cursor.Position.Y))
        End If
    End Sub
End Class
