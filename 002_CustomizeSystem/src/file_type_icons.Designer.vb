<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class file_type_icons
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
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button_restore_all = New System.Windows.Forms.Button()
        Me.Button_restore_selected = New System.Windows.Forms.Button()
        Me.Button_change_icon = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListBoxFileType = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button_refresh = New System.Windows.Forms.Button()
        Me.open_icon_dialog = New System.Windows.Forms.OpenFileDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button_restore_all)
        Me.GroupBox1.Controls.Add(Me.Button_restore_selected)
        Me.GroupBox1.Controls.Add(Me.Button_change_icon)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.ListBoxFileType)
        Me.GroupBox1.Controls.Add(Me.Button_refresh)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Button_restore_all
        '
        Me.Button_restore_all.Location = New System.Drawing.Point(512, 407)
        Me.Button_restore_all.Name = "Button_restore_all"
        Me.Button_restore_all.Size = New System.Drawing.Size(113, 30)
        Me.Button_restore_all.TabIndex = 11
        Me.Button_restore_all.Text = "Restore All"
        Me.Button_restore_all.UseVisualStyleBackColor = True
        '
        'Button_restore_selected
        '
        Me.Button_restore_selected.Enabled = False
        Me.Button_restore_selected.Location = New System.Drawing.Point(393, 407)
        Me.Button_restore_selected.Name = "Button_restore_selected"
        Me.Button_restore_selected.Size = New System.Drawing.Size(113, 30)
        Me.Button_restore_selected.TabIndex = 10
        Me.Button_restore_selected.Text = "Restore Selected"
        Me.Button_restore_selected.UseVisualStyleBackColor = True
        '
        'Button_change_icon
        '
        Me.Button_change_icon.Enabled = False
        Me.Button_change_icon.Location = New System.Drawing.Point(274, 407)
        Me.Button_change_icon.Name = "Button_change_icon"
        Me.Button_change_icon.Size = New System.Drawing.Size(113, 30)
        Me.Button_change_icon.TabIndex = 9
        Me.Button_change_icon.Text = "Change Icon"
        Me.Button_change_icon.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(9, 387)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'ListBoxFileType
        '
        Me.ListBoxFileType.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListBoxFileType.FullRowSelect = True
        Me.ListBoxFileType.Location = New System.Drawing.Point(6, 13)
        Me.ListBoxFileType.MultiSelect = False
        Me.ListBoxFileType.Name = "ListBoxFileType"
        Me.ListBoxFileType.Size = New System.Drawing.Size(627, 367)
        Me.ListBoxFileType.TabIndex = 7
        Me.ListBoxFileType.UseCompatibleStateImageBehavior = False
        Me.ListBoxFileType.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File Extension"
        Me.ColumnHeader1.Width = 226
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "File Type"
        Me.ColumnHeader2.Width = 207
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Description"
        Me.ColumnHeader3.Width = 158
        '
        'Button_refresh
        '
        Me.Button_refresh.Location = New System.Drawing.Point(155, 407)
        Me.Button_refresh.Name = "Button_refresh"
        Me.Button_refresh.Size = New System.Drawing.Size(113, 30)
        Me.Button_refresh.TabIndex = 6
        Me.Button_refresh.Text = "Refresh"
        Me.Button_refresh.UseVisualStyleBackColor = True
        '
        'open_icon_dialog
        '
        Me.open_icon_dialog.Filter = "Icon Files (*.ico)|*.ico|Program Files(*.exe)|*.exe"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'file_type_icons
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "file_type_icons"
        Me.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_restore_all As System.Windows.Forms.Button
    Friend WithEvents Button_restore_selected As System.Windows.Forms.Button
    Friend WithEvents Button_change_icon As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBoxFileType As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_refresh As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents open_icon_dialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

End Class
