' Sets path to the Windows system directory reported by WMI, and path2 to the Program Files
' folder.
Imports Microsoft.Win32
Imports System.management


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Sub get_system32_folder()

        Dim querySearch As New Management.ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem")
        For Each queryObj As Management.ManagementObject In querySearch.Get
            ' Each returned instance overwrites path, so the last one wins; with none, path keeps
            ' its earlier value.
            path = queryObj("systemdirectory").ToString
        Next
        path2 = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
    End Sub
End Class
