Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports System.ComponentModel


Public Class Form2

#Region " Global Variables and Enum "

    ' Global Variables
    Private strFileToEncrypt As String
    Private strFileToDecrypt As String
    Private strOutputEncrypt As String
    Private strOutputDecrypt As String
    Private fsInput As FileStream
    Private fsOutput As FileStream
    Private failed As Boolean

    ' Enum Options
    Private Enum CryptoAction : ActionEncrypt = 1 : ActionDecrypt = 2 : End Enum

#End Region

#Region " Subroutines "

    Private Function CreateKey(ByVal strPassword As String) As Byte()
        'Purpose    : Create Symmetric Key

        'Convert strPassword to an array and store in chrData.
        Dim chrData() As Char = strPassword.ToCharArray

        'Use intLength to get strPassword size.
        Dim intLength As Integer = chrData.GetUpperBound(0)

        'Declare bytDataToHash and make it the same size as chrData.
        Dim bytDataToHash(intLength) As Byte

        'Use For Next to convert and store chrData into bytDataToHash.
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        'Declare what hash to use.
        Dim SHA512 As New SHA512Managed()

        'Declare bytResult, Hash bytDataToHash and store it in bytResult.
        Dim bytResult() As Byte = SHA512.ComputeHash(bytDataToHash)

        'Declare bytKey(31).  It will hold 256 bits.
        Dim bytKey(31) As Byte

        'Use For Next to put a specific size (256 bits) of 
        'bytResult into bytKey. The 0 To 31 will put the first 256 bits
        'of 512 bits into bytKey.
        For i As Integer = 0 To 31
            bytKey(i) = bytResult(i)
        Next

        'Return the key.
        Return bytKey
    End Function

    Private Function CreateIV(ByVal strPassword As String) As Byte()
        'Purpose: Create Symmetric IV (Initialization Vector)

        'Convert strPassword to an array and store in chrData.
        Dim chrData() As Char = strPassword.ToCharArray

        'Use intLength to get strPassword size.
        Dim intLength As Integer = chrData.GetUpperBound(0)

        'Declare bytDataToHash and make it the same size as chrData.
        Dim bytDataToHash(intLength) As Byte

        'Use For Next to convert and store chrData into bytDataToHash.
        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        'Declare what hash to use.
        Dim SHA512 As New SHA512Managed()

        'Declare bytResult, Hash bytDataToHash and store it in bytResult.
        Dim bytResult() As Byte = SHA512.ComputeHash(bytDataToHash)

        'Declare bytIV(15).  It will hold 128 bits.
        Dim bytIV(15) As Byte

        'Use For Next to put a specific size (128 bits) of 
        'bytResult into bytIV.
        'Starts at the 32nd Byte and continues to the 48th Byte
        'This valuse must be different from the Symmetric Key values!!!
        '256 bits are from 0 to 31 bytes schema and is used for the 256
        'bit Symmetric Key.
        'This 128 bits of bytIV are from the 32nd to 47th bytes.
        For i As Integer = 32 To 47
            bytIV((i - 32)) = bytResult(i)
        Next

        'Return the IV.
        Return bytIV
    End Function

    Private Sub EncryptOrDecryptFile(ByVal strInputFile As String, _
                                     ByVal strOutputFile As String, _
                                     ByVal bytKey() As Byte, _
                                     ByVal bytIV() As Byte, _
                                     ByVal Direction As CryptoAction)
        'Purpose:    Encrypting or Decrypting a File

        On Error GoTo GetErrorInfo
        failed = False

        'Setup file streams to handle input and output.
        fsInput = New FileStream(strInputFile, FileMode.Open, FileAccess.Read)
        fsOutput = New FileStream(strOutputFile, FileMode.OpenOrCreate, FileAccess.Write)
        fsOutput.SetLength(0)

        'Declare variables for encrypt/decrypt process.
        '4K Buffer.
        Dim bytBuffer(4096) As Byte
        Dim lngBytesProcessed As Long = 0
        Dim lngFileLength As Long = fsInput.Length
        Dim intBytesInCurrentBlock As Integer
        Dim cspRijndael As New RijndaelManaged
        Dim csCryptoStream As CryptoStream

        'Setup progress bar.
        pbstatus.Value = 0
        pbstatus.Maximum = 100


        'Determine if ecryption of decryption.
        Select Case Direction
            Case CryptoAction.ActionEncrypt
                'Instanciate CryptoStream object to encrypt the file.            
                csCryptoStream = New CryptoStream(fsOutput, _
                                                  cspRijndael.CreateEncryptor(bytKey, bytIV), _
                                                  CryptoStreamMode.Write)
            Case CryptoAction.ActionDecrypt
                'Instanciate CryptoStream object to decrypt the file
                csCryptoStream = New CryptoStream(fsOutput, _
                                                  cspRijndael.CreateDecryptor(bytKey, bytIV), _
                                                  CryptoStreamMode.Write)
        End Select

        'Loop and read from fsInput, process with crypto 
        'and write to fsOutput.
        While lngBytesProcessed < lngFileLength
            intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
            csCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
            lngBytesProcessed = lngBytesProcessed + CLng(intBytesInCurrentBlock)
        End While


        'Close cryptostream.
        csCryptoStream.Close()

        'Close FileStreams.
        fsInput.Close()
        fsOutput.Close()

        Exit Sub

