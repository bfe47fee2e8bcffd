<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_new_oce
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_new_oce))
        Me.fav2 = New System.Windows.Forms.PictureBox
        Me.pref2 = New System.Windows.Forms.PictureBox
        Me.disk2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbltip = New System.Windows.Forms.Label
        Me.Panel_bg = New System.Windows.Forms.Panel
        Me.timer_open = New System.Windows.Forms.Timer(Me.components)
        Me.timer_open_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_close = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_close_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.pb_up_or_down = New System.Windows.Forms.PictureBox
        Me.Panel1_Disks = New System.Windows.Forms.Panel
        Me.common_folder = New System.Windows.Forms.ComboBox
        Me.combo_drives = New System.Windows.Forms.ComboBox
        Me.Panel_Favs = New System.Windows.Forms.Panel
        Me.txtsearch = New System.Windows.Forms.TextBox
        Me.names = New System.Windows.Forms.ComboBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.fav2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pref2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.disk2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_up_or_down, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1_Disks.SuspendLayout()
        Me.Panel_Favs.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fav2
        '
        Me.fav2.BackColor = System.Drawing.Color.Transparent
        Me.fav2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fav2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fav2.Image = CType(resources.GetObject("fav2.Image"), System.Drawing.Image)
        Me.fav2.Location = New System.Drawing.Point(53, 20)
        Me.fav2.Name = "fav2"
        Me.fav2.Size = New System.Drawing.Size(38, 31)
        Me.fav2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.fav2.TabIndex = 47
        Me.fav2.TabStop = False
        '
        'pref2
        '
        Me.pref2.BackColor = System.Drawing.Color.Transparent
        Me.pref2.BackgroundImage = CType(resources.GetObject("pref2.BackgroundImage"), System.Drawing.Image)
        Me.pref2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pref2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pref2.Location = New System.Drawing.Point(95, 20)
        Me.pref2.Name = "pref2"
        Me.pref2.Size = New System.Drawing.Size(38, 31)
        Me.pref2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pref2.TabIndex = 49
        Me.pref2.TabStop = False
        '
        'disk2
        '
        Me.disk2.BackColor = System.Drawing.Color.Transparent
        Me.disk2.BackgroundImage = CType(resources.GetObject("disk2.BackgroundImage"), System.Drawing.Image)
        Me.disk2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.disk2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.disk2.Location = New System.Drawing.Point(12, 20)
        Me.disk2.Name = "disk2"
        Me.disk2.Size = New System.Drawing.Size(38, 31)
        Me.disk2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.disk2.TabIndex = 45
        Me.disk2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(229, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        'lbltip
        '
        Me.lbltip.BackColor = System.Drawing.Color.Transparent
        Me.lbltip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbltip.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltip.ForeColor = System.Drawing.Color.Blue
        Me.lbltip.Location = New System.Drawing.Point(3, 0)
        Me.lbltip.Name = "lbltip"
        Me.lbltip.Size = New System.Drawing.Size(246, 17)
        Me.lbltip.TabIndex = 53
        Me.lbltip.Text = "One Click Explorer"
        '
        'Panel_bg
        '
        Me.Panel_bg.BackColor = System.Drawing.Color.Transparent
        Me.Panel_bg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_bg.Location = New System.Drawing.Point(3, 48)
        Me.Panel_bg.Name = "Panel_bg"
        Me.Panel_bg.Size = New System.Drawing.Size(246, 181)
        Me.Panel_bg.TabIndex = 0
        '
        'timer_open
        '
        Me.timer_open.Interval = 10
        '
        'timer_open_ctrl
        '
        Me.timer_open_ctrl.Interval = 10
        '
        'Timer_close
        '
        Me.Timer_close.Interval = 10
        '
        'Timer_close_ctrl
        '
        Me.Timer_close_ctrl.Interval = 10
        '
        'pb_up_or_down
        '
        Me.pb_up_or_down.BackColor = System.Drawing.Color.Transparent
        Me.pb_up_or_down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pb_up_or_down.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb_up_or_down.Location = New System.Drawing.Point(209, 2)
        Me.pb_up_or_down.Name = "pb_up_or_down"
        Me.pb_up_or_down.Size = New System.Drawing.Size(16, 16)
        Me.pb_up_or_down.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_up_or_down.TabIndex = 54
        Me.pb_up_or_down.TabStop = False
        '
        'Panel1_Disks
        '
        Me.Panel1_Disks.BackColor = System.Drawing.Color.Transparent
        Me.Panel1_Disks.BackgroundImage = CType(resources.GetObject("Panel1_Disks.BackgroundImage"), System.Drawing.Image)
        Me.Panel1_Disks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1_Disks.Controls.Add(Me.common_folder)
        Me.Panel1_Disks.Controls.Add(Me.combo_drives)
        Me.Panel1_Disks.Location = New System.Drawing.Point(255, 48)
        Me.Panel1_Disks.Name = "Panel1_Disks"
        Me.Panel1_Disks.Size = New System.Drawing.Size(246, 181)
        Me.Panel1_Disks.TabIndex = 55
        '
        'common_folder
        '
        Me.common_folder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.common_folder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.common_folder.FormattingEnabled = True
        Me.common_folder.Items.AddRange(New Object() {"My Documents", "My Music", "My Pictures", "My Videos"})
        Me.common_folder.Location = New System.Drawing.Point(22, 127)
        Me.common_folder.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.common_folder.Name = "common_folder"
        Me.common_folder.Size = New System.Drawing.Size(202, 23)
        Me.common_folder.TabIndex = 3
        '
        'combo_drives
        '
        Me.combo_drives.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_drives.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.combo_drives.FormattingEnabled = True
        Me.combo_drives.Location = New System.Drawing.Point(22, 71)
        Me.combo_drives.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.combo_drives.Name = "combo_drives"
        Me.combo_drives.Size = New System.Drawing.Size(202, 23)
        Me.combo_drives.TabIndex = 2
        '
        'Panel_Favs
        '
        Me.Panel_Favs.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Favs.BackgroundImage = CType(resources.GetObject("Panel_Favs.BackgroundImage"), System.Drawing.Image)
        Me.Panel_Favs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_Favs.Controls.Add(Me.txtsearch)
        Me.Panel_Favs.Controls.Add(Me.names)
        Me.Panel_Favs.Location = New System.Drawing.Point(255, 235)
        Me.Panel_Favs.Name = "Panel_Favs"
        Me.Panel_Favs.Size = New System.Drawing.Size(246, 181)
        Me.Panel_Favs.TabIndex = 1
        '
        'txtsearch
        '
        Me.txtsearch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtsearch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtsearch.Location = New System.Drawing.Point(22, 71)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(201, 23)
        Me.txtsearch.TabIndex = 0
        '
        'names
        '
        Me.names.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.names.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.names.FormattingEnabled = True
        Me.names.Location = New System.Drawing.Point(22, 127)
        Me.names.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.names.Name = "names"
        Me.names.Size = New System.Drawing.Size(201, 23)
        Me.names.Sorted = True
        Me.names.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(93, 26)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripMenuItem2.Text = "122"
        '
        'frm_new_oce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(569, 442)
        Me.Controls.Add(Me.disk2)
        Me.Controls.Add(Me.fav2)
        Me.Controls.Add(Me.pref2)
        Me.Controls.Add(Me.pb_up_or_down)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1_Disks)
        Me.Controls.Add(Me.Panel_Favs)
        Me.Controls.Add(Me.Panel_bg)
        Me.Controls.Add(Me.lbltip)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_new_oce"
        Me.ShowInTaskbar = False
        Me.Text = "Windows 7 Expert - One Click Explorer"
        CType(Me.fav2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pref2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.disk2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_up_or_down, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1_Disks.ResumeLayout(False)
        Me.Panel_Favs.ResumeLayout(False)
        Me.Panel_Favs.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fav2 As System.Windows.Forms.PictureBox
    Friend WithEvents pref2 As System.Windows.Forms.PictureBox
    Friend WithEvents disk2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbltip As System.Windows.Forms.Label
    Friend WithEvents Panel_bg As System.Windows.Forms.Panel
    Friend WithEvents timer_open As System.Windows.Forms.Timer
    Friend WithEvents timer_open_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Timer_close As System.Windows.Forms.Timer
    Friend WithEvents Timer_close_ctrl As System.Windows.Forms.Timer
    Friend WithEvents pb_up_or_down As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1_Disks As System.Windows.Forms.Panel
    Friend WithEvents Panel_Favs As System.Windows.Forms.Panel
    Friend WithEvents common_folder As System.Windows.Forms.ComboBox
    Friend WithEvents combo_drives As System.Windows.Forms.ComboBox
    Friend WithEvents names As System.Windows.Forms.ComboBox
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem

End Class
