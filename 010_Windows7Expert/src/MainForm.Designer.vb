<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModuleContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TerminateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ts_selected_processes = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabelComputerStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBarCpu = New System.Windows.Forms.ToolStripProgressBar
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.PerformanceCounter1 = New System.Diagnostics.PerformanceCounter
        Me.lvProcessDetail = New System.Windows.Forms.ListView
        Me.chItem = New System.Windows.Forms.ColumnHeader
        Me.chValue = New System.Windows.Forms.ColumnHeader
        Me.lvProcesses = New System.Windows.Forms.ListView
        Me.chProcessName = New System.Windows.Forms.ColumnHeader
        Me.chPID = New System.Windows.Forms.ColumnHeader
        Me.cdProcessorTime = New System.Windows.Forms.ColumnHeader
        Me.cdPriv = New System.Windows.Forms.ColumnHeader
        Me.chUser = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl_filename = New System.Windows.Forms.Label
        Me.lbl_process_count = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lbl_icon = New System.Windows.Forms.Label
        Me.lbl_window_title = New System.Windows.Forms.Label
        Me.lbl_startedon = New System.Windows.Forms.Label
        Me.lbl_thread_count = New System.Windows.Forms.LinkLabel
        Me.lbl_mod_count = New System.Windows.Forms.LinkLabel
        Me.lbl_priroty = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tool_refresh = New System.Windows.Forms.ToolStripButton
        Me.tool_uninstall = New System.Windows.Forms.ToolStripButton
        Me.ts_options = New System.Windows.Forms.ToolStripDropDownButton
        Me.ts_startup = New System.Windows.Forms.ToolStripMenuItem
        Me.ts_run = New System.Windows.Forms.ToolStripMenuItem
        Me.ts_oce = New System.Windows.Forms.ToolStripMenuItem
        Me.ts_desktop = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.lvModules = New System.Windows.Forms.ListView
        Me.chModName = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Group_info = New System.Windows.Forms.GroupBox
        Me.Panel_process_file_info = New System.Windows.Forms.Panel
        Me.lbl_trademarks = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbl_product_name = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbl_copyright = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl_descritpion = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl_version = New System.Windows.Forms.Label
        Me.lbl_publisher = New System.Windows.Forms.Label
        Me.lbl_prog_name = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.lbl_pro_info = New System.Windows.Forms.Label
        Me.txterr = New System.Windows.Forms.TextBox
        Me.bg_worker_process = New System.ComponentModel.BackgroundWorker
        Me.Timer_watcher = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_info = New System.Windows.Forms.Panel
        Me.lbl_tips = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.PerformanceCounter1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Group_info.SuspendLayout()
        Me.Panel_process_file_info.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel_info.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshContextMenuItem, Me.ModuleContextMenuItem, Me.TerminateToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(129, 70)
        '
        'RefreshContextMenuItem
        '
        Me.RefreshContextMenuItem.Image = CType(resources.GetObject("RefreshContextMenuItem.Image"), System.Drawing.Image)
        Me.RefreshContextMenuItem.Name = "RefreshContextMenuItem"
        Me.RefreshContextMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.RefreshContextMenuItem.Text = "&Refresh"
        '
        'ModuleContextMenuItem
        '
        Me.ModuleContextMenuItem.Image = CType(resources.GetObject("ModuleContextMenuItem.Image"), System.Drawing.Image)
        Me.ModuleContextMenuItem.Name = "ModuleContextMenuItem"
        Me.ModuleContextMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ModuleContextMenuItem.Text = "&Modules"
        '
        'TerminateToolStripMenuItem
        '
        Me.TerminateToolStripMenuItem.Image = CType(resources.GetObject("TerminateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerminateToolStripMenuItem.Name = "TerminateToolStripMenuItem"
        Me.TerminateToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.TerminateToolStripMenuItem.Text = "&Terminate"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.SystemColors.Window
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(32, 19)
        Me.ToolStripMenuItem2.Text = "ContextMenuStrip"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Window
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(32, 19)
        Me.ToolStripMenuItem1.Text = "ContextMenuStrip"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_selected_processes, Me.StatusLabelComputerStatus, Me.ToolStripProgressBarCpu})
        Me.StatusStrip.Location = New System.Drawing.Point(3, 124)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip.Size = New System.Drawing.Size(948, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 4
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'ts_selected_processes
        '
        Me.ts_selected_processes.Name = "ts_selected_processes"
        Me.ts_selected_processes.Size = New System.Drawing.Size(173, 17)
        Me.ts_selected_processes.Text = "0 Processes were selected   "
        '
        'StatusLabelComputerStatus
        '
        Me.StatusLabelComputerStatus.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabelComputerStatus.Name = "StatusLabelComputerStatus"
        Me.StatusLabelComputerStatus.Size = New System.Drawing.Size(608, 17)
        Me.StatusLabelComputerStatus.Spring = True
        Me.StatusLabelComputerStatus.Text = "Memory Status"
        Me.StatusLabelComputerStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBarCpu
        '
        Me.ToolStripProgressBarCpu.Name = "ToolStripProgressBarCpu"
        Me.ToolStripProgressBarCpu.Size = New System.Drawing.Size(150, 16)
        '
        'TimerUpdate
        '
        Me.TimerUpdate.Enabled = True
        '
        'PerformanceCounter1
        '
        Me.PerformanceCounter1.CategoryName = "Processor"
        Me.PerformanceCounter1.CounterName = "% Processor Time"
        Me.PerformanceCounter1.InstanceName = "_Total"
        '
        'lvProcessDetail
        '
        Me.lvProcessDetail.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chItem, Me.chValue})
        Me.lvProcessDetail.FullRowSelect = True
        Me.lvProcessDetail.Location = New System.Drawing.Point(16, 68)
        Me.lvProcessDetail.Name = "lvProcessDetail"
        Me.lvProcessDetail.Size = New System.Drawing.Size(172, 99)
        Me.lvProcessDetail.TabIndex = 6
        Me.lvProcessDetail.UseCompatibleStateImageBehavior = False
        Me.lvProcessDetail.View = System.Windows.Forms.View.Details
        Me.lvProcessDetail.Visible = False
        '
        'chItem
        '
        Me.chItem.Name = "chItem"
        Me.chItem.Text = "Item"
        '
        'chValue
        '
        Me.chValue.Name = "chValue"
        Me.chValue.Text = "Value"
        '
        'lvProcesses
        '
        Me.lvProcesses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvProcesses.CheckBoxes = True
        Me.lvProcesses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chProcessName, Me.chPID, Me.cdProcessorTime, Me.cdPriv, Me.chUser})
        Me.lvProcesses.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvProcesses.FullRowSelect = True
        Me.lvProcesses.Location = New System.Drawing.Point(-98, 72)
        Me.lvProcesses.MultiSelect = False
        Me.lvProcesses.Name = "lvProcesses"
        Me.lvProcesses.Size = New System.Drawing.Size(932, 139)
        Me.lvProcesses.TabIndex = 5
        Me.lvProcesses.UseCompatibleStateImageBehavior = False
        Me.lvProcesses.View = System.Windows.Forms.View.Details
        '
        'chProcessName
        '
        Me.chProcessName.Name = "chProcessName"
        Me.chProcessName.Text = "Process Name"
        Me.chProcessName.Width = 286
        '
        'chPID
        '
        Me.chPID.Name = "chPID"
        Me.chPID.Text = "PID"
        Me.chPID.Width = 100
        '
        'cdProcessorTime
        '
        Me.cdProcessorTime.Name = "cdProcessorTime"
        Me.cdProcessorTime.Text = "Priority"
        Me.cdProcessorTime.Width = 133
        '
        'cdPriv
        '
        Me.cdPriv.Name = "cdPriv"
        Me.cdPriv.Text = "Memory Used"
        Me.cdPriv.Width = 140
        '
        'chUser
        '
        Me.chUser.Name = "chUser"
        Me.chUser.Text = "Started On"
        Me.chUser.Width = 160
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(254, 34)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Process Optimizer"
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lbl_filename)
        Me.GroupBox2.Controls.Add(Me.lbl_process_count)
        Me.GroupBox2.Controls.Add(Me.StatusStrip)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.lbl_icon)
        Me.GroupBox2.Controls.Add(Me.lbl_window_title)
        Me.GroupBox2.Controls.Add(Me.lbl_startedon)
        Me.GroupBox2.Controls.Add(Me.lbl_thread_count)
        Me.GroupBox2.Controls.Add(Me.lbl_mod_count)
        Me.GroupBox2.Controls.Add(Me.lbl_priroty)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 464)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(954, 149)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        '
        'lbl_filename
        '
        Me.lbl_filename.Location = New System.Drawing.Point(164, 49)
        Me.lbl_filename.Name = "lbl_filename"
        Me.lbl_filename.Size = New System.Drawing.Size(414, 14)
        Me.lbl_filename.TabIndex = 27
        '
        'lbl_process_count
        '
        Me.lbl_process_count.AutoSize = True
        Me.lbl_process_count.Location = New System.Drawing.Point(12, 21)
        Me.lbl_process_count.Name = "lbl_process_count"
        Me.lbl_process_count.Size = New System.Drawing.Size(83, 15)
        Me.lbl_process_count.TabIndex = 32
        Me.lbl_process_count.Text = "Process Count"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(831, 107)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'lbl_icon
        '
        Me.lbl_icon.AutoSize = True
        Me.lbl_icon.Location = New System.Drawing.Point(719, 127)
        Me.lbl_icon.Name = "lbl_icon"
        Me.lbl_icon.Size = New System.Drawing.Size(0, 15)
        Me.lbl_icon.TabIndex = 30
        Me.lbl_icon.Visible = False
        '
        'lbl_window_title
        '
        Me.lbl_window_title.Location = New System.Drawing.Point(164, 98)
        Me.lbl_window_title.Name = "lbl_window_title"
        Me.lbl_window_title.Size = New System.Drawing.Size(414, 14)
        Me.lbl_window_title.TabIndex = 29
        '
        'lbl_startedon
        '
        Me.lbl_startedon.AutoSize = True
        Me.lbl_startedon.Location = New System.Drawing.Point(164, 73)
        Me.lbl_startedon.Name = "lbl_startedon"
        Me.lbl_startedon.Size = New System.Drawing.Size(0, 15)
        Me.lbl_startedon.TabIndex = 28
        '
        'lbl_thread_count
        '
        Me.lbl_thread_count.AutoSize = True
        Me.lbl_thread_count.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl_thread_count.LinkColor = System.Drawing.Color.Black
        Me.lbl_thread_count.Location = New System.Drawing.Point(679, 98)
        Me.lbl_thread_count.Name = "lbl_thread_count"
        Me.lbl_thread_count.Size = New System.Drawing.Size(0, 15)
        Me.lbl_thread_count.TabIndex = 26
        '
        'lbl_mod_count
        '
        Me.lbl_mod_count.AutoSize = True
        Me.lbl_mod_count.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl_mod_count.LinkColor = System.Drawing.Color.Black
        Me.lbl_mod_count.Location = New System.Drawing.Point(679, 73)
        Me.lbl_mod_count.Name = "lbl_mod_count"
        Me.lbl_mod_count.Size = New System.Drawing.Size(0, 15)
        Me.lbl_mod_count.TabIndex = 25
        '
        'lbl_priroty
        '
        Me.lbl_priroty.AutoSize = True
        Me.lbl_priroty.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl_priroty.LinkColor = System.Drawing.Color.Black
        Me.lbl_priroty.Location = New System.Drawing.Point(679, 49)
        Me.lbl_priroty.Name = "lbl_priroty"
        Me.lbl_priroty.Size = New System.Drawing.Size(0, 15)
        Me.lbl_priroty.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(83, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 15)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "File Name :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(556, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 15)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "No of Threads :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(534, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 15)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "No of Modules :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(601, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 15)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Priority :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(27, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 15)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Main Window Title :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(81, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 15)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Started on :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(23, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(468, 35)
        Me.Panel1.TabIndex = 39
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool_refresh, Me.tool_uninstall, Me.ts_options, Me.ToolStripButton1, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 1)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(464, 35)
        Me.ToolStrip1.TabIndex = 33
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tool_refresh
        '
        Me.tool_refresh.Image = CType(resources.GetObject("tool_refresh.Image"), System.Drawing.Image)
        Me.tool_refresh.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tool_refresh.Name = "tool_refresh"
        Me.tool_refresh.Size = New System.Drawing.Size(73, 32)
        Me.tool_refresh.Text = "Re&fresh"
        Me.tool_refresh.ToolTipText = "Click to View the currently running Processes"
        '
        'tool_uninstall
        '
        Me.tool_uninstall.Image = CType(resources.GetObject("tool_uninstall.Image"), System.Drawing.Image)
        Me.tool_uninstall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tool_uninstall.Name = "tool_uninstall"
        Me.tool_uninstall.Size = New System.Drawing.Size(85, 32)
        Me.tool_uninstall.Text = "&Terminate"
        Me.tool_uninstall.ToolTipText = "Terminates the selected Processes"
        '
        'ts_options
        '
        Me.ts_options.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_startup, Me.ts_run, Me.ts_oce, Me.ts_desktop})
        Me.ts_options.Enabled = False
        Me.ts_options.Image = CType(resources.GetObject("ts_options.Image"), System.Drawing.Image)
        Me.ts_options.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts_options.Name = "ts_options"
        Me.ts_options.Size = New System.Drawing.Size(83, 32)
        Me.ts_options.Text = "&Options"
        '
        'ts_startup
        '
        Me.ts_startup.Image = CType(resources.GetObject("ts_startup.Image"), System.Drawing.Image)
        Me.ts_startup.Name = "ts_startup"
        Me.ts_startup.Size = New System.Drawing.Size(268, 26)
        Me.ts_startup.Text = "Add to new Startup Item"
        '
        'ts_run
        '
        Me.ts_run.Image = CType(resources.GetObject("ts_run.Image"), System.Drawing.Image)
        Me.ts_run.Name = "ts_run"
        Me.ts_run.Size = New System.Drawing.Size(268, 26)
        Me.ts_run.Text = "Add to new Run Shortcut"
        '
        'ts_oce
        '
        Me.ts_oce.Image = CType(resources.GetObject("ts_oce.Image"), System.Drawing.Image)
        Me.ts_oce.Name = "ts_oce"
        Me.ts_oce.Size = New System.Drawing.Size(268, 26)
        Me.ts_oce.Text = "Create One Click Explorer Shortcut"
        '
        'ts_desktop
        '
        Me.ts_desktop.Image = CType(resources.GetObject("ts_desktop.Image"), System.Drawing.Image)
        Me.ts_desktop.Name = "ts_desktop"
        Me.ts_desktop.Size = New System.Drawing.Size(268, 26)
        Me.ts_desktop.Text = "Create Shortcut on Desktop"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(77, 32)
        Me.ToolStripButton1.Text = "&Modules"
        Me.ToolStripButton1.ToolTipText = "Shows the Modules used by selected Process"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(124, 32)
        Me.ToolStripButton3.Text = "M&emory Progress"
        Me.ToolStripButton3.ToolTipText = "Show the Memory Progress Viewer"
        '
        'lvModules
        '
        Me.lvModules.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chModName, Me.ColumnHeader1, Me.ColumnHeader9})
        Me.lvModules.FullRowSelect = True
        Me.lvModules.Location = New System.Drawing.Point(255, 71)
        Me.lvModules.MultiSelect = False
        Me.lvModules.Name = "lvModules"
        Me.lvModules.Size = New System.Drawing.Size(161, 81)
        Me.lvModules.TabIndex = 40
        Me.lvModules.UseCompatibleStateImageBehavior = False
        Me.lvModules.View = System.Windows.Forms.View.Details
        Me.lvModules.Visible = False
        '
        'chModName
        '
        Me.chModName.Text = "Module Name"
        Me.chModName.Width = 124
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Path"
        Me.ColumnHeader1.Width = 134
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Description"
        Me.ColumnHeader9.Width = 382
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(504, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 23)
        Me.TextBox1.TabIndex = 42
        Me.TextBox1.Text = "0"
        Me.TextBox1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(283, 29)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 23)
        Me.ComboBox1.TabIndex = 43
        Me.ComboBox1.Visible = False
        '
        'Group_info
        '
        Me.Group_info.BackColor = System.Drawing.Color.Transparent
        Me.Group_info.Controls.Add(Me.Panel_process_file_info)
        Me.Group_info.Controls.Add(Me.lbl_version)
        Me.Group_info.Controls.Add(Me.lbl_publisher)
        Me.Group_info.Controls.Add(Me.lbl_prog_name)
        Me.Group_info.Controls.Add(Me.PictureBox1)
        Me.Group_info.Controls.Add(Me.Panel2)
        Me.Group_info.Location = New System.Drawing.Point(251, 38)
        Me.Group_info.Name = "Group_info"
        Me.Group_info.Size = New System.Drawing.Size(277, 506)
        Me.Group_info.TabIndex = 45
        Me.Group_info.TabStop = False
        '
        'Panel_process_file_info
        '
        Me.Panel_process_file_info.Controls.Add(Me.lbl_trademarks)
        Me.Panel_process_file_info.Controls.Add(Me.Label12)
        Me.Panel_process_file_info.Controls.Add(Me.lbl_product_name)
        Me.Panel_process_file_info.Controls.Add(Me.Label11)
        Me.Panel_process_file_info.Controls.Add(Me.lbl_copyright)
        Me.Panel_process_file_info.Controls.Add(Me.Label10)
        Me.Panel_process_file_info.Controls.Add(Me.lbl_descritpion)
        Me.Panel_process_file_info.Controls.Add(Me.Label9)
        Me.Panel_process_file_info.Location = New System.Drawing.Point(6, 132)
        Me.Panel_process_file_info.Name = "Panel_process_file_info"
        Me.Panel_process_file_info.Size = New System.Drawing.Size(264, 368)
        Me.Panel_process_file_info.TabIndex = 49
        Me.Panel_process_file_info.Visible = False
        '
        'lbl_trademarks
        '
        Me.lbl_trademarks.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_trademarks.Location = New System.Drawing.Point(9, 299)
        Me.lbl_trademarks.Name = "lbl_trademarks"
        Me.lbl_trademarks.Size = New System.Drawing.Size(246, 49)
        Me.lbl_trademarks.TabIndex = 56
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(0, 281)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 15)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "Legal Trademarks"
        '
        'lbl_product_name
        '
        Me.lbl_product_name.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_product_name.Location = New System.Drawing.Point(9, 110)
        Me.lbl_product_name.Name = "lbl_product_name"
        Me.lbl_product_name.Size = New System.Drawing.Size(246, 49)
        Me.lbl_product_name.TabIndex = 54
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(0, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 15)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Product Name"
        '
        'lbl_copyright
        '
        Me.lbl_copyright.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_copyright.Location = New System.Drawing.Point(9, 205)
        Me.lbl_copyright.Name = "lbl_copyright"
        Me.lbl_copyright.Size = New System.Drawing.Size(246, 49)
        Me.lbl_copyright.TabIndex = 52
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(0, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 15)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Legal Copyright"
        '
        'lbl_descritpion
        '
        Me.lbl_descritpion.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_descritpion.Location = New System.Drawing.Point(9, 18)
        Me.lbl_descritpion.Name = "lbl_descritpion"
        Me.lbl_descritpion.Size = New System.Drawing.Size(246, 49)
        Me.lbl_descritpion.TabIndex = 50
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Description"
        '
        'lbl_version
        '
        Me.lbl_version.Location = New System.Drawing.Point(92, 80)
        Me.lbl_version.Name = "lbl_version"
        Me.lbl_version.Size = New System.Drawing.Size(182, 14)
        Me.lbl_version.TabIndex = 44
        '
        'lbl_publisher
        '
        Me.lbl_publisher.Font = New System.Drawing.Font("Lucida Sans", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_publisher.Location = New System.Drawing.Point(92, 62)
        Me.lbl_publisher.Name = "lbl_publisher"
        Me.lbl_publisher.Size = New System.Drawing.Size(146, 14)
        Me.lbl_publisher.TabIndex = 43
        '
        'lbl_prog_name
        '
        Me.lbl_prog_name.Font = New System.Drawing.Font("Lucida Sans", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_prog_name.ForeColor = System.Drawing.Color.Blue
        Me.lbl_prog_name.Location = New System.Drawing.Point(92, 31)
        Me.lbl_prog_name.Name = "lbl_prog_name"
        Me.lbl_prog_name.Size = New System.Drawing.Size(182, 29)
        Me.lbl_prog_name.TabIndex = 42
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(51, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Location = New System.Drawing.Point(7, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(38, 72)
        Me.Panel2.TabIndex = 40
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(43, 71)
        Me.ToolStrip2.TabIndex = 33
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 68)
        Me.ToolStripButton2.Text = "&Details"
        Me.ToolStripButton2.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'lbl_pro_info
        '
        Me.lbl_pro_info.AutoSize = True
        Me.lbl_pro_info.Location = New System.Drawing.Point(224, 54)
        Me.lbl_pro_info.Name = "lbl_pro_info"
        Me.lbl_pro_info.Size = New System.Drawing.Size(13, 15)
        Me.lbl_pro_info.TabIndex = 46
        Me.lbl_pro_info.Text = "0"
        Me.lbl_pro_info.Visible = False
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(235, 12)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(100, 23)
        Me.txterr.TabIndex = 47
        Me.txterr.Visible = False
        '
        'Timer_watcher
        '
        Me.Timer_watcher.Interval = 10
        '
        'Panel_info
        '
        Me.Panel_info.BackColor = System.Drawing.Color.Transparent
        Me.Panel_info.Controls.Add(Me.lbl_tips)
        Me.Panel_info.Controls.Add(Me.PictureBox3)
        Me.Panel_info.Location = New System.Drawing.Point(157, 249)
        Me.Panel_info.Name = "Panel_info"
        Me.Panel_info.Size = New System.Drawing.Size(287, 52)
        Me.Panel_info.TabIndex = 48
        '
        'lbl_tips
        '
        Me.lbl_tips.AutoSize = True
        Me.lbl_tips.Location = New System.Drawing.Point(54, 19)
        Me.lbl_tips.Name = "lbl_tips"
        Me.lbl_tips.Size = New System.Drawing.Size(228, 15)
        Me.lbl_tips.TabIndex = 51
        Me.lbl_tips.Text = "Please wait..! Receiving Running Process..!"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(45, 45)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 50
        Me.PictureBox3.TabStop = False
        '
        'MainForm
        '
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(954, 613)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txterr)
        Me.Controls.Add(Me.Panel_info)
        Me.Controls.Add(Me.lbl_pro_info)
        Me.Controls.Add(Me.lvProcesses)
        Me.Controls.Add(Me.Group_info)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvModules)
        Me.Controls.Add(Me.lvProcessDetail)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Process Optimizer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.PerformanceCounter1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Group_info.ResumeLayout(False)
        Me.Panel_process_file_info.ResumeLayout(False)
        Me.Panel_process_file_info.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel_info.ResumeLayout(False)
        Me.Panel_info.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ModuleContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelComputerStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerUpdate As System.Windows.Forms.Timer
    Friend WithEvents PerformanceCounter1 As System.Diagnostics.PerformanceCounter
    Friend WithEvents ToolStripProgressBarCpu As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lvProcessDetail As System.Windows.Forms.ListView
    Friend WithEvents chItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents chValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvProcesses As System.Windows.Forms.ListView
    Friend WithEvents chProcessName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cdProcessorTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents cdPriv As System.Windows.Forms.ColumnHeader
    Friend WithEvents chUser As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_icon As System.Windows.Forms.Label
    Friend WithEvents lbl_window_title As System.Windows.Forms.Label
    Friend WithEvents lbl_startedon As System.Windows.Forms.Label
    Friend WithEvents lbl_filename As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_thread_count As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_mod_count As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_priroty As System.Windows.Forms.LinkLabel
    Friend WithEvents TerminateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lvModules As System.Windows.Forms.ListView
    Friend WithEvents chModName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Group_info As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbl_pro_info As System.Windows.Forms.Label
    Friend WithEvents lbl_process_count As System.Windows.Forms.Label
    Friend WithEvents lbl_publisher As System.Windows.Forms.Label
    Friend WithEvents lbl_prog_name As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents Panel_process_file_info As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_descritpion As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txterr As System.Windows.Forms.TextBox
    Friend WithEvents ts_selected_processes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_trademarks As System.Windows.Forms.Label
    Friend WithEvents lbl_product_name As System.Windows.Forms.Label
    Friend WithEvents lbl_copyright As System.Windows.Forms.Label
    Friend WithEvents bg_worker_process As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer_watcher As System.Windows.Forms.Timer
    Friend WithEvents Panel_info As System.Windows.Forms.Panel
    Friend WithEvents lbl_tips As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tool_refresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tool_uninstall As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_options As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ts_startup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_oce As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_run As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_desktop As System.Windows.Forms.ToolStripMenuItem

End Class
