Imports System.IO
Imports System.Reflection
Imports Xunit
Imports Rough_Work

''' <summary>
''' Answers the next file dialog that the given dialog object shows (Mono's own file dialog form)
''' with the given file name, as a user typing it and pressing Open would.
''' </summary>
Friend Class FileDialogAnswer
    Implements IDisposable

    ''' <summary>
    ''' Its private fields are read on every tick to find the dialog's form and controls.
    ''' </summary>
    Private ReadOnly dialog As FileDialog
    Private ReadOnly answer As String
    Private WithEvents timer As New Timer()

    Public Sub New(ByVal dialog As FileDialog, ByVal answer As String)
        Me.dialog = dialog
        Me.answer = answer
        ' Opens in the answer's folder, not in the last folder any dialog on this machine used.
        dialog.InitialDirectory = Path.GetDirectoryName(answer)
        timer.Interval = 200
        timer.Start()
    End Sub

    ''' <summary>
    ''' GetField returns Nothing for an unknown name, and then GetValue throws; the names used are
    ''' the platform dialog's own fields.
    ''' </summary>
    Private Function Field(ByVal name As String) As Object
        Return GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
    End Function

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        Dim form As Form = CType(Field("form"), Form)
        ' Answered on every tick while the dialog stays up (a click while it still loads is lost).
        If form IsNot Nothing AndAlso form.Visible Then
            ' Typing into the name box and pressing its button closes the dialog, which makes
            ' ShowDialog return to the caller.
            CType(Field("fileNameComboBox"), ComboBox).Text = answer
            CType(Field("openSaveButton"), Button).PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Stopping the timer ends the answering; the Using blocks dispose it right after the click
    ''' that opened the dialog returns.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub

End Class

Public Class FileEncryptionTests

    ''' <summary>
    ''' Returns only after the form is shown and its Load messages have been pumped.
    ''' </summary>
    Private Shared Function NewForm() As Form2
        Dim form As New Form2()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' A folder whose name has "." and "_", as paths on this system may.
    Private Shared Function NewFile() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "h1_crypt." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The bound 70000 gives 70001 bytes; seed 7 makes the content the same on every run.
        Dim data(70000) As Byte
        Call New Random(7).NextBytes(data)
        File.WriteAllBytes(Path.Combine(folder, "report.pdf"), data)
        Return Path.Combine(folder, "report.pdf")
    End Function

    ''' <summary>
    ''' Label has no PerformClick, so the protected OnClick is invoked by reflection.
    ''' </summary>
    Private Shared Sub Click(ByVal label As Label)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(label, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub WaitFor(ByVal d As Dialogs, ByVal text As String)
        WaitUntil(Function() d.Texts.Contains(text))
    End Sub

    ''' <summary>
    ''' When 30 seconds pass, the wait returns quietly and the following assertions report the
    ''' failure.
    ''' </summary>
    Private Shared Sub WaitUntil(ByVal done As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(30)
        Do Until done() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Sub Encrypt(ByVal form As Form2, ByVal fileName As String, ByVal password As String)
        ' Button1 opens OpenFileDialog1; the answer object picks the file before the passwords are
        ' entered.
        Using New FileDialogAnswer(form.OpenFileDialog1, fileName)
            form.Button1.PerformClick()
        End Using
        form.txtPassEncrypt.Text = password
        form.txtpassencrypt2.Text = password
        Using d As New Dialogs(DialogResult.OK)
            form.but_encrypt.PerformClick()
            ' Encryption completes after the click returns, so the helper waits for the completion
            ' message.
            WaitFor(d, "Process Completed!")
        End Using
    End Sub

    <Fact>
    Public Sub Encrypt_writes_the_wsefile_beside_the_chosen_file()
        Dim original As String = NewFile()
        Dim form As Form2 = NewForm()
        Encrypt(form, original, "pass word")
        ' The output name swaps the extension's dot for "_" and adds ".wsefile", in the same
        ' folder: report.pdf becomes report_pdf.wsefile.
        Dim encrypted As String = Path.Combine(Path.GetDirectoryName(original), "report_pdf.wsefile")
        Assert.Equal(encrypted, form.txtDestinationEncrypt.Text)
        ' 70001 input bytes become 70016, 15 more.
        Assert.Equal(70016L, New FileInfo(encrypted).Length)
        Assert.NotEqual(File.ReadAllBytes(original).Take(16), File.ReadAllBytes(encrypted).Take(16))
        Assert.True(form.GroupBox1.Enabled)
        form.Dispose()
        Directory.Delete(Path.GetDirectoryName(original), True)
    End Sub

    <Fact>
    Public Sub Decrypt_page_writes_the_original_back_byte_for_byte()
        Dim original As String = NewFile()
        Dim data As Byte() = File.ReadAllBytes(original)
        Dim form As Form2 = NewForm()
        Encrypt(form, original, "pass word")
        ' The original is deleted so that only decryption can bring it back.
        File.Delete(original)
        ' Clicking lbl_decrypt switches pages: GroupBox2 is shown and GroupBox1 hidden.
        Click(form.lbl_decrypt)
        Assert.True(form.GroupBox2.Visible)
        Assert.False(form.GroupBox1.Visible)
        Using New FileDialogAnswer(form.OpenFileDialog1, Path.Combine(Path.GetDirectoryName(original), "report_pdf.wsefile"))
            form.but_browse.PerformClick()
        End Using
        ' The destination is derived back from the .wsefile name: report_pdf.wsefile gives
        ' report.pdf in the same folder.
        Assert.Equal(original, form.txtDestinationDecrypt.Text)
        form.txtPassDecrypt.Text = "pass word"
        Using d As New Dialogs(DialogResult.OK)
            form.but_decrypt.PerformClick()
            WaitFor(d, "Process Completed!")
            Assert.Equal(New String() {"Process Completed!"}, d.Texts.ToArray())
        End Using
        Assert.Equal(data, File.ReadAllBytes(original))
        form.Dispose()
        Directory.Delete(Path.GetDirectoryName(original), True)
    End Sub

    <Fact>
    Public Sub Validation_and_wrong_password_answer_as_written()
        Dim original As String = NewFile()
        Dim form As Form2 = NewForm()
        Using d As New Dialogs(DialogResult.OK)
            ' The three clicks test three failures in order: no file chosen, no password, then two
            ' passwords that differ.
            form.but_encrypt.PerformClick()
            Using New FileDialogAnswer(form.OpenFileDialog1, original)
                form.Button1.PerformClick()
            End Using
            form.but_encrypt.PerformClick()
            form.txtPassEncrypt.Text = "one"
            form.txtpassencrypt2.Text = "two"
            form.but_encrypt.PerformClick()
            Application.DoEvents()
            Assert.Equal(New String() {"Please choose a file!", "Please enter the password", "Password doesn't match! Please reenter password"}, d.Texts.ToArray())
        End Using
        Encrypt(form, original, "right")
        Click(form.lbl_decrypt)
        Using New FileDialogAnswer(form.OpenFileDialog1, Path.Combine(Path.GetDirectoryName(original), "report_pdf.wsefile"))
            form.but_browse.PerformClick()
        End Using
        Using d As New Dialogs(DialogResult.OK)
            ' The first click has an empty password; the second has a wrong one.
            form.but_decrypt.PerformClick()
            form.txtPassDecrypt.Text = "wrong"
            form.but_decrypt.PerformClick()
            ' GroupBox2 becoming enabled again marks the end of that decrypt run.
            WaitUntil(Function() form.GroupBox2.Enabled)
            ' An error that is no wrong password (a folder that does not exist) is told as it is.
            Using New FileDialogAnswer(form.OpenFileDialog1, Path.Combine(Path.GetDirectoryName(original), "report_pdf.wsefile"))
                form.but_browse.PerformClick()
            End Using
            ' The "gone" folder does not exist, so writing the output fails.
            form.txtDestinationDecrypt.Text = Path.Combine(Path.GetDirectoryName(original), "gone", "report.pdf")
            form.txtPassDecrypt.Text = "right"
            form.but_decrypt.PerformClick()
            WaitUntil(Function() form.GroupBox2.Enabled)
            ' Neither failure is followed by "Process Completed!".
            Assert.Equal(New String() {"Please enter the password", "Invalid Password!, File may be decrypted wrongly!"}, d.Texts.Take(2).ToArray())
            Assert.StartsWith("Process Failed! ", d.Texts(2))
            ' Exactly three messages, so neither failure was followed by a success message.
            Assert.Equal(3, d.Texts.Count)
        End Using
        form.Dispose()
        Directory.Delete(Path.GetDirectoryName(original), True)
    End Sub

    <Fact>
    Public Sub Gate_lets_the_form_open_without_a_password_set()
        Dim form As Form2 = NewForm()
        ' My.MyProject is not public in the program's assembly, so its Forms property is read by
        ' reflection to reach frm_pw's default instance.
        Dim forms As Object = form.GetType().Assembly.GetType("Rough_Work.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing, Nothing)
        Dim gate As Form = CType(forms.GetType().GetProperty("frm_pw").GetValue(forms, Nothing), Form)
        ' A precondition on this machine: no Islocked value under that key. The fact checks for it
        ' rather than setting it.
        Assert.Null(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
        ' Raises Activated by hand; with no value set, Form2 must stay visible and frm_pw hidden.
        form.GetType().GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {EventArgs.Empty})
        Assert.True(form.Visible)
        Assert.False(gate.Visible)
        form.Dispose()
    End Sub

End Class
