''' <summary>
''' Shows local HTML help pages from a Help folder beside the executable in a browser control.
''' Loading first runs the operating system check, then opens index.html; toolbar buttons go back,
''' forward, home and print. A loading panel stays visible from each navigation until its document
''' completes, when the window title takes the page title.
''' </summary>
Public Class frmhelp
    Public Sub check_os()
        ' Takes nine characters from position 11, so "Microsoft Windows 7 Professional" yields
        ' "windows 7" after trimming and lowercasing.
        Dim tempstr = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))

        If tempstr <> Trim(LCase("windows 7")) Then
            ' Any other result ends the whole program, not just this form.
            MsgBox("This Software can run Only on Windows 7!", 16, "Error")
            End
        End If
    End Sub

    Dim help_loc As String = My.Application.Info.DirectoryPath & "\Help"

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        help_browser.GoBack()
    End Sub

    Private Sub ButtonScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScan.Click
        help_browser.Navigate(help_loc & "\index.html")
    End Sub

    Private Sub Buttonremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonremove.Click
        help_browser.Print()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        help_browser.GoForward()
    End Sub

    Private Sub frmhelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        check_os()
        help_browser.Navigate(help_loc & "\index.html")
    End Sub

    Private Sub help_browser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles help_browser.DocumentCompleted
        Me.Text = "Windows 7 Expert - Help Viewer - " & help_browser.DocumentTitle
        Panel_load.Visible = False
    End Sub

    Private Sub help_browser_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles help_browser.Navigating
        Panel_load.Visible = True
    End Sub

    Private Sub frmhelp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps Panel6 horizontally centred over the browser whenever the form resizes.
        Panel6.Left = (help_browser.Width / 2) - (Panel6.Width / 2)
    End Sub
End Class
