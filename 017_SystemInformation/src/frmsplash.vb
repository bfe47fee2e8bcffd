Public Class frmsplash

    ' The splash stays up until the first tick, then Form1 (whose Load stops this timer) takes its place
    ' as the program's main form, the one frm_pw shows after a good password.
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        My.Application.ApplicationContext.MainForm = Form1
        Form1.Show()
        Me.Hide()
    End Sub

End Class
