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
        Me.Label7 = New System.Windows.Forms.Label
        Me.link_recent = New System.Windows.Forms.LinkLabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.link_url = New System.Windows.Forms.LinkLabel
        Me.link_privacy = New System.Windows.Forms.LinkLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.panels = New System.Windows.Forms.Panel
        Me.link_settings = New System.Windows.Forms.LinkLabel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(210, 34)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "Privacy Washer"
        '
        'link_recent
        '
        Me.link_recent.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_recent.AutoSize = True
        Me.link_recent.BackColor = System.Drawing.Color.Transparent
        Me.link_recent.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_recent.LinkColor = System.Drawing.Color.Black
        Me.link_recent.Location = New System.Drawing.Point(49, 183)
        Me.link_recent.Name = "link_recent"
        Me.link_recent.Size = New System.Drawing.Size(107, 15)
        Me.link_recent.TabIndex = 88
        Me.link_recent.TabStop = True
        Me.link_recent.Text = "Recent Documents"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(19, 177)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(26, 29)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 87
        Me.PictureBox2.TabStop = False
        '
        'link_url
        '
        Me.link_url.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_url.AutoSize = True
        Me.link_url.BackColor = System.Drawing.Color.Transparent
        Me.link_url.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_url.LinkColor = System.Drawing.Color.Black
        Me.link_url.Location = New System.Drawing.Point(49, 140)
        Me.link_url.Name = "link_url"
        Me.link_url.Size = New System.Drawing.Size(69, 15)
        Me.link_url.TabIndex = 86
        Me.link_url.TabStop = True
        Me.link_url.Text = "Typed URLs"
        '
        'link_privacy
        '
        Me.link_privacy.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_privacy.AutoSize = True
        Me.link_privacy.BackColor = System.Drawing.Color.Transparent
        Me.link_privacy.DisabledLinkColor = System.Drawing.Color.Fuchsia
        Me.link_privacy.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_privacy.LinkColor = System.Drawing.Color.Fuchsia
        Me.link_privacy.Location = New System.Drawing.Point(49, 97)
        Me.link_privacy.Name = "link_privacy"
        Me.link_privacy.Size = New System.Drawing.Size(77, 15)
        Me.link_privacy.TabIndex = 83
        Me.link_privacy.TabStop = True
        Me.link_privacy.Text = "Wash Privacy"
        Me.link_privacy.VisitedLinkColor = System.Drawing.Color.Fuchsia
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(19, 134)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 29)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 85
        Me.PictureBox1.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(19, 91)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(27, 29)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 84
        Me.PictureBox8.TabStop = False
        '
        'panels
        '
        Me.panels.BackColor = System.Drawing.Color.Transparent
        Me.panels.Location = New System.Drawing.Point(162, 71)
        Me.panels.Name = "panels"
        Me.panels.Size = New System.Drawing.Size(668, 459)
        Me.panels.TabIndex = 89
        '
        'link_settings
        '
        Me.link_settings.ActiveLinkColor = System.Drawing.Color.Blue
        Me.link_settings.AutoSize = True
        Me.link_settings.BackColor = System.Drawing.Color.Transparent
        Me.link_settings.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_settings.LinkColor = System.Drawing.Color.Black
        Me.link_settings.Location = New System.Drawing.Point(49, 226)
        Me.link_settings.Name = "link_settings"
        Me.link_settings.Size = New System.Drawing.Size(92, 15)
        Me.link_settings.TabIndex = 92
        Me.link_settings.TabStop = True
        Me.link_settings.Text = "General Settings"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(19, 220)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(26, 29)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 91
        Me.PictureBox3.TabStop = False
        '
        'frmmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(830, 530)
        Me.Controls.Add(Me.link_settings)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.panels)
        Me.Controls.Add(Me.link_recent)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.link_url)
        Me.Controls.Add(Me.link_privacy)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmmain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Privacy Washer"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents link_recent As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents link_url As System.Windows.Forms.LinkLabel
    Friend WithEvents link_privacy As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents panels As System.Windows.Forms.Panel
    Friend WithEvents link_settings As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
