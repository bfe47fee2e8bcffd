Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports Rough_Work

''' <summary>
''' xUnit creates a new instance for each test, so each one gets its own folder, script and registry
''' entries from the constructor. Each test calls Cleanup in its Finally block.
''' </summary>
Public Class ProgramUninstallerTests

    ' Uninstall entries of this test's own, and a folder with a script that leaves a mark when run;
    ' Cleanup removes both. (004 shares the namespace Rough_Work: only form1 is named here.)
    Const Uninstall As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\"
    ''' <summary>
    ''' The GUID keeps folders of separate runs apart.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "h5-uninstall-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly script As String = Path.Combine(folder, "uninstall.sh")

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The shebang line lets the script run when it is started directly. Running it creates
        ' "ran" in the folder, which WaitForMark looks for.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch """ & folder & "/ran""" & vbLf)
        ' Waited on so the script is executable before any test starts it.
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        ' The icon value has a ",0" index after the path. The list shows "/bin/ls" without it,
        ' both as a column and as the image key.
        SetEntry("h5test editor", "H5 Test Editor", "H5 Works", "/bin/ls,0")
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(Uninstall & "h5test editor")
            key.SetValue("DisplayVersion", "1.2.3")
            ' Stored as yyyyMMdd, 20240115 is shown as "15/01/2024".
            key.SetValue("InstallDate", "20240115")
            ' EstimatedSize is read in kilobytes: 153600 / 1024 = 150, shown as "150" in the list
            ' and "150 MB" in the details.
            key.SetValue("EstimatedSize", 153600, RegistryValueKind.DWord)
            ' The uninstall string and the help link both point to the script, so either action
            ' leaves the mark.
            key.SetValue("UninstallString", script)
            key.SetValue("HelpLink", script)
        End Using
        ' No icon to extract: the row still comes, without the fallback's icon.
        SetEntry("h5test ms", "H5 Test Microsoft Tool", "Microsoft Corporation", "/nonexistent/tool.exe")
        ' No DisplayName: not listed.
        SetEntry("h5test nameless", Nothing, "H5 Works", Nothing)
    End Sub

    ''' <summary>
    ''' A name or icon of Nothing leaves that value out, while a publisher is always written. This
    ''' gives an entry with no name and one with no icon.
    ''' </summary>
    Private Shared Sub SetEntry(ByVal key_name As String, ByVal name As String, ByVal publisher As String, ByVal icon As String)
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(Uninstall & key_name)
            If name IsNot Nothing Then key.SetValue("DisplayName", name)
            key.SetValue("Publisher", publisher)
            If icon IsNot Nothing Then key.SetValue("DisplayIcon", icon)
        End Using
    End Sub

    ''' <summary>
    ''' Removes all three entries, tolerating missing ones, then disposes the form and deletes the
    ''' folder with its contents.
    ''' </summary>
    Private Sub Cleanup(ByVal form As Form)
        For Each key_name As String In {"h5test editor", "h5test ms", "h5test nameless"}
            Registry.LocalMachine.DeleteSubKeyTree(Uninstall & key_name, False)
        Next
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Shows the form and waits for its worker and the timer that shows the list again.
    ''' </summary>
    Private Shared Sub WaitForList(ByVal form As form1)
        ' Done when the list has stayed shown with the worker idle for half a second.
        Dim until As Date = Date.Now.AddSeconds(20)
        ' Reset on every pass where the worker runs, the list is hidden or Timer1 is on. The loop
        ' ends after half a second without a reset, or after 20 seconds.
        Dim idle_since As Date = Date.Now
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            If form.bg_worker.IsBusy OrElse Not form.lstPrograms.Visible OrElse form.Timer1.Enabled Then idle_since = Date.Now
        Loop Until Date.Now - idle_since > TimeSpan.FromMilliseconds(500) OrElse Date.Now > until
    End Sub

    Private Shared Function NewForm() As form1
        Dim form As New form1()
        form.Show()
        ' Under Mono the first activation (ShowInTaskbar set) raises Load again, which may list once more.
        Dim until As Date = Date.Now.AddSeconds(20)
        ' Activate is repeated until ShowInTaskbar is set, and then the listing that activation
        ' may start is waited for.
        Do Until form.ShowInTaskbar OrElse Date.Now > until
            form.Activate()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        WaitForList(form)
        Return form
    End Function

    ''' <summary>
    ''' Matches a row by its display name. It returns Nothing when the entry is not listed.
    ''' </summary>
    Private Shared Function Row(ByVal form As form1, ByVal name As String) As ListViewItem
        For Each item As ListViewItem In form.lstPrograms.Items
            If item.Text = name Then Return item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The script runs in a process of its own, so this only polls for the mark file, for up to 20
    ''' seconds, without pumping messages.
    ''' </summary>
    Private Sub WaitForMark()
        Dim until As Date = Date.Now.AddSeconds(20)
        Do Until File.Exists(Path.Combine(folder, "ran")) OrElse Date.Now > until
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    <Fact>
    Public Sub Lists_installed_programs_with_their_details_and_the_count()
        Dim form As form1 = NewForm()
        Try
            Dim editor As ListViewItem = Row(form, "H5 Test Editor")
            ' Columns after the name are version, publisher, install date, size, icon path,
            ' uninstall string and help link.
            Assert.Equal({"1.2.3", "H5 Works", "15/01/2024", "150", "/bin/ls", script, script},
                         {editor.SubItems(1).Text, editor.SubItems(2).Text, editor.SubItems(3).Text, editor.SubItems(4).Text, editor.SubItems(5).Text, editor.SubItems(6).Text, editor.SubItems(7).Text})
            Assert.Equal("/bin/ls", editor.ImageKey)
            Assert.NotNull(Row(form, "H5 Test Microsoft Tool"))
            ' The entry without a DisplayName would be the only H5 Works row with an empty name,
            ' so no such row may exist.
            Assert.False(form.lstPrograms.Items.Cast(Of ListViewItem).Any(Function(i) i.SubItems(2).Text = "H5 Works" AndAlso i.Text = ""))
            ' The label puts two spaces between the count and the words, for example "42  Programs
            ' found".
            Assert.Equal(form.lstPrograms.Items.Count & "  Programs found", form.lbl_prog_name.Text)
        Finally
            Cleanup(form)
        End Try
    End Sub

    <Fact>
    Public Sub Hide_Microsoft_Products_filters_by_publisher_and_clicks_while_busy_are_ignored()
        Dim form As form1 = NewForm()
        Try
            ' Checking the box starts a new listing that leaves out rows whose publisher is
            ' "Microsoft Corporation".
            form.chk_microsoft.Checked = True
            ' A second click while the worker runs is ignored, not an exception.
            form.tool_refresh.PerformClick()
            WaitForList(form)
            ' Only the Microsoft publisher entry is filtered out; the other test entry stays.
            Assert.Null(Row(form, "H5 Test Microsoft Tool"))
            Assert.NotNull(Row(form, "H5 Test Editor"))
            form.chk_microsoft.Checked = False
            WaitForList(form)
            Assert.NotNull(Row(form, "H5 Test Microsoft Tool"))
            ' A function, so each call reads the rows as they are now.
            Dim texts = Function() form.lstPrograms.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
            Dim click As MethodInfo = GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            Assert.Contains("H5 Test Editor", texts())
            ' Headers are clicked on the list's window. Shown outside Application.Run, Mono now and then
            ' recreates the form (ShowInTaskbar) while the list is hidden and leaves the list without one.
            Dim window As IntPtr = form.lstPrograms.Handle
            ' The first header click sorts descending and the second sorts ascending, both by
            ' current culture.
            click.Invoke(form.lstPrograms, {New ColumnClickEventArgs(0)})
            Assert.Equal(texts().OrderByDescending(Function(t) t, StringComparer.CurrentCulture), texts())
            click.Invoke(form.lstPrograms, {New ColumnClickEventArgs(0)})
            Assert.Equal(texts().OrderBy(Function(t) t, StringComparer.CurrentCulture), texts())
        Finally
            Cleanup(form)
        End Try
    End Sub

    <Fact>
    Public Sub Selecting_shows_the_details_and_enabled_links_and_a_link_opens_through_the_shell()
        Dim form As form1 = NewForm()
        Try
            Row(form, "H5 Test Microsoft Tool").Selected = True
            Application.DoEvents()
            ' No icon anywhere (not even msiexec.exe here): the details still come.
            Assert.Equal({"H5 Test Microsoft Tool", "Microsoft Corporation", "Unknown", "Unknown", "Unknown"},
                         {form.lbl_prog_name.Text, form.lbl_publisher.Text, form.lbl_version.Text, form.lbl_size.Text, form.lbl_help.Text})
            ' With no help link, the help label is disabled.
            Assert.False(form.lbl_help.Enabled)
            Row(form, "H5 Test Microsoft Tool").Selected = False
            Row(form, "H5 Test Editor").Selected = True
            Application.DoEvents()
            ' The version, size with "MB", install date in day/month/year form, and an "Unknown"
            ' about value with its label disabled.
            Assert.Equal({"1.2.3", "150 MB", "15/01/2024", "Unknown"}, {form.lbl_version.Text, form.lbl_size.Text, form.lbl_installed_date.Text, form.lbl_about.Text})
            Assert.True(form.lbl_help.Enabled)
            Assert.False(form.lbl_about.Enabled)
            Assert.True(form.tool_uninstall.Enabled)
            ' OnClick is protected on Control, so it is invoked through reflection. Opening the
            ' help link starts the script through the shell.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.lbl_help, {EventArgs.Empty})
            WaitForMark()
            Assert.True(File.Exists(Path.Combine(folder, "ran")))
        Finally
            Cleanup(form)
        End Try
    End Sub

    <Fact>
    Public Sub Uninstall_runs_the_programs_uninstall_string()
        Dim form As form1 = NewForm()
        Try
            Row(form, "H5 Test Editor").Selected = True
            Application.DoEvents()
            ' Uninstall runs the selected entry's uninstall string, which here is the script.
            form.tool_uninstall.PerformClick()
            WaitForMark()
            Assert.True(File.Exists(Path.Combine(folder, "ran")))
        Finally
            Cleanup(form)
        End Try
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_asks_for_a_set_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        ' frm_pw and My exist in 004 as well: reach this program's own through its assembly.
        Dim asm As Assembly = GetType(form1).Assembly
        Dim project As Type = asm.GetType("Rough_Work.My.MyProject")
        ' My.MyProject and its Application and Forms properties are not public, so they are read
        ' through reflection from this program's own assembly.
        Dim app As Object = project.GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' Sets this program's main form as at start-up, so activation goes through its gate check.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim forms As Object = project.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim form As form1 = CType(forms.GetType().GetProperty("form1").GetValue(forms), form1)
        Dim gate As Form = CType(forms.GetType().GetProperty("frm_pw").GetValue(forms), Form)
        ' Reads one of the gate's TextBoxes from its private field, named with a leading
        ' underscore.
        Dim field = Function(name As String) CType(gate.GetType().GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(gate), TextBox)
        Dim activate As MethodInfo = GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance)
        form.Show()
        WaitForList(form)
        ' The test assumes no lock value is present, so it starts unlocked.
        Assert.Null(Registry.GetValue(config, "Islocked", Nothing))
        Try
            ' With no lock value, activation keeps the form shown and the gate hidden.
            activate.Invoke(form, {EventArgs.Empty})
            Assert.True(form.Visible)
            Assert.False(gate.Visible)
            Dim encrypt As MethodInfo = gate.GetType().GetMethod("SimpleEncrypt")
            ' SimpleEncrypt is shared, so it is invoked with Nothing as the target. Its result is
            ' the stored lock value.
            Registry.SetValue(config, "Islocked", encrypt.Invoke(Nothing, {"h5secret"}))
            activate.Invoke(form, {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(form.Visible)
            field("txt_pw").Text = "h5secret"
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(field("txt_pw"), {New KeyEventArgs(Keys.Enter)})
            Assert.True(form.Visible)
            ' After the right password, the gate leaves "ok" in its validation box.
            Assert.Equal("ok", field("txt_validate").Text)
            ' The program goes on with the main form shown: its messages are handled before it is
            ' disposed (otherwise Mono left the next test's form without its list window).
            Application.DoEvents()
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                ' OpenSubKey returns Nothing when the key is absent, so the delete is skipped
                ' then.
                If key IsNot Nothing Then key.DeleteValue("Islocked", False)
            End Using
            gate.Dispose()
            Cleanup(form)
        End Try
    End Sub

End Class
