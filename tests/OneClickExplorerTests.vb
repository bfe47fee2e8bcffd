Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports One_Click_Explorer

''' <summary>
''' 006 One Click Explorer: the strip and its Preferences, with the favourites folder beside the
''' program while the current directory is another, and an xdg-open of its own on PATH that
''' records what the shell32 stand-in hands it.
''' </summary>
Public Class OneClickExplorerTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID in "N" form makes the scratch folder unique for each test instance, so runs never
    ''' share files. Dispose deletes the folder.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "h7oce" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' This path comes from the program's own directory. It stays fixed while the constructor moves
    ''' the current directory to folder, so the favourites and the current directory are always in
    ''' different places.
    ''' </summary>
    Private ReadOnly oce As String = Path.Combine(One_Click_Explorer.My.MyProject.Application.Info.DirectoryPath, "ocefiles")
    ''' <summary>
    ''' The fake xdg-open appends one line here for each call, so the line count equals the number
    ''' of opens so far.
    ''' </summary>
    Private ReadOnly opened As String = Path.Combine(folder, "opened")
    ''' <summary>
    ''' When this executable runs, it creates folder/ran. A test can then tell that a favourite ran
    ''' the file instead of handing it to xdg-open.
    ''' </summary>
    Private ReadOnly script As String = Path.Combine(folder, "tools", "favscript")
    ''' <summary>
    ''' The original directory and PATH are kept so Dispose can restore them after each test.
    ''' </summary>
    Private ReadOnly old_dir As String = Environment.CurrentDirectory
    Private ReadOnly old_path As String = Environment.GetEnvironmentVariable("PATH")
    ''' <summary>
    ''' This is the strip's default instance from My.Forms. The constructor assigns it, and the
    ''' forms are disposed at the end of each test.
    ''' </summary>
    Private ReadOnly strip As frm_new_oce

    Public Sub New()
        ' The tools folder holds both scripts and is put first on PATH.
        Directory.CreateDirectory(Path.Combine(folder, "tools"))
        ' The script writes "echo "$1" >> opened". Its first argument is written as one line, even
        ' if it contains spaces.
        File.WriteAllText(Path.Combine(folder, "tools", "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> " & opened & vbLf)
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch " & Path.Combine(folder, "ran") & vbLf)
        ' Without the execute bit the shell cannot start either script. WaitForExit makes sure the
        ' bits are set before any test can launch them.
        Process.Start("chmod", "+x " & Path.Combine(folder, "tools", "xdg-open") & " " & script).WaitForExit()
        ' The PATH entries are joined with ":" in the Unix style. Putting tools first means this
        ' xdg-open is found before any system one.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(folder, "tools") & ":" & old_path)
        Environment.CurrentDirectory = folder
        ' BackgroundWorker completion events and other posted callbacks go to the current
        ' SynchronizationContext. With a WinForms context on the test thread, they run here
        ' whenever the loops pump with DoEvents.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' This is a precondition for every test. The gate test shows that an Islocked value sends
        ' lbltip through frm_pw, so with no value the strip opens directly.
        Assert.Null(Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
        strip = One_Click_Explorer.My.MyProject.Forms.frm_new_oce
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ordering by "is the strip" puts False before True, so every other form is disposed
        ' before the strip. ToList takes a snapshot, because disposing a form removes it from
        ' OpenForms while the loop runs.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().OrderBy(Function(x) TypeOf x Is frm_new_oce).ToList()
            If TypeOf f Is frmpreferences OrElse TypeOf f Is frm_new_oce Then f.Dispose()
        Next
        Environment.CurrentDirectory = old_dir
        Environment.SetEnvironmentVariable("PATH", old_path)
        ' Removing folder deletes both scripts and the opened log with it.
        Directory.Delete(folder, True)
        ' Only some tests create ocefiles. The Exists check avoids the exception that
        ' Directory.Delete throws for a missing directory.
        If Directory.Exists(oce) Then Directory.Delete(oce, True)
    End Sub

    ''' <summary>
    ''' Raise calls a protected On* handler found by the exact runtime type of e, so a KeyEventArgs
    ''' finds OnKeyDown(KeyEventArgs). It then pumps messages so that any work the handler posted
    ''' also runs.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Wait polls every 10 ms for up to 20 seconds and pumps messages so timers and workers can
    ''' progress. On timeout it returns quietly, and the assertion that follows reports the failure.
    ''' </summary>
    Private Shared Sub Wait(ByVal done As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(20)
        Do Until done() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Each xdg-open is a separate process, so lines arrive later. Wait blocks until at least count
    ''' lines exist, then all lines are returned in the order they were written.
    ''' </summary>
    Private Function Opened_paths(ByVal count As Integer) As String()
        Wait(Function() File.Exists(opened) AndAlso File.ReadAllLines(opened).Length >= count)
        Return File.ReadAllLines(opened)
    End Function

    ''' <summary>
    ''' A favourite's name is its file name and its target is the file's whole text.
    ''' </summary>
    Private Function Favourite(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(oce, name))
    End Function

    ''' <summary>
    ''' Preferences opens from the strip's pref2 control. While it is up the strip must be disabled,
    ''' and the caller gets the default frmpreferences instance.
    ''' </summary>
    Private Function Preferences() As frmpreferences
        strip.Show()
        Raise(strip.pref2, "OnClick", EventArgs.Empty)
        Assert.False(strip.Enabled)
        Return One_Click_Explorer.My.MyProject.Forms.frmpreferences
    End Function

    <Fact>
    Public Sub Strip_docks_bottom_right_and_slides_open_and_closed()
        strip.Show()
        Application.DoEvents()
        ' The strip sits 3 pixels in from the right edge of the working area.
        Assert.Equal(SystemInformation.WorkingArea.Width - (strip.Width + 3), strip.Left)
        ' Clicking lbltip starts timer_open_ctrl, which grows the strip step by step.
        Raise(strip.lbltip, "OnClick", EventArgs.Empty)
        ' The window system answers each resize later, so a step's old size may still come in after the last.
        Wait(Function() Not strip.timer_open_ctrl.Enabled AndAlso strip.Height >= 230 AndAlso strip.Top = SystemInformation.WorkingArea.Height - (strip.Height + 3))
        ' Any final height from 230 to 239 is accepted, not one exact value. The top must then
        ' leave the same 3-pixel margin at the bottom.
        Assert.InRange(strip.Height, 230, 239)
        Assert.Equal(SystemInformation.WorkingArea.Height - (strip.Height + 3), strip.Top)
        Assert.True(strip.Visible)
        ' pb_up_or_down starts Timer_close_ctrl. The strip shrinks below 30 pixels but stays at
        ' least 1 pixel tall.
        Raise(strip.pb_up_or_down, "OnClick", EventArgs.Empty)
        Wait(Function() Not strip.Timer_close_ctrl.Enabled AndAlso strip.Height < 30)
        Assert.InRange(strip.Height, 1, 29)
    End Sub

    <Fact>
    Public Sub Disks_and_common_folders_open_through_ShellExecute()
        strip.Show()
        ' Only drives that are ready count, in DriveInfo's order, and the combo must list them in
        ' that same order.
        Dim ready As String() = DriveInfo.GetDrives().Where(Function(d) d.IsReady).Select(Function(d) d.RootDirectory.ToString()).ToArray()
        Assert.Equal(ready, strip.combo_drives.Items.Cast(Of String)().ToArray())
        ' Setting the selection fires the change handlers, each of which opens its path through
        ' xdg-open.
        strip.combo_drives.SelectedIndex = 0
        strip.common_folder.SelectedItem = "My Documents"
        ' The two opens are separate processes that may append in either order, so both sides are
        ' sorted before comparing.
        Assert.Equal({ready(0), Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)}.OrderBy(Function(s) s), Opened_paths(2).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub Favourites_open_from_the_list_and_by_typed_name_or_target()
        Directory.CreateDirectory(oce)
        ' Each file's text is the favourite's target. Script points at an executable and Tools
        ' points at a folder.
        File.WriteAllText(Path.Combine(oce, "Script"), script)
        File.WriteAllText(Path.Combine(oce, "Tools"), Path.Combine(folder, "tools"))
        ' A favourite inside a subfolder of ocefiles is still listed by its bare name, as the
        ' assertion below shows.
        Directory.CreateDirectory(Path.Combine(oce, "more"))
        File.WriteAllText(Path.Combine(oce, "more", "Deep"), folder)
        strip.Show()
        ' The list is sorted before comparing, so the order in which the directory is read does
        ' not matter.
        Assert.Equal({"Deep", "Script", "Tools"}, strip.names.Items.Cast(Of String)().OrderBy(Function(s) s).ToArray())
        ' Selecting Script runs the script itself instead of calling xdg-open, so the opened log
        ' stays empty until the typed search below.
        strip.names.SelectedItem = "Script"
        Wait(Function() File.Exists(Path.Combine(folder, "ran")))
        Assert.True(File.Exists(Path.Combine(folder, "ran")))
        ' The lower-case "tools" matches the favourite named Tools, and Enter opens its target.
        strip.txtsearch.Text = "tools"
        Raise(strip.txtsearch, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal({Path.Combine(folder, "tools")}, Opened_paths(1))
        ' A full target path typed into the box also opens, as the second logged line shows.
        strip.txtsearch.Text = folder
        Raise(strip.txtsearch, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal({Path.Combine(folder, "tools"), folder}, Opened_paths(2))
        ' A favourite in a subfolder of ocefiles opens its own target.
        strip.names.SelectedItem = "Deep"
        ' Deep's target is folder, so that path is logged a second time.
        Assert.Equal({Path.Combine(folder, "tools"), folder, folder}, Opened_paths(3))
    End Sub

    <Fact>
    Public Sub Preferences_Add_New_writes_file_folder_and_URL_favourites_and_View_All_lists_them()
        Dim prefs As frmpreferences = Preferences()
        ' lbl_new switches the preferences form to the add-new fields.
        Raise(prefs.lbl_new, "OnClick", EventArgs.Empty)
        ' Every prompt is answered OK. The empty d.Texts check below proves that none of the three
        ' valid entries raised a message.
        Using d As New Dialogs(DialogResult.OK)
            prefs.fav_name.Text = "Script"
            prefs.fav_file.Text = script
            ' No type option is set for this first entry, so the file field is the one used.
            prefs.Button5.PerformClick()
            prefs.fav_name.Text = "Tools"
            prefs.opt_folder.Checked = True
            prefs.fav_folder.Text = Path.Combine(folder, "tools")
            prefs.Button5.PerformClick()
            prefs.fav_name.Text = "Site"
            prefs.opt_url.Checked = True
            prefs.fav_url.Text = "mysite.example"
            prefs.Button5.PerformClick()
            Assert.Empty(d.Texts)
        End Using
        Assert.Equal(script, Favourite("Script"))
        Assert.Equal(Path.Combine(folder, "tools"), Favourite("Tools"))
        Assert.Equal("http://www.mysite.example", Favourite("Site"))
        ' A favourite whose target is gone still gets a row and an icon.
        File.WriteAllText(Path.Combine(oce, "Gone"), Path.Combine(folder, "gone.exe"))
        ' lbl_view reads ocefiles again, so Gone appears even though it was written after the
        ' three adds.
        Raise(prefs.lbl_view, "OnClick", EventArgs.Empty)
        Dim rows = prefs.ListView1.Items.Cast(Of ListViewItem)().OrderBy(Function(r) r.Text).ToArray()
        Assert.Equal({"Gone", "Script", "Site", "Tools"}, rows.Select(Function(r) r.Text).ToArray())
        ' In sorted order the rows are Gone, Script, Site and Tools, so index 2 is Site and its
        ' second column is the URL.
        Assert.Equal("http://www.mysite.example", rows(2).SubItems(1).Text)
        ' Every row, including Gone, must point to an image key that exists in ImageList2.
        Assert.All(rows, Sub(r) Assert.True(prefs.ImageList2.Images.ContainsKey(r.ImageKey)))
        ' Button2 closes preferences. It re-enables the strip and reloads the names, which gives
        ' four entries.
        prefs.Button2.PerformClick()
        Assert.True(strip.Enabled)
        Assert.False(prefs.Visible)
        Assert.Equal(4, strip.names.Items.Count)
    End Sub

    <Fact>
    Public Sub Add_New_refuses_a_missing_name_or_target_and_a_URL_with_http()
        Dim prefs As frmpreferences = Preferences()
        Raise(prefs.lbl_new, "OnClick", EventArgs.Empty)
        Using d As New Dialogs(DialogResult.OK)
            prefs.fav_file.Text = script
            ' The four clicks below each break one rule. The messages must come in this order: no
            ' name, no target, no folder for the folder option, and a URL given with http.
            prefs.Button5.PerformClick()
            prefs.fav_name.Text = "Nothing"
            prefs.fav_file.Text = ""
            prefs.Button5.PerformClick()
            prefs.opt_folder.Checked = True
            ' Typing into the URL field does not fill the folder field, so the folder check still
            ' fails.
            prefs.fav_url.Text = "x"
            prefs.Button5.PerformClick()
            prefs.opt_url.Checked = True
            prefs.fav_url.Text = "http://www.mysite.example"
            prefs.Button5.PerformClick()
            Assert.Equal(4, d.Texts.Count)
            Assert.Equal("Please enter the name!", d.Texts(0))
            Assert.Equal("Please Select File / Folder / URL", d.Texts(1))
            Assert.Equal("Please select folder", d.Texts(2))
            Assert.StartsWith("Invalid URL!", d.Texts(3))
        End Using
        ' Because no add passed its checks, no favourite file was written.
        Assert.Empty(Directory.GetFiles(oce))
        ' Button6 leaves preferences without adding anything and re-enables the strip.
        prefs.Button6.PerformClick()
        Assert.True(strip.Enabled)
    End Sub

    <Fact>
    Public Sub View_All_Delete_asks_and_removes_only_after_Yes()
        Directory.CreateDirectory(oce)
        File.WriteAllText(Path.Combine(oce, "Script"), script)
        Dim prefs As frmpreferences = Preferences()
        ' Script is the only favourite, so it is row 0 as soon as preferences opens.
        prefs.ListView1.Items(0).Selected = True
        Using d As New Dialogs(DialogResult.No)
            ' The confirmation names the favourite. Answering No must keep both the file and the
            ' row.
            prefs.Button1.PerformClick()
            Assert.Contains("Script", d.Texts(0))
        End Using
        Assert.True(File.Exists(Path.Combine(oce, "Script")))
        prefs.ListView1.Items(0).Selected = True
        Using d As New Dialogs(DialogResult.Yes)
            ' Answering Yes removes the file and empties the list.
            prefs.Button1.PerformClick()
        End Using
        Assert.False(File.Exists(Path.Combine(oce, "Script")))
        Assert.Equal(0, prefs.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub Add_from_Recent_lists_the_shortcuts_and_adds_the_chosen_one()
        Dim recent As String = Path.Combine(folder, "Recent")
        Directory.CreateDirectory(recent)
        ' CreateShortcut and the shortcut's members are reached through late binding on Object.
        Dim shell As Object = New WScriptShell()
        Dim good As Object = shell.CreateShortcut(Path.Combine(recent, "favscript.lnk"))
        good.TargetPath = script
        good.Save()
        ' This shortcut points at a file that is never created, so its target is missing.
        Dim gone As Object = shell.CreateShortcut(Path.Combine(recent, "gone.lnk"))
        gone.TargetPath = Path.Combine(folder, "gone.txt")
        gone.Save()
        Dim prefs As frmpreferences = Preferences()
        ' Mono has no Recent folder (GetFolderPath answers ""): the list is read from the test's own.
        GetType(frmpreferences).GetField("RecentFolderPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(prefs, recent)
        ' The recent list is filled by BackgroundWorker1. The wait below ends once the worker is
        ' idle and the done button is visible.
        Raise(prefs.lbl_link_recent, "OnClick", EventArgs.Empty)
        Wait(Function() Not prefs.BackgroundWorker1.IsBusy AndAlso prefs.Button_recent_done.Visible)
        ' listViewrecentfiles is not public, so it is read through reflection.
        Dim list As ListView = CType(GetType(frmpreferences).GetProperty("listViewrecentfiles", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(prefs), ListView)
        Dim rows = list.Items.Cast(Of ListViewItem)().OrderBy(Function(r) r.Text).ToArray()
        Assert.Equal({"favscript", "gone"}, rows.Select(Function(r) r.Text).ToArray())
        Assert.Equal(script, rows(0).SubItems(1).Text)
        ' Rows sort as favscript and then gone. The shortcut whose target is missing is drawn in
        ' red.
        Assert.Equal(Color.Red, rows(1).ForeColor)
        rows(1).Selected = True
        Application.DoEvents()
        ' Selecting the missing target's row leaves the add button disabled.
        Assert.False(prefs.Button_recent_add.Enabled)
        rows(1).Selected = False
        rows(0).Selected = True
        Application.DoEvents()
        ' Selecting a valid shortcut fills the name field with the shortcut's name, without .lnk.
        Assert.Equal("favscript", prefs.fav_recent_name.Text)
        prefs.fav_recent_name.Text = "FromRecent"
        prefs.Button_recent_add.PerformClick()
        Assert.Equal(script, Favourite("FromRecent"))
        ' The done button reloads the strip's names, so the new favourite appears there.
        prefs.Button_recent_done.PerformClick()
        Assert.Contains("FromRecent", strip.names.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Settings_start_with_the_system_writes_and_removes_the_Run_value()
        Const run As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        ' The expected Run value is the program's directory plus "\OneClickExplorer.exe", joined
        ' with a backslash.
        Dim exe As String = Path.GetDirectoryName(GetType(frm_new_oce).Assembly.Location) & "\OneClickExplorer.exe"
        Try
            Dim prefs As frmpreferences = Preferences()
            Raise(prefs.lbl_link_settings, "OnClick", EventArgs.Empty)
            prefs.chk_startup.Checked = True
            Using d As New Dialogs(DialogResult.OK)
                prefs.but_save.PerformClick()
            End Using
            ' The setting is saved only when but_save is clicked, not when the box is ticked.
            Assert.Equal(exe, Registry.GetValue(run, "OneClickExplorer", Nothing))
            Assert.True(strip.Enabled)
            prefs = Preferences()
            ' Opening preferences again reads the box's state back from the Run value.
            Assert.True(prefs.chk_startup.Checked)
            prefs.chk_startup.Checked = False
            Using d As New Dialogs(DialogResult.OK)
                prefs.but_save.PerformClick()
            End Using
            ' Unticking and saving again removes the Run value completely.
            Assert.Null(Registry.GetValue(run, "OneClickExplorer", Nothing))
        Finally
            ' Passing False means cleanup does not throw when the value is already gone.
            Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue("OneClickExplorer", False)
        End Try
    End Sub

    <Fact>
    Public Sub Gate_opens_the_strip_after_the_right_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim app As Object = One_Click_Explorer.My.MyProject.Application
        ' This runs the application's main-form setup, as program startup would, before the gate
        ' is used.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim gate As frm_pw = One_Click_Explorer.My.MyProject.Forms.frm_pw
        strip.Show()
        Try
            ' With Islocked set to the encrypted password, clicking lbltip shows frm_pw and hides
            ' the strip.
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h7secret"))
            Raise(strip.lbltip, "OnClick", EventArgs.Empty)
            Assert.True(gate.Visible)
            Assert.False(strip.Visible)
            gate.txt_pw.Text = "h7secret"
            ' Pressing Enter with the right password hides the gate, shows the strip and starts
            ' the opening timer.
            Raise(gate.txt_pw, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.True(strip.Visible)
            Assert.False(gate.Visible)
            Wait(Function() Not strip.timer_open_ctrl.Enabled)
            Application.DoEvents()
            Assert.InRange(strip.Height, 230, 239)
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                ' Deleting Islocked keeps the constructor's precondition true for the next test.
                key.DeleteValue("Islocked", False)
            End Using
            ' txt_validate is cleared so the gate starts empty if it is used again.
            gate.txt_validate.Text = ""
        End Try
    End Sub

End Class
