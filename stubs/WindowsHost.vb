' Stand-in for the Windows host these programs were written for (see DESIGN.md, "Windows, and
' what stands in for it here"). Linked into every part by Directory.Build.props.
' (1) My.Computer.Info.OSFullName: on Windows the real name; elsewhere the name of the Windows 7
'     host this stands in for, so check_os lets the program run.
' (2) At the program's start, the registry keys every Windows 7 has and the code opens without a
'     check are created, empty, where they are missing (no values, no data).
' (3) At the program's start, off Windows, the Explorer "Shell Folders" values the suite reads are
'     written where missing, each from this machine's own folder for it; a folder Mono gives as ""
'     stays absent, so the code's own "Unavailable" shows. A value already present is kept.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly host_info As New HostComputerInfo()

        Public Shadows ReadOnly Property Info() As HostComputerInfo
            Get
                Return host_info
            End Get
        End Property
    End Class

    Friend Class HostComputerInfo
        Inherits Global.Microsoft.VisualBasic.Devices.ComputerInfo

        Public Shadows ReadOnly Property OSFullName() As String
            Get
                If System.Environment.OSVersion.Platform = System.PlatformID.Win32NT Then Return MyBase.OSFullName
                Return "Microsoft Windows 7 Ultimate"
            End Get
        End Property
    End Class

    Partial Friend Class MyApplication

        Friend Shared ReadOnly WindowsKeys As String() = {
            "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run",
            "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\RunOnce",
            "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run",
            "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce",
            "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall",
            "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced",
            "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer",
            "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer",
            "HKEY_CURRENT_USER\Control Panel\Desktop",
            "HKEY_CURRENT_USER\Control Panel\Mouse",
            "HKEY_CURRENT_USER\Control Panel\Keyboard",
            "HKEY_CLASSES_ROOT\*\shell",
            "HKEY_CLASSES_ROOT\Directory\shell",
            "HKEY_CLASSES_ROOT\Directory\Background\shell",
            "HKEY_CLASSES_ROOT\Drive\shell"}

        Private Shared ReadOnly ShellFolders As New System.Collections.Generic.Dictionary(Of String, System.Environment.SpecialFolder) From {
            {"Fonts", System.Environment.SpecialFolder.Fonts},
            {"AppData", System.Environment.SpecialFolder.ApplicationData},
            {"Local AppData", System.Environment.SpecialFolder.LocalApplicationData},
            {"My Video", System.Environment.SpecialFolder.MyVideos},
            {"Favorites", System.Environment.SpecialFolder.Favorites},
            {"Recent", System.Environment.SpecialFolder.Recent},
            {"Startup", System.Environment.SpecialFolder.Startup},
            {"Cookies", System.Environment.SpecialFolder.Cookies},
            {"History", System.Environment.SpecialFolder.History},
            {"Cache", System.Environment.SpecialFolder.InternetCache}}

        Private Sub WindowsHost_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            CreateWindowsKeys()
        End Sub

        Friend Shared Sub CreateWindowsKeys()
            For Each key_path As String In WindowsKeys
                Dim hive_name As String = key_path.Substring(0, key_path.IndexOf("\"c))
                Dim hive As Global.Microsoft.Win32.RegistryKey = Global.Microsoft.Win32.Registry.CurrentUser
                If hive_name = "HKEY_LOCAL_MACHINE" Then hive = Global.Microsoft.Win32.Registry.LocalMachine
                If hive_name = "HKEY_CLASSES_ROOT" Then hive = Global.Microsoft.Win32.Registry.ClassesRoot
                Dim sub_path As String = key_path.Substring(hive_name.Length + 1)
                Using key As Global.Microsoft.Win32.RegistryKey = hive.OpenSubKey(sub_path)
                    If key Is Nothing Then hive.CreateSubKey(sub_path).Close()
                End Using
            Next
            If System.Environment.OSVersion.Platform = System.PlatformID.Win32NT Then Return
            Using key As Global.Microsoft.Win32.RegistryKey = Global.Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders")
                For Each folder As System.Collections.Generic.KeyValuePair(Of String, System.Environment.SpecialFolder) In ShellFolders
                    Dim folder_path As String = System.Environment.GetFolderPath(folder.Value)
                    If folder_path <> "" AndAlso key.GetValue(folder.Key) Is Nothing Then key.SetValue(folder.Key, folder_path)
                Next
            End Using
        End Sub

    End Class

End Namespace
