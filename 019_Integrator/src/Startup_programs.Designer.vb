<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Startup_programs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Startup_programs))
        Me.lst_programs = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbl_total_count = New System.Windows.Forms.Label()
        Me.lbl_disabled_count = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_icon = New System.Windows.Forms.Label()
        Me.lbl_update = New System.Windows.Forms.LinkLabel()
        Me.lbl_help = New System.Windows.Forms.LinkLabel()
        Me.lbl_about = New System.Windows.Forms.LinkLabel()
        Me.lbl_enabled_count = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ts_refresh = New System.Windows.Forms.ToolStripButton()
        Me.ts_enable_or_disable = New System.Windows.Forms.ToolStripButton()
        Me.ts_add = New System.Windows.Forms.ToolStripButton()
        Me.ts_delete = New System.Windows.Forms.ToolStripButton()
        Me.ts_edit = New System.Windows.Forms.ToolStripButton()
        Me.pb_enable = New System.Windows.Forms.PictureBox()
        Me.pb_disable = New System.Windows.Forms.PictureBox()
        Me.txterr = New System.Windows.Forms.TextBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.pb_enable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_disable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lst_programs
        '
        Me.lst_programs.CheckBoxes = True
        Me.lst_programs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lst_programs.FullRowSelect = True
        Me.lst_programs.Location = New System.Drawing.Point(24, 111)
        Me.lst_programs.MultiSelect = False
        Me.lst_programs.Name = "lst_programs"
        Me.lst_programs.Size = New System.Drawing.Size(856, 325)
        Me.lst_programs.TabIndex = 2
        Me.lst_programs.UseCompatibleStateImageBehavior = False
        Me.lst_programs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Startup Name"
        Me.ColumnHeader1.Width = 321
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Target"
        Me.ColumnHeader2.Width = 296
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Location"
        Me.ColumnHeader3.Width = 220
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(222, 32)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Startup Planner"
        '
        'GroupBox2
        '
        Me.GroupBox2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lbl_total_count)
        Me.GroupBox2.Controls.Add(Me.lbl_disabled_count)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.lbl_icon)
        Me.GroupBox2.Controls.Add(Me.lbl_update)
        Me.GroupBox2.Controls.Add(Me.lbl_help)
        Me.GroupBox2.Controls.Add(Me.lbl_about)
        Me.GroupBox2.Controls.Add(Me.lbl_enabled_count)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 474)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(880, 100)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Startup Information"
        '
        'lbl_total_count
        '
        Me.lbl_total_count.AutoSize = True
        Me.lbl_total_count.Location = New System.Drawing.Point(14, 24)
        Me.lbl_total_count.Name = "lbl_total_count"
        Me.lbl_total_count.Size = New System.Drawing.Size(39, 15)
        Me.lbl_total_count.TabIndex = 33
        Me.lbl_total_count.Text = "gfgfg"
        '
        'lbl_disabled_count
        '
        Me.lbl_disabled_count.AutoSize = True
        Me.lbl_disabled_count.Location = New System.Drawing.Point(51, 76)
        Me.lbl_disabled_count.Name = "lbl_disabled_count"
        Me.lbl_disabled_count.Size = New System.Drawing.Size(39, 15)
        Me.lbl_disabled_count.TabIndex = 32
        Me.lbl_disabled_count.Text = "gfgfg"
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
        'lbl_update
        '
        Me.lbl_update.AutoSize = True
        Me.lbl_update.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_update.Location = New System.Drawing.Point(563, 120)
        Me.lbl_update.Name = "lbl_update"
        Me.lbl_update.Size = New System.Drawing.Size(0, 15)
        Me.lbl_update.TabIndex = 26
        '
        'lbl_help
        '
        Me.lbl_help.AutoSize = True
        Me.lbl_help.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_help.Location = New System.Drawing.Point(563, 95)
        Me.lbl_help.Name = "lbl_help"
        Me.lbl_help.Size = New System.Drawing.Size(0, 15)
        Me.lbl_help.TabIndex = 25
        '
        'lbl_about
        '
        Me.lbl_about.AutoSize = True
        Me.lbl_about.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_about.Location = New System.Drawing.Point(563, 70)
        Me.lbl_about.Name = "lbl_about"
        Me.lbl_about.Size = New System.Drawing.Size(0, 15)
        Me.lbl_about.TabIndex = 24
        '
        'lbl_enabled_count
        '
        Me.lbl_enabled_count.AutoSize = True
        Me.lbl_enabled_count.Location = New System.Drawing.Point(51, 49)
        Me.lbl_enabled_count.Name = "lbl_enabled_count"
        Me.lbl_enabled_count.Size = New System.Drawing.Size(39, 15)
        Me.lbl_enabled_count.TabIndex = 15
        Me.lbl_enabled_count.Text = "gfgfg"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(307, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(335, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 33)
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
        Me.ToolStrip1.Size = New System.Drawing.Size(381, 35)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 34
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ts_refresh
        '
        Me.ts_refresh.Image = CType(resources.GetObject("ts_refresh.Image"), System.Drawing.Image)
        Me.ts_refresh.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_refresh.Name = "ts_refresh"
        Me.ts_refresh.Size = New System.Drawing.Size(82, 32)
        Me.ts_refresh.Text = "Re&fresh   "
        Me.ts_refresh.ToolTipText = "Reload the Startup List"
        '
        'ts_enable_or_disable
        '
        Me.ts_enable_or_disable.Image = CType(resources.GetObject("ts_enable_or_disable.Image"), System.Drawing.Image)
        Me.ts_enable_or_disable.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_enable_or_disable.Name = "ts_enable_or_disable"
        Me.ts_enable_or_disable.Size = New System.Drawing.Size(76, 32)
        Me.ts_enable_or_disable.Text = "&Enable   "
        Me.ts_enable_or_disable.ToolTipText = "Enable or Disable the current startup item"
        '
        'ts_add
        '
        Me.ts_add.Image = CType(resources.GetObject("ts_add.Image"), System.Drawing.Image)
        Me.ts_add.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_add.Name = "ts_add"
        Me.ts_add.Size = New System.Drawing.Size(61, 32)
        Me.ts_add.Text = "&Add   "
        Me.ts_add.ToolTipText = "Add new Startup Item"
        '
        'ts_delete
        '
        Me.ts_delete.Image = CType(resources.GetObject("ts_delete.Image"), System.Drawing.Image)
        Me.ts_delete.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_delete.Name = "ts_delete"
        Me.ts_delete.Size = New System.Drawing.Size(76, 32)
        Me.ts_delete.Text = "De&lete   "
        Me.ts_delete.ToolTipText = "Delete the current selected startup"
        '
        'ts_edit
        '
        Me.ts_edit.Image = CType(resources.GetObject("ts_edit.Image"), System.Drawing.Image)
        Me.ts_edit.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ts_edit.Name = "ts_edit"
        Me.ts_edit.Size = New System.Drawing.Size(60, 32)
        Me.ts_edit.Text = "E&dit   "
        Me.ts_edit.ToolTipText = "Edit the selected startup"
        '
        'pb_enable
        '
        Me.pb_enable.Image = CType(resources.GetObject("pb_enable.Image"), System.Drawing.Image)
        Me.pb_enable.Location = New System.Drawing.Point(316, 405)
        Me.pb_enable.Name = "pb_enable"
        Me.pb_enable.Size = New System.Drawing.Size(100, 50)
        Me.pb_enable.TabIndex = 40
        Me.pb_enable.TabStop = False
        Me.pb_enable.Visible = False
        '
        'pb_disable
        '
        Me.pb_disable.Image = CType(resources.GetObject("pb_disable.Image"), System.Drawing.Image)
        Me.pb_disable.Location = New System.Drawing.Point(448, 405)
        Me.pb_disable.Name = "pb_disable"
        Me.pb_disable.Size = New System.Drawing.Size(100, 50)
        Me.pb_disable.TabIndex = 41
        Me.pb_disable.TabStop = False
        Me.pb_disable.Visible = False
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(210, 15)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(100, 21)
        Me.txterr.TabIndex = 42
        Me.txterr.Visible = False
        '
        'Startup_programs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(880, 574)
        Me.Controls.Add(Me.txterr)
        Me.Controls.Add(Me.pb_disable)
        Me.Controls.Add(Me.pb_enable)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lst_programs)
        Me.Font = New System.Drawing.Font("Lucida Sans", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Startup_programs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Startup Planner"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.pb_enable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_disable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lst_programs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_icon As System.Windows.Forms.Label
    Friend WithEvents lbl_update As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_help As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_about As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_enabled_count As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_disabled_count As System.Windows.Forms.Label
    Friend WithEvents lbl_total_count As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ts_refresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_add As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_edit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ts_enable_or_disable As System.Windows.Forms.ToolStripButton
    Friend WithEvents pb_enable As System.Windows.Forms.PictureBox
    Friend WithEvents pb_disable As System.Windows.Forms.PictureBox
    Friend WithEvents txterr As System.Windows.Forms.TextBox

End Class
