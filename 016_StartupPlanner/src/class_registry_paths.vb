Imports Microsoft.Win32

''' <summary>
''' Writes and deletes the startup entries: the Run and RunOnce keys of all users (HKLM) and of the
''' current user (HKCU), and their disabled twins Run- and RunOnce-.
''' </summary>
Public Class class_registry_paths

    ''' <summary>
    ''' HKLM and HKCU share these relative paths; the hive handed to create_value or delete_value
    ''' decides which one is touched.
    ''' </summary>
    Private Const run_path As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
    Private Const run_once_path As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"
    ''' <summary>
    ''' Windows launches entries from Run and RunOnce, so a value moved into one of these twin keys
    ''' stays stored but is not among them.
    ''' </summary>
    Private Const run_disabled_path As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-"
    Private Const run_once_disabled_path As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-"

    ''' <summary>
    ''' CreateSubKey opens the key writable, or creates it and any missing parents. SetValue
    ''' replaces a value of the same name, so saving a duplicate name overwrites the old command.
    ''' Access errors propagate to the calling form's Catch, and Using closes the key even when one
    ''' is thrown.
    ''' </summary>
    Private Sub create_value(ByVal hive As RegistryKey, ByVal path As String, ByVal name As String, ByVal cmd As String)
        Using key As RegistryKey = hive.CreateSubKey(path)
            key.SetValue(name, cmd, RegistryValueKind.String)
        End Using
    End Sub

    ''' <summary>
    ''' OpenSubKey gives Nothing for a missing key, and DeleteValue with False ignores a missing
    ''' value, so removing something absent does nothing. Access errors still propagate.
    ''' </summary>
    Private Sub delete_value(ByVal hive As RegistryKey, ByVal path As String, ByVal name As String)
        Using key As RegistryKey = hive.OpenSubKey(path, True)
            If key IsNot Nothing Then key.DeleteValue(name, False)
        End Using
    End Sub

    ''' <summary>
    ''' Each delete method matches one create method path for path. frmedit moves an entry by
    ''' calling one of each.
    ''' </summary>
    Public Sub delete_all_user_run(ByVal name As String)
        delete_value(Registry.LocalMachine, run_path, name)
    End Sub

    Public Sub delete_all_user_run_once(ByVal name As String)
        delete_value(Registry.LocalMachine, run_once_path, name)
    End Sub

    Public Sub delete_all_user_run_disabled(ByVal name As String)
        delete_value(Registry.LocalMachine, run_disabled_path, name)
    End Sub

    Public Sub delete_all_user_run_once_disabled(ByVal name As String)
        delete_value(Registry.LocalMachine, run_once_disabled_path, name)
    End Sub

    Public Sub delete_current_user_run(ByVal name As String)
        delete_value(Registry.CurrentUser, run_path, name)
    End Sub

    Public Sub delete_current_user_run_once(ByVal name As String)
        delete_value(Registry.CurrentUser, run_once_path, name)
    End Sub

    Public Sub delete_current_user_run_disabled(ByVal name As String)
        delete_value(Registry.CurrentUser, run_disabled_path, name)
    End Sub

    Public Sub delete_current_user_run_once_disabled(ByVal name As String)
        delete_value(Registry.CurrentUser, run_once_disabled_path, name)
    End Sub

    Public Sub create_startup_allusers_run(ByVal name As String, ByVal cmd As String)
        create_value(Registry.LocalMachine, run_path, name, cmd)
    End Sub

    ''' <summary>
    ''' Windows removes a RunOnce value after running it once, so an entry written here starts at
    ''' the next logon only.
    ''' </summary>
    Public Sub create_startup_allusers_run_once(ByVal name As String, ByVal cmd As String)
        create_value(Registry.LocalMachine, run_once_path, name, cmd)
    End Sub

    Public Sub create_startup_allusers_run_disabled(ByVal name As String, ByVal cmd As String)
        create_value(Registry.LocalMachine, run_disabled_path, name, cmd)
    End Sub

    Public Sub create_startup_allusers_run_once_disabled(ByVal name As String, ByVal cmd As String)
        create_value(Registry.LocalMachine, run_once_disabled_path, name, cmd)
    End Sub

    ''' <summary>
    ''' The current-user writes need no rights beyond the user's own HKCU.
    ''' </summary>
    Public Sub create_startup_current_user_run(ByVal name As String, ByVal cmd As String)
        create_value(Registry.CurrentUser, run_path, name, cmd)
    End Sub

    Public Sub create_startup_current_user_run_once(ByVal name As String, ByVal cmd As String)
        create_value(Registry.CurrentUser, run_once_path, name, cmd)
    End Sub

    Public Sub create_startup_current_user_run_disabled(ByVal name As String, ByVal cmd As String)
        create_value(Registry.CurrentUser, run_disabled_path, name, cmd)
    End Sub

    Public Sub create_startup_current_user_run_once_disabled(ByVal name As String, ByVal cmd As String)
        create_value(Registry.CurrentUser, run_once_disabled_path, name, cmd)
    End Sub

End Class
