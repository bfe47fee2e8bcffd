<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addnew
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fav_name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.fav_file = New System.Windows.Forms.TextBox()
        Me.fav_file_browse = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.combo_reg_path = New System.Windows.Forms.ComboBox()
        Me.but_save = New System.Windows.Forms.Button()
        Me.but_cancel = New System.Windows.Forms.Button()
        Me.open_file = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Name :"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'fav_name
        '
        Me.fav_name.Location = New System.Drawing.Point(100, 12)
        Me.fav_name.Size = New System.Drawing.Size(300, 23)
        Me.fav_name.Name = "fav_name"
        Me.fav_name.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Text = "Command :"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'fav_file
        '
        Me.fav_file.Location = New System.Drawing.Point(100, 44)
        Me.fav_file.Size = New System.Drawing.Size(300, 23)
        Me.fav_file.Name = "fav_file"
        Me.fav_file.TabIndex = 3
        '
        'fav_file_browse
        '
        Me.fav_file_browse.Location = New System.Drawing.Point(406, 43)
        Me.fav_file_browse.Size = New System.Drawing.Size(75, 25)
        Me.fav_file_browse.Text = "Browse..."
        Me.fav_file_browse.UseVisualStyleBackColor = True
        Me.fav_file_browse.Name = "fav_file_browse"
        Me.fav_file_browse.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 79)
        Me.Label3.Text = "Location :"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        '
        'combo_reg_path
        '
        Me.combo_reg_path.Items.AddRange(New Object() {"All Users\Run", "All Users\RunOnce", "Current User\Run", "Current User\RunOnce"})
        Me.combo_reg_path.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_reg_path.Location = New System.Drawing.Point(100, 76)
        Me.combo_reg_path.Size = New System.Drawing.Size(180, 23)
        Me.combo_reg_path.Name = "combo_reg_path"
        Me.combo_reg_path.TabIndex = 6
        '
        'but_save
        '
        Me.but_save.Location = New System.Drawing.Point(325, 117)
        Me.but_save.Size = New System.Drawing.Size(75, 25)
        Me.but_save.Text = "&Save"
        Me.but_save.UseVisualStyleBackColor = True
        Me.but_save.Name = "but_save"
        Me.but_save.TabIndex = 7
        '
        'but_cancel
        '
        Me.but_cancel.Location = New System.Drawing.Point(406, 117)
        Me.but_cancel.Size = New System.Drawing.Size(75, 25)
        Me.but_cancel.Text = "C&ancel"
        Me.but_cancel.UseVisualStyleBackColor = True
        Me.but_cancel.Name = "but_cancel"
        Me.but_cancel.TabIndex = 8
        '
        'open_file
        '
        Me.open_file.Filter = "Programs|*.exe|All files|*.*"
        '
        'addnew
        '
        Me.AcceptButton = Me.but_save
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.but_cancel
        Me.ClientSize = New System.Drawing.Size(493, 150)
        Me.Controls.Add(Me.but_cancel)
        Me.Controls.Add(Me.but_save)
        Me.Controls.Add(Me.combo_reg_path)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.fav_file_browse)
        Me.Controls.Add(Me.fav_file)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.fav_name)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "addnew"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Startup Planner - Add New Startup Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fav_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fav_file As System.Windows.Forms.TextBox
    Friend WithEvents fav_file_browse As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents combo_reg_path As System.Windows.Forms.ComboBox
    Friend WithEvents but_save As System.Windows.Forms.Button
    Friend WithEvents but_cancel As System.Windows.Forms.Button
    Friend WithEvents open_file As System.Windows.Forms.OpenFileDialog
End Class
