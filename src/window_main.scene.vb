' Builds and reads the XML that describes a scene and its image catalogue. getSceneTemplate
' creates a blank scene document with a random eight-character id. loadImages loads the image
' catalogue into My.Settings.internal_images, first writing a default catalogue to path_imgconf if
' that file is missing, and fills both players' category lists. getImage then looks up a player's
' selected category and image in that catalogue. loadSet runs fillFields, loadCustom and
' addCustomFields in that order and then sets loaded_once, and versionToNum turns a dotted version
' into an integer.
Partial Public Class window_main
    Inherits Form

    ''' <summary>
    ''' The template lists 15 fields under main and 2 under custom, and output holds one empty
    ''' element for each of these 17 names. Only p1 and p2 carry a color attribute, s1 and s2 start
    ''' with the value "0", and "to" is the only field without savetofile. The custom element's sel1
    ''' and sel2 attributes name txt1 and txt2, and each player starts in category _None.
    ''' </summary>
    Public Function getSceneTemplate() As XDocument

        Dim xmlnewdoc As New XDocument( _
            New XDeclaration("1.0", "utf-8", Nothing), _
            New XElement("norrolia", _
                New XElement("id", ""), _
                New XElement("fields", _
                    New XElement("main", _
                        New XElement("field", New XAttribute("name", "to"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "ev"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "ma"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "an"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "mu"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "p1"), New XAttribute("player", "1"), New XAttribute("color", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "p2"), New XAttribute("player", "2"), New XAttribute("color", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "s1"), New XAttribute("player", "0"), "0"), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "s2"), New XAttribute("player", "0"), "0"), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "cam1"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "cam2"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "co1"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "co2"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "tw1"), New XAttribute("player", "0")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "tw2"), New XAttribute("player", "0")) _
                    ), _
                    New XElement("custom", New XAttribute("sel1", "txt1"), New XAttribute("sel2", "txt2"), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "txt1"), New XAttribute("long", "Text #1")), _
                        New XElement("field", New XAttribute("savetofile", "true"), New XAttribute("name", "txt2"), New XAttribute("long", "Text #2")) _
                    ) _
                ), _
                New XElement("characters", _
                    New XElement("player-1", _
                        New XElement("category", "_None"), _
                        New XElement("selection"), _
                        New XElement("output") _
                    ), _
                    New XElement("player-2", _
                        New XElement("category", "_None"), _
                        New XElement("selection"), _
                        New XElement("output") _
                    ) _
                ), _
                New XElement("output", _
                    New XElement("to"), _
                    New XElement("ev"), _
                    New XElement("ma"), _
                    New XElement("an"), _
                    New XElement("mu"), _
                    New XElement("p1"), _
                    New XElement("p2"), _
                    New XElement("s1"), _
                    New XElement("s2"), _
                    New XElement("cam1"), _
                    New XElement("cam2"), _
                    New XElement("co1"), _
                    New XElement("co2"), _
                    New XElement("tw1"), _
                    New XElement("tw2"), _
                    New XElement("txt1"), _
                    New XElement("txt2") _
                ), _
                New XElement("scenes", New XElement("scene", New XAttribute("name", "_global"))), _
                New XElement("settings", New XElement("fonts", New XElement("font", "Arial"))) _
            ) _
        )
        ' The id alphabet has 36 characters, uppercase letters followed by digits.
        Dim id_characters As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
        Dim rand As New Random
        Dim builder As New System.Text.StringBuilder
        Dim ref As Integer
        For i As Integer = 1 To 8 Step 1
            ' Random.Next excludes its upper bound, so ref runs from 0 to 35; for example, 0 gives
            ' "A" and 26 gives "0". Eight picks allow 36^8 possible ids.
            ref = rand.Next(0, id_characters.Length)
            builder.Append(id_characters.Substring(ref, 1))
        Next
        ' This writes into the empty id element built above, which must exist for ElementAt(0) to
        ' succeed.
        xmlnewdoc.Descendants("norrolia").Elements("id").ElementAt(0).Value = builder.ToString

        Return xmlnewdoc

    End Function
    Function addFonts()

        Dim InstalledFontCollection As New System.Drawing.Text.InstalledFontCollection
        Dim FontFamily As System.Drawing.FontFamily
        For Each FontFamily In InstalledFontCollection.Families()

        Next

        Return True

    End Function
    Function loadImages()
        ' Both lists are cleared first, so calling this again replaces the categories instead of
        ' appending duplicates.
        image_category_p1.Items.Clear()
        image_category_p2.Items.Clear()
        If System.IO.File.Exists(path_imgconf) = True Then
            My.Settings.internal_images = System.Xml.Linq.XDocument.Load(path_imgconf)
        Else
            ' The default catalogue is saved, so later calls load it from path_imgconf instead of
            ' rebuilding it.
            My.Settings.internal_images = getDefaultImages()
            My.Settings.internal_images.Save(path_imgconf)
        End If

        ' The catalogue root must be named brivivel-images; otherwise ElementAt(0) throws. Each child
        ' is one category, named by its name attribute.
        Dim alist = From item In My.Settings.internal_images.Elements("brivivel-images").ElementAt(0).Elements

        For Each c As XElement In alist

            ' Each category name goes into both lists in the same order, so an index means the
            ' same category for either player.
            image_category_p1.Items.Add(c.@name)
            image_category_p2.Items.Add(c.@name)

        Next
        ' Setting index 0 needs at least one category; an empty catalogue makes this assignment
        ' throw.
        image_category_p1.SelectedIndex = 0
        image_category_p2.SelectedIndex = 0

        Return True

    End Function
    Function getImage(ByVal player As Integer) As XElement

        ' This placeholder is returned whenever no catalogue image matches the current selection.
        Dim xnewimage As New XElement("image", _
            New XAttribute("name", "_None"), _
            New XElement("x", "0"), _
            New XElement("y", "0"), _
            New XElement("w", "0"), _
            New XElement("h", "0"), _
            New XElement("scale", "1"), _
            New XElement("reverse", "false"), _
            New XElement("path", "character_portraits\none.png") _
        )
        Dim imagecategory As String
        Dim imagecategoryidx As Integer
        Dim image As String
        Dim imageidx As Integer
        Select Case player

            Case 1
                imagecategory = image_category_p1.SelectedItem
                imagecategoryidx = image_category_p1.SelectedIndex
                image = image_p1.SelectedItem
                imageidx = image_p1.SelectedIndex

            Case 2
                imagecategory = image_category_p2.SelectedItem
                imagecategoryidx = image_category_p2.SelectedIndex
                image = image_p2.SelectedItem
                imageidx = image_p2.SelectedIndex

            ' Any player other than 1 or 2 gets index 0, which leads to the placeholder.
            Case Else
                imagecategory = ""
                imagecategoryidx = 0
                image = ""
                imageidx = 0

        End Select
        ' Only categories after the first are searched. Choosing the first category, or passing an
        ' unknown player, returns the placeholder.
        If imagecategoryidx > 0 Then

            Dim afound = From item In My.Settings.internal_images.Elements("brivivel-images").ElementAt(0).Elements _
                Where item.@name = imagecategory _
                Select item

            If afound.Count > 0 Then

                ' This searches the images of every category with the matching name. When several
                ' images share the selected name, the loop leaves the last one in xnewimage.
                Dim cfound = From child In afound.Elements _
                    Where child.@name = image _
                    Select child

                If cfound.Count > 0 Then
                    For Each d As XElement In cfound

                        xnewimage = d

                    Next

                End If

            End If

        End If

        Return xnewimage

    End Function
    ''' <summary>
    ''' The three calls run in this order, and loaded_once is set only after all of them return. The
    ''' method always returns True.
    ''' </summary>
    Public Function loadSet(Optional ByVal saved As Boolean = True) As Boolean

        fillFields()
        loadCustom()
        addCustomFields()
        loaded_once = True

        Return True

    End Function
    Function versionToNum(ByVal num) As Integer
        ' Each dot becomes "00" before parsing; for example, "1.2.3" becomes "1002003". Text that
        ' does not parse, or that overflows Integer, leaves pInt at 0. Results compare in version
        ' order only among versions with the same number of parts: "1.10" gives 10010 and "1.9"
        ' gives 1009, but "2.0" gives 2000, which is less than "1.10.0" at 1001000.
        Dim sInt As String = num.ToString.Replace(".", "00")
        Dim pInt As Integer
        Integer.TryParse(sInt, pInt)
        Return pInt
    End Function

End Class
