Imports System.IO
Imports System.Reflection
Imports Xunit
Imports FileSplitter

''' <summary>
''' Each test builds its own MainForm, drives it through reflection and simulated drops, and
''' disposes it at the end.
''' </summary>
Public Class FileSplitterTests

    Private Shared Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "h1-splitter-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Private Shared Function MakeFile(ByVal folder As String, ByVal size As Integer) As String
        ' data(size - 1) declares size bytes, indexed 0 to size - 1.
        Dim data(size - 1) As Byte
        ' The generator is seeded with the size, so a file of a given size always has the same
        ' bytes.
        Call New Random(size).NextBytes(data)
        ' The name is always data.bin, so the tests expect parts named data.bin.1, data.bin.2 and
        ' so on, and a join file named data.bin.w7esj.
        Dim name As String = Path.Combine(folder, "data.bin")
        File.WriteAllBytes(name, data)
        Return name
    End Function

    ' The form's own controls (the Designer declares most of them Private).
    Private Shared Function F(ByVal form As Object, ByVal name As String) As Object
        ' Reads a property by name, public or not; the result is Object, so callers reach Text,
        ' Enabled and PerformClick through late binding.
        Return form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(form, Nothing)
    End Function

    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        ' Invokes the control's protected On... method with the given arguments, which raises the
        ' event to its handlers as the control itself would.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    Private Shared Sub Drop(ByVal target As Control, ByVal fileName As String)
        ' A drop carrying one file path in the FileDrop format, with no keys held, at 0,0, with
        ' Copy both allowed and chosen.
        Raise(target, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {fileName}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>
    ''' Idle means that neither worker is busy and the status label reads Idle; the 60 second cap
    ''' ends the wait if that never happens.
    ''' </summary>
    Private Shared Sub WaitIdle(ByVal form As MainForm)
        Dim until As Date = Date.Now.AddSeconds(60)
        ' The loop body runs at least once, so events queued by the last click are handled before
        ' idleness is judged.
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until (Not form.BackgroundWorkerSplit.IsBusy AndAlso Not form.BackgroundWorkerJoin.IsBusy AndAlso F(form, "ToolStripStatusLabelStatus").Text = "Idle") OrElse Date.Now > until
    End Sub

    Private Shared Function NewForm() As MainForm
        ' A new form rather than the default instance, so no state carries over from test to test.
        Dim form As New MainForm()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Public Sub Split_dropped_file_into_parts_in_a_new_folder_with_join_file()
        Dim folder As String = NewFolder()
        ' 1,200,000 seeded random bytes.
        Dim original As String = MakeFile(folder, 1200000)
        Dim form As MainForm = NewForm()
        ' Dropping a file fills the split folder with the file's own folder.
        Drop(F(form, "TextBoxSplitFileName"), original)
        Assert.Equal(folder, F(form, "TextBoxSplitFolder").Text)
        ' Three parts of 400,000 bytes each.
        form.NumericUpDownNumberOfParts.Value = 3
        Dim target As String = Path.Combine(folder, "pieces")
        ' The target does not exist yet; the split creates it.
        F(form, "TextBoxSplitFolder").Text = target
        Using d As New Dialogs(DialogResult.Yes)
            F(form, "ButtonSplitFile").PerformClick()
            WaitIdle(form)
            Assert.Contains("Split succeeded!", d.Texts)
        End Using
        Dim joined As New List(Of Byte)
        For part As Integer = 1 To 3
            ' Concatenating data.bin.1 to data.bin.3 in order gives the original bytes back.
            joined.AddRange(File.ReadAllBytes(Path.Combine(target, "data.bin." & part)))
        Next
        Assert.Equal(File.ReadAllBytes(original), joined.ToArray())
        ' The join file holds two lines: the original file name and the count of parts.
        Assert.Equal(New String() {"data.bin", "3"}, File.ReadAllLines(Path.Combine(target, "data.bin.w7esj")))
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Join_from_first_part_into_another_folder_equals_original_and_keeps_sav_copy()
        Dim folder As String = NewFolder()
        ' 900,000 bytes, cut below into three pieces of 300,000: piece n holds bytes (n - 1) *
        ' 300,000 up to n * 300,000 - 1, so piece 2 holds 300,000 to 599,999.
        Dim data As Byte() = File.ReadAllBytes(MakeFile(folder, 900000))
        For part As Integer = 1 To 3
            File.WriteAllBytes(Path.Combine(folder, "data.bin." & part), data.Skip((part - 1) * 300000).Take(300000).ToArray())
        Next
        File.WriteAllLines(Path.Combine(folder, "data.bin.w7esj"), New String() {"data.bin", "3"})
        Dim output As String = Path.Combine(folder, "out")
        Dim form As MainForm = NewForm()
        ' Clicking the join label switches the form to its join side.
        Raise(form.lbl_join, "OnClick", EventArgs.Empty)
        Drop(F(form, "TextBoxJoinFileName"), Path.Combine(folder, "data.bin.w7esj"))
        ' The count is read from the join file's second line.
        Assert.Equal("Number of Pieces: 3", F(form, "LabelJoinNumberOfPieces").Text)
        F(form, "TextBoxJoinFolder").Text = output
        Using d As New Dialogs(DialogResult.Yes)
            F(form, "ButtonJoinFile").PerformClick()
            WaitIdle(form)
            Assert.Contains("Join succeeded!", d.Texts)
        End Using
        Assert.Equal(data, File.ReadAllBytes(Path.Combine(output, "data.bin")))
        ' No piece is left open by this process.
        Dim fds As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("sh", "-c ""readlink /proc/" & Diagnostics.Process.GetCurrentProcess().Id & "/fd/*""") With {.RedirectStandardOutput = True, .UseShellExecute = False})
        Assert.DoesNotContain("data.bin.1", fds.StandardOutput.ReadToEnd())
        ' Joining again over the existing file: "No" keeps a .sav copy, then joins.
        File.WriteAllText(Path.Combine(output, "data.bin"), "older")
        ' This time the drop goes to GroupBox2, which also accepts the join file.
        Drop(form.GroupBox2, Path.Combine(folder, "data.bin.w7esj"))
        F(form, "TextBoxJoinFolder").Text = output
        Using d As New Dialogs(DialogResult.No)
            F(form, "ButtonJoinFile").PerformClick()
            WaitIdle(form)
            Assert.Contains("File: data.bin has been saved as data.bin.sav", d.Texts)
        End Using
        ' The .sav copy keeps the old content, and the joined file replaces data.bin.
        Assert.Equal("older", File.ReadAllText(Path.Combine(output, "data.bin.sav")))
        Assert.Equal(data, File.ReadAllBytes(Path.Combine(output, "data.bin")))
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Split_then_join_with_Delete_pieces_ticked_gives_the_original_and_removes_the_pieces()
        Dim folder As String = NewFolder()
        ' 1,500,000 bytes split in three gives pieces of 500,000 bytes.
        Dim original As String = MakeFile(folder, 1500000)
        Dim pieces As String = Path.Combine(folder, "pieces")
        Dim output As String = Path.Combine(folder, "out")
        Dim form As MainForm = NewForm()
        Drop(F(form, "TextBoxSplitFileName"), original)
        form.NumericUpDownNumberOfParts.Value = 3
        F(form, "TextBoxSplitFolder").Text = pieces
        Using d As New Dialogs(DialogResult.Yes)
            F(form, "ButtonSplitFile").PerformClick()
            WaitIdle(form)
            ' The join starts only after the split has finished, so its pieces and join file are
            ' complete.
            Raise(form.lbl_join, "OnClick", EventArgs.Empty)
            Drop(F(form, "TextBoxJoinFileName"), Path.Combine(pieces, "data.bin.w7esj"))
            F(form, "TextBoxJoinFolder").Text = output
            ' With Delete pieces ticked, the join removes the pieces and the join file too, and
            ' the pieces folder ends empty.
            F(form, "CheckBoxDeletePieces").Checked = True
            F(form, "ButtonJoinFile").PerformClick()
            WaitIdle(form)
            Assert.Contains("Join succeeded!", d.Texts)
            ' A failure to delete a piece would show a message beginning with "Unable to delete".
            Assert.DoesNotContain(d.Texts, Function(t) t.StartsWith("Unable to delete"))
        End Using
        Assert.Equal(File.ReadAllBytes(original), File.ReadAllBytes(Path.Combine(output, "data.bin")))
        Assert.Empty(Directory.GetFiles(pieces))
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Cancel_while_splitting_stops_it_and_closing_meanwhile_is_refused()
        Dim folder As String = NewFolder()
        Dim form As MainForm = NewForm()
        ' 8,000,000 bytes in 20 parts of 400,000 keeps the split running long enough for the close
        ' and cancel clicks to arrive while it is busy.
        Drop(F(form, "TextBoxSplitFileName"), MakeFile(folder, 8000000))
        form.NumericUpDownNumberOfParts.Value = 20
        Using d As New Dialogs(DialogResult.Yes)
            F(form, "ButtonSplitFile").PerformClick()
            ' Closing while the split runs is refused, and the form stays visible.
            form.Close()
            Assert.True(form.Visible)
            F(form, "ButtonCancelSplit").PerformClick()
            WaitIdle(form)
            Assert.DoesNotContain("Split succeeded!", d.Texts)
        End Using
        Assert.Equal("Split was cancelled.", form.ToolStripStatusLabelMessage.Text)
        ' Neither the last part nor the join file is written after a cancel.
        Assert.False(File.Exists(Path.Combine(folder, "data.bin.20")))
        Assert.False(File.Exists(Path.Combine(folder, "data.bin.w7esj")))
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Error_paths_empty_name_missing_file_invalid_path_and_wrong_join_file()
        Dim folder As String = NewFolder()
        Dim form As MainForm = NewForm()
        Using d As New Dialogs(DialogResult.No)
            ' Split with no file asks whether to select one, answered No; Browse folder with no
            ' file adds nothing, so there is one message after both clicks.
            F(form, "ButtonSplitFile").PerformClick()
            F(form, "ButtonBrowseSplitFolder").PerformClick()
            Assert.Equal(New String() {"Would you like to select a file to split"}, d.Texts.ToArray())
            ' A missing file gives a size error as the second message, and Split stays disabled.
            Drop(F(form, "TextBoxSplitFileName"), Path.Combine(folder, "missing.bin"))
            Assert.StartsWith("Unable get file size: ", d.Texts(1))
            Assert.False(F(form, "ButtonSplitFile").Enabled)
        End Using
        ' A real 800,000-byte file enables the split again.
        Drop(F(form, "TextBoxSplitFileName"), MakeFile(folder, 800000))
        ' A piece size of 0, as typed, gives one piece (the count of pieces ran on until it overflowed).
        F(form, "TextBoxNumberOfBytesAfterSplit").Text = "0"
        Assert.Equal("Number of pieces: 1", F(form, "LabelSplitNumberOfPieces").Text)
        form.NumericUpDownNumberOfParts.Value = 2
        ' The target folder sits under data.bin, which is a file, so the folder cannot be created.
        F(form, "TextBoxSplitFolder").Text = Path.Combine(folder, "data.bin", "sub")
        Using d As New Dialogs(DialogResult.Yes)
            F(form, "ButtonSplitFile").PerformClick()
            Assert.StartsWith("Unable to create folder: ", d.Texts.Last())
        End Using
        ' After that failure the status returns to Idle.
        Assert.Equal("Idle", F(form, "ToolStripStatusLabelStatus").Text)
        ' Dropping a file that is not a join file on the join box puts "Not a splitted file" in
        ' the status bar.
        Drop(F(form, "TextBoxJoinFileName"), Path.Combine(folder, "data.bin"))
        Assert.Equal("Not a splitted file", form.ToolStripStatusLabelMessage.Text)
        ' A join file whose count of pieces is not a number fails the join, and says so.
        File.WriteAllLines(Path.Combine(folder, "data.bin.w7esj"), New String() {"data.bin", "three"})
        Raise(form.lbl_join, "OnClick", EventArgs.Empty)
        Drop(F(form, "TextBoxJoinFileName"), Path.Combine(folder, "data.bin.w7esj"))
        F(form, "TextBoxJoinFolder").Text = Path.Combine(folder, "out")
        Using d As New Dialogs(DialogResult.Yes)
            F(form, "ButtonJoinFile").PerformClick()
            WaitIdle(form)
            ' The failure message starts with "Join failed: ", and no success message appears.
            Assert.Contains(d.Texts, Function(t) t.StartsWith("Join failed: "))
            Assert.DoesNotContain("Join succeeded!", d.Texts)
        End Using
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_after_the_right_password()
        ' The lock is a value named Islocked under this HKEY_LOCAL_MACHINE key; the test expects
        ' it to be absent at the start and removes it at the end.
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim app As Object = FileSplitter.My.MyProject.Application
        ' OnCreateMainForm is the protected method a Visual Basic application calls to set its
        ' main form; invoking it makes MainForm the application's main form, as at start-up.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As MainForm = FileSplitter.My.MyProject.Forms.MainForm
        Dim gate As frm_pw = FileSplitter.My.MyProject.Forms.frm_pw
        Assert.Null(Microsoft.Win32.Registry.GetValue(config, "Islocked", Nothing))
        main.Show()
        ' Without Islocked, activating the main form leaves it shown and the gate hidden.
        Raise(main, "OnActivated", EventArgs.Empty)
        Assert.True(main.Visible)
        Assert.False(gate.Visible)
        Try
            ' The value is stored in the form that frm_pw.SimpleEncrypt produces.
            Microsoft.Win32.Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h1secret"))
            ' Activation with the lock set hides the main form and shows the gate.
            Raise(main, "OnActivated", EventArgs.Empty)
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(main.Visible)
            gate.txt_pw.Text = "h1secret"
            ' Enter in the password box checks the typed password; a match shows the main form,
            ' hides the gate and sets txt_validate to ok.
            Raise(gate.txt_pw, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.True(main.Visible)
            Assert.False(gate.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
            ' A ten-character password is checked as its tenth character is typed.
            Microsoft.Win32.Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h1secret10"))
            ' Cleared, so it can read ok again only if this unlock succeeds.
            gate.txt_validate.Text = ""
            Raise(main, "OnActivated", EventArgs.Empty)
            Assert.True(gate.Visible)
            ' Only the text is set, with no Enter key, and the gate still opens.
            gate.txt_pw.Text = "h1secret10"
            Assert.True(main.Visible)
            Assert.False(gate.Visible)
        Finally
            ' The value is removed even when an assertion fails; False means a missing value is
            ' not an error.
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                key.DeleteValue("Islocked", False)
            End Using
        End Try
        main.Dispose()
    End Sub

End Class
