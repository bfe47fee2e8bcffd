Imports Microsoft.Win32

''' <summary>
''' Clears Internet Explorer's traces for the current user: the folders where it keeps cookies,
''' history and temporary files, and the IntelliForms registry stores for form data and saved
''' passwords. Every method swallows its own errors (a folder or key that is not there is nothing
''' to clear), as Clean_Software_History does, because the caller always writes "Success!".
''' </summary>
Public Class Clean_IE

    Private intelliforms_location As String = "Software\Microsoft\Internet Explorer\IntelliForms"

    ''' <summary>
    ''' Permanently deletes the files and subfolders inside the folder; the folder itself stays.
    ''' A file in use is passed over and the rest go on.
    ''' </summary>
    Private Sub delete_folder_content(ByVal folder As Environment.SpecialFolder)
        Try
            Dim dir As String = Environment.GetFolderPath(folder)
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
    ''' Removes every value under the IntelliForms store; the key itself stays.
    ''' </summary>
    Private Sub delete_store(ByVal store As String)
        Try
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(intelliforms_location & "\" & store, True)
            For Each value As String In key.GetValueNames
                key.DeleteValue(value, False)
            Next
            key.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Clear_Cookies()
        delete_folder_content(Environment.SpecialFolder.Cookies)
    End Sub

    ''' <summary>
    ''' AutoComplete entries typed into web forms.
    ''' </summary>
    Public Sub Clear_Form_Data()
        delete_store("Storage1")
    End Sub

    Public Sub Clear_History()
        delete_folder_content(Environment.SpecialFolder.History)
    End Sub

    ''' <summary>
    ''' User names and passwords AutoComplete saved for web sites.
    ''' </summary>
    Public Sub Clear_Saved_Passwords()
        delete_store("Storage2")
    End Sub

    Public Sub Clear_Temp_Files()
        delete_folder_content(Environment.SpecialFolder.InternetCache)
    End Sub

End Class
