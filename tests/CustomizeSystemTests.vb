Imports Microsoft.Win32
Imports Xunit
Imports Customize_System

''' <summary>
''' Each test mounts a panel on a throwaway form, sets its controls and applies. It then builds a
''' second panel to check that it reads the same values back, and finally presses the save button,
''' which resets them. A Saved scope around each test puts the touched registry keys back
''' afterwards.
''' </summary>
Public Class CustomizeSystemTests
    ''' <summary>
    ''' These paths are relative to their hive. Saved takes them with an HKCU\ or HKLM\ prefix,
    ''' while Value takes the hive as a separate argument.
    ''' </summary>
    Const hkcu_advanced As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
    Const hkcu_policies As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Const shell_icons As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Icons"
    Const winlogon As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
    Const oem As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation"
    Const nt_version As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion"
    Const acme As String = "Software\Microsoft\MS Setup (ACME)\User Info"

    ''' <summary>
    ''' Keeps the values of the keys a panel writes ("HKCU\..." / "HKLM\...") and puts them back,
    ''' so the machine's registry ends as it was.
    ''' </summary>
    Private Class Saved
        Implements IDisposable
        ''' <summary>
        ''' Holds one entry per watched key: the hive, the path below it, and a snapshot of each
        ''' value's data and kind, or Nothing when the key did not exist.
        ''' </summary>
        Private ReadOnly keys As New List(Of Tuple(Of RegistryKey, String, Dictionary(Of String, Tuple(Of Object, RegistryValueKind))))

        ''' <summary>
        ''' The first five characters, HKCU\ or HKLM\, choose the hive and are stripped; any name
        ''' not starting with HKLM goes to the current user hive. For example, "HKLM\SOFTWARE\X"
        ''' opens SOFTWARE\X under the local machine hive.
        ''' </summary>
        Public Sub New(ParamArray names As String())
            For Each name As String In names
                Dim hive As RegistryKey = If(name.StartsWith("HKLM"), Registry.LocalMachine, Registry.CurrentUser)
                Dim values As Dictionary(Of String, Tuple(Of Object, RegistryValueKind)) = Nothing
                Using key As RegistryKey = hive.OpenSubKey(name.Substring(5))
                    ' Recording each value's kind along with its data lets Dispose rewrite DWORD
                    ' and string values with their original kinds, rather than letting SetValue
                    ' infer one.
                    If key IsNot Nothing Then values = key.GetValueNames().ToDictionary(Function(n) n, Function(n) Tuple.Create(key.GetValue(n), key.GetValueKind(n)))
                End Using
                keys.Add(Tuple.Create(hive, name.Substring(5), values))
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each saved_key In keys
                ' A key that was absent before is deleted with its whole tree.
                ' throwOnMissingSubKey is False, so a key the test never created causes no error.
                If saved_key.Item3 Is Nothing Then
                    saved_key.Item1.DeleteSubKeyTree(saved_key.Item2, False)
                    Continue For
                End If
                ' CreateSubKey recreates a key the test deleted. Values added since the snapshot
                ' are removed, then every saved value is rewritten, so both added and changed
                ' values return to their old state.
                Using key As RegistryKey = saved_key.Item1.CreateSubKey(saved_key.Item2)
                    For Each name As String In key.GetValueNames()
                        If Not saved_key.Item3.ContainsKey(name) Then key.DeleteValue(name)
                    Next
                    For Each pair In saved_key.Item3
                        key.SetValue(pair.Key, pair.Value.Item1, pair.Value.Item2)
                    Next
                End Using
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The panels run their loading code once hosted on a shown form. DoEvents lets that code
    ''' finish reading the registry before the test touches the controls.
    ''' </summary>
    Private Shared Function Host(ByVal panel As Control) As Form
        Dim form As New Form()
        form.Controls.Add(panel)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Returns Nothing both for a missing key and for a missing value, so Assert.Null covers either
    ''' case.
    ''' </summary>
    Private Shared Function Value(ByVal hive As RegistryKey, ByVal path As String, ByVal name As String) As Object
        Using key As RegistryKey = hive.OpenSubKey(path)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    ''' <summary>
    ''' Clicks inside a Dialogs scope built with the given answer, so a message the button shows
    ''' does not wait for a user.
    ''' </summary>
    Private Shared Sub Click(ByVal button As Button, ByVal answer As DialogResult)
        Using d As New Dialogs(answer)
            button.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub Main_form_opens_on_the_explorer_page_and_each_link_shows_its_page()
        Dim form As New frmmain()
        form.Show()
        Application.DoEvents()
        ' The explorer page is expected in Panel1 as soon as the form shows.
        Assert.IsType(Of explorer_customize)(form.Panel1.Controls(0))
        ' OnLinkClicked is protected, so reflection raises LinkClicked for the taskbar link's
        ' first link.
        form.link_taskbar.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.link_taskbar, {New LinkLabelLinkClickedEventArgs(form.link_taskbar.Links(0))})
        Assert.IsType(Of customize_taskbar)(form.Panel1.Controls(0))
        ' A count of 1 shows that a link swaps the page rather than stacking it on the previous
        ' one.
        Assert.Equal(1, form.Panel1.Controls.Count)
        form.Panel1.Controls.Clear()   ' the pages are shared instances: they outlive this form
        form.Dispose()
    End Sub

    <Fact>
    Public Sub Explorer_apply_writes_what_the_panel_shows_a_new_panel_reads_it_and_restore_resets()
        ' Snapshots all six keys the explorer panel writes, so both the Apply and the reset
        ' changes are undone.
        Using New Saved("HKCU\Control Panel\Desktop", "HKCU\Control Panel\Mouse", "HKCU\Control Panel\Keyboard", "HKCU\" & hkcu_advanced, "HKCU\" & hkcu_policies, "HKLM\" & shell_icons)
            Dim panel As New explorer_customize()
            Dim form As Form = Host(panel)
            panel.num_caret_width.Value = 4
            panel.num_mouse_pop_delays.Value = 700
            panel.num_douple_click_speed.Value = 620
            panel.num_keybrd_delay.Value = 2
            panel.num_keybrd_speed.Value = 20
            panel.num_aero.Value = 300
            ' Trackbar position 3 is expected to be stored as the string "1000" in
            ' CursorBlinkRate; the reset later writes "400".
            panel.tb_blink.Value = 3
            For Each box As CheckBox In {panel.chk_version, panel.chk_extension, panel.chk_hidden_Files, panel.chk_hide_all_on_desktop, panel.chk_menubar, panel.chk_thumbnail_preview, panel.chk_remove_arrow}
                box.Checked = True
            Next
            ' Apply writes mixed kinds: CaretWidth and the hover time are compared as integers,
            ' while DoubleClickSpeed and CursorBlinkRate are compared as strings.
            Click(panel.ButtonApply, DialogResult.No)
            form.Hide()
            Assert.Equal(4, Value(Registry.CurrentUser, "Control Panel\Desktop", "CaretWidth"))
            Assert.Equal("1000", Value(Registry.CurrentUser, "Control Panel\Desktop", "CursorBlinkRate"))
            Assert.Equal("620", Value(Registry.CurrentUser, "Control Panel\Mouse", "DoubleClickSpeed"))
            Assert.Equal(300, Value(Registry.CurrentUser, hkcu_advanced, "DesktopLivePreviewHoverTime"))
            Assert.Equal(1, Value(Registry.CurrentUser, hkcu_policies, "NoDesktop"))
            ' Removing the shortcut arrow points shell icon 29 at a file ending in Null.ico.
            Assert.EndsWith("Null.ico", CStr(Value(Registry.LocalMachine, shell_icons, "29")))

            ' A new instance reads everything back from the registry, which shows the values were
            ' stored and not just kept in the first panel's controls.
            Dim again As New explorer_customize()
            Dim form2 As Form = Host(again)
            ' NumericUpDown.Value is Decimal, hence the D suffixes.
            Assert.Equal({4D, 700D, 620D, 2D, 20D, 300D}, {again.num_caret_width.Value, again.num_mouse_pop_delays.Value, again.num_douple_click_speed.Value, again.num_keybrd_delay.Value, again.num_keybrd_speed.Value, again.num_aero.Value})
            Assert.Equal(3, again.tb_blink.Value)
            Assert.All({again.chk_version, again.chk_extension, again.chk_hidden_Files, again.chk_hide_all_on_desktop, again.chk_menubar, again.chk_thumbnail_preview, again.chk_remove_arrow}, Sub(box) Assert.True(box.Checked, box.Name))

            ' ButtonSave resets the settings. It deletes the overlay and NoDesktop values rather
            ' than writing zero, sets Hidden to 2, and writes a blink rate of "400".
            Click(again.ButtonSave, DialogResult.No)
            form2.Hide()
            Assert.Null(Value(Registry.LocalMachine, shell_icons, "29"))
            Assert.Null(Value(Registry.CurrentUser, hkcu_policies, "NoDesktop"))
            Assert.Equal(2, Value(Registry.CurrentUser, hkcu_advanced, "Hidden"))
            Assert.Equal("400", Value(Registry.CurrentUser, "Control Panel\Desktop", "CursorBlinkRate"))
        End Using
    End Sub

    <Fact>
    Public Sub Taskbar_apply_writes_what_the_panel_shows_a_new_panel_reads_it_and_restore_resets()
        Using New Saved("HKCU\" & hkcu_advanced, "HKCU\" & hkcu_policies, "HKCU\Control Panel\International")
            Dim panel As New customize_taskbar()
            Dim form As Form = Host(panel)
            ' A function rather than an array, so the same list of boxes can be taken from both
            ' the first panel and the fresh one.
            Dim boxes = Function(p As customize_taskbar) {p.chk_remove_tb, p.chk_tb_thumbnails, p.chk_lock_all_tb_settings, p.chk_tb_small_icons, p.chk_hide_tb_clock, p.chk_tb_Lock,
                p.chk_force_all_notify, p.chk_notify_ballon_tips, p.chk_hide_action_center, p.chk_hide_battery_meter, p.chk_hide_vol_icon, p.chk_network_icon, p.chk_disable_notify_grp}
            For Each box As CheckBox In boxes(panel)
                box.Checked = True
            Next
            ' Checking these boxes is expected to disable the notification icons group box.
            Assert.False(panel.grp_notify_icons.Enabled)
            panel.txt_time_format.Text = "HH:mm"
            ' Index 2 is expected back as TaskbarGlomLevel 2.
            panel.Combo_status.SelectedIndex = 2
            Click(panel.ButtonApply, DialogResult.No)
            form.Hide()
            Assert.Equal(1, Value(Registry.CurrentUser, hkcu_policies, "NoTrayItemsDisplay"))
            Assert.Equal(1, Value(Registry.CurrentUser, hkcu_policies, "HideSCANetwork"))
            ' The lock checkbox is checked, yet TaskbarSizeMove is expected as 0, the inverse of
            ' the box.
            Assert.Equal(0, Value(Registry.CurrentUser, hkcu_advanced, "TaskbarSizeMove"))
            Assert.Equal(2, Value(Registry.CurrentUser, hkcu_advanced, "TaskbarGlomLevel"))
            Assert.Equal("HH:mm", Value(Registry.CurrentUser, "Control Panel\International", "sTimeFormat"))

            Dim again As New customize_taskbar()
            Dim form2 As Form = Host(again)
            Assert.All(boxes(again), Sub(box) Assert.True(box.Checked, box.Name))
            Assert.Equal("HH:mm", again.txt_time_format.Text)
            Assert.Equal(2, again.Combo_status.SelectedIndex)

            ' The reset deletes NoTrayItemsDisplay, sets grouping back to 0, and writes a default
            ' time format.
            Click(again.ButtonSave, DialogResult.No)
            form2.Hide()
            Assert.Null(Value(Registry.CurrentUser, hkcu_policies, "NoTrayItemsDisplay"))
            Assert.Equal(0, Value(Registry.CurrentUser, hkcu_advanced, "TaskbarGlomLevel"))
            Assert.Equal("hh mm ss tt", Value(Registry.CurrentUser, "Control Panel\International", "sTimeFormat"))
        End Using
    End Sub

    <Fact>
    Public Sub Taskbar_apply_with_no_time_format_asks_for_one_and_writes_the_rest()
        Using New Saved("HKCU\" & hkcu_advanced, "HKCU\" & hkcu_policies, "HKCU\Control Panel\International")
            Dim panel As New customize_taskbar()
            Dim form As Form = Host(panel)
            ' A single space counts as no format. The panel's first message asks for one, yet the
            ' other settings are still written, as the HideClock check shows.
            panel.txt_time_format.Text = " "
            panel.chk_hide_tb_clock.Checked = True
            Using d As New Dialogs(DialogResult.No)
                panel.ButtonApply.PerformClick()
                Assert.Equal("Please enter the valid time format!", d.Texts(0))
            End Using
            form.Hide()
            Assert.Equal(1, Value(Registry.CurrentUser, hkcu_policies, "HideClock"))
        End Using
    End Sub

    <Fact>
    Public Sub Start_menu_apply_writes_the_twenty_items_counters_and_power_action_and_a_new_panel_reads_them()
        Using New Saved("HKCU\" & hkcu_advanced)
            Dim panel As New customize_startmenu()
            Dim form As Form = Host(panel)
            ' The pinned list is expected to hold twenty items. Checking every even index gives a
            ' mix of on and off states to round-trip.
            Assert.Equal(20, panel.lst_pinned_items.Items.Count)
            For Each item As ListViewItem In panel.lst_pinned_items.Items
                ' Item 0 checked and item 1 unchecked are expected as Start_ShowUser 1 and
                ' Start_ShowMyDocs 0.
                item.Checked = (item.Index Mod 2 = 0)
            Next
            panel.noof_recent_docs.Value = 7
            panel.noof_pinned.Value = 25
            ' Power action index 3 is expected as 512 after Apply, while the reset writes 2, so
            ' the index is not stored as it stands.
            panel.combo_pwr_action.SelectedIndex = 3
            panel.chk_small_icons.Checked = True
            panel.chk_highlight.Checked = True
            panel.chk_search.Checked = False
            Click(panel.ButtonApply, DialogResult.No)
            form.Hide()
            Assert.Equal(1, Value(Registry.CurrentUser, hkcu_advanced, "Start_ShowUser"))
            Assert.Equal(0, Value(Registry.CurrentUser, hkcu_advanced, "Start_ShowMyDocs"))
            Assert.Equal(7, Value(Registry.CurrentUser, hkcu_advanced, "Start_MinMFU"))
            Assert.Equal(512, Value(Registry.CurrentUser, hkcu_advanced, "Start_PowerButtonAction"))
            ' With small icons checked, Start_LargeMFUIcons is expected as 0, the inverse of the
            ' box.
            Assert.Equal(0, Value(Registry.CurrentUser, hkcu_advanced, "Start_LargeMFUIcons"))

            Dim again As New customize_startmenu()
            Dim form2 As Form = Host(again)
            Assert.All(again.lst_pinned_items.Items.Cast(Of ListViewItem)(), Sub(item) Assert.True(item.Checked = (item.Index Mod 2 = 0), item.Text))
            ' No registry value is asserted for noof_pinned; reading 25 back through a new panel
            ' is the check.
            Assert.Equal({7D, 25D}, {again.noof_recent_docs.Value, again.noof_pinned.Value})
            Assert.Equal(3, again.combo_pwr_action.SelectedIndex)
            Assert.True(again.chk_small_icons.Checked And again.chk_highlight.Checked And Not again.chk_search.Checked)

            Click(again.ButtonSave, DialogResult.No)
            form2.Hide()
            Assert.Equal(2, Value(Registry.CurrentUser, hkcu_advanced, "Start_PowerButtonAction"))
            Assert.Null(Value(Registry.CurrentUser, hkcu_advanced, "Start_LargeMFUIcons"))
            Assert.Equal(1, Value(Registry.CurrentUser, hkcu_advanced, "Start_ShowMyDocs"))
            ' The panel shows what Restore wrote, and an absent value shows as the shown default.
            Assert.Equal({10D, 10D}, {again.noof_recent_docs.Value, again.noof_pinned.Value})
            ' The panel that pressed the reset is expected to refresh its own controls, so item 1
            ' shows checked after Start_ShowMyDocs was written as 1.
            Assert.True(again.lst_pinned_items.Items(1).Checked)
            ' Deletes the value so the fresh panel below must fall back to its default.
            Registry.CurrentUser.OpenSubKey(hkcu_advanced, True).DeleteValue("Start_ShowMyDocs")
            Dim fresh As New customize_startmenu()
            Host(fresh).Hide()
            Assert.True(fresh.lst_pinned_items.Items(1).Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Logon_apply_writes_notice_auto_logon_and_options_a_new_panel_reads_them_and_restore_clears()
        ' Snapshots Winlogon plus the system and explorer policy keys under the local machine
        ' hive, all of which the logon panel writes.
        Using New Saved("HKLM\" & winlogon, "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer")
            Dim panel As New custamize_login()
            Dim form As Form = Host(panel)
            Dim boxes = Function(p As custamize_login) {p.chk_disable_shutdown, p.chk_disable_startup_welcome_center, p.chk_display_prev_logon, p.chk_disable_show_last_uname, p.chk_hide_logon_welcome_screen}
            panel.chk_notice.Checked = True
            panel.txt_notice_caption.Text = "Notice"
            panel.txt_notice_messages.Text = "Authorised users only"
            panel.txt_user_name.Text = "tester"
            panel.txt_pw.Text = "pw"
            ' The login count 3 is expected as the DWORD AutoLogonCount 3.
            panel.up_down_login_count.Value = 3
            For Each box As CheckBox In boxes(panel)
                box.Checked = True
            Next
            Click(panel.ButtonApply, DialogResult.No)
            form.Hide()
            Assert.Equal("Authorised users only", Value(Registry.LocalMachine, winlogon, "LegalNoticeText"))
            Assert.Equal(3, Value(Registry.LocalMachine, winlogon, "AutoLogonCount"))
            ' With disable-shutdown checked, ShutdownWithoutLogon is expected as 0, the inverse of
            ' the box.
            Assert.Equal(0, Value(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ShutdownWithoutLogon"))

            Dim again As New custamize_login()
            Dim form2 As Form = Host(again)
            Assert.True(again.chk_notice.Checked)
            ' User name and password come back into the new panel's text boxes, so Apply stored
            ' them where the panel reads them.
            Assert.Equal({"Notice", "Authorised users only", "tester", "pw"}, {again.txt_notice_caption.Text, again.txt_notice_messages.Text, again.txt_user_name.Text, again.txt_pw.Text})
            Assert.Equal(3D, again.up_down_login_count.Value)
            Assert.All(boxes(again), Sub(box) Assert.True(box.Checked, box.Name))

            Click(again.ButtonSave, DialogResult.No)
            form2.Hide()
            ' The reset blanks the notice caption to an empty string instead of deleting it, but
            ' deletes NoWelcomeScreen.
            Assert.Equal("", Value(Registry.LocalMachine, winlogon, "LegalNoticeCaption"))
            Assert.Null(Value(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoWelcomeScreen"))
        End Using
    End Sub

    <Fact>
    Public Sub Logon_notice_without_text_is_refused()
        Using New Saved("HKLM\" & winlogon, "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer")
            Dim panel As New custamize_login()
            Dim form As Form = Host(panel)
            panel.chk_notice.Checked = True
            panel.txt_notice_caption.Text = "Notice"
            ' An empty message with the notice on is refused. NotEqual rather than Null is used
            ' because the snapshot may have left an earlier caption in place.
            panel.txt_notice_messages.Text = ""
            Using d As New Dialogs(DialogResult.No)
                panel.ButtonApply.PerformClick()
                Assert.Equal("Invalid message! Please input notice caption and messages!", d.Texts(0))
            End Using
            form.Hide()
            Assert.NotEqual("Notice", Value(Registry.LocalMachine, winlogon, "LegalNoticeCaption"))
        End Using
    End Sub

    <Fact>
    Public Sub Oem_apply_writes_support_owner_and_user_info_a_new_panel_reads_them_and_restore_blanks_the_support()
        ' Snapshots the OEM key, the NT version key that holds the owner, and the per-user setup
        ' info key.
        Using New Saved("HKLM\" & oem, "HKLM\" & nt_version, "HKCU\" & acme)
            Dim panel As New Oem_info_customize()
            Dim form As Form = Host(panel)
            panel.TextBoxlogo.Text = "/tmp/logo.bmp"
            panel.TextBoxManufacturer.Text = "Maker"
            panel.TextBoxModel.Text = "M1"
            panel.TextBoxSupportHours.Text = "9-5"
            panel.TextBoxSupportPhoneNumber.Text = "123"
            panel.TextBoxSupportWebsite.Text = "http://example.org"
            panel.txtowner.Text = "Owner"
            panel.txt_organition.Text = "Org"
            panel.txt_version.Text = "6.1"
            panel.txt_build_number.Text = "7601"
            panel.txt_install_name.Text = "Name"
            panel.txt_installed_company.Text = "Company"
            ' Apply spreads the fields over three keys: manufacturer and support details under
            ' OEMInformation, owner under the NT version key, and company under the current user's
            ' setup info key.
            Click(panel.ButtonApply, DialogResult.No)
            form.Hide()
            Assert.Equal("Maker", Value(Registry.LocalMachine, oem, "Manufacturer"))
            Assert.Equal("Owner", Value(Registry.LocalMachine, nt_version, "RegisteredOwner"))
            Assert.Equal("Company", Value(Registry.CurrentUser, acme, "DefCompany"))

            Dim again As New Oem_info_customize()
            Dim form2 As Form = Host(again)
            Assert.Equal({"/tmp/logo.bmp", "Maker", "M1", "9-5", "123", "http://example.org", "Owner", "Org", "6.1", "7601", "Name", "Company"},
                {again.TextBoxlogo.Text, again.TextBoxManufacturer.Text, again.TextBoxModel.Text, again.TextBoxSupportHours.Text, again.TextBoxSupportPhoneNumber.Text, again.TextBoxSupportWebsite.Text,
                 again.txtowner.Text, again.txt_organition.Text, again.txt_version.Text, again.txt_build_number.Text, again.txt_install_name.Text, again.txt_installed_company.Text})

            Click(again.ButtonSave, DialogResult.No)
            form2.Hide()
            ' The reset blanks the OEM fields to empty strings but leaves the registered owner as
            ' Apply set it.
            Assert.Equal("", Value(Registry.LocalMachine, oem, "Manufacturer"))
            Assert.Equal("Owner", Value(Registry.LocalMachine, nt_version, "RegisteredOwner"))
        End Using
    End Sub

    <Fact>
    Public Sub File_types_list_the_registered_icons_and_restore_puts_back_the_old_icon()
        ' Saved is not used here: the test creates its own keys in the classes root and deletes
        ' them in Finally.
        Dim classes As RegistryKey = Registry.ClassesRoot
        Try
            ' The extension key's default value names a file class. The class key's default is its
            ' description, and its DefaultIcon holds the current icon, with OldIconPath holding
            ' the icon to restore.
            classes.CreateSubKey(".h4test").SetValue(Nothing, "h4test_file")
            classes.CreateSubKey("h4test_file").SetValue(Nothing, "H4 test file")
            Using icon_key As RegistryKey = classes.CreateSubKey("h4test_file\DefaultIcon")
                icon_key.SetValue(Nothing, "/tmp/new.ico,0")
                icon_key.SetValue("OldIconPath", "/tmp/old.ico,1")
            End Using
            classes.CreateSubKey(".h4none").SetValue(Nothing, "h4none_file")   ' a type without an icon
            ' A second extension pointing at the same class gives two rows to sort.
            classes.CreateSubKey(".h4abc").SetValue(Nothing, "h4test_file")

            Dim panel As New file_type_icons()
            Dim form As Form = Host(panel)
            Dim row As ListViewItem = panel.ListBoxFileType.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = ".h4test")
            ' The columns after the extension are description, class, current icon and old icon.
            Assert.Equal({"H4 test file", "h4test_file", "/tmp/new.ico,0", "/tmp/old.ico,1"}, {row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text, row.SubItems(4).Text})
            ' A row that has an old icon path to restore is shown in red.
            Assert.Equal(Color.Red, row.ForeColor)
            ' A type whose class has no DefaultIcon is left out of the list.
            Assert.DoesNotContain(panel.ListBoxFileType.Items.Cast(Of ListViewItem)(), Function(i) i.Text = ".h4none")

            ' The first header click sorts descending, the next ascending.
            Dim order = Function() panel.ListBoxFileType.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).Where(Function(t) t.StartsWith(".h4")).ToArray()
            ' The header click is raised through the protected OnColumnClick. order keeps only
            ' this test's .h4 rows, so other types on the machine do not affect the comparison.
            Dim click_header = Sub() panel.ListBoxFileType.GetType().GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(panel.ListBoxFileType, {New ColumnClickEventArgs(0)})
            click_header()
            Assert.Equal({".h4test", ".h4abc"}, order())
            click_header()
            Assert.Equal({".h4abc", ".h4test"}, order())

            ' Selecting the row enables the restore button; DoEvents lets the selection handler
            ' run first.
            row.Selected = True
            Application.DoEvents()
            Assert.True(panel.Button_restore_selected.Enabled)
            panel.Button_restore_selected.PerformClick()
            form.Hide()
            ' Restore copies OldIconPath into the default value and removes OldIconPath.
            Assert.Equal("/tmp/old.ico,1", Value(classes, "h4test_file\DefaultIcon", Nothing))
            Assert.Null(Value(classes, "h4test_file\DefaultIcon", "OldIconPath"))
            ' The row is looked up again because the list was rebuilt, and its old icon column now
            ' reads No.
            row = panel.ListBoxFileType.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = ".h4test")
            Assert.Equal("No", row.SubItems(4).Text)
        Finally
            For Each name As String In {".h4test", "h4test_file", ".h4none", ".h4abc"}
                ' throwOnMissingSubKey is False, so a failure partway through creation still
                ' removes whatever keys exist.
                classes.DeleteSubKeyTree(name, False)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_after_the_right_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim app As Object = Customize_System.My.MyProject.Application
        ' Reflection calls the protected OnCreateMainForm so that frmmain and frm_pw are set up
        ' the way launch sets them.
        app.GetType().GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As frmmain = Customize_System.My.MyProject.Forms.frmmain
        Dim gate As frm_pw = Customize_System.My.MyProject.Forms.frm_pw
        Dim activated As Reflection.MethodInfo = GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        main.Show()
        ' With no lock value, activation leaves main visible and the gate hidden.
        activated.Invoke(main, {EventArgs.Empty})
        Assert.True(main.Visible)
        Assert.False(gate.Visible)
        Try
            ' The value is stored through SimpleEncrypt, matching how the gate compares input.
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h4secret10"))
            activated.Invoke(main, {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(main.Visible)
            ' Unlike the other application's gate, no Enter key is sent: setting the right text is
            ' expected to be enough for the gate to show main and write ok.
            gate.txt_pw.Text = "h4secret10"
            Assert.True(main.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                key.DeleteValue("Islocked", False)
            End Using
            ' The pages in Panel1 are shared instances, so they are removed before main is
            ' disposed.
            main.Panel1.Controls.Clear()
            main.Dispose()
        End Try
    End Sub

End Class
