<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_set_new_pw
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_new_pw = New System.Windows.Forms.TextBox()
        Me.txt_confirm_pw = New System.Windows.Forms.TextBox()
        Me.Button_set = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "New Password"
        Me.txt_new_pw.Location = New System.Drawing.Point(140, 17)
        Me.txt_new_pw.Name = "txt_new_pw"
        Me.txt_new_pw.Size = New System.Drawing.Size(160, 23)
        Me.txt_new_pw.UseSystemPasswordChar = True
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Confirm Password"
        Me.txt_confirm_pw.Location = New System.Drawing.Point(140, 52)
        Me.txt_confirm_pw.Name = "txt_confirm_pw"
        Me.txt_confirm_pw.Size = New System.Drawing.Size(160, 23)
        Me.txt_confirm_pw.UseSystemPasswordChar = True
        Me.Button_set.Location = New System.Drawing.Point(200, 90)
        Me.Button_set.Name = "Button_set"
        Me.Button_set.Size = New System.Drawing.Size(100, 29)
        Me.Button_set.Text = "&Set"
        Me.AcceptButton = Me.Button_set
        Me.ClientSize = New System.Drawing.Size(320, 135)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_new_pw)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_confirm_pw)
        Me.Controls.Add(Me.Button_set)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frm_set_new_pw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Security - Set New Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_new_pw As System.Windows.Forms.TextBox
    Friend WithEvents txt_confirm_pw As System.Windows.Forms.TextBox
    Friend WithEvents Button_set As System.Windows.Forms.Button
End Class
