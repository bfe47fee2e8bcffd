Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit
Imports System_Information

''' <summary>
''' Tests that show the System Information main form, switch pages through its link labels and
''' compare values with what this machine reports through /proc, /sys, the registry and
''' ComputerInfo.
''' </summary>
Public Class SystemInformationTests

    ''' <summary>
    ''' One ComputerInfo shared by the tests for total and free physical memory.
    ''' </summary>
    Private Shared ReadOnly Info As New Microsoft.VisualBasic.Devices.ComputerInfo()

    ''' <summary>
    ''' Invokes a protected On* method by reflection to raise its event, such as OnClick on a link
    ''' label or OnTick on a timer, without user input.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' A new Form1, not the default instance, so page state from one test does not carry into the
    ''' next; DoEvents lets Load fill the lists.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Skips the first subitem, the row's caption, so the result holds only value columns; its
    ''' length counts how many devices a row lists.
    ''' </summary>
    Private Shared Function Values(ByVal item As ListViewItem) As String()
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(s) s.Text).ToArray()
    End Function

    Private Shared Function CpuModel() As String
        ' Takes the text after the colon on the first "model name" line, trimmed of spaces.
        Return File.ReadAllLines("/proc/cpuinfo").First(Function(l) l.StartsWith("model name")).Split(":"c)(1).Trim()
    End Function

    ' "1.50 GB" / "512 MB" / "3 KB" back to GB.
    Private Shared Function Gb(ByVal text As String) As Double
        Dim parts() As String = text.Split(" "c)
        ' Any unit other than GB or MB is taken as KB: "512 MB" gives 512/1024 = 0.5, "3 KB" gives
        ' 3/1048576.
        Dim unit As Double = If(parts(1) = "GB", 1, If(parts(1) = "MB", 1 / 1024, 1 / 1048576))
        Return Double.Parse(parts(0)) * unit
    End Function

    <Fact>
    Public Sub Start_shows_the_splash_then_Form1_as_the_main_form()
        Dim app As Object = System_Information.My.MyProject.Application
        ' Runs the program's start-up step by reflection; the splash must become the application's
        ' main form first.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim splash As frmsplash = System_Information.My.MyProject.Forms.frmsplash
        Assert.Same(splash, System_Information.My.MyProject.Application.ApplicationContext.MainForm)
        ' A new splash has Timer1 enabled from its design; the default instance's timer is enabled
        ' here before it is shown.
        Assert.True(New frmsplash().Timer1.Enabled)
        splash.Timer1.Enabled = True
        splash.Show()
        Application.DoEvents()
        ' One tick must swap the forms: Form1 shown, splash hidden with its timer stopped, and
        ' MainForm moved to Form1.
        Raise(splash.Timer1, "OnTick", EventArgs.Empty)
        Application.DoEvents()
        Dim main As Form1 = System_Information.My.MyProject.Forms.Form1
        Assert.True(main.Visible)
        Assert.False(splash.Visible)
        Assert.False(splash.Timer1.Enabled)
        Assert.Same(main, System_Information.My.MyProject.Application.ApplicationContext.MainForm)
        main.Hide()
    End Sub

    <Fact>
    Public Sub General_page_shows_this_machine_through_WMI()
        Dim form As Form1 = Shown()
        Assert.Equal(CpuModel(), form.lst_general.Items(0).SubItems(1).Text)
        ' Total memory is rounded to whole GB: 8,321,499,136 bytes is 7.75 GB and reads "8 GB".
        Assert.Equal(Math.Round(Info.TotalPhysicalMemory / 1073741824.0) & " GB", form.lst_general.Items(1).SubItems(1).Text)
        ' Row 11 is the machine name; row 10 is only required to be non-empty.
        Assert.Equal(Environment.MachineName, form.lst_general.Items(11).SubItems(1).Text)
        Assert.NotEqual("", form.lst_general.Items(10).SubItems(1).Text)
        ' The General link again shows each value once, not in a second column.
        Raise(form.lbl_link_general, "OnClick", EventArgs.Empty)
        ' A second click must not add another subitem: row 11 keeps its caption and one value.
        Assert.Equal(2, form.lst_general.Items(11).SubItems.Count)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Operating_system_page_shows_boot_install_and_uptime_in_whole_hours()
        Dim form As Form1 = Shown()
        Raise(form.lbl_link_os, "OnClick", EventArgs.Empty)
        Assert.True(form.group_os.Visible)
        ' The first field of /proc/uptime is seconds since boot, parsed with the invariant culture
        ' because it uses a dot; subtracting it from now gives the boot date the page shows.
        Dim up As Double = Double.Parse(File.ReadAllText("/proc/uptime").Split(" "c)(0), Globalization.CultureInfo.InvariantCulture)
        Assert.Equal(Date.Now.AddSeconds(-up).ToLongDateString(), form.os_started.Text)
        ' Only the shape of the install date is checked: two-digit day and month, four-digit year.
        Assert.Matches("^\d{2}/\d{2}/\d{4}$", form.os_installed.Text)
        Assert.Equal("Microsoft Windows 7 Ultimate", form.os_name.Text)
        ' 1 day 2 h 5 min of uptime reads 26 hours.
        form.GetType().GetField("dtBootTime", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, Date.Now.AddMinutes(-(26 * 60 + 5)).AddSeconds(-1))
        Raise(form.Timer3, "OnTick", EventArgs.Empty)
        Assert.StartsWith("26 : 5 : ", form.os_elapsed.Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Processor_BIOS_and_memory_links_show_their_page()
        Dim form As Form1 = Shown()
        Raise(form.lbl_link_processor, "OnClick", EventArgs.Empty)
        Assert.True(form.group_processor.Visible)
        Assert.False(form.group_general.Visible)
        ' The active link is drawn Fuchsia and the others go back to Black.
        Assert.Equal(Color.Fuchsia, form.lbl_link_processor.ForeColor)
        Assert.Equal(Color.Black, form.lbl_link_general.ForeColor)
        Assert.Equal(CpuModel(), form.lst_about_processor.Items(0).SubItems(1).Text)
        Assert.NotEqual("", form.lst_about_processor.Items(4).SubItems(1).Text)
        ' Mono raises Load again when the window is recreated (ShowInTaskbar): the page stays.
        Raise(form, "OnLoad", EventArgs.Empty)
        Assert.True(form.group_processor.Visible)
        ' A repeated Load must not add a second value column to the General rows either.
        Assert.Equal(2, form.lst_general.Items(0).SubItems.Count)

        Raise(form.lbl_link_bios_mainboard, "OnClick", EventArgs.Empty)
        Assert.True(form.group_bios_mainboard.Visible)
        Assert.False(form.group_processor.Visible)
        ' BIOS rows 0 and 7 likewise hold one value each.
        Assert.Equal(2, form.lst_general_bios_mb.Items(0).SubItems.Count)
        Assert.Equal(2, form.lst_general_bios_mb.Items(7).SubItems.Count)

        Raise(form.lbl_link_memory, "OnClick", EventArgs.Empty)
        Assert.True(form.group_memory.Visible)
        Assert.False(form.group_bios_mainboard.Visible)
        ' Timer1 refreshes the memory figures; a quarter-GB margin allows for free memory changing
        ' between the form's reading and this one.
        Raise(form.Timer1, "OnTick", EventArgs.Empty)
        Dim total As Double = Info.TotalPhysicalMemory / 1073741824.0
        Dim free As Double = Info.AvailablePhysicalMemory / 1073741824.0
        Assert.InRange(Gb(form.free_phy_memory.Text), free - 0.25, free + 0.25)
        Assert.InRange(Gb(form.used_phy_memory.Text), total - free - 0.25, total - free + 0.25)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Disk_page_shows_the_chosen_volume_and_its_captions_answer()
        Dim form As Form1 = Shown()
        Raise(form.lbl_link_disks, "OnClick", EventArgs.Empty)
        Assert.True(form.group_disks.Visible)
        ' Selecting a drive fills its file system and size; size is whole GB rounded down, so
        ' 250,059,350,016 bytes, about 232.9 GB, reads "232 GB".
        form.drives.SelectedIndex = 0
        Dim drive As DriveInfo = Microsoft.VisualBasic.FileIO.FileSystem.Drives(0)
        Assert.Equal(drive.DriveFormat, form.file_system.Text)
        Assert.Equal(Math.Floor(drive.TotalSize / 1073741824.0) & " GB", form.phy_tot_size.Text)
        ' Clearing the text and clicking Label84 must refill it from the selected drive.
        form.file_system.Text = ""
        Raise(form.Label84, "OnClick", EventArgs.Empty)
        Assert.Equal(drive.DriveFormat, form.file_system.Text)

        ' Label2: the USB storage devices used before, from the Enum\USBSTOR key (one of our own under it).
        Const usbstor As String = "SYSTEM\CurrentControlSet\Enum\USBSTOR"
        ' Records which keys existed so the Finally block removes only what the test created.
        Dim had_key As Boolean = Registry.LocalMachine.OpenSubKey(usbstor) IsNot Nothing
        Dim had_enum As Boolean = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Enum") IsNot Nothing
        ' Without USBSTOR the click must show a single message saying no removable storage was
        ' used.
        If Not had_key Then
            Using d As New Dialogs(DialogResult.OK)
                Raise(form.Label2, "OnClick", EventArgs.Empty)
                Assert.Equal("No removable storage has been used on this computer.", d.Texts.Single())
            End Using
        End If
        Try
            ' One device with a FriendlyName and one without; the message must show the friendly
            ' name of the first and the key name of the second, compared ignoring case.
            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(usbstor & "\Disk&Ven_H2Test&Prod_Stick\0001")
                key.SetValue("FriendlyName", "H2Test Stick USB Device")
            End Using
            ' Close releases the key returned by CreateSubKey.
            Registry.LocalMachine.CreateSubKey(usbstor & "\Disk&Ven_H2Test&Prod_Card\0002").Close()
            Using d As New Dialogs(DialogResult.OK)
                Raise(form.Label2, "OnClick", EventArgs.Empty)
                Assert.Contains("H2Test Stick USB Device", d.Texts.Single())
                Assert.Contains("Disk&Ven_H2Test&Prod_Card", d.Texts.Single(), StringComparison.OrdinalIgnoreCase)
            End Using
        Finally
            ' DeleteSubKeyTree with False does not throw when the tree is absent.
            Registry.LocalMachine.DeleteSubKeyTree(usbstor & "\Disk&Ven_H2Test&Prod_Stick", False)
            Registry.LocalMachine.DeleteSubKeyTree(usbstor & "\Disk&Ven_H2Test&Prod_Card", False)
            If Not had_key Then Registry.LocalMachine.DeleteSubKeyTree(usbstor, False)
            If Not had_enum Then Registry.LocalMachine.DeleteSubKeyTree("SYSTEM\CurrentControlSet\Enum", False)
            form.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub Drives_IO_devices_and_users_pages_list_this_machine()
        Dim form As Form1 = Shown()
        Raise(form.lbl_link_drives, "OnClick", EventArgs.Empty)
        Assert.True(form.group_drives.Visible)
        ' Block devices under /sys/block with a device entry, leaving out "sr" drives; their count
        ' must equal the number of value columns in the disks list's first row.
        Dim disks As String() = Directory.GetDirectories("/sys/block").Where(Function(b) Directory.Exists(b & "/device") AndAlso Not Path.GetFileName(b).StartsWith("sr")).ToArray()
        Assert.Equal(disks.Length, Values(form.lst_about_disks.Items(0)).Length)
        ' The size file counts 512-byte sectors; row 7 must contain the first disk's size in whole
        ' GB, rounded down.
        Dim bytes As Double = Double.Parse(File.ReadAllText(disks(0) & "/size")) * 512
        Assert.Contains(Math.Floor(bytes / 1073741824).ToString(), Values(form.lst_about_disks.Items(7)))

        Raise(form.lbl_link_iodevices, "OnClick", EventArgs.Empty)
        Assert.True(form.group_external_drive.Visible)
        ' Row 14 lists one value per monitor and must have at least one.
        Dim monitors As Integer = Values(form.lst_about_video.Items(14)).Length
        Assert.True(monitors > 0)
        ' Row 16 holds the monitors' PNP ids only, not the video card's.
        Assert.Equal(monitors, Values(form.lst_about_video.Items(16)).Length)
        ' Rows 0 and 14 head the Video Card and Monitor Info groups.
        Assert.Equal({"Video Card", "Monitor Info"}, {form.lst_about_video.Items(0).Group.Header, form.lst_about_video.Items(14).Group.Header})

        Raise(form.lbl_link_user_info, "OnClick", EventArgs.Empty)
        Assert.True(form.group_user_info.Visible)
        Dim rows As ListViewItem() = form.lst_about_users.Items.Cast(Of ListViewItem)().ToArray()
        ' The current user's row is found by name; two rows below it is the SID checked next.
        Dim me_row As Integer = Array.FindIndex(rows, Function(r) r.Text = Environment.UserName)
        Assert.True(me_row >= 0)
        Assert.StartsWith("S-1-22-1-", rows(me_row + 2).SubItems(1).Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub System_folders_and_power_status_pages()
        ' The program's start writes the Shell Folders values that are missing.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders")
            ' Deleting My Video first means CreateWindowsKeys has to write it again; row 12 then
            ' shows the MyVideos folder path. With False, an absent value is ignored.
            key.DeleteValue("My Video", False)
        End Using
        System_Information.My.MyApplication.CreateWindowsKeys()
        Dim form As Form1 = Shown()
        Raise(form.lbl_link_system_folders, "OnClick", EventArgs.Empty)
        Assert.True(form.group_system_folders.Visible)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyVideos), form.ListView1.Items(12).SubItems(1).Text)
        Assert.Equal(Microsoft.VisualBasic.FileIO.SpecialDirectories.Temp, form.ListView1.Items(20).SubItems(1).Text)
        form.ListView1.Items(20).Selected = True
        ' No assert follows: the double-click on the selected Temp row only has to complete
        ' without an exception.
        Raise(form.ListView1, "OnDoubleClick", EventArgs.Empty)

        Raise(form.lbl_link_power_status, "OnClick", EventArgs.Empty)
        Assert.True(form.group_power_status.Visible)
        Dim status As String
        ' PowerStatus may throw NotImplementedException on this runtime; the page is then expected
        ' to read "Unavailable".
        Try
            status = SystemInformation.PowerStatus.PowerLineStatus.ToString()
        Catch ex As NotImplementedException
            status = "Unavailable"
        End Try
        Assert.Equal(status, form.lbl_pwr_linestatus.Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Gate_opens_without_Islocked_and_at_the_start_asks_for_the_set_password()
        Const config As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
        ' The default frm_pw instance, which Form1 shows when Islocked is set.
        Dim gate As frm_pw = System_Information.My.MyProject.Forms.frm_pw
        Dim unlocked As New Form1()
        Assert.Null(Registry.GetValue(config, "Islocked", Nothing))
        unlocked.Show()
        ' Activated without an Islocked value leaves Form1 shown and the gate hidden.
        Raise(unlocked, "OnActivated", EventArgs.Empty)
        Assert.True(unlocked.Visible)
        Assert.False(gate.Visible)
        unlocked.Hide()
        Try
            Registry.SetValue(config, "Islocked", frm_pw.SimpleEncrypt("h2secret"))
            ' The start as My.Application runs it: the splash shown with its timer ticking, and a
            ' Form1 not loaded yet. Activated is left to the window manager.
            ' The wait is for the splash's own tick: an older Form1 that the window manager
            ' activates can show the gate first.
            System_Information.My.MyProject.Forms.Form1 = Nothing
            ' Setting Form1 to Nothing drops the default instance, so the next access creates a
            ' fresh one as at a first start.
            Dim splash As frmsplash = System_Information.My.MyProject.Forms.frmsplash
            splash.Timer1.Enabled = True
            splash.Show()
            ' Polls for up to 20 seconds, pumping messages so the splash timer can fire, until the
            ' gate is up and the splash gone.
            Dim until As Date = Date.Now.AddSeconds(20)
            Do Until (gate.Visible AndAlso Not splash.Visible) OrElse Date.Now > until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Dim main As Form1 = System_Information.My.MyProject.Forms.Form1
            Assert.True(gate.Visible)
            Assert.False(main.Visible)
            gate.txt_pw.Text = "h2secret"
            ' The correct password must show Form1, hide the gate and set txt_validate to "ok".
            Raise(gate.txt_pw, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.True(main.Visible)
            Assert.False(gate.Visible)
            Assert.Equal("ok", gate.txt_validate.Text)
            main.Hide()
        Finally
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\Setup\Sys_Status\Config", True)
                key.DeleteValue("Islocked", False)
            End Using
        End Try
    End Sub

End Class
