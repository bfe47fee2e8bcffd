Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports Windows_Utilities

Public Class WindowsUtilitiesTests

    ''' <summary>
    ''' Invokes a non-public instance On* method by reflection with e as its only argument, which
    ''' raises the event the way a user click would. A misspelled name makes GetMethod return
    ''' Nothing, and the Invoke call then throws.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Reads a non-public instance field of Form1 by exact name and converts it with CStr; a wrong
    ''' name fails the same way as in Raise.
    ''' </summary>
    Private Shared Function Field(ByVal form As Form1, ByVal name As String) As String
        Return CStr(GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form))
    End Function

    Private Shared Function Shown() As Form1
        Dim form As New Form1()
        form.Show()
        ' DoEvents lets the load handlers run, and those fill the path fields the first test
        ' reads.
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Public Sub Start_reads_the_system_folder_through_WMI_and_shows_the_disk_panel()
        Dim form As Form1 = Shown()
        ' get_system32_folder: Win32_OperatingSystem.SystemDirectory, here the folder of the system's shell.
        Dim system_folder As String = Field(form, "path")
        Assert.True(File.Exists(Path.Combine(system_folder, "sh")))
        ' path2 must equal the Program Files folder as reported by VB's SpecialDirectories.
        Assert.Equal(Microsoft.VisualBasic.FileIO.SpecialDirectories.ProgramFiles, Field(form, "path2"))
        Assert.True(form.disk_utilities.Visible)
        Assert.Equal(Color.Fuchsia, form.lbl_disk.ForeColor)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Each_left_link_shows_its_panel_alone()
        Dim form As Form1 = Shown()
        Dim links As Label() = {form.lbl_file, form.lbl_nw, form.lbl_security, form.lbl_system, form.lbl_disk}
        Dim panels As GroupBox() = {form.file_utilities, form.nw_utilities, form.security_utilities, form.system_utilities, form.disk_utilities}
        For i As Integer = 0 To links.Length - 1
            ' Setting "x" before every click lets the assert below prove that each link clears
            ' TextBox1.
            form.TextBox1.Text = "x"
            Raise(links(i), "OnClick", EventArgs.Empty)
            For j As Integer = 0 To links.Length - 1
                ' For click i, only panel i is visible and only link i is Fuchsia. For example,
                ' clicking lbl_system (i = 3) leaves four panels hidden and four links Black.
                Assert.Equal(i = j, panels(j).Visible)
                Assert.Equal(If(i = j, Color.Fuchsia, Color.Black), links(j).ForeColor)
            Next
            ' Each panel is moved to nw_utilities' location, so all five share one spot.
            Assert.Equal(form.nw_utilities.Location, panels(i).Location)
            Assert.Equal("", form.TextBox1.Text)
        Next
        form.Hide()
    End Sub

    <Fact>
    Public Sub Tool_links_go_through_ShellExecute_and_missing_consoles_are_told()
        Dim form As Form1 = Shown()
        ' Each tool is handed to ShellExecute (the shell32 stand-in records it; none of these tools is here).
        For Each link As LinkLabel In {form.LinkLabel2, form.LinkLabel8, form.LinkLabel25, form.LinkLabel26, form.LinkLabel18}
            ' LinkLabelLinkClickedEventArgs needs a Link, and Links(0) is each label's first link.
            Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
        Next
        ' The cmd-based ones (ping, route, netstat, ipconfig, sfc) and the Control Panel start a program
        ' this machine lacks: the user is told, nothing is typed.
        Using d As New Dialogs(DialogResult.OK)
            For Each link As LinkLabel In {form.LinkLabel16, form.LinkLabel12, form.LinkLabel15, form.LinkLabel14, form.LinkLabel6}
                Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
            Next
            Raise(form.lbl_cpanel, "OnClick", EventArgs.Empty)
            ' Five links plus the Control Panel label give six messages, in click order: the five
            ' cmd ones first, then the Control Panel one.
            Assert.Equal(6, d.Texts.Count)
            Assert.All(d.Texts.GetRange(0, 5), Sub(t) Assert.StartsWith("Failed to start cmd!", t))
            Assert.StartsWith("Failed to start the Control Panel!", d.Texts(5))
        End Using
        ' The form stays open after every failed start.
        Assert.True(form.Visible)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_after_the_right_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim main As New Form1()
        ' The application's main form is set to this instance before the gate is used.
        Windows_Utilities.My.MyProject.Application.ApplicationContext.MainForm = main
        Dim gate As frm_pw = Windows_Utilities.My.MyProject.Forms.frm_pw
        ' Precondition: with an Islocked value already present, the first activation would show
        ' the gate instead.
        Assert.Null(Registry.GetValue(config, "Islocked", Nothing))
        main.Show()
        Raise(main, "OnActivated", EventArgs.Empty)
        Assert.True(main.Visible)
        Assert.False(gate.Visible)
        Try
            ' The value stored is SimpleEncrypt of the password, and the next activation hides
            ' main and shows the gate.
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h2secret12"))
            Raise(main, "OnActivated", EventArgs.Empty)
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(main.Visible)
            ' The 10th character checks the password without Enter.
            gate.txt_pw.Text = "h2secret12"
            Assert.True(main.Visible)
            Assert.False(gate.Visible)
            ' The correct text swaps the forms back and writes "ok" into txt_validate.
            Assert.Equal("ok", gate.txt_validate.Text)
        Finally
            ' Cleanup runs even when an assert fails, so the next run starts from the Null
            ' precondition. Passing False makes DeleteValue skip a missing value instead of
            ' throwing.
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                key.DeleteValue("Islocked", False)
            End Using
            main.Hide()
        End Try
    End Sub

End Class
