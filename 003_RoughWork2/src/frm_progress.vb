Option Compare Text

''' <summary>
''' Shown while MainForm scans (MainForm stays hidden meanwhile): the progress bar and the
''' scanned count that MainForm fills, the files found so far, the elapsed time and the load1
''' to load6 animation. Cancel stops the scan; Run in Background leaves frm_notifier instead.
''' </summary>
Public Class frm_progress

    Private frames() As Image = {My.Resources.load1, My.Resources.load2, My.Resources.load3, My.Resources.load4, My.Resources.load5, My.Resources.load6}
    Private frame As Integer = 0
    Private started As DateTime = Now

    ''' <summary>
    ''' Brings MainForm back and hides this form.
    ''' </summary>
    Public Sub show_form()
        Timer1.Enabled = False
        Timer_elapsed.Enabled = False
        MainForm.Show()
        MainForm.Enabled = True
        Me.Hide()
    End Sub

    ' MainForm sets the scanned count to "0" as a scan starts: the elapsed time counts from there.
    Private Sub lbl_scanned_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_scanned.TextChanged
        If lbl_scanned.Text = "0" Then started = Now
    End Sub

    Private Sub frm_progress_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then Timer2.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lbl_count.Text = "Files Found : " & MainForm.lst_dust_files.Items.Count.ToString
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        frame = (frame + 1) Mod frames.Length
        PictureBox1.Image = frames(frame)
    End Sub

    Private Sub Timer_elapsed_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_elapsed.Tick
        lbl_elapsed.Text = "Elapsed Time : " & (Now - started).ToString("hh\:mm\:ss")
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        MainForm.cancel_search()
        show_form()
    End Sub

    Private Sub btn_background_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_background.Click
        frm_notifier.Show()
        frm_notifier.Timer1.Enabled = True
        Me.Hide()
    End Sub

End Class
