<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class window_file_manager
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(window_file_manager))
        Me.manage_default_location = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.manage_browse_folder = New System.Windows.Forms.Button()
        Me.manage_files = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.manage_effect_list = New System.Windows.Forms.ListBox()
        Me.manage_transition_list = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.manage_file_version = New System.Windows.Forms.Label()
        Me.manage_add_file = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.manage_file_result = New System.Windows.Forms.Label()
        Me.folder_search = New System.Windows.Forms.OpenFileDialog()
        Me.manage_feature_list = New System.Windows.Forms.CheckedListBox()
        Me.manage_file_name = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'manage_default_location
        '
        Me.manage_default_location.Location = New System.Drawing.Point(-1, 16)
        Me.manage_default_location.Name = "manage_default_location"
        Me.manage_default_location.ReadOnly = True
        Me.manage_default_location.Size = New System.Drawing.Size(188, 20)
        Me.manage_default_location.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Default File Location"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.manage_browse_folder)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.manage_default_location)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(222, 37)
        Me.Panel1.TabIndex = 2
        '
        'manage_browse_folder
        '
        Me.manage_browse_folder.Enabled = False
        Me.manage_browse_folder.Location = New System.Drawing.Point(193, 15)
        Me.manage_browse_folder.Name = "manage_browse_folder"
        Me.manage_browse_folder.Size = New System.Drawing.Size(26, 23)
        Me.manage_browse_folder.TabIndex = 2
        Me.manage_browse_folder.Text = ".."
        Me.manage_browse_folder.UseVisualStyleBackColor = True
        '
        'manage_files
        '
        Me.manage_files.FormattingEnabled = True
        Me.manage_files.Location = New System.Drawing.Point(12, 213)
        Me.manage_files.Name = "manage_files"
        Me.manage_files.Size = New System.Drawing.Size(89, 69)
        Me.manage_files.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.manage_effect_list)
        Me.GroupBox1.Controls.Add(Me.manage_transition_list)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(223, 100)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "brivivel.as Analysis"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(112, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Effects"
        '
        'manage_effect_list
        '
        Me.manage_effect_list.FormattingEnabled = True
        Me.manage_effect_list.Location = New System.Drawing.Point(115, 36)
        Me.manage_effect_list.Name = "manage_effect_list"
        Me.manage_effect_list.Size = New System.Drawing.Size(100, 56)
        Me.manage_effect_list.TabIndex = 4
        '
        'manage_transition_list
        '
        Me.manage_transition_list.FormattingEnabled = True
        Me.manage_transition_list.Location = New System.Drawing.Point(9, 36)
        Me.manage_transition_list.Name = "manage_transition_list"
        Me.manage_transition_list.Size = New System.Drawing.Size(100, 56)
        Me.manage_transition_list.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Transitions"
        '
        'manage_file_version
        '
        Me.manage_file_version.Location = New System.Drawing.Point(107, 164)
        Me.manage_file_version.Name = "manage_file_version"
        Me.manage_file_version.Size = New System.Drawing.Size(127, 13)
        Me.manage_file_version.TabIndex = 6
        Me.manage_file_version.Text = "Unknown Version"
        Me.manage_file_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'manage_add_file
        '
        Me.manage_add_file.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.manage_add_file.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.manage_add_file.Location = New System.Drawing.Point(12, 184)
        Me.manage_add_file.Name = "manage_add_file"
        Me.manage_add_file.Size = New System.Drawing.Size(89, 23)
        Me.manage_add_file.TabIndex = 7
        Me.manage_add_file.Text = "Add File"
        Me.manage_add_file.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(12, 288)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Delete File"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'manage_file_result
        '
        Me.manage_file_result.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.manage_file_result.ForeColor = System.Drawing.Color.Black
        Me.manage_file_result.Location = New System.Drawing.Point(107, 181)
        Me.manage_file_result.Name = "manage_file_result"
        Me.manage_file_result.Size = New System.Drawing.Size(127, 13)
        Me.manage_file_result.TabIndex = 9
        Me.manage_file_result.Text = "No File"
        Me.manage_file_result.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'folder_search
        '
        Me.folder_search.AddExtension = False
        Me.folder_search.CheckFileExists = False
        Me.folder_search.FileName = "brivivel"
        '
        'manage_feature_list
        '
        Me.manage_feature_list.FormattingEnabled = True
        Me.manage_feature_list.Items.AddRange(New Object() {"Constant Effects", "Image", "Max Width", "Multi-Scene", "Rotate Text", "Ruler Width", "Text Mask"})
        Me.manage_feature_list.Location = New System.Drawing.Point(107, 202)
        Me.manage_feature_list.Name = "manage_feature_list"
        Me.manage_feature_list.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.manage_feature_list.Size = New System.Drawing.Size(128, 109)
        Me.manage_feature_list.TabIndex = 10
        '
        'manage_file_name
        '
        Me.manage_file_name.Location = New System.Drawing.Point(11, 159)
        Me.manage_file_name.Name = "manage_file_name"
        Me.manage_file_name.Size = New System.Drawing.Size(90, 20)
        Me.manage_file_name.TabIndex = 11
        '
        'window_file_manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 320)
        Me.Controls.Add(Me.manage_file_name)
        Me.Controls.Add(Me.manage_feature_list)
        Me.Controls.Add(Me.manage_file_result)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.manage_add_file)
        Me.Controls.Add(Me.manage_file_version)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.manage_files)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "window_file_manager"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Brivivel Manager"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents manage_default_location As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents manage_files As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents manage_transition_list As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents manage_file_version As System.Windows.Forms.Label
    Friend WithEvents manage_add_file As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents manage_file_result As System.Windows.Forms.Label
    Friend WithEvents manage_browse_folder As System.Windows.Forms.Button
    Friend WithEvents folder_search As System.Windows.Forms.OpenFileDialog
    Friend WithEvents manage_feature_list As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents manage_effect_list As System.Windows.Forms.ListBox
    Friend WithEvents manage_file_name As System.Windows.Forms.TextBox
End Class
