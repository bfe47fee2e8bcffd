' Lists the running processes in lvProcesses, shows details, modules and file version data for the
' row the user selects, and terminates checked or selected processes by name. Loading starts in
' MainForm_Load through bg_worker_process, whose DoWork hands refresh_form to the form's thread.
' refresh_form first calls EnumProcesses to rebuild the processes map, keyed by PID text, and then
' Panel_Load refills the visible list. Selecting a row runs get_process_details, which looks up
' that map through the PID column and fills lvProcessDetail through EnumProcess and AddPairs;
' get_process_info_a_z then fills lvModules, whose first row supplies the file path used for the
' icon, the version labels and the shortcut actions. A timer keeps the status bar's CPU and memory
' figures current, and Activated shows frm_pw instead of this form when the registry holds a
' password value.
Imports System
Imports Microsoft.Win32
Imports System.Management
Imports System.Threading
Imports System.Diagnostics

Imports winapp = System.Windows.Forms.Application
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Security
Imports System.Security.Permissions
Imports System.ComponentModel


Public Class MainForm

    ''' <summary>
    ''' Runs on every activation, not just the first, so the registry value is read again each time
    ''' until frm_pw.txt_validate reads "ok". The value is passed through frm_pw.SimpleEncrypt into
    ''' txt_original. A result that is blank after trimming means no password is stored, so the main
    ''' form is shown directly; otherwise the main form hides and frm_pw is shown.
    ''' </summary>
    Private Sub MainForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If frm_pw.txt_validate.Text <> "ok" Then    'Check wheather the User has logined
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))    'Reading the registry value to check is there any password is set or not.
            If Trim(frm_pw.txt_original.Text) = "" Then 'If not set then show the Mainform and Show It In the TaskBar
                Me.Show()
                frm_pw.Hide()
                Me.ShowInTaskbar = True
            Else
                frm_pw.Show()
                Me.Hide()
            End If
        Else
            'user has already logined 
            Me.Show()
            frm_pw.Hide()
            Me.ShowInTaskbar = True
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, so the hidden frm_pw and any other open forms close
    ''' with it.
    ''' </summary>
    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    Private Sub mnuModules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModuleContextMenuItem.Click
        get_modules_info()
    End Sub

    Private Sub exitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub lvProcesses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvProcesses.Click
        count_selected_process()
    End Sub

    ''' <summary>
    ''' Direction for the next sort. It starts True, so the first header click passes False.
    ''' </summary>
    Dim _Ascending As Boolean = True

    ''' <summary>
    ''' The direction flips on every header click, whichever column is clicked, so moving to a new
    ''' column can start it in either direction. Assigning ListViewItemSorter makes the ListView
    ''' sort straight away with the new comparer.
    ''' </summary>
    Private Sub lvProcesses_ColumnClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvProcesses.ColumnClick
        If _Ascending = True Then
            _Ascending = False
        Else
            _Ascending = True
        End If
        lvProcesses.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click
        get_modules_info()  'Get Modules Info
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

    ''' <summary>
    ''' RunWorkerAsync throws while the worker is still busy. That error is swallowed, so a click
    ''' during a load is ignored.
    ''' </summary>
    Private Sub tool_refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_refresh.Click
        Try
            bg_worker_process.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lvProcesses_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvProcesses.ItemChecked
        count_selected_process()
    End Sub

    ''' <summary>
    ''' Also fires when the selection is cleared. In that case get_process_info_a_z fails on
    ''' SelectedItems(0) and leaves lvModules empty, so the details are blanked below. The order
    ''' matters: lvModules must be filled before its first row's path is read, and lbl_filename must
    ''' be set before icon_set and get_version_and_manufacturer, which both read it. Any error, such
    ''' as a missing file, silently skips the remaining steps.
    ''' </summary>
    Private Sub lvProcesses_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvProcesses.SelectedIndexChanged
        Try
            get_process_details()           'Calling Process Details
            lvModules.Items.Clear()
            get_process_info_a_z()          'Selecting Name based
            If lvModules.Items.Count = 0 Then
                ' The modules could not be read: no earlier process's details stay on show.
                clear_details()
                Exit Sub
            End If
            ' Column 1 of the first module row holds that module's full path, which is taken as
            ' the process's file.
            lbl_filename.Text = lvModules.Items(0).SubItems(1).Text ' Display the Process FileLocation
            lbl_prog_name.Text = My.Computer.FileSystem.GetFileInfo(lbl_filename.Text).Name 'Getting the File Infomation
            icon_set()                      'Calling the Icon Set Function
            get_version_and_manufacturer()  ' Calling the Get_Version_Info function
            count_selected_process()        'Count The Selected Processes
            ts_options.Enabled = True       'Enabler the Options Button
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets the status text to the checked-row count; for example, 3 checked rows give "3 Processes
    ''' were selected for Terminate". The label is written once per row with the same value each
    ''' time, and not at all when the list is empty.
    ''' </summary>
    Sub count_selected_process()
        'Count The Process And The value is reflected in the Taskbar Count in the "ToolStatusBar"
        For Each lsv As ListViewItem In lvProcesses.Items
            ts_selected_processes.Text = lvProcesses.CheckedItems.Count.ToString + " Processes were selected for Terminate     |   "
        Next
    End Sub
    ''' <summary>
    ''' Uses the icon of msiexec.exe in the system directory both when no file path is set and when
    ''' extracting the real icon fails.
    ''' </summary>
    Public Sub icon_set()
        'Set the Selected Process Icon
        On Error GoTo icon_errorHandler
        PictureBox1.Visible = True
        Dim ic As System.Drawing.Icon
        If LCase(Trim(Me.lbl_filename.Text)) <> "" Then
            ic = System.Drawing.Icon.ExtractAssociatedIcon(lbl_filename.Text)
            PictureBox1.Image = ic.ToBitmap
        Else
            ic = System.Drawing.Icon.ExtractAssociatedIcon(System.Environment.SystemDirectory & "\msiexec.exe")
            PictureBox1.Image = ic.ToBitmap
        End If
        Exit Sub
