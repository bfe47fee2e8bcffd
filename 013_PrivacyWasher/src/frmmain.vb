''' <summary>
''' Drives the main window: each activation decides whether this form or frm_pw is shown, and four
''' link labels swap one section control into the panels container. Every link handler follows the
''' same pattern: colour the clicked link fuchsia, reset the other three to black, clear panels,
''' then add that section's CreateInstance control. Clean_privacy is shown on load, reloads its
''' selections when its link is clicked, and saves them when the form closes.
''' </summary>
Public Class frmmain

    Private Sub frmmain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Until frm_pw.txt_validate holds "ok", every activation re-reads the Islocked registry
        ' value; once it holds "ok", that check is skipped and this form is shown directly.
        If frm_pw.txt_validate.Text <> "ok" Then
            ' The registry value passes through frm_pw.SimpleEncrypt into txt_original; a missing
            ' value is passed as Nothing.
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
            ' An empty or whitespace-only result shows this form in the taskbar; any other text
            ' shows frm_pw and hides this form instead.
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                Me.ShowInTaskbar = True
            Else
                frm_pw.Show()
                Me.Hide()
            End If
        Else
            Me.Show()
            frm_pw.Hide()
            Me.ShowInTaskbar = True
        End If
    End Sub

    Private Sub frmmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on close whichever section is currently in panels.
        Clean_privacy.CreateInstance.set_selected_items()
    End Sub

    Private Sub frmmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing before adding keeps exactly one section control in panels.
        panels.Controls.Clear()
        panels.Controls.Add(Clean_privacy.CreateInstance)
    End Sub

    Private Sub link_privacy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_privacy.LinkClicked
        link_privacy.LinkColor = Color.Fuchsia
        link_recent.LinkColor = Color.Black
        link_settings.LinkColor = Color.Black
        link_url.LinkColor = Color.Black
        panels.Controls.Clear()
        panels.Controls.Add(Clean_privacy.CreateInstance)
        ' Pairs with set_selected_items in FormClosing, refreshing the re-added control's
        ' selections.
        Clean_privacy.CreateInstance.get_selected_items()
    End Sub

    Private Sub link_url_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_url.LinkClicked
        link_privacy.LinkColor = Color.Black
        link_recent.LinkColor = Color.Black
        link_settings.LinkColor = Color.Black
        link_url.LinkColor = Color.Fuchsia
        panels.Controls.Clear()
        panels.Controls.Add(IE_Typed_URLs.CreateInstance)
    End Sub

    Private Sub link_recent_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_recent.LinkClicked
        link_privacy.LinkColor = Color.Black
        link_recent.LinkColor = Color.Fuchsia
        link_settings.LinkColor = Color.Black
        link_url.LinkColor = Color.Black
        panels.Controls.Clear()
        panels.Controls.Add(Recent_Files.CreateInstance)
    End Sub

    Private Sub link_settings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_settings.LinkClicked
        link_privacy.LinkColor = Color.Black
        link_recent.LinkColor = Color.Black
        link_settings.LinkColor = Color.Fuchsia
        link_url.LinkColor = Color.Black
        panels.Controls.Clear()
        panels.Controls.Add(General_Settings.CreateInstance)
    End Sub

End Class
