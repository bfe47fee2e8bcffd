Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("BIOS", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Main Board", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Name", 2)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manufacturer", 2)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Version", 2)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Major Version", 2)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Current Language", 2)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Release Date", 2)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manufacturer", 2)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Model", 2)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Desktop", 3)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Program Folder", 3)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Windows Folder", 3)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Fonts", 3)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Application Data", 3)
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Cookies", 3)
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("History", 3)
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Internet Cache", 3)
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Local Application Folder", 3)
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("My Documents", 3)
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("My Music", 3)
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("My Pictures", 3)
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("My Videos", 3)
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Favorites", 3)
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Recent", 3)
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Start Menu", 3)
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Startup", 3)
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("System", 3)
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Administrative Tools", 3)
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Templates", 3)
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Temp", 3)
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("CD Burning", 3)
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Processor Name", 2)
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Description", 2)
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Architecture", 2)
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Version", 2)
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No of Cores", 2)
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No of Logic Processors", 2)
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Socket Type", 2)
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Socket Designation", 2)
        Dim ListViewItem39 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Processor ID", 2)
        Dim ListViewItem40 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manufacturer", 2)
        Dim ListViewItem41 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Max Clock Speed", 2)
        Dim ListViewItem42 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Current Clock Speed", 2)
        Dim ListViewItem43 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Ext Clock", 2)
        Dim ListViewItem44 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Address Width", 2)
        Dim ListViewItem45 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Date Width", 2)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Hardware", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Video", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Input", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup6 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Disk Drive", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup7 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("About the User", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem46 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Processor")
        Dim ListViewItem47 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Memory")
        Dim ListViewItem48 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Mother Board")
        Dim ListViewItem49 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Monitor")
        Dim ListViewItem50 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Video Card")
        Dim ListViewItem51 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Video Mode")
        Dim ListViewItem52 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Keyboard")
        Dim ListViewItem53 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Mouse")
        Dim ListViewItem54 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Hard Disk")
        Dim ListViewItem55 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Total Size")
        Dim ListViewItem56 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("User Name")
        Dim ListViewItem57 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Computer Name")
        Dim ListViewGroup8 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Hard Disk", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup9 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("CD-ROM Drive", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem58 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Disk Name", 2)
        Dim ListViewItem59 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manufacturer", 2)
        Dim ListViewItem60 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Index", 2)
        Dim ListViewItem61 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Type", 2)
        Dim ListViewItem62 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Serial Number", 2)
        Dim ListViewItem63 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Signature", 2)
        Dim ListViewItem64 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No of Partitions", 2)
        Dim ListViewItem65 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Total Size(Roundly)", 2)
        Dim ListViewItem66 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Total Heads", 2)
        Dim ListViewItem67 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Total Tracks", 2)
        Dim ListViewItem68 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Total Sectors", 2)
        Dim ListViewItem69 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Total Cylinders", 2)
        Dim ListViewItem70 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Bytes / Sector", 2)
        Dim ListViewItem71 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Sectors / Track", 2)
        Dim ListViewItem72 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Tracks / Cylinder", 2)
        Dim ListViewItem73 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Name", 2)
        Dim ListViewItem74 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manufacturer", 2)
        Dim ListViewItem75 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Media Type", 2)
        Dim ListViewGroup10 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Video Card", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup11 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Monitor Info", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem76 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Card Name", "info.ico")
        Dim ListViewItem77 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manufacturer", "info.ico")
        Dim ListViewItem78 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Video Processor", "info.ico")
        Dim ListViewItem79 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Version", "info.ico")
        Dim ListViewItem80 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Adapter RAM", "info.ico")
        Dim ListViewItem81 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Adapter DAC Type", "info.ico")
        Dim ListViewItem82 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("INF File Name", "info.ico")
        Dim ListViewItem83 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Driver Date", "info.ico")
        Dim ListViewItem84 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("PNP Device ID", "info.ico")
        Dim ListViewItem85 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Video Architecture", "info.ico")
        Dim ListViewItem86 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Screen Resolution", "info.ico")
        Dim ListViewItem87 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No of Colors", "info.ico")
        Dim ListViewItem88 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Refresh Rate", "info.ico")
        Dim ListViewItem89 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Bits / Pixel", "info.ico")
        Dim ListViewItem90 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Name", "info.ico")
        Dim ListViewItem91 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manufacturer", "info.ico")
        Dim ListViewItem92 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("PNP Device ID", "info.ico")
        Dim ListViewItem93 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No of Monitors", "info.ico")
        Dim ListViewItem94 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Pen Windows", "info.ico")
        Dim ListViewGroup12 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Keyboard", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup13 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Mouse", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem95 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Description", "info.ico")
        Dim ListViewItem96 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No of Function Keys", "info.ico")
        Dim ListViewItem97 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Device ID", "info.ico")
        Dim ListViewItem98 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Name", "info.ico")
        Dim ListViewItem99 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Manufacturer", "info.ico")
        Dim ListViewItem100 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Device Interface", "info.ico")
        Dim ListViewItem101 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Device ID", "info.ico")
        Dim ListViewItem102 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("INF File Name", "info.ico")
        Dim ListViewItem103 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("No of Buttons", "info.ico")
        Me.group_os = New System.Windows.Forms.GroupBox()
        Me.current_time = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.os_elapsed = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.os_user_name = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.os_compter_name = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.os_id = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.os_manufacturer = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.os_startuptim = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.os_started = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.os_installed = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.os_version = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.os_name = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.group_bios_mainboard = New System.Windows.Forms.GroupBox()
        Me.lst_general_bios_mb = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.group_memory = New System.Windows.Forms.GroupBox()
        Me.free_virtual_memory = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.used_virtual_memory = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tot_virtual_memory = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.free_phy_memory = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.used_phy_memory = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.total_phy_memory = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.group_power_status = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lbl_pwr_linestatus = New System.Windows.Forms.Label()
        Me.lbl_pwr_remain = New System.Windows.Forms.Label()
        Me.lbl_pwr_full_lifetime = New System.Windows.Forms.Label()
        Me.lbl_pwr_lifepercent = New System.Windows.Forms.Label()
        Me.lbl_pwr_charge_status = New System.Windows.Forms.Label()
        Me.txt_bytes_free = New System.Windows.Forms.TextBox()
        Me.txt_bytes_used = New System.Windows.Forms.TextBox()
        Me.txt_tot_size = New System.Windows.Forms.TextBox()
        Me.group_disks = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtype = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.drives = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.phy_free = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.phy_used = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.phy_tot_size = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.file_system = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.volume_name = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.group_system_folders = New System.Windows.Forms.GroupBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.group_processor = New System.Windows.Forms.GroupBox()
        Me.lst_about_processor = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.group_general = New System.Windows.Forms.GroupBox()
        Me.lst_general = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.group_drives = New System.Windows.Forms.GroupBox()
        Me.lst_about_disks = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.group_user_info = New System.Windows.Forms.GroupBox()
        Me.lst_about_users = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.group_external_drive = New System.Windows.Forms.GroupBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lst_about_video = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_audio_status = New System.Windows.Forms.Label()
        Me.lbl_audio_manufacturer = New System.Windows.Forms.Label()
        Me.lbl_audio_id = New System.Windows.Forms.Label()
        Me.lbl_audio_name = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.lst_about_keyboard_mouse = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbl_bottom_time = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lbl_bottom_times = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_general_com_name = New System.Windows.Forms.Label()
        Me.lbl_general_user_name = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbl_general_vmode = New System.Windows.Forms.Label()
        Me.lbl_general_hdd_totalsize = New System.Windows.Forms.Label()
        Me.lbl_general_hdd = New System.Windows.Forms.Label()
        Me.lbl_general_mouse = New System.Windows.Forms.Label()
        Me.lbl_general_keybrd = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lbl_general_vcard = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lbl_general_monitor = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbl_general_mainbrd = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lbl_general_memory = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lbl_general_processor = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_general = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_bios_mainboard = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_memory = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_processor = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_os = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_iodevices = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_disks = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_drives = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_power_status = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_user_info = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lbl_link_system_folders = New System.Windows.Forms.Label()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.group_os.SuspendLayout()
        Me.group_bios_mainboard.SuspendLayout()
        Me.group_memory.SuspendLayout()
        Me.group_power_status.SuspendLayout()
        Me.group_disks.SuspendLayout()
        Me.group_system_folders.SuspendLayout()
        Me.group_processor.SuspendLayout()
        Me.group_general.SuspendLayout()
        Me.group_drives.SuspendLayout()
        Me.group_user_info.SuspendLayout()
        Me.group_external_drive.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'group_os
        '
        Me.group_os.BackColor = System.Drawing.Color.White
        Me.group_os.Controls.Add(Me.current_time)
        Me.group_os.Controls.Add(Me.Label5)
        Me.group_os.Controls.Add(Me.os_elapsed)
        Me.group_os.Controls.Add(Me.Label9)
        Me.group_os.Controls.Add(Me.os_user_name)
        Me.group_os.Controls.Add(Me.Label41)
        Me.group_os.Controls.Add(Me.os_compter_name)
        Me.group_os.Controls.Add(Me.Label13)
        Me.group_os.Controls.Add(Me.os_id)
        Me.group_os.Controls.Add(Me.Label24)
        Me.group_os.Controls.Add(Me.os_manufacturer)
        Me.group_os.Controls.Add(Me.Label28)
        Me.group_os.Controls.Add(Me.os_startuptim)
        Me.group_os.Controls.Add(Me.Label31)
        Me.group_os.Controls.Add(Me.os_started)
        Me.group_os.Controls.Add(Me.Label33)
        Me.group_os.Controls.Add(Me.os_installed)
        Me.group_os.Controls.Add(Me.Label35)
        Me.group_os.Controls.Add(Me.os_version)
        Me.group_os.Controls.Add(Me.Label37)
        Me.group_os.Controls.Add(Me.os_name)
        Me.group_os.Controls.Add(Me.Label39)
        Me.group_os.Controls.Add(Me.Label40)
        Me.group_os.Location = New System.Drawing.Point(306, 14)
        Me.group_os.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_os.Name = "group_os"
        Me.group_os.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_os.Size = New System.Drawing.Size(600, 461)
        Me.group_os.TabIndex = 2
        Me.group_os.TabStop = False
        Me.group_os.Text = "Operating System"
        Me.group_os.Visible = False
        '
        'current_time
        '
        Me.current_time.AutoSize = True
        Me.current_time.Location = New System.Drawing.Point(173, 267)
        Me.current_time.Name = "current_time"
        Me.current_time.Size = New System.Drawing.Size(67, 15)
        Me.current_time.TabIndex = 25
        Me.current_time.Text = "Please Wait"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(49, 267)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 15)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Current Time"
        '
        'os_elapsed
        '
        Me.os_elapsed.AutoSize = True
        Me.os_elapsed.Location = New System.Drawing.Point(173, 229)
        Me.os_elapsed.Name = "os_elapsed"
        Me.os_elapsed.Size = New System.Drawing.Size(67, 15)
        Me.os_elapsed.TabIndex = 23
        Me.os_elapsed.Text = "Please Wait"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(49, 229)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 15)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Elapsed Time"
        '
        'os_user_name
        '
        Me.os_user_name.AutoSize = True
        Me.os_user_name.Location = New System.Drawing.Point(173, 417)
        Me.os_user_name.Name = "os_user_name"
        Me.os_user_name.Size = New System.Drawing.Size(67, 15)
        Me.os_user_name.TabIndex = 21
        Me.os_user_name.Text = "Please Wait"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(49, 417)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 15)
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "User Name"
        '
        'os_compter_name
        '
        Me.os_compter_name.AutoSize = True
        Me.os_compter_name.Location = New System.Drawing.Point(173, 379)
        Me.os_compter_name.Name = "os_compter_name"
        Me.os_compter_name.Size = New System.Drawing.Size(67, 15)
        Me.os_compter_name.TabIndex = 19
        Me.os_compter_name.Text = "Please Wait"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(49, 379)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 15)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Computer Name"
        '
        'os_id
        '
        Me.os_id.AutoSize = True
        Me.os_id.Location = New System.Drawing.Point(173, 342)
        Me.os_id.Name = "os_id"
        Me.os_id.Size = New System.Drawing.Size(67, 15)
        Me.os_id.TabIndex = 17
        Me.os_id.Text = "Please Wait"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(49, 342)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 15)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Product ID"
        '
        'os_manufacturer
        '
        Me.os_manufacturer.AutoSize = True
        Me.os_manufacturer.Location = New System.Drawing.Point(173, 304)
        Me.os_manufacturer.Name = "os_manufacturer"
        Me.os_manufacturer.Size = New System.Drawing.Size(125, 15)
        Me.os_manufacturer.TabIndex = 13
        Me.os_manufacturer.Text = "Microsoft Corporation"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(49, 304)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(79, 15)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Manufacturer"
        '
        'os_startuptim
        '
        Me.os_startuptim.AutoSize = True
        Me.os_startuptim.Location = New System.Drawing.Point(173, 192)
        Me.os_startuptim.Name = "os_startuptim"
        Me.os_startuptim.Size = New System.Drawing.Size(67, 15)
        Me.os_startuptim.TabIndex = 10
        Me.os_startuptim.Text = "Please Wait"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(49, 192)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(89, 15)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "System up time"
        '
        'os_started
        '
        Me.os_started.AutoSize = True
        Me.os_started.Location = New System.Drawing.Point(173, 154)
        Me.os_started.Name = "os_started"
        Me.os_started.Size = New System.Drawing.Size(67, 15)
        Me.os_started.TabIndex = 8
        Me.os_started.Text = "Please Wait"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(49, 154)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(58, 15)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "Start Date"
        '
        'os_installed
        '
        Me.os_installed.AutoSize = True
        Me.os_installed.Location = New System.Drawing.Point(173, 117)
        Me.os_installed.Name = "os_installed"
        Me.os_installed.Size = New System.Drawing.Size(67, 15)
        Me.os_installed.TabIndex = 6
        Me.os_installed.Text = "Please Wait"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(49, 117)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(51, 15)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "Installed"
        '
        'os_version
        '
        Me.os_version.AutoSize = True
        Me.os_version.Location = New System.Drawing.Point(173, 79)
        Me.os_version.Name = "os_version"
        Me.os_version.Size = New System.Drawing.Size(67, 15)
        Me.os_version.TabIndex = 4
        Me.os_version.Text = "Please Wait"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(49, 79)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(46, 15)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "Version"
        '
        'os_name
        '
        Me.os_name.AutoSize = True
        Me.os_name.Location = New System.Drawing.Point(173, 42)
        Me.os_name.Name = "os_name"
        Me.os_name.Size = New System.Drawing.Size(67, 15)
        Me.os_name.TabIndex = 2
        Me.os_name.Text = "Please Wait"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(49, 42)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 15)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Name"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(24, 22)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(56, 15)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Windows"
        '
        'group_bios_mainboard
        '
        Me.group_bios_mainboard.BackColor = System.Drawing.Color.White
        Me.group_bios_mainboard.Controls.Add(Me.lst_general_bios_mb)
        Me.group_bios_mainboard.Location = New System.Drawing.Point(292, 86)
        Me.group_bios_mainboard.Name = "group_bios_mainboard"
        Me.group_bios_mainboard.Size = New System.Drawing.Size(600, 461)
        Me.group_bios_mainboard.TabIndex = 5
        Me.group_bios_mainboard.TabStop = False
        Me.group_bios_mainboard.Text = "BIOS / Mainboard"
        Me.group_bios_mainboard.Visible = False
        '
        'lst_general_bios_mb
        '
        Me.lst_general_bios_mb.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16})
        Me.lst_general_bios_mb.FullRowSelect = True
        ListViewGroup1.Header = "BIOS"
        ListViewGroup1.Name = "ListViewGroup1"
        ListViewGroup2.Header = "Main Board"
        ListViewGroup2.Name = "ListViewGroup2"
        Me.lst_general_bios_mb.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        ListViewItem1.Group = ListViewGroup1
        ListViewItem2.Group = ListViewGroup1
        ListViewItem3.Group = ListViewGroup1
        ListViewItem4.Group = ListViewGroup1
        ListViewItem5.Group = ListViewGroup1
        ListViewItem6.Group = ListViewGroup1
        ListViewItem7.Group = ListViewGroup2
        ListViewItem8.Group = ListViewGroup2
        Me.lst_general_bios_mb.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8})
        Me.lst_general_bios_mb.Location = New System.Drawing.Point(10, 22)
        Me.lst_general_bios_mb.MultiSelect = False
        Me.lst_general_bios_mb.Name = "lst_general_bios_mb"
        Me.lst_general_bios_mb.Size = New System.Drawing.Size(581, 428)
        Me.lst_general_bios_mb.SmallImageList = Me.ImageList1
        Me.lst_general_bios_mb.TabIndex = 48
        Me.lst_general_bios_mb.UseCompatibleStateImageBehavior = False
        Me.lst_general_bios_mb.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Options"
        Me.ColumnHeader15.Width = 130
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Result"
        Me.ColumnHeader16.Width = 372
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ico_user.ico")
        Me.ImageList1.Images.SetKeyName(1, "ico_question.ico")
        Me.ImageList1.Images.SetKeyName(2, "info.ico")
        Me.ImageList1.Images.SetKeyName(3, "folder.png")
        Me.ImageList1.Images.SetKeyName(4, "mouse.png")
        Me.ImageList1.Images.SetKeyName(5, "v_card.png")
        Me.ImageList1.Images.SetKeyName(6, "ico_alpha_Sound_32x32.png")
        Me.ImageList1.Images.SetKeyName(7, "ico_alpha_FontSmoothing_32x32.png")
        Me.ImageList1.Images.SetKeyName(8, "1.ico")
        Me.ImageList1.Images.SetKeyName(9, "iTunes.ico")
        Me.ImageList1.Images.SetKeyName(10, "Mouse.ico")
        '
        'group_memory
        '
        Me.group_memory.BackColor = System.Drawing.Color.White
        Me.group_memory.Controls.Add(Me.free_virtual_memory)
        Me.group_memory.Controls.Add(Me.Label7)
        Me.group_memory.Controls.Add(Me.used_virtual_memory)
        Me.group_memory.Controls.Add(Me.Label12)
        Me.group_memory.Controls.Add(Me.tot_virtual_memory)
        Me.group_memory.Controls.Add(Me.Label16)
        Me.group_memory.Controls.Add(Me.Label18)
        Me.group_memory.Controls.Add(Me.free_phy_memory)
        Me.group_memory.Controls.Add(Me.Label57)
        Me.group_memory.Controls.Add(Me.used_phy_memory)
        Me.group_memory.Controls.Add(Me.Label59)
        Me.group_memory.Controls.Add(Me.total_phy_memory)
        Me.group_memory.Controls.Add(Me.Label61)
        Me.group_memory.Controls.Add(Me.Label62)
        Me.group_memory.Location = New System.Drawing.Point(180, 64)
        Me.group_memory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_memory.Name = "group_memory"
        Me.group_memory.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_memory.Size = New System.Drawing.Size(600, 461)
        Me.group_memory.TabIndex = 3
        Me.group_memory.TabStop = False
        Me.group_memory.Text = "Memory"
        Me.group_memory.Visible = False
        '
        'free_virtual_memory
        '
        Me.free_virtual_memory.AutoSize = True
        Me.free_virtual_memory.Location = New System.Drawing.Point(184, 296)
        Me.free_virtual_memory.Name = "free_virtual_memory"
        Me.free_virtual_memory.Size = New System.Drawing.Size(67, 15)
        Me.free_virtual_memory.TabIndex = 13
        Me.free_virtual_memory.Text = "Please Wait"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(53, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Free"
        '
        'used_virtual_memory
        '
        Me.used_virtual_memory.AutoSize = True
        Me.used_virtual_memory.Location = New System.Drawing.Point(184, 256)
        Me.used_virtual_memory.Name = "used_virtual_memory"
        Me.used_virtual_memory.Size = New System.Drawing.Size(67, 15)
        Me.used_virtual_memory.TabIndex = 11
        Me.used_virtual_memory.Text = "Please Wait"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(53, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "In Used"
        '
        'tot_virtual_memory
        '
        Me.tot_virtual_memory.AutoSize = True
        Me.tot_virtual_memory.Location = New System.Drawing.Point(184, 220)
        Me.tot_virtual_memory.Name = "tot_virtual_memory"
        Me.tot_virtual_memory.Size = New System.Drawing.Size(67, 15)
        Me.tot_virtual_memory.TabIndex = 9
        Me.tot_virtual_memory.Text = "Please Wait"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(53, 220)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Total Virtual Memory"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(26, 192)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 15)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Virtual Memory"
        '
        'free_phy_memory
        '
        Me.free_phy_memory.AutoSize = True
        Me.free_phy_memory.Location = New System.Drawing.Point(186, 125)
        Me.free_phy_memory.Name = "free_phy_memory"
        Me.free_phy_memory.Size = New System.Drawing.Size(67, 15)
        Me.free_phy_memory.TabIndex = 6
        Me.free_phy_memory.Text = "Please Wait"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(53, 125)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(29, 15)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "Free"
        '
        'used_phy_memory
        '
        Me.used_phy_memory.AutoSize = True
        Me.used_phy_memory.Location = New System.Drawing.Point(186, 86)
        Me.used_phy_memory.Name = "used_phy_memory"
        Me.used_phy_memory.Size = New System.Drawing.Size(67, 15)
        Me.used_phy_memory.TabIndex = 4
        Me.used_phy_memory.Text = "Please Wait"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(53, 86)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(46, 15)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "In Used"
        '
        'total_phy_memory
        '
        Me.total_phy_memory.AutoSize = True
        Me.total_phy_memory.Location = New System.Drawing.Point(186, 48)
        Me.total_phy_memory.Name = "total_phy_memory"
        Me.total_phy_memory.Size = New System.Drawing.Size(67, 15)
        Me.total_phy_memory.TabIndex = 2
        Me.total_phy_memory.Text = "Please Wait"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(53, 48)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(128, 15)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "Total Physical Memory"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.Location = New System.Drawing.Point(26, 26)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(98, 15)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Physical Memory"
        '
        'group_power_status
        '
        Me.group_power_status.BackColor = System.Drawing.Color.White
        Me.group_power_status.Controls.Add(Me.Label11)
        Me.group_power_status.Controls.Add(Me.Label42)
        Me.group_power_status.Controls.Add(Me.Label56)
        Me.group_power_status.Controls.Add(Me.Label58)
        Me.group_power_status.Controls.Add(Me.Label60)
        Me.group_power_status.Controls.Add(Me.lbl_pwr_linestatus)
        Me.group_power_status.Controls.Add(Me.lbl_pwr_remain)
        Me.group_power_status.Controls.Add(Me.lbl_pwr_full_lifetime)
        Me.group_power_status.Controls.Add(Me.lbl_pwr_lifepercent)
        Me.group_power_status.Controls.Add(Me.lbl_pwr_charge_status)
        Me.group_power_status.Location = New System.Drawing.Point(318, 10)
        Me.group_power_status.Name = "group_power_status"
        Me.group_power_status.Size = New System.Drawing.Size(600, 461)
        Me.group_power_status.TabIndex = 7
        Me.group_power_status.TabStop = False
        Me.group_power_status.Text = "Power Status"
        Me.group_power_status.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(37, 210)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 15)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Power Line Status"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(37, 167)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(126, 15)
        Me.Label42.TabIndex = 12
        Me.Label42.Text = "Battery Life Remaining"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(37, 81)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(109, 15)
        Me.Label56.TabIndex = 11
        Me.Label56.Text = "Battery Full lifetime"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(37, 124)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(109, 15)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "Battery Life Percent"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(37, 39)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(120, 15)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "Battery Charge Status"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_pwr_linestatus
        '
        Me.lbl_pwr_linestatus.AutoSize = True
        Me.lbl_pwr_linestatus.Location = New System.Drawing.Point(182, 210)
        Me.lbl_pwr_linestatus.Name = "lbl_pwr_linestatus"
        Me.lbl_pwr_linestatus.Size = New System.Drawing.Size(100, 15)
        Me.lbl_pwr_linestatus.TabIndex = 8
        Me.lbl_pwr_linestatus.Text = "Power Line Status"
        Me.lbl_pwr_linestatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_pwr_remain
        '
        Me.lbl_pwr_remain.AutoSize = True
        Me.lbl_pwr_remain.Location = New System.Drawing.Point(182, 167)
        Me.lbl_pwr_remain.Name = "lbl_pwr_remain"
        Me.lbl_pwr_remain.Size = New System.Drawing.Size(126, 15)
        Me.lbl_pwr_remain.TabIndex = 7
        Me.lbl_pwr_remain.Text = "Battery Life Remaining"
        Me.lbl_pwr_remain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_pwr_full_lifetime
        '
        Me.lbl_pwr_full_lifetime.AutoSize = True
        Me.lbl_pwr_full_lifetime.Location = New System.Drawing.Point(182, 81)
        Me.lbl_pwr_full_lifetime.Name = "lbl_pwr_full_lifetime"
        Me.lbl_pwr_full_lifetime.Size = New System.Drawing.Size(109, 15)
        Me.lbl_pwr_full_lifetime.TabIndex = 6
        Me.lbl_pwr_full_lifetime.Text = "Battery Full lifetime"
        Me.lbl_pwr_full_lifetime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_pwr_lifepercent
        '
        Me.lbl_pwr_lifepercent.AutoSize = True
        Me.lbl_pwr_lifepercent.Location = New System.Drawing.Point(182, 124)
        Me.lbl_pwr_lifepercent.Name = "lbl_pwr_lifepercent"
        Me.lbl_pwr_lifepercent.Size = New System.Drawing.Size(109, 15)
        Me.lbl_pwr_lifepercent.TabIndex = 5
        Me.lbl_pwr_lifepercent.Text = "Battery Life Percent"
        Me.lbl_pwr_lifepercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_pwr_charge_status
        '
        Me.lbl_pwr_charge_status.AutoSize = True
        Me.lbl_pwr_charge_status.Location = New System.Drawing.Point(182, 39)
        Me.lbl_pwr_charge_status.Name = "lbl_pwr_charge_status"
        Me.lbl_pwr_charge_status.Size = New System.Drawing.Size(120, 15)
        Me.lbl_pwr_charge_status.TabIndex = 4
        Me.lbl_pwr_charge_status.Text = "Battery Charge Status"
        Me.lbl_pwr_charge_status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_bytes_free
        '
        Me.txt_bytes_free.Location = New System.Drawing.Point(78, 478)
        Me.txt_bytes_free.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_bytes_free.Name = "txt_bytes_free"
        Me.txt_bytes_free.Size = New System.Drawing.Size(91, 23)
        Me.txt_bytes_free.TabIndex = 5
        Me.txt_bytes_free.Visible = False
        '
        'txt_bytes_used
        '
        Me.txt_bytes_used.Location = New System.Drawing.Point(-4, 478)
        Me.txt_bytes_used.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_bytes_used.Name = "txt_bytes_used"
        Me.txt_bytes_used.Size = New System.Drawing.Size(87, 23)
        Me.txt_bytes_used.TabIndex = 4
        Me.txt_bytes_used.Visible = False
        '
        'txt_tot_size
        '
        Me.txt_tot_size.Location = New System.Drawing.Point(175, 464)
        Me.txt_tot_size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_tot_size.Name = "txt_tot_size"
        Me.txt_tot_size.Size = New System.Drawing.Size(82, 23)
        Me.txt_tot_size.TabIndex = 2
        Me.txt_tot_size.Visible = False
        '
        'group_disks
        '
        Me.group_disks.BackColor = System.Drawing.Color.White
        Me.group_disks.Controls.Add(Me.Label2)
        Me.group_disks.Controls.Add(Me.Label1)
        Me.group_disks.Controls.Add(Me.txt_bytes_free)
        Me.group_disks.Controls.Add(Me.dtype)
        Me.group_disks.Controls.Add(Me.txt_bytes_used)
        Me.group_disks.Controls.Add(Me.Label20)
        Me.group_disks.Controls.Add(Me.txt_tot_size)
        Me.group_disks.Controls.Add(Me.drives)
        Me.group_disks.Controls.Add(Me.Label96)
        Me.group_disks.Controls.Add(Me.phy_free)
        Me.group_disks.Controls.Add(Me.Label78)
        Me.group_disks.Controls.Add(Me.phy_used)
        Me.group_disks.Controls.Add(Me.Label80)
        Me.group_disks.Controls.Add(Me.phy_tot_size)
        Me.group_disks.Controls.Add(Me.Label82)
        Me.group_disks.Controls.Add(Me.file_system)
        Me.group_disks.Controls.Add(Me.Label84)
        Me.group_disks.Controls.Add(Me.volume_name)
        Me.group_disks.Controls.Add(Me.Label88)
        Me.group_disks.Location = New System.Drawing.Point(133, 46)
        Me.group_disks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_disks.Name = "group_disks"
        Me.group_disks.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_disks.Size = New System.Drawing.Size(600, 461)
        Me.group_disks.TabIndex = 3
        Me.group_disks.TabStop = False
        Me.group_disks.Text = "Disks"
        Me.group_disks.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(22, 412)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(218, 15)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Show Recently Used Removable Storage"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(57, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Available Disks"
        '
        'dtype
        '
        Me.dtype.AutoSize = True
        Me.dtype.Location = New System.Drawing.Point(168, 190)
        Me.dtype.Name = "dtype"
        Me.dtype.Size = New System.Drawing.Size(0, 15)
        Me.dtype.TabIndex = 25
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(58, 190)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 15)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Drive Type"
        '
        'drives
        '
        Me.drives.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drives.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.drives.FormattingEnabled = True
        Me.drives.Location = New System.Drawing.Point(166, 52)
        Me.drives.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.drives.Name = "drives"
        Me.drives.Size = New System.Drawing.Size(370, 23)
        Me.drives.TabIndex = 23
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Blue
        Me.Label96.Location = New System.Drawing.Point(20, 29)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(80, 15)
        Me.Label96.TabIndex = 22
        Me.Label96.Text = "Physical Disks"
        '
        'phy_free
        '
        Me.phy_free.AutoSize = True
        Me.phy_free.Location = New System.Drawing.Point(166, 318)
        Me.phy_free.Name = "phy_free"
        Me.phy_free.Size = New System.Drawing.Size(0, 15)
        Me.phy_free.TabIndex = 19
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(58, 318)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(60, 15)
        Me.Label78.TabIndex = 18
        Me.Label78.Text = "Bytes Free"
        '
        'phy_used
        '
        Me.phy_used.AutoSize = True
        Me.phy_used.Location = New System.Drawing.Point(166, 275)
        Me.phy_used.Name = "phy_used"
        Me.phy_used.Size = New System.Drawing.Size(0, 15)
        Me.phy_used.TabIndex = 17
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(58, 275)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(64, 15)
        Me.Label80.TabIndex = 16
        Me.Label80.Text = "Bytes Used"
        '
        'phy_tot_size
        '
        Me.phy_tot_size.AutoSize = True
        Me.phy_tot_size.Location = New System.Drawing.Point(166, 232)
        Me.phy_tot_size.Name = "phy_tot_size"
        Me.phy_tot_size.Size = New System.Drawing.Size(0, 15)
        Me.phy_tot_size.TabIndex = 15
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(58, 232)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(57, 15)
        Me.Label82.TabIndex = 14
        Me.Label82.Text = "Total Size"
        '
        'file_system
        '
        Me.file_system.AutoSize = True
        Me.file_system.Location = New System.Drawing.Point(168, 147)
        Me.file_system.Name = "file_system"
        Me.file_system.Size = New System.Drawing.Size(0, 15)
        Me.file_system.TabIndex = 13
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(58, 147)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(66, 15)
        Me.Label84.TabIndex = 12
        Me.Label84.Text = "File System"
        '
        'volume_name
        '
        Me.volume_name.AutoSize = True
        Me.volume_name.Location = New System.Drawing.Point(168, 104)
        Me.volume_name.Name = "volume_name"
        Me.volume_name.Size = New System.Drawing.Size(0, 15)
        Me.volume_name.TabIndex = 8
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(58, 104)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(83, 15)
        Me.Label88.TabIndex = 7
        Me.Label88.Text = "Volume Name"
        '
        'group_system_folders
        '
        Me.group_system_folders.BackColor = System.Drawing.Color.White
        Me.group_system_folders.Controls.Add(Me.ListView1)
        Me.group_system_folders.Controls.Add(Me.TextBox1)
        Me.group_system_folders.Location = New System.Drawing.Point(276, 31)
        Me.group_system_folders.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_system_folders.Name = "group_system_folders"
        Me.group_system_folders.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_system_folders.Size = New System.Drawing.Size(600, 461)
        Me.group_system_folders.TabIndex = 4
        Me.group_system_folders.TabStop = False
        Me.group_system_folders.Text = "System Folders"
        Me.group_system_folders.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30})
        Me.ListView1.Location = New System.Drawing.Point(10, 22)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(581, 428)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 39
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Folder Name"
        Me.ColumnHeader1.Width = 174
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Folder Path"
        Me.ColumnHeader2.Width = 468
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(308, 73)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox1.TabIndex = 60
        '
        'group_processor
        '
        Me.group_processor.BackColor = System.Drawing.Color.White
        Me.group_processor.Controls.Add(Me.lst_about_processor)
        Me.group_processor.Location = New System.Drawing.Point(338, 3)
        Me.group_processor.Name = "group_processor"
        Me.group_processor.Size = New System.Drawing.Size(600, 461)
        Me.group_processor.TabIndex = 66
        Me.group_processor.TabStop = False
        Me.group_processor.Text = "Processor"
        Me.group_processor.Visible = False
        '
        'lst_about_processor
        '
        Me.lst_about_processor.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lst_about_processor.FullRowSelect = True
        Me.lst_about_processor.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem37, ListViewItem38, ListViewItem39, ListViewItem40, ListViewItem41, ListViewItem42, ListViewItem43, ListViewItem44, ListViewItem45})
        Me.lst_about_processor.Location = New System.Drawing.Point(10, 22)
        Me.lst_about_processor.MultiSelect = False
        Me.lst_about_processor.Name = "lst_about_processor"
        Me.lst_about_processor.Size = New System.Drawing.Size(581, 428)
        Me.lst_about_processor.SmallImageList = Me.ImageList1
        Me.lst_about_processor.TabIndex = 3
        Me.lst_about_processor.UseCompatibleStateImageBehavior = False
        Me.lst_about_processor.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Options"
        Me.ColumnHeader3.Width = 183
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Result"
        Me.ColumnHeader4.Width = 386
        '
        'group_general
        '
        Me.group_general.BackColor = System.Drawing.Color.White
        Me.group_general.Controls.Add(Me.lst_general)
        Me.group_general.Location = New System.Drawing.Point(317, 61)
        Me.group_general.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_general.Name = "group_general"
        Me.group_general.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.group_general.Size = New System.Drawing.Size(600, 461)
        Me.group_general.TabIndex = 61
        Me.group_general.TabStop = False
        Me.group_general.Text = "General"
        Me.group_general.Visible = False
        '
        'lst_general
        '
        Me.lst_general.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14})
        Me.lst_general.FullRowSelect = True
        ListViewGroup3.Header = "Hardware"
        ListViewGroup3.Name = "ListViewGroup1"
        ListViewGroup4.Header = "Video"
        ListViewGroup4.Name = "ListViewGroup2"
        ListViewGroup5.Header = "Input"
        ListViewGroup5.Name = "ListViewGroup3"
        ListViewGroup6.Header = "Disk Drive"
        ListViewGroup6.Name = "ListViewGroup4"
        ListViewGroup7.Header = "About the User"
        ListViewGroup7.Name = "ListViewGroup5"
        Me.lst_general.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup3, ListViewGroup4, ListViewGroup5, ListViewGroup6, ListViewGroup7})
        ListViewItem46.Group = ListViewGroup3
        ListViewItem47.Group = ListViewGroup3
        ListViewItem48.Group = ListViewGroup3
        ListViewItem49.Group = ListViewGroup4
        ListViewItem50.Group = ListViewGroup4
        ListViewItem51.Group = ListViewGroup4
        ListViewItem52.Group = ListViewGroup5
        ListViewItem53.Group = ListViewGroup5
        ListViewItem54.Group = ListViewGroup6
        ListViewItem55.Group = ListViewGroup6
        ListViewItem56.Group = ListViewGroup7
        ListViewItem57.Group = ListViewGroup7
        Me.lst_general.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem46, ListViewItem47, ListViewItem48, ListViewItem49, ListViewItem50, ListViewItem51, ListViewItem52, ListViewItem53, ListViewItem54, ListViewItem55, ListViewItem56, ListViewItem57})
        Me.lst_general.Location = New System.Drawing.Point(10, 22)
        Me.lst_general.MultiSelect = False
        Me.lst_general.Name = "lst_general"
        Me.lst_general.Size = New System.Drawing.Size(581, 428)
        Me.lst_general.TabIndex = 36
        Me.lst_general.UseCompatibleStateImageBehavior = False
        Me.lst_general.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Options"
        Me.ColumnHeader13.Width = 122
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Result"
        Me.ColumnHeader14.Width = 424
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(12, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(272, 34)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "System Information"
        '
        'group_drives
        '
        Me.group_drives.BackColor = System.Drawing.Color.White
        Me.group_drives.Controls.Add(Me.lst_about_disks)
        Me.group_drives.Location = New System.Drawing.Point(174, 42)
        Me.group_drives.Name = "group_drives"
        Me.group_drives.Size = New System.Drawing.Size(600, 461)
        Me.group_drives.TabIndex = 67
        Me.group_drives.TabStop = False
        Me.group_drives.Text = "Drives"
        Me.group_drives.Visible = False
        '
        'lst_about_disks
        '
        Me.lst_about_disks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lst_about_disks.FullRowSelect = True
        Me.lst_about_disks.GridLines = True
        ListViewGroup8.Header = "Hard Disk"
        ListViewGroup8.Name = "V-card"
        ListViewGroup9.Header = "CD-ROM Drive"
        ListViewGroup9.Name = "Monitor"
        Me.lst_about_disks.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup8, ListViewGroup9})
        ListViewItem58.Group = ListViewGroup8
        ListViewItem59.Group = ListViewGroup8
        ListViewItem60.Group = ListViewGroup8
        ListViewItem61.Group = ListViewGroup8
        ListViewItem62.Group = ListViewGroup8
        ListViewItem63.Group = ListViewGroup8
        ListViewItem64.Group = ListViewGroup8
        ListViewItem65.Group = ListViewGroup8
        ListViewItem66.Group = ListViewGroup8
        ListViewItem67.Group = ListViewGroup8
        ListViewItem68.Group = ListViewGroup8
        ListViewItem69.Group = ListViewGroup8
        ListViewItem70.Group = ListViewGroup8
        ListViewItem71.Group = ListViewGroup8
        ListViewItem72.Group = ListViewGroup8
        ListViewItem73.Group = ListViewGroup9
        ListViewItem74.Group = ListViewGroup9
        ListViewItem75.Group = ListViewGroup9
        Me.lst_about_disks.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem58, ListViewItem59, ListViewItem60, ListViewItem61, ListViewItem62, ListViewItem63, ListViewItem64, ListViewItem65, ListViewItem66, ListViewItem67, ListViewItem68, ListViewItem69, ListViewItem70, ListViewItem71, ListViewItem72, ListViewItem73, ListViewItem74, ListViewItem75})
        Me.lst_about_disks.Location = New System.Drawing.Point(10, 22)
        Me.lst_about_disks.MultiSelect = False
        Me.lst_about_disks.Name = "lst_about_disks"
        Me.lst_about_disks.Size = New System.Drawing.Size(581, 428)
        Me.lst_about_disks.SmallImageList = Me.ImageList1
        Me.lst_about_disks.TabIndex = 3
        Me.lst_about_disks.UseCompatibleStateImageBehavior = False
        Me.lst_about_disks.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Options"
        Me.ColumnHeader5.Width = 158
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Result"
        Me.ColumnHeader6.Width = 392
        '
        'group_user_info
        '
        Me.group_user_info.BackColor = System.Drawing.Color.White
        Me.group_user_info.Controls.Add(Me.lst_about_users)
        Me.group_user_info.Location = New System.Drawing.Point(155, 14)
        Me.group_user_info.Name = "group_user_info"
        Me.group_user_info.Size = New System.Drawing.Size(600, 461)
        Me.group_user_info.TabIndex = 70
        Me.group_user_info.TabStop = False
        Me.group_user_info.Text = "User Info"
        Me.group_user_info.Visible = False
        '
        'lst_about_users
        '
        Me.lst_about_users.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lst_about_users.FullRowSelect = True
        Me.lst_about_users.Location = New System.Drawing.Point(10, 22)
        Me.lst_about_users.MultiSelect = False
        Me.lst_about_users.Name = "lst_about_users"
        Me.lst_about_users.Size = New System.Drawing.Size(581, 428)
        Me.lst_about_users.TabIndex = 5
        Me.lst_about_users.UseCompatibleStateImageBehavior = False
        Me.lst_about_users.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Options"
        Me.ColumnHeader7.Width = 168
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Result"
        Me.ColumnHeader8.Width = 408
        '
        'group_external_drive
        '
        Me.group_external_drive.BackColor = System.Drawing.Color.White
        Me.group_external_drive.Controls.Add(Me.TabControl2)
        Me.group_external_drive.Location = New System.Drawing.Point(268, 56)
        Me.group_external_drive.Name = "group_external_drive"
        Me.group_external_drive.Size = New System.Drawing.Size(600, 461)
        Me.group_external_drive.TabIndex = 71
        Me.group_external_drive.TabStop = False
        Me.group_external_drive.Text = "I/O Devices"
        Me.group_external_drive.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.ImageList = Me.ImageList1
        Me.TabControl2.Location = New System.Drawing.Point(8, 25)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(585, 426)
        Me.TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl2.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.lst_about_video)
        Me.TabPage2.ImageIndex = 8
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(577, 398)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Video"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lst_about_video
        '
        Me.lst_about_video.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lst_about_video.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.lst_about_video.FullRowSelect = True
        Me.lst_about_video.GridLines = True
        ListViewGroup10.Header = "Video Card"
        ListViewGroup10.Name = "V-card"
        ListViewGroup11.Header = "Monitor Info"
        ListViewGroup11.Name = "Monitor"
        Me.lst_about_video.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup10, ListViewGroup11})
        ListViewItem76.Group = ListViewGroup10
        ListViewItem77.Group = ListViewGroup10
        ListViewItem78.Group = ListViewGroup10
        ListViewItem79.Group = ListViewGroup10
        ListViewItem80.Group = ListViewGroup10
        ListViewItem81.Group = ListViewGroup10
        ListViewItem82.Group = ListViewGroup10
        ListViewItem83.Group = ListViewGroup10
        ListViewItem84.Group = ListViewGroup10
        ListViewItem85.Group = ListViewGroup10
        ListViewItem86.Group = ListViewGroup10
        ListViewItem87.Group = ListViewGroup10
        ListViewItem88.Group = ListViewGroup10
        ListViewItem89.Group = ListViewGroup10
        ListViewItem90.Group = ListViewGroup11
        ListViewItem91.Group = ListViewGroup11
        ListViewItem92.Group = ListViewGroup11
        ListViewItem93.Group = ListViewGroup11
        ListViewItem94.Group = ListViewGroup11
        Me.lst_about_video.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem76, ListViewItem77, ListViewItem78, ListViewItem79, ListViewItem80, ListViewItem81, ListViewItem82, ListViewItem83, ListViewItem84, ListViewItem85, ListViewItem86, ListViewItem87, ListViewItem88, ListViewItem89, ListViewItem90, ListViewItem91, ListViewItem92, ListViewItem93, ListViewItem94})
        Me.lst_about_video.Location = New System.Drawing.Point(3, 4)
        Me.lst_about_video.MultiSelect = False
        Me.lst_about_video.Name = "lst_about_video"
        Me.lst_about_video.Size = New System.Drawing.Size(570, 388)
        Me.lst_about_video.SmallImageList = Me.ImageList1
        Me.lst_about_video.TabIndex = 4
        Me.lst_about_video.UseCompatibleStateImageBehavior = False
        Me.lst_about_video.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Options"
        Me.ColumnHeader9.Width = 175
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Result"
        Me.ColumnHeader10.Width = 280
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label4)
        Me.TabPage9.Controls.Add(Me.lbl_audio_status)
        Me.TabPage9.Controls.Add(Me.lbl_audio_manufacturer)
        Me.TabPage9.Controls.Add(Me.lbl_audio_id)
        Me.TabPage9.Controls.Add(Me.lbl_audio_name)
        Me.TabPage9.Controls.Add(Me.Label44)
        Me.TabPage9.Controls.Add(Me.Label46)
        Me.TabPage9.Controls.Add(Me.Label48)
        Me.TabPage9.Controls.Add(Me.Label55)
        Me.TabPage9.ImageIndex = 9
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(577, 398)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Audio"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(11, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Audio"
        '
        'lbl_audio_status
        '
        Me.lbl_audio_status.Location = New System.Drawing.Point(161, 179)
        Me.lbl_audio_status.Name = "lbl_audio_status"
        Me.lbl_audio_status.Size = New System.Drawing.Size(402, 15)
        Me.lbl_audio_status.TabIndex = 16
        Me.lbl_audio_status.Text = "Please Wait..!"
        '
        'lbl_audio_manufacturer
        '
        Me.lbl_audio_manufacturer.Location = New System.Drawing.Point(161, 136)
        Me.lbl_audio_manufacturer.Name = "lbl_audio_manufacturer"
        Me.lbl_audio_manufacturer.Size = New System.Drawing.Size(402, 15)
        Me.lbl_audio_manufacturer.TabIndex = 15
        Me.lbl_audio_manufacturer.Text = "Please Wait..!"
        '
        'lbl_audio_id
        '
        Me.lbl_audio_id.Location = New System.Drawing.Point(161, 93)
        Me.lbl_audio_id.Name = "lbl_audio_id"
        Me.lbl_audio_id.Size = New System.Drawing.Size(402, 15)
        Me.lbl_audio_id.TabIndex = 14
        Me.lbl_audio_id.Text = "Please Wait..!"
        '
        'lbl_audio_name
        '
        Me.lbl_audio_name.Location = New System.Drawing.Point(161, 50)
        Me.lbl_audio_name.Name = "lbl_audio_name"
        Me.lbl_audio_name.Size = New System.Drawing.Size(402, 15)
        Me.lbl_audio_name.TabIndex = 13
        Me.lbl_audio_name.Text = "Please Wait..!"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(41, 179)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(39, 15)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "Status"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(41, 136)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(79, 15)
        Me.Label46.TabIndex = 11
        Me.Label46.Text = "Manufacturer"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(41, 93)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(56, 15)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "Device ID"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(41, 50)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(77, 15)
        Me.Label55.TabIndex = 9
        Me.Label55.Text = "Device Name"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.lst_about_keyboard_mouse)
        Me.TabPage10.ImageKey = "Mouse.ico"
        Me.TabPage10.Location = New System.Drawing.Point(4, 24)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(577, 398)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "External Device"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'lst_about_keyboard_mouse
        '
        Me.lst_about_keyboard_mouse.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lst_about_keyboard_mouse.FullRowSelect = True
        Me.lst_about_keyboard_mouse.GridLines = True
        ListViewGroup12.Header = "Keyboard"
        ListViewGroup12.Name = "Keyboard"
        ListViewGroup13.Header = "Mouse"
        ListViewGroup13.Name = "Mouse"
        Me.lst_about_keyboard_mouse.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup12, ListViewGroup13})
        ListViewItem95.Group = ListViewGroup12
        ListViewItem96.Group = ListViewGroup12
        ListViewItem97.Group = ListViewGroup12
        ListViewItem98.Group = ListViewGroup13
        ListViewItem99.Group = ListViewGroup13
        ListViewItem100.Group = ListViewGroup13
        ListViewItem101.Group = ListViewGroup13
        ListViewItem102.Group = ListViewGroup13
        ListViewItem103.Group = ListViewGroup13
        Me.lst_about_keyboard_mouse.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem95, ListViewItem96, ListViewItem97, ListViewItem98, ListViewItem99, ListViewItem100, ListViewItem101, ListViewItem102, ListViewItem103})
        Me.lst_about_keyboard_mouse.Location = New System.Drawing.Point(3, 4)
        Me.lst_about_keyboard_mouse.MultiSelect = False
        Me.lst_about_keyboard_mouse.Name = "lst_about_keyboard_mouse"
        Me.lst_about_keyboard_mouse.Size = New System.Drawing.Size(570, 388)
        Me.lst_about_keyboard_mouse.SmallImageList = Me.ImageList1
        Me.lst_about_keyboard_mouse.TabIndex = 4
        Me.lst_about_keyboard_mouse.UseCompatibleStateImageBehavior = False
        Me.lst_about_keyboard_mouse.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Options"
        Me.ColumnHeader11.Width = 175
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Result"
        Me.ColumnHeader12.Width = 374
        '
        'lbl_bottom_time
        '
        Me.lbl_bottom_time.AutoSize = True
        Me.lbl_bottom_time.BackColor = System.Drawing.Color.Transparent
        Me.lbl_bottom_time.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_bottom_time.Location = New System.Drawing.Point(101, 538)
        Me.lbl_bottom_time.Name = "lbl_bottom_time"
        Me.lbl_bottom_time.Size = New System.Drawing.Size(67, 15)
        Me.lbl_bottom_time.TabIndex = 73
        Me.lbl_bottom_time.Text = "Please Wait"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(6, 538)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(98, 15)
        Me.Label64.TabIndex = 72
        Me.Label64.Text = "System up time : "
        '
        'lbl_bottom_times
        '
        Me.lbl_bottom_times.AutoSize = True
        Me.lbl_bottom_times.BackColor = System.Drawing.Color.Transparent
        Me.lbl_bottom_times.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_bottom_times.Location = New System.Drawing.Point(299, 538)
        Me.lbl_bottom_times.Name = "lbl_bottom_times"
        Me.lbl_bottom_times.Size = New System.Drawing.Size(67, 15)
        Me.lbl_bottom_times.TabIndex = 75
        Me.lbl_bottom_times.Text = "Please Wait"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(190, 538)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(110, 15)
        Me.Label65.TabIndex = 74
        Me.Label65.Text = "System started on : "
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(173, 538)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(10, 15)
        Me.Label63.TabIndex = 76
        Me.Label63.Text = "|"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_general_com_name)
        Me.GroupBox1.Controls.Add(Me.lbl_general_user_name)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.lbl_general_vmode)
        Me.GroupBox1.Controls.Add(Me.lbl_general_hdd_totalsize)
        Me.GroupBox1.Controls.Add(Me.lbl_general_hdd)
        Me.GroupBox1.Controls.Add(Me.lbl_general_mouse)
        Me.GroupBox1.Controls.Add(Me.lbl_general_keybrd)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.lbl_general_vcard)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.lbl_general_monitor)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.lbl_general_mainbrd)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.lbl_general_memory)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.lbl_general_processor)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Location = New System.Drawing.Point(308, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(58, 56)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'lbl_general_com_name
        '
        Me.lbl_general_com_name.AutoSize = True
        Me.lbl_general_com_name.Location = New System.Drawing.Point(221, 493)
        Me.lbl_general_com_name.Name = "lbl_general_com_name"
        Me.lbl_general_com_name.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_com_name.TabIndex = 66
        Me.lbl_general_com_name.Text = "Please Wait..!"
        '
        'lbl_general_user_name
        '
        Me.lbl_general_user_name.AutoSize = True
        Me.lbl_general_user_name.Location = New System.Drawing.Point(221, 461)
        Me.lbl_general_user_name.Name = "lbl_general_user_name"
        Me.lbl_general_user_name.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_user_name.TabIndex = 65
        Me.lbl_general_user_name.Text = "Please Wait..!"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(99, 445)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 15)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "User Information"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(123, 493)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 15)
        Me.Label15.TabIndex = 63
        Me.Label15.Text = "Computer Name"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(123, 461)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 15)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "User Name"
        '
        'lbl_general_vmode
        '
        Me.lbl_general_vmode.AutoSize = True
        Me.lbl_general_vmode.Location = New System.Drawing.Point(221, 235)
        Me.lbl_general_vmode.Name = "lbl_general_vmode"
        Me.lbl_general_vmode.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_vmode.TabIndex = 61
        Me.lbl_general_vmode.Text = "Please Wait..!"
        '
        'lbl_general_hdd_totalsize
        '
        Me.lbl_general_hdd_totalsize.AutoSize = True
        Me.lbl_general_hdd_totalsize.Location = New System.Drawing.Point(221, 394)
        Me.lbl_general_hdd_totalsize.Name = "lbl_general_hdd_totalsize"
        Me.lbl_general_hdd_totalsize.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_hdd_totalsize.TabIndex = 60
        Me.lbl_general_hdd_totalsize.Text = "Please Wait..!"
        '
        'lbl_general_hdd
        '
        Me.lbl_general_hdd.AutoSize = True
        Me.lbl_general_hdd.Location = New System.Drawing.Point(221, 362)
        Me.lbl_general_hdd.Name = "lbl_general_hdd"
        Me.lbl_general_hdd.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_hdd.TabIndex = 59
        Me.lbl_general_hdd.Text = "Please Wait..!"
        '
        'lbl_general_mouse
        '
        Me.lbl_general_mouse.AutoSize = True
        Me.lbl_general_mouse.Location = New System.Drawing.Point(221, 315)
        Me.lbl_general_mouse.Name = "lbl_general_mouse"
        Me.lbl_general_mouse.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_mouse.TabIndex = 58
        Me.lbl_general_mouse.Text = "Please Wait..!"
        '
        'lbl_general_keybrd
        '
        Me.lbl_general_keybrd.AutoSize = True
        Me.lbl_general_keybrd.Location = New System.Drawing.Point(221, 283)
        Me.lbl_general_keybrd.Name = "lbl_general_keybrd"
        Me.lbl_general_keybrd.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_keybrd.TabIndex = 57
        Me.lbl_general_keybrd.Text = "Please Wait..!"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Label54.Location = New System.Drawing.Point(99, 347)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(59, 15)
        Me.Label54.TabIndex = 56
        Me.Label54.Text = "Disk Drive"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.Location = New System.Drawing.Point(99, 267)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(35, 15)
        Me.Label53.TabIndex = 55
        Me.Label53.Text = "Input"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Blue
        Me.Label52.Location = New System.Drawing.Point(99, 156)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(37, 15)
        Me.Label52.TabIndex = 54
        Me.Label52.Text = "Video"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(123, 394)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(57, 15)
        Me.Label51.TabIndex = 53
        Me.Label51.Text = "Total Size"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(123, 362)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(58, 15)
        Me.Label34.TabIndex = 52
        Me.Label34.Text = "Hard Disk"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(123, 315)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(43, 15)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "Mouse"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(215, 314)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(0, 15)
        Me.Label27.TabIndex = 50
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(123, 283)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 15)
        Me.Label29.TabIndex = 49
        Me.Label29.Text = "Keyboard"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(215, 279)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(0, 15)
        Me.Label30.TabIndex = 48
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(123, 235)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(71, 15)
        Me.Label32.TabIndex = 47
        Me.Label32.Text = "Video Mode"
        '
        'lbl_general_vcard
        '
        Me.lbl_general_vcard.AutoSize = True
        Me.lbl_general_vcard.Location = New System.Drawing.Point(221, 202)
        Me.lbl_general_vcard.Name = "lbl_general_vcard"
        Me.lbl_general_vcard.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_vcard.TabIndex = 46
        Me.lbl_general_vcard.Text = "Please Wait..!"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(123, 202)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 15)
        Me.Label38.TabIndex = 45
        Me.Label38.Text = "Video Card"
        '
        'lbl_general_monitor
        '
        Me.lbl_general_monitor.AutoSize = True
        Me.lbl_general_monitor.Location = New System.Drawing.Point(221, 170)
        Me.lbl_general_monitor.Name = "lbl_general_monitor"
        Me.lbl_general_monitor.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_monitor.TabIndex = 44
        Me.lbl_general_monitor.Text = "Please Wait..!"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(123, 170)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(50, 15)
        Me.Label43.TabIndex = 43
        Me.Label43.Text = "Monitor"
        '
        'lbl_general_mainbrd
        '
        Me.lbl_general_mainbrd.AutoSize = True
        Me.lbl_general_mainbrd.Location = New System.Drawing.Point(221, 124)
        Me.lbl_general_mainbrd.Name = "lbl_general_mainbrd"
        Me.lbl_general_mainbrd.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_mainbrd.TabIndex = 42
        Me.lbl_general_mainbrd.Text = "Please Wait..!"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(123, 124)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 15)
        Me.Label45.TabIndex = 41
        Me.Label45.Text = "Mother Board"
        '
        'lbl_general_memory
        '
        Me.lbl_general_memory.AutoSize = True
        Me.lbl_general_memory.Location = New System.Drawing.Point(221, 92)
        Me.lbl_general_memory.Name = "lbl_general_memory"
        Me.lbl_general_memory.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_memory.TabIndex = 40
        Me.lbl_general_memory.Text = "Please Wait..!"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(123, 92)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(52, 15)
        Me.Label47.TabIndex = 39
        Me.Label47.Text = "Memory"
        '
        'lbl_general_processor
        '
        Me.lbl_general_processor.AutoSize = True
        Me.lbl_general_processor.Location = New System.Drawing.Point(221, 60)
        Me.lbl_general_processor.Name = "lbl_general_processor"
        Me.lbl_general_processor.Size = New System.Drawing.Size(76, 15)
        Me.lbl_general_processor.TabIndex = 38
        Me.lbl_general_processor.Text = "Please Wait..!"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(123, 60)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(58, 15)
        Me.Label49.TabIndex = 37
        Me.Label49.Text = "Processor"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(99, 43)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(58, 15)
        Me.Label50.TabIndex = 36
        Me.Label50.Text = "Hardware"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.lbl_link_general)
        Me.Panel1.Location = New System.Drawing.Point(25, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(135, 33)
        Me.Panel1.TabIndex = 14
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 65
        Me.PictureBox2.TabStop = False
        '
        'lbl_link_general
        '
        Me.lbl_link_general.AutoSize = True
        Me.lbl_link_general.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_general.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_general.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_general.ForeColor = System.Drawing.Color.Black
        Me.lbl_link_general.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl_link_general.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_general.Name = "lbl_link_general"
        Me.lbl_link_general.Size = New System.Drawing.Size(47, 15)
        Me.lbl_link_general.TabIndex = 64
        Me.lbl_link_general.Text = "General"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.PictureBox12)
        Me.Panel2.Controls.Add(Me.lbl_link_bios_mainboard)
        Me.Panel2.Location = New System.Drawing.Point(25, 112)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(135, 33)
        Me.Panel2.TabIndex = 77
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 49
        Me.PictureBox12.TabStop = False
        '
        'lbl_link_bios_mainboard
        '
        Me.lbl_link_bios_mainboard.AutoSize = True
        Me.lbl_link_bios_mainboard.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_bios_mainboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_bios_mainboard.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_bios_mainboard.ForeColor = System.Drawing.Color.Black
        Me.lbl_link_bios_mainboard.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl_link_bios_mainboard.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_bios_mainboard.Name = "lbl_link_bios_mainboard"
        Me.lbl_link_bios_mainboard.Size = New System.Drawing.Size(104, 15)
        Me.lbl_link_bios_mainboard.TabIndex = 48
        Me.lbl_link_bios_mainboard.Text = "BIOS / Main Board"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.PictureBox10)
        Me.Panel3.Controls.Add(Me.lbl_link_memory)
        Me.Panel3.Location = New System.Drawing.Point(25, 187)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(135, 33)
        Me.Panel3.TabIndex = 79
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 51
        Me.PictureBox10.TabStop = False
        '
        'lbl_link_memory
        '
        Me.lbl_link_memory.AutoSize = True
        Me.lbl_link_memory.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_memory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_memory.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_memory.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_memory.Name = "lbl_link_memory"
        Me.lbl_link_memory.Size = New System.Drawing.Size(52, 15)
        Me.lbl_link_memory.TabIndex = 50
        Me.lbl_link_memory.Text = "Memory"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.PictureBox11)
        Me.Panel4.Controls.Add(Me.lbl_link_processor)
        Me.Panel4.Location = New System.Drawing.Point(25, 150)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(135, 33)
        Me.Panel4.TabIndex = 78
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 50
        Me.PictureBox11.TabStop = False
        '
        'lbl_link_processor
        '
        Me.lbl_link_processor.AutoSize = True
        Me.lbl_link_processor.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_processor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_processor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_processor.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_processor.Name = "lbl_link_processor"
        Me.lbl_link_processor.Size = New System.Drawing.Size(58, 15)
        Me.lbl_link_processor.TabIndex = 49
        Me.lbl_link_processor.Text = "Processor"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.PictureBox13)
        Me.Panel5.Controls.Add(Me.lbl_link_os)
        Me.Panel5.Location = New System.Drawing.Point(25, 337)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(135, 33)
        Me.Panel5.TabIndex = 83
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 57
        Me.PictureBox13.TabStop = False
        '
        'lbl_link_os
        '
        Me.lbl_link_os.AutoSize = True
        Me.lbl_link_os.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_os.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_os.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_os.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_os.Name = "lbl_link_os"
        Me.lbl_link_os.Size = New System.Drawing.Size(101, 15)
        Me.lbl_link_os.TabIndex = 56
        Me.lbl_link_os.Text = "Operating System"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.PictureBox3)
        Me.Panel6.Controls.Add(Me.lbl_link_iodevices)
        Me.Panel6.Location = New System.Drawing.Point(25, 300)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(135, 33)
        Me.Panel6.TabIndex = 82
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 54
        Me.PictureBox3.TabStop = False
        '
        'lbl_link_iodevices
        '
        Me.lbl_link_iodevices.AutoSize = True
        Me.lbl_link_iodevices.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_iodevices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_iodevices.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_iodevices.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_iodevices.Name = "lbl_link_iodevices"
        Me.lbl_link_iodevices.Size = New System.Drawing.Size(67, 15)
        Me.lbl_link_iodevices.TabIndex = 53
        Me.lbl_link_iodevices.Text = "I/O Devices"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.PictureBox8)
        Me.Panel7.Controls.Add(Me.lbl_link_disks)
        Me.Panel7.Location = New System.Drawing.Point(25, 262)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(135, 33)
        Me.Panel7.TabIndex = 81
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 53
        Me.PictureBox8.TabStop = False
        '
        'lbl_link_disks
        '
        Me.lbl_link_disks.AutoSize = True
        Me.lbl_link_disks.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_disks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_disks.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_disks.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_disks.Name = "lbl_link_disks"
        Me.lbl_link_disks.Size = New System.Drawing.Size(64, 15)
        Me.lbl_link_disks.TabIndex = 52
        Me.lbl_link_disks.Text = "Disk Drives"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.PictureBox9)
        Me.Panel8.Controls.Add(Me.lbl_link_drives)
        Me.Panel8.Location = New System.Drawing.Point(25, 225)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(135, 33)
        Me.Panel8.TabIndex = 80
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 52
        Me.PictureBox9.TabStop = False
        '
        'lbl_link_drives
        '
        Me.lbl_link_drives.AutoSize = True
        Me.lbl_link_drives.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_drives.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_drives.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_drives.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_drives.Name = "lbl_link_drives"
        Me.lbl_link_drives.Size = New System.Drawing.Size(39, 15)
        Me.lbl_link_drives.TabIndex = 51
        Me.lbl_link_drives.Text = "Drives"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.PictureBox4)
        Me.Panel9.Controls.Add(Me.lbl_link_power_status)
        Me.Panel9.Location = New System.Drawing.Point(25, 412)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(135, 33)
        Me.Panel9.TabIndex = 85
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 71
        Me.PictureBox4.TabStop = False
        '
        'lbl_link_power_status
        '
        Me.lbl_link_power_status.AutoSize = True
        Me.lbl_link_power_status.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_power_status.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_power_status.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_power_status.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_power_status.Name = "lbl_link_power_status"
        Me.lbl_link_power_status.Size = New System.Drawing.Size(75, 15)
        Me.lbl_link_power_status.TabIndex = 70
        Me.lbl_link_power_status.Text = "Power Status"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.PictureBox1)
        Me.Panel10.Controls.Add(Me.lbl_link_user_info)
        Me.Panel10.Location = New System.Drawing.Point(25, 375)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(135, 33)
        Me.Panel10.TabIndex = 84
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 61
        Me.PictureBox1.TabStop = False
        '
        'lbl_link_user_info
        '
        Me.lbl_link_user_info.AutoSize = True
        Me.lbl_link_user_info.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_user_info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_user_info.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_user_info.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_user_info.Name = "lbl_link_user_info"
        Me.lbl_link_user_info.Size = New System.Drawing.Size(96, 15)
        Me.lbl_link_user_info.TabIndex = 60
        Me.lbl_link_user_info.Text = "User Information"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.Controls.Add(Me.PictureBox5)
        Me.Panel11.Controls.Add(Me.lbl_link_system_folders)
        Me.Panel11.Location = New System.Drawing.Point(25, 450)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(135, 33)
        Me.Panel11.TabIndex = 86
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 67
        Me.PictureBox5.TabStop = False
        '
        'lbl_link_system_folders
        '
        Me.lbl_link_system_folders.AutoSize = True
        Me.lbl_link_system_folders.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_system_folders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_system_folders.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_link_system_folders.Location = New System.Drawing.Point(27, 9)
        Me.lbl_link_system_folders.Name = "lbl_link_system_folders"
        Me.lbl_link_system_folders.Size = New System.Drawing.Size(86, 15)
        Me.lbl_link_system_folders.TabIndex = 66
        Me.lbl_link_system_folders.Text = "System Folders"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "External Drive.ico")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(795, 565)
        Me.Controls.Add(Me.group_external_drive)
        Me.Controls.Add(Me.group_drives)
        Me.Controls.Add(Me.group_user_info)
        Me.Controls.Add(Me.group_disks)
        Me.Controls.Add(Me.group_os)
        Me.Controls.Add(Me.group_memory)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.lbl_bottom_times)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.lbl_bottom_time)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.group_processor)
        Me.Controls.Add(Me.group_bios_mainboard)
        Me.Controls.Add(Me.group_power_status)
        Me.Controls.Add(Me.group_system_folders)
        Me.Controls.Add(Me.group_general)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - System Information"
        Me.group_os.ResumeLayout(False)
        Me.group_os.PerformLayout()
        Me.group_bios_mainboard.ResumeLayout(False)
        Me.group_memory.ResumeLayout(False)
        Me.group_memory.PerformLayout()
        Me.group_power_status.ResumeLayout(False)
        Me.group_power_status.PerformLayout()
        Me.group_disks.ResumeLayout(False)
        Me.group_disks.PerformLayout()
        Me.group_system_folders.ResumeLayout(False)
        Me.group_system_folders.PerformLayout()
        Me.group_processor.ResumeLayout(False)
        Me.group_general.ResumeLayout(False)
        Me.group_drives.ResumeLayout(False)
        Me.group_user_info.ResumeLayout(False)
        Me.group_external_drive.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
