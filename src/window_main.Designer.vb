Partial Class window_main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(window_main))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.status_file = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Status1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.status_progress = New System.Windows.Forms.ToolStripProgressBar()
        Me.status_message = New System.Windows.Forms.ToolStripStatusLabel()
        Me.label_1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.label_3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.label_2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.label_f = New System.Windows.Forms.ToolStripStatusLabel()
        Me.label_s = New System.Windows.Forms.ToolStripStatusLabel()
        Me.version_number = New System.Windows.Forms.ToolStripStatusLabel()
        Me.main_menu_strip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.file_new = New System.Windows.Forms.ToolStripMenuItem()
        Me.file_open = New System.Windows.Forms.ToolStripMenuItem()
        Me.file_save_as = New System.Windows.Forms.ToolStripMenuItem()
        Me.file_save = New System.Windows.Forms.ToolStripMenuItem()
        Me.file_reload = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenRecentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearRecentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuOpenBrivivelDir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlashWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.irc_manager_btn = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiraVelExclusiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadNamesFromZalmetracomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.update_icon = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tray_icon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tray_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.s1_up = New System.Windows.Forms.ToolStripMenuItem()
        Me.s1_down = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.s1_reset = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.s2_up = New System.Windows.Forms.ToolStripMenuItem()
        Me.s2_down = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.s2_reset = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.browse_xsplit = New System.Windows.Forms.FolderBrowserDialog()
        Me.tip_short = New System.Windows.Forms.ToolTip(Me.components)
        Me.field_p1 = New System.Windows.Forms.TextBox()
        Me.field_p2 = New System.Windows.Forms.TextBox()
        Me.field_co1 = New System.Windows.Forms.TextBox()
        Me.field_cam1 = New System.Windows.Forms.TextBox()
        Me.field_cam2 = New System.Windows.Forms.TextBox()
        Me.field_ma = New System.Windows.Forms.TextBox()
        Me.field_s2 = New System.Windows.Forms.TextBox()
        Me.field_s1 = New System.Windows.Forms.TextBox()
        Me.field_to = New System.Windows.Forms.TextBox()
        Me.field_ev = New System.Windows.Forms.TextBox()
        Me.field_mu = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.field_co2 = New System.Windows.Forms.TextBox()
        Me.field_tw1 = New System.Windows.Forms.TextBox()
        Me.field_tw2 = New System.Windows.Forms.TextBox()
        Me.field_an = New System.Windows.Forms.TextBox()
        Me.field_tk = New System.Windows.Forms.TextBox()
        Me.field_misc_1 = New System.Windows.Forms.TextBox()
        Me.field_misc_2 = New System.Windows.Forms.TextBox()
        Me.menu_flash = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.quick_position = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox7 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ScaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.quick_display = New System.Windows.Forms.ToolStripMenuItem()
        Me.quick_display_object = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.quick_display_text = New System.Windows.Forms.ToolStripMenuItem()
        Me.quick_display_position = New System.Windows.Forms.ToolStripMenuItem()
        Me.quick_display_mask = New System.Windows.Forms.ToolStripMenuItem()
        Me.quick_transition = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.quick_color = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.timer_drag = New System.Windows.Forms.Timer(Me.components)
        Me.timer_save = New System.Windows.Forms.Timer(Me.components)
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.panel_s1 = New System.Windows.Forms.Panel()
        Me.image_category_p1 = New System.Windows.Forms.ComboBox()
        Me.panel_color_p1 = New System.Windows.Forms.Panel()
        Me.image_p1 = New System.Windows.Forms.ComboBox()
        Me.player_swap = New System.Windows.Forms.Button()
        Me.character_swap = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.image_p2 = New System.Windows.Forms.ComboBox()
        Me.image_category_p2 = New System.Windows.Forms.ComboBox()
        Me.panel_color_p2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.camera_swap = New System.Windows.Forms.Button()
        Me.music_note = New System.Windows.Forms.PictureBox()
        Me.label_mu = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cam2_output = New System.Windows.Forms.Label()
        Me.cam1_output = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.field_misc_1_select = New System.Windows.Forms.ComboBox()
        Me.field_misc_2_select = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.custom_swap = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tip_instant = New System.Windows.Forms.ToolTip(Me.components)
        Me.custom_remove = New System.Windows.Forms.PictureBox()
        Me.custom_add = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.current_field_id = New System.Windows.Forms.Label()
        Me.tip_med = New System.Windows.Forms.ToolTip(Me.components)
        Me.overlay_field = New System.Windows.Forms.ListBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.clear_save = New System.Windows.Forms.Timer(Me.components)
        Me.dialog_save = New System.Windows.Forms.SaveFileDialog()
        Me.dialog_open = New System.Windows.Forms.OpenFileDialog()
        Me.character_select = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.character_select_show = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.select_icon_none = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MeleeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_bowser = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_captainfalcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_donkeykong = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_drmario = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_falco = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_fox = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_gameandwatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_ganondorf = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_iceclimbers = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_jigglypuff = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_kirby = New System.Windows.Forms.ToolStripMenuItem()
        Me.LPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_link = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_luigi = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_mario = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_marth = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_mewtwo = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_mrgameandwatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_ness = New System.Windows.Forms.ToolStripMenuItem()
        Me.MZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_peach = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_daisy = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_pichu = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_pikachu = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_roy = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_samus = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_sheik = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_yoshi = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_younglink = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_zelda = New System.Windows.Forms.ToolStripMenuItem()
        Me.special_separator = New System.Windows.Forms.ToolStripSeparator()
        Me.special_list = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_kappa = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_cherry = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_plup = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_colbol = New System.Windows.Forms.ToolStripMenuItem()
        Me.select_icon_hbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.score_select = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.set_score_0_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.set_score_1_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.set_score_2_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.set_score_0_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.set_score_1_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.set_score_2_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.set_score_3_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.go_transparent = New System.Windows.Forms.Timer(Me.components)
        Me.show_image_background_p1 = New System.Windows.Forms.Panel()
        Me.show_image_p1 = New System.Windows.Forms.PictureBox()
        Me.image_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.image_align_left = New System.Windows.Forms.ToolStripMenuItem()
        Me.image_center_horizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.image_align_right = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.image_align_top = New System.Windows.Forms.ToolStripMenuItem()
        Me.image_center_vertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.image_align_bottom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.image_center = New System.Windows.Forms.ToolStripMenuItem()
        Me.show_image_background_p2 = New System.Windows.Forms.Panel()
        Me.show_image_p2 = New System.Windows.Forms.PictureBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.music_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.scan_music = New System.Windows.Forms.Timer(Me.components)
        Me.player_colors = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.player_color_default = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.player_color_red = New System.Windows.Forms.ToolStripMenuItem()
        Me.player_color_green = New System.Windows.Forms.ToolStripMenuItem()
        Me.player_color_blue = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.player_color_light = New System.Windows.Forms.ToolStripMenuItem()
        Me.player_color_dark = New System.Windows.Forms.ToolStripMenuItem()
        Me.player_color_rainbow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.player_color_custom = New System.Windows.Forms.ToolStripTextBox()
        Me.color_output = New System.Windows.Forms.ToolStripTextBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.camera_updater = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.main_menu_strip.SuspendLayout()
        Me.tray_menu.SuspendLayout()
        Me.menu_flash.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.panel_s1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.music_note, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.custom_remove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.custom_add, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.character_select.SuspendLayout()
        Me.score_select.SuspendLayout()
        Me.show_image_background_p1.SuspendLayout()
        CType(Me.show_image_p1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.image_menu.SuspendLayout()
        Me.show_image_background_p2.SuspendLayout()
        CType(Me.show_image_p2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.player_colors.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AllowMerge = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status_file, Me.Status1, Me.status_progress, Me.status_message, Me.label_1, Me.label_3, Me.label_2, Me.label_f, Me.label_s, Me.version_number})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.SizingGrip = False
        '
        'status_file
        '
        Me.status_file.Name = "status_file"
        resources.ApplyResources(Me.status_file, "status_file")
        '
        'Status1
        '
        Me.Status1.Name = "Status1"
        resources.ApplyResources(Me.Status1, "Status1")
        '
        'status_progress
        '
        Me.status_progress.Name = "status_progress"
        resources.ApplyResources(Me.status_progress, "status_progress")
        '
        'status_message
        '
        Me.status_message.Name = "status_message"
        resources.ApplyResources(Me.status_message, "status_message")
        '
        'label_1
        '
        Me.label_1.Name = "label_1"
        resources.ApplyResources(Me.label_1, "label_1")
        '
        'label_3
        '
        Me.label_3.Name = "label_3"
        resources.ApplyResources(Me.label_3, "label_3")
        '
        'label_2
        '
        Me.label_2.Name = "label_2"
        resources.ApplyResources(Me.label_2, "label_2")
        '
        'label_f
        '
        Me.label_f.Name = "label_f"
        resources.ApplyResources(Me.label_f, "label_f")
        '
        'label_s
        '
        Me.label_s.Name = "label_s"
        resources.ApplyResources(Me.label_s, "label_s")
        '
        'version_number
        '
        Me.version_number.Name = "version_number"
        resources.ApplyResources(Me.version_number, "version_number")
        Me.version_number.Spring = True
        '
        'main_menu_strip
        '
        Me.main_menu_strip.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.main_menu_strip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem1, Me.update_icon})
        resources.ApplyResources(Me.main_menu_strip, "main_menu_strip")
        Me.main_menu_strip.Name = "main_menu_strip"
        Me.main_menu_strip.ShowItemToolTips = True
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.file_new, Me.file_open, Me.file_save_as, Me.file_save, Me.file_reload, Me.ToolStripSeparator2, Me.OpenRecentToolStripMenuItem, Me.ToolStripMenuOpenBrivivelDir, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'file_new
        '
        Me.file_new.Name = "file_new"
        resources.ApplyResources(Me.file_new, "file_new")
        '
        'file_open
        '
        Me.file_open.Name = "file_open"
        resources.ApplyResources(Me.file_open, "file_open")
        '
        'file_save_as
        '
        Me.file_save_as.Name = "file_save_as"
        resources.ApplyResources(Me.file_save_as, "file_save_as")
        '
        'file_save
        '
        Me.file_save.Name = "file_save"
        resources.ApplyResources(Me.file_save, "file_save")
        '
        'file_reload
        '
        Me.file_reload.Name = "file_reload"
        resources.ApplyResources(Me.file_reload, "file_reload")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'OpenRecentToolStripMenuItem
        '
        Me.OpenRecentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.ClearRecentToolStripMenuItem})
        Me.OpenRecentToolStripMenuItem.Name = "OpenRecentToolStripMenuItem"
        resources.ApplyResources(Me.OpenRecentToolStripMenuItem, "OpenRecentToolStripMenuItem")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'ClearRecentToolStripMenuItem
        '
        Me.ClearRecentToolStripMenuItem.Name = "ClearRecentToolStripMenuItem"
        resources.ApplyResources(Me.ClearRecentToolStripMenuItem, "ClearRecentToolStripMenuItem")
        '
        'ToolStripMenuOpenBrivivelDir
        '
        Me.ToolStripMenuOpenBrivivelDir.Name = "ToolStripMenuOpenBrivivelDir"
        resources.ApplyResources(Me.ToolStripMenuOpenBrivivelDir, "ToolStripMenuOpenBrivivelDir")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WindowSettingsToolStripMenuItem, Me.FlashWindowsToolStripMenuItem, Me.ToolStripSeparator16, Me.irc_manager_btn, Me.MiraVelExclusiveToolStripMenuItem, Me.ToolStripSeparator20})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'WindowSettingsToolStripMenuItem
        '
        Me.WindowSettingsToolStripMenuItem.Name = "WindowSettingsToolStripMenuItem"
        resources.ApplyResources(Me.WindowSettingsToolStripMenuItem, "WindowSettingsToolStripMenuItem")
        '
        'FlashWindowsToolStripMenuItem
        '
        Me.FlashWindowsToolStripMenuItem.Name = "FlashWindowsToolStripMenuItem"
        resources.ApplyResources(Me.FlashWindowsToolStripMenuItem, "FlashWindowsToolStripMenuItem")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'irc_manager_btn
        '
        Me.irc_manager_btn.Name = "irc_manager_btn"
        resources.ApplyResources(Me.irc_manager_btn, "irc_manager_btn")
        '
        'MiraVelExclusiveToolStripMenuItem
        '
        Me.MiraVelExclusiveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadNamesFromZalmetracomToolStripMenuItem})
        Me.MiraVelExclusiveToolStripMenuItem.Name = "MiraVelExclusiveToolStripMenuItem"
        resources.ApplyResources(Me.MiraVelExclusiveToolStripMenuItem, "MiraVelExclusiveToolStripMenuItem")
        '
        'LoadNamesFromZalmetracomToolStripMenuItem
        '
        Me.LoadNamesFromZalmetracomToolStripMenuItem.Name = "LoadNamesFromZalmetracomToolStripMenuItem"
        resources.ApplyResources(Me.LoadNamesFromZalmetracomToolStripMenuItem, "LoadNamesFromZalmetracomToolStripMenuItem")
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'update_icon
        '
        Me.update_icon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitSiteToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.update_icon.Image = Global.NorroLia.My.Resources.Resources.brivivel_wing_flat_blue_16px
        Me.update_icon.Name = "update_icon"
        resources.ApplyResources(Me.update_icon, "update_icon")
        '
        'VisitSiteToolStripMenuItem
        '
        Me.VisitSiteToolStripMenuItem.Name = "VisitSiteToolStripMenuItem"
        resources.ApplyResources(Me.VisitSiteToolStripMenuItem, "VisitSiteToolStripMenuItem")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'tray_icon
        '
        Me.tray_icon.ContextMenuStrip = Me.tray_menu
        resources.ApplyResources(Me.tray_icon, "tray_icon")
        '
        'tray_menu
        '
        Me.tray_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator12, Me.ToolStripMenuItem8, Me.ToolStripMenuItem7, Me.ToolStripSeparator9, Me.ExitToolStripMenuItem1})
        Me.tray_menu.Name = "tray_menu"
        resources.ApplyResources(Me.tray_menu, "tray_menu")
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.s1_up, Me.s1_down, Me.ToolStripSeparator11, Me.s1_reset})
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        's1_up
        '
        resources.ApplyResources(Me.s1_up, "s1_up")
        Me.s1_up.Name = "s1_up"
        '
        's1_down
        '
        resources.ApplyResources(Me.s1_down, "s1_down")
        Me.s1_down.Name = "s1_down"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        's1_reset
        '
        Me.s1_reset.Name = "s1_reset"
        resources.ApplyResources(Me.s1_reset, "s1_reset")
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.s2_up, Me.s2_down, Me.ToolStripSeparator10, Me.s2_reset})
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        's2_up
        '
        resources.ApplyResources(Me.s2_up, "s2_up")
        Me.s2_up.Name = "s2_up"
        '
        's2_down
        '
        resources.ApplyResources(Me.s2_down, "s2_down")
        Me.s2_down.Name = "s2_down"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        's2_reset
        '
        Me.s2_reset.Name = "s2_reset"
        resources.ApplyResources(Me.s2_reset, "s2_reset")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        resources.ApplyResources(Me.ExitToolStripMenuItem1, "ExitToolStripMenuItem1")
        '
        'browse_xsplit
        '
        resources.ApplyResources(Me.browse_xsplit, "browse_xsplit")
        '
        'tip_short
        '
        Me.tip_short.AutoPopDelay = 5000
        Me.tip_short.InitialDelay = 1000
        Me.tip_short.ReshowDelay = 100
        '
        'field_p1
        '
        resources.ApplyResources(Me.field_p1, "field_p1")
        Me.field_p1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.field_p1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.field_p1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_p1.Name = "field_p1"
        Me.tip_short.SetToolTip(Me.field_p1, resources.GetString("field_p1.ToolTip"))
        '
        'field_p2
        '
        resources.ApplyResources(Me.field_p2, "field_p2")
        Me.field_p2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.field_p2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.field_p2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_p2.Name = "field_p2"
        Me.tip_short.SetToolTip(Me.field_p2, resources.GetString("field_p2.ToolTip"))
        '
        'field_co1
        '
        resources.ApplyResources(Me.field_co1, "field_co1")
        Me.field_co1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_co1.Name = "field_co1"
        Me.tip_short.SetToolTip(Me.field_co1, resources.GetString("field_co1.ToolTip"))
        '
        'field_cam1
        '
        resources.ApplyResources(Me.field_cam1, "field_cam1")
        Me.field_cam1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_cam1.Name = "field_cam1"
        Me.tip_short.SetToolTip(Me.field_cam1, resources.GetString("field_cam1.ToolTip"))
        '
        'field_cam2
        '
        resources.ApplyResources(Me.field_cam2, "field_cam2")
        Me.field_cam2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_cam2.Name = "field_cam2"
        Me.tip_short.SetToolTip(Me.field_cam2, resources.GetString("field_cam2.ToolTip"))
        '
        'field_ma
        '
        resources.ApplyResources(Me.field_ma, "field_ma")
        Me.field_ma.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("field_ma.AutoCompleteCustomSource"), resources.GetString("field_ma.AutoCompleteCustomSource1"), resources.GetString("field_ma.AutoCompleteCustomSource2"), resources.GetString("field_ma.AutoCompleteCustomSource3"), resources.GetString("field_ma.AutoCompleteCustomSource4"), resources.GetString("field_ma.AutoCompleteCustomSource5"), resources.GetString("field_ma.AutoCompleteCustomSource6")})
        Me.field_ma.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.field_ma.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.field_ma.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_ma.Name = "field_ma"
        Me.tip_short.SetToolTip(Me.field_ma, resources.GetString("field_ma.ToolTip"))
        '
        'field_s2
        '
        resources.ApplyResources(Me.field_s2, "field_s2")
        Me.field_s2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_s2.Name = "field_s2"
        Me.field_s2.ShortcutsEnabled = False
        Me.tip_short.SetToolTip(Me.field_s2, resources.GetString("field_s2.ToolTip"))
        '
        'field_s1
        '
        resources.ApplyResources(Me.field_s1, "field_s1")
        Me.field_s1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_s1.Name = "field_s1"
        Me.field_s1.ShortcutsEnabled = False
        Me.tip_short.SetToolTip(Me.field_s1, resources.GetString("field_s1.ToolTip"))
        '
        'field_to
        '
        resources.ApplyResources(Me.field_to, "field_to")
        Me.field_to.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_to.Name = "field_to"
        Me.tip_short.SetToolTip(Me.field_to, resources.GetString("field_to.ToolTip"))
        '
        'field_ev
        '
        resources.ApplyResources(Me.field_ev, "field_ev")
        Me.field_ev.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_ev.Name = "field_ev"
        Me.tip_short.SetToolTip(Me.field_ev, resources.GetString("field_ev.ToolTip"))
        '
        'field_mu
        '
        resources.ApplyResources(Me.field_mu, "field_mu")
        Me.field_mu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_mu.Name = "field_mu"
        Me.tip_short.SetToolTip(Me.field_mu, resources.GetString("field_mu.ToolTip"))
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Name = "TextBox2"
        Me.tip_short.SetToolTip(Me.TextBox2, resources.GetString("TextBox2.ToolTip"))
        '
        'field_co2
        '
        resources.ApplyResources(Me.field_co2, "field_co2")
        Me.field_co2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_co2.Name = "field_co2"
        Me.tip_short.SetToolTip(Me.field_co2, resources.GetString("field_co2.ToolTip"))
        '
        'field_tw1
        '
        resources.ApplyResources(Me.field_tw1, "field_tw1")
        Me.field_tw1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_tw1.Name = "field_tw1"
        Me.tip_short.SetToolTip(Me.field_tw1, resources.GetString("field_tw1.ToolTip"))
        '
        'field_tw2
        '
        resources.ApplyResources(Me.field_tw2, "field_tw2")
        Me.field_tw2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_tw2.Name = "field_tw2"
        Me.tip_short.SetToolTip(Me.field_tw2, resources.GetString("field_tw2.ToolTip"))
        '
        'field_an
        '
        resources.ApplyResources(Me.field_an, "field_an")
        Me.field_an.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_an.Name = "field_an"
        Me.tip_short.SetToolTip(Me.field_an, resources.GetString("field_an.ToolTip"))
        '
        'field_tk
        '
        resources.ApplyResources(Me.field_tk, "field_tk")
        Me.field_tk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_tk.Name = "field_tk"
        Me.tip_short.SetToolTip(Me.field_tk, resources.GetString("field_tk.ToolTip"))
        '
        'field_misc_1
        '
        resources.ApplyResources(Me.field_misc_1, "field_misc_1")
        Me.field_misc_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_misc_1.Name = "field_misc_1"
        '
        'field_misc_2
        '
        resources.ApplyResources(Me.field_misc_2, "field_misc_2")
        Me.field_misc_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.field_misc_2.Name = "field_misc_2"
        '
        'menu_flash
        '
        Me.menu_flash.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.quick_position, Me.quick_display, Me.quick_transition, Me.quick_color})
        Me.menu_flash.Name = "menu_flash"
        resources.ApplyResources(Me.menu_flash, "menu_flash")
        '
        'quick_position
        '
        Me.quick_position.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XToolStripMenuItem, Me.ToolStripTextBox6, Me.ToolStripSeparator5, Me.YToolStripMenuItem, Me.ToolStripTextBox7, Me.ToolStripSeparator6, Me.ScaleToolStripMenuItem, Me.ToolStripTextBox1})
        Me.quick_position.Name = "quick_position"
        resources.ApplyResources(Me.quick_position, "quick_position")
        '
        'XToolStripMenuItem
        '
        resources.ApplyResources(Me.XToolStripMenuItem, "XToolStripMenuItem")
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        resources.ApplyResources(Me.ToolStripTextBox6, "ToolStripTextBox6")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'YToolStripMenuItem
        '
        resources.ApplyResources(Me.YToolStripMenuItem, "YToolStripMenuItem")
        Me.YToolStripMenuItem.Name = "YToolStripMenuItem"
        '
        'ToolStripTextBox7
        '
        Me.ToolStripTextBox7.Name = "ToolStripTextBox7"
        resources.ApplyResources(Me.ToolStripTextBox7, "ToolStripTextBox7")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'ScaleToolStripMenuItem
        '
        Me.ScaleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox3})
        resources.ApplyResources(Me.ScaleToolStripMenuItem, "ScaleToolStripMenuItem")
        Me.ScaleToolStripMenuItem.Name = "ScaleToolStripMenuItem"
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        resources.ApplyResources(Me.ToolStripTextBox3, "ToolStripTextBox3")
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        resources.ApplyResources(Me.ToolStripTextBox1, "ToolStripTextBox1")
        '
        'quick_display
        '
        Me.quick_display.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.quick_display_object, Me.ToolStripSeparator7, Me.quick_display_text, Me.quick_display_position, Me.quick_display_mask})
        Me.quick_display.Name = "quick_display"
        resources.ApplyResources(Me.quick_display, "quick_display")
        '
        'quick_display_object
        '
        Me.quick_display_object.Checked = True
        Me.quick_display_object.CheckOnClick = True
        Me.quick_display_object.CheckState = System.Windows.Forms.CheckState.Checked
        Me.quick_display_object.Name = "quick_display_object"
        resources.ApplyResources(Me.quick_display_object, "quick_display_object")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'quick_display_text
        '
        Me.quick_display_text.Checked = True
        Me.quick_display_text.CheckOnClick = True
        Me.quick_display_text.CheckState = System.Windows.Forms.CheckState.Checked
        Me.quick_display_text.Name = "quick_display_text"
        resources.ApplyResources(Me.quick_display_text, "quick_display_text")
        '
        'quick_display_position
        '
        Me.quick_display_position.CheckOnClick = True
        Me.quick_display_position.Name = "quick_display_position"
        resources.ApplyResources(Me.quick_display_position, "quick_display_position")
        '
        'quick_display_mask
        '
        Me.quick_display_mask.CheckOnClick = True
        Me.quick_display_mask.Name = "quick_display_mask"
        resources.ApplyResources(Me.quick_display_mask, "quick_display_mask")
        '
        'quick_transition
        '
        Me.quick_transition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox5, Me.ToolStripSeparator3})
        Me.quick_transition.Name = "quick_transition"
        resources.ApplyResources(Me.quick_transition, "quick_transition")
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        resources.ApplyResources(Me.ToolStripTextBox5, "ToolStripTextBox5")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'quick_color
        '
        Me.quick_color.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox4})
        Me.quick_color.Name = "quick_color"
        resources.ApplyResources(Me.quick_color, "quick_color")
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        resources.ApplyResources(Me.ToolStripTextBox4, "ToolStripTextBox4")
        '
        'timer_drag
        '
        Me.timer_drag.Interval = 500
        '
        'timer_save
        '
        Me.timer_save.Interval = 50
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel2.Controls.Add(Me.TableLayoutPanel3)
        Me.FlowLayoutPanel2.Controls.Add(Me.TableLayoutPanel8)
        Me.FlowLayoutPanel2.Controls.Add(Me.TabControl1)
        resources.ApplyResources(Me.FlowLayoutPanel2, "FlowLayoutPanel2")
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label6, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel12, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel4, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel7, 1, 1)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label7, 2)
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Name = "Label6"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.Name = "Label4"
        '
        'Panel12
        '
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.BackColor = System.Drawing.Color.Black
        Me.Panel12.Controls.Add(Me.field_ma)
        Me.Panel12.Name = "Panel12"
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.field_to)
        Me.Panel4.Name = "Panel4"
        '
        'Panel7
        '
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.TableLayoutPanel3.SetColumnSpan(Me.Panel7, 2)
        Me.Panel7.Controls.Add(Me.field_ev)
        Me.Panel7.Name = "Panel7"
        '
        'TableLayoutPanel8
        '
        resources.ApplyResources(Me.TableLayoutPanel8, "TableLayoutPanel8")
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.panel_s1, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.image_category_p1, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.panel_color_p1, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.image_p1, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.player_swap, 4, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.character_swap, 5, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.PictureBox2, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel6, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Panel1, 3, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.image_p2, 2, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.image_category_p2, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.panel_color_p2, 0, 3)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Image = Global.NorroLia.My.Resources.Resources.P1
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.TableLayoutPanel8.SetColumnSpan(Me.Panel5, 2)
        Me.Panel5.Controls.Add(Me.field_p1)
        Me.Panel5.Name = "Panel5"
        '
        'panel_s1
        '
        resources.ApplyResources(Me.panel_s1, "panel_s1")
        Me.panel_s1.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.panel_s1.Controls.Add(Me.field_s1)
        Me.panel_s1.Name = "panel_s1"
        '
        'image_category_p1
        '
        resources.ApplyResources(Me.image_category_p1, "image_category_p1")
        Me.image_category_p1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.image_category_p1.FormattingEnabled = True
        Me.image_category_p1.Name = "image_category_p1"
        '
        'panel_color_p1
        '
        resources.ApplyResources(Me.panel_color_p1, "panel_color_p1")
        Me.panel_color_p1.BackColor = System.Drawing.Color.White
        Me.panel_color_p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel_color_p1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.panel_color_p1.Name = "panel_color_p1"
        '
        'image_p1
        '
        resources.ApplyResources(Me.image_p1, "image_p1")
        Me.TableLayoutPanel8.SetColumnSpan(Me.image_p1, 2)
        Me.image_p1.DropDownHeight = 120
        Me.image_p1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.image_p1.FormattingEnabled = True
        Me.image_p1.Name = "image_p1"
        '
        'player_swap
        '
        resources.ApplyResources(Me.player_swap, "player_swap")
        Me.player_swap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.player_swap.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.player_swap.Image = Global.NorroLia.My.Resources.Resources.swap_players
        Me.player_swap.Name = "player_swap"
        Me.TableLayoutPanel8.SetRowSpan(Me.player_swap, 4)
        Me.player_swap.UseVisualStyleBackColor = True
        '
        'character_swap
        '
        resources.ApplyResources(Me.character_swap, "character_swap")
        Me.character_swap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.character_swap.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.character_swap.Image = Global.NorroLia.My.Resources.Resources.swap_characters
        Me.character_swap.Name = "character_swap"
        Me.TableLayoutPanel8.SetRowSpan(Me.character_swap, 4)
        Me.character_swap.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Image = Global.NorroLia.My.Resources.Resources.P2
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Panel6
        '
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TableLayoutPanel8.SetColumnSpan(Me.Panel6, 2)
        Me.Panel6.Controls.Add(Me.field_p2)
        Me.Panel6.Name = "Panel6"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.field_s2)
        Me.Panel1.Name = "Panel1"
        '
        'image_p2
        '
        resources.ApplyResources(Me.image_p2, "image_p2")
        Me.TableLayoutPanel8.SetColumnSpan(Me.image_p2, 2)
        Me.image_p2.DropDownHeight = 120
        Me.image_p2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.image_p2.FormattingEnabled = True
        Me.image_p2.Name = "image_p2"
        '
        'image_category_p2
        '
        resources.ApplyResources(Me.image_category_p2, "image_category_p2")
        Me.image_category_p2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.image_category_p2.FormattingEnabled = True
        Me.image_category_p2.Name = "image_category_p2"
        '
        'panel_color_p2
        '
        resources.ApplyResources(Me.panel_color_p2, "panel_color_p2")
        Me.panel_color_p2.BackColor = System.Drawing.Color.White
        Me.panel_color_p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel_color_p2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.panel_color_p2.Name = "panel_color_p2"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel18, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.camera_swap, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.music_note, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.label_mu, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox4, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cam2_output, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cam1_output, 3, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Panel8
        '
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.BackColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel8, 2)
        Me.Panel8.Controls.Add(Me.field_mu)
        Me.Panel8.Name = "Panel8"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label15, 2)
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label15.Name = "Label15"
        '
        'Panel18
        '
        resources.ApplyResources(Me.Panel18, "Panel18")
        Me.Panel18.BackColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel18, 2)
        Me.Panel18.Controls.Add(Me.field_an)
        Me.Panel18.Name = "Panel18"
        '
        'Panel9
        '
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.field_cam1)
        Me.Panel9.Name = "Panel9"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 2)
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Name = "Label3"
        '
        'Panel10
        '
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.BackColor = System.Drawing.Color.Black
        Me.Panel10.Controls.Add(Me.field_cam2)
        Me.Panel10.Name = "Panel10"
        '
        'camera_swap
        '
        resources.ApplyResources(Me.camera_swap, "camera_swap")
        Me.camera_swap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.camera_swap.Image = Global.NorroLia.My.Resources.Resources.swap_camera
        Me.camera_swap.Name = "camera_swap"
        Me.TableLayoutPanel1.SetRowSpan(Me.camera_swap, 3)
        Me.camera_swap.UseVisualStyleBackColor = True
        '
        'music_note
        '
        resources.ApplyResources(Me.music_note, "music_note")
        Me.music_note.Cursor = System.Windows.Forms.Cursors.Hand
        Me.music_note.Image = Global.NorroLia.My.Resources.Resources.music_note
        Me.music_note.Name = "music_note"
        Me.music_note.TabStop = False
        '
        'label_mu
        '
        resources.ApplyResources(Me.label_mu, "label_mu")
        Me.label_mu.BackColor = System.Drawing.SystemColors.Window
        Me.label_mu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.label_mu.Name = "label_mu"
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Image = Global.NorroLia.My.Resources.Resources.right_arrow
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Image = Global.NorroLia.My.Resources.Resources.right_arrow
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'cam2_output
        '
        resources.ApplyResources(Me.cam2_output, "cam2_output")
        Me.TableLayoutPanel1.SetColumnSpan(Me.cam2_output, 2)
        Me.cam2_output.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cam2_output.Name = "cam2_output"
        '
        'cam1_output
        '
        resources.ApplyResources(Me.cam1_output, "cam1_output")
        Me.TableLayoutPanel1.SetColumnSpan(Me.cam1_output, 2)
        Me.cam1_output.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cam1_output.Name = "cam1_output"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.Panel25, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel16, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel21, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel23, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel24, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 0, 4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'Panel25
        '
        resources.ApplyResources(Me.Panel25, "Panel25")
        Me.Panel25.BackColor = System.Drawing.Color.Black
        Me.TableLayoutPanel4.SetColumnSpan(Me.Panel25, 5)
        Me.Panel25.Controls.Add(Me.field_tk)
        Me.Panel25.Name = "Panel25"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Name = "Label5"
        '
        'Panel16
        '
        resources.ApplyResources(Me.Panel16, "Panel16")
        Me.Panel16.BackColor = System.Drawing.Color.Black
        Me.Panel16.Controls.Add(Me.field_co1)
        Me.Panel16.Name = "Panel16"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Name = "Label1"
        '
        'Panel21
        '
        resources.ApplyResources(Me.Panel21, "Panel21")
        Me.Panel21.BackColor = System.Drawing.Color.Black
        Me.Panel21.Controls.Add(Me.Panel22)
        Me.Panel21.Controls.Add(Me.TextBox2)
        Me.Panel21.Name = "Panel21"
        '
        'Panel22
        '
        resources.ApplyResources(Me.Panel22, "Panel22")
        Me.Panel22.BackColor = System.Drawing.Color.Black
        Me.Panel22.Controls.Add(Me.field_co2)
        Me.Panel22.Name = "Panel22"
        '
        'Panel23
        '
        resources.ApplyResources(Me.Panel23, "Panel23")
        Me.Panel23.BackColor = System.Drawing.Color.Black
        Me.Panel23.Controls.Add(Me.field_tw1)
        Me.Panel23.Name = "Panel23"
        '
        'Panel24
        '
        resources.ApplyResources(Me.Panel24, "Panel24")
        Me.Panel24.BackColor = System.Drawing.Color.Black
        Me.Panel24.Controls.Add(Me.field_tw2)
        Me.Panel24.Name = "Panel24"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label10, 2)
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label10.Name = "Label10"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel7)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        resources.ApplyResources(Me.TableLayoutPanel7, "TableLayoutPanel7")
        Me.TableLayoutPanel7.Controls.Add(Me.field_misc_1_select, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.field_misc_2_select, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel3, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.custom_swap, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        '
        'field_misc_1_select
        '
        resources.ApplyResources(Me.field_misc_1_select, "field_misc_1_select")
        Me.field_misc_1_select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.field_misc_1_select.FormattingEnabled = True
        Me.field_misc_1_select.Name = "field_misc_1_select"
        '
        'field_misc_2_select
        '
        resources.ApplyResources(Me.field_misc_2_select, "field_misc_2_select")
        Me.field_misc_2_select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.field_misc_2_select.FormattingEnabled = True
        Me.field_misc_2_select.Name = "field_misc_2_select"
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.field_misc_2)
        Me.Panel3.Name = "Panel3"
        '
        'custom_swap
        '
        resources.ApplyResources(Me.custom_swap, "custom_swap")
        Me.custom_swap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.custom_swap.FlatAppearance.BorderSize = 0
        Me.custom_swap.Name = "custom_swap"
        Me.custom_swap.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.field_misc_1)
        Me.Panel2.Name = "Panel2"
        '
        'tip_instant
        '
        Me.tip_instant.AutoPopDelay = 5000
        Me.tip_instant.InitialDelay = 0
        Me.tip_instant.IsBalloon = True
        Me.tip_instant.OwnerDraw = True
        Me.tip_instant.ReshowDelay = 100
        Me.tip_instant.UseAnimation = False
        Me.tip_instant.UseFading = False
        '
        'custom_remove
        '
        Me.custom_remove.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.custom_remove.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.custom_remove, "custom_remove")
        Me.custom_remove.Image = Global.NorroLia.My.Resources.Resources.file_remove
        Me.custom_remove.Name = "custom_remove"
        Me.custom_remove.TabStop = False
        Me.tip_instant.SetToolTip(Me.custom_remove, resources.GetString("custom_remove.ToolTip"))
        '
        'custom_add
        '
        Me.custom_add.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.custom_add.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.custom_add, "custom_add")
        Me.custom_add.Image = Global.NorroLia.My.Resources.Resources.file_add
        Me.custom_add.Name = "custom_add"
        Me.custom_add.TabStop = False
        Me.tip_instant.SetToolTip(Me.custom_add, resources.GetString("custom_add.ToolTip"))
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.tip_instant.SetToolTip(Me.CheckBox1, resources.GetString("CheckBox1.ToolTip"))
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'current_field_id
        '
        resources.ApplyResources(Me.current_field_id, "current_field_id")
        Me.current_field_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.current_field_id.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.current_field_id.Name = "current_field_id"
        Me.tip_instant.SetToolTip(Me.current_field_id, resources.GetString("current_field_id.ToolTip"))
        '
        'tip_med
        '
        Me.tip_med.AutoPopDelay = 5000
        Me.tip_med.InitialDelay = 1000
        Me.tip_med.ReshowDelay = 100
        '
        'overlay_field
        '
        Me.overlay_field.FormattingEnabled = True
        Me.overlay_field.Items.AddRange(New Object() {resources.GetString("overlay_field.Items"), resources.GetString("overlay_field.Items1"), resources.GetString("overlay_field.Items2"), resources.GetString("overlay_field.Items3"), resources.GetString("overlay_field.Items4"), resources.GetString("overlay_field.Items5"), resources.GetString("overlay_field.Items6"), resources.GetString("overlay_field.Items7"), resources.GetString("overlay_field.Items8"), resources.GetString("overlay_field.Items9"), resources.GetString("overlay_field.Items10"), resources.GetString("overlay_field.Items11"), resources.GetString("overlay_field.Items12"), resources.GetString("overlay_field.Items13"), resources.GetString("overlay_field.Items14")})
        resources.ApplyResources(Me.overlay_field, "overlay_field")
        Me.overlay_field.Name = "overlay_field"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.CheckBox1)
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.Panel20)
        Me.Panel11.Controls.Add(Me.overlay_field)
        Me.Panel11.Controls.Add(Me.custom_add)
        Me.Panel11.Controls.Add(Me.custom_remove)
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Panel20
        '
        resources.ApplyResources(Me.Panel20, "Panel20")
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Panel20.Controls.Add(Me.current_field_id)
        Me.Panel20.Name = "Panel20"
        '
        'clear_save
        '
        Me.clear_save.Interval = 500
        '
        'dialog_save
        '
        Me.dialog_save.DefaultExt = "brivivel"
        resources.ApplyResources(Me.dialog_save, "dialog_save")
        '
        'dialog_open
        '
        Me.dialog_open.DefaultExt = "brivivel"
        resources.ApplyResources(Me.dialog_open, "dialog_open")
        '
        'character_select
        '
        Me.character_select.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.character_select_show, Me.ToolStripSeparator17, Me.select_icon_none, Me.ToolStripSeparator15, Me.MeleeToolStripMenuItem, Me.special_separator, Me.special_list})
        Me.character_select.Name = "character_select"
        resources.ApplyResources(Me.character_select, "character_select")
        '
        'character_select_show
        '
        resources.ApplyResources(Me.character_select_show, "character_select_show")
        Me.character_select_show.Name = "character_select_show"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'select_icon_none
        '
        Me.select_icon_none.Name = "select_icon_none"
        resources.ApplyResources(Me.select_icon_none, "select_icon_none")
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'MeleeToolStripMenuItem
        '
        Me.MeleeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ALToolStripMenuItem, Me.LPToolStripMenuItem, Me.MZToolStripMenuItem})
        Me.MeleeToolStripMenuItem.Name = "MeleeToolStripMenuItem"
        resources.ApplyResources(Me.MeleeToolStripMenuItem, "MeleeToolStripMenuItem")
        '
        'ALToolStripMenuItem
        '
        Me.ALToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.select_icon_bowser, Me.select_icon_captainfalcon, Me.select_icon_donkeykong, Me.select_icon_drmario, Me.select_icon_falco, Me.select_icon_fox, Me.select_icon_gameandwatch, Me.select_icon_ganondorf, Me.select_icon_iceclimbers, Me.select_icon_jigglypuff, Me.select_icon_kirby})
        Me.ALToolStripMenuItem.Name = "ALToolStripMenuItem"
        resources.ApplyResources(Me.ALToolStripMenuItem, "ALToolStripMenuItem")
        '
        'select_icon_bowser
        '
        Me.select_icon_bowser.Name = "select_icon_bowser"
        resources.ApplyResources(Me.select_icon_bowser, "select_icon_bowser")
        '
        'select_icon_captainfalcon
        '
        Me.select_icon_captainfalcon.Name = "select_icon_captainfalcon"
        resources.ApplyResources(Me.select_icon_captainfalcon, "select_icon_captainfalcon")
        '
        'select_icon_donkeykong
        '
        Me.select_icon_donkeykong.Name = "select_icon_donkeykong"
        resources.ApplyResources(Me.select_icon_donkeykong, "select_icon_donkeykong")
        '
        'select_icon_drmario
        '
        Me.select_icon_drmario.Name = "select_icon_drmario"
        resources.ApplyResources(Me.select_icon_drmario, "select_icon_drmario")
        '
        'select_icon_falco
        '
        Me.select_icon_falco.Name = "select_icon_falco"
        resources.ApplyResources(Me.select_icon_falco, "select_icon_falco")
        '
        'select_icon_fox
        '
        Me.select_icon_fox.Name = "select_icon_fox"
        resources.ApplyResources(Me.select_icon_fox, "select_icon_fox")
        '
        'select_icon_gameandwatch
        '
        Me.select_icon_gameandwatch.Name = "select_icon_gameandwatch"
        resources.ApplyResources(Me.select_icon_gameandwatch, "select_icon_gameandwatch")
        '
        'select_icon_ganondorf
        '
        Me.select_icon_ganondorf.Name = "select_icon_ganondorf"
        resources.ApplyResources(Me.select_icon_ganondorf, "select_icon_ganondorf")
        '
        'select_icon_iceclimbers
        '
        Me.select_icon_iceclimbers.Name = "select_icon_iceclimbers"
        resources.ApplyResources(Me.select_icon_iceclimbers, "select_icon_iceclimbers")
        '
        'select_icon_jigglypuff
        '
        Me.select_icon_jigglypuff.Name = "select_icon_jigglypuff"
        resources.ApplyResources(Me.select_icon_jigglypuff, "select_icon_jigglypuff")
        '
        'select_icon_kirby
        '
        Me.select_icon_kirby.Name = "select_icon_kirby"
        resources.ApplyResources(Me.select_icon_kirby, "select_icon_kirby")
        '
        'LPToolStripMenuItem
        '
        Me.LPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.select_icon_link, Me.select_icon_luigi, Me.select_icon_mario, Me.select_icon_marth, Me.select_icon_mewtwo, Me.select_icon_mrgameandwatch, Me.select_icon_ness})
        Me.LPToolStripMenuItem.Name = "LPToolStripMenuItem"
        resources.ApplyResources(Me.LPToolStripMenuItem, "LPToolStripMenuItem")
        '
        'select_icon_link
        '
        Me.select_icon_link.Name = "select_icon_link"
        resources.ApplyResources(Me.select_icon_link, "select_icon_link")
        '
        'select_icon_luigi
        '
        Me.select_icon_luigi.Name = "select_icon_luigi"
        resources.ApplyResources(Me.select_icon_luigi, "select_icon_luigi")
        '
        'select_icon_mario
        '
        Me.select_icon_mario.Name = "select_icon_mario"
        resources.ApplyResources(Me.select_icon_mario, "select_icon_mario")
        '
        'select_icon_marth
        '
        Me.select_icon_marth.Name = "select_icon_marth"
        resources.ApplyResources(Me.select_icon_marth, "select_icon_marth")
        '
        'select_icon_mewtwo
        '
        Me.select_icon_mewtwo.Name = "select_icon_mewtwo"
        resources.ApplyResources(Me.select_icon_mewtwo, "select_icon_mewtwo")
        '
        'select_icon_mrgameandwatch
        '
        Me.select_icon_mrgameandwatch.Name = "select_icon_mrgameandwatch"
        resources.ApplyResources(Me.select_icon_mrgameandwatch, "select_icon_mrgameandwatch")
        '
        'select_icon_ness
        '
        Me.select_icon_ness.Name = "select_icon_ness"
        resources.ApplyResources(Me.select_icon_ness, "select_icon_ness")
        '
        'MZToolStripMenuItem
        '
        Me.MZToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.select_icon_peach, Me.select_icon_daisy, Me.select_icon_pichu, Me.select_icon_pikachu, Me.select_icon_roy, Me.select_icon_samus, Me.select_icon_sheik, Me.select_icon_yoshi, Me.select_icon_younglink, Me.select_icon_zelda})
        Me.MZToolStripMenuItem.Name = "MZToolStripMenuItem"
        resources.ApplyResources(Me.MZToolStripMenuItem, "MZToolStripMenuItem")
        '
        'select_icon_peach
        '
        Me.select_icon_peach.Name = "select_icon_peach"
        resources.ApplyResources(Me.select_icon_peach, "select_icon_peach")
        '
        'select_icon_daisy
        '
        Me.select_icon_daisy.Name = "select_icon_daisy"
        resources.ApplyResources(Me.select_icon_daisy, "select_icon_daisy")
        '
        'select_icon_pichu
        '
        Me.select_icon_pichu.Name = "select_icon_pichu"
        resources.ApplyResources(Me.select_icon_pichu, "select_icon_pichu")
        '
        'select_icon_pikachu
        '
        Me.select_icon_pikachu.Name = "select_icon_pikachu"
        resources.ApplyResources(Me.select_icon_pikachu, "select_icon_pikachu")
        '
        'select_icon_roy
        '
        Me.select_icon_roy.Name = "select_icon_roy"
        resources.ApplyResources(Me.select_icon_roy, "select_icon_roy")
        '
        'select_icon_samus
        '
        Me.select_icon_samus.Name = "select_icon_samus"
        resources.ApplyResources(Me.select_icon_samus, "select_icon_samus")
        '
        'select_icon_sheik
        '
        Me.select_icon_sheik.Name = "select_icon_sheik"
        resources.ApplyResources(Me.select_icon_sheik, "select_icon_sheik")
        '
        'select_icon_yoshi
        '
        Me.select_icon_yoshi.Name = "select_icon_yoshi"
        resources.ApplyResources(Me.select_icon_yoshi, "select_icon_yoshi")
        '
        'select_icon_younglink
        '
        Me.select_icon_younglink.Name = "select_icon_younglink"
        resources.ApplyResources(Me.select_icon_younglink, "select_icon_younglink")
        '
        'select_icon_zelda
        '
        Me.select_icon_zelda.Name = "select_icon_zelda"
        resources.ApplyResources(Me.select_icon_zelda, "select_icon_zelda")
        '
        'special_separator
        '
        Me.special_separator.Name = "special_separator"
        resources.ApplyResources(Me.special_separator, "special_separator")
        '
        'special_list
        '
        Me.special_list.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.select_icon_kappa, Me.select_icon_cherry, Me.select_icon_plup, Me.select_icon_colbol, Me.select_icon_hbox})
        Me.special_list.Name = "special_list"
        resources.ApplyResources(Me.special_list, "special_list")
        '
        'select_icon_kappa
        '
        Me.select_icon_kappa.Name = "select_icon_kappa"
        resources.ApplyResources(Me.select_icon_kappa, "select_icon_kappa")
        '
        'select_icon_cherry
        '
        Me.select_icon_cherry.Name = "select_icon_cherry"
        resources.ApplyResources(Me.select_icon_cherry, "select_icon_cherry")
        '
        'select_icon_plup
        '
        Me.select_icon_plup.Name = "select_icon_plup"
        resources.ApplyResources(Me.select_icon_plup, "select_icon_plup")
        '
        'select_icon_colbol
        '
        Me.select_icon_colbol.Name = "select_icon_colbol"
        resources.ApplyResources(Me.select_icon_colbol, "select_icon_colbol")
        '
        'select_icon_hbox
        '
        Me.select_icon_hbox.Name = "select_icon_hbox"
        resources.ApplyResources(Me.select_icon_hbox, "select_icon_hbox")
        '
        'score_select
        '
        Me.score_select.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.TextToolStripMenuItem})
        Me.score_select.Name = "score_select"
        resources.ApplyResources(Me.score_select, "score_select")
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.set_score_0_2, Me.set_score_1_2, Me.set_score_2_2})
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        resources.ApplyResources(Me.ToolStripMenuItem12, "ToolStripMenuItem12")
        '
        'set_score_0_2
        '
        resources.ApplyResources(Me.set_score_0_2, "set_score_0_2")
        Me.set_score_0_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.set_score_0_2.Image = Global.NorroLia.My.Resources.Resources.bo3_0_2
        Me.set_score_0_2.Name = "set_score_0_2"
        '
        'set_score_1_2
        '
        resources.ApplyResources(Me.set_score_1_2, "set_score_1_2")
        Me.set_score_1_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.set_score_1_2.Image = Global.NorroLia.My.Resources.Resources.bo3_1_2
        Me.set_score_1_2.Name = "set_score_1_2"
        '
        'set_score_2_2
        '
        resources.ApplyResources(Me.set_score_2_2, "set_score_2_2")
        Me.set_score_2_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.set_score_2_2.Image = Global.NorroLia.My.Resources.Resources.bo3_2_2
        Me.set_score_2_2.Name = "set_score_2_2"
        '
        'TextToolStripMenuItem
        '
        Me.TextToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.set_score_0_3, Me.set_score_1_3, Me.set_score_2_3, Me.set_score_3_3})
        Me.TextToolStripMenuItem.Name = "TextToolStripMenuItem"
        resources.ApplyResources(Me.TextToolStripMenuItem, "TextToolStripMenuItem")
        '
        'set_score_0_3
        '
        resources.ApplyResources(Me.set_score_0_3, "set_score_0_3")
        Me.set_score_0_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.set_score_0_3.Image = Global.NorroLia.My.Resources.Resources.bo5_0_3
        Me.set_score_0_3.Name = "set_score_0_3"
        '
        'set_score_1_3
        '
        resources.ApplyResources(Me.set_score_1_3, "set_score_1_3")
        Me.set_score_1_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.set_score_1_3.Image = Global.NorroLia.My.Resources.Resources.bo5_1_3
        Me.set_score_1_3.Name = "set_score_1_3"
        '
        'set_score_2_3
        '
        resources.ApplyResources(Me.set_score_2_3, "set_score_2_3")
        Me.set_score_2_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.set_score_2_3.Image = Global.NorroLia.My.Resources.Resources.bo5_2_3
        Me.set_score_2_3.Name = "set_score_2_3"
        '
        'set_score_3_3
        '
        resources.ApplyResources(Me.set_score_3_3, "set_score_3_3")
        Me.set_score_3_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.set_score_3_3.Image = Global.NorroLia.My.Resources.Resources.bo5_3_3
        Me.set_score_3_3.Name = "set_score_3_3"
        '
        'go_transparent
        '
        Me.go_transparent.Interval = 5000
        '
        'show_image_background_p1
        '
        Me.show_image_background_p1.BackgroundImage = Global.NorroLia.My.Resources.Resources.template_box
        Me.show_image_background_p1.Controls.Add(Me.show_image_p1)
        resources.ApplyResources(Me.show_image_background_p1, "show_image_background_p1")
        Me.show_image_background_p1.Name = "show_image_background_p1"
        '
        'show_image_p1
        '
        Me.show_image_p1.BackColor = System.Drawing.Color.Transparent
        Me.show_image_p1.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.show_image_p1.Image = Global.NorroLia.My.Resources.Resources.character_icon_border
        resources.ApplyResources(Me.show_image_p1, "show_image_p1")
        Me.show_image_p1.Name = "show_image_p1"
        Me.show_image_p1.TabStop = False
        '
        'image_menu
        '
        Me.image_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.image_align_left, Me.image_center_horizontal, Me.image_align_right, Me.ToolStripSeparator13, Me.image_align_top, Me.image_center_vertical, Me.image_align_bottom, Me.ToolStripSeparator4, Me.image_center})
        Me.image_menu.Name = "image_menu"
        resources.ApplyResources(Me.image_menu, "image_menu")
        '
        'image_align_left
        '
        Me.image_align_left.Name = "image_align_left"
        resources.ApplyResources(Me.image_align_left, "image_align_left")
        '
        'image_center_horizontal
        '
        Me.image_center_horizontal.Name = "image_center_horizontal"
        resources.ApplyResources(Me.image_center_horizontal, "image_center_horizontal")
        '
        'image_align_right
        '
        Me.image_align_right.Name = "image_align_right"
        resources.ApplyResources(Me.image_align_right, "image_align_right")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'image_align_top
        '
        Me.image_align_top.Name = "image_align_top"
        resources.ApplyResources(Me.image_align_top, "image_align_top")
        '
        'image_center_vertical
        '
        Me.image_center_vertical.Name = "image_center_vertical"
        resources.ApplyResources(Me.image_center_vertical, "image_center_vertical")
        '
        'image_align_bottom
        '
        Me.image_align_bottom.Name = "image_align_bottom"
        resources.ApplyResources(Me.image_align_bottom, "image_align_bottom")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'image_center
        '
        Me.image_center.Name = "image_center"
        resources.ApplyResources(Me.image_center, "image_center")
        '
        'show_image_background_p2
        '
        Me.show_image_background_p2.BackgroundImage = Global.NorroLia.My.Resources.Resources.template_box
        Me.show_image_background_p2.Controls.Add(Me.show_image_p2)
        resources.ApplyResources(Me.show_image_background_p2, "show_image_background_p2")
        Me.show_image_background_p2.Name = "show_image_background_p2"
        '
        'show_image_p2
        '
        Me.show_image_p2.BackColor = System.Drawing.Color.Transparent
        Me.show_image_p2.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.show_image_p2.Image = Global.NorroLia.My.Resources.Resources.character_icon_border
        resources.ApplyResources(Me.show_image_p2, "show_image_p2")
        Me.show_image_p2.Name = "show_image_p2"
        Me.show_image_p2.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel13.Controls.Add(Me.show_image_background_p2)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Panel14.Controls.Add(Me.show_image_background_p1)
        resources.ApplyResources(Me.Panel14, "Panel14")
        Me.Panel14.Name = "Panel14"
        '
        'music_menu
        '
        Me.music_menu.Name = "music_menu"
        resources.ApplyResources(Me.music_menu, "music_menu")
        '
        'scan_music
        '
        Me.scan_music.Interval = 500
        '
        'player_colors
        '
        Me.player_colors.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.player_color_default, Me.ToolStripSeparator14, Me.player_color_red, Me.player_color_green, Me.player_color_blue, Me.ToolStripSeparator18, Me.player_color_light, Me.player_color_dark, Me.player_color_rainbow, Me.ToolStripSeparator19, Me.player_color_custom, Me.color_output})
        Me.player_colors.Name = "player_colors"
        resources.ApplyResources(Me.player_colors, "player_colors")
        '
        'player_color_default
        '
        Me.player_color_default.Name = "player_color_default"
        resources.ApplyResources(Me.player_color_default, "player_color_default")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'player_color_red
        '
        Me.player_color_red.Name = "player_color_red"
        resources.ApplyResources(Me.player_color_red, "player_color_red")
        '
        'player_color_green
        '
        Me.player_color_green.Name = "player_color_green"
        resources.ApplyResources(Me.player_color_green, "player_color_green")
        '
        'player_color_blue
        '
        Me.player_color_blue.Name = "player_color_blue"
        resources.ApplyResources(Me.player_color_blue, "player_color_blue")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'player_color_light
        '
        Me.player_color_light.Name = "player_color_light"
        resources.ApplyResources(Me.player_color_light, "player_color_light")
        '
        'player_color_dark
        '
        Me.player_color_dark.Name = "player_color_dark"
        resources.ApplyResources(Me.player_color_dark, "player_color_dark")
        '
        'player_color_rainbow
        '
        Me.player_color_rainbow.Name = "player_color_rainbow"
        resources.ApplyResources(Me.player_color_rainbow, "player_color_rainbow")
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'player_color_custom
        '
        resources.ApplyResources(Me.player_color_custom, "player_color_custom")
        Me.player_color_custom.Name = "player_color_custom"
        '
        'color_output
        '
        Me.color_output.Name = "color_output"
        Me.color_output.ReadOnly = True
        resources.ApplyResources(Me.color_output, "color_output")
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Panel14)
        Me.Panel19.Controls.Add(Me.Panel13)
        resources.ApplyResources(Me.Panel19, "Panel19")
        Me.Panel19.Name = "Panel19"
        '
        'camera_updater
        '
        Me.camera_updater.Enabled = True
        '
        'window_main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.main_menu_strip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.main_menu_strip
        Me.MaximizeBox = False
        Me.Name = "window_main"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.main_menu_strip.ResumeLayout(False)
        Me.main_menu_strip.PerformLayout()
        Me.tray_menu.ResumeLayout(False)
        Me.menu_flash.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.panel_s1.ResumeLayout(False)
        Me.panel_s1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.music_note, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.custom_remove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.custom_add, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.character_select.ResumeLayout(False)
        Me.score_select.ResumeLayout(False)
        Me.show_image_background_p1.ResumeLayout(False)
        CType(Me.show_image_p1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.image_menu.ResumeLayout(False)
        Me.show_image_background_p2.ResumeLayout(False)
        CType(Me.show_image_p2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.player_colors.ResumeLayout(False)
        Me.player_colors.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
