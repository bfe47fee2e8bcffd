<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Modules
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Modules))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.combo_process = New System.Windows.Forms.ComboBox
        Me.lvModules = New System.Windows.Forms.ListView
        Me.chModName = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.txterr = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 34)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Modules Used by the Process"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(614, 474)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 26)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "&OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'combo_process
        '
        Me.combo_process.FormattingEnabled = True
        Me.combo_process.Location = New System.Drawing.Point(427, 21)
        Me.combo_process.Name = "combo_process"
        Me.combo_process.Size = New System.Drawing.Size(229, 23)
        Me.combo_process.Sorted = True
        Me.combo_process.TabIndex = 39
        Me.combo_process.Visible = False
        '
        'lvModules
        '
        Me.lvModules.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chModName, Me.ColumnHeader1, Me.ColumnHeader9})
        Me.lvModules.FullRowSelect = True
        Me.lvModules.Location = New System.Drawing.Point(5, 67)
        Me.lvModules.MultiSelect = False
        Me.lvModules.Name = "lvModules"
        Me.lvModules.Size = New System.Drawing.Size(704, 400)
        Me.lvModules.TabIndex = 40
        Me.lvModules.UseCompatibleStateImageBehavior = False
        Me.lvModules.View = System.Windows.Forms.View.Details
        '
        'chModName
        '
        Me.chModName.Text = "Module Name"
        Me.chModName.Width = 124
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Path"
        Me.ColumnHeader1.Width = 134
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Description"
        Me.ColumnHeader9.Width = 382
        '
        'txterr
        '
        Me.txterr.Location = New System.Drawing.Point(390, 57)
        Me.txterr.Name = "txterr"
        Me.txterr.Size = New System.Drawing.Size(100, 23)
        Me.txterr.TabIndex = 41
        Me.txterr.Visible = False
        '
        'Modules
        '
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(715, 506)
        Me.Controls.Add(Me.txterr)
        Me.Controls.Add(Me.lvModules)
        Me.Controls.Add(Me.combo_process)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Modules"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modules"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents combo_process As System.Windows.Forms.ComboBox
    Friend WithEvents lvModules As System.Windows.Forms.ListView
    Friend WithEvents chModName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txterr As System.Windows.Forms.TextBox
End Class
