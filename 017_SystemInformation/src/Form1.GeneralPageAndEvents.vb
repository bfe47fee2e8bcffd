' Fills the General page of a system-information window from WMI queries and My.Computer, and
' handles the form's startup, timers, drive picker and left-hand page links. Each general_* loader
' appends its values as extra columns to one fixed row of lst_general, so general_form_load clears
' those columns before it runs the loaders. Every page link colors its own label, shows one group
' box at (185, 60), hides the rest and calls that page's loaders. Load checks the OS, fills the
' drive list, then runs general_form_load, os_information, os_installed_date and time_count, while
' Activated chooses between this form and frm_pw. Three timers refresh the memory figures, the
' clock and the time since dtBootTime, and picking a drive fills labels that TextChanged handlers
' copy to a second set.
Option Explicit On
Imports System.Management
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '##############################################################################################################################
    '##############################################################################################################################
    '######################################################GENERAL INFO############################################################
    '##############################################################################################################################
    '##############################################################################################################################
    Sub general_keyboard_info()

        Dim mobjObjectSearcher As ManagementObjectSearcher
        Dim mobjManagementObject As ManagementObject
        Dim mobjManagementObjectCollection As ManagementObjectCollection
        Dim mobjQuery As SelectQuery

        ' A SelectQuery given only a class name selects every property of every instance of that
        ' class, and Get runs it. The query, searcher, Get and loop steps repeat in each WMI
        ' loader below, and only the class, property and target row change.
        mobjQuery = New SelectQuery("Win32_Keyboard")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        For Each mobjManagementObject In mobjManagementObjectCollection
            ' SubItems.Add appends, so each keyboard found adds another column (general_form_load
            ' clears the old ones first). A keyboard with no description would throw on ToString.
            lst_general.Items(6).SubItems.Add(mobjManagementObject("description").ToString)
        Next

    End Sub

    Sub general_mouse_info()

        Dim mobjObjectSearcher As ManagementObjectSearcher
        Dim mobjManagementObject As ManagementObject
        Dim mobjManagementObjectCollection As ManagementObjectCollection
        Dim mobjQuery As SelectQuery

        mobjQuery = New SelectQuery("Win32_PointingDevice")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        ' Row 7 gets one column per Win32_PointingDevice instance, so a machine with a touchpad
        ' and an external mouse shows two descriptions side by side.
        For Each mobjManagementObject In mobjManagementObjectCollection
            lst_general.Items(7).SubItems.Add(mobjManagementObject("description").ToString)
        Next

    End Sub

    Sub general_video_info()

        Dim mobjObjectSearcher As ManagementObjectSearcher
        Dim mobjManagementObject As ManagementObject
        Dim mobjManagementObjectCollection As ManagementObjectCollection
        Dim mobjQuery As SelectQuery

        ' VirtualScreen is the bounding box of all displays, while My.Computer.Screen is the
        ' primary screen only. For example, two 1920x1080 monitors side by side at 32 bits give
        ' "3840 X 1080 with 32 Bits Color Depth".
        lst_general.Items(5).SubItems.Add(CStr(SystemInformation.VirtualScreen.Width) & " X " & CStr(SystemInformation.VirtualScreen.Height) & " with " & CStr(My.Computer.Screen.BitsPerPixel) & " Bits Color Depth")


        mobjQuery = New SelectQuery("Win32_videocontroller")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        ' Row 4 gets one column per video controller, and row 3 below gets one per desktop
        ' monitor. Both read the Name property.
        For Each mobjManagementObject In mobjManagementObjectCollection
            lst_general.Items(4).SubItems.Add(mobjManagementObject("Name").ToString)
        Next

        mobjQuery = New SelectQuery("Win32_desktopmonitor")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        For Each mobjManagementObject In mobjManagementObjectCollection
            lst_general.Items(3).SubItems.Add(mobjManagementObject("Name").ToString)
        Next

    End Sub

    Sub general_processor_info()

        Dim mobjObjectSearcher As ManagementObjectSearcher
        Dim mobjManagementObject As ManagementObject
        Dim mobjManagementObjectCollection As ManagementObjectCollection
        Dim mobjQuery As SelectQuery

        mobjQuery = New SelectQuery("Win32_processor")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        ' Row 0 gets one column per Win32_Processor instance, which WMI reports per processor
        ' socket and not per core.
        For Each mobjManagementObject In mobjManagementObjectCollection
            lst_general.Items(0).SubItems.Add(mobjManagementObject("name").ToString)
        Next

    End Sub

    Sub general_bios_info()

        Dim mobjObjectSearcher As ManagementObjectSearcher
        Dim mobjManagementObject As ManagementObject
        Dim mobjManagementObjectCollection As ManagementObjectCollection
        Dim mobjQuery As SelectQuery

        mobjQuery = New SelectQuery("Win32_bios")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        ' Only the manufacturer of each Win32_BIOS instance goes into row 2.
        For Each mobjManagementObject In mobjManagementObjectCollection
            lst_general.Items(2).SubItems.Add(mobjManagementObject("manufacturer").ToString)
        Next

    End Sub

    Sub general_memory_info()

        ' The byte count is turned into text, parsed by Val into a Double, divided by 2^30 and
        ' rounded. For example, 8,482,127,872 bytes gives about 7.90, which shows as "8 GB".
        ' Math.Round rounds an exact .5 to the even neighbour.
        lst_general.Items(1).SubItems.Add(CStr(Math.Round(CDbl(Val((My.Computer.Info.TotalPhysicalMemory.ToString)) / 1073741824))) & " GB")

    End Sub

    Sub general_disk_drive_info()

        Dim mobjObjectSearcher As ManagementObjectSearcher
        Dim mobjManagementObject As ManagementObject
        Dim mobjManagementObjectCollection As ManagementObjectCollection
        Dim msize As String
        Dim mobjQuery As SelectQuery

        mobjQuery = New SelectQuery("Win32_diskdrive")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        ' Each disk adds one column to row 8 and one to row 9 in the same pass, so column n of
        ' both rows describes the same disk.
        For Each mobjManagementObject In mobjManagementObjectCollection
            ' WMI returns size in bytes. Dividing by 2^30 and flooring gives whole GB, so
            ' 500,107,862,016 bytes gives 465.76, which shows as "465 GB". The result is then
            ' stored as text in msize.
            msize = Math.Floor(mobjManagementObject("size") / 1073741824)
            lst_general.Items(8).SubItems.Add(mobjManagementObject("caption").ToString)
            lst_general.Items(9).SubItems.Add(msize.ToString & " GB")
        Next

    End Sub

    Sub general_user_info()
        ' Row 11 holds the computer name. Row 10, filled below, holds the registered user of each
        ' Win32_OperatingSystem instance.
        lst_general.Items(11).SubItems.Add(My.Computer.Name.ToString)
        Dim mobjObjectSearcher As ManagementObjectSearcher
        Dim mobjManagementObject As ManagementObject
        Dim mobjManagementObjectCollection As ManagementObjectCollection
        Dim mobjQuery As SelectQuery

        mobjQuery = New SelectQuery("Win32_operatingsystem")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        For Each mobjManagementObject In mobjManagementObjectCollection
            lst_general.Items(10).SubItems.Add(mobjManagementObject("registereduser").ToString)
        Next
    End Sub


    Private Sub os_installed_date()
        Dim installed As String
        Dim sYear As String
        Dim mobjObjectSearcher As ManagementObjectSearcher
        Dim mobjManagementObject As ManagementObject
        Dim mobjManagementObjectCollection As ManagementObjectCollection
        Dim mobjQuery As SelectQuery

        mobjQuery = New SelectQuery("Win32_operatingsystem")
        mobjObjectSearcher = New ManagementObjectSearcher(mobjQuery)
        mobjManagementObjectCollection = mobjObjectSearcher.Get()

        For Each mobjManagementObject In mobjManagementObjectCollection

            ' installdate is a WMI DATETIME string that starts with yyyymmdd followed by the time
            ' and offset.
            installed = mobjManagementObject("installdate").ToString()
            ' Mid is 1-based, so characters 7-8, 5-6 and 1-4 rearrange yyyymmdd into dd/mm/yyyy.
            ' The time part is dropped.
            sYear = Mid(installed, 7, 2) & "/" & Mid(installed, 5, 2) & "/" & Mid(installed, 1, 4)
            ' The label is overwritten on each pass, so it ends with the value of the last
            ' instance returned.
            os_installed.Text = sYear.ToString
        Next
    End Sub


    ''' <summary>
    ''' Activated fires each time the form gains focus, so this check runs again on every
    ''' activation, not only at startup.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Once frm_pw.txt_validate holds "ok", the registry is no longer read and the main form is
        ' shown directly.
        If frm_pw.txt_validate.Text <> "ok" Then
            ' GetValue returns Nothing when the key or the Islocked value is absent. The value,
            ' passed through frm_pw.SimpleEncrypt, is stored in frm_pw.txt_original.
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
            ' A blank result after trimming shows this form in the taskbar and hides frm_pw. Any
            ' other result shows frm_pw and hides this form.
            If Trim(frm_pw.txt_original.Text) = "" Then
                Show()
                frm_pw.Hide()
                ShowInTaskbar = True
            Else
                frm_pw.Show()
                Hide()
            End If
        Else
            Show()
            frm_pw.Hide()
            ShowInTaskbar = True
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole process, so hidden forms such as frm_pw or the splash form cannot keep
    ''' the application running after the main window closes.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Public Sub check_os()
        Dim thefile As String

        ' Mid takes 9 characters from position 11. For example, "Microsoft Windows 7 Professional"
        ' yields "windows 7", because "Microsoft " is exactly 10 characters.
        thefile = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))


        ' Any other text shows a message box with style 16, the critical icon, and End terminates
        ' the process. Because Load calls this first, nothing else loads on another OS.
        If thefile <> Trim(LCase("windows 7")) Then
            MsgBox("This Software can run Only on Windows 7!", 16, "Error")
            End
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, ShowInTaskbar set in Activated recreates the window and raises Load again.
        Static loaded As Boolean
        If loaded Then Exit Sub
        loaded = True

        frmsplash.Timer1.Enabled = False
        ' The OS check comes before the drive list and page loaders, so on a rejected OS no WMI
        ' query runs.
        check_os()

        j = My.Computer.FileSystem.Drives.Count
        ' Each pass appends the next entry of My.Computer.FileSystem.Drives. A list position
        ' therefore lines up with the same position in Drives only when filling starts at the
        ' first drive. drives_SelectedIndexChanged relies on this by indexing Drives with
        ' SelectedIndex.
        Do Until j = i
            drives.Items.Add(My.Computer.FileSystem.Drives(i))
            i = i + 1
        Loop

        frmsplash.Timer1.Enabled = False

        ' The General page is loaded and shown first, and the OS loaders fill their controls while
        ' that group stays hidden.
        general_form_load()
        os_information()
        os_installed_date()
        time_count()
    End Sub


    ''' <summary>
    ''' Picks the largest unit the value reaches. For example, 3,221,225,472 bytes gives "3.00 GB",
    ''' 5,242,880 gives "5 MB", 1,536 gives "2 KB" because FormatNumber rounds 1.5 to 0 decimals,
    ''' and 500 gives "500 Bytes". Any exception returns an empty string.
    ''' </summary>
    Private Shared Function FormatBytes(ByVal bytes As ULong) As String
        Dim fbytes As Double
        Try
            ' The ranges are contiguous from 0 upward, and a ULong cannot be negative, so each
            ' value falls in exactly one case.
            Select Case bytes
                Case Is >= 1073741824 ' GB
                    fbytes = bytes / 1073741824
                    Return FormatNumber(fbytes, 2) & " GB"
                Case 1048576 To 1073741823
                    fbytes = bytes / 1048576
                    Return FormatNumber(fbytes, 0) & " MB"
                Case 1024 To 1048575
                    fbytes = bytes / 1024
                    Return FormatNumber(fbytes, 0) & " KB"
                Case 0 To 1023
                    fbytes = bytes
                    Return FormatNumber(fbytes, 0) & " Bytes"
                Case Else : Return "" ' NEVER HAPPEN
            End Select
        Catch
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Runs on every tick, so the memory labels stay current even while the memory page is hidden.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        total_phy_memory.Text = FormatBytes(My.Computer.Info.TotalPhysicalMemory())
        free_phy_memory.Text = FormatBytes(My.Computer.Info.AvailablePhysicalMemory())
        Dim freephy As Double
        ' Despite its name, freephy holds total minus available, which is used physical memory.
        ' Val parses each ULong's text into a Double.
        freephy = Val(My.Computer.Info.TotalPhysicalMemory()) - Val(My.Computer.Info.AvailablePhysicalMemory())

        ' The Double is converted to the ULong parameter at the call, and FormatBytes' Catch
        ' returns an empty string if that conversion throws.
        used_phy_memory.Text = FormatBytes(freephy)
        tot_virtual_memory.Text = FormatBytes(My.Computer.Info.TotalVirtualMemory())
        free_virtual_memory.Text = FormatBytes(My.Computer.Info.AvailableVirtualMemory())
        Dim usedvirtual As Double
        ' Used virtual memory is computed in the same way, as total minus available virtual memory
        ' of the process address space.
        usedvirtual = Val(My.Computer.Info.TotalVirtualMemory()) - Val(My.Computer.Info.AvailableVirtualMemory())

        used_virtual_memory.Text = FormatBytes(usedvirtual)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' TimeOfDay is a Date with no date part, so converting it to text gives only the time.
        current_time.Text = TimeOfDay
    End Sub


    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The span between now and dtBootTime is the uptime and grows on each tick.
        Dim diff As TimeSpan = Date.Now - dtBootTime
        ' TotalHours counts whole days too. For example, 1 day 2 h 5 min 9 s shows "26 : 5 : 9".
        os_elapsed.Text = Math.Floor(diff.TotalHours).ToString() & " : " + diff.Minutes.ToString() + " : " + diff.Seconds.ToString()
    End Sub

    Private Sub drives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drives.SelectedIndexChanged
        ' Any runtime error below jumps to theerror. For example, VolumeLabel throws for a drive
        ' that is not ready, such as an empty optical drive, and all six fields then read
        ' "Unavailable".
        On Error GoTo theerror
        Dim gb_size As Double

        ' DriveInfo is looked up by the selected text, while the sizes below index Drives by
        ' SelectedIndex, so both must refer to the same drive.
        Dim drive As System.IO.DriveInfo = My.Computer.FileSystem.GetDriveInfo(drives.SelectedItem.ToString)
        volume_name.Text = drive.VolumeLabel
        file_system.Text = drive.DriveFormat
        dtype.Text = drive.DriveType.ToString
        ' Bytes divided by 2^30 and later floored gives whole GB. For example, 500.9 GB total
        ' shows "500 GB".
        gb_size = Val(My.Computer.FileSystem.Drives(drives.SelectedIndex()).TotalSize / 1073741824)

        txt_tot_size.Text = Math.Floor(gb_size) & " GB"
        Dim add_avaliable As Double
        add_avaliable = Val(My.Computer.FileSystem.Drives(drives.SelectedIndex()).TotalFreeSpace / 1073741824)
        txt_bytes_free.Text = Math.Floor(add_avaliable) & " GB"

        Dim diff As Double
        ' Used space is taken from the already floored texts, and Val reads the leading number of
        ' "500 GB". For example, "500 GB" total and "120 GB" free give "380 GB" used, which can
        ' differ by one from flooring the exact used bytes.
        diff = Val(txt_tot_size.Text) - Val(txt_bytes_free.Text)

        txt_bytes_used.Text = Val(diff) & " GB"


        Exit Sub
' Every text field is set here, so no value from a previously selected drive stays visible after a
' failure.
theerror:
        volume_name.Text = "Unavailable"
        file_system.Text = "Unavailable"
        txt_bytes_free.Text = "Unavailable"
        txt_bytes_used.Text = "Unavailable"
        txt_tot_size.Text = "Unavailable"
        dtype.Text = "Unavailable"
    End Sub

    ''' <summary>
    ''' Because each change is mirrored, both the GB figures and "Unavailable" set by
    ''' drives_SelectedIndexChanged also reach the phy_* labels.
    ''' </summary>
    Private Sub txt_tot_size_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_tot_size.TextChanged
        phy_tot_size.Text = txt_tot_size.Text
    End Sub

    Private Sub txt_bytes_used_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_bytes_used.TextChanged
        phy_used.Text = txt_bytes_used.Text
    End Sub

    Private Sub txt_bytes_free_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_bytes_free.TextChanged
        phy_free.Text = txt_bytes_free.Text
    End Sub

    Sub general_form_load()
        ' Shows only the General group and moves it to (185, 60), the spot where every page
        ' handler places its group.
        group_general.Visible = True
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_general.Left = 185
        group_general.Top = 60
        ' The loaders append columns, so the old values must be cleared first, or each reopening
        ' of the page would add another set of columns. The loaders write rows 0 to 11, so
        ' lst_general must already contain at least 12 rows.
        clear_values(lst_general)
        ' Each loader writes only its own rows, so their order changes nothing on screen. An
        ' exception from any WMI read stops the loaders after it.
        general_bios_info()
        general_disk_drive_info()
        general_keyboard_info()
        general_memory_info()
        general_mouse_info()
        general_video_info()
        general_processor_info()
        general_user_info()
    End Sub

    ''' <summary>
    ''' Takes back the values that a page's loaders added to each row, so a page opened again
    ''' shows each value once instead of in another column.
    ''' </summary>
    Sub clear_values(ByVal list As ListView)
        ' SubItems(0) is the row's own caption, so it is kept. Removing at index 1 repeatedly
        ' shifts the later columns down until only the caption remains.
        For Each row As ListViewItem In list.Items
            While row.SubItems.Count > 1
                row.SubItems.RemoveAt(1)
            End While
        Next
    End Sub

    Private Sub os_elapsed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles os_elapsed.TextChanged
        ' os_elapsed changes on every Timer3 tick, so the bottom labels are refreshed at the same
        ' rate. The second label joins the os_started and os_startuptim texts.
        lbl_bottom_time.Text = os_elapsed.Text
        lbl_bottom_times.Text = os_started.Text & " " & os_startuptim.Text
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Dim lvi As ListViewItem
        For Each lvi In ListView1.SelectedItems
            ' The second column of each selected row is handed to the shell with the "open" verb,
            ' so it must hold something the shell can open, such as a folder path. The last
            ' argument, 1, asks for a normal window.
            ShellExecute(Me.Handle.ToInt32, "open", lvi.SubItems(1).Text.ToString, "", "", 1)
        Next
    End Sub


    ''' <summary>
    ''' Each link handler colors its own link Fuchsia and the other ten black. Here
    ''' general_form_load does the group switching and reloading.
    ''' </summary>
    Private Sub lbl_link_general_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_general.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Fuchsia
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        general_form_load()
    End Sub


    ''' <summary>
    ''' Same pattern as the other links: color this link, show group_system_folders at (185, 60),
    ''' hide the other ten groups and run system_folders.
    ''' </summary>
    Private Sub lbl_link_system_folders_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_system_folders.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Fuchsia
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = True
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_system_folders.Left = 185
        group_system_folders.Top = 60
        ' The page is reloaded on every click, so a value that changed since the last visit is
        ' shown fresh.
        system_folders()

    End Sub

    Private Sub lbl_link_power_status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_power_status.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Fuchsia
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = True
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_power_status.Left = 185
        group_power_status.Top = 60
        ' pwr_status is called on each visit to the power page.
        pwr_status()
    End Sub

    Private Sub lbl_link_user_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_user_info.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Fuchsia
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = True
        group_user_info.Left = 185
        group_user_info.Top = 60
        ' user_info runs each time the user page is opened.
        user_info()

    End Sub

    Private Sub lbl_link_os_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_os.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Fuchsia
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = True
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_os.Left = 185
        group_os.Top = 60
        ' These three loaders also run once in Form1_Load and run again on each visit to the OS
        ' page.
        os_information()
        os_installed_date()
        time_count()
    End Sub


    ''' <summary>
    ''' The I/O devices link shows group_external_drive, not a group named after it, and runs five
    ''' device loaders.
    ''' </summary>
    Private Sub lbl_link_iodevices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_iodevices.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Fuchsia
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = True
        group_user_info.Visible = False
        group_external_drive.Left = 185
        group_external_drive.Top = 60
        video_info()
        monitor_info()
        keyboard_info()
        mouse_info()
        sound_info()
    End Sub

    Private Sub lbl_link_disks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_disks.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Fuchsia
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = True
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_disks.Left = 185
        group_disks.Top = 60
        ' disk_drive_info runs on each visit to the disks page.
        disk_drive_info()
    End Sub

    Private Sub lbl_link_drives_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_drives.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Fuchsia
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = True
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_drives.Left = 185
        group_drives.Top = 60
        ' The drives page reuses disk_drive_info from the disks page and adds cd_rom_info.
        disk_drive_info()
        cd_rom_info()

    End Sub

    Private Sub lbl_link_bios_mainboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_bios_mainboard.Click
        lbl_link_bios_mainboard.ForeColor = Color.Fuchsia
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = True
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_bios_mainboard.Left = 185
        group_bios_mainboard.Top = 60
        ' The BIOS and mainboard page runs two loaders, one after the other.
        bios_info()
        mainboard_info()
    End Sub

    Private Sub lbl_link_memory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_memory.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Fuchsia
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Black
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = True
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = False
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_memory.Left = 185
        group_memory.Top = 60
        ' Timer1 keeps the memory labels filled.
    End Sub

    Private Sub lbl_link_processor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_processor.Click
        lbl_link_bios_mainboard.ForeColor = Color.Black
        lbl_link_disks.ForeColor = Color.Black
        lbl_link_drives.ForeColor = Color.Black
        lbl_link_general.ForeColor = Color.Black
        lbl_link_iodevices.ForeColor = Color.Black
        lbl_link_memory.ForeColor = Color.Black
        lbl_link_os.ForeColor = Color.Black
        lbl_link_power_status.ForeColor = Color.Black
        lbl_link_processor.ForeColor = Color.Fuchsia
        lbl_link_system_folders.ForeColor = Color.Black
        lbl_link_user_info.ForeColor = Color.Black
        group_general.Visible = False
        group_bios_mainboard.Visible = False
        group_disks.Visible = False
        group_drives.Visible = False
        group_memory.Visible = False
        group_os.Visible = False
        group_power_status.Visible = False
        group_processor.Visible = True
        group_system_folders.Visible = False
        group_external_drive.Visible = False
        group_user_info.Visible = False
        group_processor.Left = 185
        group_processor.Top = 60
        ' processor_info runs each time the processor page is opened.
        processor_info()
    End Sub

    ''' <summary>
    ''' Lists the removable storage devices this computer has used: one subkey of USBSTOR per kind
    ''' of device, one subkey under it per device, with its FriendlyName.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Dim used As String = ""
        ' OpenSubKey returns Nothing when the USBSTOR key is missing, which the next line checks,
        ' and it opens the key read-only.
        Dim usbstor As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Enum\USBSTOR")
        If Not usbstor Is Nothing Then
            ' Each subkey under USBSTOR names a kind of device, and each of its own subkeys is one
            ' device of that kind.
            For Each kind As String In usbstor.GetSubKeyNames()
                For Each device As String In usbstor.OpenSubKey(kind).GetSubKeyNames()
                    ' When a device has no FriendlyName, GetValue falls back to the kind's key
                    ' name, so every device adds one line.
                    used = used & usbstor.OpenSubKey(kind & "\" & device).GetValue("FriendlyName", kind) & vbCrLf
                Next
            Next
            usbstor.Close()
        End If
        ' An empty result, either from no USBSTOR key or from one with no subkeys, is replaced by
        ' a readable message before it is shown.
        If used = "" Then used = "No removable storage has been used on this computer."
        MsgBox(used, MsgBoxStyle.Information, Label2.Text)
    End Sub

    ''' <summary>
    ''' The caption beside the file-system value reads the chosen drive's file system again.
    ''' </summary>
    Private Sub Label84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label84.Click
        ' Any error, such as no drive selected or a drive that is not ready, shows "Unavailable"
        ' instead of raising.
        On Error GoTo theerror
        ' Only the file-system value is refreshed. The other drive fields keep what
        ' drives_SelectedIndexChanged last set.
        file_system.Text = My.Computer.FileSystem.GetDriveInfo(drives.SelectedItem.ToString).DriveFormat
        Exit Sub
theerror:
        file_system.Text = "Unavailable"
    End Sub


End Class
