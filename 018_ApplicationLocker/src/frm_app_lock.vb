Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.IO

Public Class frm_app_lock

    Private Sub add_app()
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles.ToString
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim itm As New ListViewItem
            Dim name As String = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Name
            Dim path As String = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).DirectoryName
            If Not Trim(LCase(name)) = Trim(LCase("systemsecurity.exe")) Or Not Trim(LCase(My.Application.Info.DirectoryPath)) = Trim(LCase(path)) Then
                Me.ImageList1.Images.Add(OpenFileDialog1.FileName, Icon.ExtractAssociatedIcon(OpenFileDialog1.FileName))
                itm.ImageKey = OpenFileDialog1.FileName
                itm.Text = name
                itm.SubItems.Add(OpenFileDialog1.FileName)
                lst_programs.Items.Add(itm)
            Else
                MsgBox("You can not Lock this System Security!", vbCritical + vbOKOnly, "Error")
            End If
        End If
    End Sub

    Private Sub remove_app()
        Dim i As ListViewItem
        For Each i In New ArrayList(lst_programs.SelectedItems)
            lst_programs.Items.Remove(i)
            Dim MyRegKey As RegistryKey = Nothing
            Try
                Const TOP_KEY As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\DisallowRun"
                Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(TOP_KEY, True)
                key.DeleteValue(i.SubItems.Item(1).Text, False)
            Catch excep As Exception
                MessageBox.Show("Failed to accessing the system!" & excep.Message, "System Security", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not MyRegKey Is Nothing Then MyRegKey.Close()
            End Try
        Next

    End Sub

    ' buttons
    Private Sub but_add_app_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_add_app.Click
        add_app()
    End Sub

    Private Sub but_remove_app_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_remove_app.Click
        remove_app()
    End Sub

    Private Sub But_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_start.Click
        'method
            'mods
            If lst_programs.Items.Count = 0 Then
                MsgBox("t")
            Else
                For Each itm As ListViewItem In lst_programs.Items
                create_reg_value(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\", "DisAllowRun", 1, Microsoft.Win32.RegistryValueKind.DWord)
                create_reg_value(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\DisallowRun", itm.SubItems.Item(1).Text, itm.Text, Microsoft.Win32.RegistryValueKind.String)
                Next
            End If
        'restart the explorer
        Dim explorer As New class_lock_hide_disks
        explorer.restart_the_explorer()
    End Sub

    'creates a key & value on the choosen of the user
    Public Sub create_reg_value(ByVal reg_source As Microsoft.Win32.RegistryKey, ByVal reg_path As String, ByVal reg_data_name As String, ByVal reg_data As Object, ByVal reg_value_kind As Microsoft.Win32.RegistryValueKind)
        Dim MyRegKey As RegistryKey = Nothing
        Try
            MyRegKey = reg_source.CreateSubKey(reg_path, RegistryKeyPermissionCheck.ReadWriteSubTree)
            MyRegKey.SetValue(reg_data_name, reg_data)
        Catch excep As Exception
            MessageBox.Show("Failed to accessing the system!" & excep.Message, "System Security", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not MyRegKey Is Nothing Then MyRegKey.Close()
        End Try
    End Sub

    Sub get_locked_apps()
        ' Mono raises Load again when ShowInTaskbar recreates the window: the list is rebuilt, not doubled.
        Me.lst_programs.Items.Clear()
        Try
            Dim MyRegKey As String = Nothing
            Const TOP_KEY As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\DisallowRun"
            Using reg As RegistryKey = Registry.CurrentUser.OpenSubKey(TOP_KEY)
                Dim v As RegistryKey = Registry.CurrentUser.OpenSubKey(TOP_KEY)
                For Each value As String In v.GetValueNames
                    Dim itm As New ListViewItem
                    If LCase(Trim(value)) = "" Then
                        'empty entry
                    Else
                        Dim key As String = value
                        itm.Text = v.GetValue(value).ToString
                        itm.SubItems.Add(key.ToString)
                        Try
                            Me.ImageList1.Images.Add(value, Icon.ExtractAssociatedIcon(value))
                        Catch ex As Exception
                        End Try
                        itm.ImageKey = value
                        Me.lst_programs.Items.Add(itm)
                    End If
                Next
            End Using
        Catch ex As Exception
            Me.txterr.Text = "er"
        End Try
    End Sub

    Private Sub frm_app_lock_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Not frm_pw.txt_validate.Text = "ok" Then
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing)))
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                Me.ShowInTaskbar = True
            Else
                frm_pw.txt_pw.Focus()
                frm_pw.Show()
                Me.Hide()
            End If
        Else
            Me.Show()
            frm_pw.Hide()
            Me.ShowInTaskbar = True
        End If
    End Sub

    Private Sub frm_app_lock_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        End
    End Sub

    Private Sub frm_app_lock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'method calls
        get_locked_apps()
        ' mods
        Me.panels.Hide()
        Me.group_main.Show()
        Me.group_main.Location = panels.Location
    End Sub

    'set hide the window until is the first startup or set the pw
    Sub is_first_open()
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\w7e_lock_Status\Config\is_first_run", "Is_first_run", Nothing) = Nothing Then
            Me.Hide()
            frm_set_new_pw.Show()
        Else
            If frm_pw.txt_validate.Text = "ok" Then
                Me.Show()
                frm_pw.Hide()
                frm_set_new_pw.Hide()
            Else
                Me.Hide()
                frm_pw.Show()
            End If
        End If
    End Sub

    ' footer links
    Private Sub link_app_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_app.LinkClicked
        'panels
        Me.group_main.Show()
        Me.panels.Hide()
        Me.group_main.Location = panels.Location
        'methods
        link_app.LinkColor = Color.Fuchsia
        link_disk.LinkColor = Color.Black
        link_system.LinkColor = Color.Black
        Link_pw.LinkColor = Color.Black

    End Sub

    Private Sub link_disk_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_disk.LinkClicked
        'method
        Me.group_main.Hide()
        Me.panels.Show()
        panels.Controls.Clear()
        panels.Controls.Add(lock_hide_disks.CreateInstance())
        'method
        link_app.LinkColor = Color.Black
        link_disk.LinkColor = Color.Fuchsia
        link_system.LinkColor = Color.Black
        Link_pw.LinkColor = Color.Black

    End Sub

    Private Sub link_system_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_system.LinkClicked
        'method
        Me.group_main.Hide()
        Me.panels.Show()
        panels.Controls.Clear()
        panels.Controls.Add(panel_system_security.CreateInstance())
        'method
        link_app.LinkColor = Color.Black
        link_disk.LinkColor = Color.Black
        link_system.LinkColor = Color.Fuchsia
        Link_pw.LinkColor = Color.Black
    End Sub


    'sorting
    Private _Ascending As Boolean = True
    Private Sub lst_programs_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_programs.ColumnClick
        If _Ascending = True Then
            _Ascending = False
        Else
            _Ascending = True
        End If
        lst_programs.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)

    End Sub

    Private Sub Link_pw_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_pw.LinkClicked
        panel_change_pw.CreateInstance.txt_original_pw.Text = panel_change_pw.SimpleEncrypt(CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\w7e_lock_Status\Config\is_first_run", "w7e_cryption", Nothing)))
        Me.group_main.Hide()
        Me.panels.Show()
        panels.Controls.Clear()
        panels.Controls.Add(panel_change_pw.CreateInstance())
        'method
        link_app.LinkColor = Color.Black
        link_disk.LinkColor = Color.Black
        link_system.LinkColor = Color.Black
        Link_pw.LinkColor = Color.Fuchsia
    End Sub
End Class
