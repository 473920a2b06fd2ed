' Designer-generated half of a Windows Forms window whose controls include buttons, radio buttons,
' numeric inputs, status-strip labels, a checkbox and a timer. Alongside those controls it holds
' per-form state set up by field initializers: two empty string dictionaries, a first-load flag,
' the path to spconfig.xml beside the executable, and a default window XML template. The
' constructor runs InitializeComponent, which happens after those initializers have already run,
' so they are available by then.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class window_flash
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components stays Nothing if nothing was ever added to the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other half of this partial class attach to these
    ''' controls' events, and re-wires them if a field is reassigned.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents label_s As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents label_1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents label_2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents label_f As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents label_3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents timer_flash_save As System.Windows.Forms.Timer
    Friend WithEvents flash_set_display_default As System.Windows.Forms.Button
    Friend WithEvents flash_field_enable As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level makes these Private; both dictionaries start empty and nothing shown here
    ''' fills them.
    ''' </summary>
    Dim transition_list = New Dictionary(Of String, String)
    Dim transition_list_r = New Dictionary(Of String, String)
    ''' <summary>
    ''' Starts True for every new instance of the form.
    ''' </summary>
    Dim first_load = True
    ''' <summary>
    ''' Built by plain concatenation with a backslash, so it always points at spconfig.xml in the
    ''' application's own folder; the file is not opened here.
    ''' </summary>
    Dim filepath As String = My.Application.Info.DirectoryPath & "\spconfig.xml"
    ''' <summary>
    ''' Evaluated once per form instance, giving each form its own XElement template: for example,
    ''' position 640.0 by 360.0, linked scale 1.00 on both axes, rotation 0, display mode 1 with
    ''' ruler 500, every mask corner 500 by 20, and an instant transition at speed 1.00.
    ''' </summary>
    Dim default_window As XElement = <window>
                                         <text>
                                             <font>Arial</font>
                                             <width>1000</width>
                                             <align>center</align>
                                             <color>#FFFFFF</color>
                                         </text>
                                         <pos>
                                             <x>640.0</x>
                                             <y>360.0</y>
                                         </pos>
                                         <transform>
                                             <scale linked="true">
                                                 <x>1.00</x>
                                                 <y>1.00</y>
                                             </scale>
                                             <rotation>0</rotation>
                                         </transform>
                                         <display>
                                             <mode>1</mode>
                                             <ruler>500</ruler>
                                             <mask>
                                                 <tl-x>500</tl-x>
                                                 <tl-y>20</tl-y>
                                                 <tr-x>500</tr-x>
                                                 <tr-y>20</tr-y>
                                                 <bl-x>500</bl-x>
                                                 <bl-y>20</bl-y>
                                                 <br-x>500</br-x>
                                                 <br-y>20</br-y>
                                             </mask>
                                         </display>
                                         <effects>
                                             <transition>
                                                 <type>tnet_instant</type>
                                                 <speed>1.00</speed>
                                             </transition>
                                             <image pos="0"/>
                                         </effects>
                                     </window>

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
