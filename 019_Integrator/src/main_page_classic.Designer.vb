<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main_page_classic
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main_page_classic))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.free_ram = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.process = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.services = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.startup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.uninstaller = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.cmode = New System.Windows.Forms.ToolStripButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.shredder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip()
        Me.dust_files = New System.Windows.Forms.ToolStripButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.file_encryption = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip()
        Me.system_security = New System.Windows.Forms.ToolStripButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolStrip11 = New System.Windows.Forms.ToolStrip()
        Me.file_splitter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip12 = New System.Windows.Forms.ToolStrip()
        Me.file_renamer = New System.Windows.Forms.ToolStripButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ToolStrip13 = New System.Windows.Forms.ToolStrip()
        Me.context_menu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip14 = New System.Windows.Forms.ToolStrip()
        Me.one_click_explorer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip15 = New System.Windows.Forms.ToolStrip()
        Me.system_customize = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip16 = New System.Windows.Forms.ToolStrip()
        Me.run_shortcut = New System.Windows.Forms.ToolStripButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolStrip17 = New System.Windows.Forms.ToolStrip()
        Me.win_utilities = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip18 = New System.Windows.Forms.ToolStrip()
        Me.system_info = New System.Windows.Forms.ToolStripButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ToolStrip19 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ToolStrip20 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip21 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.ToolStrip10.SuspendLayout()
        Me.ToolStrip11.SuspendLayout()
        Me.ToolStrip12.SuspendLayout()
        Me.ToolStrip13.SuspendLayout()
        Me.ToolStrip14.SuspendLayout()
        Me.ToolStrip15.SuspendLayout()
        Me.ToolStrip16.SuspendLayout()
        Me.ToolStrip17.SuspendLayout()
        Me.ToolStrip18.SuspendLayout()
        Me.ToolStrip19.SuspendLayout()
        Me.ToolStrip20.SuspendLayout()
        Me.ToolStrip21.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.free_ram})
        Me.ToolStrip1.Location = New System.Drawing.Point(26, 21)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 38
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'free_ram
        '
        Me.free_ram.BackColor = System.Drawing.Color.Transparent
        Me.free_ram.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.free_ram.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.free_ram.ForeColor = System.Drawing.Color.White
        Me.free_ram.Image = CType(resources.GetObject("free_ram.Image"), System.Drawing.Image)
        Me.free_ram.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.free_ram.Name = "free_ram"
        Me.free_ram.Size = New System.Drawing.Size(190, 28)
        Me.free_ram.Text = "Free RAM Memory                    "
        Me.free_ram.ToolTipText = "Free up your RAM Memory"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.process})
        Me.ToolStrip2.Location = New System.Drawing.Point(26, 53)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 39
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'process
        '
        Me.process.BackColor = System.Drawing.Color.Transparent
        Me.process.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.process.ForeColor = System.Drawing.Color.White
        Me.process.Image = CType(resources.GetObject("process.Image"), System.Drawing.Image)
        Me.process.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.process.Name = "process"
        Me.process.Size = New System.Drawing.Size(189, 28)
        Me.process.Text = "Process Optimizer                     "
        Me.process.ToolTipText = "Configure and Manage the Running Processes"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.AutoSize = False
        Me.ToolStrip4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip4.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.services})
        Me.ToolStrip4.Location = New System.Drawing.Point(26, 85)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip4.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip4.Stretch = True
        Me.ToolStrip4.TabIndex = 40
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'services
        '
        Me.services.BackColor = System.Drawing.Color.Transparent
        Me.services.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.services.ForeColor = System.Drawing.Color.White
        Me.services.Image = CType(resources.GetObject("services.Image"), System.Drawing.Image)
        Me.services.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.services.Name = "services"
        Me.services.Size = New System.Drawing.Size(188, 28)
        Me.services.Text = "Services Optimizer                    "
        Me.services.ToolTipText = "Manage the System Services"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(8, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 20)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Increase Speed"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(8, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 20)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Installed Programs"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip3.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.startup})
        Me.ToolStrip3.Location = New System.Drawing.Point(26, 221)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip3.Stretch = True
        Me.ToolStrip3.TabIndex = 48
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'startup
        '
        Me.startup.BackColor = System.Drawing.Color.Transparent
        Me.startup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startup.ForeColor = System.Drawing.Color.White
        Me.startup.Image = CType(resources.GetObject("startup.Image"), System.Drawing.Image)
        Me.startup.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.startup.Name = "startup"
        Me.startup.Size = New System.Drawing.Size(187, 28)
        Me.startup.Text = "Startup Planner                         "
        Me.startup.ToolTipText = "Configure your System Starts"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.AutoSize = False
        Me.ToolStrip5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip5.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uninstaller})
        Me.ToolStrip5.Location = New System.Drawing.Point(26, 191)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip5.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip5.Stretch = True
        Me.ToolStrip5.TabIndex = 47
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'uninstaller
        '
        Me.uninstaller.BackColor = System.Drawing.Color.Transparent
        Me.uninstaller.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uninstaller.ForeColor = System.Drawing.Color.White
        Me.uninstaller.Image = CType(resources.GetObject("uninstaller.Image"), System.Drawing.Image)
        Me.uninstaller.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.uninstaller.Name = "uninstaller"
        Me.uninstaller.Size = New System.Drawing.Size(187, 28)
        Me.uninstaller.Text = "Program Uninstaller                 "
        Me.uninstaller.ToolTipText = "Uninstall unwanted Applications"
        '
        'ToolStrip6
        '
        Me.ToolStrip6.AutoSize = False
        Me.ToolStrip6.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip6.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip6.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmode})
        Me.ToolStrip6.Location = New System.Drawing.Point(26, 158)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip6.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip6.Stretch = True
        Me.ToolStrip6.TabIndex = 46
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'cmode
        '
        Me.cmode.BackColor = System.Drawing.Color.Transparent
        Me.cmode.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmode.ForeColor = System.Drawing.Color.White
        Me.cmode.Image = CType(resources.GetObject("cmode.Image"), System.Drawing.Image)
        Me.cmode.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.cmode.Name = "cmode"
        Me.cmode.Size = New System.Drawing.Size(189, 28)
        Me.cmode.Text = "Compatibility  Mode Cleaner  "
        Me.cmode.ToolTipText = "Click to analyze the compatibility mode of the program"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(280, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 20)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Gain Disk Space"
        '
        'ToolStrip8
        '
        Me.ToolStrip8.AutoSize = False
        Me.ToolStrip8.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip8.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip8.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.shredder})
        Me.ToolStrip8.Location = New System.Drawing.Point(298, 53)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip8.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip8.Stretch = True
        Me.ToolStrip8.TabIndex = 51
        Me.ToolStrip8.Text = "ToolStrip8"
        '
        'shredder
        '
        Me.shredder.BackColor = System.Drawing.Color.Transparent
        Me.shredder.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shredder.ForeColor = System.Drawing.Color.White
        Me.shredder.Image = CType(resources.GetObject("shredder.Image"), System.Drawing.Image)
        Me.shredder.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.shredder.Name = "shredder"
        Me.shredder.Size = New System.Drawing.Size(177, 28)
        Me.shredder.Text = "File Shredder                          "
        Me.shredder.ToolTipText = "Securely delete your Files and Folders"
        '
        'ToolStrip9
        '
        Me.ToolStrip9.AutoSize = False
        Me.ToolStrip9.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip9.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip9.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip9.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip9.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.dust_files})
        Me.ToolStrip9.Location = New System.Drawing.Point(298, 21)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip9.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip9.Stretch = True
        Me.ToolStrip9.TabIndex = 50
        Me.ToolStrip9.Text = "ToolStrip9"
        '
        'dust_files
        '
        Me.dust_files.BackColor = System.Drawing.Color.Transparent
        Me.dust_files.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dust_files.ForeColor = System.Drawing.Color.White
        Me.dust_files.Image = CType(resources.GetObject("dust_files.Image"), System.Drawing.Image)
        Me.dust_files.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.dust_files.Name = "dust_files"
        Me.dust_files.Size = New System.Drawing.Size(176, 28)
        Me.dust_files.Text = "Dust File Cleaner                   "
        Me.dust_files.ToolTipText = "Search and Clean the Temporary Files"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(280, 207)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 20)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Security Tools"
        '
        'ToolStrip7
        '
        Me.ToolStrip7.AutoSize = False
        Me.ToolStrip7.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip7.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip7.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.file_encryption})
        Me.ToolStrip7.Location = New System.Drawing.Point(298, 263)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip7.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip7.Stretch = True
        Me.ToolStrip7.TabIndex = 55
        Me.ToolStrip7.Text = "ToolStrip7"
        '
        'file_encryption
        '
        Me.file_encryption.BackColor = System.Drawing.Color.Transparent
        Me.file_encryption.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.file_encryption.ForeColor = System.Drawing.Color.White
        Me.file_encryption.Image = CType(resources.GetObject("file_encryption.Image"), System.Drawing.Image)
        Me.file_encryption.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.file_encryption.Name = "file_encryption"
        Me.file_encryption.Size = New System.Drawing.Size(178, 28)
        Me.file_encryption.Text = "File Encryption / Decryption"
        Me.file_encryption.ToolTipText = "File Encryption and Decryption"
        '
        'ToolStrip10
        '
        Me.ToolStrip10.AutoSize = False
        Me.ToolStrip10.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip10.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip10.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip10.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip10.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.system_security})
        Me.ToolStrip10.Location = New System.Drawing.Point(298, 232)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip10.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip10.Stretch = True
        Me.ToolStrip10.TabIndex = 54
        Me.ToolStrip10.Text = "ToolStrip10"
        '
        'system_security
        '
        Me.system_security.BackColor = System.Drawing.Color.Transparent
        Me.system_security.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.system_security.ForeColor = System.Drawing.Color.White
        Me.system_security.Image = CType(resources.GetObject("system_security.Image"), System.Drawing.Image)
        Me.system_security.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.system_security.Name = "system_security"
        Me.system_security.Size = New System.Drawing.Size(177, 28)
        Me.system_security.Text = "System Security                     "
        Me.system_security.ToolTipText = "Configure your System Security"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(280, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 20)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "File Tools"
        '
        'ToolStrip11
        '
        Me.ToolStrip11.AutoSize = False
        Me.ToolStrip11.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip11.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip11.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip11.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip11.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.file_splitter})
        Me.ToolStrip11.Location = New System.Drawing.Point(298, 144)
        Me.ToolStrip11.Name = "ToolStrip11"
        Me.ToolStrip11.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip11.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip11.Stretch = True
        Me.ToolStrip11.TabIndex = 58
        Me.ToolStrip11.Text = "ToolStrip11"
        '
        'file_splitter
        '
        Me.file_splitter.BackColor = System.Drawing.Color.Transparent
        Me.file_splitter.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.file_splitter.ForeColor = System.Drawing.Color.White
        Me.file_splitter.Image = CType(resources.GetObject("file_splitter.Image"), System.Drawing.Image)
        Me.file_splitter.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.file_splitter.Name = "file_splitter"
        Me.file_splitter.Size = New System.Drawing.Size(179, 28)
        Me.file_splitter.Text = "File Split / Join                        "
        Me.file_splitter.ToolTipText = "Split and Join the File"
        '
        'ToolStrip12
        '
        Me.ToolStrip12.AutoSize = False
        Me.ToolStrip12.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip12.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip12.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip12.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip12.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.file_renamer})
        Me.ToolStrip12.Location = New System.Drawing.Point(298, 174)
        Me.ToolStrip12.Name = "ToolStrip12"
        Me.ToolStrip12.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip12.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip12.Stretch = True
        Me.ToolStrip12.TabIndex = 57
        Me.ToolStrip12.Text = "ToolStrip12"
        '
        'file_renamer
        '
        Me.file_renamer.BackColor = System.Drawing.Color.Transparent
        Me.file_renamer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.file_renamer.ForeColor = System.Drawing.Color.White
        Me.file_renamer.Image = CType(resources.GetObject("file_renamer.Image"), System.Drawing.Image)
        Me.file_renamer.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.file_renamer.Name = "file_renamer"
        Me.file_renamer.Size = New System.Drawing.Size(177, 28)
        Me.file_renamer.Text = "File Renamer                          "
        Me.file_renamer.ToolTipText = "Rename the Multipls files at a time"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(554, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 20)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = "Customization Tools"
        '
        'ToolStrip13
        '
        Me.ToolStrip13.AutoSize = False
        Me.ToolStrip13.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip13.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip13.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip13.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip13.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.context_menu})
        Me.ToolStrip13.Location = New System.Drawing.Point(572, 85)
        Me.ToolStrip13.Name = "ToolStrip13"
        Me.ToolStrip13.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip13.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip13.Stretch = True
        Me.ToolStrip13.TabIndex = 62
        Me.ToolStrip13.Text = "ToolStrip13"
        '
        'context_menu
        '
        Me.context_menu.BackColor = System.Drawing.Color.Transparent
        Me.context_menu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.context_menu.ForeColor = System.Drawing.Color.White
        Me.context_menu.Image = CType(resources.GetObject("context_menu.Image"), System.Drawing.Image)
        Me.context_menu.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.context_menu.Name = "context_menu"
        Me.context_menu.Size = New System.Drawing.Size(178, 28)
        Me.context_menu.Text = "Context Menu Producer       "
        Me.context_menu.ToolTipText = "Configure the System Context Menus"
        '
        'ToolStrip14
        '
        Me.ToolStrip14.AutoSize = False
        Me.ToolStrip14.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip14.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip14.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip14.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip14.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip14.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.one_click_explorer})
        Me.ToolStrip14.Location = New System.Drawing.Point(572, 53)
        Me.ToolStrip14.Name = "ToolStrip14"
        Me.ToolStrip14.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip14.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip14.Stretch = True
        Me.ToolStrip14.TabIndex = 61
        Me.ToolStrip14.Text = "ToolStrip14"
        '
        'one_click_explorer
        '
        Me.one_click_explorer.BackColor = System.Drawing.Color.Transparent
        Me.one_click_explorer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.one_click_explorer.ForeColor = System.Drawing.Color.White
        Me.one_click_explorer.Image = CType(resources.GetObject("one_click_explorer.Image"), System.Drawing.Image)
        Me.one_click_explorer.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.one_click_explorer.Name = "one_click_explorer"
        Me.one_click_explorer.Size = New System.Drawing.Size(175, 28)
        Me.one_click_explorer.Text = "One Click Explorer                "
        Me.one_click_explorer.ToolTipText = "Easily access your Files and Folders"
        '
        'ToolStrip15
        '
        Me.ToolStrip15.AutoSize = False
        Me.ToolStrip15.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip15.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip15.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip15.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip15.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip15.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.system_customize})
        Me.ToolStrip15.Location = New System.Drawing.Point(572, 21)
        Me.ToolStrip15.Name = "ToolStrip15"
        Me.ToolStrip15.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip15.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip15.Stretch = True
        Me.ToolStrip15.TabIndex = 60
        Me.ToolStrip15.Text = "ToolStrip15"
        '
        'system_customize
        '
        Me.system_customize.BackColor = System.Drawing.Color.Transparent
        Me.system_customize.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.system_customize.ForeColor = System.Drawing.Color.White
        Me.system_customize.Image = CType(resources.GetObject("system_customize.Image"), System.Drawing.Image)
        Me.system_customize.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.system_customize.Name = "system_customize"
        Me.system_customize.Size = New System.Drawing.Size(176, 28)
        Me.system_customize.Text = "System Customization         "
        Me.system_customize.ToolTipText = "Customize your system"
        '
        'ToolStrip16
        '
        Me.ToolStrip16.AutoSize = False
        Me.ToolStrip16.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip16.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip16.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip16.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip16.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip16.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.run_shortcut})
        Me.ToolStrip16.Location = New System.Drawing.Point(572, 116)
        Me.ToolStrip16.Name = "ToolStrip16"
        Me.ToolStrip16.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip16.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip16.Stretch = True
        Me.ToolStrip16.TabIndex = 64
        Me.ToolStrip16.Text = "ToolStrip16"
        '
        'run_shortcut
        '
        Me.run_shortcut.BackColor = System.Drawing.Color.Transparent
        Me.run_shortcut.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.run_shortcut.ForeColor = System.Drawing.Color.White
        Me.run_shortcut.Image = CType(resources.GetObject("run_shortcut.Image"), System.Drawing.Image)
        Me.run_shortcut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.run_shortcut.Name = "run_shortcut"
        Me.run_shortcut.Size = New System.Drawing.Size(178, 28)
        Me.run_shortcut.Text = "Run Shortcut Producer         "
        Me.run_shortcut.ToolTipText = "Manage the Run Shortcuts"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Yellow
        Me.Label7.Location = New System.Drawing.Point(554, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 20)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "Computer"
        '
        'ToolStrip17
        '
        Me.ToolStrip17.AutoSize = False
        Me.ToolStrip17.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip17.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip17.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip17.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip17.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip17.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.win_utilities})
        Me.ToolStrip17.Location = New System.Drawing.Point(572, 214)
        Me.ToolStrip17.Name = "ToolStrip17"
        Me.ToolStrip17.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip17.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip17.Stretch = True
        Me.ToolStrip17.TabIndex = 66
        Me.ToolStrip17.Text = "ToolStrip17"
        '
        'win_utilities
        '
        Me.win_utilities.BackColor = System.Drawing.Color.Transparent
        Me.win_utilities.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.win_utilities.ForeColor = System.Drawing.Color.White
        Me.win_utilities.Image = CType(resources.GetObject("win_utilities.Image"), System.Drawing.Image)
        Me.win_utilities.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.win_utilities.Name = "win_utilities"
        Me.win_utilities.Size = New System.Drawing.Size(179, 28)
        Me.win_utilities.Text = "Windows Utilities                   "
        Me.win_utilities.ToolTipText = "Windows Utilities"
        '
        'ToolStrip18
        '
        Me.ToolStrip18.AutoSize = False
        Me.ToolStrip18.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip18.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip18.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip18.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip18.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip18.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.system_info})
        Me.ToolStrip18.Location = New System.Drawing.Point(572, 179)
        Me.ToolStrip18.Name = "ToolStrip18"
        Me.ToolStrip18.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip18.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip18.Stretch = True
        Me.ToolStrip18.TabIndex = 65
        Me.ToolStrip18.Text = "ToolStrip18"
        '
        'system_info
        '
        Me.system_info.BackColor = System.Drawing.Color.Transparent
        Me.system_info.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.system_info.ForeColor = System.Drawing.Color.White
        Me.system_info.Image = CType(resources.GetObject("system_info.Image"), System.Drawing.Image)
        Me.system_info.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.system_info.Name = "system_info"
        Me.system_info.Size = New System.Drawing.Size(180, 28)
        Me.system_info.Text = "System Information               "
        Me.system_info.ToolTipText = "Shows detailed information about your system"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(241, 2)
        Me.Label8.TabIndex = 68
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(241, 4)
        Me.Label9.TabIndex = 69
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(241, 4)
        Me.Label10.TabIndex = 70
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(286, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(241, 2)
        Me.Label11.TabIndex = 71
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(280, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(241, 4)
        Me.Label12.TabIndex = 72
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(555, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(241, 4)
        Me.Label13.TabIndex = 73
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(555, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(241, 2)
        Me.Label14.TabIndex = 74
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(557, 208)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(241, 4)
        Me.Label17.TabIndex = 77
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(295, 205)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(241, 4)
        Me.Label20.TabIndex = 80
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(258, 89)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(241, 4)
        Me.Label22.TabIndex = 82
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(11, 250)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(241, 4)
        Me.Label23.TabIndex = 83
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(11, 187)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(241, 4)
        Me.Label24.TabIndex = 84
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(23, 220)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(241, 4)
        Me.Label25.TabIndex = 85
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(284, 173)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(241, 4)
        Me.Label26.TabIndex = 86
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(292, 203)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(241, 4)
        Me.Label27.TabIndex = 87
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(292, 261)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(241, 4)
        Me.Label28.TabIndex = 88
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(557, 114)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(241, 4)
        Me.Label29.TabIndex = 89
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(295, 291)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(241, 4)
        Me.Label30.TabIndex = 90
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(555, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(241, 2)
        Me.Label16.TabIndex = 76
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(555, 243)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(241, 4)
        Me.Label31.TabIndex = 91
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(11, 283)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(241, 4)
        Me.Label15.TabIndex = 93
        '
        'ToolStrip19
        '
        Me.ToolStrip19.AutoSize = False
        Me.ToolStrip19.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip19.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip19.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip19.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip19.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip19.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip19.Location = New System.Drawing.Point(26, 254)
        Me.ToolStrip19.Name = "ToolStrip19"
        Me.ToolStrip19.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip19.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip19.Stretch = True
        Me.ToolStrip19.TabIndex = 92
        Me.ToolStrip19.Text = "ToolStrip19"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(186, 28)
        Me.ToolStripButton1.Text = "Shortcuts Fixer                          "
        Me.ToolStripButton1.ToolTipText = "Search and Fix the Invalid Shortcuts"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(283, 116)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(241, 4)
        Me.Label18.TabIndex = 95
        '
        'ToolStrip20
        '
        Me.ToolStrip20.AutoSize = False
        Me.ToolStrip20.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip20.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip20.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip20.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip20.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip20.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2})
        Me.ToolStrip20.Location = New System.Drawing.Point(299, 87)
        Me.ToolStrip20.Name = "ToolStrip20"
        Me.ToolStrip20.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip20.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip20.Stretch = True
        Me.ToolStrip20.TabIndex = 94
        Me.ToolStrip20.Text = "ToolStrip20"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(174, 28)
        Me.ToolStripButton2.Text = "Privacy Washer                     "
        Me.ToolStripButton2.ToolTipText = "Clean the Sensitive Privacy Items"
        '
        'ToolStrip21
        '
        Me.ToolStrip21.AutoSize = False
        Me.ToolStrip21.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip21.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip21.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip21.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip21.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip21.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3})
        Me.ToolStrip21.Location = New System.Drawing.Point(572, 250)
        Me.ToolStrip21.Name = "ToolStrip21"
        Me.ToolStrip21.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip21.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip21.Stretch = True
        Me.ToolStrip21.TabIndex = 97
        Me.ToolStrip21.Text = "ToolStrip21"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(181, 28)
        Me.ToolStripButton3.Text = "Tamil Dictionary                     "
        Me.ToolStripButton3.ToolTipText = "Windows Utilities"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(555, 279)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(241, 4)
        Me.Label21.TabIndex = 98
        '
        'main_page_classic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ToolStrip21)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ToolStrip20)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ToolStrip19)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ToolStrip17)
        Me.Controls.Add(Me.ToolStrip18)
        Me.Controls.Add(Me.ToolStrip16)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ToolStrip13)
        Me.Controls.Add(Me.ToolStrip14)
        Me.Controls.Add(Me.ToolStrip15)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ToolStrip11)
        Me.Controls.Add(Me.ToolStrip12)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToolStrip7)
        Me.Controls.Add(Me.ToolStrip10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ToolStrip8)
        Me.Controls.Add(Me.ToolStrip9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.ToolStrip5)
        Me.Controls.Add(Me.ToolStrip6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip4)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "main_page_classic"
        Me.Size = New System.Drawing.Size(800, 310)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.ToolStrip11.ResumeLayout(False)
        Me.ToolStrip11.PerformLayout()
        Me.ToolStrip12.ResumeLayout(False)
        Me.ToolStrip12.PerformLayout()
        Me.ToolStrip13.ResumeLayout(False)
        Me.ToolStrip13.PerformLayout()
        Me.ToolStrip14.ResumeLayout(False)
        Me.ToolStrip14.PerformLayout()
        Me.ToolStrip15.ResumeLayout(False)
        Me.ToolStrip15.PerformLayout()
        Me.ToolStrip16.ResumeLayout(False)
        Me.ToolStrip16.PerformLayout()
        Me.ToolStrip17.ResumeLayout(False)
        Me.ToolStrip17.PerformLayout()
        Me.ToolStrip18.ResumeLayout(False)
        Me.ToolStrip18.PerformLayout()
        Me.ToolStrip19.ResumeLayout(False)
        Me.ToolStrip19.PerformLayout()
        Me.ToolStrip20.ResumeLayout(False)
        Me.ToolStrip20.PerformLayout()
        Me.ToolStrip21.ResumeLayout(False)
        Me.ToolStrip21.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents free_ram As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents process As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents services As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents startup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents uninstaller As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmode As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents shredder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip9 As System.Windows.Forms.ToolStrip
    Friend WithEvents dust_files As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents file_encryption As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip10 As System.Windows.Forms.ToolStrip
    Friend WithEvents system_security As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip11 As System.Windows.Forms.ToolStrip
    Friend WithEvents file_splitter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip12 As System.Windows.Forms.ToolStrip
    Friend WithEvents file_renamer As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip13 As System.Windows.Forms.ToolStrip
    Friend WithEvents context_menu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip14 As System.Windows.Forms.ToolStrip
    Friend WithEvents one_click_explorer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip15 As System.Windows.Forms.ToolStrip
    Friend WithEvents system_customize As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip16 As System.Windows.Forms.ToolStrip
    Friend WithEvents run_shortcut As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip17 As System.Windows.Forms.ToolStrip
    Friend WithEvents win_utilities As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip18 As System.Windows.Forms.ToolStrip
    Friend WithEvents system_info As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip19 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip20 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip21 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label21 As System.Windows.Forms.Label

End Class
