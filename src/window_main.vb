<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class window_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the form's non-visual components, which have no parent control to release
    ''' them. Components added through the designer belong here so they are disposed together with
    ''' the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields let the form attach event handlers through Handles clauses;
    ''' assigning a different control to one of these fields moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents MiraVelExclusiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadNamesFromGetjohnscomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These text boxes are hosted inside a tool strip rather than on the form surface, so their
    ''' owning strip lays them out and shows them.
    ''' </summary>
    Friend WithEvents player_color_custom As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents color_output As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents field_tk As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents cam1_output As System.Windows.Forms.Label
    Friend WithEvents cam2_output As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can update the labels
    ''' above directly; it raises nothing until it is enabled.
    ''' </summary>
    Friend WithEvents camera_updater As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Changing the selection in a combo box raises SelectedIndexChanged, which the WithEvents
    ''' declaration lets the form handle directly.
    ''' </summary>
    Friend WithEvents image_p2 As System.Windows.Forms.ComboBox
    Friend WithEvents image_category_p2 As System.Windows.Forms.ComboBox
    Friend WithEvents panel_color_p2 As System.Windows.Forms.Panel

End Class
