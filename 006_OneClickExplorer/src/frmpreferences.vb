Imports Microsoft.Win32
Imports System.IO
Class frmpreferences
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" ( _
             ByVal hwnd As Integer, _
             ByVal lpOperation As String, _
             ByVal lpFile As String, _
             ByVal lpParameters As String, _
             ByVal lpDirectory As String, _
             ByVal nShowCmd As Integer) As Integer

    Private Declare Function GetLinkInfo Lib "sheltarg.dll" Alias "ShellExecuteA" ( _
             ByVal hwnd As Integer, _
             ByVal lpOperation As String, _
             ByVal lpFile As String, _
             ByVal lpParameters As String) As String
    Dim i, j As Integer
    Dim HKLM_run_path As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    Dim HKCU_run_path As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    ''' <summary>
    ''' Registry helper, used for reading, writing and deleting the startup value under the current
    ''' user's Run key.
    ''' </summary>
    Dim operations As New class_lock_hide_disks
    ''' <summary>
    ''' The user's Recent folder; get_recent_files reads only its top level.
    ''' </summary>
    Dim RecentFolderPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Recent)
    ''' <summary>
    ''' Builds a path from the drive root of the system folder: a system folder of
    ''' "C:\Windows\System32" gives "C:\" and then "C:\windows\explorer.exe". The path serves only
    ''' as an ImageList2 key for favourites whose icon could not be taken from their target.
    ''' </summary>
    Dim err_img As String = Mid(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System), 1, 3) & "windows\explorer.exe"
    ''' <summary>
    ''' Used only as the ImageList2 key for URL favourites; the icon stored under it comes from
    ''' defaultbrowser().
    ''' </summary>
    Dim iexplorer_img As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & "\Internet Explorer\iexplore.exe"
    ''' <summary>
    ''' Ticks the startup box when the OneClickExplorer value under HKCU Run reads as non-empty.
    ''' Trim(LCase("")) is just "", and VB string comparison treats Nothing as equal to "", so an
    ''' empty result and a Nothing result both leave the box unticked.
    ''' </summary>
    Sub get_the_startup_value()
        Dim startup_ As String
        startup_ = operations.get_reg_value(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Run", "OneClickExplorer")
        If Not startup_ = Trim(LCase("")) Then
            chk_startup.Checked = True
        Else
            chk_startup.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Called after every add or delete and on every panel switch, so ListView1 always mirrors the
    ''' files in ocefiles. The Add panel returns to file mode with all fields cleared.
    ''' </summary>
    Sub refresh_form()
        get_explorer_itms()
        opt_fav_file.Checked = True
        fav_name.Text = ""
        fav_file.Text = ""
        fav_folder.Text = ""
        fav_url.Text = ""
        fav_name.Focus()
    End Sub
    ''' <summary>
    ''' On dispose, returns control to the main form and has it reload favourites, as the Back
    ''' buttons do.
    ''' </summary>
    Private Sub frmpreferences_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        frm_new_oce.Show()
        frm_new_oce.Enabled = True
        Me.Hide()
        frm_new_oce.load_favs()
    End Sub
    ''' <summary>
    ''' e.Cancel is not set, so the close goes ahead. The main form is refreshed through
    ''' refresh_contents here rather than load_favs.
    ''' </summary>
    Private Sub frmpreferences_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frm_new_oce.Show()
        frm_new_oce.Enabled = True
        frm_new_oce.refresh_contents()
        Me.Hide()
    End Sub
    Private Sub frmpreferences_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list, settings, new and recent panels are all placed at 187,67. Only the panel
        ' marked Visible shows, and a fuchsia link marks the active one.
        all_group.Left = 187
        all_group.Top = 67
        grp_settings.Left = 187
        grp_settings.Top = 67
        fav_name.Focus()
        fav_file.Enabled = True
        fav_file_browse.Enabled = True
        fav_folder.Enabled = False
        fav_folder_browse.Enabled = False
        fav_url.Enabled = False
        lblinfo.Enabled = False
        lbl_view.ForeColor = Color.Fuchsia
        lbl_link_recent.ForeColor = Color.Black
        grp_recent.Visible = False
        ' ocefiles lives in the program folder, whatever the current directory is (a browse
        ' dialog or a start from the Run key changes it).
        My.Computer.FileSystem.CreateDirectory((My.Application.Info.DirectoryPath & "\ocefiles"))
        ' Must follow the CreateDirectory call, because GetFiles in get_explorer_itms throws when
        ' ocefiles is missing. CreateDirectory leaves an existing folder as it is.
        refresh_form()
        get_the_startup_value()
    End Sub
    ''' <summary>
    ''' Each of the four panel links shows its own group at 187,67, hides the other three, colours
    ''' its own label fuchsia and the rest black, and then reloads through refresh_form.
    ''' </summary>
    Private Sub lbl_view_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_view.Click
        refresh_form()
        all_group.Left = 187
        all_group.Top = 67
        all_group.Visible = True
        all_new.Visible = False
        grp_settings.Visible = False
        lbl_view.ForeColor = Color.Fuchsia
        lbl_new.ForeColor = Color.Black
        lbl_link_settings.ForeColor = Color.Black
        lbl_link_recent.ForeColor = Color.Black
        grp_recent.Visible = False
    End Sub
    Private Sub lbl_new_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_new.Click
        all_new.Left = 187
        all_new.Top = 67
        all_new.Visible = True
        all_group.Visible = False
        grp_settings.Visible = False
        lbl_link_recent.ForeColor = Color.Black
        grp_recent.Visible = False
        lbl_new.ForeColor = Color.Fuchsia
        lbl_view.ForeColor = Color.Black
        lbl_link_settings.ForeColor = Color.Black
        fav_name.Focus()
        refresh_form()
    End Sub
    ''' <summary>
    ''' Each option handler enables only the text box and browse button for its kind of target.
    ''' lblinfo is enabled only for URLs.
    ''' </summary>
    Private Sub opt_fav_file_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt_fav_file.CheckedChanged
        fav_file.Enabled = True
        fav_file_browse.Enabled = True
        fav_folder.Enabled = False
        fav_folder_browse.Enabled = False
        fav_url.Enabled = False
        lblinfo.Enabled = False
    End Sub
    Private Sub opt_folder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt_folder.CheckedChanged
        fav_file.Enabled = False
        fav_file_browse.Enabled = False
        fav_folder.Enabled = True
        fav_folder_browse.Enabled = True
        fav_url.Enabled = False
        lblinfo.Enabled = False
    End Sub
    Private Sub opt_url_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt_url.CheckedChanged
        fav_file.Enabled = False
        fav_file_browse.Enabled = False
        fav_folder.Enabled = False
        fav_folder_browse.Enabled = False
        fav_url.Enabled = True
        lblinfo.Enabled = True
    End Sub
    Private Sub fav_file_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fav_file_browse.Click
        ' The path is copied only when the dialog returns OK, so Cancel keeps the earlier text.
        If open_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fav_file.Text = open_file.FileName
        End If
    End Sub
    Private Sub fav_folder_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fav_folder_browse.Click
        ' SelectedPath is copied whatever the dialog result, so Cancel writes back the dialog's
        ' last selection, which is empty the first time.
        folder_browse.ShowDialog()
        fav_folder.Text = folder_browse.SelectedPath
    End Sub
    Private Sub lbl_view_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl_view.MouseMove
        lbl_view.Font = New Font(lbl_view.Font, FontStyle.Underline)
    End Sub
    Private Sub lbl_new_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl_new.MouseMove
        lbl_new.Font = New Font(lbl_new.Font, FontStyle.Underline)
    End Sub
    ''' <summary>
    ''' Moving over the form background removes the underline that the MouseMove handlers put on the
    ''' four link labels.
    ''' </summary>
    Private Sub frmpreferences_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        lbl_view.Font = New Font(lbl_view.Font, FontStyle.Regular)
        lbl_new.Font = New Font(lbl_new.Font, FontStyle.Regular)
        lbl_link_settings.Font = New Font(lbl_link_settings.Font, FontStyle.Regular)
        lbl_link_recent.Font = New Font(lbl_link_recent.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Validates the Add panel in order, and the first failing check shows a message and stops.
    ''' Only if every check passes does opt_add write the file.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Trim(LCase(fav_name.Text)) = Trim(LCase("")) Then
            MsgBox("Please enter the name!", MsgBoxStyle.Information)
            fav_name.Focus()
            Exit Sub
        End If
        ' VB's And binds tighter than Or, so this fires when all three boxes are blank, or when
        ' all three options are checked at once.
        If Trim(LCase(fav_file.Text)) = Trim(LCase("")) And Trim(LCase(fav_folder.Text)) = Trim(LCase("")) And Trim(LCase(fav_url.Text)) = Trim(LCase("")) Or opt_fav_file.Checked = True And opt_folder.Checked = True And opt_url.Checked = True Then
            MsgBox("Please Select File / Folder / URL", MsgBoxStyle.Information)
            Exit Sub
        End If
        If opt_fav_file.Checked = True And Trim(fav_file.Text) = Trim("") Then
            MsgBox("Please select the file", MsgBoxStyle.Information)
            Exit Sub
        End If
        If opt_folder.Checked = True And Trim(fav_folder.Text) = Trim("") Then
            MsgBox("Please select folder", MsgBoxStyle.Information)
            Exit Sub
        End If
        If opt_url.Checked = True And Trim(fav_url.Text) = Trim("") Then
            MsgBox("Please enter the URL", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Trim(LCase(fav_url.Text)).StartsWith("http://") Or Trim(LCase(fav_url.Text)).StartsWith("https://") Or Trim(LCase(fav_url.Text)).StartsWith("www.") Then
            MsgBox("Invalid URL! Enter the valid URL without http://www." & vbCrLf & "Example : mysite.example", MsgBoxStyle.Information)
            Exit Sub
        End If
        opt_add()
    End Sub
    ''' <summary>
    ''' The trimmed name becomes the file name directly, and WriteAllText with append False
    ''' overwrites any favourite of the same name. The checked option decides which box's text is
    ''' stored.
    ''' </summary>
    Sub opt_add()
        Dim s = My.Application.Info.DirectoryPath & "\ocefiles\" & Trim(fav_name.Text)
        If opt_fav_file.Checked = True Then
            My.Computer.FileSystem.WriteAllText(s, Trim(fav_file.Text), False)
            refresh_form()
        ElseIf opt_folder.Checked = True Then
            My.Computer.FileSystem.WriteAllText(s, Trim(fav_folder.Text), False)
            refresh_form()
        ElseIf opt_url.Checked = True Then
            My.Computer.FileSystem.WriteAllText(s, Trim("http://www.") & Trim(fav_url.Text), False)
            refresh_form()
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        For Each lst As ListViewItem In ListView1.SelectedItems
            If lst.Text = "" Then
                MsgBox("Please select any one!", MsgBoxStyle.Information)
            Else
                ' Asks once per selected row, and only a Yes answer deletes that file.
                Dim msgconfirm As Object = MsgBox("Are you sure you want to delete this shortcut! : " & lst.Text, vbInformation + vbYesNo, "Confirm")
                If msgconfirm = vbYes Then
                    ' The file is the one get_explorer_itms listed, kept in the row's Tag, also
                    ' where it lies in a subfolder of ocefiles.
                    My.Computer.FileSystem.DeleteFile(lst.Tag)
                    refresh_form()
                End If

            End If

        Next
        ' Reloads the list even when nothing was selected or every prompt was declined.
        refresh_form()
    End Sub
    ''' <summary>
    ''' Button2, Button6, but_cancel and Button_recent_done all return the same way. The main form
    ''' is shown, re-enabled and reloaded, and this form is hidden rather than closed, so its
    ''' controls keep their state.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frm_new_oce.Show()
        frm_new_oce.Enabled = True
        frm_new_oce.load_favs()
        Me.Hide()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        frm_new_oce.Show()
        frm_new_oce.Enabled = True
        frm_new_oce.load_favs()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' When ticked, writes the path of OneClickExplorer.exe in the program folder as a string value
    ''' under HKCU Run, which Windows starts at logon. When unticked, deletes that value. Either
    ''' way, it then returns to the main form.
    ''' </summary>
    Sub save_startup()
        Dim pth As String = My.Application.Info.DirectoryPath & "\OneClickExplorer.exe"
        If chk_startup.Checked = True Then
            operations.set_regvalue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Run", "OneClickExplorer", pth, RegistryValueKind.String)
        ElseIf chk_startup.Checked = False Then
            operations.delete_values_current_user("Software\Microsoft\Windows\CurrentVersion\Run", "OneClickExplorer")
        End If
        MsgBox("Setings saved!", MsgBoxStyle.Information, "Information")
        frm_new_oce.Show()
        frm_new_oce.Enabled = True
        frm_new_oce.load_favs()
        Me.Hide()
    End Sub
    Private Sub but_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_save.Click
        save_startup()
    End Sub
    ''' <summary>
    ''' Settings panel switcher, following the same pattern as lbl_view_Click.
    ''' </summary>
    Private Sub lbl_link_settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_settings.Click
        grp_settings.Left = 187
        grp_settings.Top = 67
        grp_settings.Visible = True
        all_new.Visible = False
        all_group.Visible = False
        lbl_link_recent.ForeColor = Color.Black
        grp_recent.Visible = False
        lbl_new.ForeColor = Color.Black
        lbl_view.ForeColor = Color.Black
        lbl_link_settings.ForeColor = Color.Fuchsia
        refresh_form()
    End Sub
    Private Sub lbl_link_settings_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl_link_settings.MouseMove
        lbl_link_settings.Font = New Font(lbl_link_settings.Font, FontStyle.Underline)
    End Sub
    Private Sub but_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_cancel.Click
        frm_new_oce.Show()
        frm_new_oce.Enabled = True
        frm_new_oce.load_favs()
        Me.Hide()
    End Sub
    Sub get_explorer_itms()
        Dim list As System.Windows.Forms.ListViewItem
        Dim FilePath As String
        ListView1.Items.Clear()
        Dim DirectoryPath As String = My.Application.Info.DirectoryPath & "\ocefiles"
        For Each listitm As String In My.Computer.FileSystem.GetFiles(DirectoryPath, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            list = New System.Windows.Forms.ListViewItem
            list.Text = My.Computer.FileSystem.GetFileInfo(listitm).Name
            list.Tag = listitm
            FilePath = listitm
            Dim read = My.Computer.FileSystem.ReadAllText(FilePath)
            list.SubItems.Add(read.ToString)
            Try
                If Not read.StartsWith(Microsoft.VisualBasic.Trim(LCase("http://www."))) Then
                    ImageList2.Images.Add(read, Drawing.Icon.ExtractAssociatedIcon(read))
                    list.ImageKey = read
                Else
                    ' A failure in defaultbrowser also lands in the Catch below, so the row falls
                    ' back to the favourite file's own icon.
                    ImageList2.Images.Add(iexplorer_img, Drawing.Icon.ExtractAssociatedIcon(defaultbrowser()))
                    list.ImageKey = iexplorer_img
                End If

            Catch ex As Exception
                ' ExtractAssociatedIcon throws for a target that no longer exists, so stale
                ' shortcuts show the icon of the favourite's own file.
                ImageList2.Images.Add(err_img, Drawing.Icon.ExtractAssociatedIcon(listitm))
                list.ImageKey = err_img
            End Try
            ListView1.Items.Add(list)
        Next

    End Sub
    ''' <summary>
    ''' Reads the default value of HKCR\HTTP\shell\open\command, splits it on double quotes and
    ''' returns the second piece, which is the first quoted part. For example,
    ''' "\"C:\Prog\browser.exe\" \"%1\"" splits into "", "C:\Prog\browser.exe", " ", "%1" and "",
    ''' giving C:\Prog\browser.exe. A value with no quoted path, or the "Not Found" default, splits
    ''' into one piece, and splitstr(1) then throws.
    ''' </summary>
    Function defaultbrowser() As String
        Dim retKey As String = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\HTTP\shell\open\command", "", "Not Found")
        Dim splitstr() As String = Split(retKey, """", -1, CompareMethod.Binary)
        retKey = splitstr(1)
        Return retKey
    End Function
    ''' <summary>
    ''' Rebuilds the recent-files list. The list is hidden and the loading panel shown, and then
    ''' each top-level file in Recent is opened as a shortcut through WScript.Shell. A row gets the
    ''' name without extension, the shortcut's target, and "Yes" or "No" for whether that target
    ''' exists. Rows with a missing target are shown in red.
    ''' </summary>
    Sub get_recent_files()
        listViewrecentfiles.Visible = False
        Panel_load.Visible = True
        Panel_recent_name.Visible = False
        Button_recent_add.Visible = False
        fav_recent_name.Text = ""
        fav_recent_name.Visible = False
        Button_recent_done.Visible = False
        listViewrecentfiles.Items.Clear()
        imageList1.Images.Clear()

        Dim itm As ListViewItem
        For Each strFile In My.Computer.FileSystem.GetFiles(RecentFolderPath, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            itm = New ListViewItem

            Try
                Dim sh = CreateObject("WScript.Shell")
                Dim lnk = sh.CreateShortcut(strFile)
                ' A file with an empty name or an empty target is still added below, but without a
                ' target subitem. listViewrecentfiles_SelectedIndexChanged relies on its Catch to
                ' disable adding for such rows.
                If Not Trim(LCase(Path.GetFileNameWithoutExtension(strFile))) = "" Then
                    itm.Text = Path.GetFileNameWithoutExtension(strFile)
                    If Not Trim(LCase(lnk.targetpath)) = "" Then
                        itm.SubItems.Add(lnk.targetpath)
                        Try
                            imageList1.Images.Add(itm.SubItems.Item(1).Text, Drawing.Icon.ExtractAssociatedIcon(itm.SubItems.Item(1).Text))
                            itm.ImageKey = itm.SubItems.Item(1).Text
                        Catch ex As Exception
                            imageList1.Images.Add("err_img", Drawing.Icon.ExtractAssociatedIcon(strFile))
                            itm.ImageKey = "err_img"
                        End Try
                        ' The target is lower-cased before the existence check, which matches the
                        ' case-insensitive way Windows looks up file names.
                        If My.Computer.FileSystem.FileExists(Trim(LCase(lnk.targetpath))) Or My.Computer.FileSystem.DirectoryExists(Trim(LCase(lnk.targetpath))) Then
                            itm.SubItems.Add("Yes")
                            itm.ForeColor = Color.Black
                        Else
                            itm.SubItems.Add("No")
                            itm.ForeColor = Color.Red
                        End If

                    End If

                End If
            Catch ex As Exception
                itm.Text = Path.GetFileNameWithoutExtension(strFile)
                itm.SubItems.Add("Unknown")
                imageList1.Images.Add(My.Computer.FileSystem.GetFileInfo(strFile).FullName, Drawing.Icon.ExtractAssociatedIcon(My.Computer.FileSystem.GetFileInfo(strFile).FullName))
                itm.ImageKey = My.Computer.FileSystem.GetFileInfo(strFile).FullName
            End Try
            Try
                listViewrecentfiles.Items.Add(itm)
            Catch ex As Exception

            End Try

        Next
        ' These are disabled until a row is selected. RunWorkerCompleted runs after this method
        ' and enables them again.
        Panel_recent_name.Enabled = False
        Button_recent_add.Enabled = False
        fav_recent_name.Text = ""
    End Sub

    Private Function GetLinkTarget(ByVal filename As String) As String
        Dim path As String
        Dim args As String
        path = Space(256)
        args = Space(256)
        Dim ret As Integer = GetLinkInfo(Me.Handle, filename, path, args)
        Return path
    End Function

    ''' <summary>
    ''' RunWorkerAsync throws while the worker is still busy, so a click during a load is swallowed
    ''' and does not start a second scan.
    ''' </summary>
    Private Sub lbl_link_recent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_recent.Click
        grp_recent.Left = 187
        grp_recent.Top = 67
        grp_recent.Visible = True
        all_group.Visible = False
        grp_settings.Visible = False
        all_new.Visible = False
        lbl_new.ForeColor = Color.Black
        lbl_view.ForeColor = Color.Black
        lbl_link_settings.ForeColor = Color.Black
        lbl_link_recent.ForeColor = Color.Fuchsia
        fav_name.Focus()
        refresh_form()
        Try
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lbl_link_recent_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl_link_recent.MouseMove
        lbl_link_recent.Font = New Font(lbl_link_recent.Font, FontStyle.Underline)
    End Sub

    ''' <summary>
    ''' Performs exactly the same steps as lbl_link_recent_Click.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        grp_recent.Left = 187
        grp_recent.Top = 67
        grp_recent.Visible = True
        all_group.Visible = False
        grp_settings.Visible = False
        all_new.Visible = False
        lbl_new.ForeColor = Color.Black
        lbl_view.ForeColor = Color.Black
        lbl_link_settings.ForeColor = Color.Black
        lbl_link_recent.ForeColor = Color.Fuchsia
        fav_name.Focus()
        refresh_form()
        Try
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enables adding only for a selected row whose target is non-empty and exists (not red), and
    ''' pre-fills the name with the shortcut's name. With several rows selected, the last one
    ''' decides. With none selected, the loop does not run and the controls keep their previous
    ''' state.
    ''' </summary>
    Private Sub listViewrecentfiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listViewrecentfiles.SelectedIndexChanged
        For Each lst As ListViewItem In listViewrecentfiles.SelectedItems

            Try
                If lst.ForeColor = Color.Red Or Trim(LCase(lst.SubItems.Item(1).Text)) = "" Then
                    Button_recent_add.Enabled = False
                    Panel_recent_name.Enabled = False
                    fav_recent_name.Text = ""
                Else
                    Button_recent_add.Enabled = True
                    Panel_recent_name.Enabled = True
                    fav_recent_name.Text = lst.Text
                End If
            Catch ex As Exception
                ' Reached when the row has no target subitem, so Item(1) throws.
                Button_recent_add.Enabled = False
                Panel_recent_name.Enabled = False
                fav_recent_name.Text = ""
            End Try

        Next

    End Sub

    ''' <summary>
    ''' The name is required, and the file is built from it just as opt_add does, overwriting any
    ''' favourite of the same name. Each selected row's target is written to that same file, so with
    ''' several rows selected the last one remains. Disabling the button stops the same save from
    ''' repeating until a new selection.
    ''' </summary>
    Private Sub Button_recent_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_recent_add.Click
        Dim FilePath = My.Application.Info.DirectoryPath & "\ocefiles\" & Trim(fav_recent_name.Text)
        If Trim(fav_recent_name.Text) = "" Then
            MsgBox("Please enter the name!", MsgBoxStyle.Information)
            Exit Sub
        End If
        For Each lst As ListViewItem In listViewrecentfiles.SelectedItems
            My.Computer.FileSystem.WriteAllText(FilePath, Trim(lst.SubItems.Item(1).Text), False)
        Next
        Button_recent_add.Enabled = False
    End Sub

    Private Sub Button_recent_done_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_recent_done.Click
        frm_new_oce.Show()
        frm_new_oce.Enabled = True
        frm_new_oce.load_favs()
        Me.Hide()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' get_recent_files reads and changes this form's controls directly, so it is run on the
        ' form's own thread.
        Control.CheckForIllegalCrossThreadCalls = False
        ' Invoke blocks the worker until get_recent_files has finished, so the worker completes
        ' only after the whole scan. That ordering lets RunWorkerCompleted swap the loading panel
        ' for the filled list.
        Me.Invoke(New MethodInvoker(AddressOf get_recent_files))
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it, here the form's thread. It hides
    ''' the loading panel and shows the list, name field and buttons, re-enabling the add controls.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Panel_load.Visible = False
        listViewrecentfiles.Visible = True
        Panel_recent_name.Enabled = True
        Button_recent_add.Enabled = True
        fav_recent_name.Text = ""
        fav_recent_name.Visible = True
        Button_recent_done.Visible = True
        Panel_recent_name.Visible = True
        Button_recent_add.Visible = True
        Button_recent_done.Visible = True
    End Sub
End Class
