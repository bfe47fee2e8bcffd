''' <summary>
''' Dialog form whose cancel button hands control back to Form1, showing and re-enabling it before
''' this form hides itself.
''' </summary>
Public Class select_type
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
        Call Form1.Show()
    End Sub

    Private Sub but_cancel_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_cancel_filter.Click
        Call Form1.Show()
        ' Setting Enabled to True lets the user interact with Form1 again.
        Form1.Enabled = True
        Me.Hide()
    End Sub

    Private Sub but_start_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_start_filter.Click

    End Sub
End Class
