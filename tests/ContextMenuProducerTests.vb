Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports ContextMenuProducer

Public Class ContextMenuProducerTests

    ' Entries of this test's own under each category key (Mono keeps key names in lower case).
    Const Prefix As String = "h5test "
    Private ReadOnly categories As String() = {"Directory\Background\shell", "Directory\shell", "Drive\shell", "*\shell"}

    Private Shared Function Main() As frm_delete_menu
        ContextMenuProducer.My.MyApplication.CreateWindowsKeys()
        Dim form As frm_delete_menu = ContextMenuProducer.My.MyProject.Forms.frm_delete_menu
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Sub SetEntry(ByVal category As String, ByVal name As String, ByVal caption As String, ByVal command As String)
        Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey(category & "\" & name)
            key.SetValue("", caption)
        End Using
        Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey(category & "\" & name & "\command")
            key.SetValue("", command)
        End Using
    End Sub

    Private Shared Function Command(ByVal category As String, ByVal name As String) As String
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey(category & "\" & name & "\command")
            If key Is Nothing Then Return Nothing
            Return CStr(key.GetValue(""))
        End Using
    End Function

    Private Shared Function Row(ByVal form As frm_delete_menu, ByVal name As String) As ListViewItem
        For Each item As ListViewItem In form.lst_context_menus.Items
            If item.Text = name Then Return item
        Next
        Return Nothing
    End Function

    Private Sub Cleanup()
        For Each category As String In categories
            Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey(category)
                If key IsNot Nothing Then
                    For Each name As String In key.GetSubKeyNames()
                        If name.StartsWith(Prefix) Then Registry.ClassesRoot.DeleteSubKeyTree(category & "\" & name)
                    Next
                End If
            End Using
        Next
        For Each form As Form In New Form() {ContextMenuProducer.My.MyProject.Forms.context_menu_creator, ContextMenuProducer.My.MyProject.Forms.frm_sendto_menu, ContextMenuProducer.My.MyProject.Forms.frm_delete_menu}
            form.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub Lists_each_category_from_toolbar_and_context_menu_and_an_empty_Send_To()
        SetEntry(categories(0), Prefix & "bg", "H5 Background", """explorer.exe"" ""/tmp""")
        SetEntry(categories(1), Prefix & "dir", "H5 Directory", """/usr/bin/env"" ""%1""")
        SetEntry(categories(2), Prefix & "drive", "H5 Drive", """explorer.exe"" ""http://www.example.org""")
        SetEntry(categories(3), Prefix & "file", "H5 File", "/bin/ls -l %1")
        Dim form As frm_delete_menu = Main()
        Try
            ' Load shows Background.
            Assert.Equal("Background", form.txt_filter.Text)
            Dim bg As ListViewItem = Row(form, Prefix & "bg")
            Assert.Equal({"H5 Background", """explorer.exe"" ""/tmp"""}, {bg.SubItems(1).Text, bg.SubItems(2).Text})
            form.ts_dir_filter.PerformClick()
            Assert.Equal("H5 Directory", Row(form, Prefix & "dir").SubItems(1).Text)
            Assert.Null(Row(form, Prefix & "bg"))
            Assert.True(form.bg_menu_dir.Checked)
            Assert.False(form.bg_menu_bg.Checked)
            form.bg_menu_Drive.PerformClick()
            Assert.Equal("Drives", form.txt_filter.Text)
            Assert.True(form.ts_drive_filter.Checked)
            ' A website entry gets the browser's icon, or the common one when no browser is set.
            Assert.Contains(Row(form, Prefix & "drive").ImageKey, {"browser", "err"})
            form.ts_file_filter.PerformClick()
            Dim file As ListViewItem = Row(form, Prefix & "file")
            Assert.Equal({"H5 File", "/bin/ls -l %1"}, {file.SubItems(1).Text, file.SubItems(2).Text})
            ' This machine has no Send To folder: the list is empty, not an exception.
            form.bg_menu_sendto.PerformClick()
            Assert.Equal("Sendto", form.txt_filter.Text)
            Assert.Empty(form.lst_context_menus.Items)
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Delete_asks_then_removes_the_entry_and_reloads_and_Refresh_reloads()
        SetEntry(categories(1), Prefix & "gone", "H5 Gone", """/usr/bin/env""")
        Dim form As frm_delete_menu = Main()
        Try
            form.filter_dir()
            Row(form, Prefix & "gone").Selected = True
            Assert.True(form.ts_delete.Enabled)
            Using d As New Dialogs(DialogResult.No)
                form.ts_delete.PerformClick()
                Assert.Equal({"Are you sure! Do you want to delete this context menu item! " & Prefix & "gone"}, d.Texts)
            End Using
            Assert.NotNull(Command(categories(1), Prefix & "gone"))
            Using d As New Dialogs(DialogResult.Yes)
                form.ts_delete.PerformClick()
            End Using
            Assert.Null(Registry.ClassesRoot.OpenSubKey(categories(1) & "\" & Prefix & "gone"))
            Assert.Null(Row(form, Prefix & "gone"))
            ' Refresh reloads the category shown.
            SetEntry(categories(1), Prefix & "new", "H5 New", """/usr/bin/env""")
            form.ToolStripButton2.PerformClick()
            Assert.NotNull(Row(form, Prefix & "new"))
            Assert.False(form.ts_delete.Enabled)
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Column_click_sorts_each_way_in_turn()
        SetEntry(categories(0), Prefix & "a", "A", "/bin/ls")
        SetEntry(categories(0), Prefix & "b", "B", "/bin/ls")
        Dim form As frm_delete_menu = Main()
        Try
            Dim texts = Function() form.lst_context_menus.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToList()
            Dim click As MethodInfo = GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            click.Invoke(form.lst_context_menus, {New ColumnClickEventArgs(1)})
            Assert.Equal(texts().OrderByDescending(Function(t) t, StringComparer.CurrentCulture), texts())
            click.Invoke(form.lst_context_menus, {New ColumnClickEventArgs(1)})
            Assert.Equal(texts().OrderBy(Function(t) t, StringComparer.CurrentCulture), texts())
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Add_New_Normal_creates_a_program_entry_in_the_chosen_category_and_reenables_the_list()
        Dim form As frm_delete_menu = Main()
        Try
            form.NormalToolStripMenuItem.PerformClick()
            Dim creator As context_menu_creator = ContextMenuProducer.My.MyProject.Forms.context_menu_creator
            Assert.False(form.Enabled)
            Assert.True(creator.Visible)
            Assert.Equal("Background", creator.combo_category.Text)
            creator.combo_category.Text = "Files"
            creator.fav_name.Text = Prefix & "editor"
            creator.fav_file.Text = "/usr/bin/env"
            creator.but_create.PerformClick()
            Application.DoEvents()
            Assert.Equal("""/usr/bin/env"" ""%1""", Command(categories(3), Prefix & "editor"))
            Assert.True(form.Enabled)
            Assert.Equal("Files", form.txt_filter.Text)
            Dim item As ListViewItem = Row(form, Prefix & "editor")
            Assert.Equal({Prefix & "editor", """/usr/bin/env"" ""%1"""}, {item.SubItems(1).Text, item.SubItems(2).Text})
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Creator_writes_folder_and_website_commands_and_refuses_what_is_missing()
        Dim form As frm_delete_menu = Main()
        Try
            form.ToolStripMenuItem1.PerformClick()
            Dim creator As context_menu_creator = ContextMenuProducer.My.MyProject.Forms.context_menu_creator
            Using d As New Dialogs(DialogResult.OK)
                creator.but_create.PerformClick()
                creator.fav_name.Text = Prefix & "site"
                creator.but_create.PerformClick()
                creator.opt_url.Checked = True
                creator.fav_file.Text = "http://www.example.org"
                creator.but_create.PerformClick()
                Assert.Equal({"Please enter the name!", "Please Select File / Folder / URL", "Invalid URL! Enter the valid URL without http://www." & vbCrLf & "Example : mysite.example"}, d.Texts)
            End Using
            Assert.False(creator.fav_browse.Enabled)
            creator.fav_file.Text = "example.org"
            creator.but_create.PerformClick()
            Application.DoEvents()
            Assert.Equal("""explorer.exe"" ""http://www.example.org""", Command(categories(0), Prefix & "site"))
            form.ToolStripMenuItem1.PerformClick()
            creator = ContextMenuProducer.My.MyProject.Forms.context_menu_creator
            creator.combo_category.Text = "Directory"
            creator.fav_name.Text = Prefix & "folder"
            creator.opt_folder.Checked = True
            creator.fav_file.Text = "/tmp"
            creator.but_create.PerformClick()
            Application.DoEvents()
            Assert.Equal("""explorer.exe"" ""/tmp""", Command(categories(1), Prefix & "folder"))
            ' Cancel also gives the list back.
            form.ToolStripMenuItem1.PerformClick()
            Assert.False(form.Enabled)
            ContextMenuProducer.My.MyProject.Forms.context_menu_creator.but_cancel.PerformClick()
            Assert.True(form.Enabled)
        Finally
            Cleanup()
        End Try
    End Sub

    <Fact>
    Public Sub Add_New_Send_to_writes_a_shortcut_to_the_target_and_without_a_Send_To_folder_says_so()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "h5-sendto-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim form As frm_delete_menu = Main()
        Try
            form.ToolStripMenuItem3.PerformClick()
            Dim sendto As frm_sendto_menu = ContextMenuProducer.My.MyProject.Forms.frm_sendto_menu
            Assert.False(form.Enabled)
            sendto.fav_name.Text = "Editor"
            sendto.fav_file.Text = "/usr/bin/env"
            ' This machine's Send To folder is "".
            Using d As New Dialogs(DialogResult.OK)
                sendto.but_create.PerformClick()
                Assert.Equal({"Send To folder not found!"}, d.Texts)
            End Using
            form.send_to_path = folder
            sendto.but_create.PerformClick()
            Application.DoEvents()
            Assert.True(form.Enabled)
            Assert.Equal("Sendto", form.txt_filter.Text)
            Assert.Equal("/usr/bin/env", New WshShortcut(Path.Combine(folder, "Editor.lnk")).TargetPath)
        Finally
            Cleanup()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_asks_for_a_set_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        Dim app As Object = ContextMenuProducer.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form As frm_delete_menu = Main()
        Dim gate As frm_pw = ContextMenuProducer.My.MyProject.Forms.frm_pw
        Dim activate As MethodInfo = GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Null(Registry.GetValue(config, "Islocked", Nothing))
        Try
            activate.Invoke(form, {EventArgs.Empty})
            Assert.True(form.Visible)
            Assert.True(form.ShowInTaskbar)
            Assert.False(gate.Visible)
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h5secret"))
            activate.Invoke(form, {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(gate.Visible)
            Assert.False(form.Visible)
            gate.txt_pw.Text = "h5secret"
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(gate.txt_pw, {New KeyEventArgs(Keys.Enter)})
            Assert.True(form.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                If key IsNot Nothing Then key.DeleteValue("Islocked", False)
            End Using
            gate.Dispose()
            Cleanup()
        End Try
    End Sub

End Class
