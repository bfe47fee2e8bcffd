<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_app_lock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_app_lock))
        Me.but_add_app = New System.Windows.Forms.Button
        Me.lst_programs = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.but_remove_app = New System.Windows.Forms.Button
        Me.group_main = New System.Windows.Forms.GroupBox
        Me.But_start = New System.Windows.Forms.Button
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.panels = New System.Windows.Forms.Panel
        Me.txterr = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.link_app = New System.Windows.Forms.LinkLabel
        Me.link_disk = New System.Windows.Forms.LinkLabel
        Me.link_system = New System.Windows.Forms.LinkLabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Link_pw = New System.Windows.Forms.LinkLabel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.group_main.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'but_add_app
        '
        Me.but_add_app.Location = New System.Drawing.Point(313, 365)
        Me.but_add_app.Name = "but_add_app"
        Me.but_add_app.Size = New System.Drawing.Size(80, 29)
        Me.but_add_app.TabIndex = 0
        Me.but_add_app.Text = "&Add"
        Me.ToolTip1.SetToolTip(Me.but_add_app, "Click to add the application you want to lock")
        Me.but_add_app.UseVisualStyleBackColor = True
        '
        'lst_programs
        '
        Me.lst_programs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lst_programs.FullRowSelect = True
        Me.lst_programs.Location = New System.Drawing.Point(6, 14)
        Me.lst_programs.MultiSelect = False
        Me.lst_programs.Name = "lst_programs"
        Me.lst_programs.Size = New System.Drawing.Size(566, 335)
        Me.lst_programs.SmallImageList = Me.ImageList1
        Me.lst_programs.TabIndex = 0
        Me.lst_programs.UseCompatibleStateImageBehavior = False
        Me.lst_programs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 104
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Path"
        Me.ColumnHeader2.Width = 418
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'but_remove_app
        '
        Me.but_remove_app.Location = New System.Drawing.Point(399, 365)
        Me.but_remove_app.Name = "but_remove_app"
        Me.but_remove_app.Size = New System.Drawing.Size(80, 29)
        Me.but_remove_app.TabIndex = 3
        Me.but_remove_app.Text = "&Remove"
        Me.ToolTip1.SetToolTip(Me.but_remove_app, "Remove the application from the secure access")
        Me.but_remove_app.UseVisualStyleBackColor = True
        '
        'group_main
        '
        Me.group_main.BackColor = System.Drawing.Color.Transparent
        Me.group_main.Controls.Add(Me.But_start)
        Me.group_main.Controls.Add(Me.lst_programs)
        Me.group_main.Controls.Add(Me.but_remove_app)
        Me.group_main.Controls.Add(Me.but_add_app)
        Me.group_main.Location = New System.Drawing.Point(161, 16)
        Me.group_main.Name = "group_main"
        Me.group_main.Size = New System.Drawing.Size(579, 415)
        Me.group_main.TabIndex = 4
        Me.group_main.TabStop = False
        '
        'But_start
        '
        Me.But_start.Location = New System.Drawing.Point(485, 365)
        Me.But_start.Name = "But_start"
        Me.But_start.Size = New System.Drawing.Size(80, 29)
        Me.But_start.TabIndex = 4
        Me.But_start.Text = "&Start Lock"
        Me.ToolTip1.SetToolTip(Me.But_start, "Click to start the lock of the applications")
        Me.But_start.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(24, 91)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(22, 25)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 70
        Me.PictureBox8.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(221, 34)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "System Security"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Executable Files(*.exe)|*.exe"
        '
        'panels
        '
        Me.panels.BackColor = System.Drawing.Color.Transparent
        Me.panels.Location = New System.Drawing.Point(161, 72)
        Me.panels.Name = "panels"
        Me.panels.Size = New System.Drawing.Size(579, 415)
        Me.panels.TabIndex = 74
        Me.panels.Visible = False
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(360, 20)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(100, 23)
        Me.txterr.TabIndex = 75
        Me.txterr.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 134)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 77
        Me.PictureBox1.TabStop = False
        '
        'link_app
        '
        Me.link_app.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_app.AutoSize = True
        Me.link_app.BackColor = System.Drawing.Color.Transparent
        Me.link_app.DisabledLinkColor = System.Drawing.Color.Fuchsia
        Me.link_app.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_app.LinkColor = System.Drawing.Color.Fuchsia
        Me.link_app.Location = New System.Drawing.Point(50, 97)
        Me.link_app.Name = "link_app"
        Me.link_app.Size = New System.Drawing.Size(74, 15)
        Me.link_app.TabIndex = 5
        Me.link_app.TabStop = True
        Me.link_app.Text = "App Security"
        Me.ToolTip1.SetToolTip(Me.link_app, "Restrict access to applications")
        Me.link_app.VisitedLinkColor = System.Drawing.Color.Fuchsia
        '
        'link_disk
        '
        Me.link_disk.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_disk.AutoSize = True
        Me.link_disk.BackColor = System.Drawing.Color.Transparent
        Me.link_disk.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_disk.LinkColor = System.Drawing.Color.Black
        Me.link_disk.Location = New System.Drawing.Point(50, 140)
        Me.link_disk.Name = "link_disk"
        Me.link_disk.Size = New System.Drawing.Size(79, 15)
        Me.link_disk.TabIndex = 78
        Me.link_disk.TabStop = True
        Me.link_disk.Text = "Disks Security"
        Me.ToolTip1.SetToolTip(Me.link_disk, "Restrict access to diskdrives")
        '
        'link_system
        '
        Me.link_system.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_system.AutoSize = True
        Me.link_system.BackColor = System.Drawing.Color.Transparent
        Me.link_system.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_system.LinkColor = System.Drawing.Color.Black
        Me.link_system.Location = New System.Drawing.Point(50, 183)
        Me.link_system.Name = "link_system"
        Me.link_system.Size = New System.Drawing.Size(90, 15)
        Me.link_system.TabIndex = 80
        Me.link_system.TabStop = True
        Me.link_system.Text = "System Security"
        Me.ToolTip1.SetToolTip(Me.link_system, "Tweaks system security to access the explorer")
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(24, 177)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 79
        Me.PictureBox2.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        '
        'Link_pw
        '
        Me.Link_pw.ActiveLinkColor = System.Drawing.Color.Blue
        Me.Link_pw.AutoSize = True
        Me.Link_pw.BackColor = System.Drawing.Color.Transparent
        Me.Link_pw.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Link_pw.LinkColor = System.Drawing.Color.Black
        Me.Link_pw.Location = New System.Drawing.Point(50, 222)
        Me.Link_pw.Name = "Link_pw"
        Me.Link_pw.Size = New System.Drawing.Size(101, 15)
        Me.Link_pw.TabIndex = 82
        Me.Link_pw.TabStop = True
        Me.Link_pw.Text = "Change Password"
        Me.ToolTip1.SetToolTip(Me.Link_pw, "Tweaks system security to access the explorer")
        Me.Link_pw.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(24, 217)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 81
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'frm_app_lock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(747, 494)
        Me.Controls.Add(Me.Link_pw)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.group_main)
        Me.Controls.Add(Me.panels)
        Me.Controls.Add(Me.link_system)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.link_disk)
        Me.Controls.Add(Me.link_app)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txterr)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox8)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_app_lock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - System Security"
        Me.group_main.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents but_add_app As System.Windows.Forms.Button
    Friend WithEvents lst_programs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents but_remove_app As System.Windows.Forms.Button
    Friend WithEvents group_main As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents But_start As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents panels As System.Windows.Forms.Panel
    Friend WithEvents txterr As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents link_app As System.Windows.Forms.LinkLabel
    Friend WithEvents link_disk As System.Windows.Forms.LinkLabel
    Friend WithEvents link_system As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Link_pw As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
