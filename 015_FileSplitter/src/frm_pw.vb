Imports System.Security.Cryptography
Imports System.Text

Public Class frm_pw

    Private Sub frm_pw_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.CenterToScreen()

    End Sub

    ''' <summary>
    ''' Checks automatically once exactly ten characters are typed. The registry value passed
    ''' through SimpleEncrypt is compared with the entry, both trimmed. A match shows the main form
    ''' and sets txt_validate to "ok", which MainForm_Activated reads; a mismatch shows a message
    ''' and End stops the program.
    ''' </summary>
    Private Sub txt_pw_TextChanged(sender As Object, e As EventArgs) Handles txt_pw.TextChanged

        If txt_pw.TextLength = 10 Then
            txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))

            If Trim(txt_original.Text) = Trim(txt_pw.Text) Then

                My.Application.ApplicationContext.MainForm.Show()
                My.Application.ApplicationContext.MainForm.ShowInTaskbar = True
                Me.txt_validate.Text = "ok"
                txt_pw.Text = ""
                Me.Hide()

            Else
                MsgBox("Wrong password!", MsgBoxStyle.Information, Me.Text)
                Me.Hide()
                End

            End If

        End If

    End Sub

    Private Sub txt_pw_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_pw.KeyDown

        ' Enter runs the same comparison for an entry of any length, with the same outcomes as the
        ' ten-character check.
        If e.KeyCode = Keys.Enter Then

            txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))

            If Trim(txt_original.Text) = Trim(txt_pw.Text) Then

                My.Application.ApplicationContext.MainForm.Show()
                My.Application.ApplicationContext.MainForm.ShowInTaskbar = True
                Me.txt_validate.Text = "ok"
                txt_pw.Text = ""
                Me.Hide()

            Else
                MsgBox("Wrong password!", MsgBoxStyle.Information, Me.Text)
                Me.Hide()
                End
            End If

        End If

    End Sub

    ''' <summary>
    ''' Computes the MD5 hash of the UTF-8 bytes, then decodes the 16 hash bytes back as UTF-8 text
    ''' rather than as hex.
    ''' </summary>
    Public Shared Function MD5Encrypt(decrypted As String) As String

        Dim pass As Byte() = System.Text.Encoding.UTF8.GetBytes(decrypted)
        Dim hashtool As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()
        Dim cryptography As Byte() = hashtool.ComputeHash(pass)
        Dim result As String
        result = System.Text.Encoding.UTF8.GetString(cryptography)

        Return result
    End Function

    ''' <summary>
    ''' Uses the input's MD5 hash as a 16-byte TripleDES key in ECB mode. It encrypts the input's
    ''' own UTF-8 bytes with that key and returns the result as Base64.
    ''' </summary>
    Public Shared Function BlowFish(decrypted As String) As String
        Dim _1 As Byte() = System.Text.Encoding.UTF8.GetBytes(decrypted)
        Dim _2 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()
        Dim _3 As Byte() = _2.ComputeHash(_1)
        Dim _4 As TripleDESCryptoServiceProvider = New TripleDESCryptoServiceProvider()
        _4.Key = _3
        _4.Mode = CipherMode.ECB
        Dim _5 As ICryptoTransform = _4.CreateEncryptor()
        Dim _6 As Byte() = System.Text.Encoding.UTF8.GetBytes(decrypted)
        _1 = _5.TransformFinalBlock(_6, 0, _6.Length)
        Return Convert.ToBase64String(_1, 0, _1.Length)
    End Function

    Public Shared Function EnCrypt(decrypted As String) As String
        Dim i = 0
        Dim result As String = ""
        Dim ommit As String = "jujutsu"

        ' Runs BlowFish on each character separately and joins the Base64 outputs.
        While i < decrypted.Length
            result += BlowFish(decrypted.Chars(i))
            i = i + 1
        End While

        Return result
    End Function

    Public Shared Function SimpleEncrypt(ByVal toEncrypt As String) As String
        ' The same self-inverse character shift that the password setters (018 panel_change_pw,
        ' 019 Password_tools) write to Islocked; no value gives Nothing, which means no lock.
        Try
            Dim encryptString As String
            encryptString = Nothing
            Dim i As Integer = 0
            For i = 1 To toEncrypt.Length
                ' Codes below 128 move up by 100 and the rest move down by 100. 'A' (65) becomes
                ' code 165, and 165 becomes 65 again.
                If (Convert.ToInt32(toEncrypt(i - 1)) < 128) Then
                    encryptString = Convert.ToString(Convert.ToInt32(toEncrypt(i - 1)) + 100)
                ElseIf (Convert.ToInt32(toEncrypt(i - 1)) >= 128) Then
                    encryptString = Convert.ToString(Convert.ToInt32(toEncrypt(i - 1)) - 100)
                End If
                ' ChrW turns the decimal text back into a character. That character replaces the
                ' original in place, so the string keeps its length.
                toEncrypt = toEncrypt.Remove(i - 1, 1).Insert(i - 1, ChrW(encryptString).ToString)
            Next
            Return toEncrypt

        Catch ex As Exception
        End Try
    End Function

End Class
