<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class customize_taskbar
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Combo_status = New System.Windows.Forms.ComboBox()
        Me.chk_tb_small_icons = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_lock_all_tb_settings = New System.Windows.Forms.CheckBox()
        Me.chk_tb_Lock = New System.Windows.Forms.CheckBox()
        Me.chk_tb_thumbnails = New System.Windows.Forms.CheckBox()
        Me.chk_remove_tb = New System.Windows.Forms.CheckBox()
        Me.txt_time_format = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chk_hide_tb_clock = New System.Windows.Forms.CheckBox()
        Me.chk_disable_notify_grp = New System.Windows.Forms.CheckBox()
        Me.grp_notify_icons = New System.Windows.Forms.GroupBox()
        Me.chk_hide_battery_meter = New System.Windows.Forms.CheckBox()
        Me.chk_hide_vol_icon = New System.Windows.Forms.CheckBox()
        Me.chk_network_icon = New System.Windows.Forms.CheckBox()
        Me.chk_hide_action_center = New System.Windows.Forms.CheckBox()
        Me.chk_notify_ballon_tips = New System.Windows.Forms.CheckBox()
        Me.chk_force_all_notify = New System.Windows.Forms.CheckBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grp_notify_icons.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.chk_disable_notify_grp)
        Me.GroupBox1.Controls.Add(Me.grp_notify_icons)
        Me.GroupBox1.Controls.Add(Me.ButtonSave)
        Me.GroupBox1.Controls.Add(Me.ButtonApply)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Combo_status)
        Me.GroupBox3.Controls.Add(Me.chk_tb_small_icons)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.chk_lock_all_tb_settings)
        Me.GroupBox3.Controls.Add(Me.chk_tb_Lock)
        Me.GroupBox3.Controls.Add(Me.chk_tb_thumbnails)
        Me.GroupBox3.Controls.Add(Me.chk_remove_tb)
        Me.GroupBox3.Controls.Add(Me.txt_time_format)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.chk_hide_tb_clock)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(626, 170)
        Me.GroupBox3.TabIndex = 109
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Taskbar"
        '
        'Combo_status
        '
        Me.Combo_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_status.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Combo_status.FormattingEnabled = True
        Me.Combo_status.Items.AddRange(New Object() {"Always combine, hide labeles", "Combine when Taskbar is full", "Never combine"})
        Me.Combo_status.Location = New System.Drawing.Point(370, 18)
        Me.Combo_status.Name = "Combo_status"
        Me.Combo_status.Size = New System.Drawing.Size(215, 23)
        Me.Combo_status.TabIndex = 112
        '
        'chk_tb_small_icons
        '
        Me.chk_tb_small_icons.AutoSize = True
        Me.chk_tb_small_icons.Location = New System.Drawing.Point(371, 60)
        Me.chk_tb_small_icons.Name = "chk_tb_small_icons"
        Me.chk_tb_small_icons.Size = New System.Drawing.Size(130, 19)
        Me.chk_tb_small_icons.TabIndex = 113
        Me.chk_tb_small_icons.Text = "Taskbar Small Icons"
        Me.chk_tb_small_icons.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(272, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 15)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Taskbar Buttons"
        '
        'chk_lock_all_tb_settings
        '
        Me.chk_lock_all_tb_settings.AutoSize = True
        Me.chk_lock_all_tb_settings.Location = New System.Drawing.Point(34, 135)
        Me.chk_lock_all_tb_settings.Name = "chk_lock_all_tb_settings"
        Me.chk_lock_all_tb_settings.Size = New System.Drawing.Size(155, 19)
        Me.chk_lock_all_tb_settings.TabIndex = 112
        Me.chk_lock_all_tb_settings.Text = "Lock all Taskbar Settings"
        Me.chk_lock_all_tb_settings.UseVisualStyleBackColor = True
        '
        'chk_tb_Lock
        '
        Me.chk_tb_Lock.AutoSize = True
        Me.chk_tb_Lock.Location = New System.Drawing.Point(34, 23)
        Me.chk_tb_Lock.Name = "chk_tb_Lock"
        Me.chk_tb_Lock.Size = New System.Drawing.Size(115, 19)
        Me.chk_tb_Lock.TabIndex = 110
        Me.chk_tb_Lock.Text = "Lock the Taskbar"
        Me.chk_tb_Lock.UseVisualStyleBackColor = True
        '
        'chk_tb_thumbnails
        '
        Me.chk_tb_thumbnails.AutoSize = True
        Me.chk_tb_thumbnails.Location = New System.Drawing.Point(34, 97)
        Me.chk_tb_thumbnails.Name = "chk_tb_thumbnails"
        Me.chk_tb_thumbnails.Size = New System.Drawing.Size(171, 19)
        Me.chk_tb_thumbnails.TabIndex = 111
        Me.chk_tb_thumbnails.Text = "Disable Taskbar thumbnails"
        Me.chk_tb_thumbnails.UseVisualStyleBackColor = True
        '
        'chk_remove_tb
        '
        Me.chk_remove_tb.AutoSize = True
        Me.chk_remove_tb.Location = New System.Drawing.Point(34, 60)
        Me.chk_remove_tb.Name = "chk_remove_tb"
        Me.chk_remove_tb.Size = New System.Drawing.Size(219, 19)
        Me.chk_remove_tb.TabIndex = 110
        Me.chk_remove_tb.Text = "Remove the Toolbars on the Taskbar"
        Me.chk_remove_tb.UseVisualStyleBackColor = True
        '
        'txt_time_format
        '
        Me.txt_time_format.Location = New System.Drawing.Point(445, 131)
        Me.txt_time_format.MaxLength = 20
        Me.txt_time_format.Name = "txt_time_format"
        Me.txt_time_format.Size = New System.Drawing.Size(124, 23)
        Me.txt_time_format.TabIndex = 109
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(368, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Time format"
        '
        'chk_hide_tb_clock
        '
        Me.chk_hide_tb_clock.AutoSize = True
        Me.chk_hide_tb_clock.Location = New System.Drawing.Point(371, 97)
        Me.chk_hide_tb_clock.Name = "chk_hide_tb_clock"
        Me.chk_hide_tb_clock.Size = New System.Drawing.Size(126, 19)
        Me.chk_hide_tb_clock.TabIndex = 0
        Me.chk_hide_tb_clock.Text = "Hide Taskbar clock"
        Me.chk_hide_tb_clock.UseVisualStyleBackColor = True
        '
        'chk_disable_notify_grp
        '
        Me.chk_disable_notify_grp.AutoSize = True
        Me.chk_disable_notify_grp.Location = New System.Drawing.Point(16, 193)
        Me.chk_disable_notify_grp.Name = "chk_disable_notify_grp"
        Me.chk_disable_notify_grp.Size = New System.Drawing.Size(166, 19)
        Me.chk_disable_notify_grp.TabIndex = 0
        Me.chk_disable_notify_grp.Text = "Disable Notifications Icons"
        Me.chk_disable_notify_grp.UseVisualStyleBackColor = True
        '
        'grp_notify_icons
        '
        Me.grp_notify_icons.Controls.Add(Me.chk_hide_battery_meter)
        Me.grp_notify_icons.Controls.Add(Me.chk_hide_vol_icon)
        Me.grp_notify_icons.Controls.Add(Me.chk_network_icon)
        Me.grp_notify_icons.Controls.Add(Me.chk_hide_action_center)
        Me.grp_notify_icons.Controls.Add(Me.chk_notify_ballon_tips)
        Me.grp_notify_icons.Controls.Add(Me.chk_force_all_notify)
        Me.grp_notify_icons.Location = New System.Drawing.Point(6, 195)
        Me.grp_notify_icons.Name = "grp_notify_icons"
        Me.grp_notify_icons.Size = New System.Drawing.Size(626, 147)
        Me.grp_notify_icons.TabIndex = 108
        Me.grp_notify_icons.TabStop = False
        '
        'chk_hide_battery_meter
        '
        Me.chk_hide_battery_meter.AutoSize = True
        Me.chk_hide_battery_meter.Location = New System.Drawing.Point(371, 107)
        Me.chk_hide_battery_meter.Name = "chk_hide_battery_meter"
        Me.chk_hide_battery_meter.Size = New System.Drawing.Size(125, 19)
        Me.chk_hide_battery_meter.TabIndex = 6
        Me.chk_hide_battery_meter.Text = "Hide Battery Meter"
        Me.chk_hide_battery_meter.UseVisualStyleBackColor = True
        '
        'chk_hide_vol_icon
        '
        Me.chk_hide_vol_icon.AutoSize = True
        Me.chk_hide_vol_icon.Location = New System.Drawing.Point(371, 70)
        Me.chk_hide_vol_icon.Name = "chk_hide_vol_icon"
        Me.chk_hide_vol_icon.Size = New System.Drawing.Size(121, 19)
        Me.chk_hide_vol_icon.TabIndex = 5
        Me.chk_hide_vol_icon.Text = "Hide Volume Icon"
        Me.chk_hide_vol_icon.UseVisualStyleBackColor = True
        '
        'chk_network_icon
        '
        Me.chk_network_icon.AutoSize = True
        Me.chk_network_icon.Location = New System.Drawing.Point(371, 32)
        Me.chk_network_icon.Name = "chk_network_icon"
        Me.chk_network_icon.Size = New System.Drawing.Size(125, 19)
        Me.chk_network_icon.TabIndex = 4
        Me.chk_network_icon.Text = "Hide Network Icon"
        Me.chk_network_icon.UseVisualStyleBackColor = True
        '
        'chk_hide_action_center
        '
        Me.chk_hide_action_center.AutoSize = True
        Me.chk_hide_action_center.Location = New System.Drawing.Point(34, 107)
        Me.chk_hide_action_center.Name = "chk_hide_action_center"
        Me.chk_hide_action_center.Size = New System.Drawing.Size(153, 19)
        Me.chk_hide_action_center.TabIndex = 3
        Me.chk_hide_action_center.Text = "Hide Action Center Icon"
        Me.chk_hide_action_center.UseVisualStyleBackColor = True
        '
        'chk_notify_ballon_tips
        '
        Me.chk_notify_ballon_tips.AutoSize = True
        Me.chk_notify_ballon_tips.Location = New System.Drawing.Point(34, 70)
        Me.chk_notify_ballon_tips.Name = "chk_notify_ballon_tips"
        Me.chk_notify_ballon_tips.Size = New System.Drawing.Size(218, 19)
        Me.chk_notify_ballon_tips.TabIndex = 2
        Me.chk_notify_ballon_tips.Text = "Disable Notification Area Ballon Tips"
        Me.chk_notify_ballon_tips.UseVisualStyleBackColor = True
        '
        'chk_force_all_notify
        '
        Me.chk_force_all_notify.AutoSize = True
        Me.chk_force_all_notify.Location = New System.Drawing.Point(34, 32)
        Me.chk_force_all_notify.Name = "chk_force_all_notify"
        Me.chk_force_all_notify.Size = New System.Drawing.Size(212, 19)
        Me.chk_force_all_notify.TabIndex = 1
        Me.chk_force_all_notify.Text = "Force to show all Notification Icons"
        Me.chk_force_all_notify.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(530, 407)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(87, 30)
        Me.ButtonSave.TabIndex = 107
        Me.ButtonSave.Text = "&Restore"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonApply
        '
        Me.ButtonApply.Location = New System.Drawing.Point(429, 407)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(87, 30)
        Me.ButtonApply.TabIndex = 106
        Me.ButtonApply.Text = "&Apply"
        Me.ButtonApply.UseVisualStyleBackColor = True
        '
        'customize_taskbar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "customize_taskbar"
        Me.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grp_notify_icons.ResumeLayout(False)
        Me.grp_notify_icons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents grp_notify_icons As System.Windows.Forms.GroupBox
    Friend WithEvents chk_disable_notify_grp As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_time_format As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk_hide_tb_clock As System.Windows.Forms.CheckBox
    Friend WithEvents chk_remove_tb As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tb_thumbnails As System.Windows.Forms.CheckBox
    Friend WithEvents chk_lock_all_tb_settings As System.Windows.Forms.CheckBox
    Friend WithEvents chk_hide_battery_meter As System.Windows.Forms.CheckBox
    Friend WithEvents chk_hide_vol_icon As System.Windows.Forms.CheckBox
    Friend WithEvents chk_network_icon As System.Windows.Forms.CheckBox
    Friend WithEvents chk_hide_action_center As System.Windows.Forms.CheckBox
    Friend WithEvents chk_notify_ballon_tips As System.Windows.Forms.CheckBox
    Friend WithEvents chk_force_all_notify As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tb_small_icons As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tb_Lock As System.Windows.Forms.CheckBox
    Friend WithEvents Combo_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
