' Startup, shutdown and form-population logic for the main window. The Load handler fills the
' key-to-label map, loads the configuration and sizes the window. Values from the settings XML are
' pushed into the controls: main text fields and player selections through fillFields, and the two
' misc-field pickers through loadCustom. Closing is split in two: closeMain can cancel a close and
' hide the window in the tray, and FormClosing disconnects IRC only when the close goes through.
Imports System.IO

Partial Public Class window_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Always returns True, as an untyped Object. Category and name are read before any control
    ''' changes, so the later selection steps work from the stored XML values.
    ''' </summary>
    Public Function fillFields()

        Dim p1_category = My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<category>(0).Value
        Dim p2_category = My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<category>(0).Value

        Dim p1_name = My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<selection>(0).Value
        Dim p2_name = My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<selection>(0).Value

        Dim main_fields = _
                From fields In My.Settings.internal_xml.<norrolia>(0).<fields>(0).<main>(0).Elements
                Select (fields)

        For Each field In main_fields
            ' The search is recursive through nested containers. A field is filled only when
            ' exactly one control matches, so a missing or duplicated name is skipped rather than
            ' guessed.
            Dim field_searchbox() As Control = Me.Controls.Find("field_" & field.@name, True)

            If field_searchbox.Count = 1 Then
                field_searchbox(0).Text = field.Value
            End If

        Next

        Dim p1_color_write, p2_color_write As Color
        setPlayerColor(1, getPlayerColor(1), p1_color_write)
        setPlayerColor(2, getPlayerColor(2), p2_color_write)

        Dim p1_category_count As Integer = 0
        ' Every matching category is visited with no early exit, so with duplicate entries the
        ' last match wins. The character list is searched only inside a category match, after that
        ' category has been selected.
        For Each character_category In image_category_p1.Items
            If character_category.ToString = p1_category Then
                image_category_p1.SelectedIndex = p1_category_count

                Dim p1_name_count As Integer = 0
                For Each character In image_p1.Items
                    If character.ToString = p1_name Then
                        image_p1.SelectedIndex = p1_name_count
                    End If
                    p1_name_count += 1
                Next

            End If
            p1_category_count += 1
        Next

        Dim p2_category_count As Integer = 0
        For Each character_category In image_category_p2.Items
            If character_category.ToString = p2_category Then
                image_category_p2.SelectedIndex = p2_category_count

                Dim p2_name_count As Integer = 0
                For Each character In image_p2.Items
                    If character.ToString = p2_name Then
                        image_p2.SelectedIndex = p2_name_count
                    End If
                    p2_name_count += 1
                Next

            End If
            p2_category_count += 1
        Next

        Return True

    End Function

    ''' <summary>
    ''' Rebuilds both misc pickers from the custom-field XML. It then restores each picker's saved
    ''' choice from the parent's sel1/sel2 attribute and falls back to "_none" when that choice is
    ''' not found.
    ''' </summary>
    Public Function loadCustom() As Boolean

        If field_misc_1_select.Items.Count > 0 Then

            found_m1 = False
            found_m2 = False

            ' Selects index 0 before removing the items. The loop removes item 0 once per item in
            ' the first picker, so both pickers are expected to hold the same number of items.
            field_misc_1_select.SelectedIndex = 0
            field_misc_2_select.SelectedIndex = 0

            For remove_count = 0 To field_misc_1_select.Items.Count - 1
                field_misc_1_select.Items.RemoveAt(0)
                field_misc_2_select.Items.RemoveAt(0)
            Next
        End If

        ' "_none" is added first so it always sits at index 0, which the fallback selections below
        ' rely on.
        field_misc_1_select.Items.Add("_none")
        field_misc_2_select.Items.Add("_none")

        'load custom fields
        Dim custom_fields = _
                From fields In My.Settings.internal_xml.<norrolia>(0).<fields>(0).<custom>(0).Elements
                Select (fields)

        custom_list = New Dictionary(Of String, String)
        custom_list_r = New Dictionary(Of String, String)

        For Each item In custom_fields
            ' Builds maps in both directions: short name to long name and long name to short name.
            ' Dictionary.Add throws on a repeated name or long name, and this loop has no handler
            ' for that.
            custom_list.Add(item.@name, item.@long)
            custom_list_r.Add(item.@long, item.@name)
            field_misc_1_select.Items.Add(item.@long)
            field_misc_2_select.Items.Add(item.@long)
            loaded_custom = True
        Next

        'set custom selected
        Dim fields_m1 = _
            From field_misc_m1 In My.Settings.internal_xml.<norrolia>(0).<fields>(0).<custom>(0).Elements
            Where field_misc_m1.@name = field_misc_m1.Parent.@sel1
            Select (field_misc_m1)

        Try
            If fields_m1.Count > 0 Then
                For found_m1_count = 0 To field_misc_1_select.Items.Count - 1
                    ' The Not found_m1 guard keeps the first matching entry. fields_m1.@long reads
                    ' the attribute of the first element that matches sel1.
                    If (Not found_m1) And (field_misc_1_select.Items.Item(found_m1_count).ToString = fields_m1.@long) Then
                        field_misc_1_select.SelectedIndex = found_m1_count
                        found_m1 = True
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If found_m1 = False Then
            field_misc_1_select.SelectedIndex = 0
        End If

        Dim fields_m2 = _
            From field_misc_m2 In My.Settings.internal_xml.<norrolia>(0).<fields>(0).<custom>(0).Elements
            Where field_misc_m2.@name = field_misc_m2.Parent.@sel2
            Select (field_misc_m2)

        Try
            If fields_m2.Count > 0 Then
                For found_m2_count = 0 To field_misc_2_select.Items.Count - 1
                    If (Not found_m2) And (field_misc_2_select.Items.Item(found_m2_count).ToString = fields_m2.@long) Then
                        field_misc_2_select.SelectedIndex = found_m2_count
                        found_m2 = True
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' Also falls back when the selected item is an empty string, not only when no match was
        ' found.
        If Not found_m2 Or field_misc_2_select.SelectedItem = "" Then
            field_misc_2_select.SelectedIndex = 0
        End If

        Return True

    End Function

    Private Sub mainStartup(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when the window's handle is made anew (ShowInTaskbar); it starts once.
        If loaded_once Then Exit Sub
        Me.Icon = My.Resources.brivivel_wing
        tray_icon.Icon = My.Resources.brivivel_wing_flat_red

        ' Maps short field keys to display labels. Dictionary.Add throws if a key is added twice,
        ' which is one reason this block must run only once.
        main_list.Add("to", "Tournament")
        main_list.Add("ev", "Event")
        main_list.Add("ma", "Match")
        main_list.Add("an", "Announcement")
        main_list.Add("mu", "Music")
        main_list.Add("p1", "Player 1")
        main_list.Add("p2", "Player 2")
        main_list.Add("s1", "Player 1 Score")
        main_list.Add("s2", "Player 2 Score")
        main_list.Add("cam1", "Camera 1")
        main_list.Add("cam2", "Camera 2")
        main_list.Add("co1", "Commentator 1")
        main_list.Add("co2", "Commentator 2")
        main_list.Add("tw1", "Twitter 1")
        main_list.Add("tw2", "Twitter 2")

        ' The height is set to compact both before and after the configuration step, so it ends
        ' compact whichever branch runs.
        Me.Height = window_height_compact

        Try

            If openConfig(True) = True Then

                ' The setting is compared as the literal string "True", so any other text gives
                ' the compact width.
                If My.Settings.internal_settings.<brivivel-settings>(0).<window>(0).<flash>(0).<expanded>(0).Value = "True" Then
                    Me.Width = window_width_expanded
                Else
                    Me.Width = window_width_compact
                End If

                loadImages()

                If defaultOpen(True) = True Then
                End If

                If Not System.IO.Directory.Exists(path_images) Then
                    MsgBox("""" & path_images & "\"" directory not detected." & vbNewLine & vbNewLine &
                           "Image previews disabled.")
                Else
                    ' path_images is replaced from the settings only after the existing path has
                    ' been confirmed to exist.
                    path_images = My.Settings.internal_settings.<brivivel-settings>(0).<paths>(0).<images>(0).Value
                End If
            Else
                Me.Width = 255
                If MsgBox("Failed to load settings." & Environment.NewLine & Environment.NewLine &
                          "Now closing.") = MsgBoxResult.Ok Then
                    ' Setting exiting first stops closeMain from cancelling this close and sending
                    ' the window to the tray.
                    exiting = True
                    Me.Close()
                End If
                Me.Width = window_width_compact
            End If

        Catch ex As Exception
            MsgBox("[ERROR - mainStartup] " & ex.ToString)
        End Try

        Me.Height = window_height_compact

    End Sub

    Public Sub window_main_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close that closeMain turned into hiding in the tray keeps the IRC connection.
        If Not e.Cancel Then window_irc.clsIRC.Disconnect()
    End Sub

    ''' <summary>
    ''' Encodes the image in the given format into memory and returns those bytes as Base64. The
    ''' stream is disposed when the Using block ends.
    ''' </summary>
    Function ImageToBase64(ByVal image As Image, ByVal format As System.Drawing.Imaging.ImageFormat) As String
        Using m As New MemoryStream()
            image.Save(m, format)
            Return Convert.ToBase64String(m.ToArray())
        End Using
    End Function

    Private Sub main_got_focus(sender As Object, e As System.EventArgs) Handles Me.MouseEnter, Me.KeyPress, Me.KeyDown
        Opacity = 1
        ' Stopping the timer and then enabling it again restarts its interval, so the countdown
        ' begins again from the latest mouse or key activity.
        go_transparent.Stop()
        go_transparent.Enabled = True
    End Sub

    Private Sub closeMain(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' When the tray-close setting is "True", a close is turned into a minimise to the tray
        ' unless exiting has been set.
        If exiting = False AndAlso My.Settings.internal_settings.<brivivel-settings>(0).<window>(0).<tray>(0).<close>(0).Value = "True" Then
            e.Cancel = True
            Me.WindowState = FormWindowState.Minimized
            ShowInTaskbar = False
            tray_icon.Visible = True
            ' The balloon is shown with a 1000 ms timeout.
            tray_icon.ShowBalloonTip(1000, "", "Brivivel has been minimized", ToolTipIcon.None)
        End If
    End Sub

    Private Sub AcceptForm(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Pressing Enter calls saveButton with False.
        If e.KeyCode = Keys.Enter Then
            saveButton(False)
        End If
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first and adds each parent before its children. _list is not
    ''' cleared here, so calling it again appends duplicates.
    ''' </summary>
    Sub getChildren(ByVal container As Control)
        For Each child As Control In container.Controls
            _list.Add(child)
            If child.HasChildren Then getChildren(child)
        Next
    End Sub

End Class
