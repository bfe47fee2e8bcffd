<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmhome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmhome))
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.min1 = New System.Windows.Forms.PictureBox()
        Me.clo2 = New System.Windows.Forms.PictureBox()
        Me.min2 = New System.Windows.Forms.PictureBox()
        Me.clo1 = New System.Windows.Forms.PictureBox()
        Me.Panel_bg_original = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel_help_pane = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ts_link_about = New System.Windows.Forms.ToolStripButton()
        Me.ts_link_settings = New System.Windows.Forms.ToolStripButton()
        Me.pb_load = New System.Windows.Forms.PictureBox()
        Me.lbl_memory = New System.Windows.Forms.LinkLabel()
        Me.lbl_startup_list = New System.Windows.Forms.LinkLabel()
        Me.lbl_installed_programs = New System.Windows.Forms.LinkLabel()
        Me.Panel_load = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_compatibility = New System.Windows.Forms.LinkLabel()
        Me.lbl_services = New System.Windows.Forms.LinkLabel()
        Me.lbl_process = New System.Windows.Forms.LinkLabel()
        Me.Panel_info = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.free_phy_memory = New System.Windows.Forms.Label()
        Me.used_phy_memory = New System.Windows.Forms.Label()
        Me.total_phy_memory = New System.Windows.Forms.Label()
        Me.lv_processes = New System.Windows.Forms.ListView()
        Me.Process = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Threads = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BasePriority = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Memory = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StartTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_memory = New System.Windows.Forms.Timer(Me.components)
        Me.tip_balloon = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.Panel_about = New System.Windows.Forms.Panel()
        Me.lbl_uname = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tip_normal = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_tools_view = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_auto_refresh = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_pw = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6.SuspendLayout()
        CType(Me.min1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.min2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_bg_original.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel_help_pane.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.pb_load, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_load.SuspendLayout()
        Me.Panel_info.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel_about.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.min1)
        Me.Panel6.Controls.Add(Me.clo2)
        Me.Panel6.Controls.Add(Me.min2)
        Me.Panel6.Controls.Add(Me.clo1)
        Me.Panel6.Location = New System.Drawing.Point(734, 20)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(99, 25)
        Me.Panel6.TabIndex = 13
        '
        'min1
        '
        Me.min1.BackgroundImage = CType(resources.GetObject("min1.BackgroundImage"), System.Drawing.Image)
        Me.min1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.min1.Location = New System.Drawing.Point(3, 4)
        Me.min1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.min1.Name = "min1"
        Me.min1.Size = New System.Drawing.Size(48, 17)
        Me.min1.TabIndex = 0
        Me.min1.TabStop = False
        Me.tip_normal.SetToolTip(Me.min1, "Minimize")
        '
        'clo2
        '
        Me.clo2.BackgroundImage = CType(resources.GetObject("clo2.BackgroundImage"), System.Drawing.Image)
        Me.clo2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.clo2.Location = New System.Drawing.Point(45, 4)
        Me.clo2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clo2.Name = "clo2"
        Me.clo2.Size = New System.Drawing.Size(48, 17)
        Me.clo2.TabIndex = 3
        Me.clo2.TabStop = False
        Me.tip_normal.SetToolTip(Me.clo2, "Exit")
        Me.clo2.Visible = False
        '
        'min2
        '
        Me.min2.BackgroundImage = CType(resources.GetObject("min2.BackgroundImage"), System.Drawing.Image)
        Me.min2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.min2.Location = New System.Drawing.Point(3, 4)
        Me.min2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.min2.Name = "min2"
        Me.min2.Size = New System.Drawing.Size(48, 17)
        Me.min2.TabIndex = 2
        Me.min2.TabStop = False
        Me.tip_normal.SetToolTip(Me.min2, "Minimize")
        Me.min2.Visible = False
        '
        'clo1
        '
        Me.clo1.BackgroundImage = CType(resources.GetObject("clo1.BackgroundImage"), System.Drawing.Image)
        Me.clo1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.clo1.Location = New System.Drawing.Point(45, 4)
        Me.clo1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clo1.Name = "clo1"
        Me.clo1.Size = New System.Drawing.Size(48, 17)
        Me.clo1.TabIndex = 1
        Me.clo1.TabStop = False
        Me.tip_normal.SetToolTip(Me.clo1, "Exit")
        '
        'Panel_bg_original
        '
        Me.Panel_bg_original.BackColor = System.Drawing.Color.Transparent
        Me.Panel_bg_original.Controls.Add(Me.Panel3)
        Me.Panel_bg_original.Location = New System.Drawing.Point(5, 167)
        Me.Panel_bg_original.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel_bg_original.Name = "Panel_bg_original"
        Me.Panel_bg_original.Size = New System.Drawing.Size(800, 13)
        Me.Panel_bg_original.TabIndex = 24
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.PictureBox9)
        Me.Panel3.Location = New System.Drawing.Point(312, 125)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(176, 61)
        Me.Panel3.TabIndex = 41
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(8, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 15)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Loading Tools...Please Wait..!"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(80, 31)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(17, 19)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 29
        Me.PictureBox9.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel_help_pane)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(833, 68)
        Me.Panel1.TabIndex = 25
        '
        'Panel_help_pane
        '
        Me.Panel_help_pane.BackColor = System.Drawing.Color.Transparent
        Me.Panel_help_pane.Controls.Add(Me.Label2)
        Me.Panel_help_pane.Controls.Add(Me.ToolStrip2)
        Me.Panel_help_pane.Location = New System.Drawing.Point(542, 15)
        Me.Panel_help_pane.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel_help_pane.Name = "Panel_help_pane"
        Me.Panel_help_pane.Size = New System.Drawing.Size(190, 36)
        Me.Panel_help_pane.TabIndex = 38
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(-34, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(321, 14)
        Me.Label2.TabIndex = 38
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
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ts_link_about, Me.ts_link_settings})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(229, 36)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 73
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(59, 33)
        Me.ToolStripButton1.Text = "&Help "
        Me.ToolStripButton1.ToolTipText = "Launch help"
        '
        'ts_link_about
        '
        Me.ts_link_about.ForeColor = System.Drawing.Color.White
        Me.ts_link_about.Image = CType(resources.GetObject("ts_link_about.Image"), System.Drawing.Image)
        Me.ts_link_about.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_link_about.Name = "ts_link_about"
        Me.ts_link_about.Size = New System.Drawing.Size(66, 33)
        Me.ts_link_about.Text = "&About "
        Me.ts_link_about.ToolTipText = "About Windows 7 Expert"
        '
        'ts_link_settings
        '
        Me.ts_link_settings.ForeColor = System.Drawing.Color.White
        Me.ts_link_settings.Image = CType(resources.GetObject("ts_link_settings.Image"), System.Drawing.Image)
        Me.ts_link_settings.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_link_settings.Name = "ts_link_settings"
        Me.ts_link_settings.Size = New System.Drawing.Size(63, 33)
        Me.ts_link_settings.Text = "&Lock  "
        Me.ts_link_settings.ToolTipText = "Lock Windows 7 Expert"
        '
        'pb_load
        '
        Me.pb_load.BackColor = System.Drawing.Color.Transparent
        Me.pb_load.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_load.Image = CType(resources.GetObject("pb_load.Image"), System.Drawing.Image)
        Me.pb_load.Location = New System.Drawing.Point(105, 31)
        Me.pb_load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pb_load.Name = "pb_load"
        Me.pb_load.Size = New System.Drawing.Size(17, 19)
        Me.pb_load.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_load.TabIndex = 29
        Me.pb_load.TabStop = False
        '
        'lbl_memory
        '
        Me.lbl_memory.AutoSize = True
        Me.lbl_memory.BackColor = System.Drawing.Color.Transparent
        Me.lbl_memory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_memory.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_memory.LinkColor = System.Drawing.Color.White
        Me.lbl_memory.Location = New System.Drawing.Point(405, 84)
        Me.lbl_memory.Name = "lbl_memory"
        Me.lbl_memory.Size = New System.Drawing.Size(52, 15)
        Me.lbl_memory.TabIndex = 34
        Me.lbl_memory.TabStop = True
        Me.lbl_memory.Text = "memory"
        Me.lbl_memory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_startup_list
        '
        Me.lbl_startup_list.AutoSize = True
        Me.lbl_startup_list.BackColor = System.Drawing.Color.Transparent
        Me.lbl_startup_list.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_startup_list.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_startup_list.LinkColor = System.Drawing.Color.White
        Me.lbl_startup_list.Location = New System.Drawing.Point(405, 47)
        Me.lbl_startup_list.Name = "lbl_startup_list"
        Me.lbl_startup_list.Size = New System.Drawing.Size(44, 15)
        Me.lbl_startup_list.TabIndex = 33
        Me.lbl_startup_list.TabStop = True
        Me.lbl_startup_list.Text = "startup"
        Me.lbl_startup_list.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_installed_programs
        '
        Me.lbl_installed_programs.AutoSize = True
        Me.lbl_installed_programs.BackColor = System.Drawing.Color.Transparent
        Me.lbl_installed_programs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_installed_programs.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_installed_programs.LinkColor = System.Drawing.Color.White
        Me.lbl_installed_programs.Location = New System.Drawing.Point(405, 9)
        Me.lbl_installed_programs.Name = "lbl_installed_programs"
        Me.lbl_installed_programs.Size = New System.Drawing.Size(58, 15)
        Me.lbl_installed_programs.TabIndex = 32
        Me.lbl_installed_programs.TabStop = True
        Me.lbl_installed_programs.Text = "programs"
        Me.lbl_installed_programs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_load
        '
        Me.Panel_load.BackColor = System.Drawing.Color.Transparent
        Me.Panel_load.Controls.Add(Me.Label1)
        Me.Panel_load.Controls.Add(Me.pb_load)
        Me.Panel_load.Location = New System.Drawing.Point(303, 416)
        Me.Panel_load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel_load.Name = "Panel_load"
        Me.Panel_load.Size = New System.Drawing.Size(227, 61)
        Me.Panel_load.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 15)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Detecting your PC Status...Please Wait..!"
        '
        'lbl_compatibility
        '
        Me.lbl_compatibility.AutoSize = True
        Me.lbl_compatibility.BackColor = System.Drawing.Color.Transparent
        Me.lbl_compatibility.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_compatibility.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_compatibility.LinkColor = System.Drawing.Color.White
        Me.lbl_compatibility.Location = New System.Drawing.Point(33, 84)
        Me.lbl_compatibility.Name = "lbl_compatibility"
        Me.lbl_compatibility.Size = New System.Drawing.Size(77, 15)
        Me.lbl_compatibility.TabIndex = 31
        Me.lbl_compatibility.TabStop = True
        Me.lbl_compatibility.Text = "compatibility"
        Me.lbl_compatibility.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_services
        '
        Me.lbl_services.AutoSize = True
        Me.lbl_services.BackColor = System.Drawing.Color.Transparent
        Me.lbl_services.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_services.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_services.LinkColor = System.Drawing.Color.White
        Me.lbl_services.Location = New System.Drawing.Point(33, 47)
        Me.lbl_services.Name = "lbl_services"
        Me.lbl_services.Size = New System.Drawing.Size(48, 15)
        Me.lbl_services.TabIndex = 30
        Me.lbl_services.TabStop = True
        Me.lbl_services.Text = "services"
        Me.lbl_services.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_process
        '
        Me.lbl_process.AutoSize = True
        Me.lbl_process.BackColor = System.Drawing.Color.Transparent
        Me.lbl_process.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_process.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_process.LinkColor = System.Drawing.Color.White
        Me.lbl_process.Location = New System.Drawing.Point(33, 9)
        Me.lbl_process.Name = "lbl_process"
        Me.lbl_process.Size = New System.Drawing.Size(47, 15)
        Me.lbl_process.TabIndex = 29
        Me.lbl_process.TabStop = True
        Me.lbl_process.Text = "process"
        Me.lbl_process.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tip_balloon.SetToolTip(Me.lbl_process, "Launch the Process Optimizer and you can close multiple unwanted running applica" & _
                "tions.")
        '
        'Panel_info
        '
        Me.Panel_info.BackColor = System.Drawing.Color.Transparent
        Me.Panel_info.Controls.Add(Me.lbl_memory)
        Me.Panel_info.Controls.Add(Me.PictureBox5)
        Me.Panel_info.Controls.Add(Me.lbl_startup_list)
        Me.Panel_info.Controls.Add(Me.PictureBox6)
        Me.Panel_info.Controls.Add(Me.lbl_installed_programs)
        Me.Panel_info.Controls.Add(Me.PictureBox7)
        Me.Panel_info.Controls.Add(Me.PictureBox4)
        Me.Panel_info.Controls.Add(Me.PictureBox3)
        Me.Panel_info.Controls.Add(Me.PictureBox2)
        Me.Panel_info.Controls.Add(Me.lbl_compatibility)
        Me.Panel_info.Controls.Add(Me.lbl_process)
        Me.Panel_info.Controls.Add(Me.lbl_services)
        Me.Panel_info.Controls.Add(Me.free_phy_memory)
        Me.Panel_info.Controls.Add(Me.used_phy_memory)
        Me.Panel_info.Controls.Add(Me.total_phy_memory)
        Me.Panel_info.Location = New System.Drawing.Point(80, 388)
        Me.Panel_info.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel_info.Name = "Panel_info"
        Me.Panel_info.Size = New System.Drawing.Size(672, 107)
        Me.Panel_info.TabIndex = 31
        Me.Panel_info.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(374, 76)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 26)
        Me.PictureBox5.TabIndex = 34
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Location = New System.Drawing.Point(374, 42)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 26)
        Me.PictureBox6.TabIndex = 33
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Location = New System.Drawing.Point(374, 5)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 26)
        Me.PictureBox7.TabIndex = 32
        Me.PictureBox7.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(3, 76)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 26)
        Me.PictureBox4.TabIndex = 30
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(3, 42)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 26)
        Me.PictureBox3.TabIndex = 29
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(3, 5)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 26)
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'free_phy_memory
        '
        Me.free_phy_memory.AutoSize = True
        Me.free_phy_memory.BackColor = System.Drawing.Color.Transparent
        Me.free_phy_memory.ForeColor = System.Drawing.Color.Transparent
        Me.free_phy_memory.Location = New System.Drawing.Point(625, 76)
        Me.free_phy_memory.Name = "free_phy_memory"
        Me.free_phy_memory.Size = New System.Drawing.Size(67, 15)
        Me.free_phy_memory.TabIndex = 34
        Me.free_phy_memory.Text = "Please Wait"
        Me.free_phy_memory.Visible = False
        '
        'used_phy_memory
        '
        Me.used_phy_memory.AutoSize = True
        Me.used_phy_memory.BackColor = System.Drawing.Color.Transparent
        Me.used_phy_memory.ForeColor = System.Drawing.Color.Transparent
        Me.used_phy_memory.Location = New System.Drawing.Point(610, 61)
        Me.used_phy_memory.Name = "used_phy_memory"
        Me.used_phy_memory.Size = New System.Drawing.Size(67, 15)
        Me.used_phy_memory.TabIndex = 33
        Me.used_phy_memory.Text = "Please Wait"
        Me.used_phy_memory.Visible = False
        '
        'total_phy_memory
        '
        Me.total_phy_memory.AutoSize = True
        Me.total_phy_memory.BackColor = System.Drawing.Color.Transparent
        Me.total_phy_memory.ForeColor = System.Drawing.Color.Transparent
        Me.total_phy_memory.Location = New System.Drawing.Point(595, 38)
        Me.total_phy_memory.Name = "total_phy_memory"
        Me.total_phy_memory.Size = New System.Drawing.Size(67, 15)
        Me.total_phy_memory.TabIndex = 32
        Me.total_phy_memory.Text = "Please Wait"
        Me.total_phy_memory.Visible = False
        '
        'lv_processes
        '
        Me.lv_processes.BackColor = System.Drawing.SystemColors.Window
        Me.lv_processes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Process, Me.PID, Me.Threads, Me.BasePriority, Me.Memory, Me.StartTime, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lv_processes.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv_processes.ForeColor = System.Drawing.Color.Black
        Me.lv_processes.FullRowSelect = True
        Me.lv_processes.LabelWrap = False
        Me.lv_processes.Location = New System.Drawing.Point(711, 196)
        Me.lv_processes.MultiSelect = False
        Me.lv_processes.Name = "lv_processes"
        Me.lv_processes.Size = New System.Drawing.Size(66, 62)
        Me.lv_processes.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lv_processes.TabIndex = 41
        Me.lv_processes.UseCompatibleStateImageBehavior = False
        Me.lv_processes.View = System.Windows.Forms.View.Details
        Me.lv_processes.Visible = False
        '
        'Process
        '
        Me.Process.Text = "Process"
        Me.Process.Width = 170
        '
        'PID
        '
        Me.PID.Text = "PID"
        '
        'Threads
        '
        Me.Threads.Text = "Threads"
        '
        'BasePriority
        '
        Me.BasePriority.Text = "Base Priority"
        Me.BasePriority.Width = 120
        '
        'Memory
        '
        Me.Memory.Text = "Memory"
        Me.Memory.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Memory.Width = 100
        '
        'StartTime
        '
        Me.StartTime.Text = "Start Time"
        Me.StartTime.Width = 100
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Timer_memory
        '
        Me.Timer_memory.Enabled = True
        '
        'tip_balloon
        '
        Me.tip_balloon.AutoPopDelay = 5000
        Me.tip_balloon.InitialDelay = 100
        Me.tip_balloon.ReshowDelay = 100
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.ToolStrip1)
        Me.Panel2.Location = New System.Drawing.Point(804, 129)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(63, 180)
        Me.Panel2.TabIndex = 39
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(-3, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 10)
        Me.Label3.TabIndex = 38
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(44, 176)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 73
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripButton5.Image = My.Resources.Resources.Refresh
        Me.ToolStripButton5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 173)
        Me.ToolStripButton5.Text = "&Switch to Category Window"
        Me.ToolStripButton5.ToolTipText = "Switch to windows"
        '
        'Panel_about
        '
        Me.Panel_about.BackColor = System.Drawing.Color.Transparent
        Me.Panel_about.Controls.Add(Me.Panel7)
        Me.Panel_about.Controls.Add(Me.lv_processes)
        Me.Panel_about.Controls.Add(Me.Panel5)
        Me.Panel_about.Controls.Add(Me.lbl_uname)
        Me.Panel_about.Controls.Add(Me.Label11)
        Me.Panel_about.Controls.Add(Me.Label4)
        Me.Panel_about.Controls.Add(Me.Panel4)
        Me.Panel_about.Location = New System.Drawing.Point(6, 75)
        Me.Panel_about.Name = "Panel_about"
        Me.Panel_about.Size = New System.Drawing.Size(820, 306)
        Me.Panel_about.TabIndex = 40
        Me.Panel_about.Visible = False
        '
        'lbl_uname
        '
        Me.lbl_uname.BackColor = System.Drawing.Color.Transparent
        Me.lbl_uname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl_uname.Location = New System.Drawing.Point(135, 208)
        Me.lbl_uname.Name = "lbl_uname"
        Me.lbl_uname.Size = New System.Drawing.Size(642, 15)
        Me.lbl_uname.TabIndex = 71
        Me.lbl_uname.Text = "Unknown"
        Me.lbl_uname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(39, 208)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 15)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "Registered User : "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(39, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(391, 15)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Copyright 2012-2013 All rights reserved. This software is Protected by law"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.ToolStrip3)
        Me.Panel4.Location = New System.Drawing.Point(699, 227)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(80, 45)
        Me.Panel4.TabIndex = 40
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(-1, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 10)
        Me.Label5.TabIndex = 38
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
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3})
        Me.ToolStrip3.Location = New System.Drawing.Point(2, 2)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(102, 39)
        Me.ToolStrip3.Stretch = True
        Me.ToolStrip3.TabIndex = 73
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripButton3.Image = My.Resources.Resources.Refresh
        Me.ToolStripButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(70, 36)
        Me.ToolStripButton3.Text = "     &Close     "
        Me.ToolStripButton3.ToolTipText = "Close the About Window"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Yellow
        Me.Label14.Location = New System.Drawing.Point(14, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(185, 25)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "developer@vendor.example"
        '
        'tip_normal
        '
        Me.tip_normal.AutoPopDelay = 5000
        Me.tip_normal.InitialDelay = 100
        Me.tip_normal.ReshowDelay = 100
        '
        'Timer_tools_view
        '
        Me.Timer_tools_view.Interval = 1000
        '
        'Timer_auto_refresh
        '
        Me.Timer_auto_refresh.Enabled = True
        Me.Timer_auto_refresh.Interval = 7000
        '
        'Panel_pw
        '
        Me.Panel_pw.BackColor = System.Drawing.Color.Transparent
        Me.Panel_pw.Location = New System.Drawing.Point(712, 241)
        Me.Panel_pw.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel_pw.Name = "Panel_pw"
        Me.Panel_pw.Size = New System.Drawing.Size(865, 58)
        Me.Panel_pw.TabIndex = 41
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.Location = New System.Drawing.Point(568, -21)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(252, 246)
        Me.Panel5.TabIndex = 73
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Location = New System.Drawing.Point(23, 54)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(523, 79)
        Me.Panel7.TabIndex = 74
        '
        'frmhome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.OliveDrab
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(833, 506)
        Me.Controls.Add(Me.Panel_pw)
        Me.Controls.Add(Me.Panel_about)
        Me.Controls.Add(Me.Panel_load)
        Me.Controls.Add(Me.Panel_info)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel_bg_original)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmhome"
        Me.Opacity = 0.96R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert"
        Me.TransparencyKey = System.Drawing.Color.OliveDrab
        Me.Panel6.ResumeLayout(False)
        CType(Me.min1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.min2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_bg_original.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel_help_pane.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.pb_load, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_load.ResumeLayout(False)
        Me.Panel_load.PerformLayout()
        Me.Panel_info.ResumeLayout(False)
        Me.Panel_info.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel_about.ResumeLayout(False)
        Me.Panel_about.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents min1 As System.Windows.Forms.PictureBox
    Friend WithEvents clo1 As System.Windows.Forms.PictureBox
    Friend WithEvents clo2 As System.Windows.Forms.PictureBox
    Friend WithEvents min2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_bg_original As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pb_load As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_load As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_process As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_compatibility As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_services As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_startup_list As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_installed_programs As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_memory As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel_info As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer_memory As System.Windows.Forms.Timer
    Friend WithEvents free_phy_memory As System.Windows.Forms.Label
    Friend WithEvents used_phy_memory As System.Windows.Forms.Label
    Friend WithEvents total_phy_memory As System.Windows.Forms.Label
    Friend WithEvents tip_balloon As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel_help_pane As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_about As System.Windows.Forms.Panel
    Friend WithEvents lbl_uname As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tip_normal As System.Windows.Forms.ToolTip
    Private WithEvents lv_processes As System.Windows.Forms.ListView
    Private WithEvents Process As System.Windows.Forms.ColumnHeader
    Private WithEvents PID As System.Windows.Forms.ColumnHeader
    Private WithEvents Threads As System.Windows.Forms.ColumnHeader
    Private WithEvents BasePriority As System.Windows.Forms.ColumnHeader
    Friend WithEvents Memory As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_tools_view As System.Windows.Forms.Timer
    Friend WithEvents ts_link_about As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_link_settings As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer_auto_refresh As System.Windows.Forms.Timer
    Friend WithEvents Panel_pw As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
End Class
