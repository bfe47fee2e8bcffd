' A Windows Forms process viewer that lists running processes and shows details, modules and file
' version info for the selected one. It can also kill processes by name and reports CPU and memory
' use on a timer. refresh_form rebuilds the `processes` table, keyed by process ID text, through
' EnumProcesses, then fills lvProcesses again through Panel_Load. The ID in subitem 1 of each row
' is the key used later to look its process up. Selecting a row runs get_process_details for the
' details list and labels, then get_process_info_a_z, which checks module access, sets
' ParentProcess and fills lvModules; the first module row's path then drives the icon and version
' labels. Many failures are swallowed per process, and several Catch blocks bump a counter held in
' TextBox1.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Management
Public Class Process_count

    ''' <summary>
    ''' Process objects keyed by process ID as text. EnumProcesses rebuilds it, and it is looked up
    ''' by the ID shown in subitem 1 of an lvProcesses row. A row whose process is not in the table
    ''' makes the lookup throw.
    ''' </summary>
    Dim processes As SortedList(Of String, Process)
    ''' <summary>
    ''' Backing field of ParentProcess; EnumModules enumerates its Modules.
    ''' </summary>
    Dim parentValue As Process
    ''' <summary>
    ''' Module objects keyed by module name, recreated on each EnumModules; with duplicate names
    ''' only the first is kept.
    ''' </summary>
    Dim moduleNames As New SortedList(Of String, ProcessModule)
    ''' <summary>
    ''' Compared against the ID column; a row showing this text has no process to look up.
    ''' </summary>
    Const NAProcess As String = "N/A"
    Const TotalProcess As String = "_Total (0x0)"
    Const IdleProcess As String = "Idle"
    Const SystemProcess As String = "System"
    ''' <summary>
    ''' Target collection for AddPairs; EnumProcess must point it at lvProcessDetail.Items before
    ''' calling AddPairs.
    ''' </summary>
    Private mits As ListView.ListViewItemCollection
    Private _Ascending As Boolean = True

    ''' <summary>
    ''' End stops the whole application at once, so closing this form exits the program.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
    Private Sub mnuModules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModuleContextMenuItem.Click
        get_modules_info()
    End Sub
    Private Sub exitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        get_modules_info()
    End Sub
    Private Sub tool_uninstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_uninstall.Click
        kill_the_process()
    End Sub
    Private Sub TerminateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminateToolStripMenuItem.Click
        kill_the_process()
    End Sub
    Private Sub RefreshContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshContextMenuItem.Click
        refresh_form()
    End Sub
    Private Sub tool_refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_refresh.Click
        refresh_form()
    End Sub
    Private Sub lvProcesses_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvProcesses.SelectedIndexChanged
        get_process_details()
        ' Clearing first means that if get_process_info_a_z bails out, on access denial or a
        ' failed lookup, the list stays empty and the Count check below blanks the details.
        lvModules.Items.Clear()
        get_process_info_a_z()
        If lvModules.Items.Count = 0 Then
            clear_details()
            Exit Sub
        End If
        ' Column 1 of a module row is the module's full file path; the first row is taken as the
        ' process's executable.
        lbl_filename.Text = lvModules.Items(0).SubItems(1).Text()
        ' Name strips the directory, e.g. "C:\Windows\notepad.exe" gives "notepad.exe".
        lbl_prog_name.Text = My.Computer.FileSystem.GetFileInfo(lbl_filename.Text).Name
        icon_set()
        get_version_and_manufacturer()

    End Sub
    Sub icon_set()
        ' Any failure reading the file's icon, such as a missing or inaccessible path, jumps to
        ' Err and falls back to the msiexec.exe icon from the system directory.
        On Error GoTo Err
        PictureBox1.Visible = True
        Dim icon1 As Icon
        If LCase(Trim(lbl_filename.Text)) <> "" Then
            icon1 = System.Drawing.Icon.ExtractAssociatedIcon(lbl_filename.Text)
            PictureBox1.Image = icon1.ToBitmap
        Else
            icon1 = System.Drawing.Icon.ExtractAssociatedIcon(Environment.SystemDirectory & "\msiexec.exe")
            PictureBox1.Image = icon1.ToBitmap
        End If
        Exit Sub
Err:    icon1 = System.Drawing.Icon.ExtractAssociatedIcon(Environment.SystemDirectory & "\msiexec.exe")
        PictureBox1.Image = icon1.ToBitmap
    End Sub
    ''' <summary>
    ''' Reads the version resource of the path in lbl_filename, so it must run after that label is
    ''' set; fields the file lacks come back as Nothing and leave their labels empty.
    ''' </summary>
    Sub get_version_and_manufacturer()
        Dim file_info As FileVersionInfo
        file_info = FileVersionInfo.GetVersionInfo(lbl_filename.Text)
        lbl_publisher.Text = file_info.CompanyName
        lbl_version.Text = file_info.FileVersion
        lbl_descritpion.Text = file_info.FileDescription
        lbl_copyright.Text = file_info.LegalCopyright
        lbl_product_name.Text = file_info.ProductName
    End Sub
    ''' <summary>
    ''' EnumProcesses must run first so that `processes` holds the IDs Panel_Load is about to show;
    ''' its own rows are then cleared and replaced by Panel_Load's columns. The count covers only
    ''' the rows Panel_Load managed to add.
    ''' </summary>
    Sub refresh_form()
        EnumProcesses()
        lvProcesses.Items.Clear()
        Panel_Load()
        lbl_process_count.Text = lvProcesses.Items.Count.ToString & " Processes are running"
        clear_details()
    End Sub

    ''' <summary>
    ''' Blanks the selected process's details and hides its icon.
    ''' </summary>
    Sub clear_details()
        lbl_publisher.Text = ""
        lbl_filename.Text = ""
        lbl_mod_count.Text = ""
        lbl_priroty.Text = ""
        lbl_startedon.Text = ""
        lbl_thread_count.Text = ""
        lbl_window_title.Text = ""
        lbl_prog_name.Text = ""
        lbl_copyright.Text = ""
        lbl_descritpion.Text = ""
        lbl_product_name.Text = ""
        lbl_publisher.Text = ""
        lbl_version.Text = ""
        PictureBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Fills lvProcessDetail with the process's properties and mirrors chosen rows into the labels.
    ''' The Idle process is skipped, leaving the list empty and the labels untouched. If any
    ''' property read throws while the array is built, for example StartTime or Modules being
    ''' denied, nothing is added and a message box appears instead.
    ''' </summary>
    Private Sub EnumProcess(ByVal p As System.Diagnostics.Process)

        Dim lvi As ListView = lvProcessDetail
        lvi.Items.Clear()
        If p.ProcessName = IdleProcess Then
            Exit Sub
        End If


        ' not strictly necessary, but makes for simpler code
        mits = lvi.Items

        Dim pairs()() As Object

        Try
            ' Build a nested array of name+value pairs to fill the listview
            ' with. There are 3 elements in each data set - the first is the
            ' pair name, second is the value (as object type) and the 3rd is
            ' the format of the value.
            ' Set the upper bound of the array to 6, i.e., 7 elements

            pairs = New Object(6)() {New Object() {"Start Time", p.StartTime.ToLongDateString & " " & p.StartTime.ToLongTimeString, ""}, _
                                      New Object() {"Main Window Title", p.MainWindowTitle, ""}, _
                             New Object() {"Module Count", p.Modules.Count, "N0"}, _
                             New Object() {"Thread Count", p.Threads.Count, ""}, _
                             New Object() {"Priority Class", p.PriorityClass, ""}, _
                             New Object() {"Thread Count", p.Threads.Count, ""}, _
                             New Object() {"File Name", IIf(p.MainModule Is Nothing, "", p.MainModule.ModuleName), ""}}
            AddPairs(pairs)

            ' Indexes follow the order of pairs: 0 start time, 1 window title, 2 module count, 4
            ' priority class, 5 the second thread count entry.
            lbl_startedon.Text = lvProcessDetail.Items(0).SubItems(1).Text()
            lbl_mod_count.Text = lvProcessDetail.Items(2).SubItems(1).Text()
            lbl_priroty.Text = lvProcessDetail.Items(4).SubItems(1).Text()
            lbl_thread_count.Text = lvProcessDetail.Items(5).SubItems(1).Text()
            lbl_window_title.Text = lvProcessDetail.Items(1).SubItems(1).Text()
        Catch ex As Exception
            MsgBox("One or more of the process properities is not available!", MsgBoxStyle.Information, "Process Optimizer")
        End Try
    End Sub

    ''' <summary>
    ''' For each data set, adds dataSet(0) as the item text and the value as its subitem. With a
    ''' format the value is first converted to Long, e.g. module count 1234 with "N0" gives "1,234"
    ''' under a culture that groups with commas. A value that can't be converted or formatted, or is
    ''' Nothing, becomes "Not Available", so every row still gets a subitem.
    ''' </summary>
    Private Sub AddPairs(ByVal pairs As Object()())
        ' fills the listview with name+value pairs

        ' the first dimension of the array, i.e.,
        ' the number of data sets
        Dim n As Integer = pairs.GetLength(0)

        Dim i As Integer
        For i = 0 To n - 1
            ' get the data set
            Dim dataSet As Object() = pairs(i)

            ' add the first element of the data set
            ' as the listview's Item
            Dim lvi As ListViewItem = mits.Add(dataSet(0).ToString)

            ' if there is a format - 3rd element not empty

            If CStr(dataSet(2)) <> "" Then
                ' format the subitem and convert it to a String
                ' in order to set the listviewitem's subitem

                Dim formattedValue As String
                Try
                    Dim format As String = dataSet(2)
                    ' Implicit Object-to-Long conversion; a non-numeric value throws and lands in
                    ' the Catch below.
                    Dim value As Long = dataSet(1)
                    formattedValue = value.ToString(format)
                    lvi.SubItems.Add(formattedValue)
                Catch ex As Exception
                    lvi.SubItems.Add("Not Available")
                End Try

            Else
                ' no format so just convert the value to string
                ' and add it as a subitem
                Try
                    lvi.SubItems.Add(dataSet(1).ToString())
                Catch ex As Exception
                    lvi.SubItems.Add("Not Available")
                End Try

            End If


        Next
    End Sub

    ''' <summary>
    ''' Rebuilds `processes` from a fresh snapshot and adds a row per process with its ID, total CPU
    ''' time and the privileged and user shares of that time. Both callers clear those rows right
    ''' afterwards, so the lasting result is the lookup table.
    ''' </summary>
    Private Sub EnumProcesses()


        Dim total As TimeSpan
        Dim totalPriviledged As TimeSpan
        Dim totalUser As TimeSpan

        Try
            processes = New SortedList(Of String, Process)
            lvProcesses.Items.Clear()
            lvProcessDetail.Items.Clear()
            Dim Process As Process
            Dim ap() As Process = System.Diagnostics.Process.GetProcesses()

            For Each Process In ap
                Try
                    ' Added before any timing read, so a process whose processor times are denied
                    ' can still be found by ID later, even though the empty Catch skips its row.
                    processes.Add(Process.Id.ToString(), Process)

                    Dim piv As System.TimeSpan = Process.PrivilegedProcessorTime
                    Dim user As System.TimeSpan = Process.UserProcessorTime
                    Dim tot As System.TimeSpan = Process.TotalProcessorTime
                    total += tot
                    totalPriviledged += piv
                    totalUser += user

                    ' Long divided by Long with / gives a Double fraction shown as a percent: user
                    ' 3 s of a 4 s total gives 0.75, shown as "75%". A zero total yields a
                    ' non-finite Double rather than an exception.
                    Dim userD As String = (user.Ticks / tot.Ticks).ToString("#0%")
                    Dim pivD As String = (piv.Ticks / tot.Ticks).ToString("#0%")
                    Dim totD As String = FormatTimeSpan(tot)
                    Dim lvi As ListViewItem = lvProcesses.Items.Add(Process.ProcessName)
                    With lvi
                        .SubItems.Add(Process.Id.ToString())
                        .SubItems.Add(totD)
                        .SubItems.Add((pivD))
                        .SubItems.Add((userD))

                    End With
                Catch ex As Exception
                End Try
            Next
            Dim cpuTotPriviledgedD As String = (totalPriviledged.Ticks / total.Ticks).ToString("#0%")
            Dim cpuTotUserD As String = (totalUser.Ticks / total.Ticks).ToString("#0%")
        Catch ex As Exception
            TextBox1.Text = Val(TextBox1.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Adds one lvProcesses row per process from a new GetProcesses snapshot: name, ID, priority
    ''' label, private memory and start time. Each row is added only after all its subitems are
    ''' built, so a process whose StartTime or other property can't be read is left out entirely.
    ''' </summary>
    Private Sub Panel_Load()
        Dim allproceses() As Process
        Dim proc As Process
        Try
            allproceses = Diagnostics.Process.GetProcesses()
            Try
                For Each proc In allproceses
                    Try
                        Dim pItem As New ListViewItem
                        pItem.Text = proc.ProcessName
                        With pItem.SubItems
                            .Add(proc.Id.ToString)
                            Dim prior As String = "Normal"
                            ' Maps BasePriority values 4, 8, 13 and 24 to labels; any other value,
                            ' e.g. 6, keeps the default "Normal".
                            Select Case proc.BasePriority
                                Case 13
                                    prior = "High"
                                Case 4
                                    prior = "Idle"
                                Case 8
                                    prior = "Normal"
                                Case 24
                                    prior = "Real Time"
                            End Select
                            .Add(prior)
                            .Add(FormatBytes(proc.PrivateMemorySize64))
                            ' ToShortTimeString drops the date, so a process started on an earlier
                            ' day shows only its clock time.
                            .Add((proc.StartTime.ToShortTimeString))

                        End With
                        lvProcesses.Items.Add(pItem)
                    Catch ex As Exception
                    End Try

                Next
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MessageBox.Show("An error has occurred in the Processes panel." & vbNewLine & "The system returned the following information:" & vbNewLine & "Source : " & ex.Source & vbNewLine & "Description: " & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Runs even after an error, so whatever rows were added are shown.
        With lvProcesses
            .ResumeLayout()
            .Visible = True
        End With
    End Sub

    Private Shared Function FormatBytes(ByVal bytes As Double) As String
        Dim value As Double

        ' From 1024 bytes up the size is shown in KB. Example: 5,242,880 bytes gives "5,120
        ' KB". 0 to 1023 bytes are shown in bytes, e.g. zero gives "0 bytes".
        If bytes >= 1024 Then
            value = bytes / 1024

            ' N0 rounds to whole KB, e.g. 1,600 bytes is 1.5625 KB and shows "2 KB".
            Return String.Format("{0:N0}", value) & " KB"
        ElseIf bytes >= 0 And bytes <= 1023 Then

            value = bytes
            Return String.Format("{0:N0}", bytes) & " bytes"
        Else
            ' With the Long sizes Panel_Load passes, only a negative value reaches here, and it
            ' shows as blank.
            Return ("")
        End If
    End Function

    ''' <summary>
    ''' Produces days.hours:minutes:seconds with two-digit fields, e.g. 1 day 2 h 3 min 4.9 s gives
    ''' "01.02:03:04". Fractions of a second are dropped, and more than 99 days shows three digits.
    ''' </summary>
    Private Function FormatTimeSpan(ByVal interval As TimeSpan) As String

        Return String.Concat(interval.Days.ToString("00"), _
                             ".", interval.Hours.ToString("00"), _
                             ":", interval.Minutes.ToString("00"), _
                             ":", interval.Seconds.ToString("00"))


    End Function

    ''' <summary>
    ''' Acts only when exactly one row is selected; subitem 1 holds the process ID. Refresh drops
    ''' cached property values so EnumProcess reads current ones. An ID missing from `processes`
    ''' throws, which is caught and bumps the TextBox1 counter.
    ''' </summary>
    Private Sub get_process_details()
        Try
            Dim lvi = lvProcesses
            If lvi.SelectedItems.Count = 1 Then
                Dim processName As String = lvi.SelectedItems(0).SubItems(1).Text
                If processName = NAProcess Then
                    lvProcessDetail.Items.Clear()
                    Exit Sub
                Else
                    Dim p As Process = processes(processName)
                    p.Refresh()
                    EnumProcess(p)
                End If
            End If
        Catch ex As Exception
            TextBox1.Text = Val(TextBox1.Text) + 1
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the selected row's process by ID, ignoring Idle and System, and reads Modules.Count
    ''' as an access test. A Win32Exception there means the modules can't be read, and a notice is
    ''' shown. With no row selected, SelectedItems(0) throws and the outer Catch bumps the TextBox1
    ''' counter.
    ''' </summary>
    Private Sub get_modules_info()
        Try
            Dim lvi = lvProcesses
            Dim procname As String = lvi.SelectedItems(0).SubItems(1).Text

            If procname = NAProcess Then Exit Sub

            Dim currentProcess As Process = processes(procname)
            If currentProcess.ProcessName = IdleProcess Then Exit Sub
            If currentProcess.ProcessName = SystemProcess Then Exit Sub
            currentProcess.Refresh()
            Dim modcount As Integer
            Try
                modcount = currentProcess.Modules.Count
            Catch ex As System.ComponentModel.Win32Exception
                MessageBox.Show("Sorry, you are not authorized to read this information.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
        Catch ex As Exception
            TextBox1.Text = Val(TextBox1.Text) + 1
        End Try

    End Sub

    ''' <summary>
    ''' Kills by the name in each selected row, then in each checked row, so every running instance
    ''' sharing that name ends, not only the selected ID. The list is rebuilt after each row. Any
    ''' failure, such as access denied, is shown in a message box titled with the SystemProcess
    ''' text.
    ''' </summary>
    Private Sub kill_the_process()
        For Each lvi As ListViewItem In lvProcesses.SelectedItems
            Try
                Dim processes As Process() = System.Diagnostics.Process.GetProcessesByName(lvi.Text)
                For Each proc As Process In processes
                    proc.Kill()
                Next proc
                EnumProcesses()
                lvProcesses.Items.Clear()
                Panel_Load()
            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Critical, (SystemProcess))

            End Try
        Next
        For Each lvi As ListViewItem In lvProcesses.CheckedItems
            Try
                Dim processes As Process() = System.Diagnostics.Process.GetProcessesByName(lvi.Text)
                For Each proc As Process In processes
                    proc.Kill()
                Next proc
                EnumProcesses()
                lvProcesses.Items.Clear()
                Panel_Load()
            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Critical, (SystemProcess))

            End Try
        Next
    End Sub

    Private Sub TimerUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUpdate.Tick

        Dim status As String = ""
        Dim processorTime As Long
        Dim MemUsed As ULong
        Dim MemTotal As ULong = My.Computer.Info.TotalPhysicalMemory
        Dim MemAvailable As ULong = My.Computer.Info.AvailablePhysicalMemory
        ' This is the share of physical memory in use. Example: 4 GB free of 16 GB gives
        ' 75.
        Dim MemPercentage As Long = (MemTotal - MemAvailable) / MemTotal * 100
        ' Fix truncates the counter reading, e.g. 37.8 becomes 37, before it becomes the progress
        ' bar value; "00" pads single digits, so 5 shows "05".
        ToolStripProgressBarCpu.Value = Fix(PerformanceCounter1.NextValue())
        processorTime = Me.ToolStripProgressBarCpu.Value
        StatusLabelComputerStatus.Text = " CPU Usage: " & processorTime.ToString("00") & "%, " & "  Memory Usage: " & MemPercentage.ToString("00") & "%,"
    End Sub

    ''' <summary>
    ''' Uses the same ID lookup as get_process_details, reading Modules.Count to confirm the module
    ''' list is readable before handing the process to RefreshModules. On denial a notice is shown
    ''' and lvModules stays empty, which makes the selection handler blank the details.
    ''' </summary>
    Private Sub get_process_info_a_z()
        Try
            Dim lvi = lvProcesses
            Dim processName As String = lvi.SelectedItems(0).SubItems(1).Text


            Dim currentProcess As Process = processes(processName)
            currentProcess.Refresh()
            Dim modcount As Integer
            Try
                modcount = currentProcess.Modules.Count
            Catch ex As System.ComponentModel.Win32Exception
                MessageBox.Show("Sorry, you are not authorized to read this information.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try


            ' ParentProcess is set only after the access check passes. On denial the module
            ' list is not refilled.
            ParentProcess = currentProcess
            RefreshModules()
        Catch ex As Exception
            TextBox1.Text = Val(TextBox1.Text) + 1
        End Try
    End Sub

    ''' <summary>
    ''' Setting Nothing also drops moduleNames, and EnumModules recreates that list only while it
    ''' still exists.
    ''' </summary>
    Friend Property ParentProcess() As Process
        Get
            Return parentValue
        End Get
        Set(ByVal Value As Process)
            parentValue = Value
            If parentValue Is Nothing Then
                moduleNames = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Fills lvModules with each module's name, full path and file description from parentValue,
    ''' which must be set first. A name already in moduleNames raises an ArgumentException that is
    ''' ignored, so the row still shows but only the first module of that name is kept. Any other
    ''' exception while reading a module, such as a missing description, ends the loop through the
    ''' outer Catch, keeping earlier rows.
    ''' </summary>
    Private Sub EnumModules()
        Try
            lvModules.Items.Clear()
            ' start a new module list
            If moduleNames IsNot Nothing Then
                moduleNames = New SortedList(Of String, ProcessModule)
            End If
            For Each pm As ProcessModule In parentValue.Modules
                Dim lvitem As New ListViewItem
                lvitem.Text = pm.ModuleName
                lvitem.SubItems.Add(pm.FileName)
                lvitem.SubItems.Add(pm.FileVersionInfo.FileDescription.ToString())
                lvModules.Items.Add(lvitem)
                Try
                    moduleNames.Add(pm.ModuleName, pm)
                Catch exv As ArgumentException

                Catch ex As Exception
                    MessageBox.Show(ex.Message, ex.Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next
        Catch ex As Exception
            TextBox1.Text = Val(TextBox1.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the module list for the current ParentProcess.
    ''' </summary>
    Friend Sub RefreshModules()
        EnumModules()
    End Sub

    ''' <summary>
    ''' Adds one item with a single subitem to the collection passed in, not to the mits field.
    ''' </summary>
    Private Sub AddNameValuePair(ByVal Item As String, ByVal SubItem As String, ByVal mits As ListView.ListViewItemCollection)
        ' helper routine that adds a name+value pair to a listview
        Dim lvi As ListViewItem = mits.Add(Item)
        lvi.SubItems.Add(SubItem)

        lvi = Nothing
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub


    ''' <summary>
    ''' Group_info sits at the right edge when lbl_pro_info is "1", or 235 pixels further right when
    ''' it is "0", and lvProcesses fills the space to its left less 13 pixels. Example: form width
    ''' 1000 and Group_info width 500 give Left 500 and list width 487 for "1", or 735 and 722 for
    ''' "0". Any other text leaves Group_info where it was.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        lvProcesses.Left = 6
        lvProcesses.Height = GroupBox2.Top - 68
        Panel1.Top = 11
        Panel1.Left = Me.Width - Panel1.Width
        Group_info.Height = lvProcesses.Height
        Group_info.Top = lvProcesses.Top
        If lbl_pro_info.Text = "1" Then
            Group_info.Left = Me.Width - Group_info.Width
        ElseIf lbl_pro_info.Text = "0" Then
            Group_info.Left = Me.Width - (Group_info.Width - 235)
        End If
        lvProcesses.Width = Group_info.Left - 13
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub allign_pro_info()
        ' lbl_pro_info holds the panel state as "0" or "1" and starts at "0". Every call flips it.
        ' "1" shows the file-info panel. "0" hides it and
        ' moves Group_info 235 pixels less to the left.
        If lbl_pro_info.Text = "0" Then
            lbl_pro_info.Text = "1"
            ' Uses the same positions MainForm_Resize computes, so the layout stays consistent
            ' after the next resize.
            Group_info.Left = Me.Width - Group_info.Width
            lvProcesses.Width = Group_info.Left - 13
            Panel_process_file_info.Visible = True
        ElseIf lbl_pro_info.Text = "1" Then
            lbl_pro_info.Text = "0"
            Group_info.Left = Me.Width - (Group_info.Width - 235)
            lvProcesses.Width = Group_info.Left - 13
            Panel_process_file_info.Visible = False
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        allign_pro_info()
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
End Class
