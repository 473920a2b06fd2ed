' Loads the program's XML settings into My.Settings.internal_settings and opens layout files into
' My.Settings.internal_xml. openConfig reads path_config, or writes a fresh template there, and
' stamps the running version. It then checks a version text fetched over the network to set the
' update icon, and builds the save paths. openFile checks a file with updateFile, stores it, calls
' loadSet and records it through addHistory, which saves the settings. defaultOpen reads the load
' mode and recent list from those settings to pick a new untitled layout or the newest recent
' file.
Partial Public Class window_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False only when an exception reaches the outer Catch; the parameter e is not read.
    ''' </summary>
    Public Function openConfig(Optional e As Boolean = True) As Boolean

        ' With image_controls False both image buttons are disabled; nothing here enables them
        ' again.
        If image_controls = False Then
            show_image_p1.Enabled = False
            show_image_p2.Enabled = False
        End If

        label_1.Text = ""
        label_2.Text = ""
        label_3.Text = ""
        label_f.Text = ""
        label_s.Text = ""

        Try
            If IO.File.Exists(path_config) = True Then
                Try
                    ' A parse or load error falls back to the template in memory only; the broken
                    ' file on disk is left as it is.
                    My.Settings.internal_settings = updateConfig(XDocument.Load(path_config))
                Catch ex As Exception
                    MsgBox("Invalid settings file. Loading default." & vbNewLine & vbNewLine & "Error: " + ex.ToString)
                    My.Settings.internal_settings = getSettingsTemplate()
                End Try
                status_message.Text = "Loaded config file"
            Else
                ' With no config file yet, the template is written out at once so the next start
                ' finds a file.
                My.Settings.internal_settings = getSettingsTemplate()
                My.Settings.internal_settings.Save(path_config)
                status_message.Text = "New config file made"
            End If

            'Load settings rest

            My.Settings.internal_settings.Elements("brivivel-settings")(0).SetAttributeValue("version", program_version_number)

            ''CHECK FOR UPDATE
            ''--------------------------------------------------
            ''>= This versions
            ''> Older version.
            ''< Newer version.
            Try
                ' Any failure in this block hides the update icon, including a remote version text
                ' with fewer than three dot-separated numeric parts, since Split(".")(2) then
                ' throws.
                If My.Computer.Network.Ping("githubusercontent.com") = True Then
                    Dim version
                    version = RequestText("https://updates.example/brivivel/VERSION", "POST")

                    ' An empty reply leaves the icon as it was.
                    If version <> "" Then
                        '1 > 0 > -1  **Dev > Release
                        '-1 < 0 < 1  **Release < Dev
                        If versionToNum(program_version_number) > versionToNum(version) Then
                            ' Reached when the running version ranks above the remote one; equal
                            ' versions fall through both branches and change nothing.
                            update_icon.Image = My.Resources.brivivel_ring_1  ' Special update/Dev build
                            update_icon.ToolTipText = ("Dev build")
                        ElseIf versionToNum(program_version_number) < versionToNum(version) Then
                            ' num X.0.0.0
                            If Int32.Parse(version.ToString.Split(".")(0)) > Int32.Parse(program_version_number.ToString.Split(".")(0)) Then
                                ' Parts are compared left to right; e.g. remote "2.0.0" against
                                ' running "1.9.3" gives a greater first part and the red "New
                                ' program available" icon.
                                update_icon.Image = My.Resources.up_arrow_red ' Update version (Major update)
                                update_icon.ToolTipText = ("New program available")
                                ' X.num.0.0
                            ElseIf Int32.Parse(version.ToString.Split(".")(1)) > Int32.Parse(program_version_number.ToString.Split(".")(1)) Then
                                ' E.g. remote "1.7.0" against running "1.6.5": first parts equal,
                                ' second greater.
                                update_icon.Image = My.Resources.up_arrow_red ' Update version (Significant update)
                                update_icon.ToolTipText = ("Major update available")
                            ElseIf Int32.Parse(version.ToString.Split(".")(2)) > Int32.Parse(program_version_number.ToString.Split(".")(2)) Then
                                ' E.g. remote "1.6.4" against running "1.6.2" shows the orange
                                ' icon.
                                update_icon.Image = My.Resources.up_arrow_orange ' Update version (Small update)
                                update_icon.ToolTipText = ("Bug fix update available")
                            Else
                                ' Covers a remote version that ranks higher by versionToNum but
                                ' has no greater first three parts, such as one differing only in
                                ' a fourth part.
                                update_icon.Image = My.Resources.up_arrow_green ' Update version (Minor update)
                                update_icon.ToolTipText = ("Minor update available")
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                update_icon.Visible = False
            End Try
            'Update auto complete
            updateAutoComplete()
            ToolStripMenuOpenBrivivelDir.ToolTipText = My.Application.Info.DirectoryPath

            ' Compared as the string "True"; any other value leaves TopMost unchanged rather than
            ' clearing it.
            If My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("window")(0).Elements("on-top")(0) = "True" Then
                TopMost = True
            End If

            ' The folder is the ext element's text and the file name its filename attribute; e.g.
            ' folder C:\out with filename show gives C:\out\show.xml, and the next line gives
            ' C:\out\show.json.
            path_save_xml = My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("paths")(0).Elements("ext")(0).Value() + "\" + My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("paths")(0).Elements("ext")(0).@filename + ".xml"   'show path
            path_save_json = My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("paths")(0).Elements("ext")(0).Value() + "\" + My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("paths")(0).Elements("ext")(0).@filename + ".json"   'show path
            Return True
        Catch ex As Exception
            ' Shows the full exception text and reports failure to the caller.
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Moves filepath to the end of the recent list, trims the oldest entries down to the max
    ''' attribute and saves the config.
    ''' </summary>
    Public Function addHistory(filepath As String) As Boolean

        ' Matches any child of recent whose text equals the path exactly, so an earlier copy is
        ' dropped instead of kept twice.
        Dim query = From node In My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).Elements() Where node.Value = filepath Select node
        If query.Count > 0 Then
            For Each file In query
                file.Remove()
            Next
        End If
        ' Appending keeps the newest entry last, which defaultOpen relies on when it takes Last().
        My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).Add(New XElement("file", filepath))

        Dim query_count = From node In My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).Elements("file")
        ' E.g. max 5 with 7 entries: the loop runs for i = 0 to 1 and removes the first element
        ' twice, leaving the 5 newest.
        If query_count.Count > My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).@max Then
            For i = 0 To query_count.Count - Integer.Parse(My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).@max) - 1
                My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).Elements("file")(0).Remove()
            Next
        End If


        ' Saved at once so the history survives even if the program closes without another save.
        My.Settings.internal_settings.Save(path_config)
        Return True
    End Function

    ''' <summary>
    ''' Clearing path_open leaves the new layout with no file behind it, shown as "Untitled".
    ''' </summary>
    Public Function newFile()
        My.Settings.internal_xml = getSceneTemplate()
        path_open = ""
        loadSet(True)
        status_file.Text = "Untitled"
        Return True
    End Function

    ''' <summary>
    ''' Returns False without changing any state when the file is missing or updateFile rejects it.
    ''' </summary>
    Public Function openFile(filepath As String) As Boolean
        If System.IO.File.Exists(filepath) Then

            Dim file = XDocument.Load(filepath)
            Dim new_file = updateFile(file)
            ' updateFile returns either the document or a Boolean False, so the string form tells
            ' the two apart.
            If new_file.ToString <> "False" Then
                ' Splitting on both separators takes the name from paths written with either
                ' slash.
                Dim filepath1 = filepath.Split("\"c, "/"c)
                ' Keeps only the part after the last backslash or slash.
                filename = filepath1(filepath1.Count - 1)
                status_file.Text = filename
                path_open = filepath

                My.Settings.internal_xml = new_file
                loadSet(True)
                ' A max of 0 turns off recent-file tracking.
                If My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).@max > 0 Then
                    addHistory(filepath)
                End If

                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Checks old file to update the new Brivivel file version
    ''' </summary>
    Public Function updateFile(file As XDocument)

        'Check if valid file (norrolia-1.6.x)
        If file.Root.Name.ToString = "norrolia" Then
        ElseIf file.Root.Name.ToString = "brivivel" Then
            ' Only a "norrolia" root is accepted; a "brivivel" root or any other name is refused
            ' with a message.
            MsgBox("Sorry, old Brivivel files aren't compatible with the new version.")
            Return False
        Else
            MsgBox("Error: Invalid layout file")
            Return False
        End If
        ' An accepted document is handed back unchanged.
        Return file

    End Function
    Public Function updateConfig(file As XDocument)


        'Check if valid file (brivivel-settings-1.6.x)
        If file.Root.Name.ToString = "brivivel-settings" Then

            ' A missing version attribute gives Nothing, so the settings are replaced by the
            ' template.
            If file.Elements("brivivel-settings")(0).@version = Nothing Then
                MsgBox("Error: No version number found. Loading default settings.")
                file = getSettingsTemplate()
            Else
                ' IndexOf of 0 means the version starts with "1.5", e.g. "1.5.3".
                If file.Elements("brivivel-settings")(0).@version.IndexOf("1.5") = 0 Then
                    MsgBox("[1.5 -> 1.6] " + Environment.NewLine + "Old settings found. Loading default settings.")
                    file = getSettingsTemplate()
                End If

                ' A version starting with "1.6" that still holds a paths/xml element is treated as
                ' old dev settings and replaced.
                If file.Elements("brivivel-settings")(0).@version.IndexOf("1.6") = 0 And file.Elements("brivivel-settings")(0).Elements("paths")(0).Elements("xml").Count > 0 Then
                    MsgBox("[1.6-dev -> 1.6] " + Environment.NewLine + "Found old dev settings. Loading default settings.")
                    file = getSettingsTemplate()
                End If
            End If
        Else
            MsgBox("Error: Invalid config file")
        End If
        Return file

    End Function
    ''' <summary>
    ''' Mode 1 makes a new file, and mode 2 is rewritten to 1 before retrying. Any other mode opens
    ''' the newest recent file, falling back to mode 1 when the list is empty or the open fails.
    ''' Mode is set to 1 before each recursive call, so the recursion goes only one level deep, and
    ''' the change is not saved here.
    ''' </summary>
    Public Function defaultOpen(Optional e As Boolean = True) As Boolean
        version_number.Text = program_version
        Try
            If My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("load")(0).@mode = 1 Then
                newFile()
                status_message.Text = ""
                Return True
            ElseIf My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("load")(0).@mode = 2 Then
                My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("load")(0).SetAttributeValue("mode", 1)
                Return defaultOpen()
            ElseIf My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).Elements().Count > 0 Then
                ' Last() is the most recently opened file because addHistory appends.
                If openFile(My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("recent")(0).Elements().Last().Value) Then
                    Return True
                Else
                    My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("load")(0).SetAttributeValue("mode", 1)
                    Return defaultOpen()
                End If
            Else
                My.Settings.internal_settings.Elements("brivivel-settings")(0).Elements("load")(0).SetAttributeValue("mode", 1)
                Return defaultOpen()
            End If
        Catch ex As Exception
            ' Any exception, such as a missing load or recent element, ends in a new untitled
            ' layout and still reports success.
            newFile()
            status_message.Text = ""
            version_number.Text = program_version
            Return True
        End Try
    End Function
End Class