icon_errorHandler: 'Incase of Error
        ic = System.Drawing.Icon.ExtractAssociatedIcon(System.Environment.SystemDirectory & "\msiexec.exe")
        PictureBox1.Image = ic.ToBitmap
    End Sub
    ''' <summary>
    ''' GetVersionInfo throws if the path in lbl_filename does not exist; the caller's Try catches
    ''' that and skips its remaining steps. Version fields the file lacks come back as Nothing,
    ''' which leaves the matching label empty.
    ''' </summary>
    Public Sub get_version_and_manufacturer()
        'Getting the Windows File info about the Selected Process
        Dim MyFileVersionInfo As System.Diagnostics.FileVersionInfo
        MyFileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(lbl_filename.Text)
        'Assisning to the Textbox (Readonly)
        lbl_publisher.Text = MyFileVersionInfo.CompanyName
        lbl_version.Text = MyFileVersionInfo.FileVersion
        lbl_descritpion.Text = MyFileVersionInfo.FileDescription
        lbl_copyright.Text = MyFileVersionInfo.LegalCopyright
        lbl_product_name.Text = MyFileVersionInfo.ProductName
        lbl_trademarks.Text = MyFileVersionInfo.LegalTrademarks
    End Sub
    ''' <summary>
    ''' EnumProcesses must run first, because it rebuilds the processes map that lookups by PID
    ''' depend on. Its list rows are then discarded and replaced with Panel_Load's columns. Details
    ''' are blanked and ts_options is disabled because the reload leaves no row selected.
    ''' </summary>
    Public Sub refresh_form()
        ' Load All the Process And Clear the Item
        EnumProcesses()
        lvProcesses.Items.Clear()
        Panel_Load()
        lbl_process_count.Text = lvProcesses.Items.Count.ToString + " Processes are running"
        clear_details()
        ts_options.Enabled = False
        count_selected_process()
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
        lbl_trademarks.Text = ""
        PictureBox1.Visible = False
    End Sub
    ''' <summary>
    ''' Maps PID text to its Process. It is rebuilt by each EnumProcesses and read with a row's PID
    ''' column as the key, so a process started after the last rebuild is missing and the indexer
    ''' throws KeyNotFoundException.
    ''' </summary>
    Private processes As SortedList(Of String, Process)
    ''' <summary>
    ''' Created on first use in get_modules_info and reused for later module dialogs.
    ''' </summary>
    Private modulesForm As Modules
    ''' <summary>
    ''' Fills lvProcessDetail with one row per entry of pairs, then copies values into the detail
    ''' labels by row index: 0 start time, 1 window title, 2 module count, 4 priority, 5 thread
    ''' count. Reordering pairs would break those indexes. If any property in the initializer
    ''' throws, such as StartTime or Modules without access rights, no row is added and only the
    ''' message is shown.
    ''' </summary>
    Private Sub EnumProcess(ByVal p As Process)
        ' Choose ListView control
        Dim lv As ListView = lvProcessDetail
        lv.Items.Clear()
        ' Do not enumerate Idle process
        If p.ProcessName = IdleProcess Then Exit Sub
        ' Show general info
        mits = lv.Items
        Try
            ' Each entry is a label, a value and a format; "N0" on the module count makes 1234
            ' show as "1,234".
            Dim pairs As Object()() = { _
            New Object() {"Start Time", p.StartTime.ToLongDateString + " " + p.StartTime.ToLongTimeString, ""}, _
            New Object() {"Main Window Title", p.MainWindowTitle, ""}, _
            New Object() {"Module Count", p.Modules.Count, "N0"}, _
            New Object() {"Thread Count", p.Threads.Count, ""}, _
            New Object() {"Priority Class", p.PriorityClass, ""}, _
            New Object() {"Thread Count", p.Threads.Count, ""}, _
            New Object() {"File Name", IIf(p.MainModule Is Nothing, "", p.MainModule.ModuleName), ""} _
        }
            AddPairs(pairs)
            lbl_startedon.Text = lvProcessDetail.Items(0).SubItems(1).Text
            lbl_mod_count.Text = lvProcessDetail.Items(2).SubItems(1).Text
            lbl_priroty.Text = lvProcessDetail.Items(4).SubItems(1).Text
            lbl_thread_count.Text = lvProcessDetail.Items(5).SubItems(1).Text
            lbl_window_title.Text = lvProcessDetail.Items(1).SubItems(1).Text
        Catch ex As Exception
            MsgBox("One or more of the process properities is not available!", MsgBoxStyle.Information, "Process Optimizer")
        End Try

    End Sub
    ''' <summary>
    ''' Target collection for AddPairs, shared through this field rather than passed as an argument.
    ''' </summary>
    Private mits As ListView.ListViewItemCollection
    ''' <summary>
    ''' When a pair has a format string, the value is converted to Long and formatted, so a
    ''' non-numeric value shows "Not Available" instead of failing the whole list. Pairs without a
    ''' format use ToString, and a Nothing value there also gives "Not Available". GetLength(0) of
    ''' the jagged array is the number of pairs.
    ''' </summary>
    Private Sub AddPairs(ByVal pairs As Object()())

        Dim numPairs As Integer = pairs.GetLength(0)
        Dim j As Integer
        For j = 0 To numPairs - 1
            Dim pair As Object() = pairs(j)
            Dim lvItem As ListViewItem
            lvItem = mits.Add(pair(0).ToString())

            If CStr(pair(2)) <> "" Then
                ' Format
                Try
                    Dim format As String = CStr(pair(2))
                    Dim result As String = (CLng(pair(1))).ToString(format)
                    lvItem.SubItems.Add(result)
                Catch ex As Exception
                    lvItem.SubItems.Add("Not Available")
                End Try
            Else
                ' No format required
                Try
                    lvItem.SubItems.Add(pair(1).ToString())
                Catch ex As Exception
                    lvItem.SubItems.Add("Not Available")
                End Try
            End If
        Next j
    End Sub

    ''' <summary>
    ''' Rebuilds the processes map and computes each process's CPU split. For example, 3 s of user
    ''' time and 1 s of privileged time out of 4 s total give UserCPU "75%" and PrivCPU "25%". A
    ''' total of 1 day 2 h 3 min 4 s shows as "01.02:03:04". System-wide totals are computed the
    ''' same way from the summed times.
    ''' </summary>
    Private Sub EnumProcesses()
        Dim PrivPT As TimeSpan
        Dim UserPT As TimeSpan
        Dim TotalPT As TimeSpan
        Dim TotalTime As TimeSpan
        Dim TotalPrivTime As TimeSpan
        Dim TotalUserTime As TimeSpan
        Dim PrivCPU As String
        Dim UserCPU As String
        Dim ProcessTime As String
        Dim TotalUserCPU As String
        Dim TotalPrivCPU As String
        Try
            'Getting the Process Info
            processes = New _
            SortedList(Of String, Process)
            lvProcesses.Items.Clear()
            lvProcessDetail.Items.Clear()
            Dim arrProcesses As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcesses
            ' LvProcesses is the Listviw that stores all the Process
            For Each p As Process In arrProcesses
                ' Each process has its own Try, so one whose times cannot be read, for example
                ' because access is denied or it has exited, is skipped without stopping the loop.
                ' Add runs first, so such a process stays in the map even though it gets no row.
                Try
                    processes.Add(p.Id.ToString(), p)
                    PrivPT = p.PrivilegedProcessorTime
                    UserPT = p.UserProcessorTime
                    TotalPT = p.TotalProcessorTime
                    TotalTime = TotalTime.Add(TotalPT)
                    TotalPrivTime = TotalPrivTime.Add(PrivPT)
                    TotalUserTime = TotalUserTime.Add(UserPT)
                    ' Compute cpu time used by user/priv process
                    Dim percentUserCPU As Double = UserPT.Ticks / TotalPT.Ticks
                    UserCPU = percentUserCPU.ToString("#0%")
                    Dim percentPrivCPU As Double = PrivPT.Ticks / TotalPT.Ticks
                    PrivCPU = percentPrivCPU.ToString("#0%")
                    ProcessTime = FormatTimeSpan(TotalPT)
                    ' Add to ListView
                    With lvProcesses.Items.Add(p.ProcessName)
                        .SubItems.Add(p.Id.ToString())
                        .SubItems.Add(ProcessTime)
                        .SubItems.Add(PrivCPU)
                        .SubItems.Add(UserCPU)
                    End With
                Catch ex As Exception
                End Try
            Next p
            ' Compute CPU times for entire system
            Dim tUser As Double = TotalUserTime.Ticks / TotalTime.Ticks
            TotalUserCPU = tUser.ToString("#0%")
            Dim tPriv As Double = TotalPrivTime.Ticks / TotalTime.Ticks
            TotalPrivCPU = tPriv.ToString("#0%")
        Catch ex As Exception
            ' Val of the existing text keeps TextBox1 numeric; the other lookups in this class add
            ' 1 to it on each error.
            TextBox1.Text = CStr(Val(TextBox1.Text))
        End Try
    End Sub


    ''' <summary>
    ''' A row is added only after all its columns are read. A process whose memory cannot be read
    ''' is left out, and lbl_process_count counts only added rows. A StartTime that cannot be read
    ''' (a system process, without admin rights) is left blank.
    ''' </summary>
    Private Sub Panel_Load()
        Dim procs As Process()
        Dim item As ListViewItem
        Try
            ' Get list of proc. and displays them
            procs = System.Diagnostics.Process.GetProcesses
            ' Add to listview
            Try
                For Each p As Process In procs
                    Try
                        item = New ListViewItem()
                        item.Text = p.ProcessName
                        With item
                            .SubItems.Add(p.Id.ToString())
                            Dim prio As String = "Normal"
                            ' Maps BasePriority values to names: 13 is High, 4 is Idle, 8 is
                            ' Normal and 24 is Real Time. Any other value, such as 6 or 10, stays
                            ' "Normal".
                            Select Case p.BasePriority
                                Case 13
                                    prio = "High"
                                Case 4
                                    prio = "Idle"
                                Case 8
                                    prio = "Normal"
                                Case 24
                                    prio = "Real Time"
                            End Select
                            .SubItems.Add(prio)
                            .SubItems.Add(FormatBytes(p.PrivateMemorySize64))
                            Dim started As String = ""
                            Try : started = p.StartTime.ToShortTimeString() : Catch : End Try
                            .SubItems.Add(started)
                        End With
                        lvProcesses.Items.Add(item)
                    Catch ex As Exception
                    End Try
                Next p
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' Handle any error
            MessageBox.Show("An error has occurred in the Processes panel." + _
              ControlChars.CrLf + "The system returned the following information:" + _
               ControlChars.CrLf + "Source : " + ex.Source + ControlChars.CrLf + _
                "Description: " + ex.Message, _
                  Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The list is made visible here even after an error, so a failed load still shows the rows
        ' added so far.
        With lvProcesses
            .ResumeLayout()
            .Visible = True
        End With


    End Sub


    ' Some helper routine to format Bytes

    Private Shared Function FormatBytes(ByVal bytes As Double) As String
        ' Values from 0 to 1023 show as bytes, 1024 up to 1073741823 as whole KB, and anything
        ' above as GB with two decimals. For example, 5242880 gives "5,120 KB" and 2147483648
        ' gives "2.00 GB". A negative value matches no branch and returns an empty string.
        Dim dKiloBytes As Double
        If bytes >= 1024 And bytes <= 1073741823 Then

            dKiloBytes = bytes / 1024
            Return String.Format("{0:N0}", dKiloBytes) & " KB"

        ElseIf bytes >= 0 And bytes <= 1023 Then

            dKiloBytes = bytes
            Return String.Format("{0:N0}", bytes) & " bytes"

        ElseIf bytes > 1073741823 Then
            Return String.Format("{0:N2}", bytes / 1073741824) & " GB"
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Compared with the PID column text; a row that reads NAProcess has no process to look up.
    ''' </summary>
    Const NAProcess = "N/A"
    Const TotalProcess = "_Total (0x0)"
    Const IdleProcess = "Idle"
    Const SystemProcess = "System"

    ''' <summary>
    ''' Prints days, hours, minutes and seconds, each padded to two digits; 100 days or more prints
    ''' three day digits.
    ''' </summary>
    Private Function FormatTimeSpan(ByVal interval As TimeSpan) As String

        Return interval.Days.ToString("00") + "." + _
               interval.Hours.ToString("00") + ":" + _
               interval.Minutes.ToString("00") + ":" + _
               interval.Seconds.ToString("00")

    End Function


    ''' <summary>
    ''' The local called name holds the PID column text, which is the key of the processes map. Only
    ''' a single selection is handled; with none or several, lvProcessDetail keeps its previous
    ''' rows. A missing key or a failed refresh adds 1 to TextBox1.
    ''' </summary>
    Private Sub get_process_details()
        ' Try to find currently selected process
        Try

            With lvProcesses
                If .SelectedItems.Count = 1 Then
                    Dim name As String = .SelectedItems.Item(0).SubItems(1).Text
                    If name = NAProcess Then
                        lvProcessDetail.Items.Clear()
                        Return
                    End If
                    Dim p As Process = processes(name)
                    ' Refresh discards the Process object's cached values, so the details reflect
                    ' the process now rather than at the last rebuild.
                    p.Refresh()
                    EnumProcess(p)
                End If
            End With
        Catch ex As Exception
            TextBox1.Text = CStr(Val(TextBox1.Text) + 1)

        End Try
    End Sub

    ''' <summary>
    ''' Works on the first selected row; with no selection the indexer throws and only
    ''' TextBox1changes. Idle and System are skipped before any module access.
    ''' </summary>
    Private Sub get_modules_info()
        Try


            Dim p As Process
            With lvProcesses
                ' Show Listview info for currently selected process
                Dim name As String = .SelectedItems.Item(0).SubItems(1).Text
                If name = NAProcess Then
                    Return
                End If
                ' Handle Idle and _Total Process
                p = processes(name)
                If p.ProcessName = IdleProcess Then
                    Return
                End If
                If p.ProcessName = SystemProcess Then
                    Return
                End If
            End With

            p.Refresh()

            Dim count As Integer
            Try
                ' Reading the count acts as a probe: denied access surfaces here as a
                ' Win32Exception, so the user gets a warning instead of an empty dialog.
                count = p.Modules.Count
            Catch ex As Win32Exception
                MessageBox.Show("Sorry, you are not authorized to read this information.", Me.Text, _
                 MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try

            ' We will use a status dialog to show modules

            If modulesForm Is Nothing Then
                modulesForm = New Modules()
            End If
            ' The process is handed over before RefreshModules so the dialog lists this process's
            ' modules. ShowDialog blocks the main form until the dialog closes.
            modulesForm.ParentProcess = p ' Will reset status screen also

            ' Show status dialog
            modulesForm.RefreshModules()
            modulesForm.ShowDialog(Me)
        Catch ex As Exception
            TextBox1.Text = CStr(Val(TextBox1.Text) + 1)

        End Try

    End Sub

    ''' <summary>
    ''' Asks once, then kills the checked rows followed by the rows that were selected when the
    ''' method started. Processes are found by name, so one "notepad" row terminates every process
    ''' named notepad, not just that row's PID. The list is rebuilt after each row, and a failed
    ''' Kill, such as one denied access, shows its message and moves on to the next row.
    ''' </summary>
    Private Sub kill_the_process()
        ' Only a No answer stops here.
        Dim result As String = CInt(MsgBox("Are you sure! Do you want to terminate the selected processes! ", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Question"))
        If result = MsgBoxResult.No Then 'No found
            Exit Sub
        End If
        ' The list is reloaded after each kill, so the selected rows are taken before the first.
        Dim selected(lvProcesses.SelectedItems.Count - 1) As ListViewItem
        lvProcesses.SelectedItems.CopyTo(selected, 0)
        For Each lsv As ListViewItem In lvProcesses.CheckedItems
            Try
                Dim procs As Process() = System.Diagnostics.Process.GetProcessesByName(lsv.Text)
                For Each p As Process In procs
                    p.Kill()
                    ' Refresh the list
                Next p
                EnumProcesses()
                lvProcesses.Items.Clear()
                Panel_Load()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, SystemProcess)
            End Try
        Next
        ' Terminate the selected processes
        For Each lsv As ListViewItem In selected
            Try
                Dim procs As Process() = System.Diagnostics.Process.GetProcessesByName(lsv.Text)
                For Each p As Process In procs
                    p.Kill()
                    ' Refresh the list
                Next p
                EnumProcesses()
                lvProcesses.Items.Clear()
                Panel_Load()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, SystemProcess)
            End Try
        Next


    End Sub


    ''' <summary>
    ''' Memory use is the used share of physical memory: 8 GiB total with 2 GiB available gives
    ''' (6/8)*100 = 75. The CPU reading is truncated and clamped into the progress bar's Minimum to
    ''' Maximum range, because a Value outside that range throws. The label shows the clamped value.
    ''' </summary>
    Private Sub TimerUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUpdate.Tick
        ' Update percent memory and overall processor usage
        Dim PercentFreeString As String = ""
        Dim TotalMemory As ULong
        Dim FreeMemory As ULong
        Dim current As Long
        Dim Result As Long
        ' Compute used memory percent
        TotalMemory = My.Computer.Info.TotalPhysicalMemory
        FreeMemory = My.Computer.Info.AvailablePhysicalMemory
        ' This is long integer so no need for Round function..
        Result = (((TotalMemory - FreeMemory) / TotalMemory) * 100)
        ToolStripProgressBarCpu.Value = Math.Max(ToolStripProgressBarCpu.Minimum, Math.Min(ToolStripProgressBarCpu.Maximum, CInt(Fix(PerformanceCounter1.NextValue()))))
        current = ToolStripProgressBarCpu.Value
        StatusLabelComputerStatus.Text = "CPU Usage: " + (current.ToString("00")) + "%,   Memory Usage: " + (Result.ToString("00")) + "%,"
    End Sub
    ''' <summary>
    ''' Fills this form's own lvModules for the first selected row, using the same PID lookup and
    ''' access probe as get_modules_info but without the dialog. On any failure lvModules stays
    ''' empty, which lvProcesses_SelectedIndexChanged treats as unreadable.
    ''' </summary>
    Private Sub get_process_info_a_z()
        Try

            Dim p As Process
            ' Show Listview info for currently selected process
            Dim name As String = lvProcesses.SelectedItems.Item(0).SubItems(1).Text
            p = processes(name)
            p.Refresh()

            Dim count As Integer
            Try
                count = p.Modules.Count
            Catch ex As Win32Exception
                MessageBox.Show("Sorry, you are not authorized to read this information.", Me.Text, _
                 MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try

            ParentProcess = p
            RefreshModules()
        Catch ex As Exception
            TextBox1.Text = CStr(Val(TextBox1.Text) + 1)
        End Try

    End Sub
    ''' <summary>
    ''' Maps module name to module for the process being shown; EnumModules rebuilds it.
    ''' </summary>
    Private moduleNames As New SortedList(Of String, ProcessModule)

    Private parentValue As Process

    ' Process to be shown
    Friend Property ParentProcess() As Process
        Get
            Return parentValue
        End Get
        Set(ByVal value As Process)
            ' Setting Nothing also drops the module map, and EnumModules recreates the map only
            ' when it is not Nothing.
            parentValue = value
            If parentValue Is Nothing Then
                moduleNames = Nothing
            End If
        End Set
    End Property
    ''' <summary>
    ''' Lists each module of parentValue as its name, full path and file description, which is empty
    ''' when the file has none. Only the first module of a given name goes into moduleNames: a
    ''' duplicate raises an ArgumentException, which is ignored, while the list still shows every
    ''' row. If reading Modules fails, the rows added so far stay and the error is dropped.
    ''' </summary>
    Private Sub EnumModules()
        Try
            lvModules.Items.Clear()
            If moduleNames IsNot Nothing Then
                moduleNames = New SortedList(Of String, ProcessModule)
            End If
            For Each pm As ProcessModule In parentValue.Modules
                Dim item As New ListViewItem()
                item.Text = pm.ModuleName
                item.SubItems.Add(pm.FileName)
                item.SubItems.Add(If(pm.FileVersionInfo.FileDescription, ""))
                lvModules.Items.Add(item)
                Try
                    moduleNames.Add(pm.ModuleName, pm)
                Catch ex As ArgumentException
                Catch ex As Exception
                    MessageBox.Show(ex.Message, ex.Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next pm
        Catch ex As Exception
            TextBox1.Text = CStr(Val(TextBox1.Text))
        End Try

    End Sub

    ' Force show data
    Friend Sub RefreshModules()
        EnumModules()
    End Sub
    ''' <summary>
    ''' Adds one two-column row to the given collection. The parameter mits hides the field of the
    ''' same name, so the field is left untouched.
    ''' </summary>
    Private Sub AddNameValuePair(ByVal Item As String, _
                                   ByVal SubItem As String, _
                                   ByVal mits As ListView.ListViewItemCollection)
        ' Display description for Nth module

        Dim lvItem As ListViewItem
        lvItem = mits.Add(Item)
        lvItem.SubItems.Add(SubItem)
        lvItem = Nothing
    End Sub


    ''' <summary>
    ''' Takes 9 characters starting at position 11 of the OS name. For "Microsoft Windows 7
    ''' Professional" that is "Windows 7", since "Microsoft " fills the first 10. Any other result
    ''' shows the message and ends the application.
    ''' </summary>
    Sub check_os()

        'Checking the OS Version
        Dim right_os As String
        right_os = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))
        If right_os = Trim(LCase("windows 7")) Then
        Else
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical, "Error")
            End
        End If

    End Sub

    ''' <summary>
    ''' check_os runs first so an unsupported system exits before any loading starts.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        check_os()
        ' Under Mono, ShowInTaskbar set in Activated recreates the window and raises Load again.
        If Not bg_worker_process.IsBusy Then bg_worker_process.RunWorkerAsync()  'Loading All Process
    End Sub

    ''' <summary>
    ''' Centers Panel_info; for example, a width of 1000 and a panel width of 400 give a Left of
    ''' 300. The list is then sized to end 13 pixels before Group_info, whose position depends on
    ''' the panel state held in lbl_pro_info.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Panel_info.Left = (Width / 2) - (Panel_info.Width / 2)
        lvProcesses.Left = 6
        lvProcesses.Top = 67
        lvProcesses.Height = GroupBox2.Top - 68
        Panel1.Top = 10
        Panel1.Left = (Me.Width - Panel1.Width)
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
    ''' <summary>
    ''' The hidden lbl_pro_info holds the panel state as "1" or "0", and each call flips it. When
    ''' hidden, Group_info.Left is Width minus 42 (277 - 235), leaving only the Details strip on
    ''' screen.
    ''' </summary>
    Private Sub allign_pro_info()
        If lbl_pro_info.Text = "0" Then
            lbl_pro_info.Text = "1"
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
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        allign_pro_info()
    End Sub

    Private Sub Label10_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label9_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        MainForm_inspector.Show()
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
    ''' <summary>
    ''' Reloads the whole list on each tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        refresh_form()
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' This runs on a worker thread, which hands the loading to the form's thread; any error is
    ''' discarded.
    ''' </summary>
    Private Sub bg_worker_process_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_process.DoWork
        ' Invoke waits until refresh_form finishes on the form's thread, so RunWorkerCompleted
        ' fires only after the list is loaded.
        Thread.Sleep(100)
        ' Mono draws with libgdiplus, which breaks when two threads draw, so the list is filled
        ' on the form's own thread.
        Me.Invoke(CType(Sub()
        Try
            System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
            lbl_tips.Text = "Please wait..! Receiving Running Process..!"
            Panel_info.Visible = True
            lvProcesses.Visible = False
            refresh_form()
        Catch ex As Exception
        End Try
                        End Sub, MethodInvoker))
    End Sub

    ''' <summary>
    ''' Timer_watcher shows the list and hides the wait panel once the worker reports it is idle,
    ''' then turns itself off.
    ''' </summary>
    Private Sub bg_worker_process_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_process.RunWorkerCompleted
        Timer_watcher.Enabled = True
    End Sub

    Private Sub Timer_watcher_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_watcher.Tick
        If bg_worker_process.IsBusy = False Then
            lvProcesses.Visible = True
            Panel_info.Visible = False
            Timer_watcher.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Opens Startup_addnew filled in with the selected row's name and the shown file path, and
    ''' disables this form meanwhile. With several rows selected, the last row's name wins, and
    ''' every row gets the same lbl_filename path.
    ''' </summary>
    Private Sub NewStartupItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_startup.Click
        Startup_addnew.Show()
        Me.Enabled = False
        For Each Selectedproceess As ListViewItem In lvProcesses.SelectedItems
            Startup_addnew.fav_name.Text = Selectedproceess.Text
            Startup_addnew.fav_file.Text = lbl_filename.Text
        Next
        Startup_addnew.fav_name.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as the startup item, using runshortcut_addnew.
    ''' </summary>
    Private Sub ts_run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_run.Click
        runshortcut_addnew.Show()
        Me.Enabled = False
        For Each Selectedproceess As ListViewItem In lvProcesses.SelectedItems
            runshortcut_addnew.fav_name.Text = Selectedproceess.Text
            runshortcut_addnew.fav_file.Text = lbl_filename.Text
        Next
        runshortcut_addnew.fav_name.Focus()
    End Sub

    ''' <summary>
    ''' Same flow again, using oce_addnew.
    ''' </summary>
    Private Sub ts_oce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_oce.Click
        oce_addnew.Show()
        Me.Enabled = False
        For Each Selectedproceess As ListViewItem In lvProcesses.SelectedItems
            oce_addnew.fav_name.Text = Selectedproceess.Text
            oce_addnew.fav_file.Text = lbl_filename.Text
        Next
        oce_addnew.fav_name.Focus()
    End Sub
    ''' <summary>
    ''' Creates a .lnk file named after shortcut_name on the desktop through the late-bound
    ''' WScript.Shell COM object, with both target and description set to shortcut_path.
    ''' </summary>
    Sub CreateShortCut(ByVal shortcut_name As String, ByVal shortcut_path As String)
        Dim myShortCutObj As Object
        Dim myShell As Object
        Dim DesktopPath As Object
        myShell = CreateObject("WScript.Shell")
        DesktopPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        My.Computer.FileSystem.CreateDirectory(DesktopPath) ' Windows always has one; a Linux home may not
        myShortCutObj = myShell.CreateShortcut(DesktopPath & "\" & shortcut_name & ".lnk")
        myShortCutObj.Description = shortcut_path
        myShortCutObj.TargetPath = shortcut_path
        myShortCutObj.WindowStyle = 2
        myShortCutObj.Save()
    End Sub

    ''' <summary>
    ''' Creates one shortcut per selected row, each named after its process but all pointing at
    ''' lbl_filename, the file of the process whose details are shown.
    ''' </summary>
    Private Sub ts_desktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_desktop.Click
        For Each Selectedproceess As ListViewItem In lvProcesses.SelectedItems
            CreateShortCut(Selectedproceess.Text, lbl_filename.Text)
        Next
        MsgBox("Shortcut Created on : " & System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop), MsgBoxStyle.Information, "Information")
    End Sub
End Class