GetErrorInfo:

        'Release the files so they are not left locked.
        If fsInput IsNot Nothing Then fsInput.Close()
        If fsOutput IsNot Nothing Then fsOutput.Close()

        'A wrong password fails on the padding; any other error is told as it is.
        failed = True
        MsgBox(If(TypeOf Err.GetException() Is CryptographicException, "Invalid Password!, File may be decrypted wrongly!", "Process Failed! " & Err.Description), MsgBoxStyle.Information)

        Exit Sub

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs)
        'Purpose:   This subroutine allows us to customize our 
        '           OpenFileDialog and takes care of formating 
        '           some of the variables to work with
        '           the encryption and decryption process.

        'Setup OpenFileDialog title.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose a file to encrypt"
        OpenFileDialog1.Filter = "All Files (*.*) | *.*"

        'Declare variables.
        Dim intTemp As Integer
        Dim intTemp2 As Integer
        Dim strTemp As String

        'Open OpenFileDialog.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then


            'Pick up user selected file and display it
            'in our TextBox.

            strFileToEncrypt = OpenFileDialog1.FileName
            txtFileToEncrypt.Text = strFileToEncrypt

            'Handle User Selected File
            'Look for the . in the filename and replace it with an underscore character.
            'This will take care of the extenstion so it doesnt get confused with anything else.
            'I will change the underscore to a period again after decrypting.
            'Also, get filename that doesn't have the path.
            'Put stuff together to get new filename and path.

            intTemp2 = 0
            intTemp = 0

            'Get past drive and directory names.
            Do While strFileToEncrypt.IndexOf("\", intTemp) <> -1
                intTemp2 = strFileToEncrypt.IndexOf("\", intTemp)
                intTemp = intTemp2 + 1
            Loop

            'Get filename without the path.
            strOutputEncrypt = strFileToEncrypt.Substring(intTemp2 + 1)

            'Get path.
            strTemp = strFileToEncrypt.Substring(0, intTemp2 + 1)

            'Make filename (extension) easier to use during decryption.
            'Replace . with _ ==> smith.pdf to smith_pdf
            strOutputEncrypt = strOutputEncrypt.Replace(".", "_")

            'Put file together
            ' = path + fileName + .abc
            txtDestinationEncrypt.Text = strTemp + strOutputEncrypt + ".wsefile"

        End If

    End Sub

    Sub validation()

        If txtFileToEncrypt.Text = "" And txtDestinationEncrypt.Text = "" Then

            MsgBox("Please choose a file!", MsgBoxStyle.Information)

        ElseIf txtPassEncrypt.Text = "" Then

            MsgBox("Please enter the password", MsgBoxStyle.Information)

        ElseIf txtPassEncrypt.Text <> txtpassencrypt2.Text Then

            MsgBox("Password doesn't match! Please reenter password", MsgBoxStyle.Information)

        Else

            GroupBox1.Enabled = False
            lbl_info.Text = "Processing please wait!"
            pbstatus.Visible() = True
            pbstatus.Style = ProgressBarStyle.Marquee

            Dim m_Busy As Boolean = Me.bgworkerencrypt.IsBusy
            If m_Busy Then
                MsgBox("Please wait till the current process is complete!", MsgBoxStyle.Information)
            Else
                ' Start the asynchronous operation.
                Me.bgworkerencrypt.RunWorkerAsync()
            End If

        End If

    End Sub

    Sub validation2()

        If txtFileToDecrypt.Text = "" And txtDestinationDecrypt.Text = "" Then

            MsgBox("Please choose a file!", MsgBoxStyle.Information)

        ElseIf txtPassDecrypt.Text = "" Then

            MsgBox("Please enter the password", MsgBoxStyle.Information)

        Else

            GroupBox2.Enabled = False
            lbl_info.Text = "Processing please wait!"
            pbstatus.Visible() = True
            pbstatus.Style = ProgressBarStyle.Marquee

            Dim m_Busy As Boolean = Me.bgworkerencrypt.IsBusy
            If m_Busy Then
                MsgBox("Please wait till the current process is complete!", MsgBoxStyle.Information)
            Else
                ' Start the asynchronous operation.
                Me.bgworkerdecrypt.RunWorkerAsync()
            End If

        End If

    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles Button1.Click
        'Purpose:   This subroutine allows us to customize our 
        '           OpenFileDialog and takes care of formating 
        '           some of the variables to work with
        '           the encryption and decryption process.

        'Setup OpenFileDialog title.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose a file to encrypt"
        OpenFileDialog1.Filter = "All Files (*.*) | *.*"

        'Declare variables.
        Dim intTemp As Integer
        Dim intTemp2 As Integer
        Dim strTemp As String

        'Open OpenFileDialog.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then


            'Pick up user selected file and display it
            'in our TextBox.

            strFileToEncrypt = OpenFileDialog1.FileName
            txtFileToEncrypt.Text = strFileToEncrypt

            'Handle User Selected File
            'Look for the . in the filename and replace it with an underscore character.
            'This will take care of the extenstion so it doesnt get confused with anything else.
            'I will change the underscore to a period again after decrypting.
            'Also, get filename that doesn't have the path.
            'Put stuff together to get new filename and path.

            intTemp2 = 0
            intTemp = 0

            'Get past drive and directory names.
            Do While strFileToEncrypt.IndexOf(Path.DirectorySeparatorChar, intTemp) <> -1
                intTemp2 = strFileToEncrypt.IndexOf(Path.DirectorySeparatorChar, intTemp)
                intTemp = intTemp2 + 1
            Loop

            'Get filename without the path.
            strOutputEncrypt = strFileToEncrypt.Substring(intTemp2 + 1)

            'Get path.
            strTemp = strFileToEncrypt.Substring(0, intTemp2 + 1)

            'Make filename (extension) easier to use during decryption.
            'Replace . with _ ==> smith.pdf to smith_pdf
            strOutputEncrypt = strOutputEncrypt.Replace(".", "_")

            'Put file together
            ' = path + fileName + .abc
            txtDestinationEncrypt.Text = strTemp + strOutputEncrypt + ".wsefile"

        End If

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgworkerencrypt.ProgressChanged
        pbstatus.Value() = e.ProgressPercentage
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgworkerencrypt.RunWorkerCompleted
        If Not failed Then MsgBox("Process Completed!", MsgBoxStyle.Information)
        Me.GroupBox1.Enabled = True
        pbstatus.Visible = False
        lbl_info.Text = "Ready"
    End Sub

    Private Sub bgworkerencrypt_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgworkerencrypt.DoWork
        ' Mono draws with libgdiplus, which breaks when two threads draw, so the progress bar and
        ' the message box are worked on the form's own thread.
        Me.Invoke(CType(Sub()

        'Declare variables for keys.
        Dim bytKey() As Byte = CreateKey(txtPassEncrypt.Text)
        Dim bytIV() As Byte = CreateIV(txtPassEncrypt.Text)

        'Encrypt the file.

        EncryptOrDecryptFile(strFileToEncrypt, _
                             txtDestinationEncrypt.Text, _
                             bytKey, _
                             bytIV, _
                             CryptoAction.ActionEncrypt)
                        End Sub, MethodInvoker))
    End Sub

    Private Sub but_encrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_encrypt.Click

        validation()

    End Sub

    Private Sub but_decrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_decrypt.Click

        validation2()

    End Sub

    Private Sub but_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_browse.Click

        'Declare variables.
        Dim intTemp As Integer
        Dim intTemp2 As Integer
        Dim strTemp As String

        'Setup OpenFileDialog title.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose a file to decrypt"
        OpenFileDialog1.Filter = "Windows 7 Expert Encrypted Files (*.wsefile) | *.wsefile"

        'Open OpenFileDialog.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then


            'Pick up user selected file and display it
            'in our TextBox.

            strFileToDecrypt = OpenFileDialog1.FileName
            Me.txtFileToDecrypt.Text = strFileToDecrypt

            'Handle User Selected File
            'Look for the .wsefile (added by Encryption Subrutine) and removed it.
            'Look for the _ in the filename and replace it with the original . character.
            'This will take care of the original extenstion.
            'Also, get filename that doesn't have the path.
            'Put stuff together to get new filename and path.

            intTemp2 = 0
            intTemp = 0

            'Get past drive and directory names.
            Do While strFileToDecrypt.IndexOf(Path.DirectorySeparatorChar, intTemp) <> -1
                intTemp2 = strFileToDecrypt.IndexOf(Path.DirectorySeparatorChar, intTemp)
                intTemp = intTemp2 + 1
            Loop

            'Take out .wsefile
            strOutputDecrypt = strFileToDecrypt.Substring(0, strFileToDecrypt.Length - 8)

            'Get path.
            strTemp = strFileToDecrypt.Substring(0, intTemp2 + 1)

            'Get filename without the path.
            strOutputDecrypt = strOutputDecrypt.Substring(intTemp2 + 1)

            'Put file together
            ' = path + fileName + .abc
            Me.txtDestinationDecrypt.Text = strTemp + strOutputDecrypt.Replace("_", ".")

        End If

    End Sub

    Private Sub bgworkerdecrypt_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgworkerdecrypt.DoWork
        ' Mono draws with libgdiplus, which breaks when two threads draw, so the progress bar and
        ' the message box are worked on the form's own thread.
        Me.Invoke(CType(Sub()

        'Declare variables for keys.
        Dim bytKey() As Byte = CreateKey(txtPassDecrypt.Text)
        Dim bytIV() As Byte = CreateIV(txtPassDecrypt.Text)

        'Decrypt the file.
        EncryptOrDecryptFile(strFileToDecrypt, _
                             txtDestinationDecrypt.Text, _
                             bytKey, _
                             bytIV, _
                             CryptoAction.ActionDecrypt)

                        End Sub, MethodInvoker))
    End Sub

    Private Sub bgworkerdecrypt_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgworkerdecrypt.ProgressChanged
        pbstatus.Value() = e.ProgressPercentage
    End Sub

    Private Sub bgworkerdecrypt_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgworkerdecrypt.RunWorkerCompleted
        If Not failed Then MsgBox("Process Completed!", MsgBoxStyle.Information)
        Me.GroupBox2.Enabled = True
        pbstatus.Visible = False
        txtDestinationDecrypt.Text = ""
        txtFileToDecrypt.Text = ""
        txtPassDecrypt.Text = ""
        lbl_info.Text = "Ready"
    End Sub

    Private Sub lbl_encrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_encrypt.Click

        If bgworkerdecrypt.IsBusy Or bgworkerencrypt.IsBusy = True Then
            MsgBox("Please wait till the current process is complete!", MsgBoxStyle.Information)
            Exit Sub
        End If

        GroupBox1.Visible = True
        GroupBox2.Visible = False
        GroupBox1.Enabled = True
        lbl_encrypt.ForeColor = Color.Fuchsia
        lbl_decrypt.ForeColor = Color.Black
        txtDestinationEncrypt.Text = ""
        txtFileToEncrypt.Text = ""
        txtPassEncrypt.Text = ""
        txtpassencrypt2.Text = ""

    End Sub

    Private Sub lbl_decrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_decrypt.Click

        If bgworkerdecrypt.IsBusy Or bgworkerencrypt.IsBusy = True Then
            MsgBox("Please wait till the current process is complete!", MsgBoxStyle.Information)
            Exit Sub
        End If

        GroupBox1.Visible = False
        GroupBox2.Visible = True
        GroupBox2.Enabled = True
        lbl_decrypt.ForeColor = Color.Fuchsia
        lbl_encrypt.ForeColor = Color.Black
        txtDestinationDecrypt.Text = ""
        txtFileToDecrypt.Text = ""
        txtPassDecrypt.Text = ""

    End Sub

    Private Sub lbl_encrypt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl_encrypt.MouseMove

        lbl_encrypt.Font = New Font(lbl_encrypt.Font, FontStyle.Underline)

    End Sub

    Private Sub lbl_decrypt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl_decrypt.MouseMove

        lbl_decrypt.Font = New Font(lbl_decrypt.Font, FontStyle.Underline)

    End Sub

    Private Sub Form2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        If My.Forms.frm_pw.txt_validate.Text <> "ok" Then
            My.Forms.frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing)))
            If Trim(My.Forms.frm_pw.txt_original.Text) = "" Then
                Me.Show()
                My.Forms.frm_pw.Hide()
                Me.ShowInTaskbar = True

            Else
                My.Forms.frm_pw.Show()
                Me.Hide()

            End If
        Else
            Me.Show()
            My.Forms.frm_pw.Hide()
            Me.ShowInTaskbar = True

        End If

    End Sub

    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub Form2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        lbl_encrypt.Font = New Font(lbl_encrypt.Font, FontStyle.Regular)
        lbl_decrypt.Font = New Font(lbl_decrypt.Font, FontStyle.Regular)

    End Sub

    Sub check_os()
        Dim os As String
        os = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))
        If os <> Trim(LCase("windows 7")) Then
            MsgBox("This Software can run Only on Windows 7!", vbCritical, "Error")
            End
        End If
    End Sub

#End Region

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        check_os()
        GroupBox1.Visible = True
        GroupBox2.Visible = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Declare variables for keys.
        Dim bytKey() As Byte = CreateKey(txtPassEncrypt.Text)
        Dim bytIV() As Byte = CreateIV(txtPassEncrypt.Text)

        'Encrypt the file.

        EncryptOrDecryptFile(strFileToEncrypt, _
                             txtDestinationEncrypt.Text, _
                             bytKey, _
                             bytIV, _
                             CryptoAction.ActionEncrypt)

    End Sub

End Class
