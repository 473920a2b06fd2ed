' Backs the main window's custom-field and flash controls, and keeps some choices in two XML
' documents under My.Settings: internal_settings, which is written to path_config, and
' internal_xml. Combo-box handlers read and write the fields/custom element of internal_xml, and
' the loaded_custom and loaded_once flags keep them idle until loading has finished. Both misc
' selectors share one rule: they may not point at the same custom field, so changing one can reset
' the other. The reset sets the other box's SelectedIndex, which raises its handler and clears its
' text box. addCustomFields fills overlay_field, whose selection is then saved to
' internal_settings on each change.
Partial Public Class window_main
    Inherits System.Windows.Forms.Form

    Private Sub FlashWindowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlashWindowsToolStripMenuItem.Click

        ' The width alone picks the branch, so a window at any width other than
        ' window_width_compact, expanded or resized by hand, is shrunk to compact.
        If Me.Width = window_width_compact Then

            'expand window, cookies were set, pref set to true
            Me.Width = window_width_expanded

            ' The brivivel-settings/window/flash/expanded path must already exist in the settings
            ' XML, or this assignment fails.
            My.Settings.internal_settings _
                .Elements("brivivel-settings")(0) _
                .Elements("window")(0) _
                .Elements("flash")(0) _
                .Elements("expanded")(0).Value = "True"
            ' Only the primary screen's width is checked, for example screen 1920, X 1500, width
            ' 600 gives 2100, so X moves to 1320 and the right edge lands on the screen edge.
            If Me.Location.X + Me.Size.Width > Screen.PrimaryScreen.Bounds.Width Then
                'stay on the screen
                Me.Location = New Point(Screen.PrimaryScreen.Bounds.Width - Me.Size.Width, Me.Location.Y)
            End If
        Else
            'shrink window, cookies were set, pref set to false
            Me.Width = window_width_compact
            My.Settings.internal_settings() _
                .Elements("brivivel-settings")(0) _
                .Elements("window")(0) _
                .Elements("flash")(0) _
                .Elements("expanded")(0).Value = "False"
        End If

        ' Both branches change the expanded value, so the file at path_config is rewritten on
        ' every toggle.
        My.Settings.internal_settings.Save(path_config)

    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles WindowSettingsToolStripMenuItem.Click
        ' The "/" gives a Double that is rounded when stored in the Integer, for example width
        ' 800, flash width 300, X 100 gives 250 + 100 = 350, centring window_flash over this
        ' window.
        Dim window_center_x As Integer = ((Me.Width - window_flash.Width) / 2) + Me.Location.X
        Dim window_center_y As Integer = ((Me.Height - window_flash.Height) / 2) + Me.Location.Y

        ' Show(Me) makes this form the owner, and the location is set afterwards, so the window
        ' appears first and is then moved to the centre.
        window_flash.Show(Me)
        window_flash.Location = New Point(window_center_x, window_center_y)
    End Sub

    Private Sub ChangeXSplitFolderToolStripMenuItem_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub s1_up_Click(sender As Object, e As EventArgs) Handles s1_up.Click
        ' Text that is not numeric is left as it is and nothing is saved, and a numeric value such
        ' as 2.5 becomes 3.5, because CDbl keeps fractions.
        If IsNumeric(field_s1.Text) Then
            field_s1.Text = CDbl(field_s1.Text) + 1
            saveButton(False)
        End If
    End Sub

    Private Sub s1_down_Click(sender As Object, e As EventArgs) Handles s1_down.Click
        ' Same guard as the up button, and values may go below zero with no lower limit.
        If IsNumeric(field_s1.Text) Then
            field_s1.Text = CDbl(field_s1.Text) - 1
            saveButton(False)
        End If
    End Sub

    Private Sub s2_up_Click(sender As Object, e As EventArgs) Handles s2_up.Click
        If IsNumeric(field_s2.Text) Then
            field_s2.Text = CDbl(field_s2.Text) + 1
            saveButton(False)
        End If
    End Sub

    Private Sub s2_down_Click(sender As Object, e As EventArgs) Handles s2_down.Click
        If IsNumeric(field_s2.Text) Then
            field_s2.Text = CDbl(field_s2.Text) - 1
            saveButton(False)
        End If
    End Sub

    Private Sub s1_reset_Click(sender As Object, e As EventArgs) Handles s1_reset.Click
        ' Sets zero whatever the field held, even text that is not numeric.
        field_s1.Text = 0
        saveButton(False)
    End Sub

    Private Sub s2_reset_Click(sender As Object, e As EventArgs) Handles s2_reset.Click
        field_s2.Text = 0
        saveButton(False)
    End Sub

    Private Sub field_misc_1_select_SelectedIndexChanged(sender As Object, e As EventArgs) Handles field_misc_1_select.SelectedIndexChanged
        ' Nothing happens until loaded_custom is set, so selection changes made while the lists
        ' are filled are ignored.
        If loaded_custom Then
            ' SelectedIndex is -1 when nothing is selected and 0 for the default entry, and both
            ' disable the text box.
            If field_misc_1_select.SelectedIndex <= 0 Then
                'the default option aka "default" is selected, or none (the chosen field was removed)
                valid_custom_1 = False
                field_misc_1.Text = ""
                field_misc_1.Enabled = False
            Else
                'not default option aka not "default" is selected
                My.Settings.internal_xml _
                    .Elements("norrolia")(0) _
                    .Elements("fields")(0) _
                    .Elements("custom")(0).@sel1 = custom_list_r(field_misc_1_select.SelectedItem)
                ' If both selectors now show the same field, the other is set to index 0, and that
                ' raises field_misc_2_select's handler, which also clears field_misc_2 and sets
                ' valid_custom_2 to False.
                If (field_misc_1_select.SelectedIndex <> 0 And field_misc_1_select.SelectedIndex = field_misc_2_select.SelectedIndex) Then
                    field_misc_2_select.SelectedIndex = 0
                    field_misc_2.Enabled = False
                End If

                ' The query is deferred, so it runs again for Count and again for the For Each,
                ' and it matches custom elements whose name attribute equals the custom_list_r
                ' entry for the selected item.
                Dim custom_list_filter = From each_element
                    In My.Settings.internal_xml _
                    .Elements("norrolia")(0) _
                    .Elements("fields")(0) _
                    .Elements("custom")(0) _
                    .Elements _
                    Where each_element.@name = custom_list_r(field_misc_1_select.SelectedItem)
                    Select each_element

                If custom_list_filter.Count > 0 Then
                    valid_custom_1 = True
                    ' The field shows the chosen custom field's value. With no such field it is
                    ' emptied and disabled.
                    For Each element In custom_list_filter
                        ' If several custom elements share the name, each one overwrites the text,
                        ' so the last match is shown.
                        field_misc_1.Text = element.Value
                        field_misc_1.Enabled = True
                    Next
                Else
                    valid_custom_1 = False
                    field_misc_1.Text = ""
                    field_misc_1.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the first selector's handler, writing the sel2 attribute and using valid_custom_2
    ''' and field_misc_2.
    ''' </summary>
    Private Sub field_misc_2_select_SelectedIndexChanged(sender As Object, e As EventArgs) Handles field_misc_2_select.SelectedIndexChanged
        If loaded_custom Then
            If field_misc_2_select.SelectedIndex <= 0 Then
                'the default option aka "default" is selected, or none (the chosen field was removed)
                valid_custom_2 = False
                field_misc_2.Text = ""
                field_misc_2.Enabled = False
            Else
                'not default option aka not "default" is selected
                My.Settings.internal_xml _
                    .Elements("norrolia")(0) _
                    .Elements("fields")(0) _
                    .Elements("custom")(0).@sel2 = custom_list_r(field_misc_2_select.SelectedItem)
                ' A clash with the first selector resets field_misc_1_select to 0, and its handler
                ' then empties field_misc_1 and clears valid_custom_1.
                If (field_misc_2_select.SelectedIndex <> 0 And field_misc_2_select.SelectedIndex = field_misc_1_select.SelectedIndex) Then
                    field_misc_1_select.SelectedIndex = 0
                    field_misc_1.Enabled = False
                End If

                Dim custom_list_filter = From each_element
                    In My.Settings.internal_xml _
                    .Elements("norrolia")(0) _
                    .Elements("fields")(0) _
                    .Elements("custom")(0) _
                    .Elements _
                    Where each_element.@name = custom_list_r(field_misc_2_select.SelectedItem)
                    Select each_element

                If custom_list_filter.Count > 0 Then
                    valid_custom_2 = True
                    ' With duplicate names the last matching element's value stays in the box.
                    For Each element In custom_list_filter
                        field_misc_2.Text = element.Value
                        field_misc_2.Enabled = True
                    Next
                Else
                    valid_custom_2 = False
                    field_misc_2.Text = ""
                    field_misc_2.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing runs until loaded_once is set, and loaded is False for the whole update, then set
    ''' back to True before the setting is saved.
    ''' </summary>
    Private Sub overlay_field_SelectedIndexChanged(sender As Object, e As EventArgs) Handles overlay_field.SelectedIndexChanged
        'only go on if page is done loading and has loaded once
        If loaded_once Then
            'disable everything
            loaded = False

            loadXMLWindow()

            'main function stuff
            If custom_list.ContainsKey(cleanVal(overlay_field.SelectedItem)) Then
                custom_remove.BackColor = Color.FromArgb(153, 0, 0)
                custom_remove.Enabled = True

                current_field_id.Text = cleanVal(overlay_field.SelectedItem)
            Else
                custom_remove.BackColor = Color.FromArgb(201, 201, 201)
                custom_remove.Enabled = False

                current_field_id.Text = cleanVal(overlay_field.SelectedItem)
            End If

            loaded = True

            ' The raw SelectedItem is stored, not the cleanVal result, and the config file is
            ' saved on each change of selection.
            My.Settings.internal_settings() _
                .Elements("brivivel-settings")(0) _
                .Elements("window")(0) _
                .Elements("flash")(0) _
                .Elements("field")(0).SetValue(overlay_field.SelectedItem)

            My.Settings.internal_settings.Save(path_config)

        End If
    End Sub

    Function loadXMLWindow() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' input is late-bound and must expose Checked, so a checked box gives 1 and anything else
    ''' gives 0.
    ''' </summary>
    Function checkToInt(input) As Integer
        If input.Checked() Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' sender is late-bound and must have Text, BackColor and background image members, and empty
    ''' text leaves the control unchanged, while the function returns True on every path.
    ''' </summary>
    Function colorPal(sender) As Object
        If sender.Text.Length > 0 Then
            Try
                If sender.Text.Substring(0, 1) = "#" Then
                    sender.BackColor = ColorTranslator.FromHtml(sender.Text)
                Else
                    ' A leading "#" is optional, so "FF0000" is read as "#FF0000".
                    sender.BackColor = ColorTranslator.FromHtml("#" & (sender.Text))
                End If
                sender.BackgroundImage = Nothing
            Catch ex As Exception
                ' When the text does not parse as a colour, the background turns white and an
                ' image marks the kind of value.
                sender.BackColor = ColorTranslator.FromHtml("#FFFFFF")

                'change flash back image
                If sender.Text = "#" Then
                    sender.BackgroundImage = My.Resources.no_color
                    sender.BackgroundImageLayout = ImageLayout.Stretch
                ElseIf (sender.Text.Length > 1 AndAlso sender.Text.Substring(0, 2) = "c:") Or sender.Text = "rainbow" Or sender.Text = "rainbow2" Or sender.Text = "seizure" Then
                    sender.BackgroundImage = My.Resources.flash_standard
                    sender.BackgroundImageLayout = ImageLayout.Center
                Else
                    sender.BackgroundImage = My.Resources.no_color
                    sender.BackgroundImageLayout = ImageLayout.Stretch
                End If
            End Try
        End If
        Return True
    End Function

    Private Sub custom_swap_Click(sender As Object, e As EventArgs) Handles custom_swap.Click
        ' Only the two text boxes swap their contents, so the selectors and the sel1 and sel2
        ' attributes stay as they were.
        If (field_misc_1_select.SelectedIndex <> 0 And field_misc_2_select.SelectedIndex <> 0) Then
            Dim buffer1 = field_misc_1.Text

            field_misc_1.Text = field_misc_2.Text
            field_misc_2.Text = buffer1
        End If
    End Sub

    ''' <summary>
    ''' The timer runs once per enable: it clears the status only if it still reads "Saved!", so a
    ''' newer message stays, and then it stops itself.
    ''' </summary>
    Private Sub clear_save_Tick(sender As Object, e As EventArgs) Handles clear_save.Tick
        If status_message.Text = "Saved!" Then
            status_message.Text = ""
        End If
        clear_save.Enabled = False
    End Sub


    ''' <summary>
    ''' The list is rebuilt from scratch each time: the default entries come from main_list values
    ''' in dictionary order, then each custom element's long attribute.
    ''' </summary>
    Public Function addCustomFields()
        'parse xml objects
        overlay_field.Items.Clear()

        'First Add all the defaults
        For Each field In main_list
            overlay_field.Items.Add(field.Value)
        Next

        'Then add custom from xml settings 
        Dim settings_custom_list = From each_element
            In My.Settings.internal_xml _
            .Elements("norrolia")(0) _
            .Elements("fields")(0) _
            .Elements("custom")(0) _
            .Elements _
            Select each_element

        ' With no custom child elements only the defaults are added, and the function returns True
        ' in both cases.
        If settings_custom_list.Count > 0 Then
            Dim settings_custom_list_full = From each_element
                In My.Settings.internal_xml _
                .Elements("norrolia")(0) _
                .Elements("fields")(0) _
                .Elements("custom")(0) _
                .Elements _
                Select each_element

            If settings_custom_list_full.Count > 0 Then
                For Each field In settings_custom_list_full
                    overlay_field.Items.Add(field.@long)
                Next
            End If
        End If

        Return True
    End Function

    Private Sub custom_add_Click(sender As Object, e As EventArgs) Handles custom_add.Click
        ' The main form is disabled while the custom-field window is open, and that window is
        ' centred on the main form after it is shown, with the same arithmetic as window_flash.
        window_custom_field.Show(Me)
        Me.Enabled = False
        window_custom_field.Location = New Point((Me.Width - window_custom_field.Width) / 2 + Me.Location.X, (Me.Height - window_custom_field.Height) / 2 + Me.Location.Y)
    End Sub
End Class
