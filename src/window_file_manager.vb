' A Windows form that manages scene files kept in a save folder whose path is stored in the
' application's XML settings. scanFiles fills the file list with files that start with "CWS" plus
' scene names from the settings XML. Choosing an entry runs checkFile, which hashes the file with
' MD5 and looks the hash up in md5_list to show a version and tick feature boxes. loadTransitions
' reads brivivel.as from the same folder and lists the case labels found between search markers.
' md5_list is filled in the Load handler, so checkFile can only recognise a version after Load has
' run.
Imports System.Security.Cryptography

Public Class window_file_manager
    ''' <summary>
    ''' Maps lowercase hex MD5 digests to version strings; checkFile looks keys up here, and a
    ''' missing key throws an exception that checkFile catches.
    ''' </summary>
    Public md5_list = New Dictionary(Of String, String)

    Public Function loadTransitions()
        Dim this_line As String = ""
        Dim this_id As Integer = 0
        Dim in_search As Integer = 0
        Dim brivivel_reader As New IO.StreamReader(My.Settings.internal_xml.<norrolia>(0).<settings>(0).<save>(0).<local>(0).Value & "\brivivel.as")
        ' Peek returns -1 at the end of the stream, which ends the loop.
        Do Until brivivel_reader.Peek = -1 Or this_id <> 0
            this_line = brivivel_reader.ReadLine()
            ' Only lines between the start and end markers are examined; a line holding both
            ' markers leaves in_search at 0, because the end test runs second.
            If this_line.IndexOf("[Brivivel:Search:Start]") > -1 Then in_search = 1
            If this_line.IndexOf("[Brivivel:Search:End]") > -1 Then in_search = 0
            If this_line.IndexOf("case '") > -1 And in_search = 1 Then
                'get each case transitions
                If this_line.IndexOf("' :") > -1 Or this_line.IndexOf("':") > -1 Or this_line.IndexOf(""" :") > -1 Or this_line.IndexOf(""":") > -1 Then
                    ' 6 is the length of "case '"; for "case 'fade' : x", from lands on the "f"
                    ' and effect_name becomes "fade".
                    Dim from As Integer = this_line.IndexOf("case '") + 6
                    Dim i As Integer = this_line.IndexOf("' :", from)
                    ' Falls back to the form with no space before the colon.
                    If i = -1 Then
                        i = this_line.IndexOf("':", from)
                    End If
                    Dim effect_name = this_line.Substring(from, i - from)
                    ' 10 is the length of "[Brivivel:".
                    Dim from_effect As Integer = this_line.IndexOf("[Brivivel:") + 10
                    Dim i_effect As Integer = this_line.IndexOf("]", from_effect)
                    Dim effect As String
                    ' When the marker is missing, IndexOf gives -1, so from_effect is 9; the test
                    ' for more than 9 detects that case.
                    If from_effect > 9 And i_effect > -1 Then
                        effect = this_line.Substring(from_effect, i_effect - from_effect)
                    Else
                        effect = effect_name
                    End If
                    ' Adds the quoted case label to the list.
                    manage_transition_list.Items.Add(effect_name)
                End If
            End If
        Loop
        brivivel_reader.Close()
        Return True
    End Function

    Public Function updateManage()
        ' When brivivel.as is absent, the transitions list is left as it was.
        If IO.File.Exists(My.Settings.internal_xml.<norrolia>(0).<settings>(0).<save>(0).<local>(0).Value & "\brivivel.as") = True Then
            Me.loadTransitions()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Chooses the algorithm by a case-insensitive name. An unknown name shows an error and returns
    ''' False instead of a string. The digest is hex text from PrintByteArray: MD5's 16 bytes give
    ''' 32 characters, SHA1's 20 give 40, and SHA256's 32 give 64.
    ''' </summary>
    Public Function hash_generator(ByVal hash_type As String, ByVal file_name As String)
        Dim hash_file As [Byte]()
        Dim hasher
        'hash generator
        If hash_type.ToLower() = "md5" Then
            hasher = MD5.Create()
        Else
            If hash_type.ToLower() = "sha1" Then
                hasher = SHA1.Create()
            Else
                If hash_type.ToLower() = "sha256" Then
                    hasher = SHA256.Create()
                Else
                    MsgBox("Unknown type of hash : " & hash_type, MsgBoxStyle.Critical)
                    Return False
                End If
            End If
        End If
        Dim s As IO.FileStream = IO.File.OpenRead(file_name)
        s.Position = 0
        hash_file = hasher.ComputeHash(s)
        Dim file_hash = PrintByteArray(hash_file)
        s.Close()
        Return file_hash
    End Function

    ''' <summary>
    ''' Each byte becomes two uppercase hex digits, for example 10 gives "0A". Lowering the whole
    ''' string to "0a" makes it match the lowercase keys in md5_list.
    ''' </summary>
    Function PrintByteArray(ByVal array() As Byte)
        Dim i As Integer
        Dim strHexString As String = ""
        For i = 0 To array.Length - 1
            strHexString += array(i).ToString("X2")
        Next
        Return strHexString.ToLower
    End Function

    Public Function md5_hash(ByVal file_name As String)
        Return hash_generator("md5", file_name)
    End Function

    Public Function checkFile()
        ' The path joins the saved folder with the selected list entry.
        Dim file_name = My.Settings.internal_xml.<norrolia>(0).<settings>(0).<save>(0).<local>(0).Value & "\" & manage_files.SelectedItem
        ' Clears every check first, so features from the previously selected file do not
        ' remain, whether or not this one exists.
        For i = 0 To manage_feature_list.Items.Count - 1
            manage_feature_list.SetItemChecked(i, False)
        Next
        If IO.File.Exists(file_name) = True Then
            Dim valid_file As Boolean = False
            Dim version As String = ""

            Try
                ' An unknown digest throws on the dictionary lookup. The empty Catch swallows it,
                ' so valid_file stays False and version stays empty.
                version = md5_list(md5_hash(My.Settings.internal_xml.<norrolia>(0).<settings>(0).<save>(0).<local>(0).Value & "\" & manage_files.SelectedItem)).ToString
                valid_file = True
                ' The feature list must hold at least seven items for indices 4 to 6 to be set.
                Select Case version
                    Case "1.2.0"
                        manage_feature_list.SetItemChecked(4, True)
                        manage_feature_list.SetItemChecked(5, True)
                        manage_feature_list.SetItemChecked(6, True)
                    Case "1.2.2"
                        manage_feature_list.SetItemChecked(2, True)
                        manage_feature_list.SetItemChecked(3, True)
                        manage_feature_list.SetItemChecked(4, True)
                        manage_feature_list.SetItemChecked(6, True)
                End Select
            Catch
            End Try
            If valid_file = True Then
                manage_file_result.ForeColor = Drawing.Color.Green
                manage_file_result.Text = "Compatible"
                manage_file_version.Text = "Version " & version
            Else
                manage_file_result.ForeColor = Drawing.Color.Orange
                manage_file_result.Text = "File Found"
                manage_file_version.Text = "Unknown Version"
            End If
        Else
            manage_file_result.ForeColor = Drawing.Color.Red
            manage_file_result.Text = "Not Found"
            manage_file_version.Text = "Unknown Version"
        End If
        Return True
    End Function

    Public Function scanFiles()
        manage_files.Items.Clear()
        ' The setting has no default, so the list is made anew rather than cleared.
        My.Settings.file_list = New ArrayList()
        ' Files are read from the folder typed in the text box, while checkFile and
        ' loadTransitions read the folder saved in settings.
        Dim file_location As String = manage_default_location.Text
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(file_location)
            ' The first line is read as text, and only its first three characters are compared.
            Dim file_header As New IO.StreamReader(foundFile)
            ' "CWS" is the signature of a compressed SWF file. Files with any other first three
            ' characters, or an empty file, are skipped.
            Dim signature = Strings.Left(file_header.ReadLine(), 3)
            file_header.Close()
            If signature = "CWS" Then
                ' Keeps only the part after the last folder separator ("\" on Windows).
                Dim new_file As String = foundFile.Substring(foundFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1, foundFile.Length - foundFile.LastIndexOf(IO.Path.DirectorySeparatorChar) - 1)
                My.Settings.file_list.Add(new_file)
            End If
        Next

        ' second scan
        Dim el = My.Settings.internal_xml.<norrolia>

        Dim scene_list = From scene In el.Descendants("scenes").<scene> Select scene
        For Each res In scene_list
            ' Scenes named "_global" or "_none" are excluded, and a name already found on disk is
            ' not added again, so it appears once.
            If res.@name <> "_global" And res.@name <> "_none" Then
                If Not My.Settings.file_list.Contains(res.@name) Then
                    My.Settings.file_list.Add(res.@name)
                End If
            End If
        Next
        ' Sorted with the ArrayList default comparer before the list box is refilled.
        My.Settings.file_list.Sort()
        For Each Scene In My.Settings.file_list
            manage_files.Items.Add(Scene)
        Next

        If manage_files.Items.Count > 0 Then
            ' Selecting index 0 raises SelectedIndexChanged, which runs checkFile for the first
            ' entry.
            manage_files.SelectedIndex = 0
        End If

        Return True
    End Function

    Private Sub window_file_manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ajoute le contenu de la liste
        Dim files = From el In My.Settings.internal_xml.<norrolia>(0).<brivivel>(0).Elements() Select el
        For Each res In files
            manage_files.Items.Add(res.@name)
        Next
        ' hash references
        md5_list.add("46bf61c76b23b458b217c0cc41899729", "1.2.0")
        md5_list.add("2467686c55456477c64238ee65b7bbd1", "1.2.2")
        ' Shows the saved folder path so it can be scanned or changed.
        manage_default_location.Text = My.Settings.internal_xml.<norrolia>.<settings>.<save>.<local>.Value

    End Sub

    Private Sub manage_browse_folder_Click(sender As Object, e As EventArgs) Handles manage_browse_folder.Click
        If folder_search.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Keeps the text before the last backslash, so picking "C:\game\a.swf" yields the
            ' folder "C:\game".
            Dim file_path As String = folder_search.FileName.Substring(0, folder_search.FileName.LastIndexOf("\"))
            manage_default_location.Text = file_path
            ' The path is saved before the three calls below, because updateManage and checkFile
            ' build their paths from this setting.
            My.Settings.internal_xml.<norrolia>(0).<settings>(0).<save>(0).<local>(0).SetValue(file_path)
            Me.scanFiles()
            Me.updateManage()
            Me.checkFile()
        End If
    End Sub

    Private Sub manage_files_SelectedIndexChanged(sender As Object, e As EventArgs) Handles manage_files.SelectedIndexChanged
        Me.checkFile()
    End Sub

    Private Sub manage_add_file_Click(sender As Object, e As EventArgs) Handles manage_add_file.Click
        ' checks for bad name
        If ((manage_file_name.Text.IndexOf("[") > -1 Or manage_file_name.Text.IndexOf("]") > -1 Or manage_file_name.Text.IndexOf("] <- [") > -1) Or manage_file_name.Text.Trim() = "") Then
            MsgBox("Invalid filename")
            Exit Sub
        End If
        ' search existing file
        Dim query = From el In My.Settings.internal_xml.<norrolia>(0).<brivivel>(0).Elements() Where el.@name = manage_file_name.Text Select el
        If query.Count > 0 Then
            MsgBox("File already exists")
            Exit Sub
        End If
        ' add file
        Dim add_brivivel_file = New XElement("scene")
        add_brivivel_file.Add(New XAttribute("name", ""))
        add_brivivel_file.Add(New XAttribute("inherit", "_none"))
        With add_brivivel_file
            .@name = manage_file_name.Text
        End With
        manage_files.Items.Add(manage_file_name.Text)
        ' Appends the scene to the first brivivel element, after the list box has already shown it.
        My.Settings.internal_xml.<norrolia>.<brivivel>.FirstOrDefault().Add(add_brivivel_file)
    End Sub
End Class
