Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports Windows_7_Expert

''' <summary>
''' 010 Process Optimizer through its main form's default instance (closing it ends the program, so
''' it stays open between tests).
''' </summary>
Public Class ProcessOptimizerTests
    Implements IDisposable

    ' Hidden after each test, so that it takes no focus from the forms of the tests after it.
    Public Sub Dispose() Implements IDisposable.Dispose
        Windows_7_Expert.My.MyProject.Forms.MainForm.Hide()
    End Sub

    ''' <summary>
    ''' Returns the shared default MainForm once a listing has finished: the worker is idle, the
    ''' info panel is hidden again and at least one row is shown. Tests call it again after a
    ''' refresh because the same form refills its list.
    ''' </summary>
    Private Shared Function Loaded() As MainForm
        ' As in the program, the worker reports back on the form's thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' The default instance is the same object in every test, so any state a test leaves on it,
        ' such as selection, checks or panels, is still there in the next test.
        Dim f As MainForm = Windows_7_Expert.My.MyProject.Forms.MainForm
        ' Dispose only hides the form, so Show brings it back without a fresh Load when an earlier
        ' test already opened it.
        If Not f.Visible Then f.Show()
        Wait(Function() Not f.bg_worker_process.IsBusy AndAlso Not f.Panel_info.Visible AndAlso f.lvProcesses.Items.Count > 0)
        Return f
    End Function

    ''' <summary>
    ''' Polls the condition every 10 ms and pumps messages in between, so the form's timers and
    ''' worker callbacks run on this thread. After the time limit it returns without failing, and
    ''' the caller's assertions then report what is missing.
    ''' </summary>
    Private Shared Sub Wait(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim start As Date = Date.Now
        Do Until done() OrElse (Date.Now - start).TotalSeconds > seconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Finds a row by the PID text in the second column. It returns Nothing when the process is not
    ''' listed, which tests use to check that a process is gone.
    ''' </summary>
    Private Shared Function Row(ByVal f As MainForm, ByVal pid As Integer) As ListViewItem
        For Each item As ListViewItem In f.lvProcesses.Items
            If item.SubItems(1).Text = pid.ToString() Then Return item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Clears the selection first so only this row is selected. DoEvents lets the selection
    ''' handlers fill the details labels. If the PID has no row, Row returns Nothing and this
    ''' throws.
    ''' </summary>
    Private Shared Sub SelectOnly(ByVal f As MainForm, ByVal pid As Integer)
        f.lvProcesses.SelectedItems.Clear()
        Row(f, pid).Selected = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Lists_the_running_processes_and_shows_the_selected_ones_details()
        Dim f As MainForm = Loaded()
        Dim details As Boolean = f.Panel_process_file_info.Visible
        ' ToolStripButton2 toggles the file details panel, so whatever its state was before, it
        ' must differ afterwards.
        f.ToolStripButton2.PerformClick()
        Assert.NotEqual(details, f.Panel_process_file_info.Visible)
        ' Refresh starts the worker again, so Loaded has to wait for the new listing before
        ' anything is read.
        f.tool_refresh.PerformClick()
        f = Loaded()
        ' After a refresh nothing is selected, and the options menu stays disabled until a row is
        ' selected.
        Assert.False(f.ts_options.Enabled)
        Dim me_pid As Integer = Process.GetCurrentProcess().Id
        ' The count label is built from the row count. For example, 87 rows give "87 Processes are
        ' running".
        Assert.Equal(f.lvProcesses.Items.Count & " Processes are running", f.lbl_process_count.Text)
        ' The fourth column of this process's own row must not be blank.
        Assert.NotEqual("", Row(f, me_pid).SubItems(3).Text)
        SelectOnly(f, me_pid)
        ' Selecting this test process shows its main module path, which can be compared with what
        ' Process reports.
        Assert.Equal(Process.GetCurrentProcess().MainModule.FileName, f.lbl_filename.Text)
        ' The runtime starts and ends threads of its own between the form's read and this one.
        Dim threads As Integer = Process.GetCurrentProcess().Threads.Count
        ' With 20 threads counted here, any shown value from 17 to 23 passes.
        Assert.InRange(CInt(f.lbl_thread_count.Text), threads - 3, threads + 3)
        Assert.NotEqual("", f.lbl_startedon.Text)
        ' The options menu is enabled only while a row is selected.
        Assert.True(f.ts_options.Enabled)
        ' Checking a row updates the status text that counts the rows checked for termination. The
        ' text goes on after the count, so only its start is compared.
        Row(f, me_pid).Checked = True
        Assert.StartsWith("1 Processes were selected", f.ts_selected_processes.Text)
        Row(f, me_pid).Checked = False
        ' The context menu refresh resets the selection. The status text shows 0 checked rows, and
        ' the options menu is disabled again because nothing is selected.
        f.RefreshContextMenuItem.PerformClick()
        Assert.Equal("0 Processes were selected for Terminate     |   ", f.ts_selected_processes.Text)
        Assert.False(f.ts_options.Enabled)
        ' ListView.OnColumnClick is protected, so it is invoked through reflection. It raises
        ' ColumnClick just as a click on the first header would.
        f.lvProcesses.GetType().GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.lvProcesses, {New ColumnClickEventArgs(0)})
        Dim shown As String() = f.lvProcesses.Items.Cast(Of ListViewItem)().Select(Function(r) r.Text).ToArray()
        ' The first click on the name column sorts descending by the current culture, so the shown
        ' order must equal a descending sort of itself.
        Assert.Equal(shown.OrderByDescending(Function(t) t, StringComparer.CurrentCulture).ToArray(), shown)
    End Sub

    <Fact>
    Public Sub FormatBytes_shows_bytes_KB_and_GB()
        ' FormatBytes is private and shared and takes a Double, so it is called through reflection
        ' with Nothing as its target.
        Dim format As MethodInfo = GetType(MainForm).GetMethod("FormatBytes", BindingFlags.NonPublic Or BindingFlags.Static)
        Assert.Equal("512 bytes", format.Invoke(Nothing, {512.0}))
        ' 2048 × 1024 = 2,097,152 bytes comes out as "2,048 KB" (N0 grouping in the current
        ' culture), not as megabytes.
        Assert.Equal(String.Format("{0:N0}", 2048) & " KB", format.Invoke(Nothing, {2048.0 * 1024}))
        ' 3.5 × 1,073,741,824 bytes is shown with two decimals, for example "3.50 GB".
        Assert.Equal(String.Format("{0:N2}", 3.5) & " GB", format.Invoke(Nothing, {3.5 * 1073741824}))
    End Sub

    <Fact>
    Public Sub Status_bar_shows_CPU_and_the_memory_in_use()
        Dim f As MainForm = Loaded()
        ' The status label is filled later than the list, so the test waits until it reads "CPU
        ' Usage…" before parsing it.
        Wait(Function() f.StatusLabelComputerStatus.Text.StartsWith("CPU Usage"))
        Dim info As New Microsoft.VisualBasic.Devices.ComputerInfo()
        ' This is the percentage of physical memory in use. With 4 GB free of 16 GB it is 100 − 25
        ' = 75.
        Dim used As Double = 100 - info.AvailablePhysicalMemory / info.TotalPhysicalMemory * 100
        ' Takes the text between the first and second "%", then the part after its colon. For a
        ' text such as "CPU Usage: 12%, Memory: 75%" this gives " 75", and CInt reads that as 75.
        Dim shown As Integer = CInt(f.StatusLabelComputerStatus.Text.Split("%"c)(1).Split(":"c)(1))
        ' Memory use changes between the form's read and this one, so ±3 points are allowed.
        Assert.InRange(shown, used - 3, used + 3)
    End Sub

    <Fact>
    Public Sub Terminate_ends_the_checked_and_the_selected_process_after_Yes_and_keeps_them_after_No()
        ' Copies of sleep under names unique to this test. Terminate ends processes by name, so no
        ' other process is touched.
        Dim victim_exe As String = Path.Combine(Path.GetTempPath(), "h7victim")
        Dim selected_exe As String = Path.Combine(Path.GetTempPath(), "h7selected")
        File.Copy("/bin/sleep", victim_exe, True)
        File.Copy("/bin/sleep", selected_exe, True)
        ' An argument of 120 seconds keeps both processes alive for the whole test.
        Dim victim As Process = Process.Start(victim_exe, "120")
        Dim selected As Process = Process.Start(selected_exe, "120")
        Try
            Dim f As MainForm = Loaded()
            ' The processes were started after the last listing, so a refresh is needed before
            ' their rows exist.
            f.tool_refresh.PerformClick()
            f = Loaded()
            ' The victim is checked and the other one selected: Terminate ends every process of each name.
            SelectOnly(f, selected.Id)
            Row(f, victim.Id).Checked = True
            ' Exactly one selected row and one checked row, so both ways of choosing a process are
            ' covered by the same click.
            Assert.Equal(1, f.lvProcesses.SelectedItems.Count)
            Assert.Equal(1, f.lvProcesses.CheckedItems.Count)
            ' Answering the confirmation with No must leave both processes running.
            Using d As New Dialogs(DialogResult.No)
                f.tool_uninstall.PerformClick()
            End Using
            Assert.False(victim.HasExited OrElse selected.HasExited)
            Using d As New Dialogs(DialogResult.Yes)
                f.tool_uninstall.PerformClick()
                ' The first recorded dialog text is the confirmation prompt. Its answer is Yes
                ' here.
                Assert.Contains("terminate the selected processes", d.Texts(0))
            End Using
            ' WaitForExit returns False if a process still runs after 5 seconds.
            Assert.True(victim.WaitForExit(5000))
            Assert.True(selected.WaitForExit(5000))
            ' Both rows are gone, so the list was refreshed after the processes ended.
            Assert.Null(Row(f, victim.Id))
            Assert.Null(Row(f, selected.Id))
        Finally
            ' Ends any copy that survived a failed assertion before its file is deleted.
            If Not victim.HasExited Then victim.Kill()
            If Not selected.HasExited Then selected.Kill()
            File.Delete(victim_exe)
            File.Delete(selected_exe)
        End Try
    End Sub

    <Fact>
    Public Sub Modules_dialog_lists_the_selected_process_modules()
        Dim other_exe As String = Path.Combine(Path.GetTempPath(), "h7modules")
        File.Copy("/bin/sleep", other_exe, True)
        ' A second process whose modules the dialog is switched to through its own process box.
        Dim other As Process = Process.Start(other_exe, "120")
        Dim f As MainForm = Loaded()
        f.tool_refresh.PerformClick()
        f = Loaded()
        SelectOnly(f, Process.GetCurrentProcess().Id)
        ' The -1 and empty values remain if the dialog is never found, so the assertions below
        ' fail instead of passing by accident.
        Dim rows As Integer = -1
        Dim first_path As String = ""
        Dim other_rows As Integer = -1
        ' The Modules dialog is read and closed from this timer's Tick, which fires on the form
        ' thread while the click at the button below is still showing the dialog. The click
        ' returns once Button1 has closed it.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each form As Form In Application.OpenForms
                                        Dim m As Modules = TryCast(form, Modules)
                                        ' Only a visible Modules form counts, so an instance left
                                        ' hidden from before is not used.
                                        If m IsNot Nothing AndAlso m.Visible Then
                                            ' Stopped first so Tick does not run again while the
                                            ' PID box below pumps messages.
                                            closer.Stop()
                                            rows = m.lvModules.Items.Count
                                            ' The first module row's second column holds its file
                                            ' path. For a process that path is its main module,
                                            ' which matches Modules(0).
                                            first_path = m.lvModules.Items(0).SubItems(1).Text
                                            ' The dialog's own process box lists another process's modules (after a box with its PID).
                                            Using d As New Dialogs(DialogResult.OK)
                                                ' Choosing the copy by name brings up a box with its
                                                ' PID. Dialogs answers that box with OK, and the
                                                ' list is then refilled with that process's modules.
                                                m.combo_process.SelectedItem = "h7modules"
                                            End Using
                                            other_rows = m.lvModules.Items.Count
                                            ' Button1 closes the dialog and lets the click on
                                            ' ToolStripButton1 return.
                                            m.Button1.PerformClick()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        Try
            closer.Start()
            f.ToolStripButton1.PerformClick()
            closer.Stop()
            ' The row count and first path must match what Process reports for this test process,
            ' and the other count must match the sleep copy.
            Assert.Equal(Process.GetCurrentProcess().Modules.Count, rows)
            Assert.Equal(Process.GetCurrentProcess().Modules(0).FileName, first_path)
            Assert.Equal(other.Modules.Count, other_rows)
        Finally
            ' Kill runs even if an assertion failed, so the sleep copy does not outlive the test.
            other.Kill()
            File.Delete(other_exe)
        End Try
    End Sub

    <Fact>
    Public Sub Options_add_the_selected_program_to_startup_run_shortcuts_and_One_Click_Explorer()
        Dim f As MainForm = Loaded()
        Dim me_pid As Integer = Process.GetCurrentProcess().Id
        Dim exe As String = Process.GetCurrentProcess().MainModule.FileName
        ' One Click Explorer entries are files named after the entry, in an "ocefiles" folder
        ' beside the program. The file holds the program path.
        Dim oce_file As String = Path.Combine(Windows_7_Expert.My.MyProject.Application.Info.DirectoryPath, "ocefiles", "h7_test_oce")
        Try
            SelectOnly(f, me_pid)
            ' The startup option opens the add form already filled with the selected row's name
            ' and file, and it disables the main form while that form is open.
            f.ts_startup.PerformClick()
            Dim startup As Startup_addnew = Windows_7_Expert.My.MyProject.Forms.Startup_addnew
            Assert.False(f.Enabled)
            Assert.Equal(Row(f, me_pid).Text, startup.fav_name.Text)
            Assert.Equal(exe, startup.fav_file.Text)
            ' The name is replaced so the registry value has a name of this test's own.
            startup.fav_name.Text = "h7_test_startup"
            Using d As New Dialogs(DialogResult.OK)
                startup.but_add.PerformClick()
            End Using
            ' Adding closes the add form and enables the main form again.
            Assert.True(f.Enabled)
            ' The startup entry is a value in the current user's Run key, named after the entry
            ' and holding the program path.
            Assert.Equal(exe, Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "h7_test_startup", Nothing))

            f.ts_run.PerformClick()
            Dim run As runshortcut_addnew = Windows_7_Expert.My.MyProject.Forms.runshortcut_addnew
            run.fav_name.Text = "h7_test_run"
            Using d As New Dialogs(DialogResult.OK)
                run.but_add.PerformClick()
            End Using
            ' The run shortcut is an App Paths key named "<name>.exe" whose default value is the
            ' program path.
            Assert.Equal(exe, Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\h7_test_run.exe", "", Nothing))

            f.ts_oce.PerformClick()
            Dim oce As oce_addnew = Windows_7_Expert.My.MyProject.Forms.oce_addnew
            oce.fav_name.Text = "h7_test_oce"
            Using d As New Dialogs(DialogResult.OK)
                oce.but_add.PerformClick()
            End Using
            ' The One Click Explorer file holds just the program path.
            Assert.Equal(exe, File.ReadAllText(oce_file))
            Assert.True(f.Enabled)
        Finally
            ' DeleteValue and DeleteSubKeyTree with False do not throw when the item was never
            ' written, so cleanup also works after an early failure.
            Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue("h7_test_startup", False)
            Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\h7_test_run.exe", False)
            If File.Exists(oce_file) Then File.Delete(oce_file)
        End Try
    End Sub

    <Fact>
    Public Sub Desktop_shortcut_points_at_the_selected_program()
        Dim f As MainForm = Loaded()
        Dim me_pid As Integer = Process.GetCurrentProcess().Id
        SelectOnly(f, me_pid)
        ' The shortcut is placed on the desktop and named after the selected row's text.
        Dim lnk As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), Row(f, me_pid).Text & ".lnk")
        Try
            Using d As New Dialogs(DialogResult.OK)
                f.ts_desktop.PerformClick()
                ' The first recorded dialog is the confirmation that the shortcut was made.
                Assert.StartsWith("Shortcut Created on", d.Texts(0))
            End Using
            ' WScript.Shell reads the .lnk back, so its target can be compared with this process's
            ' main module path.
            Assert.Equal(Process.GetCurrentProcess().MainModule.FileName, CreateObject("WScript.Shell").CreateShortcut(lnk).TargetPath)
        Finally
            File.Delete(lnk)
        End Try
    End Sub

    <Fact>
    Public Sub Add_forms_ask_for_a_name_and_a_file_and_Cancel_writes_nothing()
        Dim f As MainForm = Loaded()
        SelectOnly(f, Process.GetCurrentProcess().Id)
        f.ts_startup.PerformClick()
        Dim startup As Startup_addnew = Windows_7_Expert.My.MyProject.Forms.Startup_addnew
        ' A name of only a space counts as no name, so the first click fails on the name check.
        startup.fav_name.Text = " "
        Using d As New Dialogs(DialogResult.OK)
            startup.but_add.PerformClick()
            ' With a name given and the file cleared, the second click fails on the file check.
            ' The two recorded texts show the checks run in that order.
            startup.fav_name.Text = "h7_test_nofile"
            startup.fav_file.Text = ""
            startup.but_add.PerformClick()
            Assert.Equal({"Please enter the name!", "Please select the file"}, d.Texts.ToArray())
        End Using
        ' A failed check leaves the add form open.
        Assert.True(startup.Visible)
        ' Cancel closes the form and enables the main form again, and nothing is written to Run.
        startup.but_cancel.PerformClick()
        Assert.True(f.Enabled)
        Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "h7_test_nofile", Nothing))
    End Sub

    <Fact>
    Public Sub Memory_Progress_shows_the_memory_in_use_with_its_band_image()
        Dim f As MainForm = Loaded()
        ' ToolStripButton3 opens the memory inspector. One DoEvents is enough for its labels and
        ' images to be filled.
        f.ToolStripButton3.PerformClick()
        Dim inspector As MainForm_inspector = Windows_7_Expert.My.MyProject.Forms.MainForm_inspector
        Application.DoEvents()
        Assert.Matches("^Physical Memory Usage: \d+%$", inspector.lbl_ram.Text)
        Assert.Matches("^Page File Usage: \d+%$", inspector.lbl_pagefile.Text)
        Assert.NotNull(inspector.pb_ram.Image)
        Assert.NotNull(inspector.pb_pagefile.Image)
        ' band maps a percentage to a band step: 0 and 4 give 0, 47 gives 40, 87 gives 85, and 100
        ' gives 100.
        Assert.Equal({0, 0, 40, 85, 100}, {inspector.band(0), inspector.band(4), inspector.band(47), inspector.band(87), inspector.band(100)})
        inspector.Close()
    End Sub

    <Fact>
    Public Sub Gate_hides_the_list_until_the_right_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim app As Object = Windows_7_Expert.My.MyProject.Application
        ' OnCreateMainForm is protected, so it is invoked through reflection. It sets the
        ' application's main form as it would be at program start, so the gate works with the same
        ' default instances.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim f As MainForm = Loaded()
        Dim gate As frm_pw = Windows_7_Expert.My.MyProject.Forms.frm_pw
        Dim activated As MethodInfo = GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The test assumes no lock value is present, so it starts from an unlocked program.
        Assert.Null(Registry.GetValue(config, "Islocked", Nothing))
        Try
            ' The lock value holds the password in the form SimpleEncrypt gives it.
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h7secret"))
            ' Raising Activated directly makes the main form check the lock: with the value set,
            ' it hides itself and shows the gate.
            activated.Invoke(f, {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(f.Visible)
            gate.txt_pw.Text = "h7secret"
            ' Enter in the password box, sent through the protected OnKeyDown, checks the
            ' password. The right one shows the main form again and hides the gate.
            gate.txt_pw.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(gate.txt_pw, {New KeyEventArgs(Keys.Enter)})
            Assert.True(f.Visible)
            Assert.False(gate.Visible)
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                key.DeleteValue("Islocked", False)
            End Using
            ' The gate is a default instance that outlives the test, so its validation box is
            ' cleared for later use.
            gate.txt_validate.Text = ""
        End Try
    End Sub

End Class
