<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lock_hide_disks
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("C:\")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("F:\")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("D:\")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("E:\")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("C:\")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("F:\")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("D:\")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("E:\")
        Me.group_main = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lst_disk_val_for_hide = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.txterr = New System.Windows.Forms.TextBox
        Me.lst_available_disks = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.lst_disk_and_values = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.chk_usb_functions = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lst_hide_drives = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.lst_drives_lock = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.but_remove_app = New System.Windows.Forms.Button
        Me.but_add_app = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.group_main.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'group_main
        '
        Me.group_main.BackColor = System.Drawing.Color.Transparent
        Me.group_main.Controls.Add(Me.Label3)
        Me.group_main.Controls.Add(Me.GroupBox1)
        Me.group_main.Controls.Add(Me.chk_usb_functions)
        Me.group_main.Controls.Add(Me.Label2)
        Me.group_main.Controls.Add(Me.Label1)
        Me.group_main.Controls.Add(Me.lst_hide_drives)
        Me.group_main.Controls.Add(Me.lst_drives_lock)
        Me.group_main.Controls.Add(Me.but_remove_app)
        Me.group_main.Controls.Add(Me.but_add_app)
        Me.group_main.Location = New System.Drawing.Point(0, 0)
        Me.group_main.Name = "group_main"
        Me.group_main.Size = New System.Drawing.Size(579, 415)
        Me.group_main.TabIndex = 6
        Me.group_main.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 324)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(417, 15)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "All Hidden/Locked drives will not be visibe/accessed in windows explorer only"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lst_disk_val_for_hide)
        Me.GroupBox1.Controls.Add(Me.txterr)
        Me.GroupBox1.Controls.Add(Me.lst_available_disks)
        Me.GroupBox1.Controls.Add(Me.lst_disk_and_values)
        Me.GroupBox1.Location = New System.Drawing.Point(272, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(133, 79)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'lst_disk_val_for_hide
        '
        Me.lst_disk_val_for_hide.CheckBoxes = True
        Me.lst_disk_val_for_hide.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.lst_disk_val_for_hide.Location = New System.Drawing.Point(152, 131)
        Me.lst_disk_val_for_hide.Name = "lst_disk_val_for_hide"
        Me.lst_disk_val_for_hide.Size = New System.Drawing.Size(133, 100)
        Me.lst_disk_val_for_hide.TabIndex = 10
        Me.lst_disk_val_for_hide.UseCompatibleStateImageBehavior = False
        Me.lst_disk_val_for_hide.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Disk"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Value"
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(9, 32)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(116, 23)
        Me.txterr.TabIndex = 8
        '
        'lst_available_disks
        '
        Me.lst_available_disks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lst_available_disks.Location = New System.Drawing.Point(20, 21)
        Me.lst_available_disks.Name = "lst_available_disks"
        Me.lst_available_disks.Size = New System.Drawing.Size(66, 92)
        Me.lst_available_disks.TabIndex = 6
        Me.lst_available_disks.UseCompatibleStateImageBehavior = False
        Me.lst_available_disks.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 82
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 103
        '
        'lst_disk_and_values
        '
        Me.lst_disk_and_values.CheckBoxes = True
        Me.lst_disk_and_values.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lst_disk_and_values.Location = New System.Drawing.Point(99, 21)
        Me.lst_disk_and_values.Name = "lst_disk_and_values"
        Me.lst_disk_and_values.Size = New System.Drawing.Size(133, 100)
        Me.lst_disk_and_values.TabIndex = 7
        Me.lst_disk_and_values.UseCompatibleStateImageBehavior = False
        Me.lst_disk_and_values.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Disk"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Value"
        '
        'chk_usb_functions
        '
        Me.chk_usb_functions.AutoSize = True
        Me.chk_usb_functions.Location = New System.Drawing.Point(9, 354)
        Me.chk_usb_functions.Name = "chk_usb_functions"
        Me.chk_usb_functions.Size = New System.Drawing.Size(174, 19)
        Me.chk_usb_functions.TabIndex = 10
        Me.chk_usb_functions.Text = "Disable USB Storage Devices"
        Me.chk_usb_functions.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(325, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Hide Disk"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Lock Disk"
        '
        'lst_hide_drives
        '
        Me.lst_hide_drives.CheckBoxes = True
        Me.lst_hide_drives.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader8})
        Me.lst_hide_drives.FullRowSelect = True
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        Me.lst_hide_drives.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4})
        Me.lst_hide_drives.Location = New System.Drawing.Point(328, 32)
        Me.lst_hide_drives.MultiSelect = False
        Me.lst_hide_drives.Name = "lst_hide_drives"
        Me.lst_hide_drives.Size = New System.Drawing.Size(240, 277)
        Me.lst_hide_drives.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.lst_hide_drives, "Select the Disk you want to Hide")
        Me.lst_hide_drives.UseCompatibleStateImageBehavior = False
        Me.lst_hide_drives.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Letter"
        Me.ColumnHeader3.Width = 58
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Volume Name"
        Me.ColumnHeader8.Width = 121
        '
        'lst_drives_lock
        '
        Me.lst_drives_lock.CheckBoxes = True
        Me.lst_drives_lock.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lst_drives_lock.FullRowSelect = True
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.StateImageIndex = 0
        Me.lst_drives_lock.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8})
        Me.lst_drives_lock.Location = New System.Drawing.Point(9, 32)
        Me.lst_drives_lock.MultiSelect = False
        Me.lst_drives_lock.Name = "lst_drives_lock"
        Me.lst_drives_lock.Size = New System.Drawing.Size(240, 277)
        Me.lst_drives_lock.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lst_drives_lock, "Select the Disk you want to Lock")
        Me.lst_drives_lock.UseCompatibleStateImageBehavior = False
        Me.lst_drives_lock.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Letter"
        Me.ColumnHeader1.Width = 58
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Volume Name"
        Me.ColumnHeader2.Width = 121
        '
        'but_remove_app
        '
        Me.but_remove_app.Location = New System.Drawing.Point(474, 367)
        Me.but_remove_app.Name = "but_remove_app"
        Me.but_remove_app.Size = New System.Drawing.Size(80, 29)
        Me.but_remove_app.TabIndex = 3
        Me.but_remove_app.Text = "&Restore"
        Me.ToolTip1.SetToolTip(Me.but_remove_app, "Restore the system default")
        Me.but_remove_app.UseVisualStyleBackColor = True
        '
        'but_add_app
        '
        Me.but_add_app.Location = New System.Drawing.Point(374, 367)
        Me.but_add_app.Name = "but_add_app"
        Me.but_add_app.Size = New System.Drawing.Size(80, 29)
        Me.but_add_app.TabIndex = 0
        Me.but_add_app.Text = "&Apply"
        Me.ToolTip1.SetToolTip(Me.but_add_app, "Click to Lock and Hide the selected disks")
        Me.but_add_app.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        '
        'lock_hide_disks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.group_main)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "lock_hide_disks"
        Me.Size = New System.Drawing.Size(579, 415)
        Me.group_main.ResumeLayout(False)
        Me.group_main.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents group_main As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lst_disk_val_for_hide As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txterr As System.Windows.Forms.TextBox
    Friend WithEvents lst_available_disks As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lst_disk_and_values As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chk_usb_functions As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lst_hide_drives As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lst_drives_lock As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents but_remove_app As System.Windows.Forms.Button
    Friend WithEvents but_add_app As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
