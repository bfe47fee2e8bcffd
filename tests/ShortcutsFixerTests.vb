Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports ShortcutsFixer

''' <summary>
''' xUnit creates a new instance, with a new frmmain and folder, for each test. Dispose removes
''' both.
''' </summary>
Public Class ShortcutsFixerTests
    Implements IDisposable

    ' The scan reads the shortcuts under the user's home (Win32_ShortcutFile): this test's own
    ' folder there, removed again by Dispose.
    Private ReadOnly folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "h3-shortcuts-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The form is created with the instance and shown in the constructor. DoEvents lets its Load
    ''' run before a test clicks anything.
    ''' </summary>
    Private ReadOnly form As New frmmain()

    Public Sub New()
        Directory.CreateDirectory(folder)
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Writes a .lnk through the Windows Script Host object, late bound. The name may include a
    ''' subfolder, and the file path is returned.
    ''' </summary>
    Private Function Link(ByVal name As String, ByVal target As String) As String
        Dim file As String = Path.Combine(folder, name & ".lnk")
        Dim shortcut As Object = New WScriptShell().CreateShortcut(file)
        shortcut.TargetPath = target
        shortcut.Save()
        Return file
    End Function

    ''' <summary>
    ''' Pumps messages until the worker is idle, for up to 120 seconds. The last DoEvents handles
    ''' what the worker's completion left queued.
    ''' </summary>
    Private Sub WaitFor(ByVal worker As ComponentModel.BackgroundWorker)
        Dim until As Date = Date.Now.AddSeconds(120)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While worker.IsBusy AndAlso Date.Now < until
        Application.DoEvents()
    End Sub

    Private Sub Scan()
        form.ButtonScan.PerformClick()
        WaitFor(form.BackgroundWorker1)
    End Sub

    ' This test's rows; rows of other shortcuts in the home stay out of the jobs.
    Private Function Mine() As List(Of ListViewItem)
        ' The fourth column holds the .lnk file's own path, so rows whose path starts with this
        ' test's folder are its own.
        Return form.lst_shortcuts.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(3).Text.StartsWith(folder)).ToList()
    End Function

    <Fact>
    Public Sub Scan_lists_each_broken_shortcut_checked_with_its_own_icon_and_the_count()
        Dim existing As String = Path.Combine(folder, "present.txt")
        File.WriteAllText(existing, "")
        ' Links to an existing file, to a folder and with an empty target are not listed. Only the
        ' two with missing targets are.
        Link("to_file", existing)
        Link("to_folder", folder)
        Link("empty", "")
        Dim gone1 As String = Link("gone1", Path.Combine(folder, "gone1.exe"))
        Dim gone2 As String = Link("gone2", "C:\h3 gone\gone2.exe")
        Scan()
        Dim rows As List(Of ListViewItem) = Mine().OrderBy(Function(i) i.Text).ToList()
        Assert.Equal({"gone1.lnk", "gone2.lnk"}, rows.Select(Function(i) i.Text))
        ' The second column is the missing target as stored in the shortcut.
        Assert.Equal({Path.Combine(folder, "gone1.exe"), "C:\h3 gone\gone2.exe"}, rows.Select(Function(i) i.SubItems(1).Text))
        Assert.Equal({gone1, gone2}, rows.Select(Function(i) i.SubItems(3).Text))
        ' Every broken row starts checked, with "No" in its third column.
        Assert.All(rows, Sub(i) Assert.True(i.Checked AndAlso i.SubItems(2).Text = "No"))
        ' Each row's image key is its .lnk path, and the icon is stored in ImageList1 under that
        ' key.
        Assert.Equal({gone1, gone2}, rows.Select(Function(i) i.ImageKey))
        Assert.True(form.ImageList1.Images.ContainsKey(gone1) AndAlso form.ImageList1.Images.ContainsKey(gone2))
        ' The count covers every row, including broken shortcuts elsewhere in the home.
        Assert.Equal(form.lst_shortcuts.Items.Count & " Problem(s) were found", form.lbl_info.Text)
        Assert.True(form.ToolStripButton1.Enabled)
        ' When the scan ends, the button caption changes back from Stop to Scan.
        Assert.Equal("&Scan  ", form.ButtonScan.Text)
    End Sub

    <Fact>
    Public Sub Stop_asks_and_ends_the_running_scan()
        ' 1500 shortcuts keep the scan running long enough to be stopped part way through.
        For i As Integer = 1 To 1500
            Link("gone" & i, Path.Combine(folder, "gone" & i & ".exe"))
        Next
        form.ButtonScan.PerformClick()
        ' While the scan runs, the scan button acts as Stop.
        Assert.Equal("&Stop  ", form.ButtonScan.Text)
        ' Answered No, the scan and its Stop caption go on.
        Using d As New Dialogs(DialogResult.No)
            form.ButtonScan.PerformClick()
        End Using
        Assert.Equal("&Stop  ", form.ButtonScan.Text)
        Using d As New Dialogs(DialogResult.Yes)
            form.ButtonScan.PerformClick()
            ' Only one confirmation is shown for the Stop click.
            Assert.Equal({"Are you sure! Do you want to stop the scan!"}, d.Texts)
        End Using
        WaitFor(form.BackgroundWorker1)
        ' At most 1499 of the 1500 are listed, so the scan did not finish.
        Assert.InRange(Mine().Count, 0, 1499)
        Assert.Equal("&Scan  ", form.ButtonScan.Text)
        Assert.True(form.lst_shortcuts.Enabled)
    End Sub

    <Fact>
    Public Sub Scan_passes_over_an_unreadable_shortcut_and_goes_on_showing_each_on_the_forms_thread()
        ' A text file with a .lnk name cannot be read as a shortcut. The scan must pass over it
        ' and go on.
        File.WriteAllText(Path.Combine(folder, "unreadable.lnk"), "not a shell link")
        ' A subfolder's shortcuts are read after the folder's own.
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        Dim gone As String = Link(Path.Combine("sub", "gone"), Path.Combine(folder, "gone.exe"))
        ' The test thread is the form's thread. Every change to the info label must happen on it.
        Dim ui As Integer = Threading.Thread.CurrentThread.ManagedThreadId
        Dim others As New List(Of Integer)
        AddHandler form.lbl_info.TextChanged, Sub() others.Add(Threading.Thread.CurrentThread.ManagedThreadId)
        Scan()
        Assert.All(others, Sub(t) Assert.Equal(ui, t))
        ' Only the subfolder's broken shortcut is listed: the unreadable file gives no row and the
        ' scan still reaches the subfolder.
        Assert.Equal({gone}, Mine().Select(Function(i) i.SubItems(3).Text))
    End Sub

    <Fact>
    Public Sub Selecting_a_row_shows_its_icon_name_target_and_location()
        Dim gone As String = Link("gone", Path.Combine(folder, "gone.exe"))
        Scan()
        ' Before any selection, the picture box shows its error image.
        Assert.Same(form.pb_icon.ErrorImage, form.pb_icon.Image)
        Mine()(0).Selected = True
        Application.DoEvents()
        Assert.Equal("gone.lnk", form.lbl_name.Text)
        Assert.Equal(Path.Combine(folder, "gone.exe"), form.lbl_target_path.Text)
        Assert.Equal(gone, form.lbl_original_path.Text)
        Assert.NotSame(form.pb_icon.ErrorImage, form.pb_icon.Image)
    End Sub

    <Fact>
    Public Sub Delete_asks_then_deletes_every_checked_shortcut_and_keeps_the_unchecked()
        Dim files As New List(Of String)
        For i As Integer = 1 To 5
            files.Add(Link("gone" & i, Path.Combine(folder, "gone" & i & ".exe")))
        Next
        Scan()
        For Each item As ListViewItem In form.lst_shortcuts.Items
            ' Rows outside this test's folder are unchecked, so no other shortcut in the home is
            ' deleted. gone3 stays unchecked and must survive.
            item.Checked = item.SubItems(3).Text.StartsWith(folder) AndAlso item.Text <> "gone3.lnk"
        Next
        ' With No, all five files are kept.
        Using d As New Dialogs(DialogResult.No)
            form.ToolStripButton1.PerformClick()
            Assert.Equal({"Are you sure, Do you want to clean the selected shortcuts?"}, d.Texts)
        End Using
        Assert.True(files.All(Function(f) File.Exists(f)))
        Using d As New Dialogs(DialogResult.Yes)
            form.ToolStripButton1.PerformClick()
            ' The delete worker is waited on inside the Using block, so any dialog it raises is
            ' still answered.
            WaitFor(form.bg_worker_delete)
        End Using
        ' files(2) is gone3, the only unchecked file, and the only one still present.
        Assert.Equal({files(2)}, files.Where(Function(f) File.Exists(f)))
        Assert.Equal({"gone3.lnk"}, Mine().Select(Function(i) i.Text))
        ' The list and its count label are updated after the deletion.
        Assert.Equal(form.lst_shortcuts.Items.Count & " Problem(s) were found", form.lbl_info.Text)
        Assert.True(form.ButtonScan.Enabled)
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_after_the_right_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim app As Object = ShortcutsFixer.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As frmmain = ShortcutsFixer.My.MyProject.Forms.frmmain
        Dim gate As frm_pw = ShortcutsFixer.My.MyProject.Forms.frm_pw
        Dim activated As MethodInfo = GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Null(Registry.GetValue(config, "Islocked", Nothing))
        main.Show()
        ' With no lock value, activation keeps the main form shown.
        activated.Invoke(main, {EventArgs.Empty})
        Assert.True(main.Visible)
        Assert.False(gate.Visible)
        Try
            ' Ten characters long, so typing alone triggers the check.
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h3secret14"))
            activated.Invoke(main, {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(main.Visible)
            ' Ten characters are checked as they are typed.
            gate.txt_pw.Text = "h3secret14"
            Assert.True(main.Visible)
            Assert.False(gate.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                ' The lock value is removed even after a failed assertion, so later gate tests
                ' start unlocked.
                key.DeleteValue("Islocked", False)
            End Using
            ' The default main form is disposed so later tests do not find it already shown.
            main.Dispose()
        End Try
    End Sub

End Class
