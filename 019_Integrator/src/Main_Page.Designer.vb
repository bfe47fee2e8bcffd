<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Page
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_Page))
        Me.Panel_bg = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pt_tip = New System.Windows.Forms.Panel()
        Me.lbl_tips = New System.Windows.Forms.Label()
        Me.lbl_tip = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.link_security = New System.Windows.Forms.Panel()
        Me.link_optimize = New System.Windows.Forms.Panel()
        Me.link_customize = New System.Windows.Forms.Panel()
        Me.timer_open_tip = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_open_tip_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_close_tip = New System.Windows.Forms.Timer(Me.components)
        Me.timer_close_tip_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_total_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_bg.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pt_tip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_bg
        '
        Me.Panel_bg.BackColor = System.Drawing.Color.Transparent
        Me.Panel_bg.Controls.Add(Me.Panel5)
        Me.Panel_bg.Controls.Add(Me.Panel1)
        Me.Panel_bg.Controls.Add(Me.pt_tip)
        Me.Panel_bg.Controls.Add(Me.Panel2)
        Me.Panel_bg.Controls.Add(Me.link_security)
        Me.Panel_bg.Controls.Add(Me.link_optimize)
        Me.Panel_bg.Controls.Add(Me.link_customize)
        Me.Panel_bg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_bg.Location = New System.Drawing.Point(0, 0)
        Me.Panel_bg.Name = "Panel_bg"
        Me.Panel_bg.Size = New System.Drawing.Size(800, 310)
        Me.Panel_bg.TabIndex = 16
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Location = New System.Drawing.Point(731, 13)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(219, 100)
        Me.Panel5.TabIndex = 20
        Me.Panel5.Visible = False
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(20, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(173, 46)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Optimize and Speedup your PC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(17, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(185, 21)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Customization Tools"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1.Location = New System.Drawing.Point(661, 136)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(98, 98)
        Me.Panel1.TabIndex = 25
        '
        'pt_tip
        '
        Me.pt_tip.BackColor = System.Drawing.Color.Transparent
        Me.pt_tip.BackgroundImage = CType(resources.GetObject("pt_tip.BackgroundImage"), System.Drawing.Image)
        Me.pt_tip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pt_tip.Controls.Add(Me.lbl_tips)
        Me.pt_tip.Controls.Add(Me.lbl_tip)
        Me.pt_tip.Location = New System.Drawing.Point(-21, 28)
        Me.pt_tip.Name = "pt_tip"
        Me.pt_tip.Size = New System.Drawing.Size(219, 0)
        Me.pt_tip.TabIndex = 19
        '
        'lbl_tips
        '
        Me.lbl_tips.ForeColor = System.Drawing.Color.White
        Me.lbl_tips.Location = New System.Drawing.Point(20, 34)
        Me.lbl_tips.Name = "lbl_tips"
        Me.lbl_tips.Size = New System.Drawing.Size(173, 46)
        Me.lbl_tips.TabIndex = 1
        Me.lbl_tips.Text = "Optimize and Speedup your PC"
        Me.lbl_tips.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_tip
        '
        Me.lbl_tip.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_tip.ForeColor = System.Drawing.Color.White
        Me.lbl_tip.Location = New System.Drawing.Point(17, 14)
        Me.lbl_tip.Name = "lbl_tip"
        Me.lbl_tip.Size = New System.Drawing.Size(185, 21)
        Me.lbl_tip.TabIndex = 0
        Me.lbl_tip.Text = "Customization Tools"
        Me.lbl_tip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel2.Location = New System.Drawing.Point(507, 141)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 98)
        Me.Panel2.TabIndex = 24
        '
        'link_security
        '
        Me.link_security.BackColor = System.Drawing.Color.Transparent
        Me.link_security.BackgroundImage = CType(resources.GetObject("link_security.BackgroundImage"), System.Drawing.Image)
        Me.link_security.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.link_security.Cursor = System.Windows.Forms.Cursors.Hand
        Me.link_security.Location = New System.Drawing.Point(351, 136)
        Me.link_security.Name = "link_security"
        Me.link_security.Size = New System.Drawing.Size(98, 98)
        Me.link_security.TabIndex = 23
        '
        'link_optimize
        '
        Me.link_optimize.BackColor = System.Drawing.Color.Transparent
        Me.link_optimize.BackgroundImage = CType(resources.GetObject("link_optimize.BackgroundImage"), System.Drawing.Image)
        Me.link_optimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.link_optimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.link_optimize.Location = New System.Drawing.Point(41, 136)
        Me.link_optimize.Name = "link_optimize"
        Me.link_optimize.Size = New System.Drawing.Size(98, 98)
        Me.link_optimize.TabIndex = 10
        '
        'link_customize
        '
        Me.link_customize.BackColor = System.Drawing.Color.Transparent
        Me.link_customize.BackgroundImage = CType(resources.GetObject("link_customize.BackgroundImage"), System.Drawing.Image)
        Me.link_customize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.link_customize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.link_customize.Location = New System.Drawing.Point(196, 136)
        Me.link_customize.Name = "link_customize"
        Me.link_customize.Size = New System.Drawing.Size(98, 98)
        Me.link_customize.TabIndex = 20
        '
        'timer_open_tip
        '
        Me.timer_open_tip.Interval = 20
        '
        'Timer_open_tip_ctrl
        '
        Me.Timer_open_tip_ctrl.Interval = 20
        '
        'Timer_close_tip
        '
        Me.Timer_close_tip.Interval = 20
        '
        'timer_close_tip_ctrl
        '
        Me.timer_close_tip_ctrl.Interval = 20
        '
        'Timer_total_ctrl
        '
        Me.Timer_total_ctrl.Enabled = True
        Me.Timer_total_ctrl.Interval = 10
        '
        'Main_Page
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel_bg)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "Main_Page"
        Me.Size = New System.Drawing.Size(800, 310)
        Me.Panel_bg.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.pt_tip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_bg As System.Windows.Forms.Panel
    Friend WithEvents pt_tip As System.Windows.Forms.Panel
    Friend WithEvents lbl_tip As System.Windows.Forms.Label
    Friend WithEvents link_security As System.Windows.Forms.Panel
    Friend WithEvents link_optimize As System.Windows.Forms.Panel
    Friend WithEvents link_customize As System.Windows.Forms.Panel
    Friend WithEvents timer_open_tip As System.Windows.Forms.Timer
    Friend WithEvents Timer_open_tip_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Timer_close_tip As System.Windows.Forms.Timer
    Friend WithEvents timer_close_tip_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Timer_total_ctrl As System.Windows.Forms.Timer
    Friend WithEvents lbl_tips As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
