Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.MainForm
        End Sub

        ' frm_pw shows the program's main form through My.Application.MainForm, which the base
        ' class keeps Protected.
        Friend Shadows Property MainForm() As Global.System.Windows.Forms.Form
            Get
                Return MyBase.MainForm
            End Get
            Set(ByVal value As Global.System.Windows.Forms.Form)
                MyBase.MainForm = value
            End Set
        End Property

    End Class

End Namespace
