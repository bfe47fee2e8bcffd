<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Oem_info_customize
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
        Me.LabelOemLogo = New System.Windows.Forms.Label
        Me.LabelOperatingSystem = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBoxOemLogo = New System.Windows.Forms.PictureBox
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt_installed_company = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_organition = New System.Windows.Forms.TextBox
        Me.txtowner = New System.Windows.Forms.TextBox
        Me.txt_build_number = New System.Windows.Forms.TextBox
        Me.txt_version = New System.Windows.Forms.TextBox
        Me.txt_install_name = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxlogo = New System.Windows.Forms.TextBox
        Me.ButtonChangeOemLogo = New System.Windows.Forms.Button
        Me.TextBoxSupportWebsite = New System.Windows.Forms.TextBox
        Me.TextBoxSupportPhoneNumber = New System.Windows.Forms.TextBox
        Me.TextBoxSupportHours = New System.Windows.Forms.TextBox
        Me.TextBoxModel = New System.Windows.Forms.TextBox
        Me.TextBoxManufacturer = New System.Windows.Forms.TextBox
        Me.LabelSupportWebsite = New System.Windows.Forms.Label
        Me.LabelSupportPhoneNumber = New System.Windows.Forms.Label
        Me.LabelSupportHours = New System.Windows.Forms.Label
        Me.LabelModel = New System.Windows.Forms.Label
        Me.LabelManufacturer = New System.Windows.Forms.Label
        Me.ButtonApply = New System.Windows.Forms.Button
        CType(Me.PictureBoxOemLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelOemLogo
        '
        Me.LabelOemLogo.AutoSize = True
        Me.LabelOemLogo.Location = New System.Drawing.Point(484, 20)
        Me.LabelOemLogo.Name = "LabelOemLogo"
        Me.LabelOemLogo.Size = New System.Drawing.Size(63, 15)
        Me.LabelOemLogo.TabIndex = 64
        Me.LabelOemLogo.Text = "OEM Logo"
        '
        'LabelOperatingSystem
        '
        Me.LabelOperatingSystem.AutoSize = True
        Me.LabelOperatingSystem.Location = New System.Drawing.Point(126, 526)
        Me.LabelOperatingSystem.Name = "LabelOperatingSystem"
        Me.LabelOperatingSystem.Size = New System.Drawing.Size(0, 15)
        Me.LabelOperatingSystem.TabIndex = 59
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Bitmap Images(*.bmp)|*.bmp"
        '
        'PictureBoxOemLogo
        '
        Me.PictureBoxOemLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxOemLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxOemLogo.Location = New System.Drawing.Point(447, 39)
        Me.PictureBoxOemLogo.MaximumSize = New System.Drawing.Size(140, 138)
        Me.PictureBoxOemLogo.MinimumSize = New System.Drawing.Size(140, 138)
        Me.PictureBoxOemLogo.Name = "PictureBoxOemLogo"
        Me.PictureBoxOemLogo.Size = New System.Drawing.Size(140, 138)
        Me.PictureBoxOemLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOemLogo.TabIndex = 89
        Me.PictureBoxOemLogo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxOemLogo, "Logo displayed in System applet")
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(530, 407)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(87, 30)
        Me.ButtonSave.TabIndex = 105
        Me.ButtonSave.Text = "&Restore"
        Me.ToolTip1.SetToolTip(Me.ButtonSave, "Save changed default values.")
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.ButtonSave)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.ButtonApply)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.TabIndex = 74
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_installed_company)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txt_organition)
        Me.GroupBox3.Controls.Add(Me.txtowner)
        Me.GroupBox3.Controls.Add(Me.txt_build_number)
        Me.GroupBox3.Controls.Add(Me.txt_version)
        Me.GroupBox3.Controls.Add(Me.txt_install_name)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(623, 146)
        Me.GroupBox3.TabIndex = 106
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Operating System Info"
        '
        'txt_installed_company
        '
        Me.txt_installed_company.Location = New System.Drawing.Point(402, 104)
        Me.txt_installed_company.Name = "txt_installed_company"
        Me.txt_installed_company.Size = New System.Drawing.Size(212, 23)
        Me.txt_installed_company.TabIndex = 103
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(308, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 14)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "Install Company"
        '
        'txt_organition
        '
        Me.txt_organition.Location = New System.Drawing.Point(402, 64)
        Me.txt_organition.Name = "txt_organition"
        Me.txt_organition.Size = New System.Drawing.Size(212, 23)
        Me.txt_organition.TabIndex = 100
        '
        'txtowner
        '
        Me.txtowner.Location = New System.Drawing.Point(402, 24)
        Me.txtowner.Name = "txtowner"
        Me.txtowner.Size = New System.Drawing.Size(212, 23)
        Me.txtowner.TabIndex = 99
        '
        'txt_build_number
        '
        Me.txt_build_number.Location = New System.Drawing.Point(90, 104)
        Me.txt_build_number.Name = "txt_build_number"
        Me.txt_build_number.Size = New System.Drawing.Size(212, 23)
        Me.txt_build_number.TabIndex = 98
        '
        'txt_version
        '
        Me.txt_version.Location = New System.Drawing.Point(90, 64)
        Me.txt_version.Name = "txt_version"
        Me.txt_version.Size = New System.Drawing.Size(212, 23)
        Me.txt_version.TabIndex = 97
        '
        'txt_install_name
        '
        Me.txt_install_name.Location = New System.Drawing.Point(89, 27)
        Me.txt_install_name.Name = "txt_install_name"
        Me.txt_install_name.Size = New System.Drawing.Size(212, 23)
        Me.txt_install_name.TabIndex = 96
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(319, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 14)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Organization"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(353, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 14)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Owner"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 14)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "Buid Number"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(36, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 14)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "Version"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 14)
        Me.Label6.TabIndex = 91
        Me.Label6.Text = "Install Name"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextBoxlogo)
        Me.GroupBox2.Controls.Add(Me.ButtonChangeOemLogo)
        Me.GroupBox2.Controls.Add(Me.TextBoxSupportWebsite)
        Me.GroupBox2.Controls.Add(Me.LabelOemLogo)
        Me.GroupBox2.Controls.Add(Me.TextBoxSupportPhoneNumber)
        Me.GroupBox2.Controls.Add(Me.TextBoxSupportHours)
        Me.GroupBox2.Controls.Add(Me.TextBoxModel)
        Me.GroupBox2.Controls.Add(Me.TextBoxManufacturer)
        Me.GroupBox2.Controls.Add(Me.LabelSupportWebsite)
        Me.GroupBox2.Controls.Add(Me.LabelSupportPhoneNumber)
        Me.GroupBox2.Controls.Add(Me.LabelSupportHours)
        Me.GroupBox2.Controls.Add(Me.LabelModel)
        Me.GroupBox2.Controls.Add(Me.LabelManufacturer)
        Me.GroupBox2.Controls.Add(Me.PictureBoxOemLogo)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 166)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(623, 231)
        Me.GroupBox2.TabIndex = 65
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "OEM Info"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(143, 195)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 14)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "Logo"
        '
        'TextBoxlogo
        '
        Me.TextBoxlogo.BackColor = System.Drawing.Color.White
        Me.TextBoxlogo.Location = New System.Drawing.Point(189, 192)
        Me.TextBoxlogo.Name = "TextBoxlogo"
        Me.TextBoxlogo.ReadOnly = True
        Me.TextBoxlogo.Size = New System.Drawing.Size(212, 23)
        Me.TextBoxlogo.TabIndex = 101
        '
        'ButtonChangeOemLogo
        '
        Me.ButtonChangeOemLogo.Location = New System.Drawing.Point(524, 183)
        Me.ButtonChangeOemLogo.Name = "ButtonChangeOemLogo"
        Me.ButtonChangeOemLogo.Size = New System.Drawing.Size(63, 27)
        Me.ButtonChangeOemLogo.TabIndex = 90
        Me.ButtonChangeOemLogo.Text = "&Find"
        Me.ButtonChangeOemLogo.UseVisualStyleBackColor = True
        '
        'TextBoxSupportWebsite
        '
        Me.TextBoxSupportWebsite.Location = New System.Drawing.Point(189, 153)
        Me.TextBoxSupportWebsite.Name = "TextBoxSupportWebsite"
        Me.TextBoxSupportWebsite.Size = New System.Drawing.Size(212, 23)
        Me.TextBoxSupportWebsite.TabIndex = 100
        Me.TextBoxSupportWebsite.Text = "http://www."
        '
        'TextBoxSupportPhoneNumber
        '
        Me.TextBoxSupportPhoneNumber.Location = New System.Drawing.Point(189, 119)
        Me.TextBoxSupportPhoneNumber.Name = "TextBoxSupportPhoneNumber"
        Me.TextBoxSupportPhoneNumber.Size = New System.Drawing.Size(212, 23)
        Me.TextBoxSupportPhoneNumber.TabIndex = 99
        '
        'TextBoxSupportHours
        '
        Me.TextBoxSupportHours.Location = New System.Drawing.Point(189, 87)
        Me.TextBoxSupportHours.Name = "TextBoxSupportHours"
        Me.TextBoxSupportHours.Size = New System.Drawing.Size(212, 23)
        Me.TextBoxSupportHours.TabIndex = 98
        '
        'TextBoxModel
        '
        Me.TextBoxModel.Location = New System.Drawing.Point(189, 52)
        Me.TextBoxModel.Name = "TextBoxModel"
        Me.TextBoxModel.Size = New System.Drawing.Size(212, 23)
        Me.TextBoxModel.TabIndex = 97
        '
        'TextBoxManufacturer
        '
        Me.TextBoxManufacturer.Location = New System.Drawing.Point(189, 18)
        Me.TextBoxManufacturer.Name = "TextBoxManufacturer"
        Me.TextBoxManufacturer.Size = New System.Drawing.Size(212, 23)
        Me.TextBoxManufacturer.TabIndex = 96
        '
        'LabelSupportWebsite
        '
        Me.LabelSupportWebsite.AutoSize = True
        Me.LabelSupportWebsite.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupportWebsite.Location = New System.Drawing.Point(86, 160)
        Me.LabelSupportWebsite.Name = "LabelSupportWebsite"
        Me.LabelSupportWebsite.Size = New System.Drawing.Size(96, 14)
        Me.LabelSupportWebsite.TabIndex = 95
        Me.LabelSupportWebsite.Text = "Support Website"
        '
        'LabelSupportPhoneNumber
        '
        Me.LabelSupportPhoneNumber.AutoSize = True
        Me.LabelSupportPhoneNumber.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupportPhoneNumber.Location = New System.Drawing.Point(51, 125)
        Me.LabelSupportPhoneNumber.Name = "LabelSupportPhoneNumber"
        Me.LabelSupportPhoneNumber.Size = New System.Drawing.Size(132, 14)
        Me.LabelSupportPhoneNumber.TabIndex = 94
        Me.LabelSupportPhoneNumber.Text = "Support Phone Number"
        '
        'LabelSupportHours
        '
        Me.LabelSupportHours.AutoSize = True
        Me.LabelSupportHours.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupportHours.Location = New System.Drawing.Point(98, 93)
        Me.LabelSupportHours.Name = "LabelSupportHours"
        Me.LabelSupportHours.Size = New System.Drawing.Size(85, 14)
        Me.LabelSupportHours.TabIndex = 93
        Me.LabelSupportHours.Text = "Support Hours"
        '
        'LabelModel
        '
        Me.LabelModel.AutoSize = True
        Me.LabelModel.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModel.Location = New System.Drawing.Point(143, 56)
        Me.LabelModel.Name = "LabelModel"
        Me.LabelModel.Size = New System.Drawing.Size(40, 14)
        Me.LabelModel.TabIndex = 92
        Me.LabelModel.Text = "Model"
        '
        'LabelManufacturer
        '
        Me.LabelManufacturer.AutoSize = True
        Me.LabelManufacturer.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelManufacturer.Location = New System.Drawing.Point(104, 25)
        Me.LabelManufacturer.Name = "LabelManufacturer"
        Me.LabelManufacturer.Size = New System.Drawing.Size(79, 14)
        Me.LabelManufacturer.TabIndex = 91
        Me.LabelManufacturer.Text = "Manufacturer"
        '
        'ButtonApply
        '
        Me.ButtonApply.Location = New System.Drawing.Point(429, 407)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(87, 30)
        Me.ButtonApply.TabIndex = 104
        Me.ButtonApply.Text = "&Apply"
        Me.ButtonApply.UseVisualStyleBackColor = True
        '
        'Oem_info_customize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelOperatingSystem)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "Oem_info_customize"
        Me.Size = New System.Drawing.Size(650, 450)
        CType(Me.PictureBoxOemLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelOemLogo As System.Windows.Forms.Label
    Friend WithEvents LabelOperatingSystem As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonChangeOemLogo As System.Windows.Forms.Button
    Friend WithEvents PictureBoxOemLogo As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxSupportWebsite As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSupportPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSupportHours As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxModel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents LabelSupportWebsite As System.Windows.Forms.Label
    Friend WithEvents LabelSupportPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents LabelSupportHours As System.Windows.Forms.Label
    Friend WithEvents LabelModel As System.Windows.Forms.Label
    Friend WithEvents LabelManufacturer As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_organition As System.Windows.Forms.TextBox
    Friend WithEvents txtowner As System.Windows.Forms.TextBox
    Friend WithEvents txt_build_number As System.Windows.Forms.TextBox
    Friend WithEvents txt_version As System.Windows.Forms.TextBox
    Friend WithEvents txt_install_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_installed_company As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxlogo As System.Windows.Forms.TextBox

End Class
