<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class custamize_login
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
        Me.chk_display_prev_logon = New System.Windows.Forms.CheckBox()
        Me.chk_disable_show_last_uname = New System.Windows.Forms.CheckBox()
        Me.chk_disable_startup_welcome_center = New System.Windows.Forms.CheckBox()
        Me.chk_hide_logon_welcome_screen = New System.Windows.Forms.CheckBox()
        Me.chk_disable_shutdown = New System.Windows.Forms.CheckBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.chk_notice = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.up_down_login_count = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_pw = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_user_name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grp_notice = New System.Windows.Forms.GroupBox()
        Me.txt_notice_messages = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_notice_caption = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.up_down_login_count, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_notice.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.ButtonSave)
        Me.GroupBox1.Controls.Add(Me.ButtonApply)
        Me.GroupBox1.Controls.Add(Me.chk_notice)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.grp_notice)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk_display_prev_logon)
        Me.GroupBox2.Controls.Add(Me.chk_disable_show_last_uname)
        Me.GroupBox2.Controls.Add(Me.chk_disable_startup_welcome_center)
        Me.GroupBox2.Controls.Add(Me.chk_hide_logon_welcome_screen)
        Me.GroupBox2.Controls.Add(Me.chk_disable_shutdown)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 213)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(623, 139)
        Me.GroupBox2.TabIndex = 108
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Other Logon Settings"
        '
        'chk_display_prev_logon
        '
        Me.chk_display_prev_logon.AutoSize = True
        Me.chk_display_prev_logon.Location = New System.Drawing.Point(316, 32)
        Me.chk_display_prev_logon.Name = "chk_display_prev_logon"
        Me.chk_display_prev_logon.Size = New System.Drawing.Size(204, 19)
        Me.chk_display_prev_logon.TabIndex = 106
        Me.chk_display_prev_logon.Text = "Display info about previous logon"
        Me.chk_display_prev_logon.UseVisualStyleBackColor = True
        '
        'chk_disable_show_last_uname
        '
        Me.chk_disable_show_last_uname.AutoSize = True
        Me.chk_disable_show_last_uname.Location = New System.Drawing.Point(19, 107)
        Me.chk_disable_show_last_uname.Name = "chk_disable_show_last_uname"
        Me.chk_disable_show_last_uname.Size = New System.Drawing.Size(209, 19)
        Me.chk_disable_show_last_uname.TabIndex = 105
        Me.chk_disable_show_last_uname.Text = "Disable showing the last Username"
        Me.chk_disable_show_last_uname.UseVisualStyleBackColor = True
        '
        'chk_disable_startup_welcome_center
        '
        Me.chk_disable_startup_welcome_center.AutoSize = True
        Me.chk_disable_startup_welcome_center.Location = New System.Drawing.Point(19, 70)
        Me.chk_disable_startup_welcome_center.Name = "chk_disable_startup_welcome_center"
        Me.chk_disable_startup_welcome_center.Size = New System.Drawing.Size(242, 19)
        Me.chk_disable_startup_welcome_center.TabIndex = 104
        Me.chk_disable_startup_welcome_center.Text = "Disable startup welcome center on logon"
        Me.chk_disable_startup_welcome_center.UseVisualStyleBackColor = True
        '
        'chk_hide_logon_welcome_screen
        '
        Me.chk_hide_logon_welcome_screen.AutoSize = True
        Me.chk_hide_logon_welcome_screen.Location = New System.Drawing.Point(316, 70)
        Me.chk_hide_logon_welcome_screen.Name = "chk_hide_logon_welcome_screen"
        Me.chk_hide_logon_welcome_screen.Size = New System.Drawing.Size(193, 19)
        Me.chk_hide_logon_welcome_screen.TabIndex = 103
        Me.chk_hide_logon_welcome_screen.Text = "Hide the logon welcome screen"
        Me.chk_hide_logon_welcome_screen.UseVisualStyleBackColor = True
        '
        'chk_disable_shutdown
        '
        Me.chk_disable_shutdown.AutoSize = True
        Me.chk_disable_shutdown.Location = New System.Drawing.Point(19, 32)
        Me.chk_disable_shutdown.Name = "chk_disable_shutdown"
        Me.chk_disable_shutdown.Size = New System.Drawing.Size(243, 19)
        Me.chk_disable_shutdown.TabIndex = 102
        Me.chk_disable_shutdown.Text = "Disable shotdown before logon Windows"
        Me.chk_disable_shutdown.UseVisualStyleBackColor = True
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
        'chk_notice
        '
        Me.chk_notice.AutoSize = True
        Me.chk_notice.Location = New System.Drawing.Point(20, 15)
        Me.chk_notice.Name = "chk_notice"
        Me.chk_notice.Size = New System.Drawing.Size(203, 19)
        Me.chk_notice.TabIndex = 101
        Me.chk_notice.Text = "Legal Notice Dialog Before Logon"
        Me.chk_notice.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.up_down_login_count)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txt_pw)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txt_user_name)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 86)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(623, 112)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Auto admin login"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(313, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(211, 14)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Note : Password will shown in registry"
        '
        'up_down_login_count
        '
        Me.up_down_login_count.Location = New System.Drawing.Point(149, 74)
        Me.up_down_login_count.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.up_down_login_count.Name = "up_down_login_count"
        Me.up_down_login_count.Size = New System.Drawing.Size(49, 23)
        Me.up_down_login_count.TabIndex = 102
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 14)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Set auto logon counts"
        '
        'txt_pw
        '
        Me.txt_pw.Location = New System.Drawing.Point(377, 33)
        Me.txt_pw.Name = "txt_pw"
        Me.txt_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_pw.Size = New System.Drawing.Size(212, 23)
        Me.txt_pw.TabIndex = 100
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(313, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 14)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Password"
        '
        'txt_user_name
        '
        Me.txt_user_name.Location = New System.Drawing.Point(87, 33)
        Me.txt_user_name.Name = "txt_user_name"
        Me.txt_user_name.Size = New System.Drawing.Size(212, 23)
        Me.txt_user_name.TabIndex = 98
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 14)
        Me.Label3.TabIndex = 97
        Me.Label3.Text = "User Name"
        '
        'grp_notice
        '
        Me.grp_notice.Controls.Add(Me.txt_notice_messages)
        Me.grp_notice.Controls.Add(Me.Label1)
        Me.grp_notice.Controls.Add(Me.txt_notice_caption)
        Me.grp_notice.Controls.Add(Me.Label6)
        Me.grp_notice.Location = New System.Drawing.Point(8, 13)
        Me.grp_notice.Name = "grp_notice"
        Me.grp_notice.Size = New System.Drawing.Size(623, 70)
        Me.grp_notice.TabIndex = 0
        Me.grp_notice.TabStop = False
        '
        'txt_notice_messages
        '
        Me.txt_notice_messages.Location = New System.Drawing.Point(377, 32)
        Me.txt_notice_messages.Name = "txt_notice_messages"
        Me.txt_notice_messages.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_notice_messages.Size = New System.Drawing.Size(212, 23)
        Me.txt_notice_messages.TabIndex = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(313, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 14)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Message"
        '
        'txt_notice_caption
        '
        Me.txt_notice_caption.Location = New System.Drawing.Point(87, 32)
        Me.txt_notice_caption.Name = "txt_notice_caption"
        Me.txt_notice_caption.Size = New System.Drawing.Size(212, 23)
        Me.txt_notice_caption.TabIndex = 98
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(50, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 14)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "Title"
        '
        'custamize_login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "custamize_login"
        Me.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.up_down_login_count, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_notice.ResumeLayout(False)
        Me.grp_notice.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grp_notice As System.Windows.Forms.GroupBox
    Friend WithEvents txt_notice_caption As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_notice_messages As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_user_name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents up_down_login_count As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chk_notice As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_disable_startup_welcome_center As System.Windows.Forms.CheckBox
    Friend WithEvents chk_hide_logon_welcome_screen As System.Windows.Forms.CheckBox
    Friend WithEvents chk_disable_shutdown As System.Windows.Forms.CheckBox
    Friend WithEvents chk_display_prev_logon As System.Windows.Forms.CheckBox
    Friend WithEvents chk_disable_show_last_uname As System.Windows.Forms.CheckBox

End Class
