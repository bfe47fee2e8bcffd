Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports Compatibility_Cleaner

Public Class CompatibilityCleanerTests

    ''' <summary>
    ''' Both AppCompatFlags keys under HKEY_CURRENT_USER name each value by a program path, with a
    ''' compatibility layer as data.
    ''' </summary>
    Const Layers As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers"
    Const Persisted As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Compatibility Assistant\Persisted"

    ' A folder of this test's own, with an existing program (a script that leaves a mark when run)
    ' and the path of a missing one; their entries are removed again by Cleanup.
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "h3-compat-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly present As String = Path.Combine(folder, "present.sh")
    Private ReadOnly missing As String = Path.Combine(folder, "missing.exe")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own folder. The script
    ''' touches "ran" so the Run test can see it was executed. chmod +x is awaited so the script can
    ''' be started directly before any test runs.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(folder)
        File.WriteAllText(present, "#!/bin/sh" & vbLf & "touch """ & folder & "/ran""" & vbLf)
        Process.Start("chmod", "+x """ & present & """").WaitForExit()
    End Sub

    ''' <summary>
    ''' CreateSubKey makes the key when it does not exist. Every entry gets the WINXPSP3 layer as
    ''' data.
    ''' </summary>
    Private Sub SetEntry(ByVal key As String, ByVal name As String)
        Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(key)
            k.SetValue(name, "WINXPSP3")
        End Using
    End Sub

    ''' <summary>
    ''' Gives False when the key itself is absent.
    ''' </summary>
    Private Function HasEntry(ByVal key As String, ByVal name As String) As Boolean
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(key)
            Return k IsNot Nothing AndAlso Array.IndexOf(k.GetValueNames(), name) >= 0
        End Using
    End Function

    ''' <summary>
    ''' Only values whose names start with this test's folder are deleted, so entries already on the
    ''' machine survive. The form and the folder are removed afterwards.
    ''' </summary>
    Private Sub Cleanup(ByVal form As Form)
        For Each key As String In New String() {Layers, Persisted}
            Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(key, True)
                If k IsNot Nothing Then
                    For Each name As String In k.GetValueNames()
                        If name.StartsWith(folder) Then k.DeleteValue(name)
                    Next
                End If
            End Using
        Next
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Shared Function NewForm() As frMain
        Dim form As New frMain()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Gives the first row whose text is exactly the path, or Nothing when it is not listed.
    ''' </summary>
    Private Shared Function Row(ByVal form As frMain, ByVal name As String) As ListViewItem
        For Each item As ListViewItem In form.List.Items
            If item.Text = name Then Return item
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Lists_both_keys_with_missing_programs_red_checked_and_counted()
        SetEntry(Layers, present)
        SetEntry(Layers, missing)
        ' A second missing path, stored only in Persisted, shows that the key column names the key
        ' each entry came from.
        SetEntry(Persisted, missing & "2")
        Dim form As frMain = NewForm()
        Try
            Dim ok As ListViewItem = Row(form, present)
            ' The columns hold whether the file exists, the key and a count. The count is 0 for an
            ' existing program and 1 for a missing one.
            Assert.Equal(New String() {"Yes", "Layers", "0"}, {ok.SubItems(1).Text, ok.SubItems(2).Text, ok.SubItems(3).Text})
            Assert.False(ok.Checked)
            Assert.Equal(Color.Black, ok.ForeColor)
            ' The row's icon is stored in ImageList1 under the program path and used as its
            ' ImageKey.
            Assert.Equal(present, ok.ImageKey)
            Assert.True(form.ImageList1.Images.ContainsKey(present))
            Dim gone As ListViewItem = Row(form, missing)
            Assert.Equal(New String() {"No", "Layers", "1"}, {gone.SubItems(1).Text, gone.SubItems(2).Text, gone.SubItems(3).Text})
            Assert.True(gone.Checked)
            Assert.Equal(Color.Red, gone.ForeColor)
            Assert.Equal("Persisted", Row(form, missing & "2").SubItems(2).Text)
            Dim problems As Integer = form.List.Items.Cast(Of ListViewItem).Count(Function(i) i.SubItems(1).Text = "No")
            ' At least two, because other missing programs already on the machine are listed too.
            ' The label counts them all.
            Assert.True(problems >= 2)
            Assert.Equal(problems & " Problem(s) were found in Program Compatibility", form.lblErrors.Text)
        Finally
            Cleanup(form)
        End Try
    End Sub

    <Fact>
    Public Sub Analyze_rescans_and_column_click_sorts_each_way_in_turn()
        SetEntry(Layers, present)
        Dim form As frMain = NewForm()
        Try
            ' Entries written after the form loaded stay out of the list until Analyze rescans.
            Assert.Null(Row(form, missing))
            SetEntry(Persisted, missing)
            ' Selecting an existing program enables Run. The rescan clears the selection, so Run
            ' is disabled again.
            Row(form, present).Selected = True
            Assert.True(form.ts_run.Enabled)
            form.ts_analyze.PerformClick()
            Assert.NotNull(Row(form, missing))
            Assert.False(form.ts_run.Enabled)
            Dim texts = Function() form.List.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
            ' OnColumnClick is invoked through reflection to raise ColumnClick on column 0. The
            ' first click sorts descending by current culture and the second ascending.
            form.List.GetType().GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.List, {New ColumnClickEventArgs(0)})
            Assert.Equal(texts().OrderByDescending(Function(t) t, StringComparer.CurrentCulture), texts())
            form.List.GetType().GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.List, {New ColumnClickEventArgs(0)})
            Assert.Equal(texts().OrderBy(Function(t) t, StringComparer.CurrentCulture), texts())
        Finally
            Cleanup(form)
        End Try
    End Sub

    <Fact>
    Public Sub Clean_asks_then_deletes_only_the_checked_entries_from_their_own_keys()
        SetEntry(Layers, present)
        SetEntry(Layers, missing)
        SetEntry(Persisted, missing & "2")
        Dim form As frMain = NewForm()
        Try
            ' Entries that are not this test's stay out of the clean.
            For Each item As ListViewItem In form.List.Items
                ' Unchecks missing programs that belong to the machine, so Clean cannot delete
                ' them.
                If Not item.Text.StartsWith(folder) Then item.Checked = False
            Next
            ' Answering No must leave every entry in place after exactly one confirmation prompt.
            Using d As New Dialogs(DialogResult.No)
                form.btnclean.PerformClick()
                Assert.Equal({"Are you sure, Do you want to Delete the Checked Items?"}, d.Texts)
            End Using
            Assert.True(HasEntry(Layers, missing))
            ' With Yes, each checked entry is deleted from its own key and its row leaves the
            ' list. The unchecked present program stays in both.
            Using d As New Dialogs(DialogResult.Yes)
                form.btnclean.PerformClick()
            End Using
            Assert.False(HasEntry(Layers, missing))
            Assert.False(HasEntry(Persisted, missing & "2"))
            Assert.True(HasEntry(Layers, present))
            Assert.Null(Row(form, missing))
            Assert.NotNull(Row(form, present))
            ' With nothing checked, Clean does not ask.
            For Each item As ListViewItem In form.List.Items
                item.Checked = False
            Next
            ' With no row checked, Clean must return without raising any prompt.
            Using d As New Dialogs(DialogResult.Yes)
                form.btnclean.PerformClick()
                Assert.Empty(d.Texts)
            End Using
        Finally
            Cleanup(form)
        End Try
    End Sub

    <Fact>
    Public Sub Run_starts_the_selected_program_and_is_refused_for_a_missing_one()
        SetEntry(Layers, present)
        SetEntry(Layers, missing)
        Dim form As frMain = NewForm()
        Try
            ' Run stays disabled while a missing program is selected.
            Row(form, missing).Selected = True
            Assert.False(form.ts_run.Enabled)
            Row(form, missing).Selected = False
            Row(form, present).Selected = True
            Assert.True(form.ts_run.Enabled)
            form.ts_run.PerformClick()
            ' The script runs as a separate process, so its mark is polled every 50 ms for up to
            ' 20 seconds.
            Dim until As Date = Date.Now.AddSeconds(20)
            Do Until File.Exists(Path.Combine(folder, "ran")) OrElse Date.Now > until
                Threading.Thread.Sleep(50)
            Loop
            Assert.True(File.Exists(Path.Combine(folder, "ran")))
        Finally
            Cleanup(form)
        End Try
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_after_the_right_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim app As Object = Compatibility_Cleaner.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As frMain = Compatibility_Cleaner.My.MyProject.Forms.frMain
        Dim gate As frm_pw = Compatibility_Cleaner.My.MyProject.Forms.frm_pw
        ' The test needs Islocked absent at the start, so that the first activation skips the
        ' gate.
        Assert.Null(Registry.GetValue(config, "Islocked", Nothing))
        main.Show()
        main.GetType().GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {EventArgs.Empty})
        Assert.True(main.Visible)
        Assert.False(gate.Visible)
        Try
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h3secret"))
            main.GetType().GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(main.Visible)
            gate.txt_pw.Text = "h3secret"
            ' Pressing Enter through OnKeyDown submits the password. Once it matches, the gate
            ' closes and the main form shows.
            gate.txt_pw.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(gate.txt_pw, {New KeyEventArgs(Keys.Enter)})
            Assert.True(main.Visible)
            Assert.False(gate.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                key.DeleteValue("Islocked", False)
            End Using
            main.Dispose()
            ' This test does not call Cleanup, so the folder made by the constructor is deleted
            ' here.
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
