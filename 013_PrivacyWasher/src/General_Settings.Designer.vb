<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class General_Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(General_Settings))
        Me.Button_clean = New System.Windows.Forms.Button()
        Me.disable_recent_history = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.disable_tracking = New System.Windows.Forms.CheckBox()
        Me.disable_search_suggestions = New System.Windows.Forms.CheckBox()
        Me.Clean_when_exists = New System.Windows.Forms.CheckBox()
        Me.Button_launch = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_clean
        '
        Me.Button_clean.Location = New System.Drawing.Point(551, 410)
        Me.Button_clean.Name = "Button_clean"
        Me.Button_clean.Size = New System.Drawing.Size(93, 30)
        Me.Button_clean.TabIndex = 7
        Me.Button_clean.Text = "&Restore"
        Me.Button_clean.UseVisualStyleBackColor = True
        '
        'disable_recent_history
        '
        Me.disable_recent_history.AutoSize = True
        Me.disable_recent_history.Location = New System.Drawing.Point(23, 126)
        Me.disable_recent_history.Name = "disable_recent_history"
        Me.disable_recent_history.Size = New System.Drawing.Size(208, 19)
        Me.disable_recent_history.TabIndex = 6
        Me.disable_recent_history.Text = "Disable Recent Documents History"
        Me.disable_recent_history.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Button_clean)
        Me.GroupBox1.Controls.Add(Me.Button_launch)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(660, 455)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.disable_tracking)
        Me.GroupBox2.Controls.Add(Me.disable_recent_history)
        Me.GroupBox2.Controls.Add(Me.disable_search_suggestions)
        Me.GroupBox2.Controls.Add(Me.Clean_when_exists)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(647, 212)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Explorer Settings"
        '
        'disable_tracking
        '
        Me.disable_tracking.AutoSize = True
        Me.disable_tracking.Location = New System.Drawing.Point(23, 31)
        Me.disable_tracking.Name = "disable_tracking"
        Me.disable_tracking.Size = New System.Drawing.Size(207, 19)
        Me.disable_tracking.TabIndex = 9
        Me.disable_tracking.Text = "Disable tracking opened programs"
        Me.disable_tracking.UseVisualStyleBackColor = True
        '
        'disable_search_suggestions
        '
        Me.disable_search_suggestions.AutoSize = True
        Me.disable_search_suggestions.Location = New System.Drawing.Point(23, 76)
        Me.disable_search_suggestions.Name = "disable_search_suggestions"
        Me.disable_search_suggestions.Size = New System.Drawing.Size(188, 19)
        Me.disable_search_suggestions.TabIndex = 10
        Me.disable_search_suggestions.Text = "Disable Searchbox Suggestions"
        Me.disable_search_suggestions.UseVisualStyleBackColor = True
        '
        'Clean_when_exists
        '
        Me.Clean_when_exists.AutoSize = True
        Me.Clean_when_exists.Location = New System.Drawing.Point(23, 171)
        Me.Clean_when_exists.Name = "Clean_when_exists"
        Me.Clean_when_exists.Size = New System.Drawing.Size(269, 19)
        Me.Clean_when_exists.TabIndex = 8
        Me.Clean_when_exists.Text = "Clear Recent Documents when windows exists"
        Me.Clean_when_exists.UseVisualStyleBackColor = True
        '
        'Button_launch
        '
        Me.Button_launch.Location = New System.Drawing.Point(450, 410)
        Me.Button_launch.Name = "Button_launch"
        Me.Button_launch.Size = New System.Drawing.Size(93, 30)
        Me.Button_launch.TabIndex = 5
        Me.Button_launch.Text = "&Save"
        Me.Button_launch.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 244)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(185, 183)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'General_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "General_Settings"
        Me.Size = New System.Drawing.Size(668, 459)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_clean As System.Windows.Forms.Button
    Friend WithEvents disable_recent_history As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_launch As System.Windows.Forms.Button
    Friend WithEvents disable_search_suggestions As System.Windows.Forms.CheckBox
    Friend WithEvents disable_tracking As System.Windows.Forms.CheckBox
    Friend WithEvents Clean_when_exists As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
