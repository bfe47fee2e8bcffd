<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lst_programs = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.StartupImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ts_refresh = New System.Windows.Forms.ToolStripButton
        Me.ts_enable_or_disable = New System.Windows.Forms.ToolStripButton
        Me.ts_add = New System.Windows.Forms.ToolStripButton
        Me.ts_delete = New System.Windows.Forms.ToolStripButton
        Me.ts_edit = New System.Windows.Forms.ToolStripButton
        Me.txterr = New System.Windows.Forms.TextBox
        Me.ContextMenuStripStartup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuAddNewCurrentUserStartupProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuAddNewAllUsersStartupProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuDeleteStartupProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuRefreshDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.pb_disable = New System.Windows.Forms.PictureBox
        Me.pb_enable = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbl_icon = New System.Windows.Forms.Label
        Me.lbl_command_line = New System.Windows.Forms.Label
        Me.lbl_path = New System.Windows.Forms.Label
        Me.lbl_version = New System.Windows.Forms.Label
        Me.lbl_comments = New System.Windows.Forms.LinkLabel
        Me.lbl_trademark = New System.Windows.Forms.LinkLabel
        Me.lbl_copyright = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_publisher = New System.Windows.Forms.Label
        Me.lbl_prog_name = New System.Windows.Forms.Label
        Me.pb_icon = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStripStartup.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_disable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_enable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lst_programs
        '
        Me.lst_programs.CheckBoxes = True
        Me.lst_programs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lst_programs.FullRowSelect = True
        Me.lst_programs.Location = New System.Drawing.Point(3, 67)
        Me.lst_programs.MultiSelect = False
        Me.lst_programs.Name = "lst_programs"
        Me.lst_programs.Size = New System.Drawing.Size(876, 392)
        Me.lst_programs.SmallImageList = Me.StartupImageList
        Me.lst_programs.TabIndex = 2
        Me.lst_programs.UseCompatibleStateImageBehavior = False
        Me.lst_programs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Startup Name"
        Me.ColumnHeader1.Width = 163
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Target"
        Me.ColumnHeader2.Width = 366
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Location"
        Me.ColumnHeader3.Width = 256
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Available"
        Me.ColumnHeader4.Width = 77
        '
        'StartupImageList
        '
        Me.StartupImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.StartupImageList.ImageSize = New System.Drawing.Size(18, 18)
        Me.StartupImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!)
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(217, 34)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Startup Planner"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(335, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 35)
        Me.Panel1.TabIndex = 39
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_refresh, Me.ts_enable_or_disable, Me.ts_add, Me.ts_delete, Me.ts_edit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(381, 37)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 34
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ts_refresh
        '
        Me.ts_refresh.Image = CType(resources.GetObject("ts_refresh.Image"), System.Drawing.Image)
        Me.ts_refresh.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_refresh.Name = "ts_refresh"
        Me.ts_refresh.Size = New System.Drawing.Size(82, 34)
        Me.ts_refresh.Text = "Re&fresh   "
        Me.ts_refresh.ToolTipText = "Reload the Startup List"
        '
        'ts_enable_or_disable
        '
        Me.ts_enable_or_disable.Image = CType(resources.GetObject("ts_enable_or_disable.Image"), System.Drawing.Image)
        Me.ts_enable_or_disable.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_enable_or_disable.Name = "ts_enable_or_disable"
        Me.ts_enable_or_disable.Size = New System.Drawing.Size(76, 34)
        Me.ts_enable_or_disable.Text = "&Enable   "
        Me.ts_enable_or_disable.ToolTipText = "Enable or Disable the current startup item"
        '
        'ts_add
        '
        Me.ts_add.Image = CType(resources.GetObject("ts_add.Image"), System.Drawing.Image)
        Me.ts_add.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_add.Name = "ts_add"
        Me.ts_add.Size = New System.Drawing.Size(61, 34)
        Me.ts_add.Text = "&Add   "
        Me.ts_add.ToolTipText = "Add new Startup Item"
        '
        'ts_delete
        '
        Me.ts_delete.Image = CType(resources.GetObject("ts_delete.Image"), System.Drawing.Image)
        Me.ts_delete.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_delete.Name = "ts_delete"
        Me.ts_delete.Size = New System.Drawing.Size(76, 34)
        Me.ts_delete.Text = "De&lete   "
        Me.ts_delete.ToolTipText = "Delete the current selected startup"
        '
        'ts_edit
        '
        Me.ts_edit.Image = CType(resources.GetObject("ts_edit.Image"), System.Drawing.Image)
        Me.ts_edit.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_edit.Name = "ts_edit"
        Me.ts_edit.Size = New System.Drawing.Size(60, 34)
        Me.ts_edit.Text = "E&dit   "
        Me.ts_edit.ToolTipText = "Edit the selected startup"
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(210, 16)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(100, 23)
        Me.txterr.TabIndex = 42
        Me.txterr.Visible = False
        '
        'ContextMenuStripStartup
        '
        Me.ContextMenuStripStartup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuAddNewCurrentUserStartupProgram, Me.ContextMenuAddNewAllUsersStartupProgram, Me.ContextMenuDeleteStartupProgram, Me.ContextMenuRefreshDisplay})
        Me.ContextMenuStripStartup.Name = "ContextMenuStripStartup"
        Me.ContextMenuStripStartup.Size = New System.Drawing.Size(283, 92)
        '
        'ContextMenuAddNewCurrentUserStartupProgram
        '
        Me.ContextMenuAddNewCurrentUserStartupProgram.Name = "ContextMenuAddNewCurrentUserStartupProgram"
        Me.ContextMenuAddNewCurrentUserStartupProgram.Size = New System.Drawing.Size(282, 22)
        Me.ContextMenuAddNewCurrentUserStartupProgram.Text = "Add New Current User Startup Program"
        '
        'ContextMenuAddNewAllUsersStartupProgram
        '
        Me.ContextMenuAddNewAllUsersStartupProgram.Name = "ContextMenuAddNewAllUsersStartupProgram"
        Me.ContextMenuAddNewAllUsersStartupProgram.Size = New System.Drawing.Size(282, 22)
        Me.ContextMenuAddNewAllUsersStartupProgram.Text = "Add New All Users Startup Program"
        '
        'ContextMenuDeleteStartupProgram
        '
        Me.ContextMenuDeleteStartupProgram.Name = "ContextMenuDeleteStartupProgram"
        Me.ContextMenuDeleteStartupProgram.Size = New System.Drawing.Size(282, 22)
        Me.ContextMenuDeleteStartupProgram.Text = "Delete Startup Program"
        '
        'ContextMenuRefreshDisplay
        '
        Me.ContextMenuRefreshDisplay.Name = "ContextMenuRefreshDisplay"
        Me.ContextMenuRefreshDisplay.Size = New System.Drawing.Size(282, 22)
        Me.ContextMenuRefreshDisplay.Text = "Refresh Display"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(785, 402)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'pb_disable
        '
        Me.pb_disable.Image = CType(resources.GetObject("pb_disable.Image"), System.Drawing.Image)
        Me.pb_disable.Location = New System.Drawing.Point(877, 414)
        Me.pb_disable.Name = "pb_disable"
        Me.pb_disable.Size = New System.Drawing.Size(18, 22)
        Me.pb_disable.TabIndex = 41
        Me.pb_disable.TabStop = False
        Me.pb_disable.Visible = False
        '
        'pb_enable
        '
        Me.pb_enable.Image = CType(resources.GetObject("pb_enable.Image"), System.Drawing.Image)
        Me.pb_enable.Location = New System.Drawing.Point(844, 414)
        Me.pb_enable.Name = "pb_enable"
        Me.pb_enable.Size = New System.Drawing.Size(27, 25)
        Me.pb_enable.TabIndex = 40
        Me.pb_enable.TabStop = False
        Me.pb_enable.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.lbl_icon)
        Me.GroupBox2.Controls.Add(Me.lbl_command_line)
        Me.GroupBox2.Controls.Add(Me.lbl_path)
        Me.GroupBox2.Controls.Add(Me.lbl_version)
        Me.GroupBox2.Controls.Add(Me.lbl_comments)
        Me.GroupBox2.Controls.Add(Me.lbl_trademark)
        Me.GroupBox2.Controls.Add(Me.lbl_copyright)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lbl_publisher)
        Me.GroupBox2.Controls.Add(Me.lbl_prog_name)
        Me.GroupBox2.Controls.Add(Me.pb_icon)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 457)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(883, 169)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(877, 55)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 37)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'lbl_icon
        '
        Me.lbl_icon.AutoSize = True
        Me.lbl_icon.Location = New System.Drawing.Point(719, 136)
        Me.lbl_icon.Name = "lbl_icon"
        Me.lbl_icon.Size = New System.Drawing.Size(0, 15)
        Me.lbl_icon.TabIndex = 30
        Me.lbl_icon.Visible = False
        '
        'lbl_command_line
        '
        Me.lbl_command_line.Location = New System.Drawing.Point(104, 131)
        Me.lbl_command_line.Name = "lbl_command_line"
        Me.lbl_command_line.Size = New System.Drawing.Size(292, 15)
        Me.lbl_command_line.TabIndex = 29
        Me.lbl_command_line.Text = "kjk"
        '
        'lbl_path
        '
        Me.lbl_path.Location = New System.Drawing.Point(104, 104)
        Me.lbl_path.Name = "lbl_path"
        Me.lbl_path.Size = New System.Drawing.Size(292, 15)
        Me.lbl_path.TabIndex = 28
        Me.lbl_path.Text = "kjk"
        '
        'lbl_version
        '
        Me.lbl_version.Location = New System.Drawing.Point(104, 77)
        Me.lbl_version.Name = "lbl_version"
        Me.lbl_version.Size = New System.Drawing.Size(292, 15)
        Me.lbl_version.TabIndex = 27
        Me.lbl_version.Text = "kjk"
        '
        'lbl_comments
        '
        Me.lbl_comments.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl_comments.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_comments.Location = New System.Drawing.Point(579, 128)
        Me.lbl_comments.Name = "lbl_comments"
        Me.lbl_comments.Size = New System.Drawing.Size(292, 32)
        Me.lbl_comments.TabIndex = 26
        Me.lbl_comments.TabStop = True
        Me.lbl_comments.Text = "gfgffffffffffffffffffffffffffffffadffffffffffffffssssssssssssssssssssssssssffff" & _
            "fff"
        '
        'lbl_trademark
        '
        Me.lbl_trademark.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl_trademark.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_trademark.Location = New System.Drawing.Point(579, 101)
        Me.lbl_trademark.Name = "lbl_trademark"
        Me.lbl_trademark.Size = New System.Drawing.Size(292, 15)
        Me.lbl_trademark.TabIndex = 25
        Me.lbl_trademark.TabStop = True
        Me.lbl_trademark.Text = "gfg"
        '
        'lbl_copyright
        '
        Me.lbl_copyright.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lbl_copyright.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_copyright.Location = New System.Drawing.Point(579, 74)
        Me.lbl_copyright.Name = "lbl_copyright"
        Me.lbl_copyright.Size = New System.Drawing.Size(292, 15)
        Me.lbl_copyright.TabIndex = 24
        Me.lbl_copyright.TabStop = True
        Me.lbl_copyright.Text = "gfg"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(494, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Comments :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(460, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 16)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Legal Trademark :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(472, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Legal Copyright : "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(0, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Internal Name :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(22, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Description :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(22, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Version :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_publisher
        '
        Me.lbl_publisher.Font = New System.Drawing.Font("Lucida Sans", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_publisher.Location = New System.Drawing.Point(72, 48)
        Me.lbl_publisher.Name = "lbl_publisher"
        Me.lbl_publisher.Size = New System.Drawing.Size(770, 14)
        Me.lbl_publisher.TabIndex = 16
        Me.lbl_publisher.Text = "gsfdg"
        '
        'lbl_prog_name
        '
        Me.lbl_prog_name.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_prog_name.ForeColor = System.Drawing.Color.Blue
        Me.lbl_prog_name.Location = New System.Drawing.Point(71, 24)
        Me.lbl_prog_name.Name = "lbl_prog_name"
        Me.lbl_prog_name.Size = New System.Drawing.Size(770, 21)
        Me.lbl_prog_name.TabIndex = 15
        Me.lbl_prog_name.Text = "gsfdg"
        '
        'pb_icon
        '
        Me.pb_icon.Image = CType(resources.GetObject("pb_icon.Image"), System.Drawing.Image)
        Me.pb_icon.Location = New System.Drawing.Point(16, 22)
        Me.pb_icon.Name = "pb_icon"
        Me.pb_icon.Size = New System.Drawing.Size(48, 48)
        Me.pb_icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pb_icon.TabIndex = 14
        Me.pb_icon.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(883, 626)
        Me.Controls.Add(Me.lst_programs)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pb_enable)
        Me.Controls.Add(Me.txterr)
        Me.Controls.Add(Me.pb_disable)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Startup Planner"
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStripStartup.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_disable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_enable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lst_programs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ts_refresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_add As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_edit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_enable_or_disable As System.Windows.Forms.ToolStripButton
    Friend WithEvents txterr As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStripStartup As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuAddNewCurrentUserStartupProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuAddNewAllUsersStartupProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuDeleteStartupProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuRefreshDisplay As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents StartupImageList As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_disable As System.Windows.Forms.PictureBox
    Friend WithEvents pb_enable As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_icon As System.Windows.Forms.Label
    Friend WithEvents lbl_command_line As System.Windows.Forms.Label
    Friend WithEvents lbl_path As System.Windows.Forms.Label
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents lbl_comments As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_trademark As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_copyright As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_publisher As System.Windows.Forms.Label
    Friend WithEvents lbl_prog_name As System.Windows.Forms.Label
    Friend WithEvents pb_icon As System.Windows.Forms.PictureBox

End Class
