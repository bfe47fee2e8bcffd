<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panel_change_pw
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_set = New System.Windows.Forms.Button()
        Me.txt_new_pw = New System.Windows.Forms.TextBox()
        Me.txt_confirm_pw = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_old_pw = New System.Windows.Forms.TextBox()
        Me.txt_original_pw = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_original_pw)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_old_pw)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button_set)
        Me.GroupBox1.Controls.Add(Me.txt_new_pw)
        Me.GroupBox1.Controls.Add(Me.txt_confirm_pw)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(579, 415)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(92, 261)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 15)
        Me.Label2.TabIndex = 91
        Me.Label2.Text = "Confirm Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(90, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 15)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "New Password"
        '
        'Button_set
        '
        Me.Button_set.Location = New System.Drawing.Point(438, 361)
        Me.Button_set.Name = "Button_set"
        Me.Button_set.Size = New System.Drawing.Size(120, 29)
        Me.Button_set.TabIndex = 88
        Me.Button_set.Text = "&Continue"
        Me.Button_set.UseVisualStyleBackColor = True
        '
        'txt_new_pw
        '
        Me.txt_new_pw.Location = New System.Drawing.Point(206, 196)
        Me.txt_new_pw.Name = "txt_new_pw"
        Me.txt_new_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_new_pw.Size = New System.Drawing.Size(252, 23)
        Me.txt_new_pw.TabIndex = 86
        '
        'txt_confirm_pw
        '
        Me.txt_confirm_pw.Location = New System.Drawing.Point(206, 253)
        Me.txt_confirm_pw.Name = "txt_confirm_pw"
        Me.txt_confirm_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_confirm_pw.Size = New System.Drawing.Size(252, 23)
        Me.txt_confirm_pw.TabIndex = 87
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(90, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 15)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Old Password"
        '
        'txt_old_pw
        '
        Me.txt_old_pw.Location = New System.Drawing.Point(206, 136)
        Me.txt_old_pw.Name = "txt_old_pw"
        Me.txt_old_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_old_pw.Size = New System.Drawing.Size(252, 23)
        Me.txt_old_pw.TabIndex = 92
        '
        'txt_original_pw
        '
        Me.txt_original_pw.Location = New System.Drawing.Point(235, 56)
        Me.txt_original_pw.Name = "txt_original_pw"
        Me.txt_original_pw.Size = New System.Drawing.Size(252, 23)
        Me.txt_original_pw.TabIndex = 94
        Me.txt_original_pw.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(19, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(426, 17)
        Me.Label4.TabIndex = 95
        Me.Label4.Text = "Due to some Security reasons please don't use any spaces in this fields."
        '
        'panel_change_pw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "panel_change_pw"
        Me.Size = New System.Drawing.Size(579, 415)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_original_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_old_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_set As System.Windows.Forms.Button
    Friend WithEvents txt_new_pw As System.Windows.Forms.TextBox
    Friend WithEvents txt_confirm_pw As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
