<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm_inspector
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pb_ram = New System.Windows.Forms.PictureBox
        Me.lbl_ram = New System.Windows.Forms.Label
        Me.pb_pagefile = New System.Windows.Forms.PictureBox
        Me.lbl_pagefile = New System.Windows.Forms.Label
        Me.timer_inspect = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pb_ram, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_pagefile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb_ram
        '
        Me.pb_ram.Location = New System.Drawing.Point(12, 12)
        Me.pb_ram.Name = "pb_ram"
        Me.pb_ram.Size = New System.Drawing.Size(48, 48)
        Me.pb_ram.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lbl_ram
        '
        Me.lbl_ram.AutoSize = True
        Me.lbl_ram.Location = New System.Drawing.Point(70, 28)
        Me.lbl_ram.Name = "lbl_ram"
        '
        'pb_pagefile
        '
        Me.pb_pagefile.Location = New System.Drawing.Point(12, 72)
        Me.pb_pagefile.Name = "pb_pagefile"
        Me.pb_pagefile.Size = New System.Drawing.Size(48, 48)
        Me.pb_pagefile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lbl_pagefile
        '
        Me.lbl_pagefile.AutoSize = True
        Me.lbl_pagefile.Location = New System.Drawing.Point(70, 88)
        Me.lbl_pagefile.Name = "lbl_pagefile"
        '
        'timer_inspect
        '
        Me.timer_inspect.Enabled = True
        Me.timer_inspect.Interval = 1000
        '
        'MainForm_inspector
        '
        Me.ClientSize = New System.Drawing.Size(330, 134)
        Me.Controls.Add(Me.pb_ram)
        Me.Controls.Add(Me.lbl_ram)
        Me.Controls.Add(Me.pb_pagefile)
        Me.Controls.Add(Me.lbl_pagefile)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.RAM_Inspector
        Me.MaximizeBox = False
        Me.Name = "MainForm_inspector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Memory Progress"
        CType(Me.pb_ram, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_pagefile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pb_ram As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_ram As System.Windows.Forms.Label
    Friend WithEvents pb_pagefile As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_pagefile As System.Windows.Forms.Label
    Friend WithEvents timer_inspect As System.Windows.Forms.Timer
End Class
