<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If

            If disposing AndAlso Not m_StreamReader Is Nothing Then
                m_StreamReader.Dispose()

            End If

            If disposing AndAlso Not m_StreamWriter Is Nothing Then
                m_StreamWriter.Dispose()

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ProgressBarJoin = New System.Windows.Forms.ProgressBar()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BackgroundWorkerSplit = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerJoin = New System.ComponentModel.BackgroundWorker()
        Me.TimerMessage = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.lbl_join = New System.Windows.Forms.Label()
        Me.lbl_split = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonCancelSplit = New System.Windows.Forms.Button()
        Me.GroupBoxSplitInfo = New System.Windows.Forms.GroupBox()
        Me.LabelSplitFileSize = New System.Windows.Forms.Label()
        Me.LabelSplitNumberOfPieces = New System.Windows.Forms.Label()
        Me.GroupBoxSplitFile = New System.Windows.Forms.GroupBox()
        Me.ButtonBrowseSplitFile = New System.Windows.Forms.Button()
        Me.TextBoxSplitFileName = New System.Windows.Forms.TextBox()
        Me.ButtonSplitFile = New System.Windows.Forms.Button()
        Me.CheckBoxGenerateJoinFile = New System.Windows.Forms.CheckBox()
        Me.GroupBoxSplitFolder = New System.Windows.Forms.GroupBox()
        Me.ButtonBrowseSplitFolder = New System.Windows.Forms.Button()
        Me.TextBoxSplitFolder = New System.Windows.Forms.TextBox()
        Me.GroupBoxNumberOfBytes = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownNumberOfParts = New System.Windows.Forms.NumericUpDown()
        Me.LabelNumberOfFiles = New System.Windows.Forms.Label()
        Me.opt_custom = New System.Windows.Forms.RadioButton()
        Me.opt_dvd = New System.Windows.Forms.RadioButton()
        Me.opt_cd = New System.Windows.Forms.RadioButton()
        Me.LabelNumberOfBytesAfterSplit = New System.Windows.Forms.Label()
        Me.TextBoxNumberOfBytesAfterSplit = New System.Windows.Forms.TextBox()
        Me.ProgressBarSplit = New System.Windows.Forms.ProgressBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonCancelJoin = New System.Windows.Forms.Button()
        Me.GroupBoxJoinInfo = New System.Windows.Forms.GroupBox()
        Me.LabelJoinFileName = New System.Windows.Forms.Label()
        Me.LabelJoinNumberOfPieces = New System.Windows.Forms.Label()
        Me.CheckBoxDeletePieces = New System.Windows.Forms.CheckBox()
        Me.GroupBoxJoinFolder = New System.Windows.Forms.GroupBox()
        Me.ButtonBrowseJoinFolder = New System.Windows.Forms.Button()
        Me.TextBoxJoinFolder = New System.Windows.Forms.TextBox()
        Me.GroupBoxJoinFile = New System.Windows.Forms.GroupBox()
        Me.TextBoxJoinFileName = New System.Windows.Forms.TextBox()
        Me.ButtonBrowseJoinFile = New System.Windows.Forms.Button()
        Me.ButtonJoinFile = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxSplitInfo.SuspendLayout()
        Me.GroupBoxSplitFile.SuspendLayout()
        Me.GroupBoxSplitFolder.SuspendLayout()
        Me.GroupBoxNumberOfBytes.SuspendLayout()
        CType(Me.NumericUpDownNumberOfParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxJoinInfo.SuspendLayout()
        Me.GroupBoxJoinFolder.SuspendLayout()
        Me.GroupBoxJoinFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBarJoin
        '
        Me.ProgressBarJoin.Location = New System.Drawing.Point(466, 480)
        Me.ProgressBarJoin.Name = "ProgressBarJoin"
        Me.ProgressBarJoin.Size = New System.Drawing.Size(205, 12)
        Me.ProgressBarJoin.TabIndex = 3
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelStatus, Me.ToolStripStatusLabelSeparator, Me.ToolStripStatusLabelMessage})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 475)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 17, 0)
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(675, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "statusStrip1"
        '
        'ToolStripStatusLabelStatus
        '
        Me.ToolStripStatusLabelStatus.Name = "ToolStripStatusLabelStatus"
        Me.ToolStripStatusLabelStatus.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabelStatus.Text = "Idle"
        '
        'ToolStripStatusLabelSeparator
        '
        Me.ToolStripStatusLabelSeparator.Name = "ToolStripStatusLabelSeparator"
        Me.ToolStripStatusLabelSeparator.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabelSeparator.Text = "     "
        '
        'ToolStripStatusLabelMessage
        '
        Me.ToolStripStatusLabelMessage.Name = "ToolStripStatusLabelMessage"
        Me.ToolStripStatusLabelMessage.Size = New System.Drawing.Size(609, 17)
        Me.ToolStripStatusLabelMessage.Spring = True
        Me.ToolStripStatusLabelMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BackgroundWorkerSplit
        '
        Me.BackgroundWorkerSplit.WorkerReportsProgress = True
        Me.BackgroundWorkerSplit.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerJoin
        '
        Me.BackgroundWorkerJoin.WorkerReportsProgress = True
        Me.BackgroundWorkerJoin.WorkerSupportsCancellation = True
        '
        'TimerMessage
        '
        Me.TimerMessage.Interval = 10000
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(10, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(306, 34)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "File Splitter and Joiner"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox11.Location = New System.Drawing.Point(25, 125)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 35
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox12.Location = New System.Drawing.Point(25, 85)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 34
        Me.PictureBox12.TabStop = False
        '
        'lbl_join
        '
        Me.lbl_join.AutoSize = True
        Me.lbl_join.BackColor = System.Drawing.Color.Transparent
        Me.lbl_join.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_join.Location = New System.Drawing.Point(50, 129)
        Me.lbl_join.Name = "lbl_join"
        Me.lbl_join.Size = New System.Drawing.Size(49, 15)
        Me.lbl_join.TabIndex = 33
        Me.lbl_join.Text = "Join File"
        '
        'lbl_split
        '
        Me.lbl_split.AutoSize = True
        Me.lbl_split.BackColor = System.Drawing.Color.Transparent
        Me.lbl_split.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_split.ForeColor = System.Drawing.Color.Fuchsia
        Me.lbl_split.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl_split.Location = New System.Drawing.Point(50, 88)
        Me.lbl_split.Name = "lbl_split"
        Me.lbl_split.Size = New System.Drawing.Size(51, 15)
        Me.lbl_split.TabIndex = 32
        Me.lbl_split.Text = "Split File"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ButtonCancelSplit)
        Me.GroupBox1.Controls.Add(Me.GroupBoxSplitInfo)
        Me.GroupBox1.Controls.Add(Me.GroupBoxSplitFile)
        Me.GroupBox1.Controls.Add(Me.ButtonSplitFile)
        Me.GroupBox1.Controls.Add(Me.CheckBoxGenerateJoinFile)
        Me.GroupBox1.Controls.Add(Me.GroupBoxSplitFolder)
        Me.GroupBox1.Controls.Add(Me.GroupBoxNumberOfBytes)
        Me.GroupBox1.Location = New System.Drawing.Point(161, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(510, 403)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        '
        'ButtonCancelSplit
        '
        Me.ButtonCancelSplit.Enabled = False
        Me.ButtonCancelSplit.Location = New System.Drawing.Point(337, 361)
        Me.ButtonCancelSplit.Name = "ButtonCancelSplit"
        Me.ButtonCancelSplit.Size = New System.Drawing.Size(75, 25)
        Me.ButtonCancelSplit.TabIndex = 10
        Me.ButtonCancelSplit.Text = "&Cancel"
        Me.ButtonCancelSplit.UseVisualStyleBackColor = True
        '
        'GroupBoxSplitInfo
        '
        Me.GroupBoxSplitInfo.Controls.Add(Me.LabelSplitFileSize)
        Me.GroupBoxSplitInfo.Controls.Add(Me.LabelSplitNumberOfPieces)
        Me.GroupBoxSplitInfo.Location = New System.Drawing.Point(5, 278)
        Me.GroupBoxSplitInfo.Name = "GroupBoxSplitInfo"
        Me.GroupBoxSplitInfo.Size = New System.Drawing.Size(500, 63)
        Me.GroupBoxSplitInfo.TabIndex = 14
        Me.GroupBoxSplitInfo.TabStop = False
        Me.GroupBoxSplitInfo.Text = "File Info"
        '
        'LabelSplitFileSize
        '
        Me.LabelSplitFileSize.AutoSize = True
        Me.LabelSplitFileSize.Location = New System.Drawing.Point(6, 19)
        Me.LabelSplitFileSize.Name = "LabelSplitFileSize"
        Me.LabelSplitFileSize.Size = New System.Drawing.Size(51, 15)
        Me.LabelSplitFileSize.TabIndex = 0
        Me.LabelSplitFileSize.Text = "File Size:"
        '
        'LabelSplitNumberOfPieces
        '
        Me.LabelSplitNumberOfPieces.AutoSize = True
        Me.LabelSplitNumberOfPieces.Location = New System.Drawing.Point(6, 35)
        Me.LabelSplitNumberOfPieces.Name = "LabelSplitNumberOfPieces"
        Me.LabelSplitNumberOfPieces.Size = New System.Drawing.Size(104, 15)
        Me.LabelSplitNumberOfPieces.TabIndex = 1
        Me.LabelSplitNumberOfPieces.Text = "Number of pieces:"
        '
        'GroupBoxSplitFile
        '
        Me.GroupBoxSplitFile.Controls.Add(Me.ButtonBrowseSplitFile)
        Me.GroupBoxSplitFile.Controls.Add(Me.TextBoxSplitFileName)
        Me.GroupBoxSplitFile.Location = New System.Drawing.Point(5, 10)
        Me.GroupBoxSplitFile.Name = "GroupBoxSplitFile"
        Me.GroupBoxSplitFile.Size = New System.Drawing.Size(500, 51)
        Me.GroupBoxSplitFile.TabIndex = 11
        Me.GroupBoxSplitFile.TabStop = False
        Me.GroupBoxSplitFile.Text = "Select file to split"
        '
        'ButtonBrowseSplitFile
        '
        Me.ButtonBrowseSplitFile.Location = New System.Drawing.Point(451, 17)
        Me.ButtonBrowseSplitFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBrowseSplitFile.Name = "ButtonBrowseSplitFile"
        Me.ButtonBrowseSplitFile.Size = New System.Drawing.Size(41, 26)
        Me.ButtonBrowseSplitFile.TabIndex = 0
        Me.ButtonBrowseSplitFile.Text = "..."
        Me.ButtonBrowseSplitFile.UseVisualStyleBackColor = True
        '
        'TextBoxSplitFileName
        '
        Me.TextBoxSplitFileName.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSplitFileName.Location = New System.Drawing.Point(6, 20)
        Me.TextBoxSplitFileName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxSplitFileName.MaxLength = 1000
        Me.TextBoxSplitFileName.Name = "TextBoxSplitFileName"
        Me.TextBoxSplitFileName.ReadOnly = True
        Me.TextBoxSplitFileName.Size = New System.Drawing.Size(439, 23)
        Me.TextBoxSplitFileName.TabIndex = 1
        '
        'ButtonSplitFile
        '
        Me.ButtonSplitFile.Enabled = False
        Me.ButtonSplitFile.Location = New System.Drawing.Point(418, 361)
        Me.ButtonSplitFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonSplitFile.Name = "ButtonSplitFile"
        Me.ButtonSplitFile.Size = New System.Drawing.Size(75, 25)
        Me.ButtonSplitFile.TabIndex = 9
        Me.ButtonSplitFile.Text = "&Split File"
        Me.ButtonSplitFile.UseVisualStyleBackColor = True
        '
        'CheckBoxGenerateJoinFile
        '
        Me.CheckBoxGenerateJoinFile.AutoSize = True
        Me.CheckBoxGenerateJoinFile.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBoxGenerateJoinFile.Checked = True
        Me.CheckBoxGenerateJoinFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGenerateJoinFile.Location = New System.Drawing.Point(201, 369)
        Me.CheckBoxGenerateJoinFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxGenerateJoinFile.Name = "CheckBoxGenerateJoinFile"
        Me.CheckBoxGenerateJoinFile.Size = New System.Drawing.Size(119, 19)
        Me.CheckBoxGenerateJoinFile.TabIndex = 15
        Me.CheckBoxGenerateJoinFile.Text = "Generate .Join file"
        Me.CheckBoxGenerateJoinFile.UseVisualStyleBackColor = True
        Me.CheckBoxGenerateJoinFile.Visible = False
        '
        'GroupBoxSplitFolder
        '
        Me.GroupBoxSplitFolder.Controls.Add(Me.ButtonBrowseSplitFolder)
        Me.GroupBoxSplitFolder.Controls.Add(Me.TextBoxSplitFolder)
        Me.GroupBoxSplitFolder.Location = New System.Drawing.Point(5, 68)
        Me.GroupBoxSplitFolder.Name = "GroupBoxSplitFolder"
        Me.GroupBoxSplitFolder.Size = New System.Drawing.Size(500, 51)
        Me.GroupBoxSplitFolder.TabIndex = 12
        Me.GroupBoxSplitFolder.TabStop = False
        Me.GroupBoxSplitFolder.Text = "Save pieces in folder"
        '
        'ButtonBrowseSplitFolder
        '
        Me.ButtonBrowseSplitFolder.Location = New System.Drawing.Point(451, 17)
        Me.ButtonBrowseSplitFolder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBrowseSplitFolder.Name = "ButtonBrowseSplitFolder"
        Me.ButtonBrowseSplitFolder.Size = New System.Drawing.Size(41, 26)
        Me.ButtonBrowseSplitFolder.TabIndex = 0
        Me.ButtonBrowseSplitFolder.Text = "..."
        Me.ButtonBrowseSplitFolder.UseVisualStyleBackColor = True
        '
        'TextBoxSplitFolder
        '
        Me.TextBoxSplitFolder.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxSplitFolder.Location = New System.Drawing.Point(6, 20)
        Me.TextBoxSplitFolder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxSplitFolder.MaxLength = 1000
        Me.TextBoxSplitFolder.Name = "TextBoxSplitFolder"
        Me.TextBoxSplitFolder.ReadOnly = True
        Me.TextBoxSplitFolder.Size = New System.Drawing.Size(439, 23)
        Me.TextBoxSplitFolder.TabIndex = 1
        '
        'GroupBoxNumberOfBytes
        '
        Me.GroupBoxNumberOfBytes.Controls.Add(Me.NumericUpDownNumberOfParts)
        Me.GroupBoxNumberOfBytes.Controls.Add(Me.LabelNumberOfFiles)
        Me.GroupBoxNumberOfBytes.Controls.Add(Me.opt_custom)
        Me.GroupBoxNumberOfBytes.Controls.Add(Me.opt_dvd)
        Me.GroupBoxNumberOfBytes.Controls.Add(Me.opt_cd)
        Me.GroupBoxNumberOfBytes.Controls.Add(Me.LabelNumberOfBytesAfterSplit)
        Me.GroupBoxNumberOfBytes.Controls.Add(Me.TextBoxNumberOfBytesAfterSplit)
        Me.GroupBoxNumberOfBytes.Location = New System.Drawing.Point(5, 130)
        Me.GroupBoxNumberOfBytes.Name = "GroupBoxNumberOfBytes"
        Me.GroupBoxNumberOfBytes.Size = New System.Drawing.Size(500, 146)
        Me.GroupBoxNumberOfBytes.TabIndex = 13
        Me.GroupBoxNumberOfBytes.TabStop = False
        Me.GroupBoxNumberOfBytes.Text = "Number of bytes after split occurs"
        '
        'NumericUpDownNumberOfParts
        '
        Me.NumericUpDownNumberOfParts.Location = New System.Drawing.Point(445, 23)
        Me.NumericUpDownNumberOfParts.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownNumberOfParts.Name = "NumericUpDownNumberOfParts"
        Me.NumericUpDownNumberOfParts.Size = New System.Drawing.Size(47, 23)
        Me.NumericUpDownNumberOfParts.TabIndex = 18
        Me.NumericUpDownNumberOfParts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownNumberOfParts.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelNumberOfFiles
        '
        Me.LabelNumberOfFiles.AutoSize = True
        Me.LabelNumberOfFiles.Location = New System.Drawing.Point(230, 27)
        Me.LabelNumberOfFiles.Name = "LabelNumberOfFiles"
        Me.LabelNumberOfFiles.Size = New System.Drawing.Size(209, 15)
        Me.LabelNumberOfFiles.TabIndex = 19
        Me.LabelNumberOfFiles.Text = "Number of equal size files to split into:"
        '
        'opt_custom
        '
        Me.opt_custom.AutoSize = True
        Me.opt_custom.Location = New System.Drawing.Point(8, 105)
        Me.opt_custom.Name = "opt_custom"
        Me.opt_custom.Size = New System.Drawing.Size(90, 19)
        Me.opt_custom.TabIndex = 4
        Me.opt_custom.Text = "Custom Size"
        Me.opt_custom.UseVisualStyleBackColor = True
        '
        'opt_dvd
        '
        Me.opt_dvd.AutoSize = True
        Me.opt_dvd.Location = New System.Drawing.Point(7, 65)
        Me.opt_dvd.Name = "opt_dvd"
        Me.opt_dvd.Size = New System.Drawing.Size(124, 19)
        Me.opt_dvd.TabIndex = 3
        Me.opt_dvd.Text = "DVD Size(4400 MB)"
        Me.opt_dvd.UseVisualStyleBackColor = True
        '
        'opt_cd
        '
        Me.opt_cd.AutoSize = True
        Me.opt_cd.Location = New System.Drawing.Point(7, 25)
        Me.opt_cd.Name = "opt_cd"
        Me.opt_cd.Size = New System.Drawing.Size(111, 19)
        Me.opt_cd.TabIndex = 2
        Me.opt_cd.Text = "CD Size(650 MB)"
        Me.opt_cd.UseVisualStyleBackColor = True
        '
        'LabelNumberOfBytesAfterSplit
        '
        Me.LabelNumberOfBytesAfterSplit.AutoSize = True
        Me.LabelNumberOfBytesAfterSplit.ForeColor = System.Drawing.Color.Gray
        Me.LabelNumberOfBytesAfterSplit.Location = New System.Drawing.Point(216, 105)
        Me.LabelNumberOfBytesAfterSplit.Name = "LabelNumberOfBytesAfterSplit"
        Me.LabelNumberOfBytesAfterSplit.Size = New System.Drawing.Size(0, 15)
        Me.LabelNumberOfBytesAfterSplit.TabIndex = 1
        '
        'TextBoxNumberOfBytesAfterSplit
        '
        Me.TextBoxNumberOfBytesAfterSplit.Enabled = False
        Me.TextBoxNumberOfBytesAfterSplit.Location = New System.Drawing.Point(104, 103)
        Me.TextBoxNumberOfBytesAfterSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxNumberOfBytesAfterSplit.MaxLength = 14
        Me.TextBoxNumberOfBytesAfterSplit.Name = "TextBoxNumberOfBytesAfterSplit"
        Me.TextBoxNumberOfBytesAfterSplit.Size = New System.Drawing.Size(106, 23)
        Me.TextBoxNumberOfBytesAfterSplit.TabIndex = 0
        Me.TextBoxNumberOfBytesAfterSplit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ProgressBarSplit
        '
        Me.ProgressBarSplit.Location = New System.Drawing.Point(466, 480)
        Me.ProgressBarSplit.Name = "ProgressBarSplit"
        Me.ProgressBarSplit.Size = New System.Drawing.Size(205, 12)
        Me.ProgressBarSplit.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ButtonCancelJoin)
        Me.GroupBox2.Controls.Add(Me.GroupBoxJoinInfo)
        Me.GroupBox2.Controls.Add(Me.CheckBoxDeletePieces)
        Me.GroupBox2.Controls.Add(Me.GroupBoxJoinFolder)
        Me.GroupBox2.Controls.Add(Me.GroupBoxJoinFile)
        Me.GroupBox2.Controls.Add(Me.ButtonJoinFile)
        Me.GroupBox2.Location = New System.Drawing.Point(161, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(510, 403)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'ButtonCancelJoin
        '
        Me.ButtonCancelJoin.Enabled = False
        Me.ButtonCancelJoin.Location = New System.Drawing.Point(337, 361)
        Me.ButtonCancelJoin.Name = "ButtonCancelJoin"
        Me.ButtonCancelJoin.Size = New System.Drawing.Size(75, 25)
        Me.ButtonCancelJoin.TabIndex = 8
        Me.ButtonCancelJoin.Text = "&Cancel"
        Me.ButtonCancelJoin.UseVisualStyleBackColor = True
        '
        'GroupBoxJoinInfo
        '
        Me.GroupBoxJoinInfo.Controls.Add(Me.LabelJoinFileName)
        Me.GroupBoxJoinInfo.Controls.Add(Me.LabelJoinNumberOfPieces)
        Me.GroupBoxJoinInfo.Location = New System.Drawing.Point(5, 130)
        Me.GroupBoxJoinInfo.Name = "GroupBoxJoinInfo"
        Me.GroupBoxJoinInfo.Size = New System.Drawing.Size(500, 75)
        Me.GroupBoxJoinInfo.TabIndex = 10
        Me.GroupBoxJoinInfo.TabStop = False
        Me.GroupBoxJoinInfo.Text = "Info (.Join file content)"
        '
        'LabelJoinFileName
        '
        Me.LabelJoinFileName.AutoSize = True
        Me.LabelJoinFileName.Location = New System.Drawing.Point(6, 22)
        Me.LabelJoinFileName.Name = "LabelJoinFileName"
        Me.LabelJoinFileName.Size = New System.Drawing.Size(63, 15)
        Me.LabelJoinFileName.TabIndex = 1
        Me.LabelJoinFileName.Text = "File Name:"
        '
        'LabelJoinNumberOfPieces
        '
        Me.LabelJoinNumberOfPieces.AutoSize = True
        Me.LabelJoinNumberOfPieces.Location = New System.Drawing.Point(6, 43)
        Me.LabelJoinNumberOfPieces.Name = "LabelJoinNumberOfPieces"
        Me.LabelJoinNumberOfPieces.Size = New System.Drawing.Size(104, 15)
        Me.LabelJoinNumberOfPieces.TabIndex = 0
        Me.LabelJoinNumberOfPieces.Text = "Number of pieces:"
        '
        'CheckBoxDeletePieces
        '
        Me.CheckBoxDeletePieces.AutoSize = True
        Me.CheckBoxDeletePieces.Location = New System.Drawing.Point(20, 228)
        Me.CheckBoxDeletePieces.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxDeletePieces.Name = "CheckBoxDeletePieces"
        Me.CheckBoxDeletePieces.Size = New System.Drawing.Size(162, 19)
        Me.CheckBoxDeletePieces.TabIndex = 7
        Me.CheckBoxDeletePieces.Text = "Delete pieces after joining"
        Me.CheckBoxDeletePieces.UseVisualStyleBackColor = True
        Me.CheckBoxDeletePieces.Visible = False
        '
        'GroupBoxJoinFolder
        '
        Me.GroupBoxJoinFolder.Controls.Add(Me.ButtonBrowseJoinFolder)
        Me.GroupBoxJoinFolder.Controls.Add(Me.TextBoxJoinFolder)
        Me.GroupBoxJoinFolder.Location = New System.Drawing.Point(5, 68)
        Me.GroupBoxJoinFolder.Name = "GroupBoxJoinFolder"
        Me.GroupBoxJoinFolder.Size = New System.Drawing.Size(500, 51)
        Me.GroupBoxJoinFolder.TabIndex = 11
        Me.GroupBoxJoinFolder.TabStop = False
        Me.GroupBoxJoinFolder.Text = "Save joined file in folder"
        '
        'ButtonBrowseJoinFolder
        '
        Me.ButtonBrowseJoinFolder.Location = New System.Drawing.Point(451, 17)
        Me.ButtonBrowseJoinFolder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBrowseJoinFolder.Name = "ButtonBrowseJoinFolder"
        Me.ButtonBrowseJoinFolder.Size = New System.Drawing.Size(41, 26)
        Me.ButtonBrowseJoinFolder.TabIndex = 0
        Me.ButtonBrowseJoinFolder.Text = "..."
        Me.ButtonBrowseJoinFolder.UseVisualStyleBackColor = True
        '
        'TextBoxJoinFolder
        '
        Me.TextBoxJoinFolder.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxJoinFolder.Location = New System.Drawing.Point(6, 20)
        Me.TextBoxJoinFolder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxJoinFolder.MaxLength = 1000
        Me.TextBoxJoinFolder.Name = "TextBoxJoinFolder"
        Me.TextBoxJoinFolder.ReadOnly = True
        Me.TextBoxJoinFolder.Size = New System.Drawing.Size(439, 23)
        Me.TextBoxJoinFolder.TabIndex = 1
        '
        'GroupBoxJoinFile
        '
        Me.GroupBoxJoinFile.Controls.Add(Me.TextBoxJoinFileName)
        Me.GroupBoxJoinFile.Controls.Add(Me.ButtonBrowseJoinFile)
        Me.GroupBoxJoinFile.Location = New System.Drawing.Point(5, 10)
        Me.GroupBoxJoinFile.Name = "GroupBoxJoinFile"
        Me.GroupBoxJoinFile.Size = New System.Drawing.Size(500, 51)
        Me.GroupBoxJoinFile.TabIndex = 12
        Me.GroupBoxJoinFile.TabStop = False
        Me.GroupBoxJoinFile.Text = "Browse for .Join file"
        '
        'TextBoxJoinFileName
        '
        Me.TextBoxJoinFileName.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxJoinFileName.Location = New System.Drawing.Point(6, 20)
        Me.TextBoxJoinFileName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxJoinFileName.MaxLength = 1000
        Me.TextBoxJoinFileName.Name = "TextBoxJoinFileName"
        Me.TextBoxJoinFileName.ReadOnly = True
        Me.TextBoxJoinFileName.Size = New System.Drawing.Size(439, 23)
        Me.TextBoxJoinFileName.TabIndex = 1
        '
        'ButtonBrowseJoinFile
        '
        Me.ButtonBrowseJoinFile.Location = New System.Drawing.Point(451, 17)
        Me.ButtonBrowseJoinFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBrowseJoinFile.Name = "ButtonBrowseJoinFile"
        Me.ButtonBrowseJoinFile.Size = New System.Drawing.Size(41, 26)
        Me.ButtonBrowseJoinFile.TabIndex = 0
        Me.ButtonBrowseJoinFile.Text = "..."
        Me.ButtonBrowseJoinFile.UseVisualStyleBackColor = True
        '
        'ButtonJoinFile
        '
        Me.ButtonJoinFile.Enabled = False
        Me.ButtonJoinFile.Location = New System.Drawing.Point(418, 361)
        Me.ButtonJoinFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonJoinFile.Name = "ButtonJoinFile"
        Me.ButtonJoinFile.Size = New System.Drawing.Size(75, 25)
        Me.ButtonJoinFile.TabIndex = 9
        Me.ButtonJoinFile.Text = "&Join File"
        Me.ButtonJoinFile.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(675, 497)
        Me.Controls.Add(Me.ProgressBarSplit)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.lbl_join)
        Me.Controls.Add(Me.ProgressBarJoin)
        Me.Controls.Add(Me.lbl_split)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7 Expert - File Splitter and Joiner"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxSplitInfo.ResumeLayout(False)
        Me.GroupBoxSplitInfo.PerformLayout()
        Me.GroupBoxSplitFile.ResumeLayout(False)
        Me.GroupBoxSplitFile.PerformLayout()
        Me.GroupBoxSplitFolder.ResumeLayout(False)
        Me.GroupBoxSplitFolder.PerformLayout()
        Me.GroupBoxNumberOfBytes.ResumeLayout(False)
        Me.GroupBoxNumberOfBytes.PerformLayout()
        CType(Me.NumericUpDownNumberOfParts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxJoinInfo.ResumeLayout(False)
        Me.GroupBoxJoinInfo.PerformLayout()
        Me.GroupBoxJoinFolder.ResumeLayout(False)
        Me.GroupBoxJoinFolder.PerformLayout()
        Me.GroupBoxJoinFile.ResumeLayout(False)
        Me.GroupBoxJoinFile.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents ProgressBarJoin As System.Windows.Forms.ProgressBar
    Private WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents ToolStripStatusLabelStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BackgroundWorkerSplit As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorkerJoin As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripStatusLabelMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerMessage As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_join As System.Windows.Forms.Label
    Friend WithEvents lbl_split As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents ProgressBarSplit As System.Windows.Forms.ProgressBar
    Private WithEvents ButtonCancelSplit As System.Windows.Forms.Button
    Private WithEvents GroupBoxSplitInfo As System.Windows.Forms.GroupBox
    Private WithEvents LabelSplitFileSize As System.Windows.Forms.Label
    Private WithEvents LabelSplitNumberOfPieces As System.Windows.Forms.Label
    Private WithEvents GroupBoxSplitFile As System.Windows.Forms.GroupBox
    Private WithEvents ButtonBrowseSplitFile As System.Windows.Forms.Button
    Private WithEvents TextBoxSplitFileName As System.Windows.Forms.TextBox
    Private WithEvents ButtonSplitFile As System.Windows.Forms.Button
    Private WithEvents CheckBoxGenerateJoinFile As System.Windows.Forms.CheckBox
    Private WithEvents GroupBoxSplitFolder As System.Windows.Forms.GroupBox
    Private WithEvents ButtonBrowseSplitFolder As System.Windows.Forms.Button
    Private WithEvents TextBoxSplitFolder As System.Windows.Forms.TextBox
    Private WithEvents GroupBoxNumberOfBytes As System.Windows.Forms.GroupBox
    Private WithEvents LabelNumberOfBytesAfterSplit As System.Windows.Forms.Label
    Private WithEvents TextBoxNumberOfBytesAfterSplit As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents ButtonCancelJoin As System.Windows.Forms.Button
    Private WithEvents GroupBoxJoinInfo As System.Windows.Forms.GroupBox
    Private WithEvents LabelJoinFileName As System.Windows.Forms.Label
    Private WithEvents LabelJoinNumberOfPieces As System.Windows.Forms.Label
    Private WithEvents CheckBoxDeletePieces As System.Windows.Forms.CheckBox
    Private WithEvents GroupBoxJoinFolder As System.Windows.Forms.GroupBox
    Private WithEvents ButtonBrowseJoinFolder As System.Windows.Forms.Button
    Private WithEvents TextBoxJoinFolder As System.Windows.Forms.TextBox
    Private WithEvents GroupBoxJoinFile As System.Windows.Forms.GroupBox
    Private WithEvents TextBoxJoinFileName As System.Windows.Forms.TextBox
    Private WithEvents ButtonBrowseJoinFile As System.Windows.Forms.Button
    Private WithEvents ButtonJoinFile As System.Windows.Forms.Button
    Friend WithEvents opt_custom As System.Windows.Forms.RadioButton
    Friend WithEvents opt_dvd As System.Windows.Forms.RadioButton
    Friend WithEvents opt_cd As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownNumberOfParts As System.Windows.Forms.NumericUpDown
    Private WithEvents LabelNumberOfFiles As System.Windows.Forms.Label

End Class
