<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IE_Typed_URLs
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk_select_all = New System.Windows.Forms.CheckBox
        Me.Button_launch = New System.Windows.Forms.Button
        Me.lst_typed_urls = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Button_clean = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_select_all)
        Me.GroupBox1.Controls.Add(Me.Button_launch)
        Me.GroupBox1.Controls.Add(Me.lst_typed_urls)
        Me.GroupBox1.Controls.Add(Me.Button_clean)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(660, 455)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chk_select_all
        '
        Me.chk_select_all.AutoSize = True
        Me.chk_select_all.Location = New System.Drawing.Point(12, 421)
        Me.chk_select_all.Name = "chk_select_all"
        Me.chk_select_all.Size = New System.Drawing.Size(74, 19)
        Me.chk_select_all.TabIndex = 6
        Me.chk_select_all.Text = "Select All"
        Me.chk_select_all.UseVisualStyleBackColor = True
        '
        'Button_launch
        '
        Me.Button_launch.Location = New System.Drawing.Point(450, 410)
        Me.Button_launch.Name = "Button_launch"
        Me.Button_launch.Size = New System.Drawing.Size(93, 30)
        Me.Button_launch.TabIndex = 5
        Me.Button_launch.Text = "Launch"
        Me.Button_launch.UseVisualStyleBackColor = True
        '
        'lst_typed_urls
        '
        Me.lst_typed_urls.CheckBoxes = True
        Me.lst_typed_urls.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lst_typed_urls.ForeColor = System.Drawing.Color.Black
        Me.lst_typed_urls.FullRowSelect = True
        Me.lst_typed_urls.Location = New System.Drawing.Point(4, 15)
        Me.lst_typed_urls.MultiSelect = False
        Me.lst_typed_urls.Name = "lst_typed_urls"
        Me.lst_typed_urls.Size = New System.Drawing.Size(653, 382)
        Me.lst_typed_urls.TabIndex = 4
        Me.lst_typed_urls.UseCompatibleStateImageBehavior = False
        Me.lst_typed_urls.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "URL ID"
        Me.ColumnHeader1.Width = 116
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Path"
        Me.ColumnHeader2.Width = 527
        '
        'Button_clean
        '
        Me.Button_clean.Location = New System.Drawing.Point(551, 410)
        Me.Button_clean.Name = "Button_clean"
        Me.Button_clean.Size = New System.Drawing.Size(93, 30)
        Me.Button_clean.TabIndex = 7
        Me.Button_clean.Text = "Clean"
        Me.Button_clean.UseVisualStyleBackColor = True
        '
        'IE_Typed_URLs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "IE_Typed_URLs"
        Me.Size = New System.Drawing.Size(660, 455)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_select_all As System.Windows.Forms.CheckBox
    Friend WithEvents Button_launch As System.Windows.Forms.Button
    Friend WithEvents lst_typed_urls As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_clean As System.Windows.Forms.Button

End Class
