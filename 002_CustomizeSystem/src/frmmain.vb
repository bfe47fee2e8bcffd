''' <summary>
''' Main window that blocks the program behind an OS check and a password screen, then swaps
''' settings pages into one panel. Load runs the OS check first, which ends the process on a
''' mismatch, before showing the default page. Each time the window is activated, it reads frm_pw's
''' validation box and a registry value to decide whether this window or frm_pw stays visible. Every
''' link handler clears Panel1, adds the page returned by that page's CreateInstance, and colours
''' its own link Fuchsia and the rest Black, so only the active page is highlighted.
''' </summary>
Public Class frmmain
    'check os
    ' Check if OS is Windows 7
    Public Sub check_os()
        Dim gType As String
        ' Takes 9 characters from position 11. For example, "Microsoft Windows 7 Ultimate" gives
        ' "windows 7" after lowercasing, while "Microsoft Windows 10 Pro" gives "windows 1" and
        ' fails the test.
        gType = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))
        If gType <> Trim(LCase("windows 7")) Then 'windows 7
            ' On a mismatch the message is shown, then End stops the whole process at once, so
            ' nothing after check_os in Load runs.
            MsgBox("This Software can run Only on Windows 7!", vbCritical, "Error")
            End
        End If
    End Sub
    Private Sub frmmain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires whenever this window gains focus, so the lock check repeats until
        ' frm_pw's txt_validate holds exactly "ok". After that the main window is simply shown.
        If frm_pw.txt_validate.Text <> "ok" Then
            ' Reads Islocked from the machine-wide registry key and stores the SimpleEncrypt
            ' result in frm_pw's txt_original.
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing)))
            ' A result that trims to blank lets this window show with a taskbar button. Any other
            ' result hands control to frm_pw and hides this window.
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                ShowInTaskbar = True
            Else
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
    ''' End stops the program even while frm_pw or other forms are still open or hidden.
    ''' </summary>
    Private Sub frmmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub frmmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any page is built, so a failed check ends the program before any page is set
        ' up.
        check_os()
        ' Starts on the explorer page with its link highlighted, the same way
        ' link_explorer_LinkClicked does.
        Panel1.Controls.Clear()
        Panel1.Controls.Add(explorer_customize.CreateInstance)
        link_explorer.LinkColor = Color.Fuchsia
        link_logon.LinkColor = Color.Black
        link_oem_info.LinkColor = Color.Black
        link_startmenu.LinkColor = Color.Black
        link_taskbar.LinkColor = Color.Black
    End Sub

    Private Sub link_explorer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_explorer.LinkClicked
        ' Clearing first keeps exactly one page in Panel1. Every handler below repeats the same
        ' clear, add and recolour steps.
        Panel1.Controls.Clear()
        Panel1.Controls.Add(explorer_customize.CreateInstance)

        ' Any link added to the form must also be set to Black in each handler, or two links will
        ' look active.
        link_explorer.LinkColor = Color.Fuchsia
        link_logon.LinkColor = Color.Black
        link_oem_info.LinkColor = Color.Black
        link_startmenu.LinkColor = Color.Black
        link_taskbar.LinkColor = Color.Black
        Link_file_type.LinkColor = Color.Black
    End Sub
    Private Sub link_startmenu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_startmenu.LinkClicked
        Panel1.Controls.Clear()
        Panel1.Controls.Add(customize_startmenu.CreateInstance)

        link_explorer.LinkColor = Color.Black
        link_logon.LinkColor = Color.Black
        link_oem_info.LinkColor = Color.Black
        link_startmenu.LinkColor = Color.Fuchsia
        link_taskbar.LinkColor = Color.Black
        Link_file_type.LinkColor = Color.Black
    End Sub

    Private Sub link_taskbar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_taskbar.LinkClicked
        Panel1.Controls.Clear()
        Panel1.Controls.Add(customize_taskbar.CreateInstance)

        link_explorer.LinkColor = Color.Black
        link_logon.LinkColor = Color.Black
        link_oem_info.LinkColor = Color.Black
        link_startmenu.LinkColor = Color.Black
        link_taskbar.LinkColor = Color.Fuchsia
        Link_file_type.LinkColor = Color.Black
    End Sub

    Private Sub link_logon_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_logon.LinkClicked
        Panel1.Controls.Clear()
        Panel1.Controls.Add(custamize_login.CreateInstance)

        link_explorer.LinkColor = Color.Black
        link_logon.LinkColor = Color.Fuchsia
        link_oem_info.LinkColor = Color.Black
        link_startmenu.LinkColor = Color.Black
        link_taskbar.LinkColor = Color.Black
        Link_file_type.LinkColor = Color.Black
    End Sub


    Private Sub link_oem_info_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_oem_info.LinkClicked
        Panel1.Controls.Clear()
        Panel1.Controls.Add(Oem_info_customize.CreateInstance)

        link_explorer.LinkColor = Color.Black
        link_logon.LinkColor = Color.Black
        link_oem_info.LinkColor = Color.Fuchsia
        link_startmenu.LinkColor = Color.Black
        link_taskbar.LinkColor = Color.Black
        Link_file_type.LinkColor = Color.Black
    End Sub

    Private Sub Link_file_type_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_file_type.LinkClicked
        Panel1.Controls.Clear()
        ' Same swap as the other handlers, with Link_file_type as the highlighted link.
        Panel1.Controls.Add(file_type_icons.CreateInstance)

        link_explorer.LinkColor = Color.Black
        link_logon.LinkColor = Color.Black
        link_oem_info.LinkColor = Color.Black
        link_startmenu.LinkColor = Color.Black
        link_taskbar.LinkColor = Color.Black
        Link_file_type.LinkColor = Color.Fuchsia
    End Sub
End Class
