<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class customize_startmenu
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_highlight = New System.Windows.Forms.CheckBox()
        Me.chk_small_icons = New System.Windows.Forms.CheckBox()
        Me.chk_search = New System.Windows.Forms.CheckBox()
        Me.combo_pwr_action = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.noof_pinned = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.noof_recent_docs = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lst_pinned_items = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.noof_pinned, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.noof_recent_docs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_highlight)
        Me.GroupBox1.Controls.Add(Me.chk_small_icons)
        Me.GroupBox1.Controls.Add(Me.chk_search)
        Me.GroupBox1.Controls.Add(Me.combo_pwr_action)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.noof_pinned)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.noof_recent_docs)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lst_pinned_items)
        Me.GroupBox1.Controls.Add(Me.ButtonSave)
        Me.GroupBox1.Controls.Add(Me.ButtonApply)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'chk_highlight
        '
        Me.chk_highlight.AutoSize = True
        Me.chk_highlight.Location = New System.Drawing.Point(276, 237)
        Me.chk_highlight.Name = "chk_highlight"
        Me.chk_highlight.Size = New System.Drawing.Size(250, 19)
        Me.chk_highlight.TabIndex = 119
        Me.chk_highlight.Text = "Disable highlight newly installed programs"
        Me.chk_highlight.UseVisualStyleBackColor = True
        '
        'chk_small_icons
        '
        Me.chk_small_icons.AutoSize = True
        Me.chk_small_icons.ForeColor = System.Drawing.Color.Black
        Me.chk_small_icons.Location = New System.Drawing.Point(276, 193)
        Me.chk_small_icons.Name = "chk_small_icons"
        Me.chk_small_icons.Size = New System.Drawing.Size(196, 19)
        Me.chk_small_icons.TabIndex = 118
        Me.chk_small_icons.Text = "Show Small Icons on Start Menu"
        Me.chk_small_icons.UseVisualStyleBackColor = True
        '
        'chk_search
        '
        Me.chk_search.AutoSize = True
        Me.chk_search.Location = New System.Drawing.Point(11, 371)
        Me.chk_search.Name = "chk_search"
        Me.chk_search.Size = New System.Drawing.Size(213, 19)
        Me.chk_search.TabIndex = 117
        Me.chk_search.Text = "Search Programs and Control Panel"
        Me.chk_search.UseVisualStyleBackColor = True
        '
        'combo_pwr_action
        '
        Me.combo_pwr_action.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo_pwr_action.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.combo_pwr_action.FormattingEnabled = True
        Me.combo_pwr_action.Items.AddRange(New Object() {"Shutdown(default)", "Sleep", "Restart", "Lock", "Logoff", "Switch User"})
        Me.combo_pwr_action.Location = New System.Drawing.Point(445, 20)
        Me.combo_pwr_action.Name = "combo_pwr_action"
        Me.combo_pwr_action.Size = New System.Drawing.Size(150, 23)
        Me.combo_pwr_action.TabIndex = 116
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(276, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 14)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = "The action of Power Button"
        '
        'noof_pinned
        '
        Me.noof_pinned.Location = New System.Drawing.Point(496, 134)
        Me.noof_pinned.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.noof_pinned.Name = "noof_pinned"
        Me.noof_pinned.Size = New System.Drawing.Size(49, 23)
        Me.noof_pinned.TabIndex = 114
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(276, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(179, 14)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "Number of Items in Jumbed Lists"
        '
        'noof_recent_docs
        '
        Me.noof_recent_docs.Location = New System.Drawing.Point(496, 77)
        Me.noof_recent_docs.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.noof_recent_docs.Name = "noof_recent_docs"
        Me.noof_recent_docs.Size = New System.Drawing.Size(49, 23)
        Me.noof_recent_docs.TabIndex = 111
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(276, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(214, 14)
        Me.Label4.TabIndex = 110
        Me.Label4.Text = "Number of Recent programs to display"
        '
        'lst_pinned_items
        '
        Me.lst_pinned_items.CheckBoxes = True
        Me.lst_pinned_items.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lst_pinned_items.FullRowSelect = True
        Me.lst_pinned_items.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lst_pinned_items.Location = New System.Drawing.Point(11, 13)
        Me.lst_pinned_items.Name = "lst_pinned_items"
        Me.lst_pinned_items.Size = New System.Drawing.Size(242, 344)
        Me.lst_pinned_items.TabIndex = 108
        Me.lst_pinned_items.UseCompatibleStateImageBehavior = False
        Me.lst_pinned_items.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Available Start Menu Items"
        Me.ColumnHeader1.Width = 212
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(530, 407)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(87, 30)
        Me.ButtonSave.TabIndex = 107
        Me.ButtonSave.Text = "&Restore"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonApply
        '
        Me.ButtonApply.Location = New System.Drawing.Point(429, 407)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(87, 30)
        Me.ButtonApply.TabIndex = 106
        Me.ButtonApply.Text = "&Apply"
        Me.ButtonApply.UseVisualStyleBackColor = True
        '
        'customize_startmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Name = "customize_startmenu"
        Me.Size = New System.Drawing.Size(639, 450)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.noof_pinned, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.noof_recent_docs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents lst_pinned_items As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents noof_recent_docs As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents noof_pinned As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents combo_pwr_action As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents chk_search As CheckBox
    Friend WithEvents chk_highlight As CheckBox
    Friend WithEvents chk_small_icons As CheckBox
    Friend WithEvents ToolTip1 As ToolTip
End Class
