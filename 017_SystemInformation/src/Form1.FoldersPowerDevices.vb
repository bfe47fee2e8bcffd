' Fills the form's folder, power, input-device, sound and video displays. Folder paths come from
' the Shell Folders registry key and from My.Computer special directories, power state comes from
' SystemInformation.PowerStatus, and device details come from WMI queries run through
' ManagementObjectSearcher, one loop pass per returned instance. The list methods append subitems
' to fixed row indexes, so each list must already hold those rows and must be cleared before it is
' filled again. keyboard_info clears lst_about_keyboard_mouse for both itself and mouse_info, and
' video_info clears lst_about_video for itself and monitor_info, so each pair must run in that
' order.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the second column of rows 0 to 21 of ListView1, so the list must already hold at least
    ''' 22 rows. Each call replaces the subitems of the call before. A value name missing from the Shell
    ''' Folders key shows as "Unavailable".
    ''' </summary>
    Private Sub system_folders()
        ' Must run before any Add, because SubItems.Add appends another column to a row instead of
        ' overwriting the one already there.
        clear_values(ListView1)
        TextBox1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Fonts", "Unavailable")
        ' Rows filled from SpecialDirectories or Environment have no "Unavailable" fallback, and
        ' this method catches no exception they raise.
        ListView1.Items(0).SubItems.Add(My.Computer.FileSystem.SpecialDirectories.Desktop)
        ListView1.Items(1).SubItems.Add(My.Computer.FileSystem.SpecialDirectories.ProgramFiles)
        ' Takes the first three characters of the Fonts path as the drive root, so
        ' "C:\Windows\Fonts" gives "C:\" and the row shows "C:\Windows".
        ListView1.Items(2).SubItems.Add(Mid(TextBox1.Text, 1, 3) & "Windows")
        ListView1.Items(3).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Fonts", "Unavailable"))
        ListView1.Items(4).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "AppData", "Unavailable"))
        ListView1.Items(5).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Cookies", "Unavailable"))
        ListView1.Items(6).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "History", "Unavailable"))
        ListView1.Items(7).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Cache", "Unavailable"))
        ListView1.Items(8).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Local AppData", "Unavailable"))
        ListView1.Items(9).SubItems.Add(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        ListView1.Items(10).SubItems.Add(My.Computer.FileSystem.SpecialDirectories.MyMusic)
        ListView1.Items(11).SubItems.Add(My.Computer.FileSystem.SpecialDirectories.MyPictures)
        ListView1.Items(12).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "My Video", "Unavailable"))
        ListView1.Items(13).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Favorites", "Unavailable"))
        ListView1.Items(14).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Recent", "Unavailable"))
        ListView1.Items(15).SubItems.Add(My.Computer.FileSystem.SpecialDirectories.Programs)
        ListView1.Items(16).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Startup", "Unavailable"))
        ListView1.Items(17).SubItems.Add(Environment.SystemDirectory)
        ListView1.Items(18).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Administrative Tools", "Unavailable"))
        ListView1.Items(19).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Templates", "Unavailable"))
        ListView1.Items(20).SubItems.Add(My.Computer.FileSystem.SpecialDirectories.Temp)
        ListView1.Items(21).SubItems.Add(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "CD Burning", "Unavailable"))
    End Sub

    Private Sub pwr_status()
        ' As on the disk page, a status the platform cannot give (Mono: NotImplementedException)
        ' shows every field as "Unavailable".
        On Error GoTo theerror

        ' Any error in these five reads jumps to theerror, which then overwrites even the labels
        ' already filled.
        lbl_pwr_charge_status.Text = SystemInformation.PowerStatus.BatteryChargeStatus().ToString()
        lbl_pwr_full_lifetime.Text = SystemInformation.PowerStatus.BatteryFullLifetime().ToString()
        ' BatteryLifePercent is a fraction from 0 to 1, so a battery at 85 percent shows as
        ' "0.85".
        lbl_pwr_lifepercent.Text = SystemInformation.PowerStatus.BatteryLifePercent().ToString()
        lbl_pwr_linestatus.Text = SystemInformation.PowerStatus.PowerLineStatus().ToString()
        ' BatteryFullLifetime and BatteryLifeRemaining are in seconds and report -1 when the value
        ' is unknown.
        lbl_pwr_remain.Text = SystemInformation.PowerStatus.BatteryLifeRemaining().ToString()

        ' Keeps the success path from falling through into the handler and resetting every label.
        Exit Sub
theerror:
        lbl_pwr_charge_status.Text = "Unavailable"
        lbl_pwr_full_lifetime.Text = "Unavailable"
        lbl_pwr_lifepercent.Text = "Unavailable"
        lbl_pwr_linestatus.Text = "Unavailable"
        lbl_pwr_remain.Text = "Unavailable"
    End Sub

    Public Sub keyboard_info()
        clear_values(lst_about_keyboard_mouse)
        Dim searcher As System.Management.ManagementObjectSearcher = New System.Management.ManagementObjectSearcher(New _
        System.Management.SelectQuery("Win32_Keyboard"))
        ' Each keyboard that WMI returns adds one more column to rows 0 to 2, so two keyboards
        ' give each row two values side by side.
        For Each queryObj As Management.ManagementObject In searcher.Get()
            lst_about_keyboard_mouse.Items(0).SubItems.Add(queryObj("Description")).ToString()

            lst_about_keyboard_mouse.Items(1).SubItems.Add(queryObj("NumberOfFunctionKeys")).ToString()

            lst_about_keyboard_mouse.Items(2).SubItems.Add(queryObj("DeviceID")).ToString()

        Next
    End Sub

    Public Sub mouse_info()

        ' Never clears the list. It relies on keyboard_info having cleared
        ' lst_about_keyboard_mouse first, since rows 3 to 8 belong to the same list.
        Dim searcher As System.Management.ManagementObjectSearcher = New System.Management.ManagementObjectSearcher(New _
        System.Management.SelectQuery("Win32_PointingDevice"))
        ' As with keyboards, each pointing device adds another column to rows 3 to 8.
        For Each queryObj As Management.ManagementObject In searcher.Get()
            lst_about_keyboard_mouse.Items(3).SubItems.Add(queryObj("Name")).ToString()

            lst_about_keyboard_mouse.Items(4).SubItems.Add(queryObj("Manufacturer")).ToString()

            lst_about_keyboard_mouse.Items(5).SubItems.Add(queryObj("DeviceInterface")).ToString()
            lst_about_keyboard_mouse.Items(6).SubItems.Add(queryObj("DeviceID")).ToString()
            lst_about_keyboard_mouse.Items(7).SubItems.Add(queryObj("InfFileName")).ToString()
            lst_about_keyboard_mouse.Items(8).SubItems.Add(queryObj("NumberOfButtons")).ToString()

        Next
    End Sub

    Public Sub sound_info()

        Dim searcher As System.Management.ManagementObjectSearcher = New System.Management.ManagementObjectSearcher(New _
        System.Management.SelectQuery("Win32_SoundDevice"))
        ' The labels are overwritten on each pass, so with several sound devices only the last one
        ' returned stays on screen.
        For Each queryObj As Management.ManagementObject In searcher.Get()
            lbl_audio_id.Text = queryObj("DeviceID").ToString()
            ' Convert.ToString turns a null Manufacturer into empty text.
            lbl_audio_manufacturer.Text = Convert.ToString(queryObj("Manufacturer"))
            lbl_audio_name.Text = queryObj("Name").ToString()
            lbl_audio_status.Text = queryObj("Status").ToString()
        Next
    End Sub

    ''' <summary>
    ''' lst_about_video needs at least 19 rows. Rows 10, 13, 17 and 18 are filled once here, the
    ''' rest once per video controller, and rows 14 to 16 by monitor_info.
    ''' </summary>
    Public Sub video_info()
        clear_values(lst_about_video)

        ' The virtual screen spans every monitor, so two 1920x1080 displays side by side show
        ' "3840 X 1080".
        lst_about_video.Items(10).SubItems.Add(SystemInformation.VirtualScreen.Width & " X " & SystemInformation.VirtualScreen.Height).ToString()
        ' BitsPerPixel is that of the primary screen, and the text is joined with no space, so 32
        ' gives "32Bits".
        lst_about_video.Items(13).SubItems.Add(My.Computer.Screen.BitsPerPixel & "Bits").ToString()
        lst_about_video.Items(17).SubItems.Add(SystemInformation.MonitorCount).ToString()
        ' PenWindows is a Boolean, so the row shows "True" or "False".
        lst_about_video.Items(18).SubItems.Add(SystemInformation.PenWindows).ToString()

        Dim searcher As System.Management.ManagementObjectSearcher = New System.Management.ManagementObjectSearcher(New _
       System.Management.SelectQuery("Win32_videocontroller"))
        Dim drvdate As String
        For Each queryObj As Management.ManagementObject In searcher.Get()
            Dim value As String
            ' driverdate is a WMI datetime string laid out as yyyymmdd followed by the time and
            ' offset.
            drvdate = queryObj("driverdate")
            ' Characters 7 to 8 are the day, 5 to 6 the month and 1 to 4 the year, so the string
            ' is rearranged to day/month/year.
            value = Mid(drvdate, 7, 2) & "/" & Mid(drvdate, 5, 2) & "/" & Mid(drvdate, 1, 4)
            lst_about_video.Items(0).SubItems.Add(queryObj("Name")).ToString()
            lst_about_video.Items(1).SubItems.Add("Intel Corporation").ToString()
            lst_about_video.Items(2).SubItems.Add(queryObj("VideoProcessor")).ToString()
            lst_about_video.Items(3).SubItems.Add(queryObj("DriverVersion")).ToString()
            ' Divides the byte count by 1048576 (2^20), so 268435456 bytes shows as "256MB". A
            ' size that is not a whole number of MiB shows a fraction.
            lst_about_video.Items(4).SubItems.Add((Val(queryObj("AdapterRam")) / 1048576) & "MB").ToString()
            lst_about_video.Items(5).SubItems.Add(queryObj("AdapterDacType")).ToString()
            lst_about_video.Items(6).SubItems.Add(queryObj("INFFileName")).ToString()
            lst_about_video.Items(7).SubItems.Add(value).ToString()
            lst_about_video.Items(8).SubItems.Add(queryObj("PNPDeviceID")).ToString()
            lst_about_video.Items(9).SubItems.Add(queryObj("VideoArchitecture")).ToString()
            lst_about_video.Items(11).SubItems.Add(queryObj("CurrentNumberofColors")).ToString()
            ' Appends the unit with no space, so a rate of 60 shows as "60Hz".
            lst_about_video.Items(12).SubItems.Add(queryObj("CurrentRefreshRate") & "Hz").ToString()
        Next
    End Sub

    ''' <summary>
    ''' Never clears the list. It relies on video_info having cleared lst_about_video first, and
    ''' each monitor that WMI returns adds one more column to rows 14 to 16.
    ''' </summary>
    Public Sub monitor_info()
        Dim searcher As System.Management.ManagementObjectSearcher = New System.Management.ManagementObjectSearcher(New _
       System.Management.SelectQuery("Win32_desktopmonitor"))
        For Each queryObj As Management.ManagementObject In searcher.Get()

            lst_about_video.Items(14).SubItems.Add(queryObj("Name").ToString())
            lst_about_video.Items(15).SubItems.Add(queryObj("MonitorManufacturer").ToString())
            ' Convert.ToString turns a null PNPDeviceID into empty text instead of throwing.
            lst_about_video.Items(16).SubItems.Add(Convert.ToString(queryObj("PNPDeviceID")))

        Next

    End Sub

End Class
