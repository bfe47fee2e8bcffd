<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panel_system_security
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chk_tb_con_menu = New System.Windows.Forms.CheckBox()
        Me.group_main = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk_restrict_change_wp = New System.Windows.Forms.CheckBox()
        Me.chk_disable_color_app = New System.Windows.Forms.CheckBox()
        Me.chk_task_mgr = New System.Windows.Forms.CheckBox()
        Me.chk_reg_edit = New System.Windows.Forms.CheckBox()
        Me.chk_cpl = New System.Windows.Forms.CheckBox()
        Me.txterr = New System.Windows.Forms.TextBox()
        Me.but_remove_app = New System.Windows.Forms.Button()
        Me.but_add_app = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_tb_lock = New System.Windows.Forms.CheckBox()
        Me.chk_security_tab = New System.Windows.Forms.CheckBox()
        Me.chk_Files_hidden = New System.Windows.Forms.CheckBox()
        Me.chk_context_menus = New System.Windows.Forms.CheckBox()
        Me.chk_folder_options = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.group_main.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk_tb_con_menu
        '
        Me.chk_tb_con_menu.AutoSize = True
        Me.chk_tb_con_menu.Location = New System.Drawing.Point(16, 102)
        Me.chk_tb_con_menu.Name = "chk_tb_con_menu"
        Me.chk_tb_con_menu.Size = New System.Drawing.Size(186, 19)
        Me.chk_tb_con_menu.TabIndex = 21
        Me.chk_tb_con_menu.Text = "Disable Taskbar Context Menu"
        Me.ToolTip1.SetToolTip(Me.chk_tb_con_menu, "Remove the Taskbar Context Menu")
        Me.chk_tb_con_menu.UseVisualStyleBackColor = True
        '
        'group_main
        '
        Me.group_main.BackColor = System.Drawing.Color.Transparent
        Me.group_main.Controls.Add(Me.GroupBox2)
        Me.group_main.Controls.Add(Me.txterr)
        Me.group_main.Controls.Add(Me.but_remove_app)
        Me.group_main.Controls.Add(Me.but_add_app)
        Me.group_main.Controls.Add(Me.GroupBox1)
        Me.group_main.Location = New System.Drawing.Point(0, 0)
        Me.group_main.Name = "group_main"
        Me.group_main.Size = New System.Drawing.Size(579, 415)
        Me.group_main.TabIndex = 6
        Me.group_main.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk_restrict_change_wp)
        Me.GroupBox2.Controls.Add(Me.chk_disable_color_app)
        Me.GroupBox2.Controls.Add(Me.chk_task_mgr)
        Me.GroupBox2.Controls.Add(Me.chk_reg_edit)
        Me.GroupBox2.Controls.Add(Me.chk_cpl)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(567, 145)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "System Restriction"
        '
        'chk_restrict_change_wp
        '
        Me.chk_restrict_change_wp.AutoSize = True
        Me.chk_restrict_change_wp.Location = New System.Drawing.Point(296, 27)
        Me.chk_restrict_change_wp.Name = "chk_restrict_change_wp"
        Me.chk_restrict_change_wp.Size = New System.Drawing.Size(183, 19)
        Me.chk_restrict_change_wp.TabIndex = 22
        Me.chk_restrict_change_wp.Text = "Restrict Change the wallpaper"
        Me.ToolTip1.SetToolTip(Me.chk_restrict_change_wp, "This feature restrict the change the wallpaper")
        Me.chk_restrict_change_wp.UseVisualStyleBackColor = True
        '
        'chk_disable_color_app
        '
        Me.chk_disable_color_app.AutoSize = True
        Me.chk_disable_color_app.Location = New System.Drawing.Point(295, 64)
        Me.chk_disable_color_app.Name = "chk_disable_color_app"
        Me.chk_disable_color_app.Size = New System.Drawing.Size(240, 19)
        Me.chk_disable_color_app.TabIndex = 20
        Me.chk_disable_color_app.Text = "Disable Changing Color and Appearance"
        Me.ToolTip1.SetToolTip(Me.chk_disable_color_app, "This setting restrict the change the color and appearance of the computer.")
        Me.chk_disable_color_app.UseVisualStyleBackColor = True
        '
        'chk_task_mgr
        '
        Me.chk_task_mgr.AutoSize = True
        Me.chk_task_mgr.Location = New System.Drawing.Point(16, 102)
        Me.chk_task_mgr.Name = "chk_task_mgr"
        Me.chk_task_mgr.Size = New System.Drawing.Size(141, 19)
        Me.chk_task_mgr.TabIndex = 18
        Me.chk_task_mgr.Text = "Disable Task Manager"
        Me.ToolTip1.SetToolTip(Me.chk_task_mgr, "This setting disables the Task Manager and view the processes and priority")
        Me.chk_task_mgr.UseVisualStyleBackColor = True
        '
        'chk_reg_edit
        '
        Me.chk_reg_edit.AutoSize = True
        Me.chk_reg_edit.Location = New System.Drawing.Point(16, 64)
        Me.chk_reg_edit.Name = "chk_reg_edit"
        Me.chk_reg_edit.Size = New System.Drawing.Size(143, 19)
        Me.chk_reg_edit.TabIndex = 16
        Me.chk_reg_edit.Text = "Disable Registry Editor"
        Me.ToolTip1.SetToolTip(Me.chk_reg_edit, "This setting disables the Registry Editor from your PC")
        Me.chk_reg_edit.UseVisualStyleBackColor = True
        '
        'chk_cpl
        '
        Me.chk_cpl.AutoSize = True
        Me.chk_cpl.Location = New System.Drawing.Point(16, 27)
        Me.chk_cpl.Name = "chk_cpl"
        Me.chk_cpl.Size = New System.Drawing.Size(139, 19)
        Me.chk_cpl.TabIndex = 14
        Me.chk_cpl.Text = "Disable Control Panel"
        Me.ToolTip1.SetToolTip(Me.chk_cpl, "This setting will allow to restrict the control panel")
        Me.chk_cpl.UseVisualStyleBackColor = True
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(501, 160)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(100, 23)
        Me.txterr.TabIndex = 21
        Me.txterr.Visible = False
        '
        'but_remove_app
        '
        Me.but_remove_app.Location = New System.Drawing.Point(474, 367)
        Me.but_remove_app.Name = "but_remove_app"
        Me.but_remove_app.Size = New System.Drawing.Size(80, 29)
        Me.but_remove_app.TabIndex = 3
        Me.but_remove_app.Text = "&Restore"
        Me.but_remove_app.UseVisualStyleBackColor = True
        '
        'but_add_app
        '
        Me.but_add_app.Location = New System.Drawing.Point(374, 367)
        Me.but_add_app.Name = "but_add_app"
        Me.but_add_app.Size = New System.Drawing.Size(80, 29)
        Me.but_add_app.TabIndex = 0
        Me.but_add_app.Text = "&Apply"
        Me.but_add_app.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_tb_lock)
        Me.GroupBox1.Controls.Add(Me.chk_tb_con_menu)
        Me.GroupBox1.Controls.Add(Me.chk_security_tab)
        Me.GroupBox1.Controls.Add(Me.chk_Files_hidden)
        Me.GroupBox1.Controls.Add(Me.chk_context_menus)
        Me.GroupBox1.Controls.Add(Me.chk_folder_options)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 170)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(567, 145)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Explorer Restriction"
        '
        'chk_tb_lock
        '
        Me.chk_tb_lock.AutoSize = True
        Me.chk_tb_lock.Location = New System.Drawing.Point(295, 102)
        Me.chk_tb_lock.Name = "chk_tb_lock"
        Me.chk_tb_lock.Size = New System.Drawing.Size(154, 19)
        Me.chk_tb_lock.TabIndex = 24
        Me.chk_tb_lock.Text = "Restrict Taskbar Locking"
        Me.ToolTip1.SetToolTip(Me.chk_tb_lock, "This restriction remove the Security Tab from Explorer")
        Me.chk_tb_lock.UseVisualStyleBackColor = True
        '
        'chk_security_tab
        '
        Me.chk_security_tab.AutoSize = True
        Me.chk_security_tab.Location = New System.Drawing.Point(295, 64)
        Me.chk_security_tab.Name = "chk_security_tab"
        Me.chk_security_tab.Size = New System.Drawing.Size(157, 19)
        Me.chk_security_tab.TabIndex = 20
        Me.chk_security_tab.Text = "Remove the Security Tab"
        Me.chk_security_tab.UseVisualStyleBackColor = True
        '
        'chk_Files_hidden
        '
        Me.chk_Files_hidden.AutoSize = True
        Me.chk_Files_hidden.Location = New System.Drawing.Point(295, 27)
        Me.chk_Files_hidden.Name = "chk_Files_hidden"
        Me.chk_Files_hidden.Size = New System.Drawing.Size(166, 19)
        Me.chk_Files_hidden.TabIndex = 19
        Me.chk_Files_hidden.Text = "Force Files/Folders Hidden"
        Me.ToolTip1.SetToolTip(Me.chk_Files_hidden, "Enable this feature to force Hidden Files and Folders do not be shown in explorer" & _
        ". And cannot be changed in Folder Options")
        Me.chk_Files_hidden.UseVisualStyleBackColor = True
        '
        'chk_context_menus
        '
        Me.chk_context_menus.AutoSize = True
        Me.chk_context_menus.Location = New System.Drawing.Point(16, 64)
        Me.chk_context_menus.Name = "chk_context_menus"
        Me.chk_context_menus.Size = New System.Drawing.Size(147, 19)
        Me.chk_context_menus.TabIndex = 18
        Me.chk_context_menus.Text = "Disable Context Menus"
        Me.ToolTip1.SetToolTip(Me.chk_context_menus, "Removes the Context Menu when you Right Click the Desktop or Explorer")
        Me.chk_context_menus.UseVisualStyleBackColor = True
        '
        'chk_folder_options
        '
        Me.chk_folder_options.AutoSize = True
        Me.chk_folder_options.Location = New System.Drawing.Point(16, 27)
        Me.chk_folder_options.Name = "chk_folder_options"
        Me.chk_folder_options.Size = New System.Drawing.Size(145, 19)
        Me.chk_folder_options.TabIndex = 17
        Me.chk_folder_options.Text = "Disable Folder Options"
        Me.ToolTip1.SetToolTip(Me.chk_folder_options, "This tweak features allows to lock the folder options")
        Me.chk_folder_options.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        '
        'panel_system_security
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.group_main)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "panel_system_security"
        Me.Size = New System.Drawing.Size(579, 415)
        Me.group_main.ResumeLayout(False)
        Me.group_main.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chk_tb_con_menu As System.Windows.Forms.CheckBox
    Friend WithEvents group_main As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_restrict_change_wp As System.Windows.Forms.CheckBox
    Friend WithEvents chk_disable_color_app As System.Windows.Forms.CheckBox
    Friend WithEvents chk_task_mgr As System.Windows.Forms.CheckBox
    Friend WithEvents chk_reg_edit As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cpl As System.Windows.Forms.CheckBox
    Friend WithEvents txterr As System.Windows.Forms.TextBox
    Friend WithEvents but_remove_app As System.Windows.Forms.Button
    Friend WithEvents but_add_app As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_tb_lock As System.Windows.Forms.CheckBox
    Friend WithEvents chk_security_tab As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Files_hidden As System.Windows.Forms.CheckBox
    Friend WithEvents chk_context_menus As System.Windows.Forms.CheckBox
    Friend WithEvents chk_folder_options As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
