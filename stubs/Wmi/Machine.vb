' Stand-in for WMI (see Management.vb): the Win32_ classes the suite queries, each read from this
' machine (/proc, /sys, /etc, DriveInfo, the screen, the user's home). No fixed answers: where the
' machine has no reading, a string property is "" and a number 0.
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace Global.System.Management

    Friend NotInheritable Class Machine

        Private Declare Function readlink Lib "libc" (ByVal path As String, ByVal buf As Byte(), ByVal size As IntPtr) As IntPtr

        Friend Shared Function Instances(ByVal className As String) As List(Of ManagementObject)
            Select Case className.ToLowerInvariant()
                Case "win32_processor" : Return Processors()
                Case "win32_operatingsystem" : Return OperatingSystems()
                Case "win32_baseboard" : Return BaseBoards()
                Case "win32_bios" : Return Bioses()
                Case "win32_diskdrive" : Return DiskDrives()
                Case "win32_cdromdrive" : Return CdRomDrives()
                Case "win32_logicaldisk" : Return LogicalDisks()
                Case "win32_useraccount" : Return UserAccounts()
                Case "win32_service" : Return Services()
                Case "win32_shortcutfile" : Return ShortcutFiles()
                Case "win32_keyboard" : Return Keyboards()
                Case "win32_pointingdevice" : Return PointingDevices()
                Case "win32_sounddevice" : Return SoundDevices()
                Case "win32_videocontroller" : Return VideoControllers()
                Case "win32_desktopmonitor" : Return DesktopMonitors()
            End Select
            ' Only these fifteen class names are covered here, so any other Win32_ class that
            ' Windows has also ends in this "Invalid class" exception, as an unknown class does in
            ' WMI.
            Throw New ManagementException("Invalid class")
        End Function

        ''' <summary>Object path lookup. A drive letter ("C:") names the volume that a "C:\" path
        ''' reaches here, as MONO_IOMAP drops the letter: the volume mounted on "/".</summary>
        Friend Shared Function FindByKey(ByVal className As String, ByVal key As String, ByVal value As String) As ManagementObject
            Dim all As List(Of ManagementObject) = Instances(className)
            For Each o As ManagementObject In all
                If String.Equals(o(key).ToString(), value, StringComparison.OrdinalIgnoreCase) Then Return o
            Next
            ' Any single letter, not only "C:", falls back to the volume mounted on "/", so "D:"
            ' finds it as well, where Windows finds only a drive that has that letter; when
            ' nothing matches, the result is Nothing.
            If Regex.IsMatch(value, "^[A-Za-z]:$") Then Return FindByKey(className, key, "/")
            Return Nothing
        End Function

