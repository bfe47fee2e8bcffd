Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelSelectScan As System.Windows.Forms.Panel
    Friend WithEvents LabelSelect As System.Windows.Forms.Label
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".tmp")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".temp")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".detemp")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".??$")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".?$?")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".??~")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".?~?")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".__")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".---")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".$$$")
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("@@@")
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".^*")
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("._dd")
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".~*")
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("._mp")
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".mp")
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".syd")
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".$db")
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".db$")
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".ftg")
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".fts")
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".gid")
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".chk")
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".#Res")
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".old")
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".wbk")
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".xlk")
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".cdr_")
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("suhdlog.dat")
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("scandisk.log")
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("file_id.diz")
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(".err")
        Dim ListViewItem39 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("0???????.nch")
        Dim ListViewItem40 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Thumbs.db")
        Dim ListViewItem41 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("system.1st")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelSelectScan = New System.Windows.Forms.Panel
        Me.LabelSelect = New System.Windows.Forms.Label
        Me.ComboBoxDrive = New System.Windows.Forms.ComboBox
        Me.TextBoxcDriveInfo = New System.Windows.Forms.Label
        Me.ButtonBrowse = New System.Windows.Forms.Button
        Me.RadioButtonFolder = New System.Windows.Forms.RadioButton
        Me.RadioButtonDrive = New System.Windows.Forms.RadioButton
        Me.lst_dust_files = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv_files2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.Label7 = New System.Windows.Forms.Label
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ButtonScan = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.Buttonremove = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label_size_counter = New System.Windows.Forms.Label
        Me.lbl_bytes_count = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.lbl_delete_method = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.LabelRootFolder = New System.Windows.Forms.ToolStripStatusLabel
        Me.ProgressBarFolders = New System.Windows.Forms.ToolStripProgressBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_dust_file = New System.Windows.Forms.TextBox
        Me.TextBoxPath = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.bg_worker = New System.ComponentModel.BackgroundWorker
        Me.bg_worker_recycle_bin = New System.ComponentModel.BackgroundWorker
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.ts_files_found = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ts_total_size = New System.Windows.Forms.ToolStripStatusLabel
        Me.bg_worker_size_counter = New System.ComponentModel.BackgroundWorker
        Me.Panel_info = New System.Windows.Forms.Panel
        Me.Label_info = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PanelSelectScan.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel_info.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(115, 20)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'PanelSelectScan
        '
        Me.PanelSelectScan.BackColor = System.Drawing.Color.Transparent
        Me.PanelSelectScan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSelectScan.Controls.Add(Me.LabelSelect)
        Me.PanelSelectScan.Controls.Add(Me.ComboBoxDrive)
        Me.PanelSelectScan.Controls.Add(Me.TextBoxcDriveInfo)
        Me.PanelSelectScan.Location = New System.Drawing.Point(12, 68)
        Me.PanelSelectScan.Name = "PanelSelectScan"
        Me.PanelSelectScan.Size = New System.Drawing.Size(927, 94)
        Me.PanelSelectScan.TabIndex = 52
        '
        'LabelSelect
        '
        Me.LabelSelect.AutoSize = True
        Me.LabelSelect.BackColor = System.Drawing.Color.Transparent
        Me.LabelSelect.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSelect.Location = New System.Drawing.Point(6, 1)
        Me.LabelSelect.Name = "LabelSelect"
        Me.LabelSelect.Size = New System.Drawing.Size(194, 15)
        Me.LabelSelect.TabIndex = 13
        Me.LabelSelect.Text = "Select the Drive you want to scan"
        '
        'ComboBoxDrive
        '
        Me.ComboBoxDrive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxDrive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDrive.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxDrive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDrive.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBoxDrive.Location = New System.Drawing.Point(9, 30)
        Me.ComboBoxDrive.Name = "ComboBoxDrive"
        Me.ComboBoxDrive.Size = New System.Drawing.Size(191, 21)
        Me.ComboBoxDrive.TabIndex = 9
        '
        'TextBoxcDriveInfo
        '
        Me.TextBoxcDriveInfo.AutoSize = True
        Me.TextBoxcDriveInfo.BackColor = System.Drawing.Color.Transparent
        Me.TextBoxcDriveInfo.Location = New System.Drawing.Point(7, 68)
        Me.TextBoxcDriveInfo.Name = "TextBoxcDriveInfo"
        Me.TextBoxcDriveInfo.Size = New System.Drawing.Size(67, 15)
        Me.TextBoxcDriveInfo.TabIndex = 68
        Me.TextBoxcDriveInfo.Text = "Drive Letter"
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBrowse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBrowse.Location = New System.Drawing.Point(85, 21)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(72, 22)
        Me.ButtonBrowse.TabIndex = 12
        Me.ButtonBrowse.Text = "&Browse"
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        Me.ButtonBrowse.Visible = False
        '
        'RadioButtonFolder
        '
        Me.RadioButtonFolder.AutoSize = True
        Me.RadioButtonFolder.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadioButtonFolder.Location = New System.Drawing.Point(16, 21)
        Me.RadioButtonFolder.Name = "RadioButtonFolder"
        Me.RadioButtonFolder.Size = New System.Drawing.Size(58, 19)
        Me.RadioButtonFolder.TabIndex = 11
        Me.RadioButtonFolder.TabStop = True
        Me.RadioButtonFolder.Text = "&Folder"
        Me.RadioButtonFolder.UseVisualStyleBackColor = False
        Me.RadioButtonFolder.Visible = False
        '
        'RadioButtonDrive
        '
        Me.RadioButtonDrive.AutoSize = True
        Me.RadioButtonDrive.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonDrive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadioButtonDrive.Location = New System.Drawing.Point(16, 60)
        Me.RadioButtonDrive.Name = "RadioButtonDrive"
        Me.RadioButtonDrive.Size = New System.Drawing.Size(52, 19)
        Me.RadioButtonDrive.TabIndex = 10
        Me.RadioButtonDrive.TabStop = True
        Me.RadioButtonDrive.Text = "&Drive"
        Me.RadioButtonDrive.UseVisualStyleBackColor = False
        '
        'lst_dust_files
        '
        Me.lst_dust_files.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5})
        Me.lst_dust_files.FullRowSelect = True
        Me.lst_dust_files.Location = New System.Drawing.Point(37, 251)
        Me.lst_dust_files.Name = "lst_dust_files"
        Me.lst_dust_files.Size = New System.Drawing.Size(1097, 157)
        Me.lst_dust_files.SmallImageList = Me.ImageList1
        Me.lst_dust_files.TabIndex = 56
        Me.lst_dust_files.UseCompatibleStateImageBehavior = False
        Me.lst_dust_files.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Path"
        Me.ColumnHeader1.Width = 604
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "File"
        Me.ColumnHeader2.Width = 134
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "File Size"
        Me.ColumnHeader5.Width = 110
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'lv_files2
        '
        Me.lv_files2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lv_files2.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30, ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem37, ListViewItem38, ListViewItem39, ListViewItem40, ListViewItem41})
        Me.lv_files2.Location = New System.Drawing.Point(175, 22)
        Me.lv_files2.Name = "lv_files2"
        Me.lv_files2.Size = New System.Drawing.Size(381, 305)
        Me.lv_files2.TabIndex = 59
        Me.lv_files2.UseCompatibleStateImageBehavior = False
        Me.lv_files2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 115
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 215
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(239, 34)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "Dust File Cleaner"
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
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonScan, Me.ToolStripButton1, Me.Buttonremove, Me.ToolStripButton2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 2)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(317, 40)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 73
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ButtonScan
        '
        Me.ButtonScan.Image = CType(resources.GetObject("ButtonScan.Image"), System.Drawing.Image)
        Me.ButtonScan.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ButtonScan.Name = "ButtonScan"
        Me.ButtonScan.Size = New System.Drawing.Size(64, 37)
        Me.ButtonScan.Text = "&Scan  "
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Enabled = False
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(73, 37)
        Me.ToolStripButton1.Text = "&Delete  "
        '
        'Buttonremove
        '
        Me.Buttonremove.Enabled = False
        Me.Buttonremove.Image = CType(resources.GetObject("Buttonremove.Image"), System.Drawing.Image)
        Me.Buttonremove.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.Buttonremove.Name = "Buttonremove"
        Me.Buttonremove.Size = New System.Drawing.Size(81, 37)
        Me.Buttonremove.Text = "&Remove  "
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(74, 37)
        Me.ToolStripButton2.Text = "&Options"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_size_counter)
        Me.GroupBox1.Controls.Add(Me.lbl_bytes_count)
        Me.GroupBox1.Controls.Add(Me.RichTextBox1)
        Me.GroupBox1.Controls.Add(Me.lv_files2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.RadioButtonFolder)
        Me.GroupBox1.Controls.Add(Me.RadioButtonDrive)
        Me.GroupBox1.Controls.Add(Me.lbl_delete_method)
        Me.GroupBox1.Controls.Add(Me.ButtonBrowse)
        Me.GroupBox1.Location = New System.Drawing.Point(219, 329)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(597, 499)
        Me.GroupBox1.TabIndex = 74
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'Label_size_counter
        '
        Me.Label_size_counter.AutoSize = True
        Me.Label_size_counter.Location = New System.Drawing.Point(82, 116)
        Me.Label_size_counter.Name = "Label_size_counter"
        Me.Label_size_counter.Size = New System.Drawing.Size(41, 15)
        Me.Label_size_counter.TabIndex = 81
        Me.Label_size_counter.Text = "Label3"
        '
        'lbl_bytes_count
        '
        Me.lbl_bytes_count.AutoSize = True
        Me.lbl_bytes_count.Location = New System.Drawing.Point(-9, 128)
        Me.lbl_bytes_count.Name = "lbl_bytes_count"
        Me.lbl_bytes_count.Size = New System.Drawing.Size(41, 15)
        Me.lbl_bytes_count.TabIndex = 83
        Me.lbl_bytes_count.Text = "Label3"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(236, 204)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(124, 90)
        Me.RichTextBox1.TabIndex = 61
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        Me.RichTextBox1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(-31, 85)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(209, 23)
        Me.TextBox1.TabIndex = 81
        '
        'lbl_delete_method
        '
        Me.lbl_delete_method.AutoSize = True
        Me.lbl_delete_method.Location = New System.Drawing.Point(49, 101)
        Me.lbl_delete_method.Name = "lbl_delete_method"
        Me.lbl_delete_method.Size = New System.Drawing.Size(41, 15)
        Me.lbl_delete_method.TabIndex = 79
        Me.lbl_delete_method.Text = "Label3"
        Me.lbl_delete_method.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelRootFolder, Me.ProgressBarFolders})
        Me.StatusStrip1.Location = New System.Drawing.Point(779, 168)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(202, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 75
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'LabelRootFolder
        '
        Me.LabelRootFolder.Name = "LabelRootFolder"
        Me.LabelRootFolder.Size = New System.Drawing.Size(0, 17)
        Me.LabelRootFolder.Visible = False
        '
        'ProgressBarFolders
        '
        Me.ProgressBarFolders.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ProgressBarFolders.Name = "ProgressBarFolders"
        Me.ProgressBarFolders.Size = New System.Drawing.Size(350, 16)
        Me.ProgressBarFolders.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ToolStrip2)
        Me.Panel1.Location = New System.Drawing.Point(447, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(314, 52)
        Me.Panel1.TabIndex = 76
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(3, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(321, 13)
        Me.Label1.TabIndex = 74
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.txt_dust_file)
        Me.GroupBox2.Controls.Add(Me.TextBoxPath)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 607)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(965, 5)
        Me.GroupBox2.TabIndex = 77
        Me.GroupBox2.TabStop = False
        '
        'txt_dust_file
        '
        Me.txt_dust_file.Location = New System.Drawing.Point(266, 29)
        Me.txt_dust_file.Name = "txt_dust_file"
        Me.txt_dust_file.Size = New System.Drawing.Size(460, 23)
        Me.txt_dust_file.TabIndex = 79
        Me.txt_dust_file.Visible = False
        '
        'TextBoxPath
        '
        Me.TextBoxPath.Location = New System.Drawing.Point(9, 14)
        Me.TextBoxPath.Name = "TextBoxPath"
        Me.TextBoxPath.Size = New System.Drawing.Size(39, 58)
        Me.TextBoxPath.TabIndex = 76
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(216, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 15)
        Me.Label2.TabIndex = 78
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_files_found, Me.ToolStripStatusLabel1, Me.ts_total_size})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 585)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip2.Size = New System.Drawing.Size(965, 22)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 80
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ts_files_found
        '
        Me.ts_files_found.Name = "ts_files_found"
        Me.ts_files_found.Size = New System.Drawing.Size(88, 17)
        Me.ts_files_found.Text = "File(s) found : 0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel1.Text = "  |  "
        '
        'ts_total_size
        '
        Me.ts_total_size.Name = "ts_total_size"
        Me.ts_total_size.Size = New System.Drawing.Size(162, 17)
        Me.ts_total_size.Text = "Estimated Size : Not Available"
        '
        'Panel_info
        '
        Me.Panel_info.BackColor = System.Drawing.Color.Transparent
        Me.Panel_info.Controls.Add(Me.Label_info)
        Me.Panel_info.Controls.Add(Me.PictureBox3)
        Me.Panel_info.Location = New System.Drawing.Point(394, 310)
        Me.Panel_info.Name = "Panel_info"
        Me.Panel_info.Size = New System.Drawing.Size(272, 62)
        Me.Panel_info.TabIndex = 81
        Me.Panel_info.Visible = False
        '
        'Label_info
        '
        Me.Label_info.AutoSize = True
        Me.Label_info.Location = New System.Drawing.Point(57, 23)
        Me.Label_info.Name = "Label_info"
        Me.Label_info.Size = New System.Drawing.Size(206, 15)
        Me.Label_info.TabIndex = 1
        Me.Label_info.Text = "Please wait..! Receiving Dust File List..!"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(6, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(45, 45)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(965, 612)
        Me.Controls.Add(Me.Panel_info)
        Me.Controls.Add(Me.lst_dust_files)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PanelSelectScan)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Dust File Cleaner"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelSelectScan.ResumeLayout(False)
        Me.PanelSelectScan.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel_info.ResumeLayout(False)
        Me.Panel_info.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButtonFolder As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDrive As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBoxDrive As System.Windows.Forms.ComboBox
    Friend WithEvents lst_dust_files As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lv_files2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonScan As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxcDriveInfo As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LabelRootFolder As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgressBarFolders As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxPath As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bg_worker As System.ComponentModel.BackgroundWorker
    Friend WithEvents txt_dust_file As System.Windows.Forms.TextBox
    Friend WithEvents Buttonremove As System.Windows.Forms.ToolStripButton
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents bg_worker_recycle_bin As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_delete_method As System.Windows.Forms.Label
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ts_files_found As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents bg_worker_size_counter As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_bytes_count As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ts_total_size As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label_size_counter As System.Windows.Forms.Label
    Friend WithEvents Panel_info As System.Windows.Forms.Panel
    Friend WithEvents Label_info As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

End Class
