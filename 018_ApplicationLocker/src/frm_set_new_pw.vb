''' <summary>
''' Sets the first password (frm_app_lock.is_first_open shows it) as 019 Password_tools' Set New
''' does: Islocked holds it in frm_pw's character-shift encoding.
''' </summary>
Public Class frm_set_new_pw

    Private Sub Button_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_set.Click
        If Trim(txt_new_pw.Text) = "" And Trim(txt_confirm_pw.Text) = "" Then
            MsgBox("Please Enter the Valid Password!", MsgBoxStyle.Critical, "Error")
            txt_new_pw.Focus()
            Exit Sub
        End If
        If txt_new_pw.Text <> txt_confirm_pw.Text Then
            MsgBox("Password does not match!", MsgBoxStyle.Critical, "Error")
            txt_new_pw.Focus()
            Exit Sub
        End If
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", frm_pw.SimpleEncrypt(txt_confirm_pw.Text), Microsoft.Win32.RegistryValueKind.String)
        MsgBox("Password Created. Please restart the Application!", MsgBoxStyle.Information, "Information")
        End
    End Sub
End Class
