<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class window_scenes
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(window_scenes))
        Me.flash_setting_inherit = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.flash_setting_scene = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.file_setting_add = New System.Windows.Forms.TextBox()
        Me.custom_add = New System.Windows.Forms.PictureBox()
        Me.custom_remove = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.custom_add, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.custom_remove, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'flash_setting_inherit
        '
        Me.flash_setting_inherit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_setting_inherit.FormattingEnabled = True
        Me.flash_setting_inherit.Items.AddRange(New Object() {"_none", "_default"})
        Me.flash_setting_inherit.Location = New System.Drawing.Point(6, 67)
        Me.flash_setting_inherit.Name = "flash_setting_inherit"
        Me.flash_setting_inherit.Size = New System.Drawing.Size(130, 21)
        Me.flash_setting_inherit.TabIndex = 79
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(5, 53)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(62, 13)
        Me.Label41.TabIndex = 80
        Me.Label41.Text = "Inherit From"
        '
        'flash_setting_scene
        '
        Me.flash_setting_scene.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_setting_scene.FormattingEnabled = True
        Me.flash_setting_scene.Items.AddRange(New Object() {"_default"})
        Me.flash_setting_scene.Location = New System.Drawing.Point(6, 30)
        Me.flash_setting_scene.Name = "flash_setting_scene"
        Me.flash_setting_scene.Size = New System.Drawing.Size(110, 21)
        Me.flash_setting_scene.TabIndex = 81
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(5, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "File"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(32, 146)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 83
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.file_setting_add)
        Me.GroupBox1.Controls.Add(Me.custom_add)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(142, 40)
        Me.GroupBox1.TabIndex = 84
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add"
        '
        'file_setting_add
        '
        Me.file_setting_add.Location = New System.Drawing.Point(6, 15)
        Me.file_setting_add.Name = "file_setting_add"
        Me.file_setting_add.Size = New System.Drawing.Size(110, 20)
        Me.file_setting_add.TabIndex = 86
        '
        'custom_add
        '
        Me.custom_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.custom_add.Image = CType(resources.GetObject("custom_add.Image"), System.Drawing.Image)
        Me.custom_add.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.custom_add.Location = New System.Drawing.Point(120, 18)
        Me.custom_add.Name = "custom_add"
        Me.custom_add.Size = New System.Drawing.Size(14, 14)
        Me.custom_add.TabIndex = 85
        Me.custom_add.TabStop = False
        '
        'custom_remove
        '
        Me.custom_remove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.custom_remove.Enabled = False
        Me.custom_remove.Image = My.Resources.Resources.file_remove_null
        Me.custom_remove.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.custom_remove.Location = New System.Drawing.Point(120, 34)
        Me.custom_remove.Name = "custom_remove"
        Me.custom_remove.Size = New System.Drawing.Size(14, 14)
        Me.custom_remove.TabIndex = 86
        Me.custom_remove.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.flash_setting_scene)
        Me.GroupBox2.Controls.Add(Me.flash_setting_inherit)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.custom_remove)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 46)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 94)
        Me.GroupBox2.TabIndex = 85
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Inheritance"
        '
        'window_scenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(154, 176)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "window_scenes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "File Manager"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.custom_add, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.custom_remove, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents flash_setting_inherit As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents flash_setting_scene As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents custom_add As System.Windows.Forms.PictureBox
    Friend WithEvents custom_remove As System.Windows.Forms.PictureBox
    Friend WithEvents file_setting_add As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
