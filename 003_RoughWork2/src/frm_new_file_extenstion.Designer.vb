<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_new_file_extenstion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_new_file_extenstion))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_description = New System.Windows.Forms.TextBox()
        Me.txt_extension = New System.Windows.Forms.TextBox()
        Me.Button_add = New System.Windows.Forms.Button()
        Me.Button_cancel = New System.Windows.Forms.Button()
        Me.lbl_exist = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(12, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(210, 34)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "New Extension"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 15)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Extension (eg : .temp)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(67, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Description"
        '
        'txt_description
        '
        Me.txt_description.Location = New System.Drawing.Point(148, 155)
        Me.txt_description.MaxLength = 100
        Me.txt_description.Name = "txt_description"
        Me.txt_description.Size = New System.Drawing.Size(277, 23)
        Me.txt_description.TabIndex = 1
        '
        'txt_extension
        '
        Me.txt_extension.Location = New System.Drawing.Point(148, 96)
        Me.txt_extension.MaxLength = 30
        Me.txt_extension.Name = "txt_extension"
        Me.txt_extension.Size = New System.Drawing.Size(277, 23)
        Me.txt_extension.TabIndex = 0
        '
        'Button_add
        '
        Me.Button_add.Enabled = False
        Me.Button_add.Location = New System.Drawing.Point(242, 193)
        Me.Button_add.Name = "Button_add"
        Me.Button_add.Size = New System.Drawing.Size(88, 27)
        Me.Button_add.TabIndex = 2
        Me.Button_add.Text = "&Add"
        Me.Button_add.UseVisualStyleBackColor = True
        '
        'Button_cancel
        '
        Me.Button_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_cancel.Location = New System.Drawing.Point(337, 193)
        Me.Button_cancel.Name = "Button_cancel"
        Me.Button_cancel.Size = New System.Drawing.Size(88, 27)
        Me.Button_cancel.TabIndex = 3
        Me.Button_cancel.Text = "&Cancel"
        Me.Button_cancel.UseVisualStyleBackColor = True
        '
        'lbl_exist
        '
        Me.lbl_exist.AutoSize = True
        Me.lbl_exist.BackColor = System.Drawing.Color.Transparent
        Me.lbl_exist.ForeColor = System.Drawing.Color.Blue
        Me.lbl_exist.Location = New System.Drawing.Point(145, 122)
        Me.lbl_exist.Name = "lbl_exist"
        Me.lbl_exist.Size = New System.Drawing.Size(130, 15)
        Me.lbl_exist.TabIndex = 65
        Me.lbl_exist.Text = "The extension not exist!"
        Me.lbl_exist.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frm_new_file_extenstion
        '
        Me.AcceptButton = Me.Button_add
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Button_cancel
        Me.ClientSize = New System.Drawing.Size(438, 234)
        Me.Controls.Add(Me.lbl_exist)
        Me.Controls.Add(Me.Button_cancel)
        Me.Controls.Add(Me.Button_add)
        Me.Controls.Add(Me.txt_extension)
        Me.Controls.Add(Me.txt_description)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_new_file_extenstion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Dust File Cleaner[Add New Extension]"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_description As System.Windows.Forms.TextBox
    Friend WithEvents txt_extension As System.Windows.Forms.TextBox
    Friend WithEvents Button_add As System.Windows.Forms.Button
    Friend WithEvents Button_cancel As System.Windows.Forms.Button
    Friend WithEvents lbl_exist As System.Windows.Forms.Label
End Class
