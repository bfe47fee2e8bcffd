Imports Microsoft.Win32

''' <summary>
''' Clears Windows' own traces for the current user: the registry lists Explorer keeps under
''' HKEY_CURRENT_USER and the folders where it keeps recent items, jump lists, temporary files and
''' the Recycle Bin. Every method swallows its own errors (a missing key or folder is nothing to
''' clean), as Clean_Software_History does, because the caller always writes "Success!".
''' </summary>
Public Class Clean_Temp

    Private explorer_location As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"

    ''' <summary>
    ''' Removes every value under the key, whatever its name; the key itself stays.
    ''' </summary>
    Private Sub delete_all_values(ByVal location As String)
        Dim key As RegistryKey
        Try
            key = Registry.CurrentUser.OpenSubKey(location, True)
            For Each value As String In key.GetValueNames
                key.DeleteValue(value, False)
            Next
            key.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the key with its subkeys; False means a key that is already gone does not raise.
    ''' </summary>
    Private Sub delete_key(ByVal location As String)
        Try
            Registry.CurrentUser.DeleteSubKeyTree(location, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Permanently deletes the files and subfolders inside the folder; the folder itself stays.
    ''' One file in use is passed over and the rest go on.
    ''' </summary>
    Private Sub delete_folder_content(ByVal dir As String)
        Try
            For Each file_name As String In My.Computer.FileSystem.GetFiles(dir, FileIO.SearchOption.SearchTopLevelOnly, "*")
                Try
                    My.Computer.FileSystem.DeleteFile(file_name)
                Catch ex As Exception

                End Try
            Next
            For Each sub_dir As String In My.Computer.FileSystem.GetDirectories(dir, FileIO.SearchOption.SearchTopLevelOnly)
                Try
                    My.Computer.FileSystem.DeleteDirectory(sub_dir, FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The clipboard needs a single-threaded apartment, and the cleaners run on worker threads.
    ''' </summary>
    Public Sub clean_clip_board()
        Try
            Dim sta As New System.Threading.Thread(AddressOf My.Computer.Clipboard.Clear)
            sta.SetApartmentState(System.Threading.ApartmentState.STA)
            sta.Start()
            sta.Join()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub delete_mmc()
        delete_all_values("Software\Microsoft\Microsoft Management Console\Recent File List")
    End Sub

    ''' <summary>
    ''' Windows 7 keeps the icon cache in IconCache.db in the local application data folder;
    ''' Explorer builds it again.
    ''' </summary>
    Public Sub rebuild_icon_cache()
        Try
            My.Computer.FileSystem.DeleteFile(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\IconCache.db")
        Catch ex As Exception

        End Try
    End Sub

    Public Sub clean_common_dialog_history()
        delete_key(explorer_location & "\ComDlg32\OpenSavePidlMRU")
        delete_key(explorer_location & "\ComDlg32\LastVisitedPidlMRU")
        delete_key(explorer_location & "\ComDlg32\CIDSizeMRU")
    End Sub

    Public Sub clean_searbox_suggestions()
        delete_key(explorer_location & "\WordWheelQuery")
    End Sub

    Public Sub delete_last_key_in_registry()
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Applets\Regedit", True)
            key.DeleteValue("LastKey", False)
            key.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub clean_explorer_registry_stream()
        delete_key(explorer_location & "\Streams")
        delete_key(explorer_location & "\StreamMRU")
    End Sub

    ''' <summary>
    ''' The Desktop Background page's list of picture locations.
    ''' </summary>
    Public Sub delete_desktop_recent_folder()
        delete_all_values(explorer_location & "\Wallpapers\Images")
    End Sub

    Public Sub typed_explorer_suggestions_clean()
        delete_all_values(explorer_location & "\TypedPaths")
    End Sub

    Public Sub clean_run_history()
        delete_all_values(explorer_location & "\RunMRU")
    End Sub

    ''' <summary>
    ''' The notification area's past icons; Explorer shows them again after its next start.
    ''' </summary>
    Public Sub clean_customize_notifications_history()
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\TrayNotify", True)
            key.DeleteValue("IconStreams", False)
            key.DeleteValue("PastIconsStream", False)
            key.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub clean_jumplist()
        Dim recent As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Recent"
        delete_folder_content(recent & "\AutomaticDestinations")
        delete_folder_content(recent & "\CustomDestinations")
    End Sub

    ''' <summary>
    ''' The Start menu's and taskbar's list of recently opened documents.
    ''' </summary>
    Public Sub delete_recent_items()
        delete_key(explorer_location & "\RecentDocs")
    End Sub

    ''' <summary>
    ''' The shortcuts in the user's Recent folder; its subfolders (the jump lists) stay.
    ''' </summary>
    Public Sub clean_recent_files()
        Try
            For Each file_name As String In My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Recent), FileIO.SearchOption.SearchTopLevelOnly, "*.lnk")
                Try
                    My.Computer.FileSystem.DeleteFile(file_name)
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each fixed drive keeps its Recycle Bin in the hidden "$Recycle.Bin" folder at its root.
    ''' </summary>
    Public Sub EmptyRecycleBin()
        For Each drive As System.IO.DriveInfo In My.Computer.FileSystem.Drives
            If drive.DriveType = System.IO.DriveType.Fixed Then
                Try
                    For Each bin As String In My.Computer.FileSystem.GetDirectories(drive.RootDirectory.FullName & "$Recycle.Bin")
                        delete_folder_content(bin)
                    Next
                Catch ex As Exception

                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' The current user's temporary folder.
    ''' </summary>
    Public Sub clean_temp_files()
        delete_folder_content(System.IO.Path.GetTempPath())
    End Sub

End Class
