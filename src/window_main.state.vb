' Holds the main form's shared state: file paths built from the application folder, version
' strings, lookup dictionaries, autocomplete lists and flags for loading, saving, image dragging
' and window sizing. cleanVal turns a display field name into its short key, and falls back to
' custom_list_r using the item selected in overlay_field. RequestText sends a blocking HTTP
' request through a late-bound COM object and returns the response text. getDefaultImages reads an
' XML document embedded in the assembly.
Imports System.Threading
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.InteropServices

Partial Public Class window_main
    Inherits System.Windows.Forms.Form

    Public filename As String = ""
    ''' <summary>
    ''' Takes the drive letter and colon, so a folder such as "C:\Apps\Tool" gives "C:".
    ''' </summary>
    Public path_drive As String = My.Application.Info.DirectoryPath.Substring(0, 2)
    Public path_open As String = ""
    ''' <summary>
    ''' The trailing backslash lets the paths below append file names directly, so path_config
    ''' becomes "C:\Apps\Tool\apconfig.xml".
    ''' </summary>
    Public path_app As String = My.Application.Info.DirectoryPath & "\"
    Public path_config As String = path_app & "apconfig.xml"
    Public path_imgconf As String = path_app & "apimages.xml"
    Public path_images As String = path_app & "html5\images"
    Public path_save_xml As String = path_app & "brivivel-output.xml"
    Public path_save_json As String = path_app & "brivivel-output.xml"
    Public path_obs As String = path_app & "obs"
    Public program_version = "v" + Assembly.GetExecutingAssembly().GetName().Version().ToString()
    Public program_version_number = Assembly.GetExecutingAssembly().GetName().Version().ToString()
    Public master_control As Boolean = False
    Public custom_list = New Dictionary(Of String, String)
    Public custom_list_r = New Dictionary(Of String, String)
    Public auto_rounds = New AutoCompleteStringCollection()
    Public auto_players = New AutoCompleteStringCollection()
    Dim found_m1 = False
    Dim found_m2 = False
    Dim valid_custom_1 = False
    Dim valid_custom_2 = False
    Dim loaded_custom = False
    Dim exiting As Boolean = False
    Dim score_field As Integer = 0
    Dim loaded_once = False
    Dim loaded = False
    Dim player_selection = -1
    Dim character_p1 = "none"
    Dim character_p2 = "none"
    Dim saving = False
    Dim image_drag = 0
    Dim image_right_select = 0
    Dim image_last_clicked = 0
    Dim image_drag_x = 0
    Dim image_drag_y = 0
    Dim image_drag_mx = 0
    Dim image_drag_my = 0
    Dim image_controls = False
    Public music_title = ""
    Dim window_width_compact = 299
    Dim window_width_expanded = 515
    Dim window_height_compact = 325
    Dim window_height_expanded = 325
    Dim key_ctrl = False
    Dim stop_close = False
    Public main_list = New Dictionary(Of String, String)
    Private transition_list = New Dictionary(Of String, String)
    Private transition_list_r = New Dictionary(Of String, String)
    Dim first_load = True

    Public Sub New()
        InitializeComponent()
    End Sub

    ' Main windows form 
    Public Function cleanVal(val As String) As String
        ' Matching is exact and case-sensitive under the default binary comparison, so "player 1"
        ' does not match and falls to Case Else.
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
            Case "Player 1"
                val = "p1"
            Case "Player 1 Score"
                val = "s1"
            Case "Player 2"
                val = "p2"
            Case "Player 2 Score"
                val = "s2"
            Case "Announcement"
                val = "an"
            Case "Ticker"
                val = "tk"
            Case "Music"
                val = "mu"
            Case "Camera 1"
                val = "cam1"
            Case "Camera 2"
                val = "cam2"
            Case "Commentator 1"
                val = "co1"
            Case "Commentator 2"
                val = "co2"
            Case "Twitter 1"
                val = "tw1"
            Case "Twitter 2"
                val = "tw2"
            Case Else
                ' The fallback compares keys with overlay_field's selected item, not with val.
                ' Dictionary keys are unique, so at most one entry matches. With no match, val
                ' comes back unchanged.
                For Each at In custom_list_r
                    If at.Key = overlay_field.SelectedItem Then
                        val = at.Value
                    End If
                Next
        End Select
        Return val
    End Function

    Dim _list As New List(Of Control)
    Dim erase_count = 0
    ' Ajax call
    Private Function RequestText(ByVal sURL As Object, Optional ByVal sMethod As Object = "POST")
        Dim objRequest As Object
        ' Late-bound COM creation, so members such as Open and send are resolved only at run time.
        objRequest = CreateObject("microsoft.XMLHTTP")

        ' Upper-cases the verb, so "get" is sent as "GET".
        sMethod = UCase(sMethod)
        ' False makes the request synchronous, so send blocks and responseText is complete when it
        ' is read.
        objRequest.Open(sMethod, sURL, False)
        objRequest.send(Nothing)
        RequestText = objRequest.responseText
        objRequest = Nothing
    End Function

    Public Function getDefaultImages() As XDocument

        Dim a As Assembly = Assembly.GetExecutingAssembly()
        ' If no resource has this exact name, GetManifestResourceStream returns Nothing and the
        ' StreamReader constructor throws.
        Using stream As New IO.StreamReader(a.GetManifestResourceStream("NorroLia.default_images.xml"))
            ' Returning inside Using still disposes the reader, but only after Load has read the
            ' whole document.
            Return XDocument.Load(stream)
        End Using
    End Function

End Class
