Imports System.IO
Imports Xunit

Public Class HelpTests

    <Fact>
    Public Sub Help_viewer_opens_past_check_os_with_its_index_page_beside_the_exe()
        ' The form is shown directly; its index page is read from a Help folder beside the form's
        ' assembly.
        Dim form As New Help.frmhelp()
        form.Show()
        Application.DoEvents()
        Assert.True(form.Visible)
        Dim exe_folder As String = Path.GetDirectoryName(GetType(Help.frmhelp).Assembly.Location)
        Assert.Contains("Program Uninstaller", File.ReadAllText(Path.Combine(exe_folder, "Help", "index.html")))
        form.ButtonScan.PerformClick()
        form.Close()
    End Sub

End Class
