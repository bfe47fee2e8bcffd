Imports System.IO
Imports Microsoft.Win32
Imports Xunit
Imports Application_Locker

Public Class ApplicationLockerTests
    ''' <summary>
    ''' Explorer policy key. The tests read it under HKEY_CURRENT_USER for the program lock and the
    ''' system restrictions, and under HKEY_LOCAL_MACHINE for the drive bitmasks.
    ''' </summary>
    Const policies As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Const usbstor As String = "SYSTEM\CurrentControlSet\services\USBSTOR"
    Const advanced As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"

    ''' <summary>
    ''' Wraps a panel in a form, shows it and pumps pending messages once, so events raised by
    ''' showing are handled before the test reads or clicks the panel's controls.
    ''' </summary>
    Private Shared Function Host(ByVal panel As Control) As Form
        Dim form As New Form()
        form.Controls.Add(panel)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Gives Nothing both when the key is absent and when the key lacks the value, so one
    ''' Assert.Null covers either case.
    ''' </summary>
    Private Shared Function Value(ByVal hive As RegistryKey, ByVal path As String, ByVal name As String) As Object
        Using key As RegistryKey = hive.OpenSubKey(path)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    <Fact>
    Public Sub Start_lock_writes_each_program_the_list_reads_them_back_and_remove_deletes_them()
        ' A program whose file is gone (its icon can't be read) and one that is there.
        Dim gone As String = Path.Combine(Path.GetTempPath(), "h4_gone_dir", "gone.exe")
        ' The test assembly itself serves as a program that surely exists.
        Dim present As String = GetType(ApplicationLockerTests).Assembly.Location
        Try
            Dim form As New frm_app_lock()
            form.Show()
            Application.DoEvents()
            ' Column 0 holds the file name and subitem 1 the full path. The lock reads these back
            ' into the registry as value name and data, as the asserts below show.
            For Each program As String In {gone, present}
                Dim itm As New ListViewItem(Path.GetFileName(program))
                itm.SubItems.Add(program)
                form.lst_programs.Items.Add(itm)
            Next
            ' Dialogs is given No as the answer for any prompt the click raises, so the test never
            ' waits on a user.
            Using d As New Dialogs(DialogResult.No)
                form.But_start.PerformClick()
            End Using
            form.Dispose()
            ' DisAllowRun = 1 turns the Explorer run block on. Each program then sits in the
            ' DisallowRun subkey as a value named by its full path, with its file name as data.
            ' This holds even for the program whose file is missing.
            Assert.Equal(1, Value(Registry.CurrentUser, policies, "DisAllowRun"))
            Assert.Equal("gone.exe", Value(Registry.CurrentUser, policies & "\DisallowRun", gone))

            ' A fresh form has nothing added by the test, so both paths can only come from reading
            ' the DisallowRun subkey back.
            Dim reopened As New frm_app_lock()
            reopened.Show()
            Application.DoEvents()
            Dim listed = reopened.lst_programs.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToList()
            Assert.Contains(gone, listed)
            Assert.Contains(present, listed)
            ' Each program is removed on its own by selecting its row and clicking remove. Every
            ' removal must drop the row and delete its registry value.
            For Each program As String In {gone, present}
                reopened.lst_programs.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = program).Selected = True
                reopened.but_remove_app.PerformClick()
            Next
            Assert.DoesNotContain(reopened.lst_programs.Items.Cast(Of ListViewItem)(), Function(i) i.SubItems(1).Text = gone OrElse i.SubItems(1).Text = present)
            reopened.Dispose()
            Assert.Null(Value(Registry.CurrentUser, policies & "\DisallowRun", gone))
            Assert.Null(Value(Registry.CurrentUser, policies & "\DisallowRun", present))
        Finally
            ' Runs even when an assert fails. Passing False lets the subkey and the flag be
            ' deleted without throwing when they were never written.
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(policies, True)
                key.DeleteSubKeyTree("DisallowRun", False)
                key.DeleteValue("DisAllowRun", False)
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub Start_lock_with_no_program_only_tells_the_user()
        Dim form As New frm_app_lock()
        form.Show()
        Application.DoEvents()
        ' With an empty list there is nothing to lock.
        form.lst_programs.Items.Clear()
        Using d As New Dialogs(DialogResult.No)
            form.But_start.PerformClick()
            ' The first message shown must read exactly "t", and the DisAllowRun flag must stay
            ' unwritten.
            Assert.Equal("t", d.Texts(0))
        End Using
        form.Dispose()
        Assert.Null(Value(Registry.CurrentUser, policies, "DisAllowRun"))
    End Sub

    <Fact>
    Public Sub Disk_apply_writes_the_letter_bitmasks_and_usb_start_the_boxes_show_them_and_restore_clears_them()
        ' Recorded so the Finally block removes the USBSTOR key only when this test made it.
        Dim had_usbstor As Boolean = Registry.LocalMachine.OpenSubKey(usbstor) IsNot Nothing
        Try
            Dim panel As New lock_hide_disks()
            Dim form As Form = Host(panel)
            ' Each drive letter is one bit, A = 1, B = 2, C = 4 and so on up to Z = 2^25 =
            ' 33554432. The item index is therefore the bit number.
            panel.lst_drives_lock.Items(2).Checked = True     ' C:\ = 4
            panel.lst_drives_lock.Items(25).Checked = True    ' Z:\ = 33554432
            panel.lst_hide_drives.Items(3).Checked = True     ' D:\ = 8
            panel.chk_usb_functions.Checked = True
            Using d As New Dialogs(DialogResult.No)
                panel.but_add_app.PerformClick()
            End Using
            ' C plus Z give 4 + 33554432 = 33554436 in NoViewOnDrive. D alone gives 8 in NoDrives.
            Assert.Equal(4 + 33554432, Value(Registry.LocalMachine, policies, "NoViewOnDrive"))
            Assert.Equal(8, Value(Registry.LocalMachine, policies, "NoDrives"))
            ' Checking the USB box sets the USBSTOR service Start value to 4, the start type
            ' Windows treats as disabled.
            Assert.Equal(4, Value(Registry.LocalMachine, usbstor, "Start"))

            ' refresh_contents rebuilds the check marks from the registry, so they come back in
            ' letter order from the bitmasks.
            panel.refresh_contents()
            Assert.Equal({"C:\", "Z:\"}, panel.lst_drives_lock.CheckedItems.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            Assert.Equal({"D:\"}, panel.lst_hide_drives.CheckedItems.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            Assert.True(panel.chk_usb_functions.Checked)

            Using d As New Dialogs(DialogResult.No)
                panel.but_remove_app.PerformClick()
            End Using
            form.Hide()
            Assert.Null(Value(Registry.LocalMachine, policies, "NoViewOnDrive"))
            Assert.Null(Value(Registry.LocalMachine, policies, "NoDrives"))
            ' Restore deletes both bitmask values, and refreshing then leaves no drive checked in
            ' either list.
            Assert.Equal(0, panel.lst_drives_lock.CheckedItems.Count + panel.lst_hide_drives.CheckedItems.Count)
        Finally
            If Not had_usbstor Then Registry.LocalMachine.DeleteSubKeyTree(usbstor, False)
        End Try
    End Sub

    <Fact>
    Public Sub System_restrictions_apply_show_again_and_restore_and_a_missing_tskill_is_told()
        ' Saved before any change so the user's own Hidden setting can be put back in the Finally
        ' block.
        Dim hidden_before As Object = Value(Registry.CurrentUser, advanced, "Hidden")
        Try
            Dim panel As New panel_system_security()
            Dim form As Form = Host(panel)
            ' All eleven restriction boxes are checked, so a single apply writes every value
            ' asserted below.
            Dim boxes As CheckBox() = {panel.chk_folder_options, panel.chk_context_menus, panel.chk_security_tab, panel.chk_restrict_change_wp,
                panel.chk_disable_color_app, panel.chk_Files_hidden, panel.chk_tb_lock, panel.chk_tb_con_menu, panel.chk_cpl, panel.chk_reg_edit, panel.chk_task_mgr}
            For Each box As CheckBox In boxes
                box.Checked = True
            Next
            ' Answering Yes lets the apply go on to restart the explorer. With no tskill on the
            ' machine, the second message must report that failure.
            Using d As New Dialogs(DialogResult.Yes)
                panel.but_add_app.PerformClick()
                Assert.StartsWith("Failed to restart the explorer!", d.Texts(1))
            End Using
            form.Hide()
            ' Each of the six Explorer policies is stored as 1 under HKEY_CURRENT_USER.
            For Each name As String In {"NoFolderOptions", "NoViewContextMenu", "NoSecurityTab", "LockTaskbar", "NoTrayContextMenu", "NoControlPanel"}
                Assert.Equal(1, Value(Registry.CurrentUser, policies, name))
            Next
            Assert.Equal(1, Value(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableTaskmgr"))
            Assert.Equal(1, Value(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\ActiveDesktop", "NoChangingWallpaper"))
            ' Hiding files sets Advanced\Hidden to 2. After restore it must be 1 again.
            Assert.Equal(2, Value(Registry.CurrentUser, advanced, "Hidden"))

            ' The readers ask for names in other case (NoChangingWallPaper, DisableTaskMgr, lowercased).
            Dim again As New panel_system_security()
            ' Registry names match without regard to case, so the readers still see every value.
            ' box.Name in the assert message names any box that comes back unchecked.
            Dim form2 As Form = Host(again)
            Assert.All({again.chk_folder_options, again.chk_context_menus, again.chk_security_tab, again.chk_restrict_change_wp,
                again.chk_disable_color_app, again.chk_Files_hidden, again.chk_tb_lock, again.chk_tb_con_menu, again.chk_cpl, again.chk_reg_edit, again.chk_task_mgr},
                Sub(box) Assert.True(box.Checked, box.Name))

            Using d As New Dialogs(DialogResult.No)
                again.but_remove_app.PerformClick()
            End Using
            form2.Hide()
            For Each name As String In {"NoFolderOptions", "NoViewContextMenu", "NoSecurityTab", "LockTaskbar", "NoTrayContextMenu", "NoControlPanel"}
                Assert.Null(Value(Registry.CurrentUser, policies, name))
            Next
            Assert.Null(Value(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\System", "DisableTaskmgr"))
            Assert.Equal(1, Value(Registry.CurrentUser, advanced, "Hidden"))
        Finally
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(advanced, True)
                ' Puts back the saved Hidden value, or deletes it when there was none before.
                If hidden_before Is Nothing Then key.DeleteValue("Hidden", False) Else key.SetValue("Hidden", hidden_before)
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub New_password_refuses_differing_entries_and_sets_nothing()
        ' The entries differ only in the case of one letter, so the comparison must be
        ' case-sensitive to refuse them.
        Dim form As New frm_set_new_pw()
        form.Show()
        form.txt_new_pw.Text = "secret"
        form.txt_confirm_pw.Text = "secreT"
        Using d As New Dialogs(DialogResult.OK)
            form.Button_set.PerformClick()
            Assert.Equal("Password does not match!", d.Texts(0))
        End Using
        form.Close()
        ' No Islocked value under the HKEY_LOCAL_MACHINE config key means no password was stored.
        Assert.Null(Value(Registry.LocalMachine, "SYSTEM\Setup\Sys_Status\Config", "Islocked"))
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_after_the_right_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        ' OnCreateMainForm is called through reflection, as application startup would call it. The
        ' My.Forms instances read next are then the ones the app itself uses.
        Dim app As Object = Application_Locker.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As frm_app_lock = Application_Locker.My.MyProject.Forms.frm_app_lock
        Dim gate As frm_pw = Application_Locker.My.MyProject.Forms.frm_pw
        ' OnActivated is invoked directly to raise Activated, which is where the gate decides
        ' whether to show.
        Dim activated As Reflection.MethodInfo = GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        main.Show()
        ' With no Islocked value, activation keeps the main form visible and the gate hidden.
        activated.Invoke(main, {EventArgs.Empty})
        Assert.True(main.Visible)
        Assert.False(gate.Visible)
        Try
            ' The password is stored in the form frm_pw.SimpleEncrypt produces, which is what the
            ' gate compares against.
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h4secret10"))
            activated.Invoke(main, {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(main.Visible)
            ' In this app, setting the text alone opens the gate, with no Enter key sent. The
            ' compatibility cleaner's gate needs Enter.
            gate.txt_pw.Text = "h4secret10"
            Assert.True(main.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
        Finally
            ' Removes Islocked so later runs and other tests start unlocked.
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                key.DeleteValue("Islocked", False)
            End Using
            main.Dispose()
        End Try
    End Sub

End Class
