Imports System.IO
Imports System.Reflection
Imports Microsoft.VisualBasic
Imports Xunit
Imports Rough_Work2

''' <summary>
''' Each fact drives the program's real forms on the test thread. It clicks through PerformClick or
''' protected On… methods, pumps messages with Application.DoEvents, and reads controls and private
''' fields by reflection, so it must wait for background work itself before asserting.
''' </summary>
Public Class DustFileCleanerTests

    ''' <summary>
    ''' The program keeps ftype.dll (the extension list) and dmethod.dll (the delete method) beside
    ''' its assembly, so the tests read and preset them in this folder.
    ''' </summary>
    Private Shared ReadOnly exe_folder As String = Path.GetDirectoryName(GetType(MainForm).Assembly.Location)

    ' The program's own forms: MainForm, frm_progress and the others reach each other through
    ' their default instances.
    Private Shared Function main_form() As MainForm
        ' The default instance is reused across facts, so roots added by earlier scans stay in its
        ' drive list and combo box.
        Dim main As MainForm = Rough_Work2.My.MyProject.Forms.MainForm
        main.Show()
        ' Lets Load and the first paint run before the caller touches any control.
        Application.DoEvents()
        Return main
    End Function

    ' A drive whose root is a fresh folder (on this system a drive is a mount point), with junk
    ' in its root, in a folder of a folder and in a folder right in the root.
    Private Shared Function new_drive() As String
        ' The "N" format gives 32 hex digits without dashes, so every call gets a folder of its
        ' own under the temp path.
        Dim root As String = Path.Combine(Path.GetTempPath(), "h6-dust-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(root, "docs", "old"))
        Directory.CreateDirectory(Path.Combine(root, "work"))
        File.WriteAllText(Path.Combine(root, "rootjunk.chk"), "x")
        File.WriteAllText(Path.Combine(root, "docs", "old", "Thumbs.db"), "thumbs")
        File.WriteAllText(Path.Combine(root, "work", "backup.old"), "old")
        ' The scan fact expects empty.txt to be listed and keep.txt not, so here being empty is
        ' what marks a .txt file as junk.
        File.WriteAllText(Path.Combine(root, "work", "empty.txt"), "")
        File.WriteAllText(Path.Combine(root, "work", "keep.txt"), "keep")
        Return root
    End Function

    Private Shared Sub wait_idle(ByVal main As MainForm)
        ' A 30-second cap makes a stuck worker fail the assertions instead of hanging the run.
        Dim until As Date = Date.Now.AddSeconds(30)
        Do
            Application.DoEvents()
            ' The pumping is needed because the workers' completion handlers run on this thread;
            ' the loop ends only when all three workers are idle at once.
            Threading.Thread.Sleep(10)
        Loop Until (Not main.bg_worker_size_counter.IsBusy AndAlso Not main.bg_worker.IsBusy AndAlso Not main.bg_worker_recycle_bin.IsBusy) OrElse Date.Now > until
        ' One more pump handles whatever the last completion handler queued before the caller
        ' reads the controls.
        Application.DoEvents()
    End Sub

    ' Chooses the drive in the drive list and presses Scan.
    Private Shared Sub scan(ByVal main As MainForm, ByVal root As String)
        ' _Drives is private, so it is read by reflection; the root goes into it and into
        ' ComboBoxDrive side by side.
        Dim drives As Collection = CType(GetType(MainForm).GetField("_Drives", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), Collection)
        drives.Add(root)
        main.ComboBoxDrive.Items.Add(root)
        ' Selecting the last item picks this root even when earlier facts left their roots in the
        ' list.
        main.ComboBoxDrive.SelectedIndex = main.ComboBoxDrive.Items.Count - 1
        main.ButtonScan.PerformClick()
        wait_idle(main)
    End Sub

    ''' <summary>
    ''' Column 0 is the item text itself, so rows(list) gives the first column; in lst_dust_files
    ''' that is the full path.
    ''' </summary>
    Private Shared Function rows(ByVal list As ListView, Optional ByVal column As Integer = 0) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(column).Text).ToArray()
    End Function

    ''' <summary>
    ''' Overwrites the whole file with one word, "recycle" or "permanant" in these facts.
    ''' </summary>
    Private Shared Sub set_delete_method(ByVal method As String)
        File.WriteAllText(Path.Combine(exe_folder, "dmethod.dll"), method)
    End Sub

    <Fact>
    Public Sub Start_writes_the_recommended_extension_list_and_the_delete_method_beside_the_exe()
        ' File.Delete does not throw for a missing file; removing both first means that finding
        ' them later proves this start wrote them.
        File.Delete(Path.Combine(exe_folder, "ftype.dll"))
        File.Delete(Path.Combine(exe_folder, "dmethod.dll"))
        ' A new instance rather than the default one, so the start-up code runs on a form no
        ' earlier fact has touched.
        Dim form As New MainForm()
        form.Show()
        Dim until As Date = Date.Now.AddSeconds(10)
        Do
            Application.DoEvents()
        Loop Until File.Exists(Path.Combine(exe_folder, "dmethod.dll")) OrElse Date.Now > until
        Dim lines As String() = File.ReadAllLines(Path.Combine(exe_folder, "ftype.dll"))
        ' Each line is "extension;description", and lv_files2 must show the same 35 entries.
        Assert.Equal(35, lines.Length)
        Assert.Equal(".tmp;Temporary file", lines(0))
        Assert.Equal(35, form.lv_files2.Items.Count)
        Assert.Equal("Temporary file", form.lv_files2.Items(0).SubItems(1).Text)
        Assert.Contains("Volume Name: ", form.TextBoxcDriveInfo.Text)
        ' Trim drops any line break or spaces around the stored word.
        Assert.Equal("recycle", Trim(File.ReadAllText(Path.Combine(exe_folder, "dmethod.dll"))))
        form.Hide()
        form.Dispose()
    End Sub

    <Fact>
    Public Sub Scan_lists_the_junk_files_of_the_drive_with_description_and_size_and_totals_them()
        Dim main As MainForm = main_form()
        Dim root As String = new_drive()
        ' A top-level folder that has a subfolder holds junk of its own.
        File.WriteAllText(Path.Combine(root, "docs", "top.chk"), "c")
        ' Mono raises Load again when the first activation recreates the window.
        GetType(Form).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {EventArgs.Empty})
        scan(main, root)
        ' Ordinal order puts uppercase before lowercase, so Thumbs.db sorts first; keep.txt must
        ' be absent.
        Assert.Equal({"Thumbs.db", "backup.old", "empty.txt", "rootjunk.chk", "top.chk"}, rows(main.lst_dust_files).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())
        Dim row As ListViewItem = main.lst_dust_files.Items.Cast(Of ListViewItem).First(Function(i) i.Text.EndsWith("backup.old"))
        ' The columns are full path, description, formatted size and raw byte count; backup.old
        ' holds "old", so 3 bytes.
        Assert.Equal({Path.Combine(root, "work", "backup.old"), "Old backup file", "3.00 bytes", "3"}, row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        ' The five listed files hold 1 + 6 + 3 + 0 + 1 = 11 bytes.
        Assert.Equal("Estimated Size : 11.00 bytes", main.ts_total_size.Text)
        Assert.True(main.Visible)
        ' frm_progress is shown while a scan runs and must be hidden once it ends.
        Assert.False(Rough_Work2.My.MyProject.Forms.frm_progress.Visible)
        Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub A_drive_without_junk_shows_the_no_dust_files_row_which_Delete_never_passes_on()
        Dim main As MainForm = main_form()
        ' The only file is keep.txt inside a subfolder, which the scan does not list.
        Dim root As String = Path.Combine(Path.GetTempPath(), "h6-dust-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(root, "clean"))
        File.WriteAllText(Path.Combine(root, "clean", "keep.txt"), "keep")
        scan(main, root)
        ' A placeholder row is shown rather than an empty list.
        Assert.Equal({"No Dust Files Found!"}, rows(main.lst_dust_files))
        Using d As New Dialogs(DialogResult.Yes)
            ' Dialogs answers Yes to the confirmation, yet the delete still ends at the "nothing
            ' found" message.
            main.ToolStripButton1.PerformClick()
            Assert.Equal({"Are you sure! Do you want to delete this files?", "No files were found!"}, d.Texts.ToArray())
        End Using
        ' Or evaluates both sides; neither delete worker may have been started.
        Assert.False(main.bg_worker.IsBusy Or main.bg_worker_recycle_bin.IsBusy)
        Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub Delete_sends_every_listed_file_to_the_recycle_bin_and_empties_the_list()
        set_delete_method("recycle")
        Dim main As MainForm = main_form()
        Dim root As String = new_drive()
        scan(main, root)
        Using d As New Dialogs(DialogResult.Yes)
            main.ToolStripButton1.PerformClick()
            ' The success message comes after the recycle-bin worker finishes, so the wait must
            ' come before the check.
            wait_idle(main)
            Assert.Contains("Files Deleted Successfully!", d.Texts)
        End Using
        ' GetFiles lists files only, so the emptied folders may remain; keep.txt must be the only
        ' file left.
        Assert.Equal({Path.Combine(root, "work", "keep.txt")}, Directory.GetFiles(root, "*", SearchOption.AllDirectories))
        Assert.Equal(0, main.lst_dust_files.Items.Count)
        Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub Options_save_permanent_deletion_and_Delete_then_removes_every_listed_file()
        set_delete_method("recycle")
        Dim main As MainForm = main_form()
        ' ToolStripButton2 opens the options form, reached through its default instance.
        main.ToolStripButton2.PerformClick()
        Dim options As frm_options = Rough_Work2.My.MyProject.Forms.frm_options
        Application.DoEvents()
        Assert.True(options.opt_recycle.Checked)
        ' Calling the protected OnLinkClicked with the first link stands in for a user click; that
        ' click is what makes grp_delete_method visible.
        options.link_delete.GetType().GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(options.link_delete, New Object() {New LinkLabelLinkClickedEventArgs(options.link_delete.Links(0))})
        Assert.True(options.grp_delete_method.Visible)
        options.opt_permanant.Checked = True
        Using d As New Dialogs(DialogResult.OK)
            options.Button2.PerformClick()
            Assert.Equal({"Setting Saved"}, d.Texts.ToArray())
        End Using
        ' Trimming U+FEFF keeps a byte order mark left in the decoded text from failing the
        ' comparison.
        Assert.Equal("permanant", File.ReadAllText(Path.Combine(exe_folder, "dmethod.dll")).Trim(ChrW(&HFEFF)))
        Assert.True(main.Enabled)
        Dim root As String = new_drive()
        scan(main, root)
        ' The label must now show the method saved by the options form.
        Assert.Equal("permanant", main.lbl_delete_method.Text)
        Using d As New Dialogs(DialogResult.Yes)
            main.ToolStripButton1.PerformClick()
            wait_idle(main)
            ' Exactly these two messages: the confirmation, then success.
            Assert.Equal({"Are you sure! Do you want to delete this files?", "Files Deleted Successfully!"}, d.Texts.ToArray())
        End Using
        Assert.Equal({Path.Combine(root, "work", "keep.txt")}, Directory.GetFiles(root, "*", SearchOption.AllDirectories))
        Assert.Equal("File(s) found : 0", main.ts_files_found.Text)
        ' Restores recycling so later facts that do not preset the method never delete
        ' permanently.
        set_delete_method("recycle")
        Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub Remove_takes_the_selected_rows_off_the_list_and_leaves_the_files_and_Column_click_sorts()
        Dim main As MainForm = main_form()
        Dim root As String = new_drive()
        scan(main, root)
        ' Calling the protected OnColumnClick for column 0 stands in for a header click; the next
        ' assertion expects the rows in descending current-culture path order.
        main.lst_dust_files.GetType().GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.lst_dust_files, New Object() {New ColumnClickEventArgs(0)})
        Dim listed As String() = rows(main.lst_dust_files)
        Assert.Equal(listed.OrderByDescending(Function(p) p, StringComparer.CurrentCulture).ToArray(), listed)
        ' Buttonremove is expected to drop the two selected rows from the list only, leaving the
        ' files on disk.
        main.lst_dust_files.Items(0).Selected = True
        main.lst_dust_files.Items(1).Selected = True
        main.Buttonremove.PerformClick()
        wait_idle(main)
        ' The remaining rows must keep their sorted order.
        Assert.Equal(listed.Skip(2).ToArray(), rows(main.lst_dust_files))
        Assert.True(File.Exists(listed(0)) And File.Exists(listed(1)))
        ' new_drive lists 4 files (top.chk is added only in the scan fact); 4 - 2 = 2.
        Assert.Equal("File(s) found : 2", main.ts_files_found.Text)
        Directory.Delete(root, True)
    End Sub

    ' Many junk files, so the scan is still running when the timer answers on frm_progress.
    Private Shared Function big_drive(Optional ByVal per_folder As Integer = 60) As String
        ' Ten folders f1 to f10 under "top", each with per_folder one-byte .tmp files; the default
        ' of 60 gives 600 files, and 300 gives 3000.
        Dim root As String = Path.Combine(Path.GetTempPath(), "h6-dust-" & Guid.NewGuid().ToString("N"))
        For f As Integer = 1 To 10
            Dim folder As String = Path.Combine(root, "top", "f" & f)
            Directory.CreateDirectory(folder)
            For n As Integer = 1 To per_folder
                File.WriteAllText(Path.Combine(folder, n & ".tmp"), "t")
            Next
        Next
        Return root
    End Function

    ' Runs the action once, from a timer, while the scan shows frm_progress and has listed a file
    ' (a cancel during the scan's first clearing is undone by that clearing).
    Private Shared Sub scan_and_meanwhile(ByVal main As MainForm, ByVal root As String, ByVal action As Action)
        ' A 1 ms interval polls as often as the message loop allows, so the condition is caught
        ' while the scan is still going.
        Dim timer As New Timer() With {.Interval = 1}
        AddHandler timer.Tick, Sub()
                                   If Rough_Work2.My.MyProject.Forms.frm_progress.Visible AndAlso main.lst_dust_files.Items.Count > 0 Then
                                       ' The timer stops before acting, so the action runs once
                                       ' even if it pumps messages itself.
                                       timer.Stop()
                                       action()
                                   End If
                               End Sub
        timer.Start()
        ' scan pumps messages in wait_idle, and that pumping is what lets Tick fire during the
        ' scan.
        scan(main, root)
        ' If the condition never held, the action never ran.
        timer.Dispose()
    End Sub

    <Fact>
    Public Sub Cancel_on_the_progress_window_stops_the_scan_and_brings_MainForm_back()
        Dim main As MainForm = main_form()
        Dim progress As frm_progress = Rough_Work2.My.MyProject.Forms.frm_progress
        ' 3000 files keep the scan busy long enough for the cancel to land mid-scan.
        Dim root As String = big_drive(300)
        Dim main_hidden As Boolean
        scan_and_meanwhile(main, root, Sub()
                                           ' Records whether MainForm was hidden while the
                                           ' progress window was up.
                                           main_hidden = Not main.Visible
                                           progress.btn_cancel.PerformClick()
                                       End Sub)
        Assert.True(main_hidden)
        Assert.True(main.Visible And main.Enabled)
        Assert.False(progress.Visible)
        ' Any count is accepted, because how many files were listed before the cancel depends on
        ' timing.
        Assert.InRange(main.lst_dust_files.Items.Count, 0, 9999)
        Assert.Equal("", main.TextBoxPath.Text)
        Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub Run_in_background_hides_the_progress_window_and_the_notifier_counts_the_files_found()
        Dim main As MainForm = main_form()
        Dim progress As frm_progress = Rough_Work2.My.MyProject.Forms.frm_progress
        Dim notifier As frm_notifier = Rough_Work2.My.MyProject.Forms.frm_notifier
        Dim root As String = big_drive()
        ' btn_background is expected to hide the progress window while the scan carries on.
        scan_and_meanwhile(main, root, Sub() progress.btn_background.PerformClick())
        Dim until As Date = Date.Now.AddSeconds(5)
        Do
            Application.DoEvents()
        Loop Until notifier.lbl_info.Text = "Files Found : 600" OrElse Date.Now > until
        Assert.True(notifier.Visible)
        Assert.Equal("Files Found : 600", notifier.lbl_info.Text)
        Assert.Equal("Files Found : 600", progress.lbl_count.Text)
        Assert.True(main.Visible)
        Assert.False(progress.Visible)
        ' Stops the notifier's timer and hides it, so the shared default instance stays quiet for
        ' the facts that follow.
        notifier.Timer1.Enabled = False
        notifier.Hide()
        Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub Options_add_a_valid_new_extension_remove_one_and_restore_the_recommended_list()
        Dim main As MainForm = main_form()
        main.ToolStripButton2.PerformClick()
        Dim options As frm_options = Rough_Work2.My.MyProject.Forms.frm_options
        ' Starting from the recommended list makes the outcome independent of what earlier facts
        ' saved.
        options.recommended.PerformClick()
        options.add.PerformClick()
        Dim adding As frm_new_file_extenstion = Rough_Work2.My.MyProject.Forms.frm_new_file_extenstion
        ' Each Text assignment triggers validation at once, and the label is checked right after:
        ' first for a missing leading dot, then for a lone dot.
        adding.txt_extension.Text = "h6x"
        Assert.Equal("Not valid Extension try to give . at the beginning", adding.lbl_exist.Text)
        adding.txt_extension.Text = "."
        Assert.Equal("Not valid Extension", adding.lbl_exist.Text)
        ' The duplicate check ignores case, so ".TMP" matches the listed ".tmp".
        adding.txt_extension.Text = ".TMP"
        Assert.Equal("The extension .TMP has already exist!", adding.lbl_exist.Text)
        Assert.False(adding.Button_add.Enabled)
        adding.txt_extension.Text = ".h6x"
        adding.txt_description.Text = "H6 test file"
        ' The add button is enabled only with a new extension and a description.
        Assert.True(adding.Button_add.Enabled)
        adding.Button_add.PerformClick()
        ' The new entry is appended as the last row of the options list.
        Assert.Equal({".h6x", "H6 test file"}, options.lv_files.Items.Cast(Of ListViewItem).Last().SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        Assert.True(options.Enabled)
        ' Row 0 is ".tmp", the first recommended entry.
        options.lv_files.Items(0).Selected = True
        options.remove.PerformClick()
        options.Button_done.PerformClick()
        ' One removed and one added leaves the count at 35.
        Assert.Equal(35, main.lv_files2.Items.Count)
        Assert.DoesNotContain(".tmp", rows(main.lv_files2))
        Assert.Contains(".h6x", rows(main.lv_files2))
        Assert.True(main.Enabled)
        main.ToolStripButton2.PerformClick()
        options = Rough_Work2.My.MyProject.Forms.frm_options
        options.recommended.PerformClick()
        options.Button_done.PerformClick()
        ' Joining each row of lv_files2 as "ext;desc" must reproduce ftype.dll line for line, so
        ' Done writes the list to the file as well as to MainForm.
        Assert.Equal(File.ReadAllLines(Path.Combine(exe_folder, "ftype.dll")), rows(main.lv_files2).Zip(rows(main.lv_files2, 1), Function(a, b) a & ";" & b).ToArray())
        Assert.Equal(".tmp", main.lv_files2.Items(0).Text)
        Assert.Equal(35, main.lv_files2.Items.Count)
    End Sub

End Class
