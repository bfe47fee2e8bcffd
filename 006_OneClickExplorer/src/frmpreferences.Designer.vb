<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmpreferences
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmpreferences))
        Me.all_new = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lblinfo = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.fav_name = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.opt_url = New System.Windows.Forms.RadioButton()
        Me.opt_folder = New System.Windows.Forms.RadioButton()
        Me.opt_fav_file = New System.Windows.Forms.RadioButton()
        Me.fav_url = New System.Windows.Forms.TextBox()
        Me.fav_folder = New System.Windows.Forms.TextBox()
        Me.fav_file = New System.Windows.Forms.TextBox()
        Me.fav_folder_browse = New System.Windows.Forms.Button()
        Me.fav_file_browse = New System.Windows.Forms.Button()
        Me.all_group = New System.Windows.Forms.GroupBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbl_new = New System.Windows.Forms.Label()
        Me.lbl_view = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.open_file = New System.Windows.Forms.OpenFileDialog()
        Me.folder_browse = New System.Windows.Forms.FolderBrowserDialog()
        Me.txterr = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lbl_link_settings = New System.Windows.Forms.Label()
        Me.grp_settings = New System.Windows.Forms.GroupBox()
        Me.chk_startup = New System.Windows.Forms.CheckBox()
        Me.but_cancel = New System.Windows.Forms.Button()
        Me.but_save = New System.Windows.Forms.Button()
        Me.lbl_link_recent = New System.Windows.Forms.Label()
        Me.grp_recent = New System.Windows.Forms.GroupBox()
        Me.Panel_load = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Panel_recent_name = New System.Windows.Forms.Panel()
        Me.fav_recent_name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_recent_done = New System.Windows.Forms.Button()
        Me.Button_recent_add = New System.Windows.Forms.Button()
        Me.listViewrecentfiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.all_new.SuspendLayout()
        Me.all_group.SuspendLayout()
        Me.grp_settings.SuspendLayout()
        Me.grp_recent.SuspendLayout()
        Me.Panel_load.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_recent_name.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'all_new
        '
        Me.all_new.BackColor = System.Drawing.Color.Transparent
        Me.all_new.Controls.Add(Me.LinkLabel1)
        Me.all_new.Controls.Add(Me.lblinfo)
        Me.all_new.Controls.Add(Me.Button6)
        Me.all_new.Controls.Add(Me.Button5)
        Me.all_new.Controls.Add(Me.fav_name)
        Me.all_new.Controls.Add(Me.Label6)
        Me.all_new.Controls.Add(Me.opt_url)
        Me.all_new.Controls.Add(Me.opt_folder)
        Me.all_new.Controls.Add(Me.opt_fav_file)
        Me.all_new.Controls.Add(Me.fav_url)
        Me.all_new.Controls.Add(Me.fav_folder)
        Me.all_new.Controls.Add(Me.fav_file)
        Me.all_new.Controls.Add(Me.fav_folder_browse)
        Me.all_new.Controls.Add(Me.fav_file_browse)
        Me.all_new.Location = New System.Drawing.Point(146, 67)
        Me.all_new.Name = "all_new"
        Me.all_new.Size = New System.Drawing.Size(574, 403)
        Me.all_new.TabIndex = 44
        Me.all_new.TabStop = False
        Me.all_new.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(26, 320)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(199, 15)
        Me.LinkLabel1.TabIndex = 52
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Add New shotcut from Recent Items"
        '
        'lblinfo
        '
        Me.lblinfo.AutoSize = True
        Me.lblinfo.Enabled = False
        Me.lblinfo.Font = New System.Drawing.Font("Lucida Sans", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinfo.Location = New System.Drawing.Point(127, 242)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(121, 14)
        Me.lblinfo.TabIndex = 51
        Me.lblinfo.Text = "without(http://www.)"
        '
        'Button6
        '
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button6.Location = New System.Drawing.Point(480, 365)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(79, 26)
        Me.Button6.TabIndex = 9
        Me.Button6.Text = "D&one"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(395, 365)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(79, 26)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "&Add"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'fav_name
        '
        Me.fav_name.Location = New System.Drawing.Point(136, 28)
        Me.fav_name.Name = "fav_name"
        Me.fav_name.Size = New System.Drawing.Size(377, 23)
        Me.fav_name.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 15)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Shortcut Name"
        '
        'opt_url
        '
        Me.opt_url.AutoSize = True
        Me.opt_url.Location = New System.Drawing.Point(29, 219)
        Me.opt_url.Name = "opt_url"
        Me.opt_url.Size = New System.Drawing.Size(78, 19)
        Me.opt_url.TabIndex = 5
        Me.opt_url.Text = "Open URL"
        Me.opt_url.UseVisualStyleBackColor = True
        '
        'opt_folder
        '
        Me.opt_folder.AutoSize = True
        Me.opt_folder.Location = New System.Drawing.Point(30, 162)
        Me.opt_folder.Name = "opt_folder"
        Me.opt_folder.Size = New System.Drawing.Size(90, 19)
        Me.opt_folder.TabIndex = 3
        Me.opt_folder.Text = "Open Folder"
        Me.opt_folder.UseVisualStyleBackColor = True
        '
        'opt_fav_file
        '
        Me.opt_fav_file.AutoSize = True
        Me.opt_fav_file.Checked = True
        Me.opt_fav_file.Location = New System.Drawing.Point(29, 104)
        Me.opt_fav_file.Name = "opt_fav_file"
        Me.opt_fav_file.Size = New System.Drawing.Size(75, 19)
        Me.opt_fav_file.TabIndex = 1
        Me.opt_fav_file.TabStop = True
        Me.opt_fav_file.Text = "Open File"
        Me.opt_fav_file.UseVisualStyleBackColor = True
        '
        'fav_url
        '
        Me.fav_url.Location = New System.Drawing.Point(131, 216)
        Me.fav_url.Name = "fav_url"
        Me.fav_url.Size = New System.Drawing.Size(377, 23)
        Me.fav_url.TabIndex = 7
        '
        'fav_folder
        '
        Me.fav_folder.BackColor = System.Drawing.Color.White
        Me.fav_folder.Location = New System.Drawing.Point(131, 159)
        Me.fav_folder.Name = "fav_folder"
        Me.fav_folder.ReadOnly = True
        Me.fav_folder.Size = New System.Drawing.Size(377, 23)
        Me.fav_folder.TabIndex = 5
        '
        'fav_file
        '
        Me.fav_file.BackColor = System.Drawing.Color.White
        Me.fav_file.Location = New System.Drawing.Point(131, 101)
        Me.fav_file.Name = "fav_file"
        Me.fav_file.ReadOnly = True
        Me.fav_file.Size = New System.Drawing.Size(377, 23)
        Me.fav_file.TabIndex = 2
        '
        'fav_folder_browse
        '
        Me.fav_folder_browse.Location = New System.Drawing.Point(514, 159)
        Me.fav_folder_browse.Name = "fav_folder_browse"
        Me.fav_folder_browse.Size = New System.Drawing.Size(32, 22)
        Me.fav_folder_browse.TabIndex = 4
        Me.fav_folder_browse.Text = "....."
        Me.fav_folder_browse.UseVisualStyleBackColor = True
        '
        'fav_file_browse
        '
        Me.fav_file_browse.Location = New System.Drawing.Point(514, 101)
        Me.fav_file_browse.Name = "fav_file_browse"
        Me.fav_file_browse.Size = New System.Drawing.Size(32, 22)
        Me.fav_file_browse.TabIndex = 2
        Me.fav_file_browse.Text = "....."
        Me.fav_file_browse.UseVisualStyleBackColor = True
        '
        'all_group
        '
        Me.all_group.BackColor = System.Drawing.Color.Transparent
        Me.all_group.Controls.Add(Me.ListView1)
        Me.all_group.Controls.Add(Me.Button2)
        Me.all_group.Controls.Add(Me.Button1)
        Me.all_group.Location = New System.Drawing.Point(146, 67)
        Me.all_group.Name = "all_group"
        Me.all_group.Size = New System.Drawing.Size(574, 403)
        Me.all_group.TabIndex = 43
        Me.all_group.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(6, 15)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(563, 338)
        Me.ListView1.SmallImageList = Me.ImageList2
        Me.ListView1.TabIndex = 54
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Shortcut Name"
        Me.ColumnHeader1.Width = 105
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Path"
        Me.ColumnHeader2.Width = 450
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(480, 365)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 26)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "D&one"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(395, 365)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 26)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Delete"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lbl_new
        '
        Me.lbl_new.AutoSize = True
        Me.lbl_new.BackColor = System.Drawing.Color.Transparent
        Me.lbl_new.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_new.Location = New System.Drawing.Point(50, 140)
        Me.lbl_new.Name = "lbl_new"
        Me.lbl_new.Size = New System.Drawing.Size(56, 15)
        Me.lbl_new.TabIndex = 51
        Me.lbl_new.Text = "Add New"
        '
        'lbl_view
        '
        Me.lbl_view.AutoSize = True
        Me.lbl_view.BackColor = System.Drawing.Color.Transparent
        Me.lbl_view.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_view.Location = New System.Drawing.Point(50, 97)
        Me.lbl_view.Name = "lbl_view"
        Me.lbl_view.Size = New System.Drawing.Size(49, 15)
        Me.lbl_view.TabIndex = 50
        Me.lbl_view.Text = "View All"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 32)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Preferences"
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(12, 386)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(23, 23)
        Me.txterr.TabIndex = 53
        Me.txterr.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "One Click Explorer Files(*.oce)|*.oce"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "One Click Explorer Files(*.oce)|*.oce"
        '
        'lbl_link_settings
        '
        Me.lbl_link_settings.AutoSize = True
        Me.lbl_link_settings.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_settings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_settings.Location = New System.Drawing.Point(50, 230)
        Me.lbl_link_settings.Name = "lbl_link_settings"
        Me.lbl_link_settings.Size = New System.Drawing.Size(49, 15)
        Me.lbl_link_settings.TabIndex = 54
        Me.lbl_link_settings.Text = "Settings"
        '
        'grp_settings
        '
        Me.grp_settings.BackColor = System.Drawing.Color.Transparent
        Me.grp_settings.Controls.Add(Me.chk_startup)
        Me.grp_settings.Controls.Add(Me.but_cancel)
        Me.grp_settings.Controls.Add(Me.but_save)
        Me.grp_settings.Location = New System.Drawing.Point(146, 67)
        Me.grp_settings.Name = "grp_settings"
        Me.grp_settings.Size = New System.Drawing.Size(574, 403)
        Me.grp_settings.TabIndex = 55
        Me.grp_settings.TabStop = False
        Me.grp_settings.Visible = False
        '
        'chk_startup
        '
        Me.chk_startup.AutoSize = True
        Me.chk_startup.Location = New System.Drawing.Point(39, 30)
        Me.chk_startup.Name = "chk_startup"
        Me.chk_startup.Size = New System.Drawing.Size(354, 19)
        Me.chk_startup.TabIndex = 6
        Me.chk_startup.Text = "Automatically Start ""One Click Explorer"" When Windows Starts"
        Me.chk_startup.UseVisualStyleBackColor = True
        '
        'but_cancel
        '
        Me.but_cancel.Location = New System.Drawing.Point(395, 365)
        Me.but_cancel.Name = "but_cancel"
        Me.but_cancel.Size = New System.Drawing.Size(79, 26)
        Me.but_cancel.TabIndex = 2
        Me.but_cancel.Text = "&Cancel"
        Me.but_cancel.UseVisualStyleBackColor = True
        '
        'but_save
        '
        Me.but_save.Location = New System.Drawing.Point(480, 365)
        Me.but_save.Name = "but_save"
        Me.but_save.Size = New System.Drawing.Size(79, 26)
        Me.but_save.TabIndex = 1
        Me.but_save.Text = "&Save"
        Me.but_save.UseVisualStyleBackColor = True
        '
        'lbl_link_recent
        '
        Me.lbl_link_recent.AutoSize = True
        Me.lbl_link_recent.BackColor = System.Drawing.Color.Transparent
        Me.lbl_link_recent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_link_recent.Location = New System.Drawing.Point(50, 183)
        Me.lbl_link_recent.Name = "lbl_link_recent"
        Me.lbl_link_recent.Size = New System.Drawing.Size(124, 15)
        Me.lbl_link_recent.TabIndex = 56
        Me.lbl_link_recent.Text = "Add New from Recent"
        '
        'grp_recent
        '
        Me.grp_recent.BackColor = System.Drawing.Color.Transparent
        Me.grp_recent.Controls.Add(Me.Panel_load)
        Me.grp_recent.Controls.Add(Me.Panel_recent_name)
        Me.grp_recent.Controls.Add(Me.Button_recent_done)
        Me.grp_recent.Controls.Add(Me.Button_recent_add)
        Me.grp_recent.Controls.Add(Me.listViewrecentfiles)
        Me.grp_recent.Location = New System.Drawing.Point(187, 67)
        Me.grp_recent.Name = "grp_recent"
        Me.grp_recent.Size = New System.Drawing.Size(574, 403)
        Me.grp_recent.TabIndex = 57
        Me.grp_recent.TabStop = False
        '
        'Panel_load
        '
        Me.Panel_load.BackColor = System.Drawing.Color.Transparent
        Me.Panel_load.Controls.Add(Me.Label2)
        Me.Panel_load.Controls.Add(Me.PictureBox4)
        Me.Panel_load.Location = New System.Drawing.Point(141, 159)
        Me.Panel_load.Name = "Panel_load"
        Me.Panel_load.Size = New System.Drawing.Size(292, 62)
        Me.Panel_load.TabIndex = 75
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(218, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Please wait..! Receiving Recent File List..!"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(6, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(45, 45)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'Panel_recent_name
        '
        Me.Panel_recent_name.Controls.Add(Me.fav_recent_name)
        Me.Panel_recent_name.Controls.Add(Me.Label1)
        Me.Panel_recent_name.Location = New System.Drawing.Point(7, 362)
        Me.Panel_recent_name.Name = "Panel_recent_name"
        Me.Panel_recent_name.Size = New System.Drawing.Size(382, 31)
        Me.Panel_recent_name.TabIndex = 16
        '
        'fav_recent_name
        '
        Me.fav_recent_name.Location = New System.Drawing.Point(45, 4)
        Me.fav_recent_name.Name = "fav_recent_name"
        Me.fav_recent_name.Size = New System.Drawing.Size(321, 23)
        Me.fav_recent_name.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Name"
        '
        'Button_recent_done
        '
        Me.Button_recent_done.Location = New System.Drawing.Point(480, 365)
        Me.Button_recent_done.Name = "Button_recent_done"
        Me.Button_recent_done.Size = New System.Drawing.Size(79, 26)
        Me.Button_recent_done.TabIndex = 15
        Me.Button_recent_done.Text = "&Done"
        Me.Button_recent_done.UseVisualStyleBackColor = True
        '
        'Button_recent_add
        '
        Me.Button_recent_add.Enabled = False
        Me.Button_recent_add.Location = New System.Drawing.Point(395, 365)
        Me.Button_recent_add.Name = "Button_recent_add"
        Me.Button_recent_add.Size = New System.Drawing.Size(79, 26)
        Me.Button_recent_add.TabIndex = 14
        Me.Button_recent_add.Text = "&Add"
        Me.Button_recent_add.UseVisualStyleBackColor = True
        '
        'listViewrecentfiles
        '
        Me.listViewrecentfiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.listViewrecentfiles.FullRowSelect = True
        Me.listViewrecentfiles.GridLines = True
        Me.listViewrecentfiles.Location = New System.Drawing.Point(6, 15)
        Me.listViewrecentfiles.MultiSelect = False
        Me.listViewrecentfiles.Name = "listViewrecentfiles"
        Me.listViewrecentfiles.Size = New System.Drawing.Size(563, 338)
        Me.listViewrecentfiles.SmallImageList = Me.imageList1
        Me.listViewrecentfiles.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.listViewrecentfiles.TabIndex = 13
        Me.listViewrecentfiles.UseCompatibleStateImageBehavior = False
        Me.listViewrecentfiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Item Name"
        Me.ColumnHeader3.Width = 111
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Path"
        Me.ColumnHeader4.Width = 446
        '
        'imageList1
        '
        Me.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(24, 91)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(22, 25)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 71
        Me.PictureBox8.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 134)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 72
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(24, 222)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 28)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 74
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(24, 177)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 73
        Me.PictureBox3.TabStop = False
        '
        'frmpreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(763, 475)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.lbl_link_recent)
        Me.Controls.Add(Me.lbl_link_settings)
        Me.Controls.Add(Me.txterr)
        Me.Controls.Add(Me.lbl_new)
        Me.Controls.Add(Me.lbl_view)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.grp_recent)
        Me.Controls.Add(Me.all_group)
        Me.Controls.Add(Me.all_new)
        Me.Controls.Add(Me.grp_settings)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmpreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desk Tools - One Click Explorer [Preferences]"
        Me.all_new.ResumeLayout(False)
        Me.all_new.PerformLayout()
        Me.all_group.ResumeLayout(False)
        Me.grp_settings.ResumeLayout(False)
        Me.grp_settings.PerformLayout()
        Me.grp_recent.ResumeLayout(False)
        Me.Panel_load.ResumeLayout(False)
        Me.Panel_load.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_recent_name.ResumeLayout(False)
        Me.Panel_recent_name.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents all_new As System.Windows.Forms.GroupBox
    Friend WithEvents opt_url As System.Windows.Forms.RadioButton
    Friend WithEvents opt_folder As System.Windows.Forms.RadioButton
    Friend WithEvents opt_fav_file As System.Windows.Forms.RadioButton
    Friend WithEvents fav_url As System.Windows.Forms.TextBox
    Friend WithEvents fav_folder As System.Windows.Forms.TextBox
    Friend WithEvents fav_file As System.Windows.Forms.TextBox
    Friend WithEvents fav_folder_browse As System.Windows.Forms.Button
    Friend WithEvents fav_file_browse As System.Windows.Forms.Button
    Friend WithEvents all_group As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_new As System.Windows.Forms.Label
    Friend WithEvents lbl_view As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents fav_name As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents open_file As System.Windows.Forms.OpenFileDialog
    Friend WithEvents folder_browse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txterr As System.Windows.Forms.TextBox
    Friend WithEvents lblinfo As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lbl_link_settings As System.Windows.Forms.Label
    Friend WithEvents grp_settings As System.Windows.Forms.GroupBox
    Friend WithEvents but_cancel As System.Windows.Forms.Button
    Friend WithEvents but_save As System.Windows.Forms.Button
    Friend WithEvents chk_startup As System.Windows.Forms.CheckBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_link_recent As System.Windows.Forms.Label
    Friend WithEvents grp_recent As System.Windows.Forms.GroupBox
    Private WithEvents listViewrecentfiles As System.Windows.Forms.ListView
    Private WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Private WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_recent_add As System.Windows.Forms.Button
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button_recent_done As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel_recent_name As System.Windows.Forms.Panel
    Friend WithEvents fav_recent_name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel_load As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class
