Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports Integrator

''' <summary>
''' xUnit makes a fresh instance for each test and calls Dispose after it, so the hub is hidden and
''' its timers stopped after every test here.
''' </summary>
Public Class IntegratorTests
    Implements IDisposable

    ''' <summary>
    ''' Relative to HKEY_LOCAL_MACHINE.
    ''' </summary>
    Private Const LockKey As String = "SYSTEM\Setup\Sys_Status\Config"
    ''' <summary>
    ''' Every exe the tests check is looked up in this folder, and started processes are recognised
    ''' by this folder in their command line.
    ''' </summary>
    Private Shared ReadOnly HubFolder As String = Path.GetDirectoryName(GetType(frmhome).Assembly.Location)
    ' Names DESIGN.md gives to no part: the hub's own "File not found!" answers for them.
    Private Shared ReadOnly NotBuilt As String() = {"BatchFileRenamer.exe", "FreeRAMMemory.exe", "FreeRamMemory.exe", "RunShortcutCreator.exe", "ServiceOptimizer.exe"}

    ' The hub as the program joins it: its default instance, shown, once its saved view is loaded.
    Private Shared Function ShowHub() As frmhome
        ' The same default instance each time, so state such as the shown view carries over from
        ' one test to the next.
        Dim hub As frmhome = Integrator.My.MyProject.Forms.frmhome
        ' Re-enabled here because Dispose turned these timers off after the previous test.
        hub.Timer_memory.Enabled = True
        hub.Timer_auto_refresh.Enabled = True
        hub.Show()
        ' The wait lasts up to 10 seconds and ends once Timer_tools_view is no longer enabled.
        Dim until As Date = Now.AddSeconds(10)
        Do
            Application.DoEvents()
        Loop While hub.Timer_tools_view.Enabled AndAlso Now < until
        Return hub
    End Function

    ' The hub stays loaded between tests but is hidden and idle after each, so that it takes no
    ' focus and runs no refresh while the tests of other programs run.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim hub As frmhome = Integrator.My.MyProject.Forms.frmhome
        hub.Timer_auto_refresh.Enabled = False
        hub.Timer_memory.Enabled = False
        hub.Timer1.Enabled = False
        hub.Hide()
    End Sub

    ''' <summary>
    ''' Pumps messages without sleeping until the time has passed, giving handlers, timers and
    ''' started processes that long to act.
    ''' </summary>
    Private Shared Sub Wait(ByVal seconds As Double)
        Dim until As Date = Now.AddSeconds(seconds)
        While Now < until
            Application.DoEvents()
        End While
    End Sub

    ' A click as the user gives it: tool strip buttons, link labels, and picture boxes or panels.
    Private Shared Sub ClickOn(ByVal target As Object)
        ' Tool strip items have PerformClick; link labels need their first link passed to
        ' OnLinkClicked; anything else gets OnClick with empty arguments.
        If TypeOf target Is ToolStripItem Then
            CType(target, ToolStripItem).PerformClick()
        ElseIf TypeOf target Is LinkLabel Then
            Dim link As LinkLabel = CType(target, LinkLabel)
            Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
        Else
            Raise(target, "OnClick", EventArgs.Empty)
        End If
        ' Pumped once so that the click's handlers run before the caller checks.
        Application.DoEvents()
    End Sub

    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        ' The method is found by name and by the exact type of e, so the overload taking that
        ' argument type is chosen; e must not be Nothing.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Each line is a process id, a space, and that process's command line as read from /proc,
    ''' whose arguments are separated by NUL characters; a process that ends or cannot be read is
    ''' skipped.
    ''' </summary>
    Private Shared Function Commands() As String()
        Dim lines As New List(Of String)
        For Each p As Process In Process.GetProcesses()
            Try
                lines.Add(p.Id & " " & File.ReadAllText("/proc/" & p.Id & "/cmdline"))
            Catch
            End Try
        Next
        Return lines.ToArray()
    End Function

    ''' <summary>
    ''' Clicks each control and checks it starts its program by the exe name given: a built name
    ''' starts (a stand-in executable is put under that name in the hub's folder where the part is
    ''' not built here), a name no part builds answers "File not found!". Programs started are ended.
    ''' </summary>
    Private Shared Sub AssertStarts(ByVal clicks As Object(), ByVal names As String())
        ' Executables copied in by this call, deleted again at the end.
        Dim placed As New List(Of String)
        ' The process list before any click, so only processes that the clicks started are ended
        ' afterwards.
        Dim before As String() = Commands()
        Try
            For i As Integer = 0 To clicks.Length - 1
                Dim exe As String = Path.Combine(HubFolder, names(i))
                ' A missing exe for a name outside NotBuilt is supplied as a copy of /bin/true,
                ' which exits at once, so the click finds a file to run.
                If Not NotBuilt.Contains(names(i)) AndAlso Not File.Exists(exe) Then
                    File.Copy("/bin/true", exe)
                    placed.Add(exe)
                End If
                Using d As New Dialogs(DialogResult.OK)
                    ClickOn(clicks(i))
                    ' 0.2 seconds for the hub to start the program or show its message.
                    Wait(0.2)
                    If NotBuilt.Contains(names(i)) Then
                        ' A name that no part builds must give exactly that one message.
                        Assert.Equal({"File not found!"}, d.Texts.ToArray())
                    Else
                        ' A started program gives no message; any messages shown are joined into
                        ' the failure text.
                        Assert.True(d.Texts.Count = 0, names(i) & " did not start: " & String.Join(",", d.Texts))
                    End If
                End Using
            Next
        Finally
            ' Only new processes whose command line names the hub folder are ended; the test host
            ' is left alone, though its command line can name the same folder.
            For Each line As String In Commands().Except(before)
                If line.Contains(HubFolder) AndAlso Not line.Contains("testhost") Then
                    Try
                        Dim started As Process = Process.GetProcessById(CInt(line.Split(" "c)(0)))
                        ' Killing fails when the process has already exited, and the empty Catch
                        ' ignores that.
                        started.Kill()
                        started.WaitForExit(5000)
                    Catch
                    End Try
                End If
            Next
            ' Lets the X server drop the ended programs' windows: Mono's pointer query (a tooltip
            ' asks for it) loops for ever on a window that goes while it walks down to it.
            Wait(0.3)
            ' The copies are deleted only after the processes running them have been ended.
            For Each exe As String In placed
                File.Delete(exe)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Help_button_starts_Help_exe_from_the_hub_folder()
        Dim hub As frmhome = ShowHub()
        Dim before As String() = Commands()
        Using d As New Dialogs(DialogResult.OK)
            ' ToolStripButton1 starts Help.exe; no message means the hub found it.
            hub.ToolStripButton1.PerformClick()
            Wait(0.5)
            Assert.Empty(d.Texts)
        End Using
        ' New processes whose command line has both the hub folder and Help.exe.
        Dim started As String() = Commands().Except(before).Where(Function(c) c.Contains(HubFolder) AndAlso c.Contains("Help.exe")).ToArray()
        Assert.NotEmpty(started)
        For Each line As String In started
            ' Ended so that it does not outlive the test.
            Process.GetProcessById(CInt(line.Split(" "c)(0))).Kill()
        Next
    End Sub

    <Fact>
    Public Sub Hub_window_minimises_drags_and_shows_about_with_the_user_name()
        Dim hub As frmhome = ShowHub()
        Dim start As Point = hub.Location
        ' Press at (100, 10), move to (130, 25), release there: the pointer moves 30 right and 15
        ' down.
        Raise(hub.Panel1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 10, 0))
        Raise(hub.Panel1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 25, 0))
        Raise(hub.Panel1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 130, 25, 0))
        ' The window moves by the same 30 and 15 from where it was.
        Assert.Equal(New Point(start.X + 30, start.Y + 15), hub.Location)
        ' Put back so that later tests start from the same place.
        hub.Location = start

        ' About shows Panel_about in place of Panel_bg_original, along with the user name;
        ' ToolStripButton3 reverses it.
        hub.ts_link_about.PerformClick()
        Assert.True(hub.Panel_about.Visible)
        Assert.False(hub.Panel_bg_original.Visible)
        Assert.Equal(Environment.UserName, hub.lbl_uname.Text)
        hub.ToolStripButton3.PerformClick()
        Assert.False(hub.Panel_about.Visible)
        Assert.True(hub.Panel_bg_original.Visible)

        ' min1 is clicked through OnClick and minimises the hub; the hub is restored at once for
        ' later tests.
        ClickOn(hub.min1)
        Assert.Equal(FormWindowState.Minimized, hub.WindowState)
        hub.WindowState = FormWindowState.Normal
    End Sub

    <Fact>
    Public Sub View_switch_is_saved_beside_the_exe_and_loaded_at_the_next_start()
        Dim hub As frmhome = ShowHub()
        ' The saved view is a text file in the hub folder holding category or classic.
        Dim config As String = Path.Combine(HubFolder, "starupwindow.w7econfig")
        File.Delete(config)
        Try
            ' With no file, get_last_window writes category and shows Main_Page.
            hub.get_last_window()
            Assert.Equal("category", File.ReadAllText(config).Trim())
            Assert.Same(Main_Page.CreateInstance(), hub.Panel_bg_original.Controls(0))

            ' The switch button saves classic and shows the classic page.
            hub.ToolStripButton5.PerformClick()
            Assert.Equal("classic", File.ReadAllText(config).Trim())
            Assert.Same(main_page_classic.CreateInstance(), hub.Panel_bg_original.Controls(0))

            ' The button's text is set to the other view and the page is cleared, so only the file
            ' can bring back the classic page and the category label.
            hub.ToolStripButton5.Text = "&Switch to Classic Window"
            hub.Panel_bg_original.Controls.Clear()
            hub.get_last_window()
            Assert.Same(main_page_classic.CreateInstance(), hub.Panel_bg_original.Controls(0))
            Assert.Equal("&Switch to Category Window", hub.ToolStripButton5.Text)
        Finally
            ' The file is removed even when an assertion fails, so no saved view is left for other
            ' tests.
            File.Delete(config)
        End Try
    End Sub

    ' Clicks a home page tile, checks that its panel is shown, that the panel's icons start their
    ' programs and that its back link shows the home page again.
    Private Shared Sub AssertTile(ByVal hub As frmhome, ByVal tile As Object, ByVal panel As Control,
                                  ByVal clicks As Object(), ByVal names As String(), ByVal back As Object)
        ClickOn(tile)
        ' The tile's panel replaces the page as the first child of Panel_bg_original.
        Assert.Same(panel, hub.Panel_bg_original.Controls(0))
        AssertStarts(clicks, names)
        ClickOn(back)
        Assert.Same(Main_Page.CreateInstance(), hub.Panel_bg_original.Controls(0))
    End Sub

    <Fact>
    Public Sub Category_tiles_open_their_panels_whose_icons_start_their_programs_and_go_back()
        Dim hub As frmhome = ShowHub()
        ' Main_Page is put in first because the hub may still show the classic page from an
        ' earlier test.
        Dim home As Main_Page = Main_Page.CreateInstance()
        hub.Panel_bg_original.Controls.Clear()
        hub.Panel_bg_original.Controls.Add(home)

        Dim opt As Optimization_tools = Optimization_tools.CreateInstance()
        ' The last argument, each panel's free_ram control, is its back link; the click list and
        ' the name list pair up by index.
        AssertTile(hub, home.link_optimize, opt, {opt.OT1, opt.ot2, opt.ot3, opt.ot4, opt.ot5},
                   {"FreeRamMemory.exe", "CompatibilityModeCleaner.exe", "StartupPlanner.exe", "ProcessOptimizer.exe", "ServiceOptimizer.exe"}, opt.free_ram)
        Dim cust As Customization_tools = Customization_tools.CreateInstance()
        AssertTile(hub, home.link_customize, cust, {cust.OT1, cust.ot2, cust.ot3, cust.ot4},
                   {"CustomizeSystem.exe", "ContextMenuProducer.exe", "RunShortcutCreator.exe", "OneClickExplorer.exe"}, cust.free_ram)
        Dim sec As security_tools = security_tools.CreateInstance()
        AssertTile(hub, home.link_security, sec, {sec.OT1, sec.ot2, sec.ot3, sec.ot4},
                   {"SystemSecurity.exe", "FileEncryption.exe", "FileSplitterandJoiner.exe", "BatchFileRenamer.exe"}, sec.free_ram)
        Dim clean As panel_clean = panel_clean.CreateInstance()
        ' Panel2 and Panel1 of the home page are tiles too, clicked through OnClick.
        AssertTile(hub, home.Panel2, clean, {clean.OT1, clean.ot2, clean.ot3, clean.ot4, clean.ot5},
                   {"ProgramUninstaller.exe", "PrivacyWasher.exe", "ShortcutsFixer.exe", "DustFileCleaner.exe", "FileShredder.exe"}, clean.free_ram)
        Dim other As panel_other_tools = panel_other_tools.CreateInstance()
        ' Here the third icon is a picture box.
        AssertTile(hub, home.Panel1, other, {other.OT1, other.ot2, other.PictureBox1},
                   {"SystemInformation.exe", "WindowsUtilities.exe", "TamilDictionary.exe"}, other.free_ram)
    End Sub

    <Fact>
    Public Sub Classic_view_buttons_start_their_programs()
        Dim hub As frmhome = ShowHub()
        ' The classic page is put in by hand; CreateInstance then returns that same instance.
        hub.Panel_bg_original.Controls.Clear()
        hub.Panel_bg_original.Controls.Add(main_page_classic.CreateInstance())
        Dim c As main_page_classic = main_page_classic.CreateInstance()
        ' 21 controls and 21 names, paired by index; the last three controls are tool strip
        ' buttons.
        AssertStarts({c.free_ram, c.process, c.services, c.cmode, c.uninstaller, c.startup, c.dust_files, c.shredder,
                      c.file_splitter, c.file_renamer, c.system_security, c.file_encryption, c.one_click_explorer,
                      c.context_menu, c.run_shortcut, c.system_customize, c.system_info, c.win_utilities,
                      c.ToolStripButton1, c.ToolStripButton2, c.ToolStripButton3},
                     {"FreeRAMMemory.exe", "ProcessOptimizer.exe", "ServiceOptimizer.exe", "CompatibilityModeCleaner.exe",
                      "ProgramUninstaller.exe", "StartupPlanner.exe", "DustFileCleaner.exe", "FileShredder.exe",
                      "FileSplitterandJoiner.exe", "BatchFileRenamer.exe", "SystemSecurity.exe", "FileEncryption.exe",
                      "OneClickExplorer.exe", "ContextMenuProducer.exe", "RunShortcutCreator.exe", "CustomizeSystem.exe",
                      "SystemInformation.exe", "WindowsUtilities.exe", "ShortcutsFixer.exe", "PrivacyWasher.exe", "TamilDictionary.exe"})
        ' Reloads the saved view so that later tests find the hub as it was.
        hub.get_last_window()
    End Sub

    <Fact>
    Public Sub Status_links_start_their_programs_and_show_their_tooltips()
        Dim hub As frmhome = ShowHub()
        ' ServiceOptimizer.exe and FreeRAMMemory.exe are in NotBuilt, so those two links must
        ' answer File not found! while the other four start.
        AssertStarts({hub.lbl_process, hub.lbl_services, hub.lbl_compatibility, hub.lbl_installed_programs, hub.lbl_startup_list, hub.lbl_memory},
                     {"ProcessOptimizer.exe", "ServiceOptimizer.exe", "CompatibilityModeCleaner.exe", "ProgramUninstaller.exe", "StartupPlanner.exe", "FreeRAMMemory.exe"})

        ' Hovering sets both the link's tooltip text and the balloon's title.
        Raise(hub.lbl_services, "OnMouseHover", EventArgs.Empty)
        Assert.Equal("Start or Stop the System Services", hub.tip_balloon.GetToolTip(hub.lbl_services))
        Assert.Equal("Services Optimizer", hub.tip_balloon.ToolTipTitle)
    End Sub

    <Fact>
    Public Sub Status_panel_fills_in_the_background_and_the_memory_line_from_this_machine()
        Dim hub As frmhome = ShowHub()
        ' Up to 30 seconds for the background fill-in, until Panel_info is visible and the
        ' services link has left its initial text, services.
        Dim until As Date = Now.AddSeconds(30)
        Do
            Application.DoEvents()
        Loop Until (hub.Panel_info.Visible AndAlso hub.lbl_services.Text <> "services") OrElse Now > until
        ' At least one process, so the count starts with 1 to 9.
        Assert.Matches("^[1-9][0-9]* Processes are running$", hub.lbl_process.Text)
        Dim services As services_count = Integrator.My.MyProject.Forms.services_count
        ' The services list is refreshed, and its row count must match the number in the link.
        services.refresh_form()
        Assert.Equal(services.ListViewServices.Items.Count & " Services were found", hub.lbl_services.Text)
        Assert.EndsWith("Program Compatibility", hub.lbl_compatibility.Text)
        Assert.Matches("^[0-9]+ Programs installed$", hub.lbl_installed_programs.Text)
        Assert.Matches("Program\(s\)|No Startup Items found!", hub.lbl_startup_list.Text)
        ' The memory line is a used amount, with an optional K, M or G, out of a total given in
        ' GB.
        Assert.Matches("^[0-9.,]+ [KMG]?B(ytes)? used in [0-9.,]+ GB$", hub.lbl_memory.Text)
    End Sub

    <Fact>
    Public Sub Lock_panel_refuses_a_blank_or_unmatched_new_password_and_goes_back()
        Dim hub As frmhome = ShowHub()
        ' No lock is expected before this test; ?. gives Nothing when the key itself is missing.
        Assert.Null(Registry.LocalMachine.OpenSubKey(LockKey)?.GetValue("Islocked"))
        ' Settings shows the password page in Panel_pw; with no lock, only the create page link is
        ' enabled.
        hub.ts_link_settings.PerformClick()
        Dim pw As Password_tools = Password_tools.CreateInstance()
        Assert.Same(pw, hub.Panel_pw.Controls(0))
        Assert.True(pw.lbl_link_page1.Enabled)
        Assert.False(pw.lbl_link_page2.Enabled)
        Using d As New Dialogs(DialogResult.OK)
            ' Apply with blank boxes, then with two different entries: each gives its own refusal,
            ' and nothing is stored.
            pw.ts_apply.PerformClick()
            pw.txt_create_new_pw.Text = "h8secret12"
            pw.txt_create_new_confirm_pw.Text = "h8secret13"
            pw.ts_apply.PerformClick()
            Assert.Equal({"Please Enter the Valid Password!", "Password does not match!"}, d.Texts.ToArray())
        End Using
        Assert.Null(Registry.LocalMachine.OpenSubKey(LockKey)?.GetValue("Islocked"))
        ' Go back hides the password panel and enables the settings link again.
        ClickOn(pw.lbl_go_back)
        Assert.False(hub.Panel_pw.Visible)
        Assert.True(hub.ts_link_settings.Enabled)
    End Sub

    <Fact>
    Public Sub A_set_password_is_asked_for_at_the_next_start_and_checked_by_change_and_remove()
        Dim hub As frmhome = ShowHub()
        ' Whether the parent key existed decides, in Finally, whether only the value or the whole
        ' key tree the test made is removed.
        Dim had_key As Boolean = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status") IsNot Nothing
        ' CreateSubKey opens the key for writing and creates it if it is missing.
        Registry.LocalMachine.CreateSubKey(LockKey).SetValue("Islocked", Password_tools.SimpleEncrypt("h8secret12"))
        Try
            ' The next start: the panel reads the lock afresh and offers Change and Remove.
            Dim pw As New Password_tools()
            hub.Panel_pw.Controls.Clear()
            hub.Panel_pw.Controls.Add(pw)
            Application.DoEvents()
            Assert.False(pw.lbl_link_page1.Enabled)
            Assert.True(pw.lbl_link_page2.Enabled)
            Using d As New Dialogs(DialogResult.No)
                ' A wrong old password refuses the change.
                pw.txt_old_pw.Text = "h8secret13"
                pw.txt_new_pw.Text = "h8other123"
                pw.txt_confirm_pw.Text = "h8other123"
                pw.ts_change_pw.PerformClick()
                ' lbl_page3 opens the remove page; a wrong password is refused with the same
                ' message, and the right one asks for confirmation, answered No.
                ClickOn(pw.lbl_page3)
                pw.txt_remove_pw.Text = "wrong"
                pw.ts_remove.PerformClick()
                pw.txt_remove_pw.Text = "h8secret12"
                pw.ts_remove.PerformClick()
                Assert.Equal({"Password does not match with old password!", "Password does not match with old password!",
                              "Are you sure! Do you want to remove the password?"}, d.Texts.ToArray())
            End Using
            ' After those refusals and the No, the stored value is still the first password's.
            Assert.Equal(Password_tools.SimpleEncrypt("h8secret12"), Registry.LocalMachine.OpenSubKey(LockKey).GetValue("Islocked"))

            ' The gate: the hub hides behind frm_pw until the right password is typed.
            Dim gate As frm_pw = Integrator.My.MyProject.Forms.frm_pw
            ' The hub is made the application's main form before its activation is raised.
            Integrator.My.MyProject.Application.ApplicationContext.MainForm = hub
            ' Cleared, so it can read ok only if this unlock succeeds.
            gate.txt_validate.Text = ""
            Raise(hub, "OnActivated", EventArgs.Empty)
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(hub.Visible)
            ' The ten-character password opens the gate as soon as it is set, with no Enter key.
            gate.txt_pw.Text = "h8secret12"
            Application.DoEvents()
            Assert.True(hub.Visible)
            Assert.False(gate.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
        Finally
            ' Only the value is deleted if the key was there before; otherwise the whole
            ' Sys_Status tree that the test created goes.
            If had_key Then
                Registry.LocalMachine.OpenSubKey(LockKey, True).DeleteValue("Islocked", False)
            Else
                Registry.LocalMachine.DeleteSubKeyTree("SYSTEM\Setup\Sys_Status")
            End If
        End Try
    End Sub

    <Fact>
    Public Sub Data_sources_count_an_empty_startup_list_and_clean_a_compatibility_entry_without_a_Layers_key()
        ' A new instance whose list is emptied by hand, so the count sees zero items.
        Dim startup As New Startup_programs()
        startup.lst_programs.Items.Clear()
        startup.count_programs()
        Assert.Equal("No Startup Items found!", startup.lbl_total_count.Text)

        ' The test writes one value under this current-user key, named by a program path.
        Dim persisted As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Compatibility Assistant\Persisted"
        Dim had_key As Boolean = Registry.CurrentUser.OpenSubKey(persisted) IsNot Nothing
        ' A path that does not exist on disk.
        Dim missing As String = "/nonexistent/h8-test-program.exe"
        Registry.CurrentUser.CreateSubKey(persisted).SetValue(missing, 1)
        Try
            Dim compat As New Compatibility_count()
            compat.get_keys()
            ' Exactly one row has that path as its text, and that row is checked.
            Dim row As ListViewItem = compat.List.Items.Cast(Of ListViewItem).Single(Function(r) r.Text = missing)
            Assert.True(row.Checked)
            ' The problem count is at least 1.
            Assert.Matches("^[1-9][0-9]* Problem\(s\) were found in Program Compatibility$", compat.lblErrors.Text)
            Using d As New Dialogs(DialogResult.Yes)
                ' Clean asks one question, and Yes removes the value behind this row.
                compat.btnclean.PerformClick()
                Assert.Equal({"Delete the checked items?"}, d.Texts.ToArray())
            End Using
            Assert.Null(Registry.CurrentUser.OpenSubKey(persisted).GetValue(missing))
        Finally
            ' Removes the value even on failure, and the key too if the test created it.
            Registry.CurrentUser.OpenSubKey(persisted, True).DeleteValue(missing, False)
            If Not had_key Then Registry.CurrentUser.DeleteSubKey(persisted, False)
        End Try
    End Sub

End Class
