<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmain))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.link_explorer = New System.Windows.Forms.LinkLabel()
        Me.link_taskbar = New System.Windows.Forms.LinkLabel()
        Me.link_startmenu = New System.Windows.Forms.LinkLabel()
        Me.link_logon = New System.Windows.Forms.LinkLabel()
        Me.link_oem_info = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txterr = New System.Windows.Forms.TextBox()
        Me.Link_file_type = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(161, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(639, 450)
        Me.Panel1.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(257, 34)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Customize System"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(25, 266)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 41
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(25, 223)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 40
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(25, 179)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 39
        Me.PictureBox10.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(25, 91)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 37
        Me.PictureBox12.TabStop = False
        '
        'link_explorer
        '
        Me.link_explorer.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_explorer.AutoSize = True
        Me.link_explorer.BackColor = System.Drawing.Color.Transparent
        Me.link_explorer.DisabledLinkColor = System.Drawing.Color.Black
        Me.link_explorer.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_explorer.LinkColor = System.Drawing.Color.Fuchsia
        Me.link_explorer.Location = New System.Drawing.Point(50, 96)
        Me.link_explorer.Name = "link_explorer"
        Me.link_explorer.Size = New System.Drawing.Size(49, 15)
        Me.link_explorer.TabIndex = 0
        Me.link_explorer.TabStop = True
        Me.link_explorer.Text = "Explorer"
        Me.link_explorer.VisitedLinkColor = System.Drawing.Color.Black
        '
        'link_taskbar
        '
        Me.link_taskbar.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_taskbar.AutoSize = True
        Me.link_taskbar.BackColor = System.Drawing.Color.Transparent
        Me.link_taskbar.DisabledLinkColor = System.Drawing.Color.Black
        Me.link_taskbar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_taskbar.LinkColor = System.Drawing.Color.Black
        Me.link_taskbar.Location = New System.Drawing.Point(50, 227)
        Me.link_taskbar.Name = "link_taskbar"
        Me.link_taskbar.Size = New System.Drawing.Size(48, 15)
        Me.link_taskbar.TabIndex = 46
        Me.link_taskbar.TabStop = True
        Me.link_taskbar.Text = "TaskBar"
        Me.link_taskbar.VisitedLinkColor = System.Drawing.Color.Black
        '
        'link_startmenu
        '
        Me.link_startmenu.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_startmenu.AutoSize = True
        Me.link_startmenu.BackColor = System.Drawing.Color.Transparent
        Me.link_startmenu.DisabledLinkColor = System.Drawing.Color.Black
        Me.link_startmenu.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_startmenu.LinkColor = System.Drawing.Color.Black
        Me.link_startmenu.Location = New System.Drawing.Point(50, 183)
        Me.link_startmenu.Name = "link_startmenu"
        Me.link_startmenu.Size = New System.Drawing.Size(65, 15)
        Me.link_startmenu.TabIndex = 45
        Me.link_startmenu.TabStop = True
        Me.link_startmenu.Text = "Start Menu"
        Me.link_startmenu.VisitedLinkColor = System.Drawing.Color.Black
        '
        'link_logon
        '
        Me.link_logon.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_logon.AutoSize = True
        Me.link_logon.BackColor = System.Drawing.Color.Transparent
        Me.link_logon.DisabledLinkColor = System.Drawing.Color.Black
        Me.link_logon.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_logon.LinkColor = System.Drawing.Color.Black
        Me.link_logon.Location = New System.Drawing.Point(50, 270)
        Me.link_logon.Name = "link_logon"
        Me.link_logon.Size = New System.Drawing.Size(41, 15)
        Me.link_logon.TabIndex = 47
        Me.link_logon.TabStop = True
        Me.link_logon.Text = "Logon"
        Me.link_logon.VisitedLinkColor = System.Drawing.Color.Black
        '
        'link_oem_info
        '
        Me.link_oem_info.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_oem_info.AutoSize = True
        Me.link_oem_info.BackColor = System.Drawing.Color.Transparent
        Me.link_oem_info.DisabledLinkColor = System.Drawing.Color.Black
        Me.link_oem_info.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_oem_info.LinkColor = System.Drawing.Color.Black
        Me.link_oem_info.Location = New System.Drawing.Point(50, 313)
        Me.link_oem_info.Name = "link_oem_info"
        Me.link_oem_info.Size = New System.Drawing.Size(57, 15)
        Me.link_oem_info.TabIndex = 49
        Me.link_oem_info.TabStop = True
        Me.link_oem_info.Text = "OEM Info"
        Me.link_oem_info.VisitedLinkColor = System.Drawing.Color.Black
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(25, 308)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(363, 46)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(100, 23)
        Me.txterr.TabIndex = 50
        Me.txterr.Visible = False
        '
        'Link_file_type
        '
        Me.Link_file_type.ActiveLinkColor = System.Drawing.Color.Blue
        Me.Link_file_type.AutoSize = True
        Me.Link_file_type.BackColor = System.Drawing.Color.Transparent
        Me.Link_file_type.DisabledLinkColor = System.Drawing.Color.Black
        Me.Link_file_type.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Link_file_type.LinkColor = System.Drawing.Color.Black
        Me.Link_file_type.Location = New System.Drawing.Point(50, 139)
        Me.Link_file_type.Name = "Link_file_type"
        Me.Link_file_type.Size = New System.Drawing.Size(85, 15)
        Me.Link_file_type.TabIndex = 52
        Me.Link_file_type.TabStop = True
        Me.Link_file_type.Text = "File Type Icons"
        Me.Link_file_type.VisitedLinkColor = System.Drawing.Color.Black
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(25, 135)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 51
        Me.PictureBox2.TabStop = False
        '
        'frmmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(804, 527)
        Me.Controls.Add(Me.Link_file_type)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.txterr)
        Me.Controls.Add(Me.link_oem_info)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.link_logon)
        Me.Controls.Add(Me.link_taskbar)
        Me.Controls.Add(Me.link_startmenu)
        Me.Controls.Add(Me.link_explorer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmmain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Customize System"
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents link_explorer As System.Windows.Forms.LinkLabel
    Friend WithEvents link_taskbar As System.Windows.Forms.LinkLabel
    Friend WithEvents link_startmenu As System.Windows.Forms.LinkLabel
    Friend WithEvents link_logon As System.Windows.Forms.LinkLabel
    Friend WithEvents link_oem_info As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txterr As System.Windows.Forms.TextBox
    Friend WithEvents Link_file_type As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

End Class
