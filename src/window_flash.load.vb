' Fills the flash window's scene, field and font lists from the XML held in
' My.Settings.internal_xml when the form loads. Scene and field selections are restored from the
' last saved names in settings, falling back to the first entry. Field items come from the XML's
' custom labels first, then from the keys of window_main.custom_list_r. cleanVal turns a field
' display name into its short code, using that same custom_list_r for anything outside the fixed
' names. Closing the form re-enables window_main.
Partial Public Class window_flash
    Inherits System.Windows.Forms.Form

    Function addCustomtoFields()
        Dim query = From s In My.Settings.internal_xml.Elements("text") Select s
        If query.Count > 0 Then
            ' Only checks that a top-level "text" element exists. The first "text" descendant must
            ' also hold a "custom" element, or ElementAt(0) throws.
            Dim query2 = From t In My.Settings.internal_xml.Descendants("text").ElementAt(0).Elements("custom").ElementAt(0).Elements() Select t
            If query2.Count > 0 Then
                For Each v As XElement In query2
                    flash_field.Items.Add(v.@label)
                Next
            End If
        End If
        Return True
    End Function

    Function addFonts()
        ' ElementAtOrDefault gives Nothing when "settings" or "fonts" is absent, and the chained
        ' Elements call then throws, so both elements are required.
        Dim query = From s In My.Settings.internal_xml.Descendants("settings").ElementAtOrDefault(0).Elements("fonts").ElementAtOrDefault(0).Elements("font") Select s
        For Each v As XElement In query
            flash_font.Items.Add(v.Value)
        Next
        Return True
    End Function

    Private Sub window_flash_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim found As Boolean = False
        Dim found2 As Boolean = False
        ' The first "norrolia" element must exist, or ElementAt(0) throws.
        Dim _parent As XElement = My.Settings.internal_xml.Elements("norrolia").ElementAt(0)
        ' Every scene under the root is listed except the one named "_global".
        Dim query = From s In _parent.Descendants("scene") Select s
        For Each scene As XElement In query
            If Not scene.@name = "_global" Then
                flash_scene.Items.Add(scene.@name)
            End If
        Next
        ' Custom labels are added here, before the custom_list_r keys below, so they come first in
        ' flash_field.
        loadTransitions()
        addCustomtoFields()
        addFonts()
        ' The first item matching the saved name wins, so duplicate names select the earliest.
        ' With items "Intro" and "Main" and a saved "Main", the index is 1. A saved name that is
        ' no longer present falls through to index 0.
        For i = 0 To flash_scene.Items.Count - 1
            If found = False Then
                If flash_scene.Items(i).ToString = My.Settings.flash_scene_last Then
                    flash_scene.SelectedIndex = i
                    found = True
                End If
            End If
        Next
        If found = False Then
            ' Index 0 needs at least one listed scene; setting it on an empty list throws.
            flash_scene.SelectedIndex = 0
        End If
        For Each custom_field As KeyValuePair(Of String, String) In window_main.custom_list_r
            flash_field.Items.Add(custom_field.Key)
        Next
        ' Same first-match rule as for scenes. It runs after both sources of field names have been
        ' added.
        For x = 0 To flash_field.Items.Count - 1
            If found2 = False Then
                If flash_field.Items(x).ToString = My.Settings.flash_field_last Then
                    flash_field.SelectedIndex = x
                    found2 = True
                End If
            End If
        Next

        If found2 = False Then
            flash_field.SelectedIndex = 0
        End If
        loadXMLWindow()
        flash_tabs.SelectedIndex = My.Settings.flash_tab_last
        ' Cleared only after every list, selection and tab has been set.
        first_load = False
    End Sub

    Private Sub window_flash_FormClosed(sender As Object, e As System.EventArgs) Handles Me.FormClosed
        window_main.Enabled = True
    End Sub

    Private Sub window_flash_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Maps a field's display name to its two-letter code. "Commentator" and "Commentators" both
    ''' give "co". Any other name is looked up as a custom field name in window_main.custom_list_r.
    ''' If no key matches, the input comes back unchanged.
    ''' </summary>
    Public Function cleanVal(val As String) As String
        Select Case val
            Case "Tournament"
                val = "to"
            Case "Location"
                val = "lo"
            Case "Date"
                val = "da"
            Case "Event"
                val = "ev"
            Case "Match"
                val = "ma"
            Case "Commentator"
                val = "co"
            Case "Commentators"
                val = "co"
            Case "Player 1"
                val = "p1"
            Case "Player 1 Score"
                val = "s1"
            Case "Player 2"
                val = "p2"
            Case "Player 2 Score"
                val = "s2"
            Case "Player 3"
                val = "p3"
            Case "Player 3 Score"
                val = "s3"
            Case "Player 4"
                val = "p4"
            Case "Player 4 Score"
                val = "s4"
            Case "Camera 1"
                val = "c1"
            Case "Camera 2"
                val = "c2"
            Case "Camera 3"
                val = "c3"
            Case "Camera 4"
                val = "c4"
            Case "Camera 5"
                val = "c5"
            Case "Camera 6"
                val = "c6"
            Case "Camera 7"
                val = "c7"
            Case "Camera 8"
                val = "c8"
            Case "Announcement"
                val = "an"
            Case "Ticker"
                val = "tk"
            Case "Text 1"
                val = "t1"
            Case "Text 2"
                val = "t2"
            Case "Text 3"
                val = "t3"
            Case "Text 4"
                val = "t4"
            Case "Text 5"
                val = "t5"
            Case "Text 6"
                val = "t6"
            Case "Text 7"
                val = "t7"
            Case "Text 8"
                val = "t8"
            Case Else
                ' The loop does not stop at a match, and later keys are compared against the
                ' already replaced value. With pairs ("A","B") then ("B","c"), "A" ends as "c".
                For Each custom_field In window_main.custom_list_r
                    If custom_field.Key = val Then
                        val = custom_field.Value
                    End If
                Next
        End Select
        Return val
    End Function


End Class
