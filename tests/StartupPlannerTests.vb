Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports Startup_Planner

Public Class StartupPlannerTests

    ' Values of this test's own in the eight startup keys; Cleanup removes them.
    Const Prefix As String = "h5test "
    ''' <summary>
    ''' Base path shared by both hives; the key name passed to SetEntry, Entry and Cleanup is
    ''' appended directly, so "Run-" becomes CurrentVersion\Run-, the twin key that holds disabled
    ''' entries in these tests.
    ''' </summary>
    Const Cv As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\"
    ''' <summary>
    ''' A command whose file does not exist, so its row reads "No" in the file column, is drawn red
    ''' and shows Unknown in the details label.
    ''' </summary>
    Const Missing As String = "/nonexistent/h5/missing.exe"

    ''' <summary>
    ''' True maps to HKEY_LOCAL_MACHINE, which the list labels "All Users"; False maps to
    ''' HKEY_CURRENT_USER, labelled "Current User".
    ''' </summary>
    Private Shared Function Hive(ByVal all_users As Boolean) As RegistryKey
        Return If(all_users, Registry.LocalMachine, Registry.CurrentUser)
    End Function

    ''' <summary>
    ''' CreateSubKey opens the key or creates it when absent, so seeding works even before the twin
    ''' "-" keys exist.
    ''' </summary>
    Private Shared Sub SetEntry(ByVal all_users As Boolean, ByVal key As String, ByVal name As String, ByVal command As String)
        Using k As RegistryKey = Hive(all_users).CreateSubKey(Cv & key)
            k.SetValue(name, command)
        End Using
    End Sub

    ''' <summary>
    ''' Returns Nothing both when the key is absent and when the value is absent; the Assert.Null
    ''' checks rely on this to prove a value has moved away.
    ''' </summary>
    Private Shared Function Entry(ByVal all_users As Boolean, ByVal key As String, ByVal name As String) As String
        Using k As RegistryKey = Hive(all_users).OpenSubKey(Cv & key)
            If k Is Nothing Then Return Nothing
            Return CStr(k.GetValue(name))
        End Using
    End Function

    ''' <summary>
    ''' Deletes only values whose names start with Prefix, across both hives and all four keys, so
    ''' other startup entries on the machine stay untouched; opening with True gives the write
    ''' access that DeleteValue needs.
    ''' </summary>
    Private Shared Sub Cleanup()
        For Each all_users As Boolean In {True, False}
            For Each key As String In {"Run", "RunOnce", "Run-", "RunOnce-"}
                Using k As RegistryKey = Hive(all_users).OpenSubKey(Cv & key, True)
                    If k IsNot Nothing Then
                        For Each name As String In k.GetValueNames()
                            If name.StartsWith(Prefix) Then k.DeleteValue(name)
                        Next
                    End If
                End Using
            Next
        Next
        ' Disposing the default instances makes the next access through My.MyProject.Forms build
        ' fresh forms, so each test starts with a newly loaded list.
        For Each form As Form In New Form() {Startup_Planner.My.MyProject.Forms.addnew, Startup_Planner.My.MyProject.Forms.frmedit, Startup_Planner.My.MyProject.Forms.Form1}
            form.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' CreateWindowsKeys runs before the form loads, as at program start; DoEvents lets Show finish
    ''' so Load has filled lst_programs before the test reads it.
    ''' </summary>
    Private Shared Function Main() As Form1
        Startup_Planner.My.MyApplication.CreateWindowsKeys()
        Dim form As Form1 = Startup_Planner.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Matches on the first column, the value name; Nothing when no row has that name, which the
    ''' delete test uses to confirm the row went away.
    ''' </summary>
    Private Shared Function Row(ByVal form As Form1, ByVal name As String) As ListViewItem
        For Each item As ListViewItem In form.lst_programs.Items
            If item.Text = name Then Return item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Clearing first leaves exactly one selected row for the toolbar buttons to act on; DoEvents
    ''' lets the selection handlers update the button text and the label.
    ''' </summary>
    Private Shared Sub SelectRow(ByVal form As Form1, ByVal name As String)
        form.lst_programs.SelectedItems.Clear()
        Row(form, name).Selected = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Lists_the_eight_sections_checked_when_enabled_with_file_state_and_the_count()
        ' One entry in each hive, split between enabled and disabled keys, so both section names
        ' and their "Disabled" forms are checked.
        SetEntry(False, "Run", Prefix & "ls", "/bin/ls -l")
        SetEntry(False, "Run-", Prefix & "off", Missing)
        SetEntry(True, "RunOnce", Prefix & "once", """/bin/ls"" -a")
        SetEntry(True, "RunOnce-", Prefix & "once off", Missing)
        Dim form As Form1 = Main()
        Try
            Dim ls As ListViewItem = Row(form, Prefix & "ls")
            ' Subitems are command, section, whether the file exists, and the file path with its
            ' arguments removed: "/bin/ls -l" gives "/bin/ls", and the quoted "/bin/ls" in the
            ' once entry is still found, so its file reads "Yes".
            Assert.Equal({"/bin/ls -l", "Current User\Run", "Yes", "/bin/ls"}, {ls.SubItems(1).Text, ls.SubItems(2).Text, ls.SubItems(3).Text, ls.SubItems(4).Text})
            Assert.True(ls.Checked)
            Assert.Equal(Color.Black, ls.ForeColor)
            Dim off As ListViewItem = Row(form, Prefix & "off")
            Assert.Equal({"Current User\Run Disabled", "No"}, {off.SubItems(2).Text, off.SubItems(3).Text})
            Assert.False(off.Checked)
            Assert.Equal(Color.Red, off.ForeColor)
            Assert.Equal({"All Users\RunOnce", "Yes"}, {Row(form, Prefix & "once").SubItems(2).Text, Row(form, Prefix & "once").SubItems(3).Text})
            Assert.Equal("All Users\RunOnce Disabled", Row(form, Prefix & "once off").SubItems(2).Text)
            ' The expected label is built from the list's own counts, since other startup entries
            ' on the machine also appear in it.
            Dim enabled As Integer = form.lst_programs.CheckedItems.Count
            Assert.Equal(enabled & " Program(s) were enabled out of " & form.lst_programs.Items.Count & " Program(s)", form.lbl_prog_name.Text)
            ' Selecting an entry: the button follows it, and the details of a missing file read Unknown.
            SelectRow(form, Prefix & "off")
            ' A disabled row offers Enable and an enabled one Disable; the ampersand marks the
            ' access key.
            Assert.Equal("&Enable", form.ts_enable_or_disable.Text)
            Assert.Equal("Unknown", form.lbl_prog_name.Text)
            SelectRow(form, Prefix & "ls")
            Assert.Equal("&Disable", form.ts_enable_or_disable.Text)
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Disable_and_Enable_move_the_value_to_the_twin_key_and_back()
        ' One entry in each hive, so both the Run/Run- pair and the RunOnce/RunOnce- pair are
        ' crossed in each direction.
        SetEntry(False, "Run", Prefix & "cu", "/bin/ls")
        SetEntry(True, "RunOnce", Prefix & "lm", "/bin/ls")
        Dim form As Form1 = Main()
        Try
            SelectRow(form, Prefix & "cu")
            ' After each click the value must be gone from its source key and present in the twin
            ' with the same command.
            form.ts_enable_or_disable.PerformClick()
            Assert.Null(Entry(False, "Run", Prefix & "cu"))
            Assert.Equal("/bin/ls", Entry(False, "Run-", Prefix & "cu"))
            Assert.False(Row(form, Prefix & "cu").Checked)
            ' The row is selected again before each click so the button reflects the row's current
            ' state.
            SelectRow(form, Prefix & "cu")
            form.ts_enable_or_disable.PerformClick()
            Assert.Equal("/bin/ls", Entry(False, "Run", Prefix & "cu"))
            Assert.Null(Entry(False, "Run-", Prefix & "cu"))
            SelectRow(form, Prefix & "lm")
            form.ts_enable_or_disable.PerformClick()
            Assert.Equal("/bin/ls", Entry(True, "RunOnce-", Prefix & "lm"))
            Assert.Null(Entry(True, "RunOnce", Prefix & "lm"))
            SelectRow(form, Prefix & "lm")
            form.ts_enable_or_disable.PerformClick()
            Assert.Equal("/bin/ls", Entry(True, "RunOnce", Prefix & "lm"))
            Assert.Null(Entry(True, "RunOnce-", Prefix & "lm"))
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub A_checkbox_ticked_against_the_section_keeps_the_value_in_its_own_key()
        ' Ticking a box changes what the button offers, not where the value is: the button then
        ' writes the value back to the key it came from, and no other key gets it.
        SetEntry(False, "Run", Prefix & "cu run", "/bin/ls")
        SetEntry(False, "Run-", Prefix & "cu run off", "/bin/ls")
        SetEntry(False, "RunOnce-", Prefix & "cu once off", "/bin/ls")
        SetEntry(True, "RunOnce", Prefix & "lm once", "/bin/ls")
        SetEntry(True, "RunOnce-", Prefix & "lm once off", "/bin/ls")
        Dim form As Form1 = Main()
        Try
            ' Worked case: "cu once off" starts unticked in RunOnce-, is ticked, then the button
            ' is pressed; the asserts below still find it in RunOnce- and nothing in RunOnce.
            For Each name As String In {"cu run", "lm once", "cu run off", "cu once off", "lm once off"}
                Dim item As ListViewItem = Row(form, Prefix & name)
                item.Checked = Not item.Checked
                SelectRow(form, Prefix & name)
                form.ts_enable_or_disable.PerformClick()
            Next
            Assert.Equal("/bin/ls", Entry(False, "Run", Prefix & "cu run"))
            Assert.Null(Entry(False, "Run-", Prefix & "cu run"))
            Assert.Equal("/bin/ls", Entry(True, "RunOnce", Prefix & "lm once"))
            Assert.Null(Entry(True, "RunOnce-", Prefix & "lm once"))
            Assert.Equal("/bin/ls", Entry(False, "Run-", Prefix & "cu run off"))
            Assert.Equal("/bin/ls", Entry(False, "RunOnce-", Prefix & "cu once off"))
            Assert.Null(Entry(False, "RunOnce", Prefix & "cu once off"))
            Assert.Equal("/bin/ls", Entry(True, "RunOnce-", Prefix & "lm once off"))
            Assert.Null(Entry(False, "RunOnce", Prefix & "lm once off"))
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Delete_asks_then_removes_the_value_and_column_click_sorts()
        SetEntry(True, "Run-", Prefix & "gone", Missing)
        SetEntry(False, "Run", Prefix & "a", "/bin/ls")
        Dim form As Form1 = Main()
        Try
            SelectRow(form, Prefix & "gone")
            ' Within this block message boxes are answered No, and d.Texts holds each message
            ' shown, so the first click must show exactly the confirmation and leave the value in
            ' place.
            Using d As New Dialogs(DialogResult.No)
                form.ts_delete.PerformClick()
                Assert.Equal({"Are you sure! Do you want to delete this Startup Item! " & Prefix & "gone"}, d.Texts)
            End Using
            Assert.Equal(Missing, Entry(True, "Run-", Prefix & "gone"))
            Using d As New Dialogs(DialogResult.Yes)
                form.ts_delete.PerformClick()
            End Using
            Assert.Null(Entry(True, "Run-", Prefix & "gone"))
            Assert.Null(Row(form, Prefix & "gone"))
            ' texts re-reads the list on each call, so it reflects the order after each sort.
            Dim texts = Function() form.lst_programs.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
            ' OnColumnClick is protected, so it is invoked by reflection to raise ColumnClick as a
            ' header click would.
            Dim click As MethodInfo = GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            click.Invoke(form.lst_programs, {New ColumnClickEventArgs(0)})
            ' The first click on column 0 sorts descending and the second ascending, both compared
            ' with the current culture.
            Assert.Equal(texts().OrderByDescending(Function(t) t, StringComparer.CurrentCulture), texts())
            click.Invoke(form.lst_programs, {New ColumnClickEventArgs(0)})
            Assert.Equal(texts().OrderBy(Function(t) t, StringComparer.CurrentCulture), texts())
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Add_creates_the_entry_in_the_chosen_section_and_refuses_blank_fields()
        Dim form As Form1 = Main()
        Try
            form.ts_add.PerformClick()
            Dim add As addnew = Startup_Planner.My.MyProject.Forms.addnew
            ' Add disables the main form while the addnew window is open; a successful Save
            ' enables it again.
            Assert.False(form.Enabled)
            Assert.True(add.Visible)
            ' Four section choices; index 0 stores under All Users\Run, as the key and label
            ' asserted below show.
            Assert.Equal(4, add.combo_reg_path.Items.Count)
            Using d As New Dialogs(DialogResult.OK)
                ' With both fields blank the first Save shows only the name message; with the name
                ' filled the second shows only the file message, so each Save reports one missing
                ' field, name first.
                add.but_save.PerformClick()
                add.fav_name.Text = Prefix & "new"
                add.but_save.PerformClick()
                Assert.Equal({"Please enter the name!", "Please select the file"}, d.Texts)
            End Using
            add.fav_file.Text = "/bin/ls"
            add.combo_reg_path.SelectedIndex = 0
            add.but_save.PerformClick()
            ' DoEvents lets the main form reload its list after the add window closes.
            Application.DoEvents()
            Assert.Equal("/bin/ls", Entry(True, "Run", Prefix & "new"))
            Assert.True(form.Enabled)
            Assert.Equal("All Users\Run", Row(form, Prefix & "new").SubItems(2).Text)
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Edit_shows_the_entry_and_saves_it_renamed_into_the_chosen_section_still_disabled()
        SetEntry(False, "Run-", Prefix & "old", Missing)
        Dim form As Form1 = Main()
        Try
            SelectRow(form, Prefix & "old")
            form.ts_edit.PerformClick()
            Dim edit As frmedit = Startup_Planner.My.MyProject.Forms.frmedit
            Assert.False(form.Enabled)
            ' The combo shows the section without "Disabled" while lbl_path keeps it; saving with
            ' index 3 must write to Current User\RunOnce- and remove the old value from Run-, so
            ' the entry stays disabled.
            Assert.Equal({Prefix & "old", Missing, Prefix & "old", "Current User\Run Disabled", "Current User\Run"},
                         {edit.fav_name.Text, edit.fav_file.Text, edit.lbl_name.Text, edit.lbl_path.Text, edit.combo_reg_path.Text})
            edit.fav_name.Text = Prefix & "renamed"
            edit.fav_file.Text = "/bin/ls"
            edit.combo_reg_path.SelectedIndex = 3
            edit.but_save.PerformClick()
            Application.DoEvents()
            Assert.Null(Entry(False, "Run-", Prefix & "old"))
            Assert.Equal("/bin/ls", Entry(False, "RunOnce-", Prefix & "renamed"))
            Assert.True(form.Enabled)
            Assert.False(Row(form, Prefix & "renamed").Checked)
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_asks_for_a_set_password()
        ' Full path with the hive name, as Registry.GetValue and SetValue expect.
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim app As Object = Startup_Planner.My.MyProject.Application
        ' Invoking OnCreateMainForm by reflection runs the program's own start-up step that
        ' creates its main form, as My.Application would.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form As Form1 = Main()
        Dim gate As frm_pw = Startup_Planner.My.MyProject.Forms.frm_pw
        ' OnActivated is protected; invoking it raises Activated, where the form checks for
        ' Islocked.
        Dim activate As MethodInfo = GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The test needs a machine without Islocked, so the first activation must leave the main
        ' form shown and the gate hidden.
        Assert.Null(Registry.GetValue(config, "Islocked", Nothing))
        Try
            activate.Invoke(form, {EventArgs.Empty})
            Assert.True(form.Visible)
            Assert.False(gate.Visible)
            ' The value is stored through frm_pw.SimpleEncrypt, so typing the plain password into
            ' the gate must be accepted.
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h5secret"))
            activate.Invoke(form, {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(form.Visible)
            gate.txt_pw.Text = "h5secret"
            ' Enter in the password box submits; a match shows the main form again and sets
            ' txt_validate to "ok".
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(gate.txt_pw, {New KeyEventArgs(Keys.Enter)})
            Assert.True(form.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                ' DeleteValue with False does not throw when the value is absent, so clean-up also
                ' runs when the test failed before setting it.
                If key IsNot Nothing Then key.DeleteValue("Islocked", False)
            End Using
            gate.Dispose()
            Cleanup()
        End Try
    End Sub

End Class
