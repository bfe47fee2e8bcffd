<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Clean_privacy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Clean_privacy))
        Dim ListViewGroup11 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Windows History", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup12 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Explorer History", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup13 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Start Menu and Taskbar History", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup14 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Software History", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup15 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Internet Explorer History", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Adobe Reader's Recent File List")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Common dialog's Open and Save Recent History")
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Cookies")
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Customize Notifications History")
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Desktop Picture Location History")
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Explorer Search Box History")
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Forms Data")
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear History")
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear MMC History")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear MS Office Recent Documents History")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Paint Recent Items History")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Run History", "run_shortcut.png")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Saved Passwords")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Start Menu and Task Bar Jump Lists")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Start Menu and Task Bar Recent History")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Temp Files")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Typed Paths in Auto Suggest Drop Down List")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Windows Media Player Recent URLs List")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear WinRar Recent History")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear WinZip Recent History")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Clear Wordpad Recent Items History")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Delete Explorer Registry Stream")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Delete Last Key in Registry")
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Empty Clip Board")
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel_info = New System.Windows.Forms.Panel()
        Me.Label_info = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button_temp = New System.Windows.Forms.Button()
        Me.Button_recent = New System.Windows.Forms.Button()
        Me.Button_recycle = New System.Windows.Forms.Button()
        Me.chk_select_all = New System.Windows.Forms.CheckBox()
        Me.lst_privacy = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button_clean = New System.Windows.Forms.Button()
        Me.bg_worker_temp = New System.ComponentModel.BackgroundWorker()
        Me.bg_worker_recent = New System.ComponentModel.BackgroundWorker()
        Me.bg_worker_recycle = New System.ComponentModel.BackgroundWorker()
        Me.bg_worker_cleaner_normal = New System.ComponentModel.BackgroundWorker()
        Me.Timer_load = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.Panel_info.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel_info)
        Me.GroupBox1.Controls.Add(Me.Button_temp)
        Me.GroupBox1.Controls.Add(Me.Button_recent)
        Me.GroupBox1.Controls.Add(Me.Button_recycle)
        Me.GroupBox1.Controls.Add(Me.chk_select_all)
        Me.GroupBox1.Controls.Add(Me.lst_privacy)
        Me.GroupBox1.Controls.Add(Me.Button_clean)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(660, 455)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Panel_info
        '
        Me.Panel_info.BackColor = System.Drawing.Color.Transparent
        Me.Panel_info.Controls.Add(Me.Label_info)
        Me.Panel_info.Controls.Add(Me.PictureBox3)
        Me.Panel_info.Location = New System.Drawing.Point(183, 164)
        Me.Panel_info.Name = "Panel_info"
        Me.Panel_info.Size = New System.Drawing.Size(292, 62)
        Me.Panel_info.TabIndex = 38
        Me.Panel_info.Visible = False
        '
        'Label_info
        '
        Me.Label_info.AutoSize = True
        Me.Label_info.Location = New System.Drawing.Point(57, 23)
        Me.Label_info.Name = "Label_info"
        Me.Label_info.Size = New System.Drawing.Size(218, 15)
        Me.Label_info.TabIndex = 1
        Me.Label_info.Text = "Please wait..! Receiving Recent File List..!"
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
        'Button_temp
        '
        Me.Button_temp.Location = New System.Drawing.Point(416, 409)
        Me.Button_temp.Name = "Button_temp"
        Me.Button_temp.Size = New System.Drawing.Size(111, 31)
        Me.Button_temp.TabIndex = 5
        Me.Button_temp.Text = "Clean Temp Files"
        Me.Button_temp.UseVisualStyleBackColor = True
        '
        'Button_recent
        '
        Me.Button_recent.Location = New System.Drawing.Point(181, 409)
        Me.Button_recent.Name = "Button_recent"
        Me.Button_recent.Size = New System.Drawing.Size(111, 31)
        Me.Button_recent.TabIndex = 3
        Me.Button_recent.Text = "Clean Recent"
        Me.Button_recent.UseVisualStyleBackColor = True
        '
        'Button_recycle
        '
        Me.Button_recycle.Location = New System.Drawing.Point(298, 409)
        Me.Button_recycle.Name = "Button_recycle"
        Me.Button_recycle.Size = New System.Drawing.Size(111, 31)
        Me.Button_recycle.TabIndex = 4
        Me.Button_recycle.Text = "Clean Recycle Bin"
        Me.Button_recycle.UseVisualStyleBackColor = True
        '
        'chk_select_all
        '
        Me.chk_select_all.AutoSize = True
        Me.chk_select_all.Location = New System.Drawing.Point(17, 415)
        Me.chk_select_all.Name = "chk_select_all"
        Me.chk_select_all.Size = New System.Drawing.Size(74, 19)
        Me.chk_select_all.TabIndex = 1
        Me.chk_select_all.Text = "Select All"
        Me.chk_select_all.UseVisualStyleBackColor = True
        '
        'lst_privacy
        '
        Me.lst_privacy.CheckBoxes = True
        Me.lst_privacy.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lst_privacy.FullRowSelect = True
        Me.lst_privacy.GridLines = True
        ListViewGroup11.Header = "Windows History"
        ListViewGroup11.Name = "ListViewGroup1"
        ListViewGroup12.Header = "Explorer History"
        ListViewGroup12.Name = "ListViewGroup2"
        ListViewGroup13.Header = "Start Menu and Taskbar History"
        ListViewGroup13.Name = "ListViewGroup3"
        ListViewGroup14.Header = "Software History"
        ListViewGroup14.Name = "ListViewGroup5"
        ListViewGroup15.Header = "Internet Explorer History"
        ListViewGroup15.Name = "Internet Explorer History"
        Me.lst_privacy.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup11, ListViewGroup12, ListViewGroup13, ListViewGroup14, ListViewGroup15})
        ListViewItem1.Group = ListViewGroup14
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.Group = ListViewGroup12
        ListViewItem2.StateImageIndex = 0
        ListViewItem17.Group = ListViewGroup15
        ListViewItem17.StateImageIndex = 0
        ListViewItem18.Group = ListViewGroup13
        ListViewItem18.StateImageIndex = 0
        ListViewItem19.Group = ListViewGroup12
        ListViewItem19.StateImageIndex = 0
        ListViewItem20.Group = ListViewGroup12
        ListViewItem20.StateImageIndex = 0
        ListViewItem21.Group = ListViewGroup15
        ListViewItem21.StateImageIndex = 0
        ListViewItem22.Group = ListViewGroup15
        ListViewItem22.StateImageIndex = 0
        ListViewItem23.Group = ListViewGroup11
        ListViewItem23.StateImageIndex = 0
        ListViewItem3.Group = ListViewGroup14
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.Group = ListViewGroup14
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.Group = ListViewGroup13
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.Group = ListViewGroup15
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.Group = ListViewGroup13
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.Group = ListViewGroup13
        ListViewItem8.StateImageIndex = 0
        ListViewItem9.Group = ListViewGroup15
        ListViewItem9.StateImageIndex = 0
        ListViewItem10.Group = ListViewGroup12
        ListViewItem10.StateImageIndex = 0
        ListViewItem11.Group = ListViewGroup14
        ListViewItem11.StateImageIndex = 0
        ListViewItem12.Group = ListViewGroup14
        ListViewItem12.StateImageIndex = 0
        ListViewItem13.Group = ListViewGroup14
        ListViewItem13.StateImageIndex = 0
        ListViewItem14.Group = ListViewGroup14
        ListViewItem14.StateImageIndex = 0
        ListViewItem15.Group = ListViewGroup12
        ListViewItem15.StateImageIndex = 0
        ListViewItem16.Group = ListViewGroup12
        ListViewItem16.StateImageIndex = 0
        ListViewItem24.Group = ListViewGroup11
        ListViewItem24.StateImageIndex = 0
        Me.lst_privacy.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem24})
        Me.lst_privacy.Location = New System.Drawing.Point(4, 15)
        Me.lst_privacy.MultiSelect = False
        Me.lst_privacy.Name = "lst_privacy"
        Me.lst_privacy.Size = New System.Drawing.Size(652, 379)
        Me.lst_privacy.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lst_privacy.TabIndex = 0
        Me.lst_privacy.UseCompatibleStateImageBehavior = False
        Me.lst_privacy.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Process"
        Me.ColumnHeader1.Width = 626
        '
        'Button_clean
        '
        Me.Button_clean.Location = New System.Drawing.Point(532, 409)
        Me.Button_clean.Name = "Button_clean"
        Me.Button_clean.Size = New System.Drawing.Size(111, 31)
        Me.Button_clean.TabIndex = 2
        Me.Button_clean.Text = "&Start Clean"
        Me.Button_clean.UseVisualStyleBackColor = True
        '
        'bg_worker_temp
        '
        '
        'bg_worker_recent
        '
        '
        'bg_worker_recycle
        '
        '
        'bg_worker_cleaner_normal
        '
        '
        'Timer_load
        '
        Me.Timer_load.Interval = 1000
        '
        'Clean_privacy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "Clean_privacy"
        Me.Size = New System.Drawing.Size(668, 459)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel_info.ResumeLayout(False)
        Me.Panel_info.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_clean As System.Windows.Forms.Button
    Friend WithEvents lst_privacy As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chk_select_all As System.Windows.Forms.CheckBox
    Friend WithEvents bg_worker_temp As System.ComponentModel.BackgroundWorker
    Friend WithEvents bg_worker_recent As System.ComponentModel.BackgroundWorker
    Friend WithEvents bg_worker_recycle As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button_recent As System.Windows.Forms.Button
    Friend WithEvents Button_recycle As System.Windows.Forms.Button
    Friend WithEvents Button_temp As System.Windows.Forms.Button
    Friend WithEvents Panel_info As System.Windows.Forms.Panel
    Friend WithEvents Label_info As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents bg_worker_cleaner_normal As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer_load As System.Windows.Forms.Timer

End Class
