<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_options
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_options))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.link_file = New System.Windows.Forms.LinkLabel()
        Me.link_delete = New System.Windows.Forms.LinkLabel()
        Me.grp_delete_method = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.opt_recycle = New System.Windows.Forms.RadioButton()
        Me.opt_permanant = New System.Windows.Forms.RadioButton()
        Me.grp_options = New System.Windows.Forms.GroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.remove = New System.Windows.Forms.Button()
        Me.add = New System.Windows.Forms.Button()
        Me.recommended = New System.Windows.Forms.Button()
        Me.lv_files = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button_done = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grp_delete_method.SuspendLayout()
        Me.grp_options.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(12, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(167, 34)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Preferences"
        '
        'link_file
        '
        Me.link_file.ActiveLinkColor = System.Drawing.Color.Fuchsia
        Me.link_file.AutoSize = True
        Me.link_file.BackColor = System.Drawing.Color.Transparent
        Me.link_file.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_file.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.link_file.Location = New System.Drawing.Point(15, 92)
        Me.link_file.Name = "link_file"
        Me.link_file.Size = New System.Drawing.Size(59, 15)
        Me.link_file.TabIndex = 63
        Me.link_file.TabStop = True
        Me.link_file.Text = "File Types"
        '
        'link_delete
        '
        Me.link_delete.ActiveLinkColor = System.Drawing.Color.Fuchsia
        Me.link_delete.AutoSize = True
        Me.link_delete.BackColor = System.Drawing.Color.Transparent
        Me.link_delete.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.link_delete.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.link_delete.Location = New System.Drawing.Point(15, 136)
        Me.link_delete.Name = "link_delete"
        Me.link_delete.Size = New System.Drawing.Size(85, 15)
        Me.link_delete.TabIndex = 64
        Me.link_delete.TabStop = True
        Me.link_delete.Text = "Delete Method"
        '
        'grp_delete_method
        '
        Me.grp_delete_method.BackColor = System.Drawing.Color.Transparent
        Me.grp_delete_method.Controls.Add(Me.Button1)
        Me.grp_delete_method.Controls.Add(Me.Button2)
        Me.grp_delete_method.Controls.Add(Me.opt_recycle)
        Me.grp_delete_method.Controls.Add(Me.opt_permanant)
        Me.grp_delete_method.Location = New System.Drawing.Point(116, 17)
        Me.grp_delete_method.Name = "grp_delete_method"
        Me.grp_delete_method.Size = New System.Drawing.Size(542, 372)
        Me.grp_delete_method.TabIndex = 67
        Me.grp_delete_method.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(443, 336)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 27)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "&Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(349, 336)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 27)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "&Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'opt_recycle
        '
        Me.opt_recycle.AutoSize = True
        Me.opt_recycle.Location = New System.Drawing.Point(39, 27)
        Me.opt_recycle.Name = "opt_recycle"
        Me.opt_recycle.Size = New System.Drawing.Size(238, 19)
        Me.opt_recycle.TabIndex = 0
        Me.opt_recycle.TabStop = True
        Me.opt_recycle.Text = "Send files to Recycle Bin(recommended)"
        Me.opt_recycle.UseVisualStyleBackColor = True
        '
        'opt_permanant
        '
        Me.opt_permanant.AutoSize = True
        Me.opt_permanant.Location = New System.Drawing.Point(39, 63)
        Me.opt_permanant.Name = "opt_permanant"
        Me.opt_permanant.Size = New System.Drawing.Size(128, 19)
        Me.opt_permanant.TabIndex = 1
        Me.opt_permanant.TabStop = True
        Me.opt_permanant.Text = "Delete Permanantly"
        Me.opt_permanant.UseVisualStyleBackColor = True
        '
        'grp_options
        '
        Me.grp_options.BackColor = System.Drawing.Color.Transparent
        Me.grp_options.Controls.Add(Me.RichTextBox1)
        Me.grp_options.Controls.Add(Me.remove)
        Me.grp_options.Controls.Add(Me.add)
        Me.grp_options.Controls.Add(Me.recommended)
        Me.grp_options.Controls.Add(Me.lv_files)
        Me.grp_options.Controls.Add(Me.Button_done)
        Me.grp_options.Location = New System.Drawing.Point(127, 80)
        Me.grp_options.Name = "grp_options"
        Me.grp_options.Size = New System.Drawing.Size(542, 372)
        Me.grp_options.TabIndex = 68
        Me.grp_options.TabStop = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 336)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(107, 96)
        Me.RichTextBox1.TabIndex = 16
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        Me.RichTextBox1.Visible = False
        '
        'remove
        '
        Me.remove.Enabled = False
        Me.remove.Location = New System.Drawing.Point(349, 336)
        Me.remove.Name = "remove"
        Me.remove.Size = New System.Drawing.Size(88, 27)
        Me.remove.TabIndex = 15
        Me.remove.Text = "R&emove"
        Me.remove.UseVisualStyleBackColor = True
        '
        'add
        '
        Me.add.Location = New System.Drawing.Point(255, 336)
        Me.add.Name = "add"
        Me.add.Size = New System.Drawing.Size(88, 27)
        Me.add.TabIndex = 14
        Me.add.Text = "&Add"
        Me.add.UseVisualStyleBackColor = True
        '
        'recommended
        '
        Me.recommended.Location = New System.Drawing.Point(161, 336)
        Me.recommended.Name = "recommended"
        Me.recommended.Size = New System.Drawing.Size(88, 27)
        Me.recommended.TabIndex = 13
        Me.recommended.Text = "&Restore"
        Me.recommended.UseVisualStyleBackColor = True
        '
        'lv_files
        '
        Me.lv_files.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lv_files.FullRowSelect = True
        Me.lv_files.GridLines = True
        Me.lv_files.Location = New System.Drawing.Point(3, 12)
        Me.lv_files.MultiSelect = False
        Me.lv_files.Name = "lv_files"
        Me.lv_files.Size = New System.Drawing.Size(536, 315)
        Me.lv_files.TabIndex = 12
        Me.lv_files.UseCompatibleStateImageBehavior = False
        Me.lv_files.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Extension"
        Me.ColumnHeader1.Width = 129
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 386
        '
        'Button_done
        '
        Me.Button_done.Location = New System.Drawing.Point(443, 336)
        Me.Button_done.Name = "Button_done"
        Me.Button_done.Size = New System.Drawing.Size(88, 27)
        Me.Button_done.TabIndex = 17
        Me.Button_done.Text = "&Done"
        Me.Button_done.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(127, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(542, 372)
        Me.Panel1.TabIndex = 66
        '
        'frm_options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(671, 454)
        Me.Controls.Add(Me.grp_delete_method)
        Me.Controls.Add(Me.grp_options)
        Me.Controls.Add(Me.link_delete)
        Me.Controls.Add(Me.link_file)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - Dust File Cleaner[Preferences]"
        Me.grp_delete_method.ResumeLayout(False)
        Me.grp_delete_method.PerformLayout()
        Me.grp_options.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents link_file As System.Windows.Forms.LinkLabel
    Friend WithEvents link_delete As System.Windows.Forms.LinkLabel
    Friend WithEvents grp_delete_method As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents opt_recycle As System.Windows.Forms.RadioButton
    Friend WithEvents opt_permanant As System.Windows.Forms.RadioButton
    Friend WithEvents grp_options As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents remove As System.Windows.Forms.Button
    Friend WithEvents add As System.Windows.Forms.Button
    Friend WithEvents recommended As System.Windows.Forms.Button
    Friend WithEvents lv_files As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_done As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
