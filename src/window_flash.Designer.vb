Partial Class window_flash
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.flash_field = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.flash_font = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.WindowPanel = New System.Windows.Forms.GroupBox()
        Me.flash_y = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.flash_x = New System.Windows.Forms.NumericUpDown()
        Me.flash_text_align = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.flash_text_width = New System.Windows.Forms.NumericUpDown()
        Me.scale_link = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.flash_rotation = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.flash_scale_y = New System.Windows.Forms.NumericUpDown()
        Me.flash_scale_x = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.flash_debug_width = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.flash_mask_tl_x = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.flash_display = New System.Windows.Forms.ComboBox()
        Me.flash_color = New System.Windows.Forms.ComboBox()
        Me.flash_update = New System.Windows.Forms.Button()
        Me.tooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.flash_mask_tl_y = New System.Windows.Forms.NumericUpDown()
        Me.flash_mask_tr_y = New System.Windows.Forms.NumericUpDown()
        Me.flash_mask_tr_x = New System.Windows.Forms.NumericUpDown()
        Me.flash_mask_bl_y = New System.Windows.Forms.NumericUpDown()
        Me.flash_mask_bl_x = New System.Windows.Forms.NumericUpDown()
        Me.flash_mask_br_y = New System.Windows.Forms.NumericUpDown()
        Me.flash_mask_br_x = New System.Windows.Forms.NumericUpDown()
        Me.flash_transition_speed = New System.Windows.Forms.NumericUpDown()
        Me.flash_field_enable = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.flash_set_display_default = New System.Windows.Forms.Button()
        Me.flash_color_display = New System.Windows.Forms.Panel()
        Me.flash_scene = New System.Windows.Forms.ComboBox()
        Me.flash_scene_remove = New System.Windows.Forms.PictureBox()
        Me.flash_scene_add = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.flash_tabs = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.flash_transition = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.flash_preset_remove = New System.Windows.Forms.PictureBox()
        Me.flash_preset_add = New System.Windows.Forms.PictureBox()
        Me.flash_preset = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.label_f = New System.Windows.Forms.ToolStripStatusLabel()
        Me.label_s = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.label_1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.label_2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.label_3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.timer_flash_save = New System.Windows.Forms.Timer(Me.components)
        Me.WindowPanel.SuspendLayout()
        CType(Me.flash_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_text_width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scale_link, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_rotation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_scale_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_scale_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_debug_width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_mask_tl_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_mask_tl_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_mask_tr_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_mask_tr_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_mask_bl_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_mask_bl_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_mask_br_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_mask_br_x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_transition_speed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.flash_scene_remove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_scene_add, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.flash_tabs.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_preset_remove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flash_preset_add, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'flash_field
        '
        Me.flash_field.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_field.FormattingEnabled = True
        Me.flash_field.Items.AddRange(New Object() {"Tournament", "Location", "Date", "Event", "Match", "Player 1", "Player 1 Score", "Player 2", "Player 2 Score", "Player 3", "Player 3 Score", "Player 4", "Player 4 Score", "Announcement", "Ticker"})
        Me.flash_field.Location = New System.Drawing.Point(8, 60)
        Me.flash_field.Name = "flash_field"
        Me.flash_field.Size = New System.Drawing.Size(196, 21)
        Me.flash_field.TabIndex = 0
        Me.tooltip.SetToolTip(Me.flash_field, "Set which text field you want to edit")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Field"
        '
        'flash_font
        '
        Me.flash_font.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_font.FormattingEnabled = True
        Me.flash_font.Location = New System.Drawing.Point(7, 30)
        Me.flash_font.Name = "flash_font"
        Me.flash_font.Size = New System.Drawing.Size(89, 21)
        Me.flash_font.Sorted = True
        Me.flash_font.TabIndex = 1
        Me.tooltip.SetToolTip(Me.flash_font, "Set which font to display")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Font"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "File"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "X Scale"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "X"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Color"
        '
        'WindowPanel
        '
        Me.WindowPanel.Controls.Add(Me.flash_y)
        Me.WindowPanel.Controls.Add(Me.Label11)
        Me.WindowPanel.Controls.Add(Me.flash_x)
        Me.WindowPanel.Controls.Add(Me.Label5)
        Me.WindowPanel.Location = New System.Drawing.Point(5, 107)
        Me.WindowPanel.Name = "WindowPanel"
        Me.WindowPanel.Size = New System.Drawing.Size(210, 57)
        Me.WindowPanel.TabIndex = 22
        Me.WindowPanel.TabStop = False
        Me.WindowPanel.Text = "Position"
        '
        'flash_y
        '
        Me.flash_y.DecimalPlaces = 1
        Me.flash_y.Location = New System.Drawing.Point(108, 28)
        Me.flash_y.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_y.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_y.Name = "flash_y"
        Me.flash_y.Size = New System.Drawing.Size(95, 20)
        Me.flash_y.TabIndex = 4
        Me.tooltip.SetToolTip(Me.flash_y, "Set the vertical position of the text box (Default: 240)")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(106, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Y"
        '
        'flash_x
        '
        Me.flash_x.DecimalPlaces = 1
        Me.flash_x.Location = New System.Drawing.Point(7, 28)
        Me.flash_x.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_x.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_x.Name = "flash_x"
        Me.flash_x.Size = New System.Drawing.Size(95, 20)
        Me.flash_x.TabIndex = 3
        Me.tooltip.SetToolTip(Me.flash_x, "Set the horizontal position of the text box (Default: 360)")
        '
        'flash_text_align
        '
        Me.flash_text_align.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_text_align.FormattingEnabled = True
        Me.flash_text_align.Items.AddRange(New Object() {"Left", "Center", "Right"})
        Me.flash_text_align.Location = New System.Drawing.Point(162, 29)
        Me.flash_text_align.Name = "flash_text_align"
        Me.flash_text_align.Size = New System.Drawing.Size(41, 21)
        Me.flash_text_align.TabIndex = 43
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(99, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 13)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Max Width"
        '
        'flash_text_width
        '
        Me.flash_text_width.Location = New System.Drawing.Point(102, 31)
        Me.flash_text_width.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.flash_text_width.Name = "flash_text_width"
        Me.flash_text_width.Size = New System.Drawing.Size(54, 20)
        Me.flash_text_width.TabIndex = 40
        Me.flash_text_width.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'scale_link
        '
        Me.scale_link.Cursor = System.Windows.Forms.Cursors.Hand
        Me.scale_link.Image = My.Resources.Resources.link_1
        Me.scale_link.Location = New System.Drawing.Point(70, 32)
        Me.scale_link.Name = "scale_link"
        Me.scale_link.Size = New System.Drawing.Size(16, 16)
        Me.scale_link.TabIndex = 39
        Me.scale_link.TabStop = False
        Me.tooltip.SetToolTip(Me.scale_link, "Link scale")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(149, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Rotation"
        '
        'flash_rotation
        '
        Me.flash_rotation.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.flash_rotation.Location = New System.Drawing.Point(152, 30)
        Me.flash_rotation.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.flash_rotation.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.flash_rotation.Name = "flash_rotation"
        Me.flash_rotation.Size = New System.Drawing.Size(54, 20)
        Me.flash_rotation.TabIndex = 7
        Me.tooltip.SetToolTip(Me.flash_rotation, "Set the vertical scaling of the text box (Default: 1)")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(85, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Y Scale"
        '
        'flash_scale_y
        '
        Me.flash_scale_y.DecimalPlaces = 2
        Me.flash_scale_y.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.flash_scale_y.Location = New System.Drawing.Point(86, 30)
        Me.flash_scale_y.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.flash_scale_y.Name = "flash_scale_y"
        Me.flash_scale_y.Size = New System.Drawing.Size(60, 20)
        Me.flash_scale_y.TabIndex = 6
        Me.tooltip.SetToolTip(Me.flash_scale_y, "Set the vertical scaling of the text box (Default: 1)")
        '
        'flash_scale_x
        '
        Me.flash_scale_x.DecimalPlaces = 2
        Me.flash_scale_x.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.flash_scale_x.Location = New System.Drawing.Point(10, 30)
        Me.flash_scale_x.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.flash_scale_x.Name = "flash_scale_x"
        Me.flash_scale_x.Size = New System.Drawing.Size(60, 20)
        Me.flash_scale_x.TabIndex = 5
        Me.tooltip.SetToolTip(Me.flash_scale_x, "Set the horizontal scaling of the text box (Default: 1)")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(161, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "Align"
        '
        'flash_debug_width
        '
        Me.flash_debug_width.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flash_debug_width.Increment = New Decimal(New Integer() {20, 0, 0, 0})
        Me.flash_debug_width.Location = New System.Drawing.Point(110, 56)
        Me.flash_debug_width.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_debug_width.Name = "flash_debug_width"
        Me.flash_debug_width.Size = New System.Drawing.Size(95, 20)
        Me.flash_debug_width.TabIndex = 11
        Me.tooltip.SetToolTip(Me.flash_debug_width, "Sets how fast the text box animation should go (Default: 1)")
        Me.flash_debug_width.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(107, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Ruler Width"
        '
        'flash_mask_tl_x
        '
        Me.flash_mask_tl_x.Location = New System.Drawing.Point(6, 30)
        Me.flash_mask_tl_x.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_mask_tl_x.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_mask_tl_x.Name = "flash_mask_tl_x"
        Me.flash_mask_tl_x.Size = New System.Drawing.Size(45, 20)
        Me.flash_mask_tl_x.TabIndex = 13
        Me.tooltip.SetToolTip(Me.flash_mask_tl_x, "Set the visible width of the text box; you could probably leave this to someting " &
        "absurdly large (Default: 2000)")
        Me.flash_mask_tl_x.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "TLx"
        '
        'flash_display
        '
        Me.flash_display.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_display.FormattingEnabled = True
        Me.flash_display.Items.AddRange(New Object() {"Hidden", "Normal", "Debug: Position", "Debug: Position, no text", "Debug: Text Mask", "Debug: Text Mask, no text", "Debug: Position + Mask", "Debug: Position + Mask, no text"})
        Me.flash_display.Location = New System.Drawing.Point(6, 19)
        Me.flash_display.Name = "flash_display"
        Me.flash_display.Size = New System.Drawing.Size(199, 21)
        Me.flash_display.TabIndex = 8
        '
        'flash_color
        '
        Me.flash_color.FormattingEnabled = True
        Me.flash_color.Items.AddRange(New Object() {"000000", "#FFFFFF", "c:<r>,<g>,<b>", "c:<r>,<g>,<b>[,<min>,<max>,<speed>,<rng>]", "rainbow", "rainbow2", "seizure"})
        Me.flash_color.Location = New System.Drawing.Point(6, 66)
        Me.flash_color.Name = "flash_color"
        Me.flash_color.Size = New System.Drawing.Size(166, 21)
        Me.flash_color.TabIndex = 10
        Me.tooltip.SetToolTip(Me.flash_color, "Set the color of the text, some stupid things can be done with this (Default: FF" &
        "FFFF)")
        '
        'flash_update
        '
        Me.flash_update.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.flash_update.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.flash_update.Location = New System.Drawing.Point(12, 391)
        Me.flash_update.Name = "flash_update"
        Me.flash_update.Size = New System.Drawing.Size(206, 22)
        Me.flash_update.TabIndex = 10
        Me.flash_update.Text = "Update"
        Me.flash_update.UseVisualStyleBackColor = False
        '
        'flash_mask_tl_y
        '
        Me.flash_mask_tl_y.Location = New System.Drawing.Point(56, 30)
        Me.flash_mask_tl_y.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_mask_tl_y.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_mask_tl_y.Name = "flash_mask_tl_y"
        Me.flash_mask_tl_y.Size = New System.Drawing.Size(45, 20)
        Me.flash_mask_tl_y.TabIndex = 14
        Me.tooltip.SetToolTip(Me.flash_mask_tl_y, "Set the visible width of the text box; you could probably leave this to someting " &
        "absurdly large (Default: 2000)")
        Me.flash_mask_tl_y.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'flash_mask_tr_y
        '
        Me.flash_mask_tr_y.Location = New System.Drawing.Point(157, 30)
        Me.flash_mask_tr_y.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_mask_tr_y.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_mask_tr_y.Name = "flash_mask_tr_y"
        Me.flash_mask_tr_y.Size = New System.Drawing.Size(45, 20)
        Me.flash_mask_tr_y.TabIndex = 16
        Me.tooltip.SetToolTip(Me.flash_mask_tr_y, "Set the visible width of the text box; you could probably leave this to someting " &
        "absurdly large (Default: 2000)")
        Me.flash_mask_tr_y.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'flash_mask_tr_x
        '
        Me.flash_mask_tr_x.Location = New System.Drawing.Point(107, 30)
        Me.flash_mask_tr_x.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_mask_tr_x.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_mask_tr_x.Name = "flash_mask_tr_x"
        Me.flash_mask_tr_x.Size = New System.Drawing.Size(45, 20)
        Me.flash_mask_tr_x.TabIndex = 15
        Me.tooltip.SetToolTip(Me.flash_mask_tr_x, "Set the visible width of the text box; you could probably leave this to someting " &
        "absurdly large (Default: 2000)")
        Me.flash_mask_tr_x.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'flash_mask_bl_y
        '
        Me.flash_mask_bl_y.Location = New System.Drawing.Point(57, 67)
        Me.flash_mask_bl_y.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_mask_bl_y.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_mask_bl_y.Name = "flash_mask_bl_y"
        Me.flash_mask_bl_y.Size = New System.Drawing.Size(45, 20)
        Me.flash_mask_bl_y.TabIndex = 18
        Me.tooltip.SetToolTip(Me.flash_mask_bl_y, "Set the visible width of the text box; you could probably leave this to someting " &
        "absurdly large (Default: 2000)")
        Me.flash_mask_bl_y.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'flash_mask_bl_x
        '
        Me.flash_mask_bl_x.Location = New System.Drawing.Point(7, 67)
        Me.flash_mask_bl_x.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_mask_bl_x.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_mask_bl_x.Name = "flash_mask_bl_x"
        Me.flash_mask_bl_x.Size = New System.Drawing.Size(45, 20)
        Me.flash_mask_bl_x.TabIndex = 17
        Me.tooltip.SetToolTip(Me.flash_mask_bl_x, "Set the visible width of the text box; you could probably leave this to someting " &
        "absurdly large (Default: 2000)")
        Me.flash_mask_bl_x.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'flash_mask_br_y
        '
        Me.flash_mask_br_y.Location = New System.Drawing.Point(157, 67)
        Me.flash_mask_br_y.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_mask_br_y.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_mask_br_y.Name = "flash_mask_br_y"
        Me.flash_mask_br_y.Size = New System.Drawing.Size(45, 20)
        Me.flash_mask_br_y.TabIndex = 20
        Me.tooltip.SetToolTip(Me.flash_mask_br_y, "Set the visible width of the text box; you could probably leave this to someting " &
        "absurdly large (Default: 2000)")
        Me.flash_mask_br_y.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'flash_mask_br_x
        '
        Me.flash_mask_br_x.Location = New System.Drawing.Point(107, 67)
        Me.flash_mask_br_x.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.flash_mask_br_x.Minimum = New Decimal(New Integer() {10000, 0, 0, -2147483648})
        Me.flash_mask_br_x.Name = "flash_mask_br_x"
        Me.flash_mask_br_x.Size = New System.Drawing.Size(45, 20)
        Me.flash_mask_br_x.TabIndex = 19
        Me.tooltip.SetToolTip(Me.flash_mask_br_x, "Set the visible width of the text box; you could probably leave this to someting " &
        "absurdly large (Default: 2000)")
        Me.flash_mask_br_x.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'flash_transition_speed
        '
        Me.flash_transition_speed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flash_transition_speed.DecimalPlaces = 2
        Me.flash_transition_speed.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.flash_transition_speed.Location = New System.Drawing.Point(124, 66)
        Me.flash_transition_speed.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.flash_transition_speed.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.flash_transition_speed.Name = "flash_transition_speed"
        Me.flash_transition_speed.Size = New System.Drawing.Size(79, 20)
        Me.flash_transition_speed.TabIndex = 12
        Me.tooltip.SetToolTip(Me.flash_transition_speed, "Sets how fast the text box animation should go (Default: 1)")
        Me.flash_transition_speed.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'flash_field_enable
        '
        Me.flash_field_enable.AutoSize = True
        Me.flash_field_enable.Location = New System.Drawing.Point(209, 65)
        Me.flash_field_enable.Name = "flash_field_enable"
        Me.flash_field_enable.Size = New System.Drawing.Size(15, 14)
        Me.flash_field_enable.TabIndex = 54
        Me.tooltip.SetToolTip(Me.flash_field_enable, "Enabled")
        Me.flash_field_enable.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.flash_mask_br_y)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.flash_mask_br_x)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.flash_mask_bl_y)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.flash_mask_bl_x)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.flash_mask_tr_y)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.flash_mask_tr_x)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.flash_mask_tl_y)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.flash_mask_tl_x)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 92)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 93)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mask"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(154, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(27, 13)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "BRy"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(104, 53)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "BRx"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(54, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(25, 13)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "BLy"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(25, 13)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "BLx"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(154, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "TRy"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(104, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "TRx"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(53, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "TLy"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.flash_set_display_default)
        Me.GroupBox2.Controls.Add(Me.flash_display)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.flash_debug_width)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(210, 80)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Display Mode"
        '
        'flash_set_display_default
        '
        Me.flash_set_display_default.Location = New System.Drawing.Point(6, 53)
        Me.flash_set_display_default.Name = "flash_set_display_default"
        Me.flash_set_display_default.Size = New System.Drawing.Size(72, 23)
        Me.flash_set_display_default.TabIndex = 37
        Me.flash_set_display_default.Text = "Set Default"
        Me.flash_set_display_default.UseVisualStyleBackColor = True
        '
        'flash_color_display
        '
        Me.flash_color_display.BackColor = System.Drawing.Color.White
        Me.flash_color_display.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.flash_color_display.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flash_color_display.Location = New System.Drawing.Point(177, 66)
        Me.flash_color_display.Name = "flash_color_display"
        Me.flash_color_display.Size = New System.Drawing.Size(25, 20)
        Me.flash_color_display.TabIndex = 37
        '
        'flash_scene
        '
        Me.flash_scene.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_scene.FormattingEnabled = True
        Me.flash_scene.Items.AddRange(New Object() {"_global"})
        Me.flash_scene.Location = New System.Drawing.Point(8, 20)
        Me.flash_scene.Name = "flash_scene"
        Me.flash_scene.Size = New System.Drawing.Size(179, 21)
        Me.flash_scene.TabIndex = 41
        '
        'flash_scene_remove
        '
        Me.flash_scene_remove.BackgroundImage = My.Resources.Resources.minus_0
        Me.flash_scene_remove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.flash_scene_remove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.flash_scene_remove.Location = New System.Drawing.Point(209, 24)
        Me.flash_scene_remove.Name = "flash_scene_remove"
        Me.flash_scene_remove.Size = New System.Drawing.Size(14, 14)
        Me.flash_scene_remove.TabIndex = 43
        Me.flash_scene_remove.TabStop = False
        '
        'flash_scene_add
        '
        Me.flash_scene_add.BackgroundImage = My.Resources.Resources.add_0
        Me.flash_scene_add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.flash_scene_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.flash_scene_add.Location = New System.Drawing.Point(194, 24)
        Me.flash_scene_add.Name = "flash_scene_add"
        Me.flash_scene_add.Size = New System.Drawing.Size(14, 14)
        Me.flash_scene_add.TabIndex = 42
        Me.flash_scene_add.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.flash_font)
        Me.GroupBox3.Controls.Add(Me.flash_text_align)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.flash_color_display)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.flash_text_width)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.flash_color)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(210, 94)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Text"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.flash_rotation)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.scale_link)
        Me.GroupBox4.Controls.Add(Me.flash_scale_x)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.flash_scale_y)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 170)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(211, 55)
        Me.GroupBox4.TabIndex = 46
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Transform"
        '
        'flash_tabs
        '
        Me.flash_tabs.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.flash_tabs.Controls.Add(Me.TabPage1)
        Me.flash_tabs.Controls.Add(Me.TabPage2)
        Me.flash_tabs.Controls.Add(Me.TabPage3)
        Me.flash_tabs.Location = New System.Drawing.Point(3, 127)
        Me.flash_tabs.Name = "flash_tabs"
        Me.flash_tabs.SelectedIndex = 0
        Me.flash_tabs.Size = New System.Drawing.Size(229, 260)
        Me.flash_tabs.TabIndex = 47
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.WindowPanel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(221, 231)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Text & Position"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(221, 231)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Display"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(221, 231)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Effects"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton2)
        Me.GroupBox6.Controls.Add(Me.RadioButton1)
        Me.GroupBox6.Controls.Add(Me.TextBox1)
        Me.GroupBox6.Controls.Add(Me.Button1)
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.GroupBox6.Location = New System.Drawing.Point(7, 106)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(206, 119)
        Me.GroupBox6.TabIndex = 43
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Image"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(108, 92)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(79, 17)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "Foreground"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(108, 69)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 17)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Background"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(106, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(67, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(175, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = ".."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(8, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(90, 90)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox5.Controls.Add(Me.flash_transition)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.flash_transition_speed)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(208, 93)
        Me.GroupBox5.TabIndex = 42
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Transition"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 2
        Me.NumericUpDown2.Enabled = False
        Me.NumericUpDown2.Location = New System.Drawing.Point(67, 66)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDown2.TabIndex = 19
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 2
        Me.NumericUpDown1.Enabled = False
        Me.NumericUpDown1.Location = New System.Drawing.Point(10, 66)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDown1.TabIndex = 18
        '
        'flash_transition
        '
        Me.flash_transition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_transition.FormattingEnabled = True
        Me.flash_transition.Location = New System.Drawing.Point(7, 29)
        Me.flash_transition.Name = "flash_transition"
        Me.flash_transition.Size = New System.Drawing.Size(198, 21)
        Me.flash_transition.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Type"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(121, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Speed Multiplier"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(7, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Attribute 1"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(64, 52)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(55, 13)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "Attribute 2"
        '
        'flash_preset_remove
        '
        Me.flash_preset_remove.BackgroundImage = My.Resources.Resources.minus_0
        Me.flash_preset_remove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.flash_preset_remove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.flash_preset_remove.Enabled = False
        Me.flash_preset_remove.Location = New System.Drawing.Point(209, 103)
        Me.flash_preset_remove.Name = "flash_preset_remove"
        Me.flash_preset_remove.Size = New System.Drawing.Size(14, 14)
        Me.flash_preset_remove.TabIndex = 51
        Me.flash_preset_remove.TabStop = False
        '
        'flash_preset_add
        '
        Me.flash_preset_add.BackgroundImage = My.Resources.Resources.add_0
        Me.flash_preset_add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.flash_preset_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.flash_preset_add.Enabled = False
        Me.flash_preset_add.Location = New System.Drawing.Point(194, 103)
        Me.flash_preset_add.Name = "flash_preset_add"
        Me.flash_preset_add.Size = New System.Drawing.Size(14, 14)
        Me.flash_preset_add.TabIndex = 50
        Me.flash_preset_add.TabStop = False
        '
        'flash_preset
        '
        Me.flash_preset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.flash_preset.Enabled = False
        Me.flash_preset.FormattingEnabled = True
        Me.flash_preset.Location = New System.Drawing.Point(8, 99)
        Me.flash_preset.Name = "flash_preset"
        Me.flash_preset.Size = New System.Drawing.Size(179, 21)
        Me.flash_preset.TabIndex = 49
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 85)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 13)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "Preset"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.label_f, Me.label_s})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 444)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(234, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 52
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'label_f
        '
        Me.label_f.Name = "label_f"
        Me.label_f.Size = New System.Drawing.Size(63, 17)
        Me.label_f.Text = "[first_load]"
        '
        'label_s
        '
        Me.label_s.Name = "label_s"
        Me.label_s.Size = New System.Drawing.Size(61, 17)
        Me.label_s.Text = "[message]"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.label_1, Me.label_2, Me.label_3})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 422)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(234, 22)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 53
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'label_1
        '
        Me.label_1.Name = "label_1"
        Me.label_1.Size = New System.Drawing.Size(45, 17)
        Me.label_1.Text = "[scene]"
        '
        'label_2
        '
        Me.label_2.Name = "label_2"
        Me.label_2.Size = New System.Drawing.Size(38, 17)
        Me.label_2.Text = "[field]"
        '
        'label_3
        '
        Me.label_3.Name = "label_3"
        Me.label_3.Size = New System.Drawing.Size(58, 17)
        Me.label_3.Text = "[cleanval]"
        '
        'timer_flash_save
        '
        Me.timer_flash_save.Interval = 50
        '
        'window_flash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 466)
        Me.Controls.Add(Me.flash_field_enable)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.flash_field)
        Me.Controls.Add(Me.flash_preset_remove)
        Me.Controls.Add(Me.flash_preset_add)
        Me.Controls.Add(Me.flash_preset)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.flash_tabs)
        Me.Controls.Add(Me.flash_scene_remove)
        Me.Controls.Add(Me.flash_scene_add)
        Me.Controls.Add(Me.flash_scene)
        Me.Controls.Add(Me.flash_update)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "window_flash"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Flash Settings"
        Me.WindowPanel.ResumeLayout(False)
        Me.WindowPanel.PerformLayout()
        CType(Me.flash_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_text_width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scale_link, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_rotation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_scale_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_scale_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_debug_width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_mask_tl_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_mask_tl_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_mask_tr_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_mask_tr_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_mask_bl_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_mask_bl_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_mask_br_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_mask_br_x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_transition_speed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.flash_scene_remove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_scene_add, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.flash_tabs.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_preset_remove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flash_preset_add, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
