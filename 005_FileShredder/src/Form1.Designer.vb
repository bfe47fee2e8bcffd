<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label7 = New System.Windows.Forms.Label
        Me.link_files = New System.Windows.Forms.LinkLabel
        Me.link_folder = New System.Windows.Forms.LinkLabel
        Me.link_filter = New System.Windows.Forms.LinkLabel
        Me.panels = New System.Windows.Forms.Panel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ts_label = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "File Shredder"
        Me.link_files.AutoSize = True
        Me.link_files.BackColor = System.Drawing.Color.Transparent
        Me.link_files.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_files.LinkColor = System.Drawing.Color.Fuchsia
        Me.link_files.Location = New System.Drawing.Point(30, 97)
        Me.link_files.Name = "link_files"
        Me.link_files.TabIndex = 1
        Me.link_files.TabStop = True
        Me.link_files.Text = "Files"
        Me.link_folder.AutoSize = True
        Me.link_folder.BackColor = System.Drawing.Color.Transparent
        Me.link_folder.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_folder.LinkColor = System.Drawing.Color.Black
        Me.link_folder.Location = New System.Drawing.Point(30, 140)
        Me.link_folder.Name = "link_folder"
        Me.link_folder.TabIndex = 2
        Me.link_folder.TabStop = True
        Me.link_folder.Text = "Folder"
        Me.link_filter.AutoSize = True
        Me.link_filter.BackColor = System.Drawing.Color.Transparent
        Me.link_filter.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_filter.LinkColor = System.Drawing.Color.Black
        Me.link_filter.Location = New System.Drawing.Point(30, 183)
        Me.link_filter.Name = "link_filter"
        Me.link_filter.TabIndex = 3
        Me.link_filter.TabStop = True
        Me.link_filter.Text = "Use Filter"
        Me.panels.BackColor = System.Drawing.Color.Transparent
        Me.panels.Location = New System.Drawing.Point(140, 71)
        Me.panels.Name = "panels"
        Me.panels.Size = New System.Drawing.Size(614, 424)
        Me.panels.TabIndex = 4
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts_label})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 5
        Me.ts_label.Name = "ts_label"
        Me.ts_label.Text = "Idle!"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 522)
        Me.Controls.Add(Me.panels)
        Me.Controls.Add(Me.link_filter)
        Me.Controls.Add(Me.link_folder)
        Me.Controls.Add(Me.link_files)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - File Shredder"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents link_files As System.Windows.Forms.LinkLabel
    Friend WithEvents link_folder As System.Windows.Forms.LinkLabel
    Friend WithEvents link_filter As System.Windows.Forms.LinkLabel
    Friend WithEvents panels As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ts_label As System.Windows.Forms.ToolStripStatusLabel
End Class
