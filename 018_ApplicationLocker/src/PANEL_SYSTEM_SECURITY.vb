' Reads and writes a set of per-user Windows restriction values under HKEY_CURRENT_USER and shows
' each one as a checkbox. On load, each get_ routine reads one value through the shared
' class_lock_hide_disks helper and ticks its box when the value equals that setting's "on" number.
' The apply button turns the boxes into registry writes through set_reg_values. The remove button
' clears the boxes and deletes the values. Both buttons end with a call to restart_the_explorer.
' Callers reach the panel through the one shared instance that CreateInstance builds.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.Strings
Public Class panel_system_security

    ''' <summary>
    ''' Holds the single panel that CreateInstance and ResizePanel share. It stays Nothing until the
    ''' first CreateInstance call.
    ''' </summary>
    Private Shared panelInstance As panel_system_security
    ''' <summary>
    ''' Registry helper used by every read, write and delete in this panel.
    ''' </summary>
    Dim operations As New class_lock_hide_disks
    Dim locked_disk_number As Double
    ''' <summary>
    ''' Explorer policy key, relative to HKEY_CURRENT_USER. Folder options, context menu, security
    ''' tab, taskbar and control panel values live here.
    ''' </summary>
    Dim HKCU_Polices_path As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Dim HKCU_Polices_path_system As String = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
    Dim HKCU_Polices_path_desktop As String = "Software\Microsoft\Windows\CurrentVersion\Policies\ActiveDesktop"

    ''' <summary>
    ''' Creates the panel on the first call and returns that same object on every later call, so the
    ''' host always shows one shared panel.
    ''' </summary>
    Public Shared Function CreateInstance() As panel_system_security
        If (panelInstance Is Nothing) Then
            panelInstance = New panel_system_security()
        End If

        Return panelInstance
    End Function

    ''' <summary>
    ''' Fits the shared panel to the host control's current size. If CreateInstance has not run yet,
    ''' it does nothing.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)

        If Not (panelInstance Is Nothing) Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub
    Private Sub get_folder_options()
        ' HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer
        Try
            ' The name is lowercased before lookup. Registry value names are case-insensitive on
            ' Windows, so this still matches the mixed-case name that set_reg_values writes.
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path, Trim(LCase("NoFolderOptions")))
            ' The String result is converted to a number for this comparison. A value of 1 ticks
            ' the box. Any other value, a non-numeric result, or an exception from the read leaves
            ' the box unchecked through the Catch.
            If result = 1 Then
                chk_folder_options.Checked = True
            Else
                chk_folder_options.Checked = False
            End If
        Catch ex As Exception
            chk_folder_options.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as get_folder_options, for the NoViewContextMenu value under the Explorer
    ''' policy key.
    ''' </summary>
    Private Sub get_contextmenus_options()
        ' HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer 
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path, Trim(LCase("NoViewContextMenu")))
            If result = 1 Then
                chk_context_menus.Checked = True
            Else
                chk_context_menus.Checked = False
            End If
        Catch ex As Exception
            chk_context_menus.Checked = False
        End Try
    End Sub
    Private Sub get_security_tab_options()
        ' HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path, Trim(LCase("NoSecurityTab")))
            If result = 1 Then
                chk_security_tab.Checked = True
            Else
                chk_security_tab.Checked = False
            End If
        Catch ex As Exception
            chk_security_tab.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads from the ActiveDesktop policy key rather than the Explorer key.
    ''' </summary>
    Private Sub get_change_wallpaper_options()
        'Poate restriction Change Wallpaper
        Try
            ' The casing here differs from the write in set_reg_values. Both refer to the same
            ' value because name lookup ignores case.
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path_desktop, Trim(LCase("NoChangingWallPaper")))
            If result = 1 Then
                chk_restrict_change_wp.Checked = True
            Else
                chk_restrict_change_wp.Checked = False
            End If
        Catch ex As Exception
            chk_restrict_change_wp.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads NoDispAppearancePage from the System policy key. Only a value of 1 ticks the box.
    ''' </summary>
    Private Sub get_color_app_options()
        'Punem restriction Change Color and Appearance
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path_system, Trim(LCase("NoDispAppearancePage")))
            If result = 1 Then
                chk_disable_color_app.Checked = True
            Else
                chk_disable_color_app.Checked = False
            End If
        Catch ex As Exception
            chk_disable_color_app.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the policy flags, this setting lives in Explorer\Advanced, not under Policies.
    ''' </summary>
    Private Sub get_hidden_files_options()
        ' Punem force hidden on files. 
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", Trim(LCase("Hidden")))
            ' Here 2 counts as checked, not 1. set_reg_values writes 2 for checked and 1 for
            ' unchecked, so a stored 1 reads back as unchecked.
            If result = 2 Then
                chk_Files_hidden.Checked = True
            Else
                chk_Files_hidden.Checked = False
            End If
        Catch ex As Exception
            chk_Files_hidden.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads LockTaskbar from the Explorer policy key. Only 1 ticks the box.
    ''' </summary>
    Private Sub get_taskbar_lock_options()
        ' Taskbar lock policy. 
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path, Trim(LCase("LockTaskbar")))
            If result = 1 Then
                chk_tb_lock.Checked = True
            Else
                chk_tb_lock.Checked = False
            End If
        Catch ex As Exception
            chk_tb_lock.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads NoTrayContextMenu from the Explorer policy key. Only 1 ticks the box.
    ''' </summary>
    Private Sub get_taskbar_contextmenu_options()
        ' Punem noi context menu
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path, Trim(LCase("NoTrayContextMenu")))
            If result = 1 Then
                chk_tb_con_menu.Checked = True
            Else
                chk_tb_con_menu.Checked = False
            End If
        Catch ex As Exception
            chk_tb_con_menu.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads NoControlPanel from the Explorer policy key. Only 1 ticks the box.
    ''' </summary>
    Private Sub get_cpl_options()
        'get the control panel options
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path, Trim(LCase("NoControlPanel")))
            If result = 1 Then
                chk_cpl.Checked = True
            Else
                chk_cpl.Checked = False
            End If
        Catch ex As Exception
            chk_cpl.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads DisableTaskMgr from the System policy key. Only 1 ticks the box.
    ''' </summary>
    Private Sub get_taskmgr_options()
        ' HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\System   DisableTaskMgr
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path_system, Trim(LCase("DisableTaskMgr")))
            If result = 1 Then
                chk_task_mgr.Checked = True
            Else
                chk_task_mgr.Checked = False
            End If
        Catch ex As Exception
            chk_task_mgr.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads DisableRegistryTools from the System policy key. Only 1 ticks the box.
    ''' </summary>
    Private Sub get_regtools_options()
        'HKCU\Software\Microsoft\Windows\CurrentVersion\Policies\System   DisableRegistryTools
        Try
            Dim result As String = operations.get_reg_value(Registry.CurrentUser, HKCU_Polices_path_system, Trim(LCase("DisableRegistryTools")))
            If result = 1 Then
                chk_reg_edit.Checked = True
            Else
                chk_reg_edit.Checked = False
            End If
        Catch ex As Exception
            chk_reg_edit.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Turns every checkbox into its registry state, one setting per block. A checked box writes
    ''' DWORD 1 (2 for the hidden-files setting). An unchecked box deletes the value, so the setting
    ''' goes back to having no value at all.
    ''' </summary>
    Public Sub set_reg_values()
        ' SETTING FOLDER OPTIONS FOR CURRENT USER
        If chk_folder_options.Checked Then
            ' Writes the DWORD that get_folder_options later reads back as 1.
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path, "NoFolderOptions", 1, RegistryValueKind.DWord)
        Else
            ' Unchecked deletes the value rather than writing 0. After this, get_folder_options
            ' reads no 1 and shows the box unchecked.
            operations.delete_values_current_user(HKCU_Polices_path, "NoFolderOptions")
        End If
        ' Setting Context Menus for the current user
        If chk_context_menus.Checked Then
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path, "NoViewContextMenu", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path, "NoViewContextMenu")
        End If
        ' Seting disable the Security Tab for current user
        If chk_security_tab.Checked Then
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path, "NoSecurityTab", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path, "NoSecurityTab")
        End If
        ' Setting disable change the wallpaper.
        If chk_restrict_change_wp.Checked Then
            ' Goes to the ActiveDesktop key, the same key get_change_wallpaper_options reads.
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path_desktop, "NoChangingWallpaper", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path_desktop, "NoChangingWallpaper")
        End If
        ' Punem disable changing color and appearance
        If chk_disable_color_app.Checked Then
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path_system, "NoDispAppearancePage", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path_system, "NoDispAppearancePage")
        End If
        ' Setting hide files changed on the current user
        If chk_Files_hidden.Checked Then
            ' Checked stores 2, matching the comparison in get_hidden_files_options.
            operations.set_regvalue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Hidden", 2, RegistryValueKind.DWord)
        Else
            ' This setting is never deleted. Unchecked stores 1, which get_hidden_files_options
            ' shows as unchecked.
            operations.set_regvalue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Hidden", 1, RegistryValueKind.DWord)
        End If
        ' Setting Taskbar Locking for current user 
        If chk_tb_lock.Checked Then
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path, "LockTaskbar", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path, "LockTaskbar")
        End If
        ' Setting disable Taskbar Context Menu for current user
        If chk_tb_con_menu.Checked Then
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path, "NoTrayContextMenu", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path, "NoTrayContextMenu")
        End If
        ' Restrict control panel for the current user
        If chk_cpl.Checked Then
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path, "NoControlPanel", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path, "NoControlPanel")
        End If
        ' Restrict regedit for the current user
        If chk_reg_edit.Checked Then
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path_system, "DisableRegistryTools", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path_system, "DisableRegistryTools")
        End If
        ' Disable task manager
        If chk_task_mgr.Checked Then
            operations.set_regvalue(Registry.CurrentUser, HKCU_Polices_path_system, "DisableTaskmgr", 1, RegistryValueKind.DWord)
        Else
            operations.delete_values_current_user(HKCU_Polices_path_system, "DisableTaskmgr")
        End If
    End Sub
    ''' <summary>
    ''' Only resets the checkboxes. The registry is not touched; delete_fields does that part.
    ''' </summary>
    Public Sub uncheck_clear_fields()
        chk_context_menus.Checked = False
        chk_cpl.Checked = False
        chk_disable_color_app.Checked = False
        chk_Files_hidden.Checked = False
        chk_folder_options.Checked = False
        chk_reg_edit.Checked = False
        chk_restrict_change_wp.Checked = False
        chk_security_tab.Checked = False
        chk_task_mgr.Checked = False
        chk_tb_con_menu.Checked = False
        chk_tb_lock.Checked = False
    End Sub

    ''' <summary>
    ''' Clears the same values that set_reg_values can write, without reading any checkbox. The
    ''' hidden-files value is set to 1 rather than deleted, as in the unchecked branch of
    ''' set_reg_values.
    ''' </summary>
    Public Sub delete_fields()
        operations.delete_values_current_user(HKCU_Polices_path, "NoFolderOptions")
        operations.delete_values_current_user(HKCU_Polices_path, "NoViewContextMenu")
        operations.delete_values_current_user(HKCU_Polices_path, "NoSecurityTab")
        operations.delete_values_current_user(HKCU_Polices_path_desktop, "NoChangingWallpaper")
        operations.delete_values_current_user(HKCU_Polices_path_system, "NoDispAppearancePage")
        operations.set_regvalue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Hidden", 1, RegistryValueKind.DWord)
        operations.delete_values_current_user(HKCU_Polices_path, "LockTaskbar")
        operations.delete_values_current_user(HKCU_Polices_path, "NoTrayContextMenu")
        operations.delete_values_current_user(HKCU_Polices_path, "NoControlPanel")
        operations.delete_values_current_user(HKCU_Polices_path_system, "DisableRegistryTools")
        operations.delete_values_current_user(HKCU_Polices_path_system, "DisableTaskmgr")
    End Sub
    ''' <summary>
    ''' Loads each setting from the registry into its checkbox, so the form opens showing the
    ''' current stored state. Each read is independent, so their order does not matter.
    ''' </summary>
    Private Sub frm_windows_components_lock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        get_folder_options()
        get_contextmenus_options()
        get_security_tab_options()
        get_hidden_files_options()
        get_cpl_options()
        get_regtools_options()
        get_taskmgr_options()
        get_change_wallpaper_options()
        get_color_app_options()
        get_taskbar_lock_options()
        get_taskbar_contextmenu_options()
    End Sub
    ''' <summary>
    ''' Writes all values first, then calls restart_the_explorer once with the final state in place.
    ''' </summary>
    Private Sub but_add_app_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_add_app.Click
        set_reg_values()
        operations.restart_the_explorer()
    End Sub

    Private Sub group_main_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles group_main.Enter

    End Sub

    ''' <summary>
    ''' Clears the boxes so the form matches the registry after delete_fields runs, then calls
    ''' restart_the_explorer once at the end.
    ''' </summary>
    Private Sub but_remove_app_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_remove_app.Click
        uncheck_clear_fields()
        delete_fields()
        operations.restart_the_explorer()
    End Sub

    Private Sub chk_tb_lock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_tb_lock.CheckedChanged

    End Sub
End Class
