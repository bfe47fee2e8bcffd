<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class explorer_customize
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk_hide_all_on_desktop = New System.Windows.Forms.CheckBox()
        Me.chk_thumbnail_preview = New System.Windows.Forms.CheckBox()
        Me.chk_menubar = New System.Windows.Forms.CheckBox()
        Me.chk_hidden_Files = New System.Windows.Forms.CheckBox()
        Me.chk_extension = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.tb_blink = New System.Windows.Forms.TrackBar()
        Me.lbl_caret_width = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.num_caret_width = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.num_keybrd_speed = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.num_keybrd_delay = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chk_prefix = New System.Windows.Forms.CheckBox()
        Me.chk_version = New System.Windows.Forms.CheckBox()
        Me.chk_remove_arrow = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.num_douple_click_speed = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.num_aero = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.num_mouse_pop_delays = New System.Windows.Forms.NumericUpDown()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.tb_blink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_caret_width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_keybrd_speed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_keybrd_delay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.num_douple_click_speed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_aero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_mouse_pop_delays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.ButtonSave)
        Me.GroupBox1.Controls.Add(Me.ButtonApply)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk_hide_all_on_desktop)
        Me.GroupBox2.Controls.Add(Me.chk_thumbnail_preview)
        Me.GroupBox2.Controls.Add(Me.chk_menubar)
        Me.GroupBox2.Controls.Add(Me.chk_hidden_Files)
        Me.GroupBox2.Controls.Add(Me.chk_extension)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(626, 130)
        Me.GroupBox2.TabIndex = 113
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Common"
        '
        'chk_hide_all_on_desktop
        '
        Me.chk_hide_all_on_desktop.AutoSize = True
        Me.chk_hide_all_on_desktop.Location = New System.Drawing.Point(17, 99)
        Me.chk_hide_all_on_desktop.Name = "chk_hide_all_on_desktop"
        Me.chk_hide_all_on_desktop.Size = New System.Drawing.Size(161, 19)
        Me.chk_hide_all_on_desktop.TabIndex = 4
        Me.chk_hide_all_on_desktop.Text = "Hide all items on Desktop"
        Me.chk_hide_all_on_desktop.UseVisualStyleBackColor = True
        '
        'chk_thumbnail_preview
        '
        Me.chk_thumbnail_preview.AutoSize = True
        Me.chk_thumbnail_preview.Location = New System.Drawing.Point(369, 63)
        Me.chk_thumbnail_preview.Name = "chk_thumbnail_preview"
        Me.chk_thumbnail_preview.Size = New System.Drawing.Size(227, 19)
        Me.chk_thumbnail_preview.TabIndex = 3
        Me.chk_thumbnail_preview.Text = "Disable Thumbnail Preview in Explorer"
        Me.chk_thumbnail_preview.UseVisualStyleBackColor = True
        '
        'chk_menubar
        '
        Me.chk_menubar.AutoSize = True
        Me.chk_menubar.Location = New System.Drawing.Point(17, 63)
        Me.chk_menubar.Name = "chk_menubar"
        Me.chk_menubar.Size = New System.Drawing.Size(164, 19)
        Me.chk_menubar.TabIndex = 2
        Me.chk_menubar.Text = "Show Menubar in Explorer"
        Me.chk_menubar.UseVisualStyleBackColor = True
        '
        'chk_hidden_Files
        '
        Me.chk_hidden_Files.AutoSize = True
        Me.chk_hidden_Files.Location = New System.Drawing.Point(369, 29)
        Me.chk_hidden_Files.Name = "chk_hidden_Files"
        Me.chk_hidden_Files.Size = New System.Drawing.Size(123, 19)
        Me.chk_hidden_Files.TabIndex = 1
        Me.chk_hidden_Files.Text = "Show Hidden Files"
        Me.chk_hidden_Files.UseVisualStyleBackColor = True
        '
        'chk_extension
        '
        Me.chk_extension.AutoSize = True
        Me.chk_extension.Location = New System.Drawing.Point(17, 29)
        Me.chk_extension.Name = "chk_extension"
        Me.chk_extension.Size = New System.Drawing.Size(130, 19)
        Me.chk_extension.TabIndex = 0
        Me.chk_extension.Text = "Hide File Extensions"
        Me.chk_extension.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tb_blink)
        Me.GroupBox5.Controls.Add(Me.lbl_caret_width)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.num_caret_width)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.num_keybrd_speed)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.num_keybrd_delay)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 151)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(626, 94)
        Me.GroupBox5.TabIndex = 112
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Keyboard"
        '
        'tb_blink
        '
        Me.tb_blink.AutoSize = False
        Me.tb_blink.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.tb_blink.Location = New System.Drawing.Point(445, 56)
        Me.tb_blink.Maximum = 11
        Me.tb_blink.Name = "tb_blink"
        Me.tb_blink.Size = New System.Drawing.Size(159, 31)
        Me.tb_blink.TabIndex = 9
        '
        'lbl_caret_width
        '
        Me.lbl_caret_width.BackColor = System.Drawing.Color.Black
        Me.lbl_caret_width.Location = New System.Drawing.Point(509, 19)
        Me.lbl_caret_width.Name = "lbl_caret_width"
        Me.lbl_caret_width.Size = New System.Drawing.Size(1, 16)
        Me.lbl_caret_width.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(340, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 15)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Cursor Blink Rate"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(340, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 15)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Caret Width"
        '
        'num_caret_width
        '
        Me.num_caret_width.Location = New System.Drawing.Point(455, 17)
        Me.num_caret_width.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.num_caret_width.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_caret_width.Name = "num_caret_width"
        Me.num_caret_width.Size = New System.Drawing.Size(49, 23)
        Me.num_caret_width.TabIndex = 4
        Me.num_caret_width.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 15)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Repeat Rate"
        '
        'num_keybrd_speed
        '
        Me.num_keybrd_speed.Location = New System.Drawing.Point(133, 55)
        Me.num_keybrd_speed.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.num_keybrd_speed.Name = "num_keybrd_speed"
        Me.num_keybrd_speed.Size = New System.Drawing.Size(49, 23)
        Me.num_keybrd_speed.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Repeat Delay"
        '
        'num_keybrd_delay
        '
        Me.num_keybrd_delay.Location = New System.Drawing.Point(133, 17)
        Me.num_keybrd_delay.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.num_keybrd_delay.Name = "num_keybrd_delay"
        Me.num_keybrd_delay.Size = New System.Drawing.Size(49, 23)
        Me.num_keybrd_delay.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chk_prefix)
        Me.GroupBox4.Controls.Add(Me.chk_version)
        Me.GroupBox4.Controls.Add(Me.chk_remove_arrow)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.num_douple_click_speed)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.num_aero)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.num_mouse_pop_delays)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(626, 132)
        Me.GroupBox4.TabIndex = 111
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Mouse"
        '
        'chk_prefix
        '
        Me.chk_prefix.AutoSize = True
        Me.chk_prefix.Location = New System.Drawing.Point(610, 85)
        Me.chk_prefix.Name = "chk_prefix"
        Me.chk_prefix.Size = New System.Drawing.Size(238, 19)
        Me.chk_prefix.TabIndex = 8
        Me.chk_prefix.Text = "Remove 'Shortcut to' Prefix on shortcuts"
        Me.chk_prefix.UseVisualStyleBackColor = True
        Me.chk_prefix.Visible = False
        '
        'chk_version
        '
        Me.chk_version.AutoSize = True
        Me.chk_version.Location = New System.Drawing.Point(369, 60)
        Me.chk_version.Name = "chk_version"
        Me.chk_version.Size = New System.Drawing.Size(203, 19)
        Me.chk_version.TabIndex = 7
        Me.chk_version.Text = "Show window version on desktop"
        Me.chk_version.UseVisualStyleBackColor = True
        '
        'chk_remove_arrow
        '
        Me.chk_remove_arrow.AutoSize = True
        Me.chk_remove_arrow.Location = New System.Drawing.Point(369, 22)
        Me.chk_remove_arrow.Name = "chk_remove_arrow"
        Me.chk_remove_arrow.Size = New System.Drawing.Size(152, 19)
        Me.chk_remove_arrow.TabIndex = 6
        Me.chk_remove_arrow.Text = "Remove Shortcut Arrow"
        Me.chk_remove_arrow.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Double click speed"
        '
        'num_douple_click_speed
        '
        Me.num_douple_click_speed.Increment = New Decimal(New Integer() {70, 0, 0, 0})
        Me.num_douple_click_speed.Location = New System.Drawing.Point(283, 95)
        Me.num_douple_click_speed.Maximum = New Decimal(New Integer() {900, 0, 0, 0})
        Me.num_douple_click_speed.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num_douple_click_speed.Name = "num_douple_click_speed"
        Me.num_douple_click_speed.Size = New System.Drawing.Size(49, 23)
        Me.num_douple_click_speed.TabIndex = 4
        Me.num_douple_click_speed.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(253, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Aero Peek Desktop preview mouse hover delay"
        '
        'num_aero
        '
        Me.num_aero.Location = New System.Drawing.Point(283, 58)
        Me.num_aero.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num_aero.Name = "num_aero"
        Me.num_aero.Size = New System.Drawing.Size(49, 23)
        Me.num_aero.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(237, 15)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Mouse hover time before pop delays(in ms)"
        '
        'num_mouse_pop_delays
        '
        Me.num_mouse_pop_delays.Location = New System.Drawing.Point(283, 20)
        Me.num_mouse_pop_delays.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num_mouse_pop_delays.Name = "num_mouse_pop_delays"
        Me.num_mouse_pop_delays.Size = New System.Drawing.Size(49, 23)
        Me.num_mouse_pop_delays.TabIndex = 0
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
        'explorer_customize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "explorer_customize"
        Me.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.tb_blink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_caret_width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_keybrd_speed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_keybrd_delay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.num_douple_click_speed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_aero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_mouse_pop_delays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents num_caret_width As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents num_keybrd_speed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents num_keybrd_delay As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents num_douple_click_speed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents num_aero As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents num_mouse_pop_delays As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_extension As System.Windows.Forms.CheckBox
    Friend WithEvents chk_hidden_Files As System.Windows.Forms.CheckBox
    Friend WithEvents chk_remove_arrow As System.Windows.Forms.CheckBox
    Friend WithEvents chk_version As System.Windows.Forms.CheckBox
    Friend WithEvents chk_prefix As System.Windows.Forms.CheckBox
    Friend WithEvents chk_thumbnail_preview As System.Windows.Forms.CheckBox
    Friend WithEvents chk_menubar As System.Windows.Forms.CheckBox
    Friend WithEvents chk_hide_all_on_desktop As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_caret_width As System.Windows.Forms.Label
    Friend WithEvents tb_blink As System.Windows.Forms.TrackBar
End Class
