<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class window_irc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.irc_chat_box = New System.Windows.Forms.TextBox()
        Me.irc_send_button = New System.Windows.Forms.Button()
        Me.irc_command_select = New System.Windows.Forms.ComboBox()
        Me.irc_status_strip = New System.Windows.Forms.StatusStrip()
        Me.irc_connection_status = New System.Windows.Forms.ToolStripDropDownButton()
        Me.irc_main_connect = New System.Windows.Forms.ToolStripMenuItem()
        Me.irc_channel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.irc_whispering_status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.irc_check_status_timer = New System.Windows.Forms.Timer(Me.components)
        Me.irc_display = New System.Windows.Forms.RichTextBox()
        Me.irc_status_strip.SuspendLayout()
        Me.SuspendLayout()
        '
        'irc_chat_box
        '
        Me.irc_chat_box.Location = New System.Drawing.Point(98, 230)
        Me.irc_chat_box.Name = "irc_chat_box"
        Me.irc_chat_box.Size = New System.Drawing.Size(183, 20)
        Me.irc_chat_box.TabIndex = 1
        '
        'irc_send_button
        '
        Me.irc_send_button.Location = New System.Drawing.Point(287, 228)
        Me.irc_send_button.Name = "irc_send_button"
        Me.irc_send_button.Size = New System.Drawing.Size(75, 23)
        Me.irc_send_button.TabIndex = 2
        Me.irc_send_button.Text = "Send"
        Me.irc_send_button.UseVisualStyleBackColor = True
        '
        'irc_command_select
        '
        Me.irc_command_select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.irc_command_select.FormattingEnabled = True
        Me.irc_command_select.Items.AddRange(New Object() {"[Free]", "Join", "Chat", "Whisper"})
        Me.irc_command_select.Location = New System.Drawing.Point(12, 229)
        Me.irc_command_select.Name = "irc_command_select"
        Me.irc_command_select.Size = New System.Drawing.Size(80, 21)
        Me.irc_command_select.TabIndex = 3
        '
        'irc_status_strip
        '
        Me.irc_status_strip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.irc_connection_status, Me.irc_channel, Me.ToolStripStatusLabel1, Me.irc_whispering_status})
        Me.irc_status_strip.Location = New System.Drawing.Point(0, 259)
        Me.irc_status_strip.Name = "irc_status_strip"
        Me.irc_status_strip.Size = New System.Drawing.Size(374, 22)
        Me.irc_status_strip.SizingGrip = False
        Me.irc_status_strip.TabIndex = 12
        Me.irc_status_strip.Text = "StatusStrip1"
        '
        'irc_connection_status
        '
        Me.irc_connection_status.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.irc_connection_status.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.irc_main_connect})
        Me.irc_connection_status.Image = My.Resources.Resources.irc_connect_0
        Me.irc_connection_status.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.irc_connection_status.Name = "irc_connection_status"
        Me.irc_connection_status.ShowDropDownArrow = False
        Me.irc_connection_status.Size = New System.Drawing.Size(20, 20)
        '
        'irc_main_connect
        '
        Me.irc_main_connect.Name = "irc_main_connect"
        Me.irc_main_connect.Size = New System.Drawing.Size(152, 22)
        Me.irc_main_connect.Text = "Connect"
        '
        'irc_channel
        '
        Me.irc_channel.Name = "irc_channel"
        Me.irc_channel.Size = New System.Drawing.Size(67, 17)
        Me.irc_channel.Text = "irc_channel"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(311, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'irc_whispering_status
        '
        Me.irc_whispering_status.Name = "irc_whispering_status"
        Me.irc_whispering_status.Size = New System.Drawing.Size(115, 17)
        Me.irc_whispering_status.Text = "Whispering Disabled"
        '
        'irc_check_status_timer
        '
        Me.irc_check_status_timer.Enabled = True
        '
        'irc_display
        '
        Me.irc_display.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.irc_display.Location = New System.Drawing.Point(12, 5)
        Me.irc_display.Name = "irc_display"
        Me.irc_display.ReadOnly = True
        Me.irc_display.Size = New System.Drawing.Size(350, 215)
        Me.irc_display.TabIndex = 15
        Me.irc_display.Text = ""
        Me.irc_display.WordWrap = False
        '
        'window_irc
        '
        Me.AcceptButton = Me.irc_send_button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 281)
        Me.Controls.Add(Me.irc_display)
        Me.Controls.Add(Me.irc_status_strip)
        Me.Controls.Add(Me.irc_command_select)
        Me.Controls.Add(Me.irc_send_button)
        Me.Controls.Add(Me.irc_chat_box)
        Me.Name = "window_irc"
        Me.Text = "Twitch IRC Monitor"
        Me.irc_status_strip.ResumeLayout(False)
        Me.irc_status_strip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents irc_chat_box As System.Windows.Forms.TextBox
    Friend WithEvents irc_send_button As System.Windows.Forms.Button
    Friend WithEvents irc_command_select As System.Windows.Forms.ComboBox
    Friend WithEvents irc_status_strip As System.Windows.Forms.StatusStrip
    Friend WithEvents irc_channel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents irc_connection_status As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents irc_main_connect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents irc_check_status_timer As System.Windows.Forms.Timer
    Friend WithEvents irc_whispering_status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents irc_display As System.Windows.Forms.RichTextBox
End Class
