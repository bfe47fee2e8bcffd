Imports System.Runtime.InteropServices

''' <summary>
''' shell32's ExtractIcon: the icon at an index of a file (.exe, .dll, .ico).
''' </summary>
Friend NotInheritable Class NativeMethods

    <DllImport("shell32.dll", CharSet:=CharSet.Auto)>
    Friend Shared Function ExtractIcon(ByVal hInst As Integer, ByVal lpszExeFileName As String, ByVal nIconIndex As Integer) As IntPtr
    End Function

End Class