#Region "Readings"
        Private Shared Function Read(ByVal path As String) As String
            Try
                Return File.ReadAllText(path).Trim()
            Catch
                Return ""
            End Try
        End Function

        Private Shared Function Lines(ByVal path As String) As String()
            Try
                Return File.ReadAllLines(path)
            Catch
                Return New String() {}
            End Try
        End Function

        Private Shared Function Dirs(ByVal path As String, Optional ByVal pattern As String = "*") As String()
            Try
                Return Directory.GetDirectories(path, pattern).OrderBy(Function(d) d, StringComparer.Ordinal).ToArray()
            Catch
                Return New String() {}
            End Try
        End Function

        Private Shared Function Num(ByVal text As String) As ULong
            Dim n As Double
            If Double.TryParse(text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, n) AndAlso n >= 0 Then Return CULng(Math.Round(n))
            Return 0UL
        End Function

        Private Shared Function LinkTarget(ByVal path As String) As String
            Try
                Dim buf(4095) As Byte
                Dim n As Integer = readlink(path, buf, New IntPtr(buf.Length)).ToInt32()
                If n <= 0 Then Return ""
                Return Text.Encoding.UTF8.GetString(buf, 0, n)
            Catch
                Return ""
            End Try
        End Function

        ' "Key: value" / "Key=value" lines.
        Private Shared Function Field(ByVal lines As IEnumerable(Of String), ByVal key As String, Optional ByVal sep As Char = ":"c) As String
            For Each l As String In lines
                Dim p As Integer = l.IndexOf(sep)
                If p > 0 AndAlso l.Substring(0, p).Trim().Equals(key, StringComparison.OrdinalIgnoreCase) Then Return l.Substring(p + 1).Trim().Trim(""""c)
            Next
            Return ""
        End Function

        ' Name of a PCI vendor (and device) from the machine's pci.ids, where it has one.
        Private Shared Function PciName(ByVal vendor As String, Optional ByVal device As String = "") As String
            vendor = vendor.ToLowerInvariant().Replace("0x", "") : device = device.ToLowerInvariant().Replace("0x", "")
            For Each ids As String In {"/usr/share/misc/pci.ids", "/usr/share/hwdata/pci.ids"}
                Dim inVendor As Boolean = False
                For Each l As String In Lines(ids)
                    If l.StartsWith(vendor & "  ") Then
                        If device = "" Then Return l.Substring(6).Trim()
                        inVendor = True
                    ElseIf inVendor AndAlso l.StartsWith(vb_tab & device & "  ") Then
                        Return l.Substring(device.Length + 3).Trim()
                    ElseIf inVendor AndAlso l.Length > 0 AndAlso Char.IsLetterOrDigit(l(0)) Then
                        Exit For
                    End If
                Next
            Next
            Return ""
        End Function
        Private Const vb_tab As String = Microsoft.VisualBasic.ControlChars.Tab

        Private Shared Function Dmtf(ByVal d As DateTime) As String
            Return ManagementDateTimeConverter.ToDmtfDateTime(d)
        End Function

        Private Shared Function CurrentUserEntry() As String()
            For Each l As String In Lines("/etc/passwd")
                Dim f() As String = l.Split(":"c)
                If f.Length >= 7 AndAlso f(0) = Environment.UserName Then Return f
            Next
            Return Nothing
        End Function

        ' Blocks of /proc/bus/input/devices.
        Private Shared Function InputDevices() As List(Of String())
            Dim blocks As New List(Of String())
            Dim cur As New List(Of String)
            For Each l As String In Lines("/proc/bus/input/devices").Concat({""})
                If l.Trim() = "" Then
                    If cur.Count > 0 Then blocks.Add(cur.ToArray())
                    cur = New List(Of String)
                Else
                    cur.Add(l)
                End If
            Next
            Return blocks
        End Function

        ' "B: KEY=..." style bitmaps: hex words, highest first.
        Private Shared Function BitSet(ByVal block As String(), ByVal name As String, ByVal bit As Integer) As Boolean
            Dim line As String = block.FirstOrDefault(Function(l) l.StartsWith("B: " & name & "="))
            If line Is Nothing Then Return False
            Dim words() As String = line.Substring(line.IndexOf("="c) + 1).Trim().Split(" "c)
            Dim width As Integer = IntPtr.Size * 8
            Dim w As Integer = words.Length - 1 - bit \ width
            If w < 0 Then Return False
            Return (Convert.ToUInt64(words(w), 16) >> (bit Mod width) And 1UL) = 1UL
        End Function

        Private Shared Function InputField(ByVal block As String(), ByVal prefix As String, ByVal key As String) As String
            For Each l As String In block.Where(Function(x) x.StartsWith(prefix))
                Dim m As Match = Regex.Match(l, "\b" & key & "=(""[^""]*""|\S*)")
                If m.Success Then Return m.Groups(1).Value.Trim(""""c)
            Next
            Return ""
        End Function

        ' Services running now: /proc/<pid>/comm of the processes whose parent is init (pid 1).
        Private Shared Function RunningNames() As HashSet(Of String)
            Dim names As New HashSet(Of String)
            For Each d As String In Dirs("/proc")
                If Not Regex.IsMatch(Path.GetFileName(d), "^\d+$") Then Continue For
                Dim stat As String = Read(d & "/stat")
                Dim after() As String = stat.Substring(stat.LastIndexOf(")"c) + 1).Trim().Split(" "c)
                If after.Length > 1 AndAlso after(1) = "1" Then names.Add(Read(d & "/comm"))
            Next
            Return names
        End Function

        Private Shared Function IsRunning(ByVal program As String, ByVal running As HashSet(Of String)) As Boolean
            Dim name As String = Path.GetFileName(program)
            If name.Length > 15 Then name = name.Substring(0, 15)
            Return name <> "" AndAlso running.Contains(name)
        End Function
#End Region

#Region "Processor, OS, computer system, BIOS"
        Private Shared Function Processors() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            Dim blocks As New List(Of List(Of String))
            For Each l As String In Lines("/proc/cpuinfo")
                If l.StartsWith("processor") Then blocks.Add(New List(Of String))
                If blocks.Count > 0 Then blocks(blocks.Count - 1).Add(l)
            Next
            Dim seen As New HashSet(Of String)
            Dim arch As Runtime.InteropServices.Architecture = Runtime.InteropServices.RuntimeInformation.OSArchitecture
            For Each b As List(Of String) In blocks
                Dim socket As String = Field(b, "physical id")
                If Not seen.Add(socket) Then Continue For
                Dim cpuNo As String = Field(b, "processor")
                Dim maxKHz As ULong = Num(Read("/sys/devices/system/cpu/cpu" & cpuNo & "/cpufreq/cpuinfo_max_freq"))
                Dim curMHz As ULong = Num(Field(b, "cpu MHz"))
                Dim logical As ULong = Num(Field(b, "siblings"))
                If logical = 0 Then logical = CULng(blocks.Count)
                Dim cores As ULong = Num(Field(b, "cpu cores"))
                If cores = 0 Then cores = logical
                Dim family As String = Field(b, "cpu family"), model As String = Field(b, "model"), stepping As String = Field(b, "stepping")
                Dim description As String = ""
                If family <> "" Then description = arch.ToString().ToUpperInvariant() & " Family " & family & " Model " & model & " Stepping " & stepping
                Dim flags As String = " " & Field(b, "flags") & " "
                ' ProcessorId and ExtClock are fixed at "" and 0 here, where Windows fills them
                ' from the processor itself. MaxClockSpeed falls back to the current MHz when
                ' cpufreq gives no maximum, so the two can be equal.
                result.Add(New ManagementObject("Win32_Processor",
                    "Name", If(Field(b, "model name"), ""),
                    "Description", description,
                    "Architecture", CUShort(If(arch = Runtime.InteropServices.Architecture.X64, 9, If(arch = Runtime.InteropServices.Architecture.Arm, 5, If(arch = Runtime.InteropServices.Architecture.Arm64, 12, 0)))),
                    "Version", If(model <> "", "Model " & model & ", Stepping " & stepping, ""),
                    "NumberOfCores", CUInt(cores),
                    "NumberOfLogicalProcessors", CUInt(logical),
                    "SocketDesignation", If(socket <> "", "CPU " & socket, ""),
                    "ProcessorId", "",
                    "Manufacturer", Field(b, "vendor_id"),
                    "MaxClockSpeed", CUInt(If(maxKHz > 0, maxKHz \ 1000UL, curMHz)),
                    "CurrentClockSpeed", CUInt(curMHz),
                    "ExtClock", 0UI,
                    "AddressWidth", CUShort(If(Environment.Is64BitOperatingSystem, 64, 32)),
                    "DataWidth", CUShort(If(flags.Contains(" lm "), 64, 32)),
                    "DeviceID", "CPU" & result.Count))
            Next
            Return result
        End Function

        Private Shared Function SystemDirectory() As String
            ' The folder of the system's own programs: the first PATH entry that holds the shell.
            For Each d As String In (If(Environment.GetEnvironmentVariable("PATH"), "")).Split(":"c)
                If d <> "" AndAlso File.Exists(Path.Combine(d, "sh")) Then Return d
            Next
            Return ""
        End Function

        Private Shared Function OperatingSystems() As List(Of ManagementObject)
            Dim osRelease() As String = Lines("/etc/os-release")
            Dim uptime As String = Read("/proc/uptime").Split(" "c)(0)
            Dim boot As String = ""
            If uptime <> "" Then boot = Dmtf(DateTime.Now.AddSeconds(-Num(uptime)))
            Dim installed As String = ""
            ' Installed: the installer's log, else the machine id written when the system was set up.
            Dim marks = {"/var/log/installer", "/etc/machine-id"}.Where(Function(p) File.Exists(p) OrElse Directory.Exists(p)).
                Select(Function(p) File.GetLastWriteTime(p)).Where(Function(t) t.Year > 1980).ToList()
            If marks.Count > 0 Then installed = Dmtf(marks(0))
            Dim user() As String = CurrentUserEntry()
            Dim registered As String = Environment.UserName
            If user IsNot Nothing AndAlso user(4).Split(","c)(0) <> "" Then registered = user(4).Split(","c)(0)
            ' Version is the kernel's release string, not a Windows version number such as WMI
            ' gives. Name is the os-release PRETTY_NAME alone, where WMI's Name also carries the
            ' Windows folder and boot partition after "|" signs. Primary is fixed at True.
            Return New List(Of ManagementObject) From {New ManagementObject("Win32_OperatingSystem",
                "Name", Field(osRelease, "PRETTY_NAME", "="c),
                "Caption", Field(osRelease, "PRETTY_NAME", "="c),
                "Version", Read("/proc/sys/kernel/osrelease"),
                "CSName", Environment.MachineName,
                "RegisteredUser", registered,
                "SystemDirectory", SystemDirectory(),
                "InstallDate", installed,
                "LastBootUpTime", boot,
                "Primary", True)}
        End Function

        Private Shared Function BaseBoards() As List(Of ManagementObject)
            Return New List(Of ManagementObject) From {New ManagementObject("Win32_BaseBoard",
                "Manufacturer", Read("/sys/class/dmi/id/board_vendor"),
                "Product", Read("/sys/class/dmi/id/board_name"))}
        End Function

        Private Shared Function Bioses() As List(Of ManagementObject)
            Dim released As String = ""
            Dim d As Match = Regex.Match(Read("/sys/class/dmi/id/bios_date"), "^(\d{2})/(\d{2})/(\d{4})$")
            If d.Success Then released = d.Groups(3).Value & d.Groups(1).Value & d.Groups(2).Value & "000000.000000+000"
            ' SMBIOS major version from the entry point: "_SM_" (byte 6) or "_SM3_" (byte 7).
            Dim major As UShort = 0
            Try
                Dim ep() As Byte = File.ReadAllBytes("/sys/firmware/dmi/tables/smbios_entry_point")
                If ep.Length > 7 AndAlso ep(4) = AscW("_"c) Then major = ep(6) Else If ep.Length > 7 Then major = ep(7)
            Catch
            End Try
            ' CurrentLanguage is always "" here, where Windows gives the firmware's language
            ' string. SMBIOSMajorVersion stays 0 when the entry point can't be read, and
            ' ReleaseDate stays "" unless bios_date is in MM/DD/YYYY form.
            Return New List(Of ManagementObject) From {New ManagementObject("Win32_BIOS",
                "Name", Read("/sys/class/dmi/id/bios_version"),
                "Manufacturer", Read("/sys/class/dmi/id/bios_vendor"),
                "SMBIOSBIOSVersion", Read("/sys/class/dmi/id/bios_version"),
                "SMBIOSMajorVersion", major,
                "CurrentLanguage", "",
                "ReleaseDate", released)}
        End Function
#End Region

#Region "Disks"
        Private Shared Function IsCdRom(ByVal block As String) As Boolean
            Return Path.GetFileName(block).StartsWith("sr") OrElse Read(block & "/device/type") = "5"
        End Function

        Private Shared Function DiskDrives() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            For Each b As String In Dirs("/sys/block")
                If Not Directory.Exists(b & "/device") OrElse IsCdRom(b) Then Continue For
                Dim name As String = Path.GetFileName(b)
                Dim sectorBytes As ULong = Num(Read(b & "/queue/logical_block_size"))
                Dim bytes As ULong = Num(Read(b & "/size")) * 512UL
                Dim vendor As String = Read(b & "/device/vendor")
                If vendor.StartsWith("0x") AndAlso PciName(vendor) <> "" Then vendor = PciName(vendor)
                Dim model As String = Read(b & "/device/model")
                Dim serial As String = Read(b & "/serial")
                If serial = "" Then serial = Read(b & "/device/serial")
                ' The MBR disk signature (bytes 440-443), where the disk can be read and has an MBR.
                Dim signature As UInteger = 0
                Try
                    Using fs As New FileStream("/dev/" & name, FileMode.Open, FileAccess.Read)
                        Dim mbr(511) As Byte
                        If fs.Read(mbr, 0, 512) = 512 AndAlso mbr(510) = &H55 AndAlso mbr(511) = &HAA Then signature = BitConverter.ToUInt32(mbr, 440)
                    End Using
                Catch
                End Try
                ' DeviceID and Name are "/dev/" paths, not the \\.\PHYSICALDRIVE names Windows
                ' gives. The head, track, cylinder and sectors-per-track counts are fixed at 0
                ' rather than a disk geometry, so TotalSectors comes only from size over sector
                ' size; for example, 1000215216 sectors of 512 bytes at a 512-byte logical block
                ' give 1000215216.
                result.Add(New ManagementObject("Win32_DiskDrive",
                    "DeviceID", "/dev/" & name,
                    "Name", "/dev/" & name,
                    "Caption", If(model <> "", model, name),
                    "Model", model,
                    "Manufacturer", vendor,
                    "Index", CUInt(result.Count),
                    "MediaType", If(Read(b & "/removable") = "1", "Removable Media", "Fixed hard disk media"),
                    "SerialNumber", serial,
                    "Signature", signature,
                    "Partitions", CUInt(Dirs(b, name & "*").Length),
                    "Size", bytes,
                    "TotalHeads", 0UI, "TotalTracks", 0UL, "TotalCylinders", 0UL,
                    "TotalSectors", If(sectorBytes > 0, bytes \ sectorBytes, 0UL),
                    "BytesPerSector", CUInt(sectorBytes),
                    "SectorsPerTrack", 0UI, "TracksPerCylinder", 0UI))
            Next
            Return result
        End Function

        Private Shared Function CdRomDrives() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            Dim info() As String = Lines("/proc/sys/dev/cdrom/info")
            For Each b As String In Dirs("/sys/block")
                If Not IsCdRom(b) Then Continue For
                Dim name As String = Path.GetFileName(b)
                ' /proc/sys/dev/cdrom/info: one column per drive, in the order of "drive name:".
                Dim col As Integer = Array.IndexOf(Field(info, "drive name").Split({" "c, vb_tab(0)}, StringSplitOptions.RemoveEmptyEntries), name)
                Dim can As Func(Of String, Boolean) = Function(k)
                                                         Dim v() As String = Field(info, k).Split({" "c, vb_tab(0)}, StringSplitOptions.RemoveEmptyEntries)
                                                         Return col >= 0 AndAlso col < v.Length AndAlso v(col) = "1"
                                                     End Function
                Dim media As String = ""
                If col >= 0 Then media = If(can("Can write DVD-R"), "DVD Writer", If(can("Can read DVD"), "DVD-ROM", If(can("Can write CD-R"), "CD Writer", "CD-ROM")))
                ' Drive is the "/dev/" path of the device, where Windows gives the drive letter of
                ' the disc. MediaType stays "" when the drive is not listed in
                ' /proc/sys/dev/cdrom/info.
                result.Add(New ManagementObject("Win32_CDROMDrive",
                    "Name", (Read(b & "/device/vendor") & " " & Read(b & "/device/model")).Trim(),
                    "Manufacturer", Read(b & "/device/vendor"),
                    "MediaType", media,
                    "Drive", "/dev/" & name,
                    "DeviceID", "/dev/" & name))
            Next
            Return result
        End Function

        Private Shared Function LogicalDisks() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            Dim mounts() As String = Lines("/proc/mounts")
            For Each d As DriveInfo In DriveInfo.GetDrives()
                Dim label As String = "", format As String = "", size As ULong = 0, free As ULong = 0
                Try
                    format = d.DriveFormat : label = d.VolumeLabel
                    size = CULng(d.TotalSize) : free = CULng(d.AvailableFreeSpace)
                Catch
                End Try
                ' Volume serial: the file system's UUID (/dev/disk/by-uuid) without dashes.
                Dim serial As String = ""
                Dim mount As String = mounts.Select(Function(l) l.Split(" "c)).FirstOrDefault(Function(f) f.Length > 1 AndAlso f(1) = d.Name.TrimEnd("/"c).PadRight(1, "/"c))?.ElementAt(0)
                If mount IsNot Nothing Then
                    For Each u As String In If(Directory.Exists("/dev/disk/by-uuid"), Directory.GetFiles("/dev/disk/by-uuid"), New String() {})
                        If Path.GetFileName(LinkTarget(u)) = Path.GetFileName(mount) Then serial = Path.GetFileName(u).Replace("-", "").ToUpperInvariant()
                    Next
                End If
                ' DeviceID is the mount path that DriveInfo gives ("/", "/home/"), not a
                ' "C:"-style letter as on Windows. VolumeSerialNumber is the file system UUID
                ' without dashes, so it can be far longer than the eight hex digits Windows gives,
                ' and it is "" when no UUID link matches.
                result.Add(New ManagementObject("Win32_LogicalDisk",
                    "DeviceID", d.Name,
                    "VolumeName", label,
                    "FileSystem", format,
                    "DriveType", CUInt(d.DriveType),
                    "Size", size,
                    "FreeSpace", free,
                    "VolumeSerialNumber", serial))
            Next
            Return result
        End Function
#End Region

#Region "Users, services, shortcuts"
        Private Shared Function UserAccounts() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            Dim defs() As String = Lines("/etc/login.defs")
            Dim uidMin As ULong = 1000, uidMax As ULong = 60000
            For Each l As String In defs
                Dim f() As String = l.Split({" "c, vb_tab(0)}, StringSplitOptions.RemoveEmptyEntries)
                If f.Length = 2 AndAlso f(0) = "UID_MIN" Then uidMin = Num(f(1))
                If f.Length = 2 AndAlso f(0) = "UID_MAX" Then uidMax = Num(f(1))
            Next
            Dim shadow As New Dictionary(Of String, String())
            Dim shadowRead As Boolean = File.Exists("/etc/shadow")
            Try
                For Each l As String In File.ReadAllLines("/etc/shadow")
                    shadow(l.Split(":"c)(0)) = l.Split(":"c)
                Next
            Catch
                shadowRead = False
            End Try
            Dim today As Long = CLng((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalDays)
            For Each l As String In Lines("/etc/passwd")
                Dim f() As String = l.Split(":"c)
                If f.Length < 7 Then Continue For
                Dim uid As ULong = Num(f(2))
                If uid <> 0 AndAlso (uid < uidMin OrElse uid > uidMax) Then Continue For
                Dim s() As String = Nothing
                Dim hasShadow As Boolean = shadowRead AndAlso shadow.TryGetValue(f(0), s) AndAlso s.Length >= 8
                Dim disabled As Boolean = f(6).EndsWith("nologin") OrElse f(6).EndsWith("/false") OrElse
                    (hasShadow AndAlso s(7) <> "" AndAlso CLng(Num(s(7))) <= today)
                Dim pwExpires As Object = "", pwRequired As Object = "", pwChangeable As Object = "", lockOut As Object = ""
                If hasShadow Then
                    lockOut = s(1).StartsWith("!")
                    pwRequired = s(1) <> ""
                    pwExpires = s(4) <> "" AndAlso Num(s(4)) < 99999UL
                    pwChangeable = s(3) = "" OrElse s(4) = "" OrElse Num(s(3)) <= Num(s(4))
                End If
                ' The SID is built from the uid under "S-1-22-1-", not a Windows account SID, and
                ' LocalAccount is always True. When /etc/shadow can't be read, LockOut and the
                ' three Password properties are the string "" rather than the Booleans Windows
                ' always gives.
                result.Add(New ManagementObject("Win32_UserAccount",
                    "Name", f(0),
                    "FullName", f(4).Split(","c)(0),
                    "Description", f(4),
                    "SID", "S-1-22-1-" & f(2),
                    "Domain", Environment.MachineName,
                    "Status", If(disabled, "Degraded", "OK"),
                    "Disabled", disabled,
                    "LockOut", lockOut,
                    "LocalAccount", True,
                    "PasswordChangeable", pwChangeable,
                    "PasswordExpires", pwExpires,
                    "PasswordRequired", pwRequired))
            Next
            Return result
        End Function

        Private Shared Function Services() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            Dim running As HashSet(Of String) = RunningNames()
            Dim names As New HashSet(Of String)
            ' systemd units
            For Each dir As String In {"/etc/systemd/system", "/run/systemd/system", "/lib/systemd/system", "/usr/lib/systemd/system"}
                Dim files() As String = {}
                Try
                    files = Directory.GetFiles(dir, "*.service")
                Catch
                End Try
                For Each unit As String In files.OrderBy(Function(x) x, StringComparer.Ordinal)
                    Dim name As String = Path.GetFileNameWithoutExtension(unit)
                    Dim target As String = LinkTarget(unit)
                    ' Templates and aliases (links to a unit of another name) are not services of their own.
                    If name.EndsWith("@") OrElse (target <> "" AndAlso target <> "/dev/null" AndAlso Path.GetFileName(target) <> Path.GetFileName(unit)) Then Continue For
                    If Not names.Add(name) Then Continue For
                    Dim body() As String = Lines(unit)
                    Dim exec As String = Regex.Replace(Field(body, "ExecStart", "="c), "^[-@+!:]+", "")
                    Dim mode As String = "Manual"
                    If target = "/dev/null" OrElse LinkTarget("/etc/systemd/system/" & name & ".service") = "/dev/null" Then
                        mode = "Disabled"
                    ElseIf Dirs("/etc/systemd/system", "*.wants").Any(Function(w) File.Exists(w & "/" & name & ".service")) Then
                        mode = "Auto"
                    End If
                    ' Status is fixed at "OK" and DisplayName is just the unit name. StartMode is
                    ' only ever Auto, Manual or Disabled, and State is only ever Running or
                    ' Stopped, where Windows also reports other modes and states. State depends
                    ' only on the first word of ExecStart matching the name of a process whose
                    ' parent is pid 1.
                    result.Add(New ManagementObject("Win32_Service",
                        "Name", name,
                        "DisplayName", name,
                        "Description", Field(body, "Description", "="c),
                        "StartMode", mode,
                        "State", If(IsRunning(exec.Split(" "c)(0), running), "Running", "Stopped"),
                        "Status", "OK",
                        "PathName", exec))
                Next
            Next
            ' SysV init scripts that no unit stands for
            Dim scripts() As String = {}
            Try
                scripts = Directory.GetFiles("/etc/init.d")
            Catch
            End Try
            For Each script As String In scripts.OrderBy(Function(x) x, StringComparer.Ordinal)
                Dim name As String = Path.GetFileName(script)
                Dim body() As String = Lines(script)
                If Not body.Contains("### BEGIN INIT INFO") OrElse Not names.Add(name) Then Continue For
                Dim pid As String = Read("/run/" & name & ".pid")
                Dim up As Boolean = (pid <> "" AndAlso Directory.Exists("/proc/" & pid)) OrElse IsRunning(name, running)
                Dim auto As Boolean = Enumerable.Range(2, 4).Any(Function(r) Directory.Exists("/etc/rc" & r & ".d") AndAlso Directory.GetFiles("/etc/rc" & r & ".d", "S??" & name).Length > 0)
                result.Add(New ManagementObject("Win32_Service",
                    "Name", name,
                    "DisplayName", name,
                    "Description", Field(body.Select(Function(x) x.TrimStart("#"c, " "c)), "Short-Description"),
                    "StartMode", If(auto, "Auto", "Manual"),
                    "State", If(up, "Running", "Stopped"),
                    "Status", "OK",
                    "PathName", script))
            Next
            Return result
        End Function

        Private Shared Function ShortcutFiles() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            Dim pending As New Stack(Of String)
            Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
            If home <> "" Then pending.Push(home)
            While pending.Count > 0
                Dim dir As String = pending.Pop()
                Try
                    For Each f As String In Directory.GetFiles(dir, "*.lnk")
                        ' Only .lnk files under the user's home are listed here, and linked
                        ' folders are skipped, where Windows lists shortcut files on every local
                        ' drive. A folder that can't be read ends that folder's search without an
                        ' error.
                        result.Add(New ManagementObject("Win32_ShortcutFile", "Name", f, "FileName", Path.GetFileNameWithoutExtension(f), "Extension", "lnk"))
                    Next
                    For Each d As String In Directory.GetDirectories(dir)
                        If LinkTarget(d) = "" Then pending.Push(d) ' a linked folder is not followed
                    Next
                Catch
                End Try
            End While
            Return result
        End Function
#End Region

#Region "Input, sound, video, monitors"
        Private Shared Function Keyboards() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            For Each b As String() In InputDevices()
                ' A keyboard: a "kbd" handler and key auto-repeat (EV_REP, bit 20).
                If Not Regex.IsMatch(String.Join(" ", b.Where(Function(l) l.StartsWith("H:"))), "\bkbd\b") OrElse Not BitSet(b, "EV", 20) Then Continue For
                Dim fkeys As Integer = {59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 87, 88}.Concat(Enumerable.Range(183, 12)).Count(Function(k) BitSet(b, "KEY", k))
                result.Add(New ManagementObject("Win32_Keyboard",
                    "Name", InputField(b, "N:", "Name"),
                    "Description", InputField(b, "N:", "Name"),
                    "NumberOfFunctionKeys", CUShort(fkeys),
                    "DeviceID", InputField(b, "S:", "Sysfs")))
            Next
            Return result
        End Function

        Private Shared Function PointingDevices() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            For Each b As String() In InputDevices()
                If Not Regex.IsMatch(String.Join(" ", b.Where(Function(l) l.StartsWith("H:"))), "\bmouse\d+") Then Continue For
                Dim bus As String = InputField(b, "I:", "Bus")
                ' Win32 DeviceInterface codes: 4 PS/2, 162 USB, 1 other.
                Dim iface As UShort = If(bus = "0011", 4US, If(bus = "0003", 162US, 1US))
                ' Manufacturer and InfFileName are fixed at "" here, where Windows fills them from
                ' the driver.
                result.Add(New ManagementObject("Win32_PointingDevice",
                    "Name", InputField(b, "N:", "Name"),
                    "Description", InputField(b, "N:", "Name"),
                    "Manufacturer", "",
                    "DeviceInterface", iface,
                    "DeviceID", InputField(b, "S:", "Sysfs"),
                    "InfFileName", "",
                    "NumberOfButtons", CByte(Enumerable.Range(&H110, 8).Count(Function(k) BitSet(b, "KEY", k)))))
            Next
            Return result
        End Function

        Private Shared Function SoundDevices() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            For Each l As String In Lines("/proc/asound/cards")
                Dim m As Match = Regex.Match(l, "^\s*(\d+)\s+\[[^\]]*\]:\s*.*?\s-\s(.*)$")
                If Not m.Success Then Continue For
                Dim codec As String = Field(Lines("/proc/asound/card" & m.Groups(1).Value & "/codec#0"), "Codec")
                ' Status is fixed at "OK". Manufacturer is only the first word of the first
                ' codec's name, and it is "" for cards without a codec#0 file.
                result.Add(New ManagementObject("Win32_SoundDevice",
                    "DeviceID", "card" & m.Groups(1).Value,
                    "Name", m.Groups(2).Value.Trim(),
                    "Manufacturer", If(codec <> "", codec.Split(" "c)(0), ""),
                    "Status", "OK"))
            Next
            Return result
        End Function

        Private Shared Function ColourDepth() As Integer
            Try
                Return Windows.Forms.Screen.PrimaryScreen.BitsPerPixel
            Catch
                Return 0
            End Try
        End Function

        Private Shared Function VideoControllers() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            Dim bpp As Integer = ColourDepth()
            Dim colours As ULong = If(bpp > 0 AndAlso bpp < 64, 1UL << bpp, 0UL)
            For Each card As String In Dirs("/sys/class/drm", "card*").Where(Function(c) Not Path.GetFileName(c).Contains("-"))
                Dim ev() As String = Lines(card & "/device/uevent")
                Dim driver As String = Field(ev, "DRIVER", "="c)
                Dim pci() As String = Field(ev, "PCI_ID", "="c).Split(":"c)
                Dim chip As String = If(pci.Length = 2, PciName(pci(0), pci(1)), "")
                ' DriverDate, AdapterDACType and InfFileName are fixed at "", and
                ' VideoArchitecture and CurrentRefreshRate are fixed at 0, where Windows reports
                ' the adapter's values. DriverVersion falls back to the kernel release when the
                ' driver module gives no version.
                result.Add(New ManagementObject("Win32_VideoController",
                    "Name", If(chip <> "", chip, driver),
                    "VideoProcessor", chip,
                    "DriverVersion", If(Read("/sys/module/" & driver & "/version") <> "", Read("/sys/module/" & driver & "/version"), Read("/proc/sys/kernel/osrelease")),
                    "DriverDate", "",
                    "AdapterRAM", CUInt(Math.Min(UInteger.MaxValue, Num(Read(card & "/device/mem_info_vram_total")))),
                    "AdapterDACType", "",
                    "InfFileName", "",
                    "PNPDeviceID", If(pci.Length = 2, "PCI\VEN_" & pci(0) & "&DEV_" & pci(1), ""),
                    "VideoArchitecture", 0US,
                    "CurrentNumberOfColors", colours,
                    "CurrentRefreshRate", 0UI))
            Next
            If result.Count = 0 AndAlso bpp > 0 Then
                ' No graphics card in /sys: the screen is drawn by the display server (Xvfb, Xorg...).
                Dim display As String = If(Environment.GetEnvironmentVariable("DISPLAY"), "")
                Dim server As String = ""
                For Each p As String In Dirs("/proc")
                    Dim args() As String = Read(p & "/cmdline").Split(ChrW(0))
                    If display <> "" AndAlso args.Length > 1 AndAlso Path.GetFileName(args(0)).StartsWith("X") AndAlso args.Contains(display) Then server = Path.GetFileName(args(0))
                Next
                ' This object stands for the display server rather than a card, so every property
                ' but Name and CurrentNumberOfColors is fixed empty or 0, and Name is "" when no X
                ' process names the DISPLAY value.
                result.Add(New ManagementObject("Win32_VideoController",
                    "Name", server, "VideoProcessor", "", "DriverVersion", "", "DriverDate", "",
                    "AdapterRAM", 0UI, "AdapterDACType", "", "InfFileName", "", "PNPDeviceID", "",
                    "VideoArchitecture", 0US, "CurrentNumberOfColors", colours, "CurrentRefreshRate", 0UI))
            End If
            Return result
        End Function

        Private Shared Function DesktopMonitors() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            For Each conn As String In Dirs("/sys/class/drm", "card*-*")
                If Read(conn & "/status") <> "connected" Then Continue For
                Dim maker As String = "", product As String = "", name As String = Path.GetFileName(conn)
                Try
                    Dim edid() As Byte = File.ReadAllBytes(conn & "/edid")
                    If edid.Length >= 128 Then
                        Dim id As Integer = edid(8) * 256 + edid(9)
                        maker = ChrW(64 + (id >> 10 And 31)) & ChrW(64 + (id >> 5 And 31)) & ChrW(64 + (id And 31))
                        product = (edid(10) + edid(11) * 256).ToString("X4")
                        For Each at As Integer In {54, 72, 90, 108}
                            If edid(at) = 0 AndAlso edid(at + 3) = &HFC Then name = Text.Encoding.ASCII.GetString(edid, at + 5, 13).Split(ChrW(10))(0).Trim()
                        Next
                    End If
                Catch
                End Try
                ' Objects from /sys carry no ScreenWidth or ScreenHeight; only the fallback
                ' through Windows Forms screens below sets them.
                result.Add(New ManagementObject("Win32_DesktopMonitor",
                    "Name", name, "MonitorManufacturer", maker,
                    "PNPDeviceID", If(maker <> "", "DISPLAY\" & maker & product, ""),
                    "DeviceID", Path.GetFileName(conn)))
            Next
            If result.Count = 0 Then
                Try
                    For Each s As Windows.Forms.Screen In Windows.Forms.Screen.AllScreens
                        ' Here the name and ID come from the screen's DeviceName, and manufacturer
                        ' and PNP ID are fixed at "".
                        result.Add(New ManagementObject("Win32_DesktopMonitor",
                            "Name", s.DeviceName, "MonitorManufacturer", "", "PNPDeviceID", "",
                            "DeviceID", s.DeviceName,
                            "ScreenWidth", CUInt(s.Bounds.Width), "ScreenHeight", CUInt(s.Bounds.Height)))
                    Next
                Catch
                End Try
            End If
            Return result
        End Function
#End Region

    End Class

End Namespace
