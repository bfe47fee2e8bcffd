<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class services_count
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
        Me.ListViewServices = New System.Windows.Forms.ListView()
        Me.chDisplayName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDescription = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chStartMode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPathName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'ListViewServices
        '
        Me.ListViewServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDisplayName, Me.chDescription, Me.chStartMode, Me.chState, Me.chStatus, Me.chPathName})
        Me.ListViewServices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewServices.FullRowSelect = True
        Me.ListViewServices.Location = New System.Drawing.Point(0, 0)
        Me.ListViewServices.MultiSelect = False
        Me.ListViewServices.Name = "ListViewServices"
        Me.ListViewServices.Size = New System.Drawing.Size(784, 362)
        Me.ListViewServices.TabIndex = 0
        Me.ListViewServices.UseCompatibleStateImageBehavior = False
        Me.ListViewServices.View = System.Windows.Forms.View.Details
        '
        'chDisplayName
        '
        Me.chDisplayName.Text = "Display Name"
        Me.chDisplayName.Width = 200
        '
        'chDescription
        '
        Me.chDescription.Text = "Description"
        Me.chDescription.Width = 250
        '
        'chStartMode
        '
        Me.chStartMode.Text = "Start Mode"
        Me.chStartMode.Width = 80
        '
        'chState
        '
        Me.chState.Text = "State"
        Me.chState.Width = 70
        '
        'chStatus
        '
        Me.chStatus.Text = "Status"
        Me.chStatus.Width = 60
        '
        'chPathName
        '
        Me.chPathName.Text = "Path"
        Me.chPathName.Width = 200
        '
        'services_count
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 362)
        Me.Controls.Add(Me.ListViewServices)
        Me.Name = "services_count"
        Me.Text = "Services"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewServices As System.Windows.Forms.ListView
    Friend WithEvents chDisplayName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents chStartMode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chState As System.Windows.Forms.ColumnHeader
    Friend WithEvents chStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPathName As System.Windows.Forms.ColumnHeader
End Class
