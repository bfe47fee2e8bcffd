<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_progress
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
        Me.components = New System.ComponentModel.Container()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBarFolders = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_scanned = New System.Windows.Forms.Label()
        Me.lbl_count = New System.Windows.Forms.Label()
        Me.lbl_elapsed = New System.Windows.Forms.Label()
        Me.btn_background = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_elapsed = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(52, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Please wait..! Searching for Dust Files..!"
        '
        'ProgressBarFolders
        '
        Me.ProgressBarFolders.Location = New System.Drawing.Point(12, 52)
        Me.ProgressBarFolders.Name = "ProgressBarFolders"
        Me.ProgressBarFolders.Size = New System.Drawing.Size(396, 18)
        Me.ProgressBarFolders.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Files Scanned :"
        '
        'lbl_scanned
        '
        Me.lbl_scanned.AutoSize = True
        Me.lbl_scanned.Location = New System.Drawing.Point(106, 80)
        Me.lbl_scanned.Name = "lbl_scanned"
        Me.lbl_scanned.Size = New System.Drawing.Size(13, 15)
        Me.lbl_scanned.TabIndex = 4
        Me.lbl_scanned.Text = "0"
        '
        'lbl_count
        '
        Me.lbl_count.AutoSize = True
        Me.lbl_count.Location = New System.Drawing.Point(12, 102)
        Me.lbl_count.Name = "lbl_count"
        Me.lbl_count.Size = New System.Drawing.Size(81, 15)
        Me.lbl_count.TabIndex = 5
        Me.lbl_count.Text = "Files Found : 0"
        '
        'lbl_elapsed
        '
        Me.lbl_elapsed.AutoSize = True
        Me.lbl_elapsed.Location = New System.Drawing.Point(12, 124)
        Me.lbl_elapsed.Name = "lbl_elapsed"
        Me.lbl_elapsed.Size = New System.Drawing.Size(138, 15)
        Me.lbl_elapsed.TabIndex = 6
        Me.lbl_elapsed.Text = "Elapsed Time : 00:00:00"
        '
        'btn_background
        '
        Me.btn_background.Location = New System.Drawing.Point(182, 150)
        Me.btn_background.Name = "btn_background"
        Me.btn_background.Size = New System.Drawing.Size(130, 27)
        Me.btn_background.TabIndex = 7
        Me.btn_background.Text = "Run in &Background"
        Me.btn_background.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(318, 150)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(90, 27)
        Me.btn_cancel.TabIndex = 8
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'Timer2
        '
        Me.Timer2.Interval = 150
        '
        'Timer_elapsed
        '
        Me.Timer_elapsed.Interval = 1000
        '
        'frm_progress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 189)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_background)
        Me.Controls.Add(Me.lbl_elapsed)
        Me.Controls.Add(Me.lbl_count)
        Me.Controls.Add(Me.lbl_scanned)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProgressBarFolders)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_progress"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Dust File Cleaner[Scanning]"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarFolders As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_scanned As System.Windows.Forms.Label
    Friend WithEvents lbl_count As System.Windows.Forms.Label
    Friend WithEvents lbl_elapsed As System.Windows.Forms.Label
    Friend WithEvents btn_background As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer_elapsed As System.Windows.Forms.Timer
End Class
