' Builds the default XML content for this form: a complete settings document and a default textbox
' element. getSettingsTemplate starts from a literal tree of default values, then overwrites
' several path entries with locations under path_app. It also adds the version attribute from
' program_version_number. getWindowTemplate returns a fixed textbox element with text styling and
' a position.
Imports System.Xml
Imports System.IO
Imports System.Xml.Serialization
Imports System.Xml.Linq

Partial Public Class window_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call builds a new document, so a caller can edit or save the result without changing
    ''' later templates.
    ''' </summary>
    Public Function getSettingsTemplate() As XDocument
        Dim xdoc As New XDocument(New XDeclaration("1.0", "utf-8", Nothing))
        ' The literal holds the defaults. Each music rule pairs procsearch and titlesearch
        ' patterns with in/out replace pairs, and an empty out element stores an empty
        ' replacement.
        xdoc.Add(<brivivel-settings>
                     <paths>
                         <xsplit></xsplit>
                         <obs></obs>
                         <obs64></obs64>
                         <html></html>
                         <images>html5\overlays\images</images>
                         <files enabled="false">obs</files>
                         <ext xml="false" json="false" filename="brivivel-output"></ext>
                     </paths>
                     <load mode="1"></load>
                     <window>
                         <flash>
                             <expanded>False</expanded>
                             <file/>
                             <field/>
                         </flash>
                         <on-top>True</on-top>
                         <start-min>False</start-min>
                         <show>
                             <taskbar>True</taskbar>
                             <tray>False</tray>
                         </show>
                         <tray>
                             <min>False</min>
                             <close>False</close>
                         </tray>
                     </window>
                     <irc>
                         <user/>
                         <oauth/>
                         <method>0</method>
                         <permissions admin="true">
                             <blacklist/>
                             <whitelist/>
                         </permissions>
                     </irc>
                     <recent max="10"></recent>
                     <music>
                         <rule procsearch="*" titlesearch="*">
                             <replace>
                                 <!--Removes track number if it's the first thing-->
                                 <in>^[0-9]+\.</in>
                                 <out></out>
                             </replace>
                             <replace>
                                 <in> - YouTube</in>
                                 <out></out>
                             </replace>
                         </rule>
                         <rule procsearch="firefox" titlesearch="*">
                             <replace>
                                 <in> - Mozilla Firefox</in>
                                 <out></out>
                             </replace>
                         </rule>
                         <rule procsearch="chrome" titlesearch="*">
                             <replace>
                                 <in> - Google Chrome</in>
                                 <out></out>
                             </replace>
                         </rule>
                         <rule procsearch="winamp" titlesearch="*">
                             <replace>
                                 <in> - Winamp</in>
                                 <out></out>
                             </replace>
                         </rule>
                     </music>
                     <autocomplete>
                         <rounds>
                             <round>Grand Finals</round>
                             <round>Winners Finals</round>
                             <round>Winners Semis</round>
                             <round>Winners Quarters</round>
                             <round>Losers Finals</round>
                             <round>Losers Semis</round>
                             <round>Losers Quarters</round>
                         </rounds>
                         <names>
                         </names>
                     </autocomplete>
                 </brivivel-settings>)

        ' SetValue replaces only the text content, so the enabled="false" attribute stays. The
        ' concatenation adds no separator: with a path_app of C:\app\ the value becomes
        ' C:\app\obs.
        xdoc.<brivivel-settings>(0).<paths>(0).<files>(0).SetValue(path_app & "obs")
        ' The relative default in the literal is replaced here with the same folder placed under
        ' path_app.
        xdoc.<brivivel-settings>(0).<paths>(0).<images>(0).SetValue(path_app & "html5\overlays\images")
        ' Only the element text becomes the overlays folder. The filename attribute stays
        ' "brivivel-output" and the json attribute stays "false".
        xdoc.<brivivel-settings>(0).<paths>(0).<ext>(0).SetValue(path_app & "html5\overlays")
        ' The check runs when the template is built. If the overlays folder is missing, the xml
        ' attribute keeps its literal value of "false".
        If Directory.Exists(path_app & "html5\overlays") Then xdoc.<brivivel-settings>(0).<paths>(0).<ext>(0).@xml = "true"
        ' Assigning through the attribute axis creates the version attribute on the root, because
        ' the literal does not declare one.
        xdoc.<brivivel-settings>(0).@version = program_version_number

        Return xdoc
    End Function

    ''' <summary>
    ''' Each call evaluates the XML literal again, so every caller receives a separate element that
    ''' it can change without affecting any other caller.
    ''' </summary>
    Public Function getWindowTemplate() As XElement
        ' The values are stored as plain text, such as "12pt", "#FFFFFF" and "640.0". The stroke
        ' has a colour but a width of "0".
        Return <textbox enabled="true">
                   <text>
                       <font>Arial</font>
                       <size>12pt</size>
                       <align>center</align>
                       <color>#FFFFFF</color>
                       <stroke width="0">#FFFFFF</stroke>
                       <width>1000</width>
                   </text>
                   <pos>
                       <x>640.0</x>
                       <y>360.0</y>
                   </pos>
               </textbox>
    End Function

End Class
