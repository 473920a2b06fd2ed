' Edits one window entry of the scene XML in My.Settings.internal_xml from the flash controls, and
' fills the transition list those edits depend on. loadTransitions reads transition ids and
' display names from a script file into transition_list, transition_list_r and the
' flash_transition combo. saveXMLWindows maps the combo's display name back to an id through
' transition_list, so loadTransitions must run first. Saving builds a complete window element from
' the controls, swaps it in for the matching element under the selected scene and writes the whole
' XML to filepath. The other handlers reload when the scene or field changes, remember the last
' selections, and keep the two scale inputs linked through My.Settings.link_scale.
Partial Public Class window_flash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once it finishes; any failure surfaces as an exception, which
    ''' flash_update_MouseDown catches.
    ''' </summary>
    Function saveXMLWindows() As Boolean

        ' The literal is a full template with defaults, so every element that the later lookups
        ' index with (0) exists; each lookup below overwrites one default with a control value.
        Dim fw = <window name="?" enabled="false">
                     <text>
                         <font>Arial</font>
                         <width>1000</width>
                         <align>left</align>
                         <color>#FFFFFF</color>
                     </text>
                     <pos>
                         <x>640.0</x>
                         <y>360.0</y>
                     </pos>
                     <transform>
                         <scale linked="true">
                             <x>1.00</x>
                             <y>1.00</y>
                         </scale>
                         <rotation>0</rotation>
                     </transform>
                     <display>
                         <mode>1</mode>
                         <ruler>200</ruler>
                         <mask>
                             <tl-x>500</tl-x>
                             <tl-y>20</tl-y>
                             <tr-x>500</tr-x>
                             <tr-y>20</tr-y>
                             <bl-x>500</bl-x>
                             <bl-y>20</bl-y>
                             <br-x>500</br-x>
                             <br-y>20</br-y>
                         </mask>
                     </display>
                     <effects>
                         <transition>
                             <type>tnet_instant</type>
                             <speed>1.00</speed>
                         </transition>
                         <image pos="0"/>
                     </effects>
                 </window>


        ' The same cleaned name is used below to find the element to replace, so the new element
        ' keeps the name of the one it replaces.
        fw.SetAttributeValue("name", cleanVal(flash_field.SelectedItem))
        If (flash_field_enable.Checked) Then
            fw.SetAttributeValue("enabled", "true")
        Else
            fw.SetAttributeValue("enabled", "false")
        End If

        fw.Descendants("text")(0).Elements("font")(0).SetValue(flash_font.SelectedItem)
        fw.Descendants("text")(0).Elements("width")(0).SetValue(flash_text_width.Text)
        ' An alignment must be selected, since ToString on a Nothing SelectedItem throws; a
        ' selection of "Left" is stored as "left".
        fw.Descendants("text")(0).Elements("align")(0).SetValue(flash_text_align.SelectedItem.ToString().ToLower())
        fw.Descendants("text")(0).Elements("color")(0).SetValue(flash_color.Text)


        fw.Descendants("pos")(0).Elements("x")(0).SetValue(flash_x.Value)
        fw.Descendants("pos")(0).Elements("y")(0).SetValue(flash_y.Value)


        ' The linked flag comes from the saved setting that ToggleScaleLink flips, not from a
        ' control on the form.
        If (My.Settings.link_scale) Then
            fw.Descendants("transform")(0).Elements("scale")(0).SetAttributeValue("linked", "true")
        Else
            fw.Descendants("transform")(0).Elements("scale")(0).SetAttributeValue("linked", "false")
        End If


        fw.Descendants("transform")(0).Elements("scale")(0).Elements("x")(0).SetValue(flash_scale_x.Text)
        fw.Descendants("transform")(0).Elements("scale")(0).Elements("y")(0).SetValue(flash_scale_y.Text)
        fw.Descendants("transform")(0).Elements("rotation")(0).SetValue(flash_rotation.Text)


        fw.Descendants("display")(0).Elements("mode")(0).SetValue(flash_display.SelectedIndex)
        fw.Descendants("display")(0).Elements("ruler")(0).SetValue(flash_debug_width.Text)

        fw.Descendants("display")(0).Elements("mask")(0).Elements("tl-x")(0).SetValue(flash_mask_tl_x.Text)
        fw.Descendants("display")(0).Elements("mask")(0).Elements("tl-y")(0).SetValue(flash_mask_tl_y.Text)
        fw.Descendants("display")(0).Elements("mask")(0).Elements("tr-x")(0).SetValue(flash_mask_tr_x.Text)
        fw.Descendants("display")(0).Elements("mask")(0).Elements("tr-y")(0).SetValue(flash_mask_tr_y.Text)
        fw.Descendants("display")(0).Elements("mask")(0).Elements("bl-x")(0).SetValue(flash_mask_bl_x.Text)
        fw.Descendants("display")(0).Elements("mask")(0).Elements("bl-y")(0).SetValue(flash_mask_bl_y.Text)
        fw.Descendants("display")(0).Elements("mask")(0).Elements("br-x")(0).SetValue(flash_mask_br_x.Text)
        fw.Descendants("display")(0).Elements("mask")(0).Elements("br-y")(0).SetValue(flash_mask_br_y.Text)


        ' Stores the id, not the display name: the combo shows names, and transition_list maps
        ' each name to the id read by loadTransitions.
        fw.Descendants("effects")(0).Elements("transition")(0).Elements("type")(0).SetValue(transition_list(flash_transition.Text))
        fw.Descendants("effects")(0).Elements("transition")(0).Elements("speed")(0).SetValue(flash_transition_speed.Text)


        ' This runs after the earlier mode assignment and sets the final value: with nothing
        ' selected, SelectedIndex is -1, so 0 is written instead.
        If (flash_display.SelectedIndex < 0) Then
            fw.Descendants("display")(0).Elements("mode")(0).SetValue(0)
        Else
            fw.Descendants("display")(0).Elements("mode")(0).SetValue(flash_display.SelectedIndex)
        End If


        ' A lazy query over the direct children of the first "scenes" element, matched on their
        ' name attribute; each Count below runs it again.
        Dim windows = From e In (My.Settings.internal_xml.Descendants("scenes")(0).Elements) _
                Where e.Attribute("name").Value = flash_scene.SelectedItem Select e


        If windows.Count > 0 Then

            ' Searches the children of every matching scene, so the same field name under two
            ' matching scenes counts as multiple matches.
            Dim targets = From t In windows.Elements Where t.Attribute("name").Value = cleanVal(flash_field.SelectedItem)
                    Select t

            ' Only a unique match is replaced; with no match nothing changes, but the file is
            ' still saved.
            If targets.Count = 1 Then

                label_s.Text = "Found " & cleanVal(flash_field.SelectedItem)

                For Each target As XElement In targets

                    target.ReplaceWith(fw)

                Next

            ElseIf targets.Count > 1 Then

                MsgBox("Found multiple " & cleanVal(flash_field.SelectedItem))

            End If

        End If

        ' Overwrites the "Found" text set above, and is shown whether or not anything was
        ' replaced.
        label_s.Text = "Updated " & flash_scene.SelectedItem & "." & cleanVal(flash_field.SelectedItem)

        My.Settings.internal_xml.Save(filepath)

        Return True

    End Function

    ''' <summary>
    ''' Handles both combos; the reload is skipped while first_load is set, and sender.Name tells
    ''' which combo's last choice to store.
    ''' </summary>
    Private Sub flash_field_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles flash_field.SelectedIndexChanged, flash_scene.SelectedIndexChanged
        If Not first_load Then
            loadXMLWindow()
        End If
        If sender.Name = "flash_scene" Then
            My.Settings.flash_scene_last = flash_scene.SelectedItem
            My.Settings.Save()
        End If
        If sender.Name = "flash_field" Then
            ' An empty field selection is not stored, so the previous value stays.
            If flash_field.SelectedItem <> "" Then
                My.Settings.flash_field_last = flash_field.SelectedItem
                My.Settings.Save()
            End If
        End If
    End Sub


    ''' <summary>
    ''' A right click only shows the remembered scene and field; a left click saves.
    ''' </summary>
    Private Sub flash_update_MouseDown(sender As Object, e As MouseEventArgs) Handles flash_update.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MsgBox("last_scene: " & My.Settings.flash_scene_last & Environment.NewLine & _
                   "last_field: " & My.Settings.flash_field_last)
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            ' A successful save turns timer_flash_save off; any exception from the save turns it
            ' on instead of reaching the user.
            Try
                Call saveXMLWindows()
                timer_flash_save.Enabled = False
            Catch ex As Exception
                timer_flash_save.Enabled = True
            End Try
        End If
    End Sub


    Private Sub flash_display_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_display.SelectedIndexChanged
        ' The button that stores the default stays disabled while the current mode already equals
        ' the stored default.
        If flash_display.SelectedIndex = My.Settings.flash_display_default Then
            flash_set_display_default.Enabled = False
        Else
            flash_set_display_default.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True once it finishes; reading only stops at end of file, since sf is never changed
    ''' inside the loop.
    ''' </summary>
    Function loadTransitions()

        Dim sr As New System.IO.StreamReader(My.Application.Info.DirectoryPath + "\brivivel.as")
        Dim line As String = ""
        Dim sf As Integer = 0
        Dim in_search As Integer = 0
        Dim id_start As Integer
        Dim id_end As Integer
        Dim transition_id As String
        Dim transition_name As String

        While ((Not sr.Peek() = -1) And sf = 0)

            line = sr.ReadLine()

            ' Only "case" lines between the start and end markers count; a line holding both
            ' markers leaves the region closed, because the end check runs second.
            If line.IndexOf("[Brivivel:Search:Start]") > -1 Then
                in_search = 1
            End If

            If line.IndexOf("[Brivivel:Search:End]") > -1 Then
                in_search = 0
            End If

            If line.IndexOf("case '") > -1 And in_search = 1 Then

                If line.IndexOf("' :") > -1 Or line.IndexOf("':") > -1 Or line.IndexOf(""" :") > -1 Or line.IndexOf(""":") > -1 Then

                    ' 6 is the length of "case '". For "case 'fade' : // [Brivivel:Fade]", the id
                    ' is "fade" and the name is "Fade".
                    id_start = line.IndexOf("case '") + 6
                    id_end = line.IndexOf("' :", id_start)

                    ' When the spaced form is absent, the id ends at "':" instead.
                    If id_end = -1 Then
                        id_end = line.IndexOf("':", id_start)
                    End If

                    transition_id = line.Substring(id_start, id_end - id_start)

                    ' The 10 is the length of "[Brivivel:", so "[Brivivel:Fade]" gives the name "Fade".
                    Dim name_start As Integer = line.IndexOf("[Brivivel:") + 10
                    Dim name_end As Integer = line.IndexOf("]", name_start)

                    ' When "[Brivivel:" is absent, IndexOf gives -1, so name_start is 9, and the
                    ' display name falls back to the id.
                    If name_start > 9 And name_end > -1 Then

                        transition_name = line.Substring(name_start, name_end - name_start)

                    Else

                        transition_name = transition_id

                    End If

                    ' The two maps point in opposite directions: transition_list maps name to id
                    ' for saving, and transition_list_r maps id to name.
                    transition_list.Add(transition_name, transition_id)
                    transition_list_r.Add(transition_id, transition_name)

                End If

            End If

        End While

        ' The combo items follow the enumeration order of transition_list.
        For Each z As KeyValuePair(Of String, String) In transition_list
            flash_transition.Items.Add(z.Key)
        Next

        sr.Close()

        Return True

    End Function


    ''' <summary>
    ''' Before toggling, copies the value from the scale input focused last (0 means x) into the
    ''' other one, so both are equal whichever way the link turns.
    ''' </summary>
    Private Sub ToggleScaleLink(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scale_link.MouseDown

        If My.Settings.setting_last_scale_focus = 0 Then
            flash_scale_y.Value = flash_scale_x.Value
        Else
            flash_scale_x.Value = flash_scale_y.Value
        End If

        ' The icon shows the new state: link_1 when linked, link_0 when not.
        If My.Settings.link_scale Then
            scale_link.Image = My.Resources.link_0
            My.Settings.link_scale = False
        Else

            scale_link.Image = My.Resources.link_1
            My.Settings.link_scale = True


        End If

    End Sub


    ''' <summary>
    ''' Only x drives y here; while linked, editing x keeps y equal to it.
    ''' </summary>
    Private Sub flash_scale_x_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flash_scale_x.ValueChanged
        If My.Settings.link_scale Then
            flash_scale_y.Value = flash_scale_x.Value
        End If
    End Sub

    ''' <summary>
    ''' Records x as the last focused scale input for ToggleScaleLink.
    ''' </summary>
    Private Sub flash_scale_x_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles flash_scale_x.GotFocus
        My.Settings.setting_last_scale_focus = 0
    End Sub

End Class
