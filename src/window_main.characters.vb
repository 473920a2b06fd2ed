' Keeps each player's character entry in the settings XML in step with the character lists and
' shows the chosen image on screen. When a category and image are picked, the category, selection
' and output nodes are rewritten, the image element from getImage is added, a Base64 copy of the
' PNG file is attached, and a picture box is sized and placed from that element's scale, x and y.
' Picking "_None" instead hides the picture box and swaps the whole player node for a fixed
' placeholder that points at none.png. Player 1 is handled completely before player 2.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Xml.Linq

Partial Public Class window_main
    Inherits System.Windows.Forms.Form

#Region "Functions"
    ''' <summary>
    ''' Has no As clause, so it returns Object; True comes back only when no uncaught exception
    ''' leaves the display branches.
    ''' </summary>
    Public Function updateCharacterDisplay()

        'عدم انتخاب هیچ تصویری
        Dim character_none_p1 = _
        <player-1>
            <category>_None</category>
            <selection>_None</selection>
            <output>
                <image name="_None">
                    <x>0</x>
                    <y>0</y>
                    <w>5</w>
                    <h>5</h>
                    <scale>1</scale>
                    <reverse>false</reverse>
                    <path>none.png</path>
                </image>
            </output>
        </player-1>
        ' Same as the player-1 placeholder except for the root name, which must stay player-2 so
        ' later lookups by that name still find the replaced node.
        Dim character_none_p2 = _
        <player-2>
            <category>_None</category>
            <selection>_None</selection>
            <output>
                <image name="_None">
                    <x>0</x>
                    <y>0</y>
                    <w>5</w>
                    <h>5</h>
                    <scale>1</scale>
                    <reverse>false</reverse>
                    <path>none.png</path>
                </image>
            </output>
        </player-2>

        'بخش نمایشی کاراکتر 1
        If image_p1.Enabled = True And image_category_p1.SelectedIndex > 0 Then
            ' Index 0 of the category list never enters this branch, so only a real category
            ' rewrites the stored entry.
            show_image_p1.Visible = True
            'ساخت سلکشن کتگوری
            My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<category>(0).Value = image_category_p1.SelectedItem
            'پاک کردن سلکشن و آوت پوت قبلی
            My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<selection>(0).RemoveNodes()
            ' Emptying output first makes the getImage result the only child, so the <image>(0)
            ' lookups below read the new image.
            My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<output>(0).RemoveNodes()
            'آپدیت سلکشن و آوت پوت
            If image_p1.SelectedIndex > 0 Then
                ' With category set but image index 0, selection and output are left empty.
                My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<selection>(0).Value = image_p1.SelectedItem
                My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<output>(0).Add(getImage(1))
                ' Backslashes become the platform separator, so a stored "chars\a.png" resolves to
                ' path_images/chars/a.png on Unix.
                Dim ppath As String = (path_images & "\" & My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<output>(0).<image>(0).<path>(0).Value).Replace("\"c, IO.Path.DirectorySeparatorChar)
                tip_instant.SetToolTip(panel_color_p1, ppath)
                ' Disposing the image lets go of the file once its Base64 text is made.
                Using base64_image = System.Drawing.Image.FromFile(ppath)
                    ' The Base64 element goes inside the stored image element, next to its path.
                    My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<output>(0).<image>(0).Add(New XElement("base64", ImageToBase64(base64_image, Imaging.ImageFormat.Png)))
                End Using
                ' getImage(1) is called again here to read scale and position for display instead
                ' of reading the copy already stored.
                Dim ppb As XElement = getImage(1)
                'تعیین تصویر
                Dim image_ As Image = Image.FromFile(ppath)
                'تغییر تصویر فعلی به تصویر جدید
                show_image_p1.Image = image_
                'تغییر اندازه تصویر فعلی باندازه تصویر جدید
                show_image_p1.Width = image_.Width * ppb.<scale>(0).Value
                ' Size is the file's pixel size times scale: a 200x300 image with scale 1.5 gives
                ' a 300x450 box. The next line shifts stored x and y by 55 and 620, so x=100,
                ' y=700 places it at (45, 80).
                show_image_p1.Height = image_.Height * ppb.<scale>(0).Value
                'تغییر موقعیت تصویر فعلی به موقعیت تصویر جدید
                show_image_p1.Location = New Point(ppb.<x>(0).Value - 55, ppb.<y>(0).Value - 620)
            End If
        End If

        'تصویر ست نشده
        If image_p1.SelectedItem = "_None" Then
            ' Runs after the display branch, so a "_None" selection overwrites whatever that
            ' branch wrote; any exception here is caught and ignored, and player 2 is still
            ' processed.
            Try
                show_image_p1.Visible = False

                ' ReplaceWith swaps the whole player-1 element, category included, for the
                ' placeholder.
                My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).ReplaceWith(character_none_p1)
                ' Reads the placeholder's path, so this resolves to none.png under path_images.
                Dim ppath As String = (path_images & "\" & My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<output>(0).<image>(0).<path>(0).Value).Replace("\"c, IO.Path.DirectorySeparatorChar)
                tip_instant.SetToolTip(panel_color_p1, ppath)
                Using base64_image = System.Drawing.Image.FromFile(ppath)
                    My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-1>(0).<output>(0).<image>(0).Add(New XElement("base64", ImageToBase64(base64_image, Imaging.ImageFormat.Png)))
                End Using
            Catch ex As Exception
            End Try
        End If

        'بخش نمایشی کاراکتر 2
        If image_p2.Enabled = True And image_category_p2.SelectedIndex > 0 Then
            ' Mirrors the player-1 branch for player 2, with its own combo boxes, picture box and
            ' colour panel.
            show_image_p2.Visible = True
            'ساخت کتگوری
            My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<category>(0).Value = image_category_p2.SelectedItem
            'پاک کردن سلکشن و آوت پوت قبلی
            My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<selection>(0).RemoveNodes()
            My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<output>(0).RemoveNodes()
            'آپدیت سلکشن و آوت پوت
            If image_p2.SelectedIndex > 0 Then
                My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<selection>(0).Value = image_p2.SelectedItem
                ' getImage(2) supplies player 2's image element; clearing output just before keeps
                ' it at index 0.
                My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<output>(0).Add(getImage(2))
                Dim ppath As String = (path_images & "\" & My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<output>(0).<image>(0).<path>(0).Value).Replace("\"c, IO.Path.DirectorySeparatorChar)
                tip_instant.SetToolTip(panel_color_p2, ppath)
                Using base64_image = System.Drawing.Image.FromFile(ppath)
                    My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<output>(0).<image>(0).Add(New XElement("base64", ImageToBase64(base64_image, Imaging.ImageFormat.Png)))
                End Using
                ' Scale and position come from a fresh getImage(2) call, as for player 1.
                Dim ppb As XElement = getImage(2)
                'تعیین تصویر
                Dim image_ As Image = Image.FromFile(ppath)
                'تغییر تصویر فعلی به تصویر جدید
                show_image_p2.Image = image_
                'تغییر اندازه تصویر فعلی باندازه تصویر جدید
                show_image_p2.Width = image_.Width * ppb.<scale>(0).Value
                ' Same scaling and same 55/620 offsets as player 1.
                show_image_p2.Height = image_.Height * ppb.<scale>(0).Value
                'تغییر موقعیت تصویر فعلی به موقعیت تصویر جدید
                show_image_p2.Location = New Point(ppb.<x>(0).Value - 55, ppb.<y>(0).Value - 620)
            End If
        End If

        ' Checked after player 2's display branch, so it overrides that branch when "_None" is
        ' selected.
        If image_p2.SelectedItem = "_None" Then
            Try
                show_image_p2.Visible = False

                ' Replaces the whole player-2 node with the placeholder, dropping any earlier
                ' category and selection.
                My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).ReplaceWith(character_none_p2)
                Dim ppath As String = (path_images & "\" & My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<output>(0).<image>(0).<path>(0).Value).Replace("\"c, IO.Path.DirectorySeparatorChar)
                tip_instant.SetToolTip(panel_color_p2, ppath)
                Using base64_image = System.Drawing.Image.FromFile(ppath)
                    My.Settings.internal_xml.<norrolia>(0).<characters>(0).<player-2>(0).<output>(0).<image>(0).Add(New XElement("base64", ImageToBase64(base64_image, Imaging.ImageFormat.Png)))
                End Using
            Catch ex As Exception

            End Try
        End If
        ' Callers only get True; nothing in the result reports whether a branch ran or an
        ' exception was ignored.
        Return True
    End Function
#End Region
End Class
