' Lists Windows startup entries from the Run and RunOnce registry keys of HKLM and HKCU in one
' ListView, along with the same keys with a trailing dash, whose rows are labelled Disabled. From
' that list the user can delete, enable, disable, edit or add entries. Eight loader methods each
' append rows with the same five columns, and every later action chooses a class_registry_paths
' method by the location label in the third column. refresh_form clears and reloads the whole
' list, which is why delete, enable and disable all end with it. A row's Checked flag marks it as
' enabled and drives both the toolbar toggle and count_programs, while Load checks the OS first
' and each activation can hand control to the password form.
Imports System
Imports System.IO
Imports Microsoft.Win32
Public Class Form1
    ''' <summary>
    ''' Single helper shared by delete_startup_values, enable_contents and disable_contents. Every
    ''' registry removal or write goes through it, keyed by the row's value name and, for writes,
    ''' the raw command text.
    ''' </summary>
    Private configure_startups As New class_registry_paths
'Read the Registry HKLM for (all users) Startups.
    Public Sub startups_hklm()
        Dim result As String = Nothing
        Dim subKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        Using rkey As RegistryKey = Registry.LocalMachine.OpenSubKey(subKey)
            Try
                ' This is a second handle on the same key. When the key is absent, OpenSubKey
                ' gives Nothing and GetValueNames throws, and the Catch below absorbs that so the
                ' other loaders in refresh_form still run.
                Dim key As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(subKey)
                For Each keyname As String In key.GetValueNames()
                    ' Each row gets five columns in a fixed order: the value name as Text,
                    ' SubItems(1) the raw command, SubItems(2) a location label, SubItems(3) Yes
                    ' or No for file existence, and SubItems(4) the resolved executable path.
                    ' ts_edit, delete, enable, disable and get_details read these by index, so the
                    ' order must not change.
                    Dim lvItem As New ListViewItem()
                    ' Skips value names that are empty or only spaces, such as the unnamed default
                    ' value, which GetValueNames lists as an empty string when it holds data.
                    If LCase(Trim(keyname)) <> "" Then
                        lvItem.Text = keyname.ToString
                        lvItem.SubItems.Add(key.GetValue(keyname).ToString)
                        ' This exact label is matched character for character by the Select Case
                        ' blocks in ts_edit_Click_1, delete_startup_values, enable_contents and
                        ' disable_contents. Changing it here without changing them leaves the row
                        ' unhandled by every action.
                        lvItem.SubItems.Add("All Users\Run")
                        Try
                            ' The icon is stored under the resolved path as its image key, and the
                            ' row points at it by that key. ExtractAssociatedIcon throws when the
                            ' file cannot be found or the path is empty, which falls through to
                            ' the shared placeholder image.
                            StartupImageList.Images.Add(ReturnFilePath(key.GetValue(keyname)), System.Drawing.Icon.ExtractAssociatedIcon(ReturnFilePath(key.GetValue(keyname))))
                            lvItem.ImageKey = ReturnFilePath(key.GetValue(keyname))
                        Catch ex As Exception
                            StartupImageList.Images.Add("err_image", My.Resources.ico_common)
                            lvItem.ImageKey = "err_image"
                        End Try
                        ' Rows whose resolved path has no file behind it are marked No and drawn
                        ' red. The check uses the path after ReturnFilePath has stripped quotes
                        ' and arguments, so arguments alone do not produce a No.
                        If My.Computer.FileSystem.FileExists(ReturnFilePath(key.GetValue(keyname))) Then
                            lvItem.SubItems.Add("Yes")
                            lvItem.ForeColor = Color.Black
                        Else
                            lvItem.SubItems.Add("No")
                            lvItem.ForeColor = Color.Red
                        End If
                        lvItem.SubItems.Add(ReturnFilePath(key.GetValue(keyname)))
                        ' Rows from an enabled key start checked. The Checked flag is what
                        ' lst_programs_SelectedIndexChanged and count_programs read as the enabled
                        ' state.
                        lvItem.Checked = True
                        Me.lst_programs.Items.Add(lvItem)
                    End If
                Next
            Catch ex As Exception
                txterr.Text = "fd"
            End Try
        End Using
    End Sub
'Read Registry HKLM for (all user) Startup Items that will once at boot then be deleted.
    Public Sub startups_hklm_runonce()
        Try
            Dim result As String = Nothing
            Dim subKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"
            Using rkey As RegistryKey = Registry.LocalMachine.OpenSubKey(subKey)
                ' Same row building as startups_hklm, but here the Try encloses the Using as well.
                ' Any exception from opening or reading RunOnce therefore lands in the same Catch.
                Dim key As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(subKey)
                For Each keyname As String In key.GetValueNames()
                    Dim lvItem As New ListViewItem()
                    If LCase(Trim(keyname)) <> "" Then
                        lvItem.Text = keyname.ToString
                        lvItem.SubItems.Add(key.GetValue(keyname).ToString)
                        lvItem.SubItems.Add("All Users\RunOnce")
                        Try
                            StartupImageList.Images.Add(ReturnFilePath(key.GetValue(keyname)), System.Drawing.Icon.ExtractAssociatedIcon(ReturnFilePath(key.GetValue(keyname))))
                            lvItem.ImageKey = ReturnFilePath(key.GetValue(keyname))
                        Catch ex As Exception
                            StartupImageList.Images.Add("err_image", My.Resources.ico_common)
                            lvItem.ImageKey = "err_image"
                        End Try
                        If My.Computer.FileSystem.FileExists(ReturnFilePath(key.GetValue(keyname))) Then
                            lvItem.SubItems.Add("Yes")
                            lvItem.ForeColor = Color.Black
                        Else
                            lvItem.SubItems.Add("No")
                            lvItem.ForeColor = Color.Red
                        End If
                        lvItem.SubItems.Add(ReturnFilePath(key.GetValue(keyname)))
                        ' RunOnce rows count as enabled, so they also start checked.
                        lvItem.Checked = True
                        Me.lst_programs.Items.Add(lvItem)
                    End If
                Next
            End Using
        Catch ex As Exception
            txterr.Text = "fd"
        End Try

    End Sub
'Read HKLM Disabled Startups Items.
    Public Sub startups_hklm_notrun()
        Try
            Dim result As String = Nothing
            ' The key name is Run with a trailing dash. Rows read from it carry the Run Disabled
            ' label and start unchecked.
            Dim subKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-"
            Using rkey As RegistryKey = Registry.LocalMachine.OpenSubKey(subKey)
                Dim key As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(subKey)
                For Each keyname As String In key.GetValueNames()
                    Dim lvItem As New ListViewItem()
                    If LCase(Trim(keyname)) <> "" Then
                        lvItem.Text = keyname.ToString
                        lvItem.SubItems.Add(key.GetValue(keyname).ToString)
                        lvItem.SubItems.Add("All Users\Run Disabled")
                        Try
                            StartupImageList.Images.Add(ReturnFilePath(key.GetValue(keyname)), System.Drawing.Icon.ExtractAssociatedIcon(ReturnFilePath(key.GetValue(keyname))))
                            lvItem.ImageKey = ReturnFilePath(key.GetValue(keyname))
                        Catch ex As Exception
                            StartupImageList.Images.Add("err_image", My.Resources.ico_common)
                            lvItem.ImageKey = "err_image"
                        End Try
                        If My.Computer.FileSystem.FileExists(ReturnFilePath(key.GetValue(keyname))) Then
                            lvItem.SubItems.Add("Yes")
                            lvItem.ForeColor = Color.Black
                        Else
                            lvItem.SubItems.Add("No")
                            lvItem.ForeColor = Color.Red
                        End If
                        lvItem.SubItems.Add(ReturnFilePath(key.GetValue(keyname)))
                        ' Unchecked marks this row as disabled, which makes the toolbar toggle
                        ' offer Enable when it is selected.
                        lvItem.Checked = False
                        Me.lst_programs.Items.Add(lvItem)
                    End If
                Next
            End Using
        Catch ex As Exception
            txterr.Text = "fd"
        End Try

    End Sub
'Display Disabled RunOnce Values.
    Public Sub startups_hklm_notrunonce()
        Try
            Dim result As String = Nothing
            ' RunOnce with a trailing dash; its rows are labelled RunOnce Disabled and start
            ' unchecked, like those of the Run- key.
            Dim subKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-"
            Using rkey As RegistryKey = Registry.LocalMachine.OpenSubKey(subKey)
                Dim key As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(subKey)
                For Each keyname As String In key.GetValueNames()
                    Dim lvItem As New ListViewItem()
                    If LCase(Trim(keyname)) <> "" Then
                        lvItem.Text = keyname.ToString
                        lvItem.SubItems.Add(key.GetValue(keyname).ToString)
                        lvItem.SubItems.Add("All Users\RunOnce Disabled")
                        Try
                            StartupImageList.Images.Add(ReturnFilePath(key.GetValue(keyname)), System.Drawing.Icon.ExtractAssociatedIcon(ReturnFilePath(key.GetValue(keyname))))
                            lvItem.ImageKey = ReturnFilePath(key.GetValue(keyname))
                        Catch ex As Exception
                            StartupImageList.Images.Add("err_image", My.Resources.ico_common)
                            lvItem.ImageKey = "err_image"
                        End Try
                        If My.Computer.FileSystem.FileExists(ReturnFilePath(key.GetValue(keyname))) Then
                            lvItem.SubItems.Add("Yes")
                            lvItem.ForeColor = Color.Black
                        Else
                            lvItem.SubItems.Add("No")
                            lvItem.ForeColor = Color.Red
                        End If
                        lvItem.SubItems.Add(ReturnFilePath(key.GetValue(keyname)))
                        lvItem.Checked = False
                        Me.lst_programs.Items.Add(lvItem)
                    End If
                Next
            End Using
        Catch ex As Exception
            txterr.Text = "fd"
        End Try
    End Sub
'Read the Registry HKCU for current user Start Up values.
    Public Sub startups_users()
        ' Reads the HKCU Run key with the same row layout. Unlike the other loaders this one has
        ' no Try, so a missing key or any other exception escapes to refresh_form and the loaders
        ' after it do not run.
        Dim result As String = Nothing
        Dim subKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        Using rkey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
            Dim key As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKey)
            For Each keyname As String In key.GetValueNames()
                Dim lvItem As New ListViewItem()
                If LCase(Trim(keyname)) <> "" Then
                    lvItem.Text = keyname.ToString
                    lvItem.SubItems.Add(key.GetValue(keyname).ToString)
                    lvItem.SubItems.Add("Current User\Run")
                    Try
                        StartupImageList.Images.Add(ReturnFilePath(key.GetValue(keyname)), System.Drawing.Icon.ExtractAssociatedIcon(ReturnFilePath(key.GetValue(keyname))))
                        lvItem.ImageKey = ReturnFilePath(key.GetValue(keyname))
                    Catch ex As Exception
                        StartupImageList.Images.Add("err_image", My.Resources.ico_common)
                        lvItem.ImageKey = "err_image"
                    End Try
                    If My.Computer.FileSystem.FileExists(ReturnFilePath(key.GetValue(keyname))) Then
                        lvItem.SubItems.Add("Yes")
                        lvItem.ForeColor = Color.Black
                    Else
                        lvItem.SubItems.Add("No")
                        lvItem.ForeColor = Color.Red
                    End If
                    lvItem.SubItems.Add(ReturnFilePath(key.GetValue(keyname)))
                    lvItem.Checked = True
                    Me.lst_programs.Items.Add(lvItem)
                End If
            Next
        End Using
    End Sub
'Display Current User RunOnce Items
    Public Sub startups_users_runonce()
        Try
            Dim result As String = Nothing
            ' Current-user counterpart of startups_hklm_runonce; only the hive and the label
            ' differ.
            Dim subKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"
            Using rkey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
                Dim key As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKey)
                For Each keyname As String In key.GetValueNames()
                    Dim lvItem As New ListViewItem()
                    If LCase(Trim(keyname)) <> "" Then
                        lvItem.Text = keyname.ToString
                        lvItem.SubItems.Add(key.GetValue(keyname).ToString)
                        lvItem.SubItems.Add("Current User\RunOnce")
                        Try
                            StartupImageList.Images.Add(ReturnFilePath(key.GetValue(keyname)), System.Drawing.Icon.ExtractAssociatedIcon(ReturnFilePath(key.GetValue(keyname))))
                            lvItem.ImageKey = ReturnFilePath(key.GetValue(keyname))
                        Catch ex As Exception
                            StartupImageList.Images.Add("err_image", My.Resources.ico_common)
                            lvItem.ImageKey = "err_image"
                        End Try
                        If My.Computer.FileSystem.FileExists(ReturnFilePath(key.GetValue(keyname))) Then
                            lvItem.SubItems.Add("Yes")
                            lvItem.ForeColor = Color.Black
                        Else
                            lvItem.SubItems.Add("No")
                            lvItem.ForeColor = Color.Red
                        End If
                        lvItem.SubItems.Add(ReturnFilePath(key.GetValue(keyname)))
                        lvItem.Checked = True
                        Me.lst_programs.Items.Add(lvItem)
                    End If
                Next
            End Using
        Catch ex As Exception
            txterr.Text = "fd"
        End Try
    End Sub
'Display current user Disabled Run Values
    Public Sub startups_users_notrun()
        Try
            Dim result As String = Nothing
            ' Current-user Run- key; its rows start unchecked like the All Users disabled rows.
            Dim subKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-"
            Using rkey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
                Dim key As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKey)
                For Each keyname As String In key.GetValueNames()
                    Dim lvItem As New ListViewItem()
                    If LCase(Trim(keyname)) <> "" Then
                        lvItem.Text = keyname.ToString
                        lvItem.SubItems.Add(key.GetValue(keyname).ToString)
                        lvItem.SubItems.Add("Current User\Run Disabled")
                        Try
                            StartupImageList.Images.Add(ReturnFilePath(key.GetValue(keyname)), System.Drawing.Icon.ExtractAssociatedIcon(ReturnFilePath(key.GetValue(keyname))))
                            lvItem.ImageKey = ReturnFilePath(key.GetValue(keyname))
                        Catch ex As Exception
                            StartupImageList.Images.Add("err_image", My.Resources.ico_common)
                            lvItem.ImageKey = "err_image"
                        End Try
                        If My.Computer.FileSystem.FileExists(ReturnFilePath(key.GetValue(keyname))) Then
                            lvItem.SubItems.Add("Yes")
                            lvItem.ForeColor = Color.Black
                        Else
                            lvItem.SubItems.Add("No")
                            lvItem.ForeColor = Color.Red
                        End If
                        lvItem.SubItems.Add(ReturnFilePath(key.GetValue(keyname)))
                        lvItem.Checked = False
                        Me.lst_programs.Items.Add(lvItem)
                    End If
                Next
            End Using
        Catch ex As Exception
            txterr.Text = "fd"
        End Try
    End Sub
'Display Current User Disabled Runonce Values.
    Public Sub startups_users_notrunonce()
        Try
            Dim result As String = Nothing
            ' Current-user RunOnce- key, the last of the eight sources loaded by refresh_form.
            Dim subKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-"
            Using rkey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
                Dim key As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKey)
                For Each keyname As String In key.GetValueNames()
                    Dim lvItem As New ListViewItem()
                    If LCase(Trim(keyname)) <> "" Then
                        lvItem.Text = keyname.ToString
                        lvItem.SubItems.Add(key.GetValue(keyname).ToString)
                        lvItem.SubItems.Add("Current User\RunOnce Disabled")
                        Try
                            StartupImageList.Images.Add(ReturnFilePath(key.GetValue(keyname)), System.Drawing.Icon.ExtractAssociatedIcon(ReturnFilePath(key.GetValue(keyname))))
                            lvItem.ImageKey = ReturnFilePath(key.GetValue(keyname))
                        Catch ex As Exception
                            StartupImageList.Images.Add("err_image", My.Resources.ico_common)
                            lvItem.ImageKey = "err_image"
                        End Try
                        If My.Computer.FileSystem.FileExists(ReturnFilePath(key.GetValue(keyname))) Then
                            lvItem.SubItems.Add("Yes")
                            lvItem.ForeColor = Color.Black
                        Else
                            lvItem.SubItems.Add("No")
                            lvItem.ForeColor = Color.Red
                        End If
                        lvItem.SubItems.Add(ReturnFilePath(key.GetValue(keyname)))
                        lvItem.Checked = False
                        Me.lst_programs.Items.Add(lvItem)
                    End If
                Next
            End Using
        Catch ex As Exception
            txterr.Text = "fd"
        End Try
    End Sub
'This Refresh function is called when the form is launched. It reloads all the registry paths for both HKLM and HKCU for both current user and All Users.
    Public Sub refresh_form()
        ' Each loader only appends, so clearing first is what keeps rows from being duplicated.
        ' StartupImageList is not cleared, so icons added on earlier refreshes stay in it.
        lst_programs.Items.Clear()
        ' The call order sets the initial row order: All Users Run, RunOnce, Run Disabled and
        ' RunOnce Disabled, then the same four for Current User.
        startups_hklm()
        startups_hklm_runonce()
        startups_hklm_notrun()
        startups_hklm_notrunonce()
        startups_users()
        startups_users_runonce()
        startups_users_notrun()
        startups_users_notrunonce()
        ' The selection is gone after Clear, so the detail pane is reset to the placeholder
        ' picture and blank labels. count_programs then reuses lbl_prog_name for the summary text.
        pb_icon.Image = PictureBox2.Image
        lbl_prog_name.Text = ""
        lbl_publisher.Text = ""
        lbl_version.Text = ""
        lbl_path.Text = ""
        lbl_command_line.Text = ""
        lbl_copyright.Text = ""
        lbl_trademark.Text = ""
        lbl_comments.Text = ""
        lbl_prog_name.Text = ""
        count_programs()
    End Sub
'Counts the number of Programs loaded in the list view and indicating the total no of programs enabled or disabled
    Public Sub count_programs()
        ' An empty list puts its message in lbl_prog_name, the same label get_details uses for the
        ' product name.
        If Me.lst_programs.Items.Count = 0 Then
            lbl_prog_name.Text = "No Startup Items found!"
        Else
            Dim num_items As Integer
            ' num_items takes CheckedItems.Count the first time a checked row is met. The label is
            ' rewritten on every pass, and the last pass decides it. Example: three rows with two
            ' checked give num_items 2 and num_disabled 1, and the label reads 2 Program(s) were
            ' enabled out of 3 Program(s). With none checked, num_items stays 0 and the label
            ' reads No Program(s) were enabled out of 3 Program(s).
            For Each item As ListViewItem In lst_programs.Items
                If item.Checked Then
                    num_items = lst_programs.CheckedItems.Count
                End If
                Dim num_disabled As Integer = Me.lst_programs.Items.Count - num_items
                If num_items = 0 Then
                    lbl_prog_name.Text = "No Program(s) were enabled out of " & num_disabled & " Program(s)"
                ElseIf num_items = 1 And Me.lst_programs.Items.Count = 1 Then
                    lbl_prog_name.Text = "1 Program were enabled"
                ElseIf num_items = Me.lst_programs.Items.Count Then
                    lbl_prog_name.Text = num_items & " Program(s) were enabled out of " & Me.lst_programs.Items.Count & " Program(s)"
                Else
                    lbl_prog_name.Text = num_items & " Program(s) were enabled out of " & Me.lst_programs.Items.Count & " Program(s)"
                End If
            Next
        End If
    End Sub
'Toolstrip Delete Button.
    Private Sub ts_delete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_delete.Click
        ' Confirmation is asked per row inside delete_startup_values.
        delete_startup_values()
    End Sub
'Toolstrip Add Startup Button
    Private Sub ts_add_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_add.Click
        ' Disabling this form keeps input on addnew while it is open. addnew is the default form
        ' instance, so fav_name can be focused right after Show.
        Me.Enabled = False
        addnew.Show()
        addnew.fav_name.Focus()
    End Sub
'Open the frmedit form
    Private Sub ts_edit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_edit.Click
        ' Copies each selected row into the default frmedit instance. With several rows selected,
        ' each pass overwrites the fields, so frmedit ends up showing the last selected row.
        For Each li As ListViewItem In lst_programs.SelectedItems
            frmedit.Show()
            Me.Enabled = False
            frmedit.fav_file.Text = li.SubItems(1).Text
            frmedit.fav_name.Text = li.Text
            frmedit.lbl_name.Text = li.Text
            frmedit.lbl_path.Text = li.SubItems(2).Text
            ' The combo index names the key pair, not the enabled state: 0 All Users Run, 1 All
            ' Users RunOnce, 2 Current User Run, 3 Current User RunOnce. A disabled row therefore
            ' maps to the same index as its enabled counterpart.
            Select Case li.SubItems(2).Text
                Case "All Users\Run"
                    frmedit.combo_reg_path.SelectedIndex = 0
                Case "All Users\RunOnce"
                    frmedit.combo_reg_path.SelectedIndex = 1
                Case "All Users\Run Disabled"
                    frmedit.combo_reg_path.SelectedIndex = 0
                Case "All Users\RunOnce Disabled"
                    frmedit.combo_reg_path.SelectedIndex = 1
                Case "Current User\Run"
                    frmedit.combo_reg_path.SelectedIndex = 2
                Case "Current User\RunOnce"
                    frmedit.combo_reg_path.SelectedIndex = 3
                Case "Current User\Run Disabled"
                    frmedit.combo_reg_path.SelectedIndex = 2
                Case "Current User\RunOnce Disabled"
                    frmedit.combo_reg_path.SelectedIndex = 3
            End Select
        Next
        ' Runs even when nothing is selected, in which case the loop never showed frmedit.
        frmedit.fav_name.Focus()
    End Sub
'Toolstrip Refresh Button.
    Private Sub ts_refresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_refresh.Click
        refresh_form()
    End Sub

'Toolstrip Enable or Disable Button for enabling / disabling startups.
    Private Sub ts_enable_or_disable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_enable_or_disable.Click
        ' The button text set in lst_programs_SelectedIndexChanged, mnemonic ampersand included,
        ' decides the action, so these literals must match those assignments; while the text is
        ' neither, the click does nothing. enable_contents and disable_contents already end with
        ' refresh_form, so the list is reloaded twice.
        If ts_enable_or_disable.Text = "&Disable" Then
            disable_contents()
            refresh_form()
        ElseIf ts_enable_or_disable.Text = "&Enable" Then
            enable_contents()
            refresh_form()
        End If
    End Sub
'Checking OS as the application will work only on Windows 7.
    Public Sub check_os()
        ' Mid is 1-based, so this takes 9 characters starting at position 11. Microsoft Windows 7
        ' Professional yields windows 7 after LCase and Trim and passes. Microsoft Windows 10 Pro
        ' yields windows 1 and fails.
        Dim os_name As String = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))
        If os_name <> Trim(LCase("windows 7")) Then
            ' After the message box, End terminates the process at once, so Form1_Load never
            ' reaches refresh_form.
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical, "Error")
            End
        End If
    End Sub
'When the form activates show the frm_pw Password form, when the password passed show this form again.
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Runs on every activation. While frm_pw.txt_validate is not ok, the Islocked value under
        ' HKLM\SYSTEM\Setup\Sys_Status\Config is read, passed through frm_pw.SimpleEncrypt and
        ' kept in txt_original. A blank result shows this form; anything else hides it and shows
        ' frm_pw.
        If frm_pw.txt_validate.Text <> "ok" Then
            ' Registry.GetValue returns Nothing when the key or value is missing, and CStr turns
            ' that into an empty string before SimpleEncrypt receives it.
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing)))
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                Me.ShowInTaskbar = True
            Else
                frm_pw.Show()
                Me.Hide()
            End If
        Else
            Me.Show()
            frm_pw.Hide()
            Me.ShowInTaskbar = True
        End If
    End Sub

    ''' <summary>
    ''' End stops the application outright when this form closes, so every other open form, such as
    ''' frm_pw, addnew and frmedit, closes with it.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        End
    End Sub

    ''' <summary>
    ''' check_os runs first so an unsupported system exits before any registry read. refresh_form
    ''' already calls count_programs, so the last call repeats that count.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        check_os()
        refresh_form()
        count_programs()
    End Sub

    ''' <summary>
    ''' Keeps Panel1 at the top right: Top is fixed at 17 and Left lines its right edge up with the
    ''' form's outer width. For an 800-wide form and a 200-wide panel, Left is 600.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Panel1.Top = 17
        Panel1.Left = Me.Width - Panel1.Width

    End Sub
