' Applies drive and USB restrictions through Windows registry policy values, and offers general
' helpers to read, write and delete registry values. The drive methods write bitmask DWords to the
' Explorer policy key under LocalMachine. The USB methods switch the Start value of the USBSTOR
' service. Each writer opens or creates its key, writes one value, reports any exception in a
' message box and closes the key in Finally. restart_the_explorer asks whether to restart Explorer
' so that saved settings take effect without restarting Windows.
Imports Microsoft.Win32
Public Class class_lock_hide_disks
    Public Sub restart_the_explorer()
        Dim restart_explorer As String = MsgBox("The Settings have been saved! Do you want to settings to taken effect without restarting windows? " & vbNewLine & "Explorer will closed only", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm")

        ' Answering No leaves the running Explorer untouched, so the new policies show only after
        ' a later restart.
        If restart_explorer = vbNo Then Exit Sub
        ' The old Explorer is ended before the new one starts. Where tskill or explorer is missing
        ' (a Windows edition without tskill, or no Windows), Shell throws and the user is told.
        Try
            Shell("tskill explorer", AppWinStyle.MinimizedFocus, False)
            Shell("explorer", AppWinStyle.MinimizedFocus, False)
        Catch ex As Exception
            MsgBox("Failed to restart the explorer! " & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' disk_number is a drive bitmask: bit 0 is A:, bit 1 is B:, and so on. Blocking C: and D: is 4
    ''' + 8 = 12, and 0 clears the block. The value must fit a DWord, or SetValue throws and the
    ''' Catch reports it.
    ''' </summary>
    Public Sub set_locked_disks(ByVal disk_number As Double)
        Dim RegKeyOne As RegistryKey = Nothing
        Try

            ' Writing under LocalMachine needs administrator rights; without them the value stays
            ' unchanged and the user is told.
            RegKeyOne = Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", _
             RegistryKeyPermissionCheck.ReadWriteSubTree)
            RegKeyOne.SetValue("NoViewOnDrive", disk_number, RegistryValueKind.DWord)
        Catch ex As Exception
            MsgBox("Failed to lock the disk!" & ex.Message)
        Finally
            If Not RegKeyOne Is Nothing Then
                RegKeyOne.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same bitmask as set_locked_disks. NoDrives only hides the drives from
    ''' Explorer's view; NoViewOnDrive blocks opening them.
    ''' </summary>
    Public Sub set_hidden_disks(ByVal disk_number As Double)
        Dim RegKeyOne As RegistryKey = Nothing
        Try

            RegKeyOne = Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", _
             RegistryKeyPermissionCheck.ReadWriteSubTree)
            RegKeyOne.SetValue("NoDrives", disk_number, RegistryValueKind.DWord)
        Catch ex As Exception
            MsgBox("Failed to lock the disk!" & ex.Message)
        Finally
            If Not RegKeyOne Is Nothing Then
                RegKeyOne.Close()
            End If
        End Try
    End Sub
    Public Sub disable_usb()
        Dim RegKeyOne As RegistryKey = Nothing
        Try

            RegKeyOne = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\services\USBSTOR", _
             RegistryKeyPermissionCheck.ReadWriteSubTree)
            ' A service Start value of 4 disables the USB storage driver, so USB drives are not
            ' mounted.
            RegKeyOne.SetValue("Start", 4, RegistryValueKind.DWord)
        Catch ex As Exception
            MsgBox("Failed to lock the disk!" & ex.Message)
        Finally
            If Not RegKeyOne Is Nothing Then
                RegKeyOne.Close()
            End If
        End Try
    End Sub
    Public Sub enable_usb()
        Dim RegKeyOne As RegistryKey = Nothing
        Try

            RegKeyOne = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\services\USBSTOR", _
             RegistryKeyPermissionCheck.ReadWriteSubTree)
            ' A Start value of 3 returns the driver to on-demand loading, which lets USB drives
            ' mount again.
            RegKeyOne.SetValue("Start", 3, RegistryValueKind.DWord)
        Catch ex As Exception
            MsgBox("Failed to lock the disk!" & ex.Message)
        Finally
            If Not RegKeyOne Is Nothing Then
                RegKeyOne.Close()
            End If
        End Try
    End Sub
    Public Function get_reg_value(ByVal reg_source As Microsoft.Win32.RegistryKey, ByVal Regkey As String, ByVal return_value As String)
        Dim subKey As Microsoft.Win32.RegistryKey
        Dim result As String
        ' The key is opened read-only, relative to whichever hive the caller passes. For example,
        ' " nodrives " is trimmed and then matches a stored "NoDrives".
        subKey = reg_source.OpenSubKey(Regkey)
        ' Registry value names ignore case (callers pass them lowercased); Mono's registry does not,
        ' so the stored name is matched without case. A missing value returns Nothing.
        result = subKey.GetValue(If(Array.Find(subKey.GetValueNames(), Function(n) String.Compare(n, Trim(return_value), True) = 0), Trim(return_value)))
        Return result

    End Function
    ''' <summary>
    ''' data_val is always passed as a String, so for DWord kinds SetValue must convert it. "12" is
    ''' stored as 12, while non-numeric text throws and is reported.
    ''' </summary>
    Public Sub set_regvalue(ByVal reg_main_key As Microsoft.Win32.RegistryKey, ByVal reg_source As String, ByVal data_name As String, ByVal data_val As String, ByVal reg_val_char As Microsoft.Win32.RegistryValueKind)
        Dim key_search As RegistryKey = Nothing
        Try

            key_search = reg_main_key.CreateSubKey(reg_source, RegistryKeyPermissionCheck.ReadWriteSubTree)
            key_search.SetValue(data_name, data_val, reg_val_char)
        Catch ex As Exception
            MsgBox("Failed to save the settings!" & ex.Message)
        Finally
            If Not key_search Is Nothing Then
                key_search.Close()
            End If
        End Try

    End Sub
    Public Sub delete_reg_values_local_machine(ByVal reg_source As String, ByVal data_name As String)
        Try
            ' The key is opened writable because DeleteValue needs write access.
            Dim localMachine = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(reg_source, True)
            ' With False, a value that is already absent is not an error. Any other exception,
            ' such as a missing key or missing rights, is caught, and the method ends without
            ' telling the caller.
            localMachine.DeleteValue(data_name, False)
        Catch ex As Exception
            Dim str = "af"
        End Try
    End Sub
    ''' <summary>
    ''' This forwards to the CurrentUser version, so it never touches LocalMachine.
    ''' </summary>
    Public Sub delete_reg_values(ByVal reg_source As String, ByVal data_name As String)
        delete_values_current_user(reg_source, data_name)
    End Sub
    Public Sub delete_values_current_user(ByVal reg_source As String, ByVal data_name As String)
        Try
            Dim currentuser = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(reg_source, True)
            ' As in the LocalMachine version, an absent value is ignored and other exceptions are
            ' caught without notice.
            currentuser.DeleteValue(data_name, False)
        Catch ex As Exception
            Dim str = "af"
        End Try
    End Sub
End Class
