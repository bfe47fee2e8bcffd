<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pw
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
        Me.txt_original = New System.Windows.Forms.TextBox()
        Me.txt_pw = New System.Windows.Forms.TextBox()
        Me.txt_validate = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txt_original
        '
        Me.txt_original.BackColor = System.Drawing.SystemColors.Window
        Me.txt_original.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_original.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txt_original.Location = New System.Drawing.Point(237, 351)
        Me.txt_original.Name = "txt_original"
        Me.txt_original.Size = New System.Drawing.Size(30, 39)
        Me.txt_original.TabIndex = 15
        Me.txt_original.Visible = False
        '
        'txt_pw
        '
        Me.txt_pw.BackColor = System.Drawing.SystemColors.Window
        Me.txt_pw.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pw.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txt_pw.Location = New System.Drawing.Point(197, 347)
        Me.txt_pw.Name = "txt_pw"
        Me.txt_pw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_pw.Size = New System.Drawing.Size(254, 39)
        Me.txt_pw.TabIndex = 14
        '
        'txt_validate
        '
        Me.txt_validate.BackColor = System.Drawing.SystemColors.Window
        Me.txt_validate.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_validate.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txt_validate.Location = New System.Drawing.Point(328, 334)
        Me.txt_validate.Margin = New System.Windows.Forms.Padding(8)
        Me.txt_validate.Name = "txt_validate"
        Me.txt_validate.Size = New System.Drawing.Size(2, 39)
        Me.txt_validate.TabIndex = 16
        '
        'frm_pw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImage = My.Resources.Resources.loginshadow8
        Me.ClientSize = New System.Drawing.Size(675, 497)
        Me.Controls.Add(Me.txt_validate)
        Me.Controls.Add(Me.txt_original)
        Me.Controls.Add(Me.txt_pw)
        Me.Name = "frm_pw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert! password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_original As System.Windows.Forms.TextBox
    Friend WithEvents txt_pw As System.Windows.Forms.TextBox
    Friend WithEvents txt_validate As System.Windows.Forms.TextBox
End Class
