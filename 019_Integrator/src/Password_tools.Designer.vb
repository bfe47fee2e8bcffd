<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Password_tools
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Password_tools))
        Me.Panel_first = New System.Windows.Forms.Panel()
        Me.Panel_help_pane = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ts_apply = New System.Windows.Forms.ToolStripButton()
        Me.txt_create_new_confirm_pw = New System.Windows.Forms.TextBox()
        Me.txt_create_new_pw = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel_second = New System.Windows.Forms.Panel()
        Me.txt_old_pw = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ts_change_pw = New System.Windows.Forms.ToolStripButton()
        Me.txt_confirm_pw = New System.Windows.Forms.TextBox()
        Me.txt_new_pw = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.pb_prev = New System.Windows.Forms.PictureBox()
        Me.Timer_total_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.timer_total_ctrl2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txt_original_pw = New System.Windows.Forms.TextBox()
        Me.lbl_page3 = New System.Windows.Forms.Label()
        Me.lbl_go_back = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_page2 = New System.Windows.Forms.Label()
        Me.lbl_link_page1 = New System.Windows.Forms.Label()
        Me.pb_bg_tip = New System.Windows.Forms.PictureBox()
        Me.timer_bg_open = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_bg_open_control = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_help_open = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_help_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_bg_close = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_bg_close_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Optimize_open = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_optimize_open_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_page3_open = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_page3_open_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.timer_page3_bg = New System.Windows.Forms.Timer(Me.components)
        Me.timer_page3_bg_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_return_up = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_return_up_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_three = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ts_remove = New System.Windows.Forms.ToolStripButton()
        Me.txt_remove_pw = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel_first.SuspendLayout()
        Me.Panel_help_pane.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel_second.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.pb_prev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_bg_tip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_three.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_first
        '
        Me.Panel_first.BackColor = System.Drawing.Color.Transparent
        Me.Panel_first.Controls.Add(Me.Panel_help_pane)
        Me.Panel_first.Controls.Add(Me.txt_create_new_confirm_pw)
        Me.Panel_first.Controls.Add(Me.txt_create_new_pw)
        Me.Panel_first.Controls.Add(Me.Label2)
        Me.Panel_first.Controls.Add(Me.Label1)
        Me.Panel_first.Controls.Add(Me.Label14)
        Me.Panel_first.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel_first.Location = New System.Drawing.Point(185, 0)
        Me.Panel_first.Name = "Panel_first"
        Me.Panel_first.Size = New System.Drawing.Size(575, 332)
        Me.Panel_first.TabIndex = 4
        '
        'Panel_help_pane
        '
        Me.Panel_help_pane.BackColor = System.Drawing.Color.Transparent
        Me.Panel_help_pane.Controls.Add(Me.Label3)
        Me.Panel_help_pane.Controls.Add(Me.ToolStrip2)
        Me.Panel_help_pane.Location = New System.Drawing.Point(476, 217)
        Me.Panel_help_pane.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel_help_pane.Name = "Panel_help_pane"
        Me.Panel_help_pane.Size = New System.Drawing.Size(73, 37)
        Me.Panel_help_pane.TabIndex = 39
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(-34, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(321, 14)
        Me.Label3.TabIndex = 38
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AllowMerge = False
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_apply})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(229, 36)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 73
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ts_apply
        '
        Me.ts_apply.ForeColor = System.Drawing.Color.White
        Me.ts_apply.Image = CType(resources.GetObject("ts_apply.Image"), System.Drawing.Image)
        Me.ts_apply.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_apply.Name = "ts_apply"
        Me.ts_apply.Size = New System.Drawing.Size(62, 33)
        Me.ts_apply.Text = "A&pply"
        Me.ts_apply.ToolTipText = "Set the Password"
        '
        'txt_create_new_confirm_pw
        '
        Me.txt_create_new_confirm_pw.Location = New System.Drawing.Point(265, 127)
        Me.txt_create_new_confirm_pw.Name = "txt_create_new_confirm_pw"
        Me.txt_create_new_confirm_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_create_new_confirm_pw.Size = New System.Drawing.Size(231, 23)
        Me.txt_create_new_confirm_pw.TabIndex = 1
        '
        'txt_create_new_pw
        '
        Me.txt_create_new_pw.Location = New System.Drawing.Point(265, 80)
        Me.txt_create_new_pw.Name = "txt_create_new_pw"
        Me.txt_create_new_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_create_new_pw.Size = New System.Drawing.Size(231, 23)
        Me.txt_create_new_pw.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(113, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Confirm Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(113, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "New Password"
        '
        'Panel_second
        '
        Me.Panel_second.BackColor = System.Drawing.Color.Transparent
        Me.Panel_second.Controls.Add(Me.Label12)
        Me.Panel_second.Controls.Add(Me.txt_old_pw)
        Me.Panel_second.Controls.Add(Me.Label7)
        Me.Panel_second.Controls.Add(Me.Panel1)
        Me.Panel_second.Controls.Add(Me.txt_confirm_pw)
        Me.Panel_second.Controls.Add(Me.txt_new_pw)
        Me.Panel_second.Controls.Add(Me.Label5)
        Me.Panel_second.Controls.Add(Me.Label6)
        Me.Panel_second.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel_second.Location = New System.Drawing.Point(186, 3)
        Me.Panel_second.Name = "Panel_second"
        Me.Panel_second.Size = New System.Drawing.Size(575, 332)
        Me.Panel_second.TabIndex = 23
        Me.Panel_second.Visible = False
        '
        'txt_old_pw
        '
        Me.txt_old_pw.Location = New System.Drawing.Point(248, 57)
        Me.txt_old_pw.Name = "txt_old_pw"
        Me.txt_old_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_old_pw.Size = New System.Drawing.Size(231, 23)
        Me.txt_old_pw.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(96, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 20)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Old Password"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(476, 217)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(73, 37)
        Me.Panel1.TabIndex = 44
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(-34, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(321, 14)
        Me.Label4.TabIndex = 38
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowMerge = False
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_change_pw})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(229, 36)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 73
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ts_change_pw
        '
        Me.ts_change_pw.ForeColor = System.Drawing.Color.White
        Me.ts_change_pw.Image = CType(resources.GetObject("ts_change_pw.Image"), System.Drawing.Image)
        Me.ts_change_pw.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_change_pw.Name = "ts_change_pw"
        Me.ts_change_pw.Size = New System.Drawing.Size(73, 33)
        Me.ts_change_pw.Text = "C&hange"
        Me.ts_change_pw.ToolTipText = "Change Password"
        '
        'txt_confirm_pw
        '
        Me.txt_confirm_pw.Location = New System.Drawing.Point(248, 153)
        Me.txt_confirm_pw.Name = "txt_confirm_pw"
        Me.txt_confirm_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_confirm_pw.Size = New System.Drawing.Size(231, 23)
        Me.txt_confirm_pw.TabIndex = 4
        '
        'txt_new_pw
        '
        Me.txt_new_pw.Location = New System.Drawing.Point(248, 106)
        Me.txt_new_pw.Name = "txt_new_pw"
        Me.txt_new_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_new_pw.Size = New System.Drawing.Size(231, 23)
        Me.txt_new_pw.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(96, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 20)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Confirm Password"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(96, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 20)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "New Password"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.pb_prev)
        Me.Panel5.Location = New System.Drawing.Point(0, 262)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(43, 44)
        Me.Panel5.TabIndex = 26
        '
        'pb_prev
        '
        Me.pb_prev.BackgroundImage = CType(resources.GetObject("pb_prev.BackgroundImage"), System.Drawing.Image)
        Me.pb_prev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pb_prev.Location = New System.Drawing.Point(5, 3)
        Me.pb_prev.Name = "pb_prev"
        Me.pb_prev.Size = New System.Drawing.Size(32, 36)
        Me.pb_prev.TabIndex = 0
        Me.pb_prev.TabStop = False
        '
        'Timer_total_ctrl
        '
        Me.Timer_total_ctrl.Enabled = True
        Me.Timer_total_ctrl.Interval = 10
        '
        'timer_total_ctrl2
        '
        Me.timer_total_ctrl2.Enabled = True
        Me.timer_total_ctrl2.Interval = 10
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txt_original_pw)
        Me.Panel4.Controls.Add(Me.lbl_page3)
        Me.Panel4.Controls.Add(Me.lbl_go_back)
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Controls.Add(Me.lbl_link_page2)
        Me.Panel4.Controls.Add(Me.lbl_link_page1)
        Me.Panel4.Controls.Add(Me.pb_bg_tip)
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(181, 310)
        Me.Panel4.TabIndex = 27
        '
        'txt_original_pw
        '
        Me.txt_original_pw.Location = New System.Drawing.Point(18, 194)
        Me.txt_original_pw.Name = "txt_original_pw"
        Me.txt_original_pw.Size = New System.Drawing.Size(240, 23)
        Me.txt_original_pw.TabIndex = 40
        Me.txt_original_pw.Visible = False
        '
        'lbl_page3
        '
        Me.lbl_page3.AutoSize = True
        Me.lbl_page3.BackColor = System.Drawing.Color.Transparent
        Me.lbl_page3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_page3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page3.ForeColor = System.Drawing.Color.White
        Me.lbl_page3.Location = New System.Drawing.Point(14, 113)
        Me.lbl_page3.Name = "lbl_page3"
        Me.lbl_page3.Size = New System.Drawing.Size(63, 20)
        Me.lbl_page3.TabIndex = 9
        Me.lbl_page3.Text = "Remove"
        '
        'lbl_go_back
        '
        Me.lbl_go_back.AutoSize = True
        Me.lbl_go_back.BackColor = System.Drawing.Color.Transparent
        Me.lbl_go_back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_go_back.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_go_back.ForeColor = System.Drawing.Color.White
        Me.lbl_go_back.Location = New System.Drawing.Point(14, 161)
        Me.lbl_go_back.Name = "lbl_go_back"
        Me.lbl_go_back.Size = New System.Drawing.Size(63, 20)
        Me.lbl_go_back.TabIndex = 8
        Me.lbl_go_back.Text = "Go Back"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 238)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(192, 36)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'lbl_link_page2
        '
        Me.lbl_link_page2.AutoSize = True
        Me.lbl_link_page2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_page2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_page2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_page2.ForeColor = System.Drawing.Color.White
        Me.lbl_link_page2.Location = New System.Drawing.Point(14, 63)
        Me.lbl_link_page2.Name = "lbl_link_page2"
        Me.lbl_link_page2.Size = New System.Drawing.Size(59, 20)
        Me.lbl_link_page2.TabIndex = 4
        Me.lbl_link_page2.Text = "Change"
        '
        'lbl_link_page1
        '
        Me.lbl_link_page1.AutoSize = True
        Me.lbl_link_page1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_page1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_page1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_page1.ForeColor = System.Drawing.Color.Black
        Me.lbl_link_page1.Image = CType(resources.GetObject("lbl_link_page1.Image"), System.Drawing.Image)
        Me.lbl_link_page1.Location = New System.Drawing.Point(56, 13)
        Me.lbl_link_page1.Name = "lbl_link_page1"
        Me.lbl_link_page1.Size = New System.Drawing.Size(64, 20)
        Me.lbl_link_page1.TabIndex = 2
        Me.lbl_link_page1.Text = "Set New"
        '
        'pb_bg_tip
        '
        Me.pb_bg_tip.BackgroundImage = CType(resources.GetObject("pb_bg_tip.BackgroundImage"), System.Drawing.Image)
        Me.pb_bg_tip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pb_bg_tip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb_bg_tip.Location = New System.Drawing.Point(3, 0)
        Me.pb_bg_tip.Name = "pb_bg_tip"
        Me.pb_bg_tip.Size = New System.Drawing.Size(184, 54)
        Me.pb_bg_tip.TabIndex = 1
        Me.pb_bg_tip.TabStop = False
        '
        'timer_bg_open
        '
        Me.timer_bg_open.Interval = 10
        '
        'Timer_bg_open_control
        '
        Me.Timer_bg_open_control.Interval = 10
        '
        'Timer_help_open
        '
        Me.Timer_help_open.Interval = 10
        '
        'Timer_help_ctrl
        '
        Me.Timer_help_ctrl.Interval = 10
        '
        'Timer_bg_close
        '
        Me.Timer_bg_close.Interval = 10
        '
        'Timer_bg_close_ctrl
        '
        Me.Timer_bg_close_ctrl.Interval = 10
        '
        'Timer_Optimize_open
        '
        Me.Timer_Optimize_open.Interval = 10
        '
        'Timer_optimize_open_ctrl
        '
        Me.Timer_optimize_open_ctrl.Interval = 10
        '
        'Timer_page3_open
        '
        Me.Timer_page3_open.Interval = 10
        '
        'Timer_page3_open_ctrl
        '
        Me.Timer_page3_open_ctrl.Interval = 10
        '
        'timer_page3_bg
        '
        Me.timer_page3_bg.Interval = 10
        '
        'timer_page3_bg_ctrl
        '
        Me.timer_page3_bg_ctrl.Interval = 10
        '
        'Timer_return_up
        '
        Me.Timer_return_up.Interval = 10
        '
        'Timer_return_up_ctrl
        '
        Me.Timer_return_up_ctrl.Interval = 10
        '
        'Panel_three
        '
        Me.Panel_three.BackColor = System.Drawing.Color.Transparent
        Me.Panel_three.Controls.Add(Me.Label10)
        Me.Panel_three.Controls.Add(Me.Panel2)
        Me.Panel_three.Controls.Add(Me.txt_remove_pw)
        Me.Panel_three.Controls.Add(Me.Label9)
        Me.Panel_three.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel_three.Location = New System.Drawing.Point(185, 0)
        Me.Panel_three.Name = "Panel_three"
        Me.Panel_three.Size = New System.Drawing.Size(575, 332)
        Me.Panel_three.TabIndex = 28
        Me.Panel_three.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.ToolStrip3)
        Me.Panel2.Location = New System.Drawing.Point(476, 217)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(87, 37)
        Me.Panel2.TabIndex = 47
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(-34, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(321, 14)
        Me.Label8.TabIndex = 38
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AllowMerge = False
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip3.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_remove})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(229, 36)
        Me.ToolStrip3.Stretch = True
        Me.ToolStrip3.TabIndex = 73
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ts_remove
        '
        Me.ts_remove.ForeColor = System.Drawing.Color.White
        Me.ts_remove.Image = CType(resources.GetObject("ts_remove.Image"), System.Drawing.Image)
        Me.ts_remove.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_remove.Name = "ts_remove"
        Me.ts_remove.Size = New System.Drawing.Size(75, 33)
        Me.ts_remove.Text = "R&emove"
        Me.ts_remove.ToolTipText = "Remove the Password"
        '
        'txt_remove_pw
        '
        Me.txt_remove_pw.Location = New System.Drawing.Point(244, 114)
        Me.txt_remove_pw.Name = "txt_remove_pw"
        Me.txt_remove_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_remove_pw.Size = New System.Drawing.Size(231, 23)
        Me.txt_remove_pw.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(92, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 20)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Password"
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(16, 224)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(377, 39)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "If you remove the password all the components of Windows 7 Expert will be unlocked" & _
            "."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(16, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(392, 15)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "Passwords are case sensitive. Do not use any spaces in this Password field"
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(16, 224)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(420, 33)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Due to some reasons you can't lock the Free RAM Memory.                            Passwords are case sensitive. Do not use any spaces in this Password field"
        '
        'Password_tools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel_first)
        Me.Controls.Add(Me.Panel_second)
        Me.Controls.Add(Me.Panel_three)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "Password_tools"
        Me.Size = New System.Drawing.Size(800, 310)
        Me.Panel_first.ResumeLayout(False)
        Me.Panel_first.PerformLayout()
        Me.Panel_help_pane.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel_second.ResumeLayout(False)
        Me.Panel_second.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        CType(Me.pb_prev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_bg_tip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_three.ResumeLayout(False)
        Me.Panel_three.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_first As System.Windows.Forms.Panel
    Friend WithEvents Panel_second As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents pb_prev As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_total_ctrl As System.Windows.Forms.Timer
    Friend WithEvents timer_total_ctrl2 As System.Windows.Forms.Timer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lbl_go_back As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_link_page2 As System.Windows.Forms.Label
    Friend WithEvents lbl_link_page1 As System.Windows.Forms.Label
    Friend WithEvents pb_bg_tip As System.Windows.Forms.PictureBox
    Friend WithEvents timer_bg_open As System.Windows.Forms.Timer
    Friend WithEvents Timer_bg_open_control As System.Windows.Forms.Timer
    Friend WithEvents Timer_help_open As System.Windows.Forms.Timer
    Friend WithEvents Timer_help_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Timer_bg_close As System.Windows.Forms.Timer
    Friend WithEvents Timer_bg_close_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Timer_Optimize_open As System.Windows.Forms.Timer
    Friend WithEvents Timer_optimize_open_ctrl As System.Windows.Forms.Timer
    Friend WithEvents lbl_page3 As System.Windows.Forms.Label
    Friend WithEvents Timer_page3_open As System.Windows.Forms.Timer
    Friend WithEvents Timer_page3_open_ctrl As System.Windows.Forms.Timer
    Friend WithEvents timer_page3_bg As System.Windows.Forms.Timer
    Friend WithEvents timer_page3_bg_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Timer_return_up As System.Windows.Forms.Timer
    Friend WithEvents Timer_return_up_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Panel_three As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_create_new_confirm_pw As System.Windows.Forms.TextBox
    Friend WithEvents txt_create_new_pw As System.Windows.Forms.TextBox
    Friend WithEvents Panel_help_pane As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ts_apply As System.Windows.Forms.ToolStripButton
    Friend WithEvents txt_old_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ts_change_pw As System.Windows.Forms.ToolStripButton
    Friend WithEvents txt_confirm_pw As System.Windows.Forms.TextBox
    Friend WithEvents txt_new_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ts_remove As System.Windows.Forms.ToolStripButton
    Friend WithEvents txt_remove_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_original_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

End Class
