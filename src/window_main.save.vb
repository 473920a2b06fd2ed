' Handles saving for window_main, plus its menu, tray and swap actions. On save, saveButton stores
' the settings document. It then has updateInternal walk the form's controls and copy each
' "field_" control's text into My.Settings.internal_xml, under both the fields and output
' sections. Finally saveFiles writes that document to path_open, optionally to path_save_xml, and
' writes one text file per main field into the obs folder. The saving flag stops a second save
' from starting while one runs, and the remaining handlers restore the window, reload images, sync
' custom fields and swap the two players' data.
Imports System.IO
Partial Public Class window_main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recurses through the whole control tree from col. It handles only controls whose type is
    ''' exactly ctrlType, whose name starts with "field_" and whose remainder does not start with
    ''' "misc". For example, "field_p1" gives conName "p1", while "field_misc_1" is skipped. Changes
    ''' go to My.Settings.internal_xml, and config is returned as it was passed in.
    ''' </summary>
    Public Function updateInternal(config As XDocument, col As Control.ControlCollection, ctrlType As System.Type) As XDocument
        For Each ctrl As Control In col
            ' The type test compares GetType results, so a subclass of ctrlType does not match,
            ' and "And" evaluates all three tests every time.
            If ctrl.GetType() = ctrlType And ctrl.Name.IndexOf("field_") = 0 And ctrl.Name.Replace("field_", "").IndexOf("misc") <> 0 Then
                Dim conName As String = ctrl.Name.Replace("field_", "")
                ' Every element whose name attribute is conName anywhere under fields gets the text,
                ' not just the first one found.
                Dim foundFields = From node In My.Settings.internal_xml.Elements("norrolia").ElementAtOrDefault(0).Elements("fields").ElementAtOrDefault(0).Descendants() Where node.@name = conName Select node
                If foundFields.Count > 0 Then
                    For Each node In foundFields
                        node.Value = ctrl.Text
                    Next
                End If
                ' Output entries are matched by element name rather than by a name attribute, and
                ' only among the direct children of output.
                Dim fOut = From node In My.Settings.internal_xml.Elements("norrolia").ElementAtOrDefault(0).Elements("output").ElementAtOrDefault(0).Elements() Where node.Name = conName Select node
                If fOut.Count = 0 Then
                    ' A missing output entry is created holding the regText result; conName
                    ' becomes an XML element name here, so XElement throws if it is not a valid
                    ' one.
                    My.Settings.internal_xml.Elements("norrolia").ElementAtOrDefault(0).Elements("output").ElementAtOrDefault(0).Add(New XElement(conName, regText(conName, ctrl.Text, False)))
                ElseIf fOut.Count > 0 Then
                    For Each node In fOut
                        node.Value = regText(conName, ctrl.Text, False)
                    Next
                End If
            End If
            ' Children are visited whether or not the parent matched, so fields inside panels or
            ' tabs are still reached.
            If ctrl.HasChildren Then
                updateInternal(config, ctrl.Controls, ctrlType)
            End If
        Next

        ' This runs at the end of every call, including each nested one, so it fires once for the
        ' top call and once more per control with children.
        updateCharacterDisplay()
        Return config
    End Function
    ''' <summary>
    ''' saveButton runs updateInternal before this, so the document written here already holds the
    ''' current control text.
    ''' </summary>
    Public Function saveFiles()
        Dim External As Boolean = False
        ' The main document always goes to path_open first; only an xml attribute of exactly
        ' "true" adds a second copy at path_save_xml.
        My.Settings.internal_xml.Save(path_open)
        If My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("ext").ElementAtOrDefault(0).@xml = "true" Then
            My.Settings.internal_xml.Save(path_save_xml)
        End If
        If My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("ext").ElementAtOrDefault(0).@json = "true" Then

        End If
        If My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("files").ElementAtOrDefault(0).@enabled = "true" Then
            ' The length check guards Substring(1, 2), which throws on shorter strings. A value
            ' like "D:\obs" (or "/srv/obs" off Windows) counts as a full path; anything else is
            ' appended straight to path_app with no separator added.
            If My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("files").ElementAtOrDefault(0).Value.Length >= 3 Then
                If My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("files").ElementAtOrDefault(0).Value.Substring(1, 2) = ":\" Or My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("files").ElementAtOrDefault(0).Value.StartsWith("/") Then
                    path_obs = My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("files").ElementAtOrDefault(0).Value
                Else
                    path_obs = path_app & My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("files").ElementAtOrDefault(0).Value
                End If
            Else
                path_obs = path_app & My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("files").ElementAtOrDefault(0).Value
            End If
            ' Each pass turns "/" into "\" and collapses doubled backslashes, repeating while "\\"
            ' remains. For example, a path_app ending in "\" joined to a setting starting with "\"
            ' gives "...\\obs", which becomes "...\obs".
            Do While path_obs.IndexOf("\\") > -1
                path_obs = path_obs.Replace("/", "\").Replace("\\", "\")
            Loop
            ' A missing folder is created, and the check below sets External only when the folder
            ' exists afterwards, so text files go only into a folder that is there.
            If Not (Directory.Exists(path_obs)) Then
                MkDir(path_obs)
            Else
                External = True
            End If
            If Not (Directory.Exists(path_obs)) Then
                MsgBox("[Error] Could not make obs folder at:" & Environment.NewLine & path_obs)
            Else
                External = True

            End If
        End If

        Dim outX As New XDocument(New XDeclaration("1.0", "utf-8", Nothing))
        outX.Add(New XElement("output"))
        With outX
            Try

                ' Only direct children of fields/main are read, and of those only elements named
                ' "field" are exported.
                Dim fields = From node In My.Settings.internal_xml.Elements("norrolia").ElementAtOrDefault(0).Elements("fields").ElementAtOrDefault(0).Elements("main").ElementAtOrDefault(0).Elements()
                Dim field_obj
                For Each field In fields
                    If field.Name.ToString = "field" Then
                        ' Since only "field" elements reach this point, regText always receives
                        ' "field" as its first argument, with the element's value as the text.
                        field_obj = regText(field.Name.ToString, field.Value, False)
                        If My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("paths").ElementAtOrDefault(0).Elements("files").ElementAtOrDefault(0).@enabled = "true" Then
                            If External And path_obs <> "" Then
                                ' Each field is written to path_obs\<name attribute>.txt,
                                ' replacing any old content because append is False; a name of
                                ' "p1" gives "...\p1.txt".
                                My.Computer.FileSystem.WriteAllText(path_obs & "\" & field.@name & ".txt", field_obj, False)
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                ' An exception stops the remaining exports and is shown in a message box; the XML
                ' files written above stay on disk.
                MsgBox(ex.ToString())

            End Try

        End With

        ' True is returned whether or not any text file was written.
        Return True
    End Function


    Public Function getFlashFields(config As String, col As Control.ControlCollection, ctrlType As System.Type) As String
        For Each ctrl As Control In col


            If ctrl.HasChildren Then
                getFlashFields(config, ctrl.Controls, ctrlType)
            End If
        Next

        Return config
    End Function
    ''' <summary>
    ''' Returns True when a save attempt ran, even if the dialog was cancelled, and False when a
    ''' save was already in progress.
    ''' </summary>
    Public Function saveButton(Optional ByVal save_as As Boolean = False) As Boolean
        ' This guards against re-entry: a second call while saving returns False and does
        ' nothing.
        If saving = False Then
            saving = True
            ' Finally lets a save that failed part way leave the next save free to run.
            Try
                Dim changed = False

                ' Having no path yet, or choosing Save As, forces the dialog; picking a file sets
                ' changed, so the block below runs even for Save As.
                If path_open = "" Or save_as Then
                    If dialog_save.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        path_open = dialog_save.FileName
                        changed = True
                    Else
                        ' On cancel the status area shows "Saving...", but the progress bar is
                        ' hidden again before the method returns.
                        status_message.Text = "Saving..."
                        status_message.Visible = True
                        status_progress.Value = 0
                        status_progress.Visible = True
                    End If
                End If
                ' A plain save with a known path runs straight through, while Save As proceeds
                ' only if a new file was chosen.
                If path_open <> "" And (changed Or save_as = False) Then
                    status_message.Text = "Saving..."
                    status_message.Visible = True
                    status_progress.Value = 0
                    status_progress.Visible = True
                    status_progress.Value = 20

                    ' The order matters: settings are written first, then updateInternal copies
                    ' control text into the document, and only then does saveFiles write it out,
                    ' so the saved files match the form.
                    My.Settings.internal_settings.Save(path_config)
                    My.Settings.internal_xml = updateInternal(My.Settings.internal_xml, Me.Controls, field_p1.GetType())
                    saveFiles()
                    status_progress.Value = 40

                    ' The bar reaches 100 only if the settings file exists on disk; otherwise it
                    ' drops back to 0.
                    If File.Exists(path_config) Then
                        status_progress.Value = 100
                    Else
                        status_progress.Value = 0
                    End If

                    status_progress.Visible = False

                    status_message.Text = "Saved!"
                    ' This keeps the last "\" or "/" segment, so "C:\m\a.xml" gives "a.xml".
                    Dim spl As Integer = path_open.Split("\"c, "/"c).Length
                    filename = path_open.Split("\"c, "/"c)(spl - 1)
                    status_file.Text = filename
                    ' addHistory receives the full path, while the status bar shows only the file
                    ' name.
                    addHistory(path_open)
                    status_message.Visible = True
                    clear_save.Enabled = True
                End If
                status_progress.Value = 0
                status_progress.Visible = False
            Finally
                saving = False
            End Try
            Return True
        Else
            Return False
        End If

    End Function
    Public Function updateCameras() As Boolean
        ' Each camera output is built from its matching field through regText with the flag True,
        ' whereas the save path passes False.
        cam1_output.Text = regText("cam1", field_cam1.Text, True)
        cam2_output.Text = regText("cam2", field_cam2.Text, True)

        Return True
    End Function

    ''' <summary>
    ''' Finds the control named "field_s" plus player anywhere in the form and edits its number in
    ''' place. A change of 0 resets it to 0, and any other change is added, so "3" with a change of
    ''' 2 becomes "5". Text that does not parse, or zero or several matches, leaves everything
    ''' untouched; the return value is -1 in every case.
    ''' </summary>
    Public Function saveScore(player As String, change As Integer) As Integer
        Dim current As Integer
        Dim element As System.Windows.Forms.Control = Nothing
        Dim els = Me.Controls.Find("field_s" & player, True)
        If els.Count = 1 Then
            element = els(0)
            If Integer.TryParse(element.Text, current) Then
                If change = 0 Then
                    element.Text = 0
                Else
                    element.Text = current + change
                End If
            End If
        End If

        Return -1
    End Function

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs)
        window_about.Show(Me)
    End Sub

    Private Sub file_new_Click(sender As Object, e As EventArgs) Handles file_new.Click
        newFile()
    End Sub

    Private Sub file_reload_Click(sender As Object, e As EventArgs) Handles file_reload.Click
        status_message.Text = ""
        status_message.Visible = True
        ' Selections are restored by index after loadImages. If a list changed, the index now
        ' points at whatever item sits there, and an index past the end of a shortened list
        ' becomes its last item.
        Dim ic1 As Integer = image_category_p1.SelectedIndex
        Dim ic2 As Integer = image_category_p2.SelectedIndex
        Dim i1 As Integer = image_p1.SelectedIndex
        Dim i2 As Integer = image_p2.SelectedIndex
        loadImages()
        ' If a list is empty, Count - 1 is -1, which clears the selection, and an old index of -1
        ' stays -1.
        image_category_p1.SelectedIndex = Math.Min(ic1, image_category_p1.Items.Count - 1)
        image_category_p2.SelectedIndex = Math.Min(ic2, image_category_p2.Items.Count - 1)
        image_p1.SelectedIndex = Math.Min(i1, image_p1.Items.Count - 1)
        image_p2.SelectedIndex = Math.Min(i2, image_p2.Items.Count - 1)
        ' The status text changes only when loadSet(True) returns True; otherwise it stays blank.
        If loadSet(True) Then
            status_message.Text = "Refeshed"
        End If
    End Sub

    Private Sub openDirectory_Click(sender As Object, e As EventArgs) Handles ToolStripMenuOpenBrivivelDir.Click
        ' Opens the application's folder in Explorer.
        System.Diagnostics.Process.Start("explorer.exe", My.Application.Info.DirectoryPath)
    End Sub

    Public Sub file_save_Click(sender As Object, e As EventArgs) Handles file_save.Click
        saveButton(False)
    End Sub

    Private Sub file_save_as_Click(sender As Object, e As EventArgs) Handles file_save_as.Click
        saveButton(True)
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Restores the window from minimized, then reapplies tray and taskbar visibility from
    ''' settings. Only the exact text "True" turns either one on, and the result is always True.
    ''' </summary>
    Public Function unMin()
        Me.WindowState() = FormWindowState.Normal
        If My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("window").ElementAtOrDefault(0).Elements("show").ElementAtOrDefault(0).Elements("tray").ElementAtOrDefault(0).Value = "True" Then
            tray_icon.Visible = True
        Else
            tray_icon.Visible = False
        End If
        If My.Settings.internal_settings.Elements("brivivel-settings").ElementAtOrDefault(0).Elements("window").ElementAtOrDefault(0).Elements("show").ElementAtOrDefault(0).Elements("taskbar").ElementAtOrDefault(0).Value = "True" Then
            Me.ShowInTaskbar = True
        Else
            Me.ShowInTaskbar = False
        End If
        Return True
    End Function
    Private Sub tray_icon_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles tray_icon.MouseDoubleClick
        unMin()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click
        ' exiting is set before Close, so it is already true while the form closes, and the tray
        ' icon is hidden first.
        exiting = True
        tray_icon.Visible = False
        Me.Close()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        unMin()
    End Sub

    Private Sub field_misc_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub field_misc_1_TextChanged(sender As Object, e As EventArgs) Handles field_misc_1.TextChanged
        If valid_custom_1 Then
            ' The selected item is passed through custom_list_r and matched against the name
            ' attribute of each direct child of fields/custom. Every match takes the box's text,
            ' and nothing changes while valid_custom_1 is false.
            Dim CustomFound = From node In My.Settings.internal_xml.Elements("norrolia").ElementAtOrDefault(0).Elements("fields").ElementAtOrDefault(0).Elements("custom").ElementAtOrDefault(0).Elements() Where node.@name = custom_list_r(field_misc_1_select.SelectedItem) Select node
            For Each node In CustomFound
                node.SetValue(field_misc_1.Text)
            Next
        End If
    End Sub

    Private Sub field_misc_2_TextChanged(sender As Object, e As EventArgs) Handles field_misc_2.TextChanged

        If valid_custom_2 Then
            ' This mirrors field_misc_1, using the second box, its selector and valid_custom_2.
            Dim CustomFound = From node In My.Settings.internal_xml.Elements("norrolia").ElementAtOrDefault(0).Elements("fields").ElementAtOrDefault(0).Elements("custom").ElementAtOrDefault(0).Elements() Where node.@name = custom_list_r(field_misc_2_select.SelectedItem) Select node
            For Each node In CustomFound
                node.SetValue(field_misc_2.Text)
            Next
        End If
    End Sub
    Private Sub player_swap_Click(sender As Object, e As EventArgs) Handles player_swap.Click

        ' Player 1's values, and getPlayerColor for both players, are read before any control
        ' changes, so each side receives the pre-swap values.
        Dim swap_p1 As String = field_p1.Text
        Dim swap_s1 As String = field_s1.Text
        Dim swap_c1 As Color = panel_color_p1.BackColor
        Dim swap_i1 As Image = panel_color_p1.BackgroundImage
        Dim swap_cs1 As Object = getPlayerColor(1)

        Dim swap_cs2 As Object = getPlayerColor(2)

        panel_color_p1.BackColor = panel_color_p2.BackColor
        panel_color_p2.BackColor = swap_c1


        panel_color_p1.BackgroundImage = panel_color_p2.BackgroundImage
        panel_color_p2.BackgroundImage = swap_i1

        field_p1.Text = field_p2.Text
        field_s1.Text = field_s2.Text

        field_p2.Text = swap_p1
        field_s2.Text = swap_s1

        ' The color attributes of the p1 and p2 field elements under fields/main are swapped in
        ' the document, as well as on the panels.
        Dim main_fields = From node In My.Settings.internal_xml.Elements("norrolia").ElementAtOrDefault(0).Elements("fields").ElementAtOrDefault(0).Elements("main").ElementAtOrDefault(0).Elements("field")
        For Each node In main_fields
            If node.@name = "p1" Then
                node.@color = swap_cs2
            End If
            If node.@name = "p2" Then
                node.@color = swap_cs1
            End If
        Next

    End Sub
    Private Sub character_swap_Click(sender As Object, e As EventArgs) Handles character_swap.Click
        ' All four indices are read before any are set, so each side gets the other's old
        ' selection; categories are assigned before images.
        Dim swap_ic1 As Integer = image_category_p1.SelectedIndex
        Dim swap_ic2 As Integer = image_category_p2.SelectedIndex
        Dim swap_i1 As Integer = image_p1.SelectedIndex
        Dim swap_i2 As Integer = image_p2.SelectedIndex


        image_category_p1.SelectedIndex = swap_ic2
        image_category_p2.SelectedIndex = swap_ic1
        image_p1.SelectedIndex = swap_i2
        image_p2.SelectedIndex = swap_i1
    End Sub

End Class
