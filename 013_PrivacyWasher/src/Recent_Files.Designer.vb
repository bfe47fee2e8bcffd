<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Recent_Files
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Recent_Files))
        Me.chk_select_all = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel_load = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button_clean = New System.Windows.Forms.Button()
        Me.Button_launch = New System.Windows.Forms.Button()
        Me.listViewrecentfiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.bg_get_files = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel_load.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chk_select_all
        '
        Me.chk_select_all.AutoSize = True
        Me.chk_select_all.Location = New System.Drawing.Point(16, 417)
        Me.chk_select_all.Name = "chk_select_all"
        Me.chk_select_all.Size = New System.Drawing.Size(74, 19)
        Me.chk_select_all.TabIndex = 6
        Me.chk_select_all.Text = "Select All"
        Me.chk_select_all.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Button_clean)
        Me.GroupBox1.Controls.Add(Me.chk_select_all)
        Me.GroupBox1.Controls.Add(Me.Button_launch)
        Me.GroupBox1.Controls.Add(Me.listViewrecentfiles)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(660, 455)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Panel_load)
        Me.Panel1.Location = New System.Drawing.Point(183, 164)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(295, 64)
        Me.Panel1.TabIndex = 8
        '
        'Panel_load
        '
        Me.Panel_load.BackColor = System.Drawing.Color.Transparent
        Me.Panel_load.Controls.Add(Me.Label2)
        Me.Panel_load.Controls.Add(Me.PictureBox3)
        Me.Panel_load.Location = New System.Drawing.Point(1, 1)
        Me.Panel_load.Name = "Panel_load"
        Me.Panel_load.Size = New System.Drawing.Size(292, 62)
        Me.Panel_load.TabIndex = 38
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(218, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Please wait..! Receiving Recent File List..!"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(6, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(45, 45)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'Button_clean
        '
        Me.Button_clean.Location = New System.Drawing.Point(551, 410)
        Me.Button_clean.Name = "Button_clean"
        Me.Button_clean.Size = New System.Drawing.Size(93, 30)
        Me.Button_clean.TabIndex = 7
        Me.Button_clean.Text = "&Clean"
        Me.Button_clean.UseVisualStyleBackColor = True
        '
        'Button_launch
        '
        Me.Button_launch.Location = New System.Drawing.Point(450, 410)
        Me.Button_launch.Name = "Button_launch"
        Me.Button_launch.Size = New System.Drawing.Size(93, 30)
        Me.Button_launch.TabIndex = 5
        Me.Button_launch.Text = "&Launch"
        Me.Button_launch.UseVisualStyleBackColor = True
        '
        'listViewrecentfiles
        '
        Me.listViewrecentfiles.CheckBoxes = True
        Me.listViewrecentfiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.listViewrecentfiles.ForeColor = System.Drawing.Color.Black
        Me.listViewrecentfiles.FullRowSelect = True
        Me.listViewrecentfiles.Location = New System.Drawing.Point(4, 15)
        Me.listViewrecentfiles.MultiSelect = False
        Me.listViewrecentfiles.Name = "listViewrecentfiles"
        Me.listViewrecentfiles.Size = New System.Drawing.Size(653, 382)
        Me.listViewrecentfiles.SmallImageList = Me.ImageList1
        Me.listViewrecentfiles.TabIndex = 4
        Me.listViewrecentfiles.UseCompatibleStateImageBehavior = False
        Me.listViewrecentfiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 159
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "File Path"
        Me.ColumnHeader2.Width = 325
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Available"
        Me.ColumnHeader3.Width = 67
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Last Accessed"
        Me.ColumnHeader4.Width = 96
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Recent_Files
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "Recent_Files"
        Me.Size = New System.Drawing.Size(668, 459)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel_load.ResumeLayout(False)
        Me.Panel_load.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chk_select_all As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_launch As System.Windows.Forms.Button
    Friend WithEvents listViewrecentfiles As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_clean As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents bg_get_files As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_load As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

End Class
