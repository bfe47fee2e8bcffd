<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fav_addnew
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.fav_name = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.fav_file = New System.Windows.Forms.TextBox
        Me.but_add = New System.Windows.Forms.Button
        Me.but_cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Name :"
        '
        'fav_name
        '
        Me.fav_name.Location = New System.Drawing.Point(70, 15)
        Me.fav_name.Name = "fav_name"
        Me.fav_name.Size = New System.Drawing.Size(330, 23)
        Me.fav_name.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "File :"
        '
        'fav_file
        '
        Me.fav_file.Location = New System.Drawing.Point(70, 49)
        Me.fav_file.Name = "fav_file"
        Me.fav_file.Size = New System.Drawing.Size(330, 23)
        Me.fav_file.TabIndex = 1
        '
        'but_add
        '
        Me.but_add.Location = New System.Drawing.Point(244, 88)
        Me.but_add.Name = "but_add"
        Me.but_add.Size = New System.Drawing.Size(75, 26)
        Me.but_add.TabIndex = 2
        Me.but_add.Text = "&Add"
        '
        'but_cancel
        '
        Me.but_cancel.Location = New System.Drawing.Point(325, 88)
        Me.but_cancel.Name = "but_cancel"
        Me.but_cancel.Size = New System.Drawing.Size(75, 26)
        Me.but_cancel.TabIndex = 3
        Me.but_cancel.Text = "&Cancel"
        '
        'fav_addnew
        '
        Me.AcceptButton = Me.but_add
        Me.CancelButton = Me.but_cancel
        Me.ClientSize = New System.Drawing.Size(414, 126)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fav_name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.fav_file)
        Me.Controls.Add(Me.but_add)
        Me.Controls.Add(Me.but_cancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fav_addnew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fav_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fav_file As System.Windows.Forms.TextBox
    Friend WithEvents but_add As System.Windows.Forms.Button
    Friend WithEvents but_cancel As System.Windows.Forms.Button
End Class
