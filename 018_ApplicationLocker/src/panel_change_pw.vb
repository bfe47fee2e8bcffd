''' <summary>
''' Provides one shared panel for changing the lock password. CreateInstance builds it once and
''' later calls return the same object, and ResizePanel fits that object to a host control. The Set
''' button runs its checks in order and stops at the first failure, so the registry is written only
''' when every check passes; the stored value is the confirm text passed through SimpleEncrypt.
''' </summary>
Public Class panel_change_pw
    Private Shared panelInstance As panel_change_pw

    Dim locked_path As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\w7e_lock_Status\Config\is_first_run"

    Public Shared Function CreateInstance() As panel_change_pw
        If (panelInstance Is Nothing) Then
            panelInstance = New panel_change_pw()
        End If
        Return panelInstance
    End Function

    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        ' ResizePanel does nothing until CreateInstance has run at least once.
        If (Not (panelInstance) Is Nothing) Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    Private Sub Button_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_set.Click

        ' Every check compares trimmed text, so input of only spaces counts as empty.
        If Trim(txt_old_pw.Text) = "" Then
            MsgBox("Please Enter the Old Password!", MsgBoxStyle.Critical, "Error")
            txt_old_pw.Focus()
            Exit Sub

        ElseIf Trim(txt_new_pw.Text) = "" And Trim(txt_confirm_pw.Text) = "" Then
            MsgBox("Enter New and Confirm Password!", MsgBoxStyle.Critical, "Error")
            Exit Sub

        ElseIf Trim(txt_new_pw.Text) <> Trim(txt_confirm_pw.Text) Then
            MsgBox("Password does not match!", MsgBoxStyle.Critical, "Error")
            Exit Sub

        ElseIf Trim(txt_old_pw.Text) <> Trim(txt_original_pw.Text) Then
            MsgBox("Password does not match with old password!", MsgBoxStyle.Critical, "Error")
            Exit Sub

        Else
            My.Computer.Registry.SetValue(locked_path, "w7e_cryption", SimpleEncrypt(txt_confirm_pw.Text), Microsoft.Win32.RegistryValueKind.String)
            ' The End statement after this message stops the whole application at once.
            MsgBox("Password Updated. Please restart the Application!", MsgBoxStyle.Information, "Information")
            End
        End If

    End Sub

    Public Shared Function SimpleEncrypt(ByVal toEncrypt As String) As String
        Try
            Dim encryptString As String
            encryptString = Nothing
            Dim i As Integer = 0
            ' Each character is replaced at its own index, so the string length never changes.
            For i = 1 To toEncrypt.Length
                ' Codes below 128 gain 100 and the rest lose 100; for example 'A' (65) becomes
                ' 165, and code 200 becomes 'd' (100).
                If (Convert.ToInt32(toEncrypt(i - 1)) < 128) Then
                    encryptString = Convert.ToString(Convert.ToInt32(toEncrypt(i - 1)) + 100)
                ElseIf (Convert.ToInt32(toEncrypt(i - 1)) >= 128) Then
                    encryptString = Convert.ToString(Convert.ToInt32(toEncrypt(i - 1)) - 100)
                End If
                toEncrypt = toEncrypt.Remove(i - 1, 1).Insert(i - 1, ChrW(encryptString).ToString)
            Next
            Return toEncrypt

        Catch ex As Exception
        End Try
    End Function
End Class
