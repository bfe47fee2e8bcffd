Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.txt_path = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.lbl_system = New System.Windows.Forms.Label()
        Me.lbl_security = New System.Windows.Forms.Label()
        Me.lbl_nw = New System.Windows.Forms.Label()
        Me.lbl_file = New System.Windows.Forms.Label()
        Me.lbl_disk = New System.Windows.Forms.Label()
        Me.lbl_cpanel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_ipconfig = New System.Windows.Forms.TextBox()
        Me.txt_netstat = New System.Windows.Forms.TextBox()
        Me.txt_route = New System.Windows.Forms.TextBox()
        Me.txt_ping = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.disk_utilities = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.file_utilities = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.nw_utilities = New System.Windows.Forms.GroupBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel16 = New System.Windows.Forms.LinkLabel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.security_utilities = New System.Windows.Forms.GroupBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel19 = New System.Windows.Forms.LinkLabel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel20 = New System.Windows.Forms.LinkLabel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel21 = New System.Windows.Forms.LinkLabel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel22 = New System.Windows.Forms.LinkLabel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel23 = New System.Windows.Forms.LinkLabel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel24 = New System.Windows.Forms.LinkLabel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel25 = New System.Windows.Forms.LinkLabel()
        Me.system_utilities = New System.Windows.Forms.GroupBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel18 = New System.Windows.Forms.LinkLabel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel26 = New System.Windows.Forms.LinkLabel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel27 = New System.Windows.Forms.LinkLabel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel28 = New System.Windows.Forms.LinkLabel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel29 = New System.Windows.Forms.LinkLabel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel30 = New System.Windows.Forms.LinkLabel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel31 = New System.Windows.Forms.LinkLabel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel32 = New System.Windows.Forms.LinkLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.disk_utilities.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.file_utilities.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nw_utilities.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.security_utilities.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23.SuspendLayout()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.system_utilities.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel26.SuspendLayout()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel27.SuspendLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel28.SuspendLayout()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel29.SuspendLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(4, 406)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(134, 23)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.Visible = False
        '
        'txt_name
        '
        Me.txt_name.Location = New System.Drawing.Point(0, 462)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(138, 23)
        Me.txt_name.TabIndex = 10
        Me.txt_name.Visible = False
        '
        'txt_path
        '
        Me.txt_path.Location = New System.Drawing.Point(0, 434)
        Me.txt_path.Name = "txt_path"
        Me.txt_path.Size = New System.Drawing.Size(138, 23)
        Me.txt_path.TabIndex = 11
        Me.txt_path.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(29, 282)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 29
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(29, 242)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 28
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(29, 202)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 27
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(29, 162)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 26
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(29, 122)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 25
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(29, 80)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 24
        Me.PictureBox12.TabStop = False
        '
        'lbl_system
        '
        Me.lbl_system.AutoSize = True
        Me.lbl_system.BackColor = System.Drawing.Color.Transparent
        Me.lbl_system.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_system.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_system.Location = New System.Drawing.Point(54, 246)
        Me.lbl_system.Name = "lbl_system"
        Me.lbl_system.Size = New System.Drawing.Size(87, 15)
        Me.lbl_system.TabIndex = 23
        Me.lbl_system.Text = "System Utilities"
        '
        'lbl_security
        '
        Me.lbl_security.AutoSize = True
        Me.lbl_security.BackColor = System.Drawing.Color.Transparent
        Me.lbl_security.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_security.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_security.Location = New System.Drawing.Point(54, 207)
        Me.lbl_security.Name = "lbl_security"
        Me.lbl_security.Size = New System.Drawing.Size(91, 15)
        Me.lbl_security.TabIndex = 22
        Me.lbl_security.Text = "Security Utilities"
        '
        'lbl_nw
        '
        Me.lbl_nw.AutoSize = True
        Me.lbl_nw.BackColor = System.Drawing.Color.Transparent
        Me.lbl_nw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_nw.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nw.Location = New System.Drawing.Point(54, 167)
        Me.lbl_nw.Name = "lbl_nw"
        Me.lbl_nw.Size = New System.Drawing.Size(94, 15)
        Me.lbl_nw.TabIndex = 21
        Me.lbl_nw.Text = "Network Utilities"
        '
        'lbl_file
        '
        Me.lbl_file.AutoSize = True
        Me.lbl_file.BackColor = System.Drawing.Color.Transparent
        Me.lbl_file.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_file.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_file.Location = New System.Drawing.Point(54, 127)
        Me.lbl_file.Name = "lbl_file"
        Me.lbl_file.Size = New System.Drawing.Size(67, 15)
        Me.lbl_file.TabIndex = 20
        Me.lbl_file.Text = "File Utilities"
        '
        'lbl_disk
        '
        Me.lbl_disk.AutoSize = True
        Me.lbl_disk.BackColor = System.Drawing.Color.Transparent
        Me.lbl_disk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_disk.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_disk.ForeColor = System.Drawing.Color.Black
        Me.lbl_disk.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl_disk.Location = New System.Drawing.Point(54, 87)
        Me.lbl_disk.Name = "lbl_disk"
        Me.lbl_disk.Size = New System.Drawing.Size(71, 15)
        Me.lbl_disk.TabIndex = 19
        Me.lbl_disk.Text = "Disk Utilities"
        '
        'lbl_cpanel
        '
        Me.lbl_cpanel.AutoSize = True
        Me.lbl_cpanel.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cpanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_cpanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cpanel.Location = New System.Drawing.Point(54, 286)
        Me.lbl_cpanel.Name = "lbl_cpanel"
        Me.lbl_cpanel.Size = New System.Drawing.Size(79, 15)
        Me.lbl_cpanel.TabIndex = 18
        Me.lbl_cpanel.Text = "Control Panel"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(241, 34)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Windows Utilities"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_ipconfig)
        Me.GroupBox1.Controls.Add(Me.txt_netstat)
        Me.GroupBox1.Controls.Add(Me.txt_route)
        Me.GroupBox1.Controls.Add(Me.txt_ping)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 354)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(40, 46)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'txt_ipconfig
        '
        Me.txt_ipconfig.Location = New System.Drawing.Point(272, 198)
        Me.txt_ipconfig.Multiline = True
        Me.txt_ipconfig.Name = "txt_ipconfig"
        Me.txt_ipconfig.Size = New System.Drawing.Size(217, 155)
        Me.txt_ipconfig.TabIndex = 11
        Me.txt_ipconfig.Text = resources.GetString("txt_ipconfig.Text")
        '
        'txt_netstat
        '
        Me.txt_netstat.Location = New System.Drawing.Point(272, 37)
        Me.txt_netstat.Multiline = True
        Me.txt_netstat.Name = "txt_netstat"
        Me.txt_netstat.Size = New System.Drawing.Size(217, 155)
        Me.txt_netstat.TabIndex = 10
        Me.txt_netstat.Text = resources.GetString("txt_netstat.Text")
        '
        'txt_route
        '
        Me.txt_route.Location = New System.Drawing.Point(37, 198)
        Me.txt_route.Multiline = True
        Me.txt_route.Name = "txt_route"
        Me.txt_route.Size = New System.Drawing.Size(217, 155)
        Me.txt_route.TabIndex = 9
        Me.txt_route.Text = resources.GetString("txt_route.Text")
        '
        'txt_ping
        '
        Me.txt_ping.Location = New System.Drawing.Point(37, 37)
        Me.txt_ping.Multiline = True
        Me.txt_ping.Name = "txt_ping"
        Me.txt_ping.Size = New System.Drawing.Size(217, 155)
        Me.txt_ping.TabIndex = 8
        Me.txt_ping.Text = resources.GetString("txt_ping.Text")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(79, 325)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'disk_utilities
        '
        Me.disk_utilities.BackColor = System.Drawing.Color.White
        Me.disk_utilities.Controls.Add(Me.Panel2)
        Me.disk_utilities.Controls.Add(Me.Panel3)
        Me.disk_utilities.Controls.Add(Me.Panel1)
        Me.disk_utilities.Controls.Add(Me.Panel4)
        Me.disk_utilities.Location = New System.Drawing.Point(174, 38)
        Me.disk_utilities.Name = "disk_utilities"
        Me.disk_utilities.Size = New System.Drawing.Size(500, 350)
        Me.disk_utilities.TabIndex = 33
        Me.disk_utilities.TabStop = False
        Me.disk_utilities.Text = "Disk Utilities"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.LinkLabel3)
        Me.Panel2.Location = New System.Drawing.Point(269, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 37)
        Me.Panel2.TabIndex = 5
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel3.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(76, 15)
        Me.LinkLabel3.TabIndex = 1
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Disk Cleanup"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.LinkLabel4)
        Me.Panel3.Location = New System.Drawing.Point(269, 30)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 37)
        Me.Panel3.TabIndex = 4
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel4.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(103, 15)
        Me.LinkLabel4.TabIndex = 1
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Disk Management"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Location = New System.Drawing.Point(28, 90)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 37)
        Me.Panel1.TabIndex = 3
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(95, 15)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Disk Defragment"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Controls.Add(Me.LinkLabel2)
        Me.Panel4.Location = New System.Drawing.Point(28, 30)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 37)
        Me.Panel4.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel2.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(77, 15)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Disk Partition"
        '
        'file_utilities
        '
        Me.file_utilities.BackColor = System.Drawing.Color.White
        Me.file_utilities.Controls.Add(Me.Panel6)
        Me.file_utilities.Controls.Add(Me.Panel7)
        Me.file_utilities.Controls.Add(Me.Panel8)
        Me.file_utilities.Location = New System.Drawing.Point(161, 68)
        Me.file_utilities.Name = "file_utilities"
        Me.file_utilities.Size = New System.Drawing.Size(500, 350)
        Me.file_utilities.TabIndex = 34
        Me.file_utilities.TabStop = False
        Me.file_utilities.Text = "File Utilities"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.PictureBox6)
        Me.Panel6.Controls.Add(Me.LinkLabel6)
        Me.Panel6.Location = New System.Drawing.Point(269, 30)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(200, 37)
        Me.Panel6.TabIndex = 4
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 4
        Me.PictureBox6.TabStop = False
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel6.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(87, 15)
        Me.LinkLabel6.TabIndex = 1
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "File Production"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.PictureBox13)
        Me.Panel7.Controls.Add(Me.LinkLabel7)
        Me.Panel7.Location = New System.Drawing.Point(28, 90)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(200, 37)
        Me.Panel7.TabIndex = 3
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 4
        Me.PictureBox13.TabStop = False
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel7.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(120, 15)
        Me.LinkLabel7.TabIndex = 1
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Signature Verification"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.PictureBox14)
        Me.Panel8.Controls.Add(Me.LinkLabel8)
        Me.Panel8.Location = New System.Drawing.Point(28, 30)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(200, 37)
        Me.Panel8.TabIndex = 2
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 4
        Me.PictureBox14.TabStop = False
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel8.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(76, 15)
        Me.LinkLabel8.TabIndex = 1
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Easy Transfer"
        '
        'nw_utilities
        '
        Me.nw_utilities.BackColor = System.Drawing.Color.White
        Me.nw_utilities.Controls.Add(Me.Panel14)
        Me.nw_utilities.Controls.Add(Me.Panel15)
        Me.nw_utilities.Controls.Add(Me.Panel16)
        Me.nw_utilities.Controls.Add(Me.Panel11)
        Me.nw_utilities.Controls.Add(Me.Panel12)
        Me.nw_utilities.Controls.Add(Me.Panel13)
        Me.nw_utilities.Controls.Add(Me.Panel5)
        Me.nw_utilities.Controls.Add(Me.Panel9)
        Me.nw_utilities.Controls.Add(Me.Panel10)
        Me.nw_utilities.Location = New System.Drawing.Point(179, 67)
        Me.nw_utilities.Name = "nw_utilities"
        Me.nw_utilities.Size = New System.Drawing.Size(500, 350)
        Me.nw_utilities.TabIndex = 35
        Me.nw_utilities.TabStop = False
        Me.nw_utilities.Text = "Network"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.PictureBox20)
        Me.Panel14.Controls.Add(Me.LinkLabel14)
        Me.Panel14.Location = New System.Drawing.Point(27, 270)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(200, 37)
        Me.Panel14.TabIndex = 10
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 4
        Me.PictureBox20.TabStop = False
        '
        'LinkLabel14
        '
        Me.LinkLabel14.AutoSize = True
        Me.LinkLabel14.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel14.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(56, 15)
        Me.LinkLabel14.TabIndex = 1
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "IP Config"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.PictureBox21)
        Me.Panel15.Controls.Add(Me.LinkLabel15)
        Me.Panel15.Location = New System.Drawing.Point(269, 210)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(200, 37)
        Me.Panel15.TabIndex = 9
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 4
        Me.PictureBox21.TabStop = False
        '
        'LinkLabel15
        '
        Me.LinkLabel15.AutoSize = True
        Me.LinkLabel15.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel15.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(45, 15)
        Me.LinkLabel15.TabIndex = 1
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "Netstat"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.PictureBox22)
        Me.Panel16.Controls.Add(Me.LinkLabel16)
        Me.Panel16.Location = New System.Drawing.Point(269, 150)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(200, 37)
        Me.Panel16.TabIndex = 8
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 4
        Me.PictureBox22.TabStop = False
        '
        'LinkLabel16
        '
        Me.LinkLabel16.AutoSize = True
        Me.LinkLabel16.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel16.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel16.Name = "LinkLabel16"
        Me.LinkLabel16.Size = New System.Drawing.Size(31, 15)
        Me.LinkLabel16.TabIndex = 1
        Me.LinkLabel16.TabStop = True
        Me.LinkLabel16.Text = "Ping"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.PictureBox17)
        Me.Panel11.Controls.Add(Me.LinkLabel11)
        Me.Panel11.Location = New System.Drawing.Point(269, 90)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(200, 37)
        Me.Panel11.TabIndex = 7
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 4
        Me.PictureBox17.TabStop = False
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel11.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(116, 15)
        Me.LinkLabel11.TabIndex = 1
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Create Shared Folder"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.PictureBox18)
        Me.Panel12.Controls.Add(Me.LinkLabel12)
        Me.Panel12.Location = New System.Drawing.Point(29, 210)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(200, 37)
        Me.Panel12.TabIndex = 6
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 4
        Me.PictureBox18.TabStop = False
        '
        'LinkLabel12
        '
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel12.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(38, 15)
        Me.LinkLabel12.TabIndex = 1
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Route"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.PictureBox19)
        Me.Panel13.Controls.Add(Me.LinkLabel13)
        Me.Panel13.Location = New System.Drawing.Point(29, 150)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(200, 37)
        Me.Panel13.TabIndex = 5
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 4
        Me.PictureBox19.TabStop = False
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel13.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(79, 15)
        Me.LinkLabel13.TabIndex = 1
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Shared Folder"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PictureBox5)
        Me.Panel5.Controls.Add(Me.LinkLabel5)
        Me.Panel5.Location = New System.Drawing.Point(269, 30)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(200, 37)
        Me.Panel5.TabIndex = 4
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel5.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(70, 15)
        Me.LinkLabel5.TabIndex = 1
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Sync Center"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.PictureBox15)
        Me.Panel9.Controls.Add(Me.LinkLabel9)
        Me.Panel9.Location = New System.Drawing.Point(28, 90)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(220, 37)
        Me.Panel9.TabIndex = 3
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 4
        Me.PictureBox15.TabStop = False
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel9.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(159, 15)
        Me.LinkLabel9.TabIndex = 1
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Remote Desktop Connection"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.PictureBox16)
        Me.Panel10.Controls.Add(Me.LinkLabel10)
        Me.Panel10.Location = New System.Drawing.Point(28, 30)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(200, 37)
        Me.Panel10.TabIndex = 2
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 4
        Me.PictureBox16.TabStop = False
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel10.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(106, 15)
        Me.LinkLabel10.TabIndex = 1
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Remote Assistence"
        '
        'security_utilities
        '
        Me.security_utilities.BackColor = System.Drawing.Color.White
        Me.security_utilities.Controls.Add(Me.Panel19)
        Me.security_utilities.Controls.Add(Me.Panel20)
        Me.security_utilities.Controls.Add(Me.Panel21)
        Me.security_utilities.Controls.Add(Me.Panel22)
        Me.security_utilities.Controls.Add(Me.Panel23)
        Me.security_utilities.Controls.Add(Me.Panel24)
        Me.security_utilities.Controls.Add(Me.Panel25)
        Me.security_utilities.Location = New System.Drawing.Point(155, 19)
        Me.security_utilities.Name = "security_utilities"
        Me.security_utilities.Size = New System.Drawing.Size(500, 350)
        Me.security_utilities.TabIndex = 36
        Me.security_utilities.TabStop = False
        Me.security_utilities.Text = "Security"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.PictureBox25)
        Me.Panel19.Controls.Add(Me.LinkLabel19)
        Me.Panel19.Location = New System.Drawing.Point(269, 150)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(200, 37)
        Me.Panel19.TabIndex = 8
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 4
        Me.PictureBox25.TabStop = False
        '
        'LinkLabel19
        '
        Me.LinkLabel19.AutoSize = True
        Me.LinkLabel19.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel19.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel19.Name = "LinkLabel19"
        Me.LinkLabel19.Size = New System.Drawing.Size(125, 15)
        Me.LinkLabel19.TabIndex = 1
        Me.LinkLabel19.TabStop = True
        Me.LinkLabel19.Text = "Local Security Settings"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.PictureBox26)
        Me.Panel20.Controls.Add(Me.LinkLabel20)
        Me.Panel20.Location = New System.Drawing.Point(269, 90)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(200, 37)
        Me.Panel20.TabIndex = 7
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 4
        Me.PictureBox26.TabStop = False
        '
        'LinkLabel20
        '
        Me.LinkLabel20.AutoSize = True
        Me.LinkLabel20.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel20.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel20.Name = "LinkLabel20"
        Me.LinkLabel20.Size = New System.Drawing.Size(163, 15)
        Me.LinkLabel20.TabIndex = 1
        Me.LinkLabel20.TabStop = True
        Me.LinkLabel20.Text = "Stored Username && Password"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.PictureBox27)
        Me.Panel21.Controls.Add(Me.LinkLabel21)
        Me.Panel21.Location = New System.Drawing.Point(29, 210)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(200, 37)
        Me.Panel21.TabIndex = 6
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 4
        Me.PictureBox27.TabStop = False
        '
        'LinkLabel21
        '
        Me.LinkLabel21.AutoSize = True
        Me.LinkLabel21.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel21.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel21.Name = "LinkLabel21"
        Me.LinkLabel21.Size = New System.Drawing.Size(66, 15)
        Me.LinkLabel21.TabIndex = 1
        Me.LinkLabel21.TabStop = True
        Me.LinkLabel21.Text = "Certificates"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.PictureBox28)
        Me.Panel22.Controls.Add(Me.LinkLabel22)
        Me.Panel22.Location = New System.Drawing.Point(29, 150)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(200, 37)
        Me.Panel22.TabIndex = 5
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 4
        Me.PictureBox28.TabStop = False
        '
        'LinkLabel22
        '
        Me.LinkLabel22.AutoSize = True
        Me.LinkLabel22.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel22.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel22.Name = "LinkLabel22"
        Me.LinkLabel22.Size = New System.Drawing.Size(87, 15)
        Me.LinkLabel22.TabIndex = 1
        Me.LinkLabel22.TabStop = True
        Me.LinkLabel22.Text = "System Restore"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.PictureBox29)
        Me.Panel23.Controls.Add(Me.LinkLabel23)
        Me.Panel23.Location = New System.Drawing.Point(269, 30)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(200, 37)
        Me.Panel23.TabIndex = 4
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 4
        Me.PictureBox29.TabStop = False
        '
        'LinkLabel23
        '
        Me.LinkLabel23.AutoSize = True
        Me.LinkLabel23.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel23.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel23.Name = "LinkLabel23"
        Me.LinkLabel23.Size = New System.Drawing.Size(99, 15)
        Me.LinkLabel23.TabIndex = 1
        Me.LinkLabel23.TabStop = True
        Me.LinkLabel23.Text = "Windows Firewall"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.PictureBox30)
        Me.Panel24.Controls.Add(Me.LinkLabel24)
        Me.Panel24.Location = New System.Drawing.Point(28, 90)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(200, 37)
        Me.Panel24.TabIndex = 3
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 4
        Me.PictureBox30.TabStop = False
        '
        'LinkLabel24
        '
        Me.LinkLabel24.AutoSize = True
        Me.LinkLabel24.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel24.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel24.Name = "LinkLabel24"
        Me.LinkLabel24.Size = New System.Drawing.Size(83, 15)
        Me.LinkLabel24.TabIndex = 1
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "User Accounts"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.PictureBox31)
        Me.Panel25.Controls.Add(Me.LinkLabel25)
        Me.Panel25.Location = New System.Drawing.Point(28, 30)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(200, 37)
        Me.Panel25.TabIndex = 2
        '
        'PictureBox31
        '
        Me.PictureBox31.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 4
        Me.PictureBox31.TabStop = False
        '
        'LinkLabel25
        '
        Me.LinkLabel25.AutoSize = True
        Me.LinkLabel25.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel25.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel25.Name = "LinkLabel25"
        Me.LinkLabel25.Size = New System.Drawing.Size(107, 15)
        Me.LinkLabel25.TabIndex = 1
        Me.LinkLabel25.TabStop = True
        Me.LinkLabel25.Text = "Windows Defender"
        '
        'system_utilities
        '
        Me.system_utilities.BackColor = System.Drawing.Color.White
        Me.system_utilities.Controls.Add(Me.Panel18)
        Me.system_utilities.Controls.Add(Me.Panel26)
        Me.system_utilities.Controls.Add(Me.Panel27)
        Me.system_utilities.Controls.Add(Me.Panel28)
        Me.system_utilities.Controls.Add(Me.Panel29)
        Me.system_utilities.Controls.Add(Me.Panel30)
        Me.system_utilities.Controls.Add(Me.Panel31)
        Me.system_utilities.Controls.Add(Me.Panel32)
        Me.system_utilities.Location = New System.Drawing.Point(251, 73)
        Me.system_utilities.Name = "system_utilities"
        Me.system_utilities.Size = New System.Drawing.Size(500, 350)
        Me.system_utilities.TabIndex = 37
        Me.system_utilities.TabStop = False
        Me.system_utilities.Text = "System"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.PictureBox24)
        Me.Panel18.Controls.Add(Me.LinkLabel18)
        Me.Panel18.Location = New System.Drawing.Point(269, 210)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(200, 37)
        Me.Panel18.TabIndex = 10
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 4
        Me.PictureBox24.TabStop = False
        '
        'LinkLabel18
        '
        Me.LinkLabel18.AutoSize = True
        Me.LinkLabel18.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel18.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel18.Name = "LinkLabel18"
        Me.LinkLabel18.Size = New System.Drawing.Size(116, 15)
        Me.LinkLabel18.TabIndex = 1
        Me.LinkLabel18.TabStop = True
        Me.LinkLabel18.Text = "Device Management"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.PictureBox32)
        Me.Panel26.Controls.Add(Me.LinkLabel26)
        Me.Panel26.Location = New System.Drawing.Point(269, 150)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(200, 37)
        Me.Panel26.TabIndex = 8
        '
        'PictureBox32
        '
        Me.PictureBox32.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 4
        Me.PictureBox32.TabStop = False
        '
        'LinkLabel26
        '
        Me.LinkLabel26.AutoSize = True
        Me.LinkLabel26.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel26.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel26.Name = "LinkLabel26"
        Me.LinkLabel26.Size = New System.Drawing.Size(107, 15)
        Me.LinkLabel26.TabIndex = 1
        Me.LinkLabel26.TabStop = True
        Me.LinkLabel26.Text = "Command Prompt"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.PictureBox33)
        Me.Panel27.Controls.Add(Me.LinkLabel27)
        Me.Panel27.Location = New System.Drawing.Point(269, 90)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(200, 37)
        Me.Panel27.TabIndex = 7
        '
        'PictureBox33
        '
        Me.PictureBox33.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 4
        Me.PictureBox33.TabStop = False
        '
        'LinkLabel27
        '
        Me.LinkLabel27.AutoSize = True
        Me.LinkLabel27.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel27.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel27.Name = "LinkLabel27"
        Me.LinkLabel27.Size = New System.Drawing.Size(83, 15)
        Me.LinkLabel27.TabIndex = 1
        Me.LinkLabel27.TabStop = True
        Me.LinkLabel27.Text = "Registry Editor"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.PictureBox34)
        Me.Panel28.Controls.Add(Me.LinkLabel28)
        Me.Panel28.Location = New System.Drawing.Point(29, 210)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(200, 37)
        Me.Panel28.TabIndex = 6
        '
        'PictureBox34
        '
        Me.PictureBox34.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 4
        Me.PictureBox34.TabStop = False
        '
        'LinkLabel28
        '
        Me.LinkLabel28.AutoSize = True
        Me.LinkLabel28.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel28.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel28.Name = "LinkLabel28"
        Me.LinkLabel28.Size = New System.Drawing.Size(135, 15)
        Me.LinkLabel28.TabIndex = 1
        Me.LinkLabel28.TabStop = True
        Me.LinkLabel28.Text = "Computer Management"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.PictureBox35)
        Me.Panel29.Controls.Add(Me.LinkLabel29)
        Me.Panel29.Location = New System.Drawing.Point(29, 150)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(200, 37)
        Me.Panel29.TabIndex = 5
        '
        'PictureBox35
        '
        Me.PictureBox35.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 4
        Me.PictureBox35.TabStop = False
        '
        'LinkLabel29
        '
        Me.LinkLabel29.AutoSize = True
        Me.LinkLabel29.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel29.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel29.Name = "LinkLabel29"
        Me.LinkLabel29.Size = New System.Drawing.Size(49, 15)
        Me.LinkLabel29.TabIndex = 1
        Me.LinkLabel29.TabStop = True
        Me.LinkLabel29.Text = "Services"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.PictureBox36)
        Me.Panel30.Controls.Add(Me.LinkLabel30)
        Me.Panel30.Location = New System.Drawing.Point(269, 30)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(200, 37)
        Me.Panel30.TabIndex = 4
        '
        'PictureBox36
        '
        Me.PictureBox36.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 4
        Me.PictureBox36.TabStop = False
        '
        'LinkLabel30
        '
        Me.LinkLabel30.AutoSize = True
        Me.LinkLabel30.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel30.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel30.Name = "LinkLabel30"
        Me.LinkLabel30.Size = New System.Drawing.Size(86, 15)
        Me.LinkLabel30.TabIndex = 1
        Me.LinkLabel30.TabStop = True
        Me.LinkLabel30.Text = "Task Schedular"
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.PictureBox37)
        Me.Panel31.Controls.Add(Me.LinkLabel31)
        Me.Panel31.Location = New System.Drawing.Point(28, 90)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(200, 37)
        Me.Panel31.TabIndex = 3
        '
        'PictureBox37
        '
        Me.PictureBox37.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox37.Image = CType(resources.GetObject("PictureBox37.Image"), System.Drawing.Image)
        Me.PictureBox37.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox37.TabIndex = 4
        Me.PictureBox37.TabStop = False
        '
        'LinkLabel31
        '
        Me.LinkLabel31.AutoSize = True
        Me.LinkLabel31.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel31.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel31.Name = "LinkLabel31"
        Me.LinkLabel31.Size = New System.Drawing.Size(81, 15)
        Me.LinkLabel31.TabIndex = 1
        Me.LinkLabel31.TabStop = True
        Me.LinkLabel31.Text = "Task Manager"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.PictureBox38)
        Me.Panel32.Controls.Add(Me.LinkLabel32)
        Me.Panel32.Location = New System.Drawing.Point(28, 30)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(200, 37)
        Me.Panel32.TabIndex = 2
        '
        'PictureBox38
        '
        Me.PictureBox38.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox38.Image = CType(resources.GetObject("PictureBox38.Image"), System.Drawing.Image)
        Me.PictureBox38.Location = New System.Drawing.Point(7, 5)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox38.TabIndex = 4
        Me.PictureBox38.TabStop = False
        '
        'LinkLabel32
        '
        Me.LinkLabel32.AutoSize = True
        Me.LinkLabel32.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel32.Location = New System.Drawing.Point(41, 11)
        Me.LinkLabel32.Name = "LinkLabel32"
        Me.LinkLabel32.Size = New System.Drawing.Size(101, 15)
        Me.LinkLabel32.TabIndex = 1
        Me.LinkLabel32.TabStop = True
        Me.LinkLabel32.Text = "Resource Monitor"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(684, 421)
        Me.Controls.Add(Me.nw_utilities)
        Me.Controls.Add(Me.file_utilities)
        Me.Controls.Add(Me.disk_utilities)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.lbl_system)
        Me.Controls.Add(Me.lbl_security)
        Me.Controls.Add(Me.lbl_nw)
        Me.Controls.Add(Me.lbl_file)
        Me.Controls.Add(Me.lbl_disk)
        Me.Controls.Add(Me.lbl_cpanel)
        Me.Controls.Add(Me.txt_path)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.system_utilities)
        Me.Controls.Add(Me.security_utilities)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Windows Utilities"
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.disk_utilities.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.file_utilities.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nw_utilities.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.security_utilities.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.system_utilities.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
