' Fills the form's controls from one window entry in the XML held in My.Settings.internal_xml,
' picked by the selected scene and field, and creates a default entry when the window does not
' exist yet. Lookup has two levels: a scene under the "scenes" element matched by its name
' attribute, then a window inside that scene matched by the cleaned field name. Each level must
' match exactly once, or a message box reports the problem. List controls are matched by item text
' and fall back to index 0. A missing window is built from defaults, added to the scene and loaded
' by calling this method again, and then the settings are saved.
Imports System.Xml
Imports System.Xml.Linq
Imports System.IO

Partial Public Class window_flash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Always returns True, whatever the outcome, so callers learn of failures only through the
    ''' message boxes.
    ''' </summary>
    Public Function loadXMLWindow() As Boolean
        ' The cleaned field name in label_3 is the same string used below as the window's name
        ' attribute.
        label_1.Text = flash_scene.SelectedItem
        label_2.Text = flash_field.SelectedItem
        label_3.Text = cleanVal(flash_field.SelectedItem)
        label_f.Text = first_load.ToString
        label_s.Text = ""

        ' Every child of a "scenes" element needs a name attribute, because Attribute returns
        ' Nothing when it is missing and reading its Value would then throw.
        Dim query = From p In My.Settings.internal_xml.Descendants("scenes").Elements
                Where p.Attribute("name").Value = flash_scene.SelectedItem
                Select p

        ' The query is lazy, so each Count or For Each runs it again. This is why a window added
        ' to the scene later is found on the next call.
        If query.Count = 1 Then
            ' Looks for the window among the children of the matched scene, using the cleaned
            ' field name rather than the raw selection.
            Dim query2 = From p In query.Elements
                    Where p.Attribute("name").Value = cleanVal(flash_field.SelectedItem)
                    Select p
            If query2.Count = 1 Then 'found something to edit
                For Each node In query2
                    ' Only the exact text "true" checks the box; a missing attribute or any other
                    ' value unchecks it.
                    If node.@enabled = "true" Then
                        flash_field_enable.Checked = True
                    Else
                        flash_field_enable.Checked = False
                    End If

                    'menu
                    Dim found = False
                    For loop1 = 0 To flash_font.Items.Count - 1
                        ' The loop does not stop at a match, so the last matching item wins; no
                        ' match leaves found False.
                        If flash_font.Items(loop1).ToString = node.Elements("text")(0).Elements("font")(0) Then
                            flash_font.SelectedIndex = loop1
                            found = True
                        End If
                    Next
                    If found = False Then
                        flash_font.SelectedIndex = 0
                    End If

                    ' The element text is converted implicitly to the control's value, so it must
                    ' be numeric.
                    flash_text_width.Value = node.Elements("text")(0).Elements("width")(0).Value
                    Dim found2 = False
                    For loop1 = 0 To flash_text_align.Items.Count - 1
                        ' Item text is lowercased before comparing, so a stored "center" matches
                        ' an item shown as "Center".
                        If flash_text_align.Items(loop1).ToString.ToLower = node.Elements("text")(0).Elements("align")(0).Value Then
                            flash_text_align.SelectedIndex = loop1
                            found2 = True
                        End If
                    Next
                    If found2 = False Then
                        flash_text_align.SelectedIndex = 0
                    End If
                    flash_color.Text = node.Elements("text")(0).Elements("color")(0).Value
                    flash_x.Value = node.Elements("pos")(0).Elements("x")(0).Value
                    flash_y.Value = node.Elements("pos")(0).Elements("y")(0).Value

                    flash_scale_x.Value = node.Elements("transform")(0).Elements("scale")(0).Elements("x")(0).Value
                    flash_scale_y.Value = node.Elements("transform")(0).Elements("scale")(0).Elements("y")(0).Value

                    flash_rotation.Value = node.Elements("transform")(0).Elements("rotation")(0).Value

                    ' Besides the icon, this also sets the shared link_scale setting, so that
                    ' setting follows whichever window was loaded last.
                    If node.Elements("transform")(0).Elements("scale")(0).@linked = "true" Then
                        scale_link.Image = My.Resources.link_1
                        My.Settings.link_scale = True
                    Else
                        scale_link.Image = My.Resources.link_0
                        My.Settings.link_scale = False
                    End If

                    'display
                    flash_display.SelectedIndex = node.Elements("display")(0).Elements("mode")(0).Value

                    ' The ruler width is copied as text, not converted to a number.
                    flash_debug_width.Text = node.Elements("display")(0).Elements("ruler")(0).Value

                    ' The mask has four corners (tl, tr, bl, br), each with an x and a y element.
                    flash_mask_tl_x.Value = node.Elements("display")(0).Elements("mask")(0).Elements("tl-x")(0).Value
                    flash_mask_tl_y.Value = node.Elements("display")(0).Elements("mask")(0).Elements("tl-y")(0).Value
                    flash_mask_tr_x.Value = node.Elements("display")(0).Elements("mask")(0).Elements("tr-x")(0).Value
                    flash_mask_tr_y.Value = node.Elements("display")(0).Elements("mask")(0).Elements("tr-y")(0).Value

                    flash_mask_bl_x.Value = node.Elements("display")(0).Elements("mask")(0).Elements("bl-x")(0).Value
                    flash_mask_bl_y.Value = node.Elements("display")(0).Elements("mask")(0).Elements("bl-y")(0).Value
                    flash_mask_br_x.Value = node.Elements("display")(0).Elements("mask")(0).Elements("br-x")(0).Value
                    flash_mask_br_y.Value = node.Elements("display")(0).Elements("mask")(0).Elements("br-y")(0).Value

                    'effects
                    Dim found5 = False
                    Dim transition_list_val = ""
                    ' transition_list_r maps the stored type key to the text shown in
                    ' flash_transition. The stored key, for example the default "tnet_instant", is
                    ' translated here before the list is searched.
                    For Each item As KeyValuePair(Of String, String) In transition_list_r
                        If item.Key = node.Elements("effects")(0).Elements("transition")(0).Elements("type")(0).Value Then
                            transition_list_val = item.Value
                        End If
                    Next

                    ' An unknown type key leaves the translation empty, and index 0 is selected.
                    If Not transition_list_val = "" Then
                        For loop1 = 0 To flash_transition.Items.Count - 1
                            If flash_transition.Items(loop1).ToString = transition_list_val Then
                                flash_transition.SelectedIndex = loop1
                                found5 = True
                            End If
                        Next
                        If found5 = False Then
                            flash_transition.SelectedIndex = 0
                        End If
                    Else
                        flash_transition.SelectedIndex = 0
                    End If

                    flash_transition_speed.Value = node.Elements("effects")(0).Elements("transition")(0).Elements("speed")(0).Value
                Next

            ElseIf query2.Count = 0 Then 'no node found, creating!
                'new node
                Dim new_window = New XElement("window")
                ' "?" is only a placeholder; the real name is set further down, before the node is
                ' added to the scene.
                new_window.Add(New XAttribute("name", "?"))
                new_window.Add(New XAttribute("enabled", "false")) 'because still template

                ' The defaults include every element the load branch reads, so the recursive load
                ' below finds each path it indexes with (0).
                new_window.Add(New XElement("text",
                                          New XElement("font", "Arial"),
                                          New XElement("width", "1000"),
                                          New XElement("align", "center"),
                                          New XElement("color", "#FFFFFF")))
                new_window.Add(New XElement("pos",
                                          New XElement("x", "640.0"),
                                          New XElement("y", "360.0")))
                new_window.Add(New XElement("transform",
                                          New XElement("scale", New XAttribute("linked", "true"),
                                                               New XElement("x", "1.00"),
                                                               New XElement("y", "1.00")),
                                          New XElement("rotation", "0")))
                new_window.Add(New XElement("display",
                                          New XElement("mode", "1"),
                                          New XElement("ruler", "200"),
                                          New XElement("mask",
                                                      New XElement("tl-x", "500"),
                                                      New XElement("tl-y", "20"),
                                                      New XElement("tr-x", "500"),
                                                      New XElement("tr-y", "20"),
                                                      New XElement("bl-x", "500"),
                                                      New XElement("bl-y", "20"),
                                                      New XElement("br-x", "500"),
                                                      New XElement("br-y", "20"))))

                new_window.Add(New XElement("effects",
                                          New XElement("transition",
                                                      New XElement("type", "tnet_instant"),
                                                      New XElement("speed", "1.00")),
                                          New XElement("image", New XAttribute("pos", "0"))))

                'save to memory
                With new_window
                    .SetAttributeValue("name", cleanVal(flash_field.SelectedItem))
                    ' The display mode default of "1" is replaced by the user's
                    ' flash_display_default setting.
                    .Descendants("display")(0).Elements("mode")(0).SetValue(My.Settings.flash_display_default)
                End With

                'add to XML main file
                If query.Count = 1 Then
                    ' The query runs again here and still finds the single scene.
                    For Each scene In query
                        scene.Add(new_window)
                        ' Recursion ends here, because query2 now finds exactly one window and
                        ' takes the load branch instead of the create branch.
                        loadXMLWindow()
                        ' Saving after the add writes the new window into the stored settings.
                        My.Settings.Save()
                    Next
                Else
                    ' Reached only if the scene count changed between the first check and this
                    ' one.
                    MsgBox("Major error")
                End If

            Else
                ' Duplicate window names inside a scene leave every control unchanged.
                MsgBox("Error! Found multiple " & flash_scene.SelectedItem & "." & cleanVal(flash_field.SelectedItem))
            End If
        ElseIf query.Count = 0 Then
            MsgBox("Error! Found no scenes")
        Else
            ' Several scene entries with the same name also leave the controls unchanged.
            MsgBox("Error! Found multiple scenes")
        End If
        Return True
    End Function

End Class
