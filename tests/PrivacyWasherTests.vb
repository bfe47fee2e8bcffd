Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports Privacy_Washer

Public Class PrivacyWasherTests

    ''' <summary>
    ''' This key lies under HKEY_CURRENT_USER. The Run, TypedPaths and WordWheelQuery histories live
    ''' beneath it.
    ''' </summary>
    Private Const explorer As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"

    ''' <summary>
    ''' The form is the default instance from My.Forms. DoEvents lets its load and layout messages
    ''' run before links are clicked.
    ''' </summary>
    Private Shared Function MainForm() As frmmain
        Dim form As frmmain = Privacy_Washer.My.MyProject.Forms.frmmain
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' OnLinkClicked is protected, so it is invoked with the label's first link. This raises
    ''' LinkClicked as a real click would.
    ''' </summary>
    Private Shared Sub Click(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' WaitUntil polls every 20 ms for up to 30 seconds and pumps messages so background workers
    ''' can finish. On timeout it returns without failing.
    ''' </summary>
    Private Shared Sub WaitUntil(ByVal done As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(30)
        Do Until done() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' CreateSubKey opens the key, or creates it if missing. Each name then gets the string value
    ''' "h1 test " plus the name.
    ''' </summary>
    Private Shared Sub Fill(ByVal location As String, ParamArray names As String())
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(location)
            For Each name As String In names
                key.SetValue(name, "h1 test " & name)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A missing key gives an empty array, so a deleted key and a key with its values removed both
    ''' pass Assert.Empty.
    ''' </summary>
    Private Shared Function Values(ByVal location As String) As String()
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(location)
            Return If(key Is Nothing, New String() {}, key.GetValueNames())
        End Using
    End Function

    <Fact>
    Public Sub Start_clean_runs_each_ticked_cleaner_marks_success_and_keeps_the_ticks()
        ' Each cleaner below gets a value to remove first. Regedit gets both LastKey and View so
        ' the test can show that only LastKey goes.
        Fill(explorer & "\RunMRU", "a", "MRUList")
        Fill(explorer & "\TypedPaths", "url1")
        Fill(explorer & "\WordWheelQuery", "0")
        Fill("Software\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", "View")
        Fill("Software\Microsoft\Internet Explorer\IntelliForms\Storage2", "site")
        Fill("Software\Microsoft\Windows\CurrentVersion\Applets\Paint\Recent File List", "File1")
        ' These entries must match the list items' text exactly.
        Dim ticked As String() = {"Clear Run History", "Clear Typed Paths in Auto Suggest Drop Down List", "Clear Explorer Search Box History",
                                  "Delete Last Key in Registry", "Clear Saved Passwords", "Clear Paint Recent Items History", "Empty Clip Board"}
        Dim form As frmmain = MainForm()
        Click(form.link_privacy)
        Dim panel As Clean_privacy = Clean_privacy.CreateInstance()
        For Each item As ListViewItem In panel.lst_privacy.Items
            ' Exactly the listed cleaners are ticked, and every other item is unticked.
            item.Checked = ticked.Contains(item.Text)
        Next
        Using d As New Dialogs(DialogResult.Yes)
            panel.Button_clean.PerformClick()
            ' The list is hidden while the cleaners run and shown again when they finish.
            Assert.False(panel.lst_privacy.Visible)
            WaitUntil(Function() panel.lst_privacy.Visible)
            ' Only the single confirmation appears, with no other message.
            Assert.Equal(New String() {"Are you sure, Do you want to clean the selected item(s)?"}, d.Texts.ToArray())
        End Using
        For Each item As ListViewItem In panel.lst_privacy.CheckedItems
            ' Each ticked row's last column reports Success!.
            Assert.Equal("Success!", item.SubItems(item.SubItems.Count - 1).Text)
        Next
        ' The ticks remain after cleaning, with the same count as requested.
        Assert.Equal(ticked.Length, panel.lst_privacy.CheckedItems.Count)
        Assert.Empty(Values(explorer & "\RunMRU"))
        Assert.Empty(Values(explorer & "\TypedPaths"))
        ' WordWheelQuery is removed as a whole key, not just emptied.
        Assert.Null(Registry.CurrentUser.OpenSubKey(explorer & "\WordWheelQuery"))
        ' Only LastKey is deleted from Regedit, so View remains.
        Assert.Equal(New String() {"View"}, Values("Software\Microsoft\Windows\CurrentVersion\Applets\Regedit"))
        Assert.Empty(Values("Software\Microsoft\Internet Explorer\IntelliForms\Storage2"))
        Assert.Empty(Values("Software\Microsoft\Windows\CurrentVersion\Applets\Paint\Recent File List"))
        ' The ticks come back when the panel is shown again (read from privacytype.dll).
        panel.chk_select_all.Checked = True
        ' Ticking and then clearing Select All unticks every row. The ticks that return when the
        ' panel is shown again must therefore come from saved state.
        panel.chk_select_all.Checked = False
        Click(form.link_privacy)
        Assert.Equal(ticked.OrderBy(Function(t) t), panel.lst_privacy.CheckedItems.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(t) t))
        For Each location As String In New String() {explorer & "\RunMRU", explorer & "\TypedPaths", "Software\Microsoft\Windows\CurrentVersion\Applets\Regedit",
                                                     "Software\Microsoft\Internet Explorer\IntelliForms", "Software\Microsoft\Windows\CurrentVersion\Applets\Paint"}
            ' Passing False lets cleanup go on when a cleaner has already removed the key.
            Registry.CurrentUser.DeleteSubKeyTree(location, False)
        Next
    End Sub

    <Fact>
    Public Sub Nothing_ticked_asks_for_an_item()
        Dim form As frmmain = MainForm()
        Click(form.link_privacy)
        Dim panel As Clean_privacy = Clean_privacy.CreateInstance()
        ' Select All ticked and then cleared leaves no row ticked.
        panel.chk_select_all.Checked = True
        panel.chk_select_all.Checked = False
        Using d As New Dialogs(DialogResult.OK)
            panel.Button_clean.PerformClick()
            ' With nothing ticked, the user is asked to pick an item and no confirmation is shown.
            Assert.Equal(New String() {"Please select atleast any one of the item to clean..!"}, d.Texts.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Typed_urls_listed_and_the_checked_ones_cleaned()
        Const typed As String = "Software\Microsoft\Internet Explorer\TypedURLs"
        ' The key is deleted first, so the list holds exactly the three URLs written below.
        Registry.CurrentUser.DeleteSubKeyTree(typed, False)
        Fill(typed, "url1", "url2", "url3")
        Dim form As frmmain = MainForm()
        Click(form.link_url)
        Dim panel As IE_Typed_URLs = IE_Typed_URLs.CreateInstance()
        ' load_urls is called directly so the list reflects the values just written.
        panel.load_urls()
        Assert.Equal(3, panel.lst_typed_urls.Items.Count)
        panel.chk_select_all.Checked = True
        ' Row 1 is the only row unticked, and its URL is the one expected to survive.
        panel.lst_typed_urls.Items(1).Checked = False
        Dim kept As String = panel.lst_typed_urls.Items(1).Text
        Using d As New Dialogs(DialogResult.Yes)
            panel.Button_clean.PerformClick()
            ' No tskill here: restarting Explorer fails and the user is told.
            Assert.StartsWith("Failed to restart the explorer! ", d.Texts.Last())
        End Using
        ' Only the unticked URL remains, both in the registry and in the list.
        Assert.Equal(New String() {kept}, Values(typed))
        Assert.Equal(New String() {kept}, panel.lst_typed_urls.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Registry.CurrentUser.DeleteSubKeyTree(typed, False)
    End Sub

    <Fact>
    Public Sub General_settings_saved_read_back_and_restored()
        Const policies As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Const search As String = "Software\Policies\Microsoft\Windows\Explorer"
        Dim form As frmmain = MainForm()
        Click(form.link_settings)
        Dim panel As General_Settings = General_Settings.CreateInstance()
        panel.disable_recent_history.Checked = True
        panel.Clean_when_exists.Checked = True
        panel.disable_tracking.Checked = True
        panel.disable_search_suggestions.Checked = True
        ' No is the answer to every prompt. The single message must confirm the save.
        Using d As New Dialogs(DialogResult.No)
            panel.Button_launch.PerformClick()
            Assert.StartsWith("The Settings have been saved!", d.Texts.Single())
        End Using
        For Each name As String In New String() {"NoRecentDocsHistory", "ClearRecentDocsOnExit", "NoInstrumentation"}
            ' Each ticked option is stored as the value 1 under the Policies Explorer key.
            Assert.Equal(1, Registry.CurrentUser.OpenSubKey(policies).GetValue(name))
        Next
        ' The search suggestion setting goes under Software\Policies instead.
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey(search).GetValue("DisableSearchBoxSuggestions"))
        panel.disable_tracking.Checked = False
        ' get_registry_values sets the boxes from the registry again, so the untick that was never
        ' saved is overwritten.
        panel.get_registry_values()
        Assert.True(panel.disable_tracking.Checked)
        Using d As New Dialogs(DialogResult.No)
            ' Button_clean removes the stored settings. Reading them back leaves the boxes
            ' unticked.
            panel.Button_clean.PerformClick()
        End Using
        Assert.DoesNotContain("NoInstrumentation", Values(policies))
        Assert.DoesNotContain("DisableSearchBoxSuggestions", Values(search))
        panel.get_registry_values()
        Assert.False(panel.disable_recent_history.Checked)
        Registry.CurrentUser.DeleteSubKeyTree("Software\Policies\Microsoft\Windows", False)
    End Sub

    <Fact>
    Public Sub Recent_files_listed_with_target_and_availability_then_cleaned()
        ' A fresh temp folder stands in for the Recent folder. Its docs subfolder holds the one
        ' real target.
        Dim recent As String = Path.Combine(Path.GetTempPath(), "h1-recent-" & Guid.NewGuid().ToString("N"))
        Dim docs As String = Path.Combine(recent, "docs")
        Directory.CreateDirectory(docs)
        File.WriteAllText(Path.Combine(docs, "notes.txt"), "notes")
        ' notes points at an existing file. gone points at a file that is never created.
        For Each link As String() In New String()() {New String() {"notes", Path.Combine(docs, "notes.txt")}, New String() {"gone", Path.Combine(docs, "gone.txt")}}
            Dim shortcut As Object = CreateObject("WScript.Shell").CreateShortcut(Path.Combine(recent, link(0) & ".lnk"))
            shortcut.TargetPath = link(1)
            shortcut.Save()
        Next
        Dim form As frmmain = MainForm()
        Dim panel As Recent_Files = Recent_Files.CreateInstance()
        ' The rows are rebuilt on the panel's own thread, never on the worker's.
        Dim off_thread As Boolean = False
        ' off_thread becomes true if the list's visibility ever changes while InvokeRequired is
        ' true.
        AddHandler panel.listViewrecentfiles.VisibleChanged, Sub() off_thread = off_thread OrElse panel.InvokeRequired
        ' Mono answers "" for the Recent folder: the panel reads this one instead.
        GetType(Recent_Files).GetField("RecentFolderPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(panel, recent)
        Click(form.link_recent)
        ' The panel loads rows on bg_get_files. The wait ends when the worker is idle and the list
        ' is visible.
        WaitUntil(Function() Not panel.bg_get_files.IsBusy AndAlso panel.listViewrecentfiles.Visible)
        Dim rows = panel.listViewrecentfiles.Items.Cast(Of ListViewItem).OrderBy(Function(i) i.Text).ToArray()
        Assert.Equal(New String() {"gone", "notes"}, rows.Select(Function(i) i.Text).ToArray())
        ' Rows sort as gone and then notes. Column 1 is the target and column 2 shows whether it
        ' exists.
        Assert.Equal(Path.Combine(docs, "notes.txt"), rows(1).SubItems(1).Text)
        Assert.Equal("Yes", rows(1).SubItems(2).Text)
        Assert.Equal("No", rows(0).SubItems(2).Text)
        rows(1).Checked = True
        Using d As New Dialogs(DialogResult.Yes)
            ' Only notes is ticked, so only notes.lnk is deleted.
            panel.Button_clean.PerformClick()
            ' No tskill here: restarting Explorer fails and the user is told.
            Assert.StartsWith("Failed to restart the explorer! ", d.Texts.Last())
        End Using
        ' After cleaning, the worker reloads the list, which leaves only gone.
        WaitUntil(Function() Not panel.bg_get_files.IsBusy AndAlso panel.listViewrecentfiles.Visible)
        Assert.False(File.Exists(Path.Combine(recent, "notes.lnk")))
        Assert.Equal(New String() {"gone"}, panel.listViewrecentfiles.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        ' No row update ever ran off the panel's own thread.
        Assert.False(off_thread)
        Directory.Delete(recent, True)
    End Sub

    <Fact>
    Public Sub Clean_recent_and_recycle_bin_run_and_give_the_panel_back_temp_answered_no_does_nothing()
        Dim form As frmmain = MainForm()
        Click(form.link_privacy)
        Dim panel As Clean_privacy = Clean_privacy.CreateInstance()
        ' The same check is run for the Recent button and the Recycle Bin button.
        For Each button As Button In New Button() {panel.Button_recent, panel.Button_recycle}
            Using d As New Dialogs(DialogResult.Yes)
                button.PerformClick()
                ' Panel_info is shown while the job runs, and the list comes back when it is done.
                Assert.True(panel.Panel_info.Visible)
                WaitUntil(Function() panel.lst_privacy.Visible)
                ' Each button shows only its confirmation.
                Assert.Single(d.Texts)
            End Using
            ' When the job ends, Clean is enabled again and the info panel is hidden.
            Assert.True(panel.Button_clean.Enabled)
            Assert.False(panel.Panel_info.Visible)
        Next
        ' Answering No leaves this user's temporary folder alone.
        Using d As New Dialogs(DialogResult.No)
            panel.Button_temp.PerformClick()
            Assert.Equal(New String() {"Are you sure, Do you want to clean the Temporary Files?"}, d.Texts.ToArray())
        End Using
        ' After No, the temp worker never starts and the list stays visible.
        Assert.False(panel.bg_worker_temp.IsBusy)
        Assert.True(panel.lst_privacy.Visible)
    End Sub

End Class
