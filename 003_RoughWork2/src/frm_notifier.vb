' Shows a small notifier at the bottom-right corner of the screen's working area that mirrors the
' file count from MainForm. Clicking its link restores MainForm and frm_progress.
Option Compare Text
Public Class frm_notifier

    Private Sub frm_notifier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Left = SystemInformation.WorkingArea.Right - Me.Width
        Me.Top = SystemInformation.WorkingArea.Bottom - Me.Height
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Hide()
        MainForm.Show()
        frm_progress.Show()
        MainForm.ShowInTaskbar = True
        frm_progress.ShowInTaskbar = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        frm_progress.lbl_count.Text = "Files Found : " & MainForm.lst_dust_files.Items.Count.ToString
        lbl_info.Text = frm_progress.lbl_count.Text
        ' Once MainForm's path box is empty, frm_progress.show_form runs and both this timer and
        ' frm_progress.Timer2 stop, so the count stops updating.
        If Trim(LCase(MainForm.TextBoxPath.Text)) = Trim(LCase("")) Then
            frm_progress.show_form()
            frm_progress.Timer2.Enabled = False
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub lbl_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_info.Click

    End Sub
End Class
