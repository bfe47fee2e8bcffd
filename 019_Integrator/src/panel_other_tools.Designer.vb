<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panel_other_tools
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panel_other_tools))
        Me.Timer_close_tip = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_tip = New System.Windows.Forms.Label()
        Me.lbl_tip2 = New System.Windows.Forms.Label()
        Me.Timer_total_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.free_ram = New System.Windows.Forms.ToolStripButton()
        Me.timer_close_tip_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_open_tip_ctrl = New System.Windows.Forms.Timer(Me.components)
        Me.ot2 = New System.Windows.Forms.PictureBox()
        Me.OT1 = New System.Windows.Forms.PictureBox()
        Me.Panel_first = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pt_tip = New System.Windows.Forms.Panel()
        Me.timer_open_tip = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.ot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_first.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pt_tip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer_close_tip
        '
        Me.Timer_close_tip.Interval = 20
        '
        'lbl_tip
        '
        Me.lbl_tip.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lbl_tip.ForeColor = System.Drawing.Color.Lime
        Me.lbl_tip.Location = New System.Drawing.Point(10, 7)
        Me.lbl_tip.Name = "lbl_tip"
        Me.lbl_tip.Size = New System.Drawing.Size(153, 23)
        Me.lbl_tip.TabIndex = 0
        Me.lbl_tip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_tip2
        '
        Me.lbl_tip2.ForeColor = System.Drawing.Color.White
        Me.lbl_tip2.Location = New System.Drawing.Point(15, 35)
        Me.lbl_tip2.Name = "lbl_tip2"
        Me.lbl_tip2.Size = New System.Drawing.Size(143, 41)
        Me.lbl_tip2.TabIndex = 24
        '
        'Timer_total_ctrl
        '
        Me.Timer_total_ctrl.Enabled = True
        Me.Timer_total_ctrl.Interval = 10
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(-10, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(241, 2)
        Me.Label9.TabIndex = 70
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(3)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.free_ram})
        Me.ToolStrip1.Location = New System.Drawing.Point(7, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(220, 31)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 69
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'free_ram
        '
        Me.free_ram.BackColor = System.Drawing.Color.Transparent
        Me.free_ram.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.free_ram.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.free_ram.ForeColor = System.Drawing.Color.White
        Me.free_ram.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.free_ram.Name = "free_ram"
        Me.free_ram.Size = New System.Drawing.Size(54, 28)
        Me.free_ram.Text = "Go Back"
        Me.free_ram.ToolTipText = "Free up your RAM Memory"
        '
        'timer_close_tip_ctrl
        '
        Me.timer_close_tip_ctrl.Interval = 20
        '
        'Timer_open_tip_ctrl
        '
        Me.Timer_open_tip_ctrl.Interval = 20
        '
        'ot2
        '
        Me.ot2.BackgroundImage = CType(resources.GetObject("ot2.BackgroundImage"), System.Drawing.Image)
        Me.ot2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ot2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ot2.Location = New System.Drawing.Point(610, 163)
        Me.ot2.Name = "ot2"
        Me.ot2.Size = New System.Drawing.Size(81, 82)
        Me.ot2.TabIndex = 1
        Me.ot2.TabStop = False
        '
        'OT1
        '
        Me.OT1.BackgroundImage = CType(resources.GetObject("OT1.BackgroundImage"), System.Drawing.Image)
        Me.OT1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OT1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OT1.Location = New System.Drawing.Point(110, 163)
        Me.OT1.Name = "OT1"
        Me.OT1.Size = New System.Drawing.Size(81, 82)
        Me.OT1.TabIndex = 0
        Me.OT1.TabStop = False
        '
        'Panel_first
        '
        Me.Panel_first.BackColor = System.Drawing.Color.Transparent
        Me.Panel_first.Controls.Add(Me.PictureBox1)
        Me.Panel_first.Controls.Add(Me.Label9)
        Me.Panel_first.Controls.Add(Me.ToolStrip1)
        Me.Panel_first.Controls.Add(Me.pt_tip)
        Me.Panel_first.Controls.Add(Me.ot2)
        Me.Panel_first.Controls.Add(Me.OT1)
        Me.Panel_first.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel_first.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_first.Location = New System.Drawing.Point(0, 0)
        Me.Panel_first.Name = "Panel_first"
        Me.Panel_first.Size = New System.Drawing.Size(800, 310)
        Me.Panel_first.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(360, 163)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(81, 82)
        Me.PictureBox1.TabIndex = 71
        Me.PictureBox1.TabStop = False
        '
        'pt_tip
        '
        Me.pt_tip.BackColor = System.Drawing.Color.Transparent
        Me.pt_tip.BackgroundImage = Global.Integrator.My.Resources.Resources.tips
        Me.pt_tip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pt_tip.Controls.Add(Me.lbl_tip)
        Me.pt_tip.Controls.Add(Me.lbl_tip2)
        Me.pt_tip.Location = New System.Drawing.Point(53, 65)
        Me.pt_tip.Name = "pt_tip"
        Me.pt_tip.Size = New System.Drawing.Size(172, 0)
        Me.pt_tip.TabIndex = 20
        '
        'timer_open_tip
        '
        Me.timer_open_tip.Interval = 20
        '
        'panel_other_tools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel_first)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "panel_other_tools"
        Me.Size = New System.Drawing.Size(800, 310)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.ot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_first.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pt_tip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer_close_tip As System.Windows.Forms.Timer
    Friend WithEvents lbl_tip As System.Windows.Forms.Label
    Friend WithEvents lbl_tip2 As System.Windows.Forms.Label
    Friend WithEvents Timer_total_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents free_ram As System.Windows.Forms.ToolStripButton
    Friend WithEvents timer_close_tip_ctrl As System.Windows.Forms.Timer
    Friend WithEvents Timer_open_tip_ctrl As System.Windows.Forms.Timer
    Friend WithEvents ot2 As System.Windows.Forms.PictureBox
    Friend WithEvents OT1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_first As System.Windows.Forms.Panel
    Friend WithEvents pt_tip As System.Windows.Forms.Panel
    Friend WithEvents timer_open_tip As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
