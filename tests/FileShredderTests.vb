Imports System.IO
Imports System.Reflection
Imports Xunit
Imports File_Shredder

''' <summary>
''' Answers the next folder dialog that the given dialog object shows (Mono's own dialog form)
''' with the given folder, as a user choosing it and pressing OK would.
''' </summary>
Friend Class FolderDialogAnswer
    Implements IDisposable

    ''' <summary>
    ''' The dialog whose private form field is polled; it belongs to the caller and is not disposed
    ''' here.
    ''' </summary>
    Private ReadOnly dialog As FolderBrowserDialog
    Private ReadOnly answer As String
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread's message loop, so it keeps firing while
    ''' ShowDialog holds the caller inside its modal loop.
    ''' </summary>
    Private WithEvents timer As New Timer()

    ''' <summary>
    ''' The timer starts here, before the caller's click, because that click does not return until
    ''' the dialog closes; the wrapper must therefore be created first.
    ''' </summary>
    Public Sub New(ByVal dialog As FolderBrowserDialog, ByVal answer As String)
        Me.dialog = dialog
        Me.answer = answer
        timer.Interval = 50
        timer.Start()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        ' The dialog's window is read from its non-public instance field named form; it is Nothing
        ' or hidden until ShowDialog has built and shown it, so early ticks do nothing.
        Dim form As Form = CType(GetType(FolderBrowserDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Form)
        If form IsNot Nothing AndAlso form.Visible Then
            ' Stopping first makes the answer a one-shot: a later dialog from the same object is
            ' not answered by this tick.
            timer.Stop()
            ' The path is set before the result so that, once ShowDialog returns OK, the caller
            ' reads the answered folder.
            dialog.SelectedPath = answer
            ' Setting DialogResult on a modal form ends its modal loop, and ShowDialog returns
            ' that result as it would for an OK press.
            form.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Stops the polling even when the dialog never appeared, so nothing shown after the Using
    ''' block ends is answered.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub

End Class

''' <summary>
''' The tests drive the shredder's default Form1 and its panels directly, pumping the message loop
''' between steps so that background workers' completion handlers run on the test thread.
''' </summary>
Public Class FileShredderTests

    ''' <summary>
    ''' The default instance is the form the panels attach to, as the Parent checks below show;
    ''' DoEvents lets its Load and Shown handlers run before the test goes on.
    ''' </summary>
    Private Shared Function MainForm() As Form1
        Dim form As Form1 = File_Shredder.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function NewFolder() As String
        ' A fresh folder under the temp path on each call; the "N" format gives 32 hex digits with
        ' no hyphens, so no two tests share files.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "h1-shred-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Private Shared Sub Click(ByVal link As LinkLabel)
        ' LinkLabel has no PerformClick, so its protected OnLinkClicked is invoked with the first
        ' link, which raises LinkClicked as a click on that link would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Application.DoEvents()
    End Sub

    Private Shared Sub WaitFor(ByVal d As Dialogs, ByVal text As String)
        WaitUntil(Function() d.Texts.Contains(text))
    End Sub

    Private Shared Sub WaitUntil(ByVal done As Func(Of Boolean))
        ' The wait is capped at 30 seconds, so a condition that never comes true ends the loop
        ' instead of hanging, and the assertion after it then fails.
        Dim until As Date = Date.Now.AddSeconds(30)
        Do Until done() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' Writes each file and adds it through the panel's Add button and its file dialog.
    Private Shared Sub AddFiles(ByVal panel As delete_files_panel, ByVal folder As String, ByVal ParamArray names As String())
        ' One Add click per name, each with its own dialog answer, so each click adds exactly one
        ' path; each file's text is its own name.
        For Each name As String In names
            File.WriteAllText(Path.Combine(folder, name), name)
            ' The answer is armed before PerformClick because the dialog blocks the click until it
            ' closes.
            Using New FileDialogAnswer(panel.OpenFileDialog1, Path.Combine(folder, name))
                panel.but_add_files.PerformClick()
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Files_added_removed_stopped_and_shredded()
        Dim folder As String = NewFolder()
        Dim form As Form1 = MainForm()
        Dim panel As delete_files_panel = delete_files_panel.CreateInstance()
        ' CreateInstance hands back the panel that sits inside the main form's panels container.
        Assert.Same(form.panels, panel.Parent)
        AddFiles(panel, folder, "a.txt", "b.txt", "c.txt")
        Assert.Equal(3, panel.lst_fileNames.Items.Count)
        ' Rows keep the order in which files were added, and a row's ImageKey holds the full path,
        ' so the third row is c.txt.
        Assert.Equal(Path.Combine(folder, "c.txt"), panel.lst_fileNames.Items(2).ImageKey)
        panel.lst_fileNames.Items(1).Selected = True
        ' With the second row (b.txt) selected, Button3 removes that row, leaving a.txt and c.txt;
        ' b.txt itself stays on disk.
        panel.Button3.PerformClick()
        Assert.Equal(2, panel.lst_fileNames.Items.Count)
        ' Start is clicked with No as the dialog answer; Stop is then clicked while nothing runs,
        ' and Start must still be enabled.
        Using d As New Dialogs(DialogResult.No)
            panel.Button1.PerformClick()
        End Using
        panel.Button2.PerformClick()
        Assert.True(panel.Button1.Enabled)
        Using d As New Dialogs(DialogResult.Yes)
            panel.Button1.PerformClick()
            WaitFor(d, "Files Deleted Successfully!")
        End Using
        ' Only b.txt is left: a.txt and c.txt were the two listed rows, and b.txt had left the
        ' list before the run.
        Assert.Equal(New String() {Path.Combine(folder, "b.txt")}, Directory.GetFiles(folder))
        Assert.Equal(0, panel.lst_fileNames.Items.Count)
        ' After a run the list is empty, the status label reads Idle! and Start is enabled again.
        Assert.Equal("Idle!", form.ts_label.Text)
        Assert.True(panel.Button1.Enabled)
        ' A file gone before its turn is reported as an error, not as success; its row and the
        ' later rows stay, and Start is enabled again.
        AddFiles(panel, folder, "gone.txt", "kept.txt")
        ' The file goes after it is listed but before the run starts.
        File.Delete(Path.Combine(folder, "gone.txt"))
        Using d As New Dialogs(DialogResult.Yes)
            panel.Button1.PerformClick()
            ' Two messages are awaited, and the second one names the missing file.
            WaitUntil(Function() d.Texts.Count = 2)
            Assert.Contains("gone.txt", d.Texts(1))
        End Using
        Assert.True(File.Exists(Path.Combine(folder, "kept.txt")))
        Assert.Equal(2, panel.lst_fileNames.Items.Count)
        Assert.True(panel.Button1.Enabled)
        ' Stop while deleting: no file after the one being deleted goes, and their rows stay.
        panel.lst_fileNames.Items.Clear()
        AddFiles(panel, folder, "s1.txt", "s2.txt", "s3.txt")
        Using d As New Dialogs(DialogResult.Yes)
            panel.Button1.PerformClick()
            ' Stop is clicked straight after Start, with no message pumping between them, so the
            ' stop request reaches the worker while it is still running.
            panel.Button2.PerformClick()
            ' The wait is on IsBusy rather than on a message, since a stopped run shows no success
            ' message.
            WaitUntil(Function() Not panel.bg_worker.IsBusy)
            Assert.DoesNotContain("Files Deleted Successfully!", d.Texts)
        End Using
        Assert.True(File.Exists(Path.Combine(folder, "s2.txt")) AndAlso File.Exists(Path.Combine(folder, "s3.txt")))
        ' Here the row's Text is compared with the full path, and the last row left is s3.txt.
        Assert.Equal(Path.Combine(folder, "s3.txt"), panel.lst_fileNames.Items(panel.lst_fileNames.Items.Count - 1).Text)
        Assert.Equal("Idle!", form.ts_label.Text)
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Folder_content_shredded_with_counts_and_the_folder_kept()
        Dim folder As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(folder, "sub", "deeper"))
        ' New Byte(2047) holds 2048 bytes and the two files below hold 1024 each: 3 files and 4096
        ' bytes, which the panel shows as 4.00 KB (4096 / 1024).
        File.WriteAllBytes(Path.Combine(folder, "top.bin"), New Byte(2047) {})
        File.WriteAllBytes(Path.Combine(folder, "sub", "mid.bin"), New Byte(1023) {})
        File.WriteAllBytes(Path.Combine(folder, "sub", "deeper", "low.bin"), New Byte(1023) {})
        Dim form As Form1 = MainForm()
        ' Opens the folder panel through the main form's folder link.
        Click(form.link_folder)
        Dim panel As delete_folder = delete_folder.CreateInstance()
        Assert.Same(form.panels, panel.Parent)
        ' Stop ends the file pass, and the folder pass does not start after it.
        Dim stopped As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(stopped, "sub"))
        ' With 200 files in a subfolder, the pass is still running when Stop is clicked right
        ' after Start.
        For n As Integer = 1 To 200
            File.WriteAllText(Path.Combine(stopped, "sub", n & ".txt"), "x")
        Next
        Using New FolderDialogAnswer(panel.FolderBrowserDialog1, stopped)
            panel.but_add_folder.PerformClick()
        End Using
        Using d As New Dialogs(DialogResult.Yes)
            panel.Button_start.PerformClick()
            panel.Button2.PerformClick()
            ' The wait ends once the status is back to Idle! and the stopper worker has finished.
            WaitUntil(Function() form.ts_label.Text = "Idle!" AndAlso Not panel.bg_woker_stopper.IsBusy)
        End Using
        ' Files left in the subfolder show that the pass did not finish.
        Assert.NotEmpty(Directory.GetFiles(Path.Combine(stopped, "sub")))
        Assert.True(panel.Button_start.Enabled)
        Directory.Delete(stopped, True)
        Using New FolderDialogAnswer(panel.FolderBrowserDialog1, folder)
            panel.but_add_folder.PerformClick()
        End Using
        ' The chosen folder is shown in the source text box.
        Assert.Equal(folder, panel.txt_src_dir.Text)
        Using d As New Dialogs(DialogResult.Yes)
            panel.Button_start.PerformClick()
            WaitFor(d, "All files and folders deleted successfully!")
        End Using
        ' The run empties the folder, subfolders included, but leaves the folder itself in place.
        Assert.True(Directory.Exists(folder))
        Assert.Empty(Directory.GetFileSystemEntries(folder))
        Assert.Equal("3", panel.lbl_files_count.Text)
        Assert.Equal("4.00 KB", panel.lbl_size.Text)
        Assert.Equal("Idle!", form.ts_label.Text)
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Refusals_root_folder_empty_list_and_filter_dialog_cancel()
        Dim form As Form1 = MainForm()
        Click(form.link_folder)
        Dim panel As delete_folder = delete_folder.CreateInstance()
        ' Kept to show that a refused choice leaves the text box unchanged.
        Dim before As String = panel.txt_src_dir.Text
        Using d As New Dialogs(DialogResult.OK)
            ' The root of the temp path's drive is refused, with exactly one message beginning as
            ' below.
            Using New FolderDialogAnswer(panel.FolderBrowserDialog1, Path.GetPathRoot(Path.GetTempPath()))
                panel.but_add_folder.PerformClick()
            End Using
            Assert.StartsWith("Please choose the directory! on ", d.Texts.Single())
        End Using
        Assert.Equal(before, panel.txt_src_dir.Text)
        ' A folder on a network share has no drive letter to look up, and is taken.
        Using New FolderDialogAnswer(panel.FolderBrowserDialog1, "\\server\share\folder")
            panel.but_add_folder.PerformClick()
        End Using
        Assert.Equal("\\server\share\folder", panel.txt_src_dir.Text)
        Click(form.link_files)
        Using d As New Dialogs(DialogResult.OK)
            ' With nothing in the list, Start shows one message and no other.
            delete_files_panel.CreateInstance().Button1.PerformClick()
            Assert.Equal(New String() {"No file to delete!"}, d.Texts.ToArray())
        End Using
        ' The filter link shows the select_type window and disables the main form while it is
        ' open; Cancel hides it and enables the main form again, which stays visible.
        Click(form.link_filter)
        Dim filter As select_type = File_Shredder.My.MyProject.Forms.select_type
        Assert.True(filter.Visible)
        Assert.False(form.Enabled)
        filter.but_cancel_filter.PerformClick()
        Assert.False(filter.Visible)
        Assert.True(form.Enabled)
        Assert.True(form.Visible)
    End Sub

End Class
