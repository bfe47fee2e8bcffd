' Hosts the main launcher window: it refuses to run unless the OS name reads as Windows 7, and it
' defers to the frm_pw form while a value is stored under the registry key the Activated handler
' reads. The window then offers five tool panels that all sit at the network panel's spot, with
' exactly one visible. Clicking a category label shows its panel, highlights that label and clears
' TextBox1. Link labels launch system tools: most through ShellExecute, some through Shell, and
' ping, route, ipconfig, netstat and sfc by opening cmd and typing the command into it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the whole process at once when the OS check fails, so nothing after the call in
    ''' Form1_Load runs on another OS.
    ''' </summary>
    Sub check_os()
        ' Takes 9 characters from position 11, because Mid is 1-based. For "Microsoft Windows 7
        ' Professional" that is "Windows 7", which lowercases to "windows 7".
        Dim os As String = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))
        ' The comparison needs exactly "windows 7" at that offset, so any OS name with different
        ' text or spacing there fails the check.
        If os <> Trim(LCase("windows 7")) Then
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical, "Error")
            End
        End If
    End Sub

    ''' <summary>
    ''' Activated fires every time the window regains focus, so the lock check runs again on each
    ''' activation, not just at startup.
    ''' </summary>
    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Once frm_pw.txt_validate holds "ok", the registry is no longer read and the main window
        ' is simply shown.
        If frm_pw.txt_validate.Text <> "ok" Then
            ' Reads Islocked under that key, with Nothing as the default, and stores the value as
            ' transformed by frm_pw.SimpleEncrypt in frm_pw.txt_original. That text box is what
            ' the next test looks at.
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing)))
            ' A blank result after trimming lets the main window open directly; any other text
            ' routes the user to frm_pw first.
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                ShowInTaskbar = True
            Else
                ' frm_pw is shown before this window hides, so one of the two forms stays on
                ' screen.
                frm_pw.Show()
                Me.Hide()
            End If

        Else
            Me.Show()
            frm_pw.Hide()
            ShowInTaskbar = True
        End If

    End Sub

    ''' <summary>
    ''' End stops the process outright instead of letting the application shut down normally.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' End runs as soon as closing starts, so the close cannot be cancelled here, and the
    ''' FormClosed handler above does not get to run.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        End

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills path and path2. The migration and Defender links also call this again right before
        ' they build their paths.
        get_system32_folder()
        ' Runs after get_system32_folder, so that folder lookup happens even on a system the OS
        ' check will then close.
        check_os()
        ' Starts on the disk panel, matching the Fuchsia highlight given to lbl_disk below.
        disk_utilities.Visible = True
        ' nw_utilities is the anchor: each other panel is moved onto its Location when shown,
        ' while nw_utilities itself is never moved.
        disk_utilities.Location = nw_utilities.Location
        file_utilities.Visible = False
        nw_utilities.Visible = False
        security_utilities.Visible = False
        system_utilities.Visible = False

        lbl_disk.ForeColor = Color.Fuchsia
    End Sub

    ''' <summary>
    ''' Moving over the bare form clears every hover underline. A label only gets its underline back
    ''' from its own MouseMove handler.
    ''' </summary>
    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Every label's font is rebuilt from lbl_cpanel.Font, so all six labels share that label's
        ' family and size, and a new Font object is created on each mouse move.
        lbl_cpanel.Font = New Font(lbl_cpanel.Font, FontStyle.Regular)
        lbl_disk.Font = New Font(lbl_cpanel.Font, FontStyle.Regular)
        lbl_nw.Font = New Font(lbl_cpanel.Font, FontStyle.Regular)
        lbl_file.Font = New Font(lbl_cpanel.Font, FontStyle.Regular)
        lbl_system.Font = New Font(lbl_cpanel.Font, FontStyle.Regular)
        lbl_security.Font = New Font(lbl_cpanel.Font, FontStyle.Regular)


    End Sub

    ''' <summary>
    ''' Each category click follows the same pattern: the clicked label turns Fuchsia, the other
    ''' five turn black, TextBox1 is emptied, and only the matching panel stays visible.
    ''' </summary>
    Private Sub lbl_disk_Click(sender As Object, e As EventArgs) Handles lbl_disk.Click
        lbl_cpanel.ForeColor = Color.Black
        lbl_disk.ForeColor = Color.Fuchsia
        lbl_nw.ForeColor = Color.Black
        lbl_file.ForeColor = Color.Black
        lbl_system.ForeColor = Color.Black
        lbl_security.ForeColor = Color.Black

        ' Clears TextBox1 on every category switch.
        TextBox1.Text = ""

        ' Shown, then moved onto the network panel's position, so the panels overlap and only
        ' visibility decides which one is seen.
        disk_utilities.Visible = True
        disk_utilities.Location = nw_utilities.Location
        file_utilities.Visible = False
        nw_utilities.Visible = False
        security_utilities.Visible = False
        system_utilities.Visible = False
    End Sub

    Private Sub lbl_file_Click(sender As Object, e As EventArgs) Handles lbl_file.Click
        lbl_cpanel.ForeColor = Color.Black
        lbl_disk.ForeColor = Color.Black
        lbl_nw.ForeColor = Color.Black
        lbl_file.ForeColor = Color.Fuchsia
        lbl_system.ForeColor = Color.Black
        lbl_security.ForeColor = Color.Black
        TextBox1.Text = ""

        disk_utilities.Visible = False
        file_utilities.Visible = True
        ' Placed at nw_utilities.Location like the other panels; that works because nw_utilities
        ' is hidden on the next line.
        file_utilities.Location = nw_utilities.Location
        nw_utilities.Visible = False
        security_utilities.Visible = False
        system_utilities.Visible = False

    End Sub

    Private Sub lbl_nw_Click(sender As Object, e As EventArgs) Handles lbl_nw.Click
        lbl_cpanel.ForeColor = Color.Black
        lbl_disk.ForeColor = Color.Black
        lbl_nw.ForeColor = Color.Fuchsia
        lbl_file.ForeColor = Color.Black
        lbl_system.ForeColor = Color.Black
        lbl_security.ForeColor = Color.Black
        TextBox1.Text = ""
        disk_utilities.Visible = False
        file_utilities.Visible = False
        ' No Location is set here, since this panel is the one the others align to.
        nw_utilities.Visible = True
        security_utilities.Visible = False
        system_utilities.Visible = False
    End Sub

    Private Sub lbl_security_Click(sender As Object, e As EventArgs) Handles lbl_security.Click
        lbl_cpanel.ForeColor = Color.Black
        lbl_disk.ForeColor = Color.Black
        lbl_nw.ForeColor = Color.Black
        lbl_file.ForeColor = Color.Black
        lbl_system.ForeColor = Color.Black
        lbl_security.ForeColor = Color.Fuchsia
        TextBox1.Text = ""
        disk_utilities.Visible = False
        file_utilities.Visible = False
        nw_utilities.Visible = False
        security_utilities.Visible = True
        ' Moved onto the shared spot after being made visible; the order does not matter, because
        ' both are set before the next repaint.
        security_utilities.Location = nw_utilities.Location
        system_utilities.Visible = False
    End Sub

    Private Sub lbl_system_Click(sender As Object, e As EventArgs) Handles lbl_system.Click
        lbl_cpanel.ForeColor = Color.Black
        lbl_disk.ForeColor = Color.Black
        lbl_nw.ForeColor = Color.Black
        lbl_file.ForeColor = Color.Black
        lbl_system.ForeColor = Color.Fuchsia
        lbl_security.ForeColor = Color.Black
        TextBox1.Text = ""
        disk_utilities.Visible = False
        file_utilities.Visible = False
        nw_utilities.Visible = False
        security_utilities.Visible = False
        system_utilities.Visible = True
        ' Same shared position as the other panels.
        system_utilities.Location = nw_utilities.Location
    End Sub

    ''' <summary>
    ''' Underlines only the hovered label, keeping lbl_cpanel's own family and size. Form1_MouseMove
    ''' turns the underline off again.
    ''' </summary>
    Private Sub lbl_cpanel_MouseMove(sender As Object, e As MouseEventArgs) Handles lbl_cpanel.MouseMove
        lbl_cpanel.Font = New Font(lbl_cpanel.Font, FontStyle.Underline)
    End Sub


    ''' <summary>
    ''' Like the other labels, it copies lbl_cpanel.Font rather than its own, so the hover never
    ''' changes its size or family.
    ''' </summary>
    Private Sub lbl_disk_MouseMove(sender As Object, e As MouseEventArgs) Handles lbl_disk.MouseMove
        lbl_disk.Font = New Font(lbl_cpanel.Font, FontStyle.Underline)
    End Sub

    Private Sub lbl_nw_MouseMove(sender As Object, e As MouseEventArgs) Handles lbl_nw.MouseMove
        lbl_nw.Font = New Font(lbl_cpanel.Font, FontStyle.Underline)
    End Sub


    Private Sub lbl_file_MouseMove(sender As Object, e As MouseEventArgs) Handles lbl_file.MouseMove
        lbl_file.Font = New Font(lbl_cpanel.Font, FontStyle.Underline)
    End Sub

    Private Sub lbl_system_MouseMove(sender As Object, e As MouseEventArgs) Handles lbl_system.MouseMove
        lbl_system.Font = New Font(lbl_cpanel.Font, FontStyle.Underline)
    End Sub

    Private Sub lbl_security_MouseMove(sender As Object, e As MouseEventArgs) Handles lbl_security.MouseMove
        lbl_security.Font = New Font(lbl_cpanel.Font, FontStyle.Underline)
    End Sub

    ''' <summary>
    ''' Starts the console the cmd-based links type into. Where cmd is missing (no Windows here),
    ''' Shell throws: the user is told, False is returned and nothing is typed.
    ''' </summary>
    Function start_cmd() As Boolean
        Try
            Shell("cmd", AppWinStyle.NormalFocus)
            Return True
        Catch ex As Exception
            MsgBox("Failed to start cmd! " & ex.Message, MsgBoxStyle.Critical, "Error")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Keystrokes go to whichever window has focus, so this relies on the new cmd window holding
    ''' focus when they arrive.
    ''' </summary>
    Sub link_ping()
        ' Stops here when cmd could not be started, so no keys are sent to some other window.
        If Not start_cmd() Then Exit Sub
        ' Gives the new console 200 ms to open and take focus. If it takes longer, the keys land
        ' in the previously focused window.
        Threading.Thread.Sleep(200)
        ' Passing True waits for each keystroke to be processed before sending the next.
        My.Computer.Keyboard.SendKeys("p", True)
        My.Computer.Keyboard.SendKeys("i", True)
        My.Computer.Keyboard.SendKeys("n", True)
        My.Computer.Keyboard.SendKeys("g", True)
        My.Computer.Keyboard.SendKeys("{Enter}", True)
    End Sub

    Sub link_route()
        If Not start_cmd() Then Exit Sub
        Threading.Thread.Sleep(200)
        ' Sends the whole command as one string and then Enter, so the command runs as soon as it
        ' is typed.
        My.Computer.Keyboard.SendKeys("route", True)
        My.Computer.Keyboard.SendKeys("{Enter}", True)
    End Sub
    Sub link_ipconfig()
        If Not start_cmd() Then Exit Sub
        Threading.Thread.Sleep(200)
        My.Computer.Keyboard.SendKeys("ipconfig", True)
        My.Computer.Keyboard.SendKeys("{Enter}", True)
    End Sub
    Sub link_netstat()
        If Not start_cmd() Then Exit Sub
        Threading.Thread.Sleep(200)
        My.Computer.Keyboard.SendKeys("netstat", True)
        My.Computer.Keyboard.SendKeys("{Enter}", True)
    End Sub
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' ShellExecute resolves bare names such as diskpart.exe or a .msc file through the shell.
        ' Show value 1 opens the window normally, and the empty strings pass no parameters and no
        ' working directory.
        ShellExecute(Me.Handle.ToInt32, "open", "diskpart.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "cleanmgr.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "dfrgui.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "diskmgmt.msc", "", "", 1)
    End Sub

    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        ' Refreshes path just before use, so the migration tool path is built from the current
        ' folder lookup.
        get_system32_folder()
        ' Appends the subfolder to path, which is expected to have no trailing backslash;
        ' otherwise the result would contain a double separator.
        ShellExecute(Me.Handle.ToInt32, "open", path & "\migwiz\migwiz.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        ' Uses the same open-cmd-then-type route as the network links, including the 200 ms focus
        ' wait.
        If Not start_cmd() Then Exit Sub
        Threading.Thread.Sleep(200)
        My.Computer.Keyboard.SendKeys("sfc", True)
        My.Computer.Keyboard.SendKeys("{Enter}", True)
    End Sub

    Private Sub LinkLabel7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "sigverif.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "msra.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "mobsync.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "mstsc.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel11_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "shrpubw.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel13_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "fsmgmt.msc", "", "", 1)
    End Sub

    ''' <summary>
    ''' Delegates to link_ping, which types the command one character at a time but otherwise
    ''' behaves like the other typed commands.
    ''' </summary>
    Private Sub LinkLabel16_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel16.LinkClicked
        link_ping()
    End Sub

    Private Sub LinkLabel12_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        link_route()
    End Sub

    Private Sub LinkLabel15_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel15.LinkClicked
        link_netstat()
    End Sub

    Private Sub LinkLabel14_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel14.LinkClicked
        link_ipconfig()
    End Sub

    ''' <summary>
    ''' Refreshes path2 before building the Defender path from it.
    ''' </summary>
    Private Sub LinkLabel25_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel25.LinkClicked
        get_system32_folder()
        ' Uses path2 rather than path, so this launches from the other folder get_system32_folder
        ' supplies.
        ShellExecute(Me.Handle.ToInt32, "open", path2 & "\Windows Defender\MSASCui.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel23_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel23.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "wf.msc", "", "", 1)
    End Sub

    Private Sub LinkLabel24_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel24.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "netplwiz.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel20_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel20.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "credwiz.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel22_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel22.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "rstrui.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel19_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel19.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "secpol.msc", "", "", 1)
    End Sub

    Private Sub LinkLabel21_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel21.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "certmgr.msc", "", "", 1)
    End Sub

    Private Sub LinkLabel32_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel32.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "perfmon.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel30_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel30.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "taskschd.msc", "", "", 1)
    End Sub

    Private Sub LinkLabel31_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel31.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "taskmgr.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel27_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel27.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "regedit.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel29_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel29.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "services.msc", "", "", 1)
    End Sub

    Private Sub LinkLabel26_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel26.LinkClicked
        ' Unlike the typed-command links, this only opens a console and sends it no keystrokes.
        ShellExecute(Me.Handle.ToInt32, "open", "cmd.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel28_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel28.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "CompMgmtLauncher.exe", "", "", 1)
    End Sub

    Private Sub LinkLabel18_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel18.LinkClicked
        ShellExecute(Me.Handle.ToInt32, "open", "devmgmt.msc", "", "", 1)
    End Sub

    Private Sub lbl_cpanel_Click(sender As Object, e As EventArgs) Handles lbl_cpanel.Click
        Try
            ' Shell throws when "control" cannot be started; the Catch below reports it, so a
            ' failed launch does not end the application.
            Shell("control", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' The exception message is appended so the user sees why the launch failed.
            MsgBox("Failed to start the Control Panel! " & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
End Class
