<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class delete_files_panel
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
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.but_remove_files = New System.Windows.Forms.Button
        Me.but_add_files = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.txt_src_file = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lst_fileNames = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.bg_worker = New System.ComponentModel.BackgroundWorker
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.but_remove_files)
        Me.GroupBox1.Location = New System.Drawing.Point(90, 416)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(119, 58)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "File"
        Me.GroupBox1.Visible = False
        '
        'but_remove_files
        '
        Me.but_remove_files.Location = New System.Drawing.Point(527, 351)
        Me.but_remove_files.Name = "but_remove_files"
        Me.but_remove_files.Size = New System.Drawing.Size(69, 27)
        Me.but_remove_files.TabIndex = 40
        Me.but_remove_files.Text = "&Remove"
        Me.but_remove_files.UseVisualStyleBackColor = True
        '
        'but_add_files
        '
        Me.but_add_files.Location = New System.Drawing.Point(270, 385)
        Me.but_add_files.Name = "but_add_files"
        Me.but_add_files.Size = New System.Drawing.Size(78, 29)
        Me.but_add_files.TabIndex = 41
        Me.but_add_files.Text = "&Add"
        Me.but_add_files.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.but_add_files)
        Me.GroupBox2.Controls.Add(Me.txt_src_file)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.lst_fileNames)
        Me.GroupBox2.Location = New System.Drawing.Point(3, -5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 426)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(353, 385)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 29)
        Me.Button3.TabIndex = 45
        Me.Button3.Text = "&Remove"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txt_src_file
        '
        Me.txt_src_file.Location = New System.Drawing.Point(54, 435)
        Me.txt_src_file.Name = "txt_src_file"
        Me.txt_src_file.Size = New System.Drawing.Size(285, 23)
        Me.txt_src_file.TabIndex = 43
        Me.txt_src_file.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(435, 385)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 29)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "&Start"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(518, 385)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 29)
        Me.Button2.TabIndex = 42
        Me.Button2.Text = "S&top"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lst_fileNames
        '
        Me.lst_fileNames.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lst_fileNames.FullRowSelect = True
        Me.lst_fileNames.Location = New System.Drawing.Point(5, 15)
        Me.lst_fileNames.Name = "lst_fileNames"
        Me.lst_fileNames.Size = New System.Drawing.Size(601, 362)
        Me.lst_fileNames.SmallImageList = Me.ImageList1
        Me.lst_fileNames.TabIndex = 44
        Me.lst_fileNames.UseCompatibleStateImageBehavior = False
        Me.lst_fileNames.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File Name"
        Me.ColumnHeader1.Width = 595
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.Title = "Select the files to delete"
        '
        'bg_worker
        '
        Me.bg_worker.WorkerSupportsCancellation = True
        '
        'delete_files_panel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "delete_files_panel"
        Me.Size = New System.Drawing.Size(614, 424)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents but_add_files As System.Windows.Forms.Button
    Friend WithEvents but_remove_files As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents bg_worker As System.ComponentModel.BackgroundWorker
    Friend WithEvents txt_src_file As System.Windows.Forms.TextBox
    Friend WithEvents lst_fileNames As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
