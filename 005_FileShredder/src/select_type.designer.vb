<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class select_type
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(select_type))
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtfilter = New System.Windows.Forms.TextBox
        Me.lbl_info = New System.Windows.Forms.Label
        Me.but_cancel_filter = New System.Windows.Forms.Button
        Me.but_start_filter = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(14, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 32)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "File Filter"
        '
        'txtfilter
        '
        Me.txtfilter.Location = New System.Drawing.Point(114, 86)
        Me.txtfilter.Name = "txtfilter"
        Me.txtfilter.Size = New System.Drawing.Size(263, 23)
        Me.txtfilter.TabIndex = 0
        '
        'lbl_info
        '
        Me.lbl_info.BackColor = System.Drawing.Color.Transparent
        Me.lbl_info.Location = New System.Drawing.Point(17, 17)
        Me.lbl_info.Name = "lbl_info"
        Me.lbl_info.Size = New System.Drawing.Size(400, 61)
        Me.lbl_info.TabIndex = 38
        Me.lbl_info.Text = "Here you can filter the files you want to delete! Enter the file extension for fi" & _
            "lter!"
        '
        'but_cancel_filter
        '
        Me.but_cancel_filter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.but_cancel_filter.Location = New System.Drawing.Point(300, 319)
        Me.but_cancel_filter.Name = "but_cancel_filter"
        Me.but_cancel_filter.Size = New System.Drawing.Size(95, 30)
        Me.but_cancel_filter.TabIndex = 2
        Me.but_cancel_filter.Text = "&Cancel Filter"
        Me.but_cancel_filter.UseVisualStyleBackColor = True
        '
        'but_start_filter
        '
        Me.but_start_filter.Location = New System.Drawing.Point(199, 319)
        Me.but_start_filter.Name = "but_start_filter"
        Me.but_start_filter.Size = New System.Drawing.Size(95, 30)
        Me.but_start_filter.TabIndex = 1
        Me.but_start_filter.Text = "&Start Filter"
        Me.but_start_filter.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lbl_info)
        Me.GroupBox1.Controls.Add(Me.but_start_filter)
        Me.GroupBox1.Controls.Add(Me.txtfilter)
        Me.GroupBox1.Controls.Add(Me.but_cancel_filter)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(434, 376)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(97, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(232, 15)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Finds and delete with the above extensions"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(68, 221)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(225, 15)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Finds and delete with the extension of .txt"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(30, 250)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "*.txt,*.rtf"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans", 8.5!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(29, 221)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "*.txt"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 15)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "For Example"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(17, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(385, 41)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "If you want to use more than one filter, separate them using commas. You can alse" & _
            " use wildcards."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 15)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Filter Extension"
        '
        'select_type
        '
        Me.AcceptButton = Me.but_start_filter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.but_cancel_filter
        Me.ClientSize = New System.Drawing.Size(474, 461)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "select_type"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Use Filter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtfilter As System.Windows.Forms.TextBox
    Friend WithEvents lbl_info As System.Windows.Forms.Label
    Friend WithEvents but_cancel_filter As System.Windows.Forms.Button
    Friend WithEvents but_start_filter As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