'Delete Startup Items
    Public Sub delete_startup_values()
        ' Each selected row is confirmed and deleted separately.
        For Each li As ListViewItem In lst_programs.SelectedItems
            ' MsgBox returns a MsgBoxResult, and CStr turns it into its number as text. No has the
            ' value 7, and the loose comparison below matches it as a number, so answering No
            ' leaves the sub and skips every remaining selected row.
            Dim check As String = CStr(MsgBox("Are you sure! Do you want to delete this Startup Item! " & li.Text, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Startup Planner"))
            If check = 7 Then
                Exit Sub
            End If
            Try
                ' Dispatches on the location label written by the loaders to the matching
                ' class_registry_paths delete method. A failure is shown with its message, and the
                ' loop then goes on to the refresh.
                Select Case li.SubItems(2).Text
                    Case "All Users\Run"
                        configure_startups.delete_all_user_run(li.Text)
                    Case "All Users\RunOnce"
                        configure_startups.delete_all_user_run_once(li.Text)
                    Case "All Users\Run Disabled"
                        configure_startups.delete_all_user_run_disabled(li.Text)
                    Case "All Users\RunOnce Disabled"
                        configure_startups.delete_all_user_run_once_disabled(li.Text)
                    Case "Current User\Run"
                        configure_startups.delete_current_user_run(li.Text)
                    Case "Current User\RunOnce"
                        configure_startups.delete_current_user_run_once(li.Text)
                    Case "Current User\Run Disabled"
                        configure_startups.delete_current_user_run_disabled(li.Text)
                    Case "Current User\RunOnce Disabled"
                        configure_startups.delete_current_user_run_once_disabled(li.Text)
                End Select
            Catch ex As Exception
                MsgBox("Failed to delete the shortcut!" & ex.Message)
            End Try
            ' The list is reloaded from the registry after each row, so the view reflects every
            ' deletion made so far.
            refresh_form()
        Next
    End Sub
    ''' <summary>
    ''' Moves each selected row into its enabled key. Already enabled rows are deleted and written
    ''' back to the same key. Disabled rows are first written to the enabled key and only then
    ''' removed from the dash key, so if the second call throws, the entry is still present. The
    ''' value written is the raw command in SubItems(1), so its arguments are kept, and there is no
    ''' Try, so an exception leaves the click handler.
    ''' </summary>
    Private Sub enable_contents()
        For Each li As ListViewItem In lst_programs.SelectedItems
            Select Case li.SubItems(2).Text
                Case "All Users\Run"
                    configure_startups.delete_all_user_run(li.Text)
                    configure_startups.create_startup_allusers_run(li.Text, li.SubItems(1).Text)
                Case "All Users\RunOnce"
                    configure_startups.delete_all_user_run_once(li.Text)
                    configure_startups.create_startup_allusers_run_once(li.Text, li.SubItems(1).Text)
                Case "All Users\Run Disabled"
                    configure_startups.create_startup_allusers_run(li.Text, li.SubItems(1).Text)
                    configure_startups.delete_all_user_run_disabled(li.Text)
                Case "All Users\RunOnce Disabled"
                    configure_startups.create_startup_allusers_run_once(li.Text, li.SubItems(1).Text)
                    configure_startups.delete_all_user_run_once_disabled(li.Text)
                Case "Current User\Run"
                    configure_startups.delete_current_user_run(li.Text)
                    configure_startups.create_startup_current_user_run(li.Text, li.SubItems(1).Text)
                Case "Current User\RunOnce"
                    configure_startups.delete_current_user_run_once(li.Text)
                    configure_startups.create_startup_current_user_run_once(li.Text, li.SubItems(1).Text)
                Case "Current User\Run Disabled"
                    configure_startups.create_startup_current_user_run(li.Text, li.SubItems(1).Text)
                    configure_startups.delete_current_user_run_disabled(li.Text)
                Case "Current User\RunOnce Disabled"
                    configure_startups.create_startup_current_user_run_once(li.Text, li.SubItems(1).Text)
                    configure_startups.delete_current_user_run_once_disabled(li.Text)
            End Select
        Next
        refresh_form()
    End Sub
    ''' <summary>
    ''' Mirror of enable_contents toward the disabled keys. Enabled rows are deleted first and then
    ''' written to their disabled counterpart, and already disabled rows are deleted and rewritten
    ''' in place. Because the delete comes first here, an exception from the create leaves the entry
    ''' in neither key.
    ''' </summary>
    Private Sub disable_contents()
        For Each li As ListViewItem In lst_programs.SelectedItems
            Select Case li.SubItems(2).Text
                Case "All Users\Run"
                    configure_startups.delete_all_user_run(li.Text)
                    configure_startups.create_startup_allusers_run_disabled(li.Text, li.SubItems(1).Text)

                Case "All Users\RunOnce"
                    configure_startups.delete_all_user_run_once(li.Text)
                    configure_startups.create_startup_allusers_run_once_disabled(li.Text, li.SubItems(1).Text)
                Case "All Users\Run Disabled"
                    configure_startups.delete_all_user_run_disabled(li.Text)
                    configure_startups.create_startup_allusers_run_disabled(li.Text, li.SubItems(1).Text)
                Case "All Users\RunOnce Disabled"
                    configure_startups.delete_all_user_run_once_disabled(li.Text)
                    configure_startups.create_startup_allusers_run_once_disabled(li.Text, li.SubItems(1).Text)
                Case "Current User\Run"
                    configure_startups.delete_current_user_run(li.Text)
                    configure_startups.create_startup_current_user_run_disabled(li.Text, li.SubItems(1).Text)
                Case "Current User\RunOnce"
                    configure_startups.delete_current_user_run_once(li.Text)
                    configure_startups.create_startup_current_user_run_once_disabled(li.Text, li.SubItems(1).Text)
                Case "Current User\Run Disabled"
                    configure_startups.delete_current_user_run_disabled(li.Text)
                    configure_startups.create_startup_current_user_run_disabled(li.Text, li.SubItems(1).Text)
                Case "Current User\RunOnce Disabled"
                    configure_startups.delete_current_user_run_once_disabled(li.Text)
                    configure_startups.create_startup_current_user_run_once_disabled(li.Text, li.SubItems(1).Text)
            End Select
        Next
        refresh_form()
    End Sub
    ''' <summary>
    ''' One flag shared by all columns, flipped on every header click. Since it starts True, the
    ''' first click passes False.
    ''' </summary>
    Private _Ascending As Boolean = True
    ''' <summary>
    ''' Assigning a new comparer to ListViewItemSorter makes the ListView sort at once, using the
    ''' clicked column index and the toggled direction. The flag keeps toggling across columns, so a
    ''' newly clicked column can start in either direction.
    ''' </summary>
    Private Sub lst_programs_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_programs.ColumnClick
        If _Ascending = True Then
            _Ascending = False
        Else
            _Ascending = True
        End If
        Me.lst_programs.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    ''' <summary>
    ''' The toolbar toggle follows the Checked flag: checked rows offer Disable and unchecked rows
    ''' offer Enable, each with its matching image. With several rows selected the last one decides.
    ''' get_details, which itself walks every selected row, is called once per pass.
    ''' </summary>
    Private Sub lst_programs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_programs.SelectedIndexChanged
        For Each li As ListViewItem In lst_programs.SelectedItems
            If li.Checked = True Then
                ts_enable_or_disable.Enabled = True
                ts_enable_or_disable.Text = "&Disable"
                ts_enable_or_disable.Image = pb_disable.Image
            Else
                ts_enable_or_disable.Enabled = True
                ts_enable_or_disable.Text = "&Enable"
                ts_enable_or_disable.Image = pb_enable.Image
            End If
            get_details()
        Next
    End Sub
    'returns File path from string.
    Private Shared Function ReturnFilePath(ByVal value As String) As String
        Dim position As Integer
        If value.Contains("""") Then
            value = value.Replace("""", "")
        End If
        ' A dash only counts as an argument when a space comes before it and it comes after the
        ' first dot, so a dash in a name such as C:\my.tools\run-x.exe is kept. With no dot at
        ' all, IndexOf gives -1 and any " -" cuts. Example: C:\Tools\run.exe -quiet is cut at the
        ' space before the dash.
        If value.Contains("-") Then
            position = value.IndexOf(" -")
            Dim position2 As Integer = value.IndexOf(".")
            If position > position2 And position > 0 Then
                value = value.Substring(0, position)
            End If
        End If
        ' Only a slash after the first character counts. The cut length is position - 1, which
        ' drops the character just before the slash, normally the separating space.
        If value.IndexOf("/") > 0 Then
            position = value.IndexOf("/")
            value = value.Substring(0, position - 1)
        End If
        ' Cuts placeholders such as %1: C:\x\open.exe %1 becomes C:\x\open.exe at the space before
        ' the percent sign.
        If value.Contains(" %") Then
            position = value.IndexOf(" %")
            value = value.Substring(0, position)
        End If
        ' Path.GetFullPath throws on an empty string, so empty input returns an empty string
        ' instead.
        If value <> "" Then
            Return Path.GetFullPath(value)
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Fills the detail pane from the version resource of the resolved path in SubItems(4).
    ''' lbl_path shows FileDescription and lbl_command_line shows InternalName. Any exception, such
    ''' as from an empty or missing path, resets the pane to the placeholder picture and Unknown.
    ''' With several rows selected, each pass overwrites the labels, so the last row's details
    ''' remain.
    ''' </summary>
    Public Sub get_details()
        For Each li As ListViewItem In lst_programs.SelectedItems
            Try
                Dim myFile As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(li.SubItems(4).Text)
                pb_icon.Image = System.Drawing.Icon.ExtractAssociatedIcon(li.SubItems(4).Text).ToBitmap
                lbl_prog_name.Text = myFile.ProductName
                lbl_publisher.Text = myFile.CompanyName
                lbl_version.Text = myFile.FileVersion
                lbl_path.Text = myFile.FileDescription
                lbl_command_line.Text = myFile.InternalName
                lbl_copyright.Text = myFile.LegalCopyright
                lbl_trademark.Text = myFile.LegalTrademarks
                lbl_comments.Text = myFile.Comments
            Catch ex As Exception
                pb_icon.Image = PictureBox2.Image
                lbl_prog_name.Text = "Unknown"
                lbl_publisher.Text = "Unknown"
                lbl_version.Text = "Unknown"
                lbl_path.Text = "Unknown"
                lbl_command_line.Text = "Unknown"
                lbl_copyright.Text = "Unknown"
                lbl_trademark.Text = "Unknown"
                lbl_comments.Text = "Unknown"
                lbl_prog_name.Text = "Unknown"
            End Try
        Next
    End Sub
End Class
