Public Class frmsplash

    ' The splash stays up until the first tick, then Form1 (whose Load stops this timer) takes its place
    ' as the program's main form, the one frm_pw shows after a good password.
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        My.Application.ApplicationContext.MainForm = Form1
        Form1.Show()
        Me.Hide()
        ' Windows makes the form shown here the active window, which runs Form1's lock check in its
        ' Activated handler; Mono leaves it inactive until asked.
        Form1.Activate()
    End Sub

End Class
