Imports Microsoft.Win32
''' <summary>
''' The file types registered under HKEY_CLASSES_ROOT, as file_type_icons lists them.
''' </summary>
Public Class RegisteredFileType
    ''' <summary>
    ''' Extension (".txt") to its type's DefaultIcon string ("module,index"): each ".xxx" key whose
    ''' default value names a type that has a DefaultIcon.
    ''' </summary>
    Public Shared Function GetFileTypeAndIcon() As Hashtable
        Dim icons As New Hashtable
        For Each extension As String In Registry.ClassesRoot.GetSubKeyNames()
            If Not extension.StartsWith(".") Then Continue For
            Dim fileType As String = Registry.ClassesRoot.OpenSubKey(extension).GetValue(Nothing)
            If String.IsNullOrEmpty(fileType) Then Continue For
            Using iconKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(fileType & "\DefaultIcon")
                If iconKey IsNot Nothing AndAlso iconKey.GetValue(Nothing) IsNot Nothing Then icons.Add(extension, iconKey.GetValue(Nothing).ToString)
            End Using
        Next
        Return icons
    End Function
End Class
