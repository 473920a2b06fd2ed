''' <summary>
''' Collects a display name and a short key for a new custom field, suggests the key from the name
''' as the user types, and registers an accepted pair with the main window. On OK, the name and key
''' are checked against window_main's reserved and custom dictionaries. The pair is then added to
''' both custom dictionaries and to three selector lists, and appended to the "custom" element of
''' the stored settings XML. Closing the window by any path re-enables window_main.
''' </summary>
Public Class window_custom_field

    Public custom_field = -1

    ''' <summary>
    ''' Reset on each load; once set, typing in the name box no longer replaces the key.
    ''' </summary>
    Dim focused_key = False

    Private Sub window_custom_field_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        focused_key = False
    End Sub

    Private Sub window_custom_field_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub window_custom_field_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed
        window_main.Enabled = True
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        Dim skip = False
        ' Compared against the values of main_list, so a name matching any built-in entry is
        ' refused even if the key is free.
        For Each item In window_main.main_list
            If item.Value = custom_name.Text.Trim Then
                skip = True
            End If
        Next
        If skip Then
            MsgBox("'" + custom_name.Text.Trim + "' is a reserved name")
            Exit Sub
        End If

        If custom_name.Text.Trim <> "" And Not skip Then
            If custom_key.Text <> "" And custom_key.Text.Trim <> "" Then

                ' Progress marker: 0 rejected, 1 key passed every check, 2 name also accepted and
                ' both dictionaries updated.
                Dim validkey = 0

                If window_main.main_list.ContainsKey(custom_key.Text) Then
                    MsgBox("'" + custom_key.Text + "' is a reserved key")
                ElseIf Not System.Text.RegularExpressions.Regex.IsMatch(custom_key.Text, "^[A-Za-z0-9]{1,3}$") Then
                    MsgBox("'" + custom_key.Text + "' is an invalid key")
                Else
                    If Not window_main.custom_list.ContainsKey(custom_key.Text) Then
                        validkey = 1
                    Else
                        MsgBox("'" + custom_key.Text + "' is already in use")
                    End If
                End If

                If validkey = 1 Then
                    ' The name is checked before either Add, so custom_list (key to name) and
                    ' custom_list_r (name to key) are always filled as a pair.
                    If Not window_main.custom_list_r.ContainsKey(custom_name.Text) Then
                        window_main.custom_list_r.Add(custom_name.Text, custom_key.Text)
                        window_main.custom_list.Add(custom_key.Text, custom_name.Text)
                        validkey = 2
                    Else
                        MsgBox("'" + custom_name.Text + "' is already in use")
                    End If
                End If

                If validkey = 2 Then
                    window_main.overlay_field.Items.Add(custom_name.Text)
                    ' The new entry is the last item, so this selects it in the overlay list.
                    window_main.overlay_field.SelectedIndex = window_main.overlay_field.Items.Count - 1
                    window_main.field_misc_1_select.Items.Add(custom_name.Text)
                    window_main.field_misc_2_select.Items.Add(custom_name.Text)

                    Dim new_field As New XElement("field")
                    ' Adding empty text keeps the element from serializing as self-closing.
                    new_field.Add("")
                    My.Settings.internal_xml.Descendants("custom")(0).Add(new_field)
                    ' The key goes in the name attribute, where loadCustom reads it.
                    My.Settings.internal_xml.Descendants("custom")(0).Elements.Last.SetAttributeValue("name", custom_key.Text)
                    My.Settings.internal_xml.Descendants("custom")(0).Elements.Last.SetAttributeValue("long", custom_name.Text)

                    Me.Close()
                End If

            Else
                If custom_key.Text.Trim = "" Then
                    MsgBox("Please set a key")
                Else
                    MsgBox("Invalid key")
                End If
            End If
        Else
            If custom_name.Text.Trim = "" Then
                MsgBox("Please set a name")
            Else
                MsgBox("Invalid name")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a lower-case key suggestion. For example, "Score" (one word) gives "sc", and "Player
    ''' Name" takes the first letter of each word longer than two characters, giving "pn". "Team #2"
    ''' gives "t2" because a word that parses as a nonzero number after removing "#" is copied
    ''' whole.
    ''' </summary>
    Private Sub custom_name_TextChanged(sender As Object, e As EventArgs) Handles custom_name.TextChanged
        If Not focused_key Then
            Dim words As String() = custom_name.Text.Split(New Char() {" "c})
            Dim tempcheck As Integer
            Dim templength As Integer = custom_name.Text.Length
            Dim tempstring As String = ""
            Dim word_c = custom_name.Text.Split(" ").Count
            For Each i As String In words
                ' A failed parse sets tempcheck to 0, so each word is judged on its own rather
                ' than by the previous word.
                Integer.TryParse((i.Replace("#", "")), tempcheck)
                If word_c = 1 Then
                    If templength = 0 Then
                        tempstring = ""
                    ElseIf templength = 1 Then
                        tempstring += i.Substring(0, 1)
                    Else
                        tempstring += i.Substring(0, 2)
                    End If
                ElseIf tempcheck = 0 Then
                    If i.Length > 2 Then
                        If System.Text.RegularExpressions.Regex.Replace(i, "[^a-zA-Z0-9]", "").Length > 0 Then
                            tempstring += System.Text.RegularExpressions.Regex.Replace(i, "[^a-zA-Z0-9]", "").Substring(0, 1)
                        End If
                    End If
                Else
                    tempstring += i.Replace("#", "")
                End If
            Next
            custom_key.Text = System.Text.RegularExpressions.Regex.Replace(tempstring, "[^a-zA-Z0-9]", "").ToLower
        End If
    End Sub

    ''' <summary>
    ''' Once the key box has been entered, name edits stop overwriting the key.
    ''' </summary>
    Private Sub custom_key_GotFocus(sender As Object, e As EventArgs) Handles custom_key.GotFocus
        focused_key = True
    End Sub

End Class
