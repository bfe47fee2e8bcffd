<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_delete_menu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_delete_menu))
        Me.txt_filter = New System.Windows.Forms.TextBox()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lst_context_menus = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bg_menu_bg = New System.Windows.Forms.ToolStripMenuItem()
        Me.bg_menu_dir = New System.Windows.Forms.ToolStripMenuItem()
        Me.bg_menu_Drive = New System.Windows.Forms.ToolStripMenuItem()
        Me.bg_menu_files = New System.Windows.Forms.ToolStripMenuItem()
        Me.bg_menu_sendto = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ts_bg_filter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts_dir_filter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts_drive_filter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts_file_filter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts_sendto_filter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts_delete = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ts_filter_status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_explorer = New System.Windows.Forms.TextBox()
        Me.tb_internet = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_filter
        '
        Me.txt_filter.Location = New System.Drawing.Point(121, 26)
        Me.txt_filter.Name = "txt_filter"
        Me.txt_filter.Size = New System.Drawing.Size(206, 23)
        Me.txt_filter.TabIndex = 3
        Me.txt_filter.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Menu Name"
        Me.ColumnHeader1.Width = 227
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 271
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Path"
        Me.ColumnHeader3.Width = 262
        '
        'lst_context_menus
        '
        Me.lst_context_menus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lst_context_menus.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lst_context_menus.FullRowSelect = True
        Me.lst_context_menus.Location = New System.Drawing.Point(3, 63)
        Me.lst_context_menus.MultiSelect = False
        Me.lst_context_menus.Name = "lst_context_menus"
        Me.lst_context_menus.Size = New System.Drawing.Size(793, 460)
        Me.lst_context_menus.SmallImageList = Me.ImageList1
        Me.lst_context_menus.TabIndex = 0
        Me.lst_context_menus.UseCompatibleStateImageBehavior = False
        Me.lst_context_menus.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.FilterToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(124, 92)
        '
        'AddNewToolStripMenuItem
        '
        Me.AddNewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NormalToolStripMenuItem, Me.ToolStripMenuItem3})
        Me.AddNewToolStripMenuItem.Image = CType(resources.GetObject("AddNewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddNewToolStripMenuItem.Name = "AddNewToolStripMenuItem"
        Me.AddNewToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.AddNewToolStripMenuItem.Text = "&Add New"
        '
        'NormalToolStripMenuItem
        '
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.NormalToolStripMenuItem.Text = "&Normal"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem3.Text = "S&end to"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Image = CType(resources.GetObject("RefreshToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.RefreshToolStripMenuItem.Text = "Re&fresh"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bg_menu_bg, Me.bg_menu_dir, Me.bg_menu_Drive, Me.bg_menu_files, Me.bg_menu_sendto})
        Me.FilterToolStripMenuItem.Image = CType(resources.GetObject("FilterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.FilterToolStripMenuItem.Text = "&Filter"
        '
        'bg_menu_bg
        '
        Me.bg_menu_bg.Checked = True
        Me.bg_menu_bg.CheckState = System.Windows.Forms.CheckState.Checked
        Me.bg_menu_bg.Name = "bg_menu_bg"
        Me.bg_menu_bg.Size = New System.Drawing.Size(138, 22)
        Me.bg_menu_bg.Text = "&Background"
        '
        'bg_menu_dir
        '
        Me.bg_menu_dir.Name = "bg_menu_dir"
        Me.bg_menu_dir.Size = New System.Drawing.Size(138, 22)
        Me.bg_menu_dir.Text = "Di&rectory"
        '
        'bg_menu_Drive
        '
        Me.bg_menu_Drive.Name = "bg_menu_Drive"
        Me.bg_menu_Drive.Size = New System.Drawing.Size(138, 22)
        Me.bg_menu_Drive.Text = "Dri&ves"
        '
        'bg_menu_files
        '
        Me.bg_menu_files.Name = "bg_menu_files"
        Me.bg_menu_files.Size = New System.Drawing.Size(138, 22)
        Me.bg_menu_files.Text = "F&iles"
        '
        'bg_menu_sendto
        '
        Me.bg_menu_sendto.Name = "bg_menu_sendto"
        Me.bg_menu_sendto.Size = New System.Drawing.Size(138, 22)
        Me.bg_menu_sendto.Text = "Send to"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject("DeleteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.DeleteToolStripMenuItem.Text = "&Delete"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(10, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(327, 34)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "Context Menu Producer"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AllowMerge = False
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip2.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton2, Me.ToolStripButton2, Me.ToolStripDropDownButton1, Me.ts_delete})
        Me.ToolStrip2.Location = New System.Drawing.Point(472, 11)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(343, 40)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 72
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripDropDownButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem5})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(89, 37)
        Me.ToolStripDropDownButton2.Text = "&Add New"
        Me.ToolStripDropDownButton2.ToolTipText = "Filter context menu."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.White
        Me.ToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem1.Text = "&Normal"
        Me.ToolStripMenuItem1.ToolTipText = "Show the context menu of Background of the Explorer"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem5.Text = "Se&nd to"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(79, 37)
        Me.ToolStripButton2.Text = "Re&fresh   "
        Me.ToolStripButton2.ToolTipText = "Refresh the current content"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripDropDownButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_bg_filter, Me.ts_dir_filter, Me.ts_drive_filter, Me.ts_file_filter, Me.ts_sendto_filter})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(66, 37)
        Me.ToolStripDropDownButton1.Text = "&Filter"
        Me.ToolStripDropDownButton1.ToolTipText = "Filter context menu."
        '
        'ts_bg_filter
        '
        Me.ts_bg_filter.BackColor = System.Drawing.Color.White
        Me.ts_bg_filter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ts_bg_filter.ImageTransparentColor = System.Drawing.Color.White
        Me.ts_bg_filter.Name = "ts_bg_filter"
        Me.ts_bg_filter.Size = New System.Drawing.Size(138, 22)
        Me.ts_bg_filter.Text = "&Background"
        Me.ts_bg_filter.ToolTipText = "Show the context menu of Background of the Explorer"
        '
        'ts_dir_filter
        '
        Me.ts_dir_filter.BackColor = System.Drawing.Color.White
        Me.ts_dir_filter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ts_dir_filter.ImageTransparentColor = System.Drawing.Color.White
        Me.ts_dir_filter.Name = "ts_dir_filter"
        Me.ts_dir_filter.Size = New System.Drawing.Size(138, 22)
        Me.ts_dir_filter.Text = "Di&rectory"
        Me.ts_dir_filter.ToolTipText = "Show the context menu of Directiry"
        '
        'ts_drive_filter
        '
        Me.ts_drive_filter.BackColor = System.Drawing.Color.White
        Me.ts_drive_filter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ts_drive_filter.ImageTransparentColor = System.Drawing.Color.White
        Me.ts_drive_filter.Name = "ts_drive_filter"
        Me.ts_drive_filter.Size = New System.Drawing.Size(138, 22)
        Me.ts_drive_filter.Text = "Dri&ves"
        Me.ts_drive_filter.ToolTipText = "Show the context menu of Disk Drives"
        '
        'ts_file_filter
        '
        Me.ts_file_filter.BackColor = System.Drawing.Color.White
        Me.ts_file_filter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ts_file_filter.ImageTransparentColor = System.Drawing.Color.White
        Me.ts_file_filter.Name = "ts_file_filter"
        Me.ts_file_filter.Size = New System.Drawing.Size(138, 22)
        Me.ts_file_filter.Text = "F&iles"
        Me.ts_file_filter.ToolTipText = "Show the context menu of All Type of Files"
        '
        'ts_sendto_filter
        '
        Me.ts_sendto_filter.Name = "ts_sendto_filter"
        Me.ts_sendto_filter.Size = New System.Drawing.Size(138, 22)
        Me.ts_sendto_filter.Text = "Se&nd to"
        '
        'ts_delete
        '
        Me.ts_delete.Enabled = False
        Me.ts_delete.Image = CType(resources.GetObject("ts_delete.Image"), System.Drawing.Image)
        Me.ts_delete.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_delete.Name = "ts_delete"
        Me.ts_delete.Size = New System.Drawing.Size(73, 37)
        Me.ts_delete.Text = "&Delete   "
        Me.ts_delete.ToolTipText = "Delete the current selected context menu"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_filter_status})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 526)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(799, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 73
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ts_filter_status
        '
        Me.ts_filter_status.Name = "ts_filter_status"
        Me.ts_filter_status.Size = New System.Drawing.Size(121, 17)
        Me.ts_filter_status.Text = "ToolStripStatusLabel1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(428, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(366, 4)
        Me.Label1.TabIndex = 74
        '
        'tb_explorer
        '
        Me.tb_explorer.Location = New System.Drawing.Point(57, 55)
        Me.tb_explorer.Name = "tb_explorer"
        Me.tb_explorer.Size = New System.Drawing.Size(439, 23)
        Me.tb_explorer.TabIndex = 76
        Me.tb_explorer.Text = """explorer.exe"""
        Me.tb_explorer.Visible = False
        '
        'tb_internet
        '
        Me.tb_internet.Location = New System.Drawing.Point(96, 11)
        Me.tb_internet.Name = "tb_internet"
        Me.tb_internet.Size = New System.Drawing.Size(291, 23)
        Me.tb_internet.TabIndex = 77
        Me.tb_internet.Text = """explorer.exe"" ""http://www."
        Me.tb_internet.Visible = False
        '
        'frm_delete_menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(799, 548)
        Me.Controls.Add(Me.tb_internet)
        Me.Controls.Add(Me.tb_explorer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.txt_filter)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lst_context_menus)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_delete_menu"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Context Menu Producer"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_filter As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lst_context_menus As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ts_bg_filter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_dir_filter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_drive_filter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_file_filter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ts_filter_status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bg_menu_bg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bg_menu_dir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bg_menu_Drive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bg_menu_files As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_sendto_filter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bg_menu_sendto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tb_explorer As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents tb_internet As System.Windows.Forms.TextBox
End Class
