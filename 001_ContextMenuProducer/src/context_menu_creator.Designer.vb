<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class context_menu_creator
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.combo_category = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.fav_name = New System.Windows.Forms.TextBox()
        Me.opt_program = New System.Windows.Forms.RadioButton()
        Me.opt_folder = New System.Windows.Forms.RadioButton()
        Me.opt_url = New System.Windows.Forms.RadioButton()
        Me.lbl_url = New System.Windows.Forms.Label()
        Me.fav_file = New System.Windows.Forms.TextBox()
        Me.fav_browse = New System.Windows.Forms.Button()
        Me.but_create = New System.Windows.Forms.Button()
        Me.but_cancel = New System.Windows.Forms.Button()
        Me.open_file = New System.Windows.Forms.OpenFileDialog()
        Me.folder_browse = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Show for :"
        '
        'combo_category
        '
        Me.combo_category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_category.Items.AddRange(New Object() {"Background", "Directory", "Drives", "Files"})
        Me.combo_category.Location = New System.Drawing.Point(110, 12)
        Me.combo_category.Name = "combo_category"
        Me.combo_category.Size = New System.Drawing.Size(180, 23)
        Me.combo_category.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Menu Name :"
        '
        'fav_name
        '
        Me.fav_name.Location = New System.Drawing.Point(110, 44)
        Me.fav_name.Name = "fav_name"
        Me.fav_name.Size = New System.Drawing.Size(300, 23)
        Me.fav_name.TabIndex = 3
        '
        'opt_program
        '
        Me.opt_program.AutoSize = True
        Me.opt_program.Location = New System.Drawing.Point(110, 76)
        Me.opt_program.Name = "opt_program"
        Me.opt_program.Size = New System.Drawing.Size(71, 19)
        Me.opt_program.TabIndex = 4
        Me.opt_program.TabStop = True
        Me.opt_program.Text = "Program"
        '
        'opt_folder
        '
        Me.opt_folder.AutoSize = True
        Me.opt_folder.Location = New System.Drawing.Point(200, 76)
        Me.opt_folder.Name = "opt_folder"
        Me.opt_folder.Size = New System.Drawing.Size(58, 19)
        Me.opt_folder.TabIndex = 5
        Me.opt_folder.Text = "Folder"
        '
        'opt_url
        '
        Me.opt_url.AutoSize = True
        Me.opt_url.Location = New System.Drawing.Point(280, 76)
        Me.opt_url.Name = "opt_url"
        Me.opt_url.Size = New System.Drawing.Size(67, 19)
        Me.opt_url.TabIndex = 6
        Me.opt_url.Text = "Website"
        '
        'lbl_url
        '
        Me.lbl_url.AutoSize = True
        Me.lbl_url.Location = New System.Drawing.Point(12, 107)
        Me.lbl_url.Name = "lbl_url"
        Me.lbl_url.Size = New System.Drawing.Size(71, 15)
        Me.lbl_url.TabIndex = 7
        Me.lbl_url.Text = "http://www."
        Me.lbl_url.Visible = False
        '
        'fav_file
        '
        Me.fav_file.Location = New System.Drawing.Point(110, 104)
        Me.fav_file.Name = "fav_file"
        Me.fav_file.Size = New System.Drawing.Size(300, 23)
        Me.fav_file.TabIndex = 8
        '
        'fav_browse
        '
        Me.fav_browse.Location = New System.Drawing.Point(416, 103)
        Me.fav_browse.Name = "fav_browse"
        Me.fav_browse.Size = New System.Drawing.Size(75, 25)
        Me.fav_browse.TabIndex = 9
        Me.fav_browse.Text = "Browse..."
        Me.fav_browse.UseVisualStyleBackColor = True
        '
        'but_create
        '
        Me.but_create.Location = New System.Drawing.Point(335, 145)
        Me.but_create.Name = "but_create"
        Me.but_create.Size = New System.Drawing.Size(75, 25)
        Me.but_create.TabIndex = 10
        Me.but_create.Text = "&Create"
        Me.but_create.UseVisualStyleBackColor = True
        '
        'but_cancel
        '
        Me.but_cancel.Location = New System.Drawing.Point(416, 145)
        Me.but_cancel.Name = "but_cancel"
        Me.but_cancel.Size = New System.Drawing.Size(75, 25)
        Me.but_cancel.TabIndex = 11
        Me.but_cancel.Text = "C&ancel"
        Me.but_cancel.UseVisualStyleBackColor = True
        '
        'open_file
        '
        Me.open_file.Filter = "Programs|*.exe|All files|*.*"
        '
        'context_menu_creator
        '
        Me.AcceptButton = Me.but_create
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.but_cancel
        Me.ClientSize = New System.Drawing.Size(503, 182)
        Me.Controls.Add(Me.but_cancel)
        Me.Controls.Add(Me.but_create)
        Me.Controls.Add(Me.fav_browse)
        Me.Controls.Add(Me.fav_file)
        Me.Controls.Add(Me.lbl_url)
        Me.Controls.Add(Me.opt_url)
        Me.Controls.Add(Me.opt_folder)
        Me.Controls.Add(Me.opt_program)
        Me.Controls.Add(Me.fav_name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.combo_category)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "context_menu_creator"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Context Menu Producer - New Context Menu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents combo_category As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fav_name As System.Windows.Forms.TextBox
    Friend WithEvents opt_program As System.Windows.Forms.RadioButton
    Friend WithEvents opt_folder As System.Windows.Forms.RadioButton
    Friend WithEvents opt_url As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_url As System.Windows.Forms.Label
    Friend WithEvents fav_file As System.Windows.Forms.TextBox
    Friend WithEvents fav_browse As System.Windows.Forms.Button
    Friend WithEvents but_create As System.Windows.Forms.Button
    Friend WithEvents but_cancel As System.Windows.Forms.Button
    Friend WithEvents open_file As System.Windows.Forms.OpenFileDialog
    Friend WithEvents folder_browse As System.Windows.Forms.FolderBrowserDialog
End Class
