<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class delete_folder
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
        Me.but_add_folder = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbl_file = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_src_dir = New System.Windows.Forms.TextBox()
        Me.Button_start = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.bg_worker_files = New System.ComponentModel.BackgroundWorker()
        Me.bg_worker_folder = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbl_size_est = New System.Windows.Forms.Label()
        Me.lbl_elapsed_time = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_size = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_folders_count = New System.Windows.Forms.Label()
        Me.lbl_files_count = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bg_woker_stopper = New System.ComponentModel.BackgroundWorker()
        Me.Timer_elapsed = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'but_add_folder
        '
        Me.but_add_folder.Location = New System.Drawing.Point(514, 24)
        Me.but_add_folder.Name = "but_add_folder"
        Me.but_add_folder.Size = New System.Drawing.Size(74, 27)
        Me.but_add_folder.TabIndex = 41
        Me.but_add_folder.Text = "&Browse"
        Me.but_add_folder.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Button_start)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 426)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl_file)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 91)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(600, 127)
        Me.GroupBox4.TabIndex = 51
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Current File"
        '
        'lbl_file
        '
        Me.lbl_file.Location = New System.Drawing.Point(7, 19)
        Me.lbl_file.Name = "lbl_file"
        Me.lbl_file.Size = New System.Drawing.Size(587, 94)
        Me.lbl_file.TabIndex = 49
        Me.lbl_file.Text = "The Scan was not Started..!"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_src_dir)
        Me.GroupBox3.Controls.Add(Me.but_add_folder)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 73)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Select Folder"
        '
        'txt_src_dir
        '
        Me.txt_src_dir.BackColor = System.Drawing.Color.White
        Me.txt_src_dir.Location = New System.Drawing.Point(12, 27)
        Me.txt_src_dir.Name = "txt_src_dir"
        Me.txt_src_dir.ReadOnly = True
        Me.txt_src_dir.Size = New System.Drawing.Size(494, 23)
        Me.txt_src_dir.TabIndex = 47
        '
        'Button_start
        '
        Me.Button_start.Location = New System.Drawing.Point(434, 383)
        Me.Button_start.Name = "Button_start"
        Me.Button_start.Size = New System.Drawing.Size(78, 29)
        Me.Button_start.TabIndex = 46
        Me.Button_start.Text = "&Start"
        Me.Button_start.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(518, 383)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 29)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = "S&top"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Select the folder you want to delete!"
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'bg_worker_files
        '
        Me.bg_worker_files.WorkerSupportsCancellation = True
        '
        'bg_worker_folder
        '
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl_size_est)
        Me.GroupBox2.Controls.Add(Me.lbl_elapsed_time)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lbl_size)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lbl_folders_count)
        Me.GroupBox2.Controls.Add(Me.lbl_files_count)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 219)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 147)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Status"
        '
        'lbl_size_est
        '
        Me.lbl_size_est.AutoSize = True
        Me.lbl_size_est.Location = New System.Drawing.Point(274, 33)
        Me.lbl_size_est.Name = "lbl_size_est"
        Me.lbl_size_est.Size = New System.Drawing.Size(13, 15)
        Me.lbl_size_est.TabIndex = 10
        Me.lbl_size_est.Text = "0"
        Me.lbl_size_est.Visible = False
        '
        'lbl_elapsed_time
        '
        Me.lbl_elapsed_time.AutoSize = True
        Me.lbl_elapsed_time.Location = New System.Drawing.Point(125, 115)
        Me.lbl_elapsed_time.Name = "lbl_elapsed_time"
        Me.lbl_elapsed_time.Size = New System.Drawing.Size(64, 15)
        Me.lbl_elapsed_time.TabIndex = 9
        Me.lbl_elapsed_time.Text = "00:00:00.00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Elapsed Time : "
        '
        'lbl_size
        '
        Me.lbl_size.AutoSize = True
        Me.lbl_size.Location = New System.Drawing.Point(125, 85)
        Me.lbl_size.Name = "lbl_size"
        Me.lbl_size.Size = New System.Drawing.Size(44, 15)
        Me.lbl_size.TabIndex = 7
        Me.lbl_size.Text = "0 Bytes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Space Recovered : "
        '
        'lbl_folders_count
        '
        Me.lbl_folders_count.AutoSize = True
        Me.lbl_folders_count.Location = New System.Drawing.Point(125, 55)
        Me.lbl_folders_count.Name = "lbl_folders_count"
        Me.lbl_folders_count.Size = New System.Drawing.Size(13, 15)
        Me.lbl_folders_count.TabIndex = 5
        Me.lbl_folders_count.Text = "0"
        '
        'lbl_files_count
        '
        Me.lbl_files_count.AutoSize = True
        Me.lbl_files_count.Location = New System.Drawing.Point(125, 25)
        Me.lbl_files_count.Name = "lbl_files_count"
        Me.lbl_files_count.Size = New System.Drawing.Size(13, 15)
        Me.lbl_files_count.TabIndex = 4
        Me.lbl_files_count.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Folders Deleted : "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(42, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Files Deleted : "
        '
        'bg_woker_stopper
        '
        '
        'Timer_elapsed
        '
        Me.Timer_elapsed.Interval = 10
        '
        'delete_folder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "delete_folder"
        Me.Size = New System.Drawing.Size(614, 424)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents but_add_folder As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents bg_worker_files As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button_start As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents bg_worker_folder As System.ComponentModel.BackgroundWorker
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_src_dir As System.Windows.Forms.TextBox
    Friend WithEvents lbl_file As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_folders_count As System.Windows.Forms.Label
    Friend WithEvents lbl_files_count As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bg_woker_stopper As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_size As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_elapsed_time As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_size_est As System.Windows.Forms.Label
    Friend WithEvents Timer_elapsed As System.Windows.Forms.Timer

End Class
