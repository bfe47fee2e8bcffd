Imports Microsoft.Win32
''' <summary>
''' The registry helper of 002 file_type_icons and 013 General_Settings. set_regvalue (a name of
''' Nothing writes the key's default value) and restart_the_explorer are those of its near twin,
''' 018's class_lock_hide_disks.
''' </summary>
Public Class set_reg_values
    Inherits class_lock_hide_disks

    ''' <summary>
    ''' 013 passes keys under HKEY_CURRENT_USER, 002 the file-type keys under HKEY_CLASSES_ROOT: the
    ''' value is deleted from whichever of the two holds the key. A missing value is no error.
    ''' </summary>
    Public Sub delete_values(ByVal reg_source As String, ByVal data_name As String)
        delete_values_current_user(reg_source, data_name)
        Try
            Registry.ClassesRoot.OpenSubKey(reg_source, True).DeleteValue(data_name, False)
        Catch ex As Exception
        End Try
    End Sub
End Class
