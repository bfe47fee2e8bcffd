' Lists the programs Windows starts at logon and lets the user delete, enable or disable them. The
' list covers the Run and RunOnce registry keys for the local machine and the current user, plus
' the Run- and RunOnce- keys that hold disabled entries. refresh_form clears lst_programs and
' calls the eight loaders, and each loader adds one row per named value: the value data goes in
' the second column and a location label in the third. Enabled locations are added checked and
' disabled ones unchecked. The delete, enable and disable routines read that label back to choose
' which regi method to call, so the label strings and their branches must match exactly. Each
' change routine ends by calling refresh_form, so the list is rebuilt from the registry rather
' than edited in place.
Imports System.Windows.Forms
Imports System.Resources
Imports System
Imports System.Management
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO
Public Class Startup_programs
    ''' <summary>
    ''' Shared by the delete, enable and disable routines; every registry change goes through this
    ''' one instance, with the value name taken from item.Text.
    ''' </summary>
    Dim regi As class_registry_paths = New class_registry_paths()
    ''' <summary>
    ''' Reads the machine-wide Run key. If the key is missing, OpenSubKey returns Nothing and
    ''' key.GetValueNames throws, which the Catch absorbs, so that location adds no rows. Rows added
    ''' before a failure stay in the list.
    ''' </summary>
    Public Sub startups_hklm()

        Dim reg_key_path As String = Nothing
        reg_key_path = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(reg_key_path) 'open the main key of the  registry

            ' Unlike the other loaders, the Try sits inside the Using, so the Using disposes the
            ' key after the Catch has run.
            Try
                Dim app_names As String() = key.GetValueNames
                For Each sk_name As String In app_names
                    Dim entry As New ListViewItem

                    ' Skips names that are empty or only spaces, such as the unnamed default
                    ' value, so each row has a name the later delete and create calls can use.
                    If LCase(Trim(sk_name)) <> "" Then
                        entry.Text = sk_name.ToString
                        ' The value data becomes column 1; enable_contents and disable_contents
                        ' copy it from here when they recreate the value elsewhere.
                        entry.SubItems.Add(key.GetValue(sk_name).ToString)
                        ' Location label in column 2. delete_startup_values, enable_contents and
                        ' disable_contents compare against this exact text, so any change here
                        ' must be made there too.
                        entry.SubItems.Add("All Users\Run")
                        ' Checked marks an active entry: count_programs counts it as enabled, and
                        ' lst_programs_SelectedIndexChanged turns the toolbar button into Disable
                        ' for it.
                        entry.Checked = True
                        lst_programs.Items.Add(entry)
                    End If

                Next

            Catch ex As Exception

                ' Any failure is swallowed and only txterr changes; refresh_form then carries on
                ' with the next location.
                txterr.Text = "fd"
            End Try

        End Using

    End Sub
    ''' <summary>
    ''' Same pattern as startups_hklm for the machine RunOnce key, but the Try wraps the Using, so a
    ''' failure while opening the key is caught as well.
    ''' </summary>
    Public Sub startups_hklm_runonce()

        Dim reg_key_path As String = Nothing
        reg_key_path = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"
        Try

            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(reg_key_path) 'open the main key of the  registry
                Dim app_names As String() = key.GetValueNames
                For Each sk_name As String In app_names
                    Dim entry As New ListViewItem

                    If LCase(Trim(sk_name)) <> "" Then
                        entry.Text = sk_name.ToString
                        entry.SubItems.Add(key.GetValue(sk_name).ToString)
                        entry.SubItems.Add("All Users\RunOnce")
                        entry.Checked = True
                        lst_programs.Items.Add(entry)
                    End If

                Next

            End Using
        Catch ex As Exception

            txterr.Text = "fd"

        End Try
    End Sub
    ''' <summary>
    ''' Reads the machine-wide Run- key, where disabled Run entries are kept, and adds its rows
    ''' unchecked.
    ''' </summary>
    Public Sub startups_hklm_notrun()

        Try
            Dim reg_key_path As String = Nothing
            reg_key_path = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-"

            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(reg_key_path) 'open the main key of the  registry
                Dim app_names As String() = key.GetValueNames
                For Each sk_name As String In app_names
                    Dim entry As New ListViewItem

                    If LCase(Trim(sk_name)) <> "" Then
                        entry.Text = sk_name.ToString
                        entry.SubItems.Add(key.GetValue(sk_name).ToString)
                        entry.SubItems.Add("All Users\Run Disabled")
                        entry.Checked = False
                        lst_programs.Items.Add(entry)
                    End If

                Next

            End Using
        Catch ex As Exception

            txterr.Text = "fd"

        End Try
    End Sub
    ''' <summary>
    ''' Machine-wide RunOnce- key; its rows are labelled as disabled RunOnce entries and left
    ''' unchecked.
    ''' </summary>
    Public Sub startups_hklm_notrunonce()
        Try
            Dim reg_key_path As String = Nothing
            reg_key_path = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-"

            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(reg_key_path) 'open the main key of the  registry
                Dim app_names As String() = key.GetValueNames
                For Each sk_name As String In app_names
                    Dim entry As New ListViewItem

                    If LCase(Trim(sk_name)) <> "" Then
                        entry.Text = sk_name.ToString
                        entry.SubItems.Add(key.GetValue(sk_name).ToString)
                        entry.SubItems.Add("All Users\RunOnce Disabled")
                        entry.Checked = False
                        lst_programs.Items.Add(entry)
                    End If

                Next

            End Using
        Catch ex As Exception

            txterr.Text = "fd"

        End Try
    End Sub

    ''' <summary>
    ''' The four current-user loaders repeat the machine ones against Registry.CurrentUser and
    ''' differ only in the Current User label prefix.
    ''' </summary>
    Public Sub startups_users()
        Try
            Dim reg_key_path As String = Nothing
            reg_key_path = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"

            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(reg_key_path) 'open the main key of the  registry
                Dim app_names As String() = key.GetValueNames
                For Each sk_name As String In app_names
                    Dim entry As New ListViewItem
                    If LCase(Trim(sk_name)) <> "" Then
                        entry.Text = sk_name.ToString
                        entry.SubItems.Add(key.GetValue(sk_name).ToString)
                        entry.SubItems.Add("Current User\Run")
                        entry.Checked = True
                        lst_programs.Items.Add(entry)
                    End If
                Next

            End Using
        Catch ex As Exception

            txterr.Text = "fd"

        End Try
    End Sub
    ''' <summary>
    ''' Current-user RunOnce entries, added checked.
    ''' </summary>
    Public Sub startups_users_runonce()
        Try
            Dim reg_key_path As String = Nothing
            reg_key_path = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"

            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(reg_key_path) 'open the main key of the  registry
                Dim app_names As String() = key.GetValueNames
                For Each sk_name As String In app_names
                    Dim entry As New ListViewItem
                    If LCase(Trim(sk_name)) <> "" Then
                        entry.Text = sk_name.ToString
                        entry.SubItems.Add(key.GetValue(sk_name).ToString)
                        entry.SubItems.Add("Current User\RunOnce")
                        entry.Checked = True
                        lst_programs.Items.Add(entry)
                    End If
                Next

            End Using
        Catch ex As Exception

            txterr.Text = "fd"

        End Try
    End Sub
    ''' <summary>
    ''' Current-user Run- key, holding disabled Run entries, added unchecked.
    ''' </summary>
    Public Sub startups_users_notrun()
        Try
            Dim reg_key_path As String = Nothing
            reg_key_path = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-"

            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(reg_key_path) 'open the main key of the  registry
                Dim app_names As String() = key.GetValueNames
                For Each sk_name As String In app_names
                    Dim entry As New ListViewItem
                    If LCase(Trim(sk_name)) <> "" Then
                        entry.Text = sk_name.ToString
                        entry.SubItems.Add(key.GetValue(sk_name).ToString)
                        entry.SubItems.Add("Current User\Run Disabled")
                        entry.Checked = False
                        lst_programs.Items.Add(entry)
                    End If
                Next

            End Using
        Catch ex As Exception

            txterr.Text = "fd"

        End Try
    End Sub
    ''' <summary>
    ''' Current-user RunOnce- key, holding disabled RunOnce entries, added unchecked.
    ''' </summary>
    Public Sub startups_users_notrunonce()
        Try
            Dim reg_key_path As String = Nothing
            reg_key_path = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-"

            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(reg_key_path) 'open the main key of the  registry
                Dim app_names As String() = key.GetValueNames
                For Each sk_name As String In app_names
                    Dim entry As New ListViewItem
                    If LCase(Trim(sk_name)) <> "" Then
                        entry.Text = sk_name.ToString
                        entry.SubItems.Add(key.GetValue(sk_name).ToString)
                        entry.SubItems.Add("Current User\RunOnce Disabled")
                        entry.Checked = False
                        lst_programs.Items.Add(entry)
                    End If
                Next

            End Using
        Catch ex As Exception

            txterr.Text = "fd"

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the whole list. Clearing first stops rows from piling up across refreshes, and the
    ''' call order fixes the row order: machine before user, enabled before disabled. count_programs
    ''' runs last so the label reflects the freshly loaded rows.
    ''' </summary>
    Public Sub refresh_form()
        lst_programs.Items.Clear()
        startups_hklm()
        startups_hklm_runonce()
        startups_hklm_notrun()
        startups_hklm_notrunonce()
        startups_users()
        startups_users_runonce()
        startups_users_notrun()
        startups_users_notrunonce()
        count_programs()
    End Sub
    ''' <summary>
    ''' Writes the summary into lbl_total_count. An empty list says so, as 016's planner does. The
    ''' last pass through the loop decides the text.
    ''' </summary>
    Public Sub count_programs()
        ' An empty list never enters the loop below, so this message is the only text written in
        ' that case.
        If lst_programs.Items.Count = 0 Then lbl_total_count.Text = "No Startup Items found!"
        Dim checked_items As Integer
        Dim item As ListViewItem
        For Each item In lst_programs.Items
            ' checked_items stays 0 until a checked row is met and then holds CheckedItems.Count.
            ' For example, 5 rows with 2 checked gives 2, so the label reads 2 Program(s) were
            ' enabled out of 5 Program(s).
            If item.Checked = True Then checked_items = lst_programs.CheckedItems.Count
            Dim numberUnChecked As Integer = lst_programs.Items.Count - checked_items
            ' With 3 rows and none checked, checked_items is 0 and 3 are unchecked, giving No
            ' Program(s) were enabled out of 3 Program(s). With all 4 checked, the next branch
            ' reports 4.
            If checked_items = 0 Then
                lbl_total_count.Text = "No Program(s) were enabled out of " & numberUnChecked & " Program(s)"
            ElseIf checked_items = lst_programs.Items.Count Then
                lbl_total_count.Text = "All Program(s) were enabled " & checked_items & " Program(s)"
            Else
                lbl_total_count.Text = checked_items & " Program(s) were enabled out of " & lst_programs.Items.Count & " Program(s)"
            End If
        Next
    End Sub
    Private Sub ts_delete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_delete.Click
        delete_startup_values()
    End Sub

    Private Sub ts_refresh_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_refresh.Click
        refresh_form()
    End Sub

    Private Sub ts_enable_or_disable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_enable_or_disable.Click
        ' This text is set by lst_programs_SelectedIndexChanged from the selection's check state;
        ' the & marks the access key and is part of the comparison.
        If ts_enable_or_disable.Text = "&Disable" Then
            disable_contents()
            refresh_form()
        ElseIf ts_enable_or_disable.Text = "&Enable" Then
            enable_contents()
            refresh_form()
        End If
    End Sub

    ''' <summary>
    ''' Loads the list when the form opens.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        refresh_form()
        count_programs()
    End Sub
    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        lst_programs.Left = 6
        lst_programs.Top = 67
        ' Stretches the list to the form width less 18 pixels and down to 5 pixels above GroupBox2
        ' (72 minus the top of 67). Panel1 is kept pinned to the right edge.
        lst_programs.Width = Me.Width - 18
        lst_programs.Height = GroupBox2.Top - 72
        Panel1.Top = 17
        Panel1.Left = Me.Width - Panel1.Width
    End Sub
    ''' <summary>
    ''' Deletes each selected row's value from the location named in its third column, asking for
    ''' confirmation per item.
    ''' </summary>
    Public Sub delete_startup_values()
        For Each item As ListViewItem In lst_programs.SelectedItems
            Dim mssg As String = MsgBox("Are you sure! Do you want to delete this Startup Item! " & item.Text, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Startup Planner")
            ' MsgBox returns 7 for No, and that answer ends the whole routine, so the remaining
            ' selected items are neither asked about nor deleted.
            If Not mssg = 7 Then
                Try
                    ' SubItems(2) is the location label written by the loaders; a label that
                    ' matches no branch deletes nothing.
                    Dim path_name As String = item.SubItems(2).Text
                    If path_name = "All Users\Run" Then
                        regi.delete_all_user_run(item.Text)
                    ElseIf path_name = "All Users\RunOnce" Then
                        regi.delete_all_user_run_once(item.Text)
                    ElseIf path_name = "All Users\Run Disabled" Then
                        regi.delete_all_user_run_disabled(item.Text)
                    ElseIf path_name = "All Users\RunOnce Disabled" Then
                        regi.delete_all_user_run_once_disabled(item.Text)
                    ElseIf path_name = "Current User\Run" Then
                        regi.delete_current_user_run(item.Text)
                    ElseIf path_name = "Current User\RunOnce" Then
                        regi.delete_current_user_run_once(item.Text)
                    ElseIf path_name = "Current User\Run Disabled" Then
                        regi.delete_current_user_run_disabled(item.Text)
                    ElseIf path_name = "Current User\RunOnce Disabled" Then
                        regi.delete_current_user_run_once_disabled(item.Text)
                    End If

                Catch ex As Exception
                    ' A failed delete is reported with the exception message, and the routine then
                    ' goes on to refresh.
                    MsgBox("Failed to delete the shortcut!" & ex.Message)
                End Try
                refresh_form()
                count_programs()
            Else
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves disabled entries back to the matching Run or RunOnce key. For a disabled row, the
    ''' value is created in the active key before it is removed from the disabled one, so it still
    ''' exists somewhere if the second call fails. An already enabled row is deleted and recreated
    ''' in place with the same name and data.
    ''' </summary>
    Private Sub enable_contents()
        For Each item As ListViewItem In lst_programs.SelectedItems
            Dim path_name As String = item.SubItems(2).Text
            If path_name = "All Users\Run" Then
                regi.delete_all_user_run(item.Text)
                regi.create_startup_allusers_run(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "All Users\RunOnce" Then
                regi.delete_all_user_run_once(item.Text)
                regi.create_startup_allusers_run_once(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "All Users\Run Disabled" Then
                regi.create_startup_allusers_run(item.Text, item.SubItems(1).Text)
                regi.delete_all_user_run_disabled(item.Text)
            ElseIf path_name = "All Users\RunOnce Disabled" Then
                regi.create_startup_allusers_run_once(item.Text, item.SubItems(1).Text)
                regi.delete_all_user_run_once_disabled(item.Text)
            ElseIf path_name = "Current User\Run" Then
                regi.delete_current_user_run(item.Text)
                regi.create_startup_current_user_run(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "Current User\RunOnce" Then
                regi.delete_current_user_run_once(item.Text)
                regi.create_startup_current_user_run_once(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "Current User\Run Disabled" Then
                regi.create_startup_current_user_run(item.Text, item.SubItems(1).Text)
                regi.delete_current_user_run_disabled(item.Text)
            ElseIf path_name = "Current User\RunOnce Disabled" Then
                regi.create_startup_current_user_run_once(item.Text, item.SubItems(1).Text)
                regi.delete_current_user_run_once_disabled(item.Text)
            End If
        Next
        ' Rebuilds the list so moved rows show their new location and check state; the click
        ' handler refreshes once more afterwards.
        refresh_form()
    End Sub
    ''' <summary>
    ''' Mirror of enable_contents: active entries are deleted and recreated in the matching Run- or
    ''' RunOnce- key, and rows already disabled are rewritten in place. Here the delete comes before
    ''' the create.
    ''' </summary>
    Private Sub disable_contents()
        For Each item As ListViewItem In lst_programs.SelectedItems
            Dim path_name As String = item.SubItems(2).Text
            If path_name = "All Users\Run" Then
                regi.delete_all_user_run(item.Text)
                regi.create_startup_allusers_run_disabled(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "All Users\RunOnce" Then
                regi.delete_all_user_run_once(item.Text)
                regi.create_startup_allusers_run_once_disabled(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "All Users\Run Disabled" Then
                regi.delete_all_user_run_disabled(item.Text)
                regi.create_startup_allusers_run_disabled(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "All Users\RunOnce Disabled" Then
                regi.delete_all_user_run_once_disabled(item.Text)
                regi.create_startup_allusers_run_once_disabled(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "Current User\Run" Then
                regi.delete_current_user_run(item.Text)
                regi.create_startup_current_user_run_disabled(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "Current User\RunOnce" Then
                regi.delete_current_user_run_once(item.Text)
                regi.create_startup_current_user_run_once_disabled(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "Current User\Run Disabled" Then
                regi.delete_current_user_run_disabled(item.Text)
                regi.create_startup_current_user_run_disabled(item.Text, item.SubItems(1).Text)
            ElseIf path_name = "Current User\RunOnce Disabled" Then
                regi.delete_current_user_run_once_disabled(item.Text)
                regi.create_startup_current_user_run_once_disabled(item.Text, item.SubItems(1).Text)
            End If
        Next
        refresh_form()
    End Sub

    ''' <summary>
    ''' Sets the toolbar button from the check state of the selected rows. With several rows
    ''' selected the last one decides, and with none selected the button keeps its previous text and
    ''' image.
    ''' </summary>
    Private Sub lst_programs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_programs.SelectedIndexChanged
        For Each item As ListViewItem In lst_programs.SelectedItems
            If item.Checked = True Then
                ts_enable_or_disable.Enabled = True
                ts_enable_or_disable.Text = "&Disable"
                ts_enable_or_disable.Image = pb_disable.Image
            Else
                ts_enable_or_disable.Enabled = True
                ts_enable_or_disable.Text = "&Enable"
                ts_enable_or_disable.Image = pb_enable.Image
            End If
        Next
    End Sub
End Class
