' Runs the main window of an application that launches separate system tools. It shows itself only
' after a password check. It loads a category or classic start page into Panel_bg_original, and it
' fills a status panel with counts of processes, services, compatibility entries, installed
' programs and startup items, plus memory usage. Loading is staged: Load calls allign, which
' starts BackgroundWorker1 and the one-shot Timer_tools_view. The worker marshals load_content
' back onto the form's thread, and RunWorkerCompleted or Timer1 then swaps Panel_load for
' Panel_info. The window is dragged by Panel1 and has its own minimize and close images.
Imports System.IO
Imports System.Math
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Runtime.InteropServices


Public Class frmhome
    ''' <summary>
    ''' Raw text read from filePath by get_last_window; only its trimmed, lower-cased value is
    ''' compared with "category".
    ''' </summary>
    Dim default_window As String
    Private selected_theme As String
    ''' <summary>
    ''' Holds the start page choice, "category" or "classic". ToolStripButton5_Click writes it, and
    ''' so does get_last_window when the file cannot be read.
    ''' </summary>
    Dim filePath As String = My.Application.Info.DirectoryPath & "\starupwindow.w7econfig"
    Private theme_Path As String = My.Application.Info.DirectoryPath & "\theme.w7econfig"
    ''' <summary>
    ''' Drag state for Panel1: set on left-button down and cleared on left-button up. MouseDownX and
    ''' MouseDownY keep the press point in Panel1 coordinates.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Private _MousePosition As Point
    Private _Initialized As Boolean
    Public processes As SortedList(Of String, System.Diagnostics.Process)
    Public Const NAProcess As String = "N/A"
    Public Const TotalProcess As String = "_Total (0x0)"
    ''' <summary>
    ''' IdleProcess also serves as the priority label that refresh_process_contents shows for a base
    ''' priority of 4.
    ''' </summary>
    Public Const IdleProcess As String = "Idle"
    Public Const SystemProcess As String = "System"
    Private mits As ListView.ListViewItemCollection
    ''' <summary>
    ''' Declared against the ANSI entry point with a 32-bit window handle; the link handlers pass
    ''' Me.Handle.ToInt32 to it.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias _
    "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, _
    ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory _
    As String, ByVal nShowCmd As Integer) As Integer

    Public Sub New()
        InitializeComponent()
        ' All six status links share one hover handler, which picks the balloon text by comparing
        ' sender with each label.
        AddHandler lbl_process.MouseHover, AddressOf label_MouseHover
        AddHandler lbl_compatibility.MouseHover, AddressOf label_MouseHover
        AddHandler lbl_services.MouseHover, AddressOf label_MouseHover
        AddHandler lbl_startup_list.MouseHover, AddressOf label_MouseHover
        AddHandler lbl_installed_programs.MouseHover, AddressOf label_MouseHover
        AddHandler lbl_memory.MouseHover, AddressOf label_MouseHover
    End Sub

    Private Sub frmhome_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' When frm_pw.txt_validate does not hold "ok", the lock value is read from the registry,
        ' passed through frm_pw.SimpleEncrypt and stored in frm_pw.txt_original. If that text is
        ' blank after trimming, this window is shown normally; otherwise frm_pw is shown and this
        ' window hides.
        If Not frm_pw.txt_validate.Text = "ok" Then
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                Me.ShowInTaskbar = True
                Me.WindowState = FormWindowState.Normal
            Else
                frm_pw.Show()
                Me.Hide()
            End If
        Else
            Me.Show()
            frm_pw.Hide()
            Me.ShowInTaskbar = True
            Me.WindowState = FormWindowState.Normal
        End If
      
        

    End Sub

    Private Sub frmhome_Leave(sender As Object, e As EventArgs) Handles Me.Leave


    End Sub

    Private Sub frmhome_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' min2 and clo2 are the hover images of the minimize and close buttons. Moving over any
        ' other surface swaps back to min1 and clo1 and closes Main_Page's tips.
        min2.Visible = False
        clo2.Visible = False
        min1.Visible = True
        clo1.Visible = True
        Main_Page.CreateInstance().close_tips()
    End Sub

    Private Sub Panel_bg_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        min2.Visible = False
        clo2.Visible = False
        min1.Visible = True
        clo1.Visible = True

    End Sub

    Private Sub Panel_bg_original_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_bg_original.MouseMove
        min2.Visible = False
        clo2.Visible = False
        min1.Visible = True
        clo1.Visible = True
    End Sub

    Private Sub min1_Click(sender As System.Object, e As System.EventArgs) Handles min1.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub min2_Click(sender As Object, e As EventArgs) Handles min2.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub clo1_Click(sender As System.Object, e As System.EventArgs) Handles clo1.Click
        End
    End Sub

    Private Sub clo2_Click(sender As System.Object, e As System.EventArgs) Handles clo2.Click
        End
    End Sub

    Private Sub min1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles min1.MouseMove
        ' Pointer over min1 swaps in min2 as its highlight, and clo1 is made visible.
        min1.Visible = False
        min2.Visible = True
        clo1.Visible = True
    End Sub

    Private Sub clo1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles clo1.MouseMove
        clo1.Visible = False
        clo2.Visible = True
        min1.Visible = True
    End Sub

    Private Sub Panel6_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel6.MouseMove
        min2.Visible = False
        clo2.Visible = False
        min1.Visible = True
        clo1.Visible = True


    End Sub
    Public Sub get_last_window()
        ' Runs once, from Timer_tools_view_Tick after the form loads. The Sleep calls pause the
        ' form's thread for about a second in total before the page appears. Any text other than
        ' "category" after trimming and lower-casing, such as "classic", selects
        ' main_page_classic; for example, " Category" followed by a line break still picks the
        ' category page.
        Panel_about.Visible = False
        Threading.Thread.Sleep(500)
        Panel_bg_original.Visible = True
        Try
            default_window = My.Computer.FileSystem.ReadAllText(filePath)
            If LCase(Trim(default_window)) = "category" Then
                Threading.Thread.Sleep(500)
                Panel_bg_original.Controls.Clear()
                Panel_bg_original.Controls.Add(Main_Page.CreateInstance())
                ' The button text records which page is showing. ToolStripButton5_Click branches
                ' on this exact string, so the two must match.
                ToolStripButton5.Text = "&Switch to Classic Window"
            Else
                Threading.Thread.Sleep(500)
                Panel_bg_original.Controls.Clear()
                Panel_bg_original.Controls.Add(main_page_classic.CreateInstance())
                ToolStripButton5.Text = "&Switch to Category Window"
            End If
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(filePath, "category", False)
            Threading.Thread.Sleep(500)
            Panel_bg_original.Controls.Clear()
            Panel_bg_original.Controls.Add(Main_Page.CreateInstance())
            ToolStripButton5.Text = "&Switch to Classic Window"
        End Try

    End Sub
    Private Sub frmhome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' allign does the layout and starts the background load; the start page itself waits for
        ' Timer_tools_view.
        Me.WindowState = FormWindowState.Normal
        Me.Enabled = True
        Me.Focus()
        allign()
    End Sub
    Public Sub allign()
        Panel_bg_original.Visible = True
        Panel_about.Visible = False
        Panel_pw.Visible = False
        ' Fixed pixel layout: the content panels share Top 75 and cover the same area, so
        ' visibility decides which one shows.
        Panel_bg_original.Height = 325
        Panel_bg_original.Width = 800
        Panel_bg_original.Left = 6
        Panel_bg_original.Top = 75
        Panel_about.Width = 850
        Panel_about.Height = 310
        Panel_about.Left = 0
        Panel_about.Top = 75
        Panel_pw.Left = 0
        Panel_pw.Top = 75
        Panel_pw.Height = 310
        Panel_pw.Width = 850
        Timer1.Enabled = False
        Panel_load.Left = 296
        Panel_load.Top = 416
        lbl_uname.Text = Environment.UserName.ToString
        ' Panel_pw is laid out twice. These later values win, so its Left ends at 8.
        Panel_pw.Left = 8
        Panel_pw.Top = 75
        Panel_pw.Height = 310
        Panel_pw.Width = 850
        ' The control from Password_tools.CreateInstance is hosted in Panel_pw here;
        ' ts_link_settings_Click uses the same call when settings are opened.
        Panel_pw.Controls.Clear()
        Panel_pw.Controls.Add(Password_tools.CreateInstance())
        ' Timer_tools_view defers get_last_window to its first tick, so the form can appear before
        ' the start page is built. BackgroundWorker1 fills the status panel meanwhile.
        Timer_tools_view.Enabled = True
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            ' e.X and e.Y are relative to Panel1, which moves with the form, so the press point
            ' stays a fixed offset inside the window during the drag.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        min2.Visible = False
        clo2.Visible = False
        min1.Visible = True
        clo1.Visible = True

        If IsFormBeingDragged Then
            Dim MyPoint As New Point
            ' The form moves by how far the pointer has strayed from the press point. Pressing at
            ' (100,10) and moving to (130,15) shifts the window 30 pixels right and 5 down.
            MyPoint.X = Me.Location.X + (e.X - MouseDownX)
            MyPoint.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = MyPoint
            MyPoint = Nothing
        End If
        Main_Page.CreateInstance().close_tips()
    End Sub

    Private Sub Panel1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
        ' Clamps a drag that ended above the screen's top edge back to Top 0.
        If Me.Top < 0 Then Me.Top = 0
    End Sub

    Public Sub load_content()
        ' Must run on the form's thread. The other forms' refresh calls come first because the
        ' labels then read their list counts and status texts. One Try spans everything, so a
        ' failure in any step leaves that label and every later one with its previous text.
        Try
            refresh_process_contents()
            services_count.refresh_form()
            Compatibility_count.get_keys()
            Installed_programs.refresh_programs()
            Startup_programs.refresh_form()
            lbl_process.Text = lv_processes.Items.Count.ToString & " Processes are running"
            lbl_services.Text = services_count.ListViewServices.Items.Count.ToString & " Services were found"
            lbl_compatibility.Text = Compatibility_count.lblErrors.Text
            lbl_installed_programs.Text = Installed_programs.lstfilter.Items.Count.ToString & " Programs installed"
            lbl_startup_list.Text = Startup_programs.lbl_total_count.Text
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The worker waits 1.5 seconds before loading, and Panel_load stays visible until
            ' RunWorkerCompleted swaps in Panel_info. The load touches this form's controls, so it
            ' runs on the form's thread (Mono's Windows Forms hangs on controls used from a worker).
            Threading.Thread.Sleep(1500)
            Me.Invoke(New MethodInvoker(AddressOf load_content))

        Catch ex As Exception

        End Try
       
    End Sub
    Public Sub refresh_contents()

        ' Shows Panel_load and enables Timer1 before starting the worker, so Timer1 can restore
        ' Panel_info even if the worker does not start. RunWorkerAsync throws while the worker is
        ' still busy; pb_refresh1_Click and Timer_auto_refresh_Tick catch that.
        Panel_load.Visible = True
        Panel_info.Visible = False
        Timer1.Enabled = True
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Calls load_content on every tick. Once lbl_process and lbl_services no longer equal
        ' "process" and "services", it shows Panel_info and stops; otherwise loading is retried on
        ' the next tick.
        load_content()
        If Not lbl_process.Text = "process" And Not lbl_services.Text = "services" Then
            Panel_info.Visible = True
            Panel_load.Visible = False
            Timer1.Enabled = False
        End If

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the form's thread when DoWork returns, even if load_content failed, because
        ' DoWork swallows its exceptions.
        Panel_info.Visible = True
        Panel_load.Visible = False
        Timer1.Enabled = False
    End Sub

    Private Sub pb_refresh1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            refresh_contents()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub pb_refresh2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        refresh_contents()
    End Sub
    ''' <summary>
    ''' Scales by powers of 1024 and picks the unit by range; GB keeps two decimals and the smaller
    ''' units none. For example, 5,000,000 bytes falls in the MB range, and 5,000,000 / 1,048,576 ≈
    ''' 4.77 is shown as "5 MB"; 2,147,483,648 bytes gives "2.00 GB". The four ranges together cover
    ''' every ULong value from 0 up.
    ''' </summary>
    Private Shared Function FormatBytes(ByVal bytes As ULong) As String
        Dim values As Double
        Try
            Select Case bytes
                Case Is >= &H40000000UL
                    values = bytes / 1073741824.0
                    FormatBytes = FormatNumber(values, 2) & " GB"
                Case &H100000UL To &H3FFFFFFFUL
                    values = bytes / 1048576.0
                    FormatBytes = FormatNumber(values, 0) & " MB"
                Case &H400UL To &HFFFFFUL
                    values = bytes / 1024.0
                    FormatBytes = FormatNumber(values, 0) & " KB"
                Case 0UL To &H3FFUL
                    values = bytes
                    FormatBytes = FormatNumber(values, 0) & " Bytes"
                Case Else
                    FormatBytes = ""
            End Select
        Catch
            FormatBytes = ""
        End Try
    End Function

    Private Sub Timer_memory_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_memory.Tick

        ' used_phy_memory shows the available memory, and free_phy_memory shows total minus
        ' available, which lbl_memory then labels as used. With 8 GiB total and 3 GiB available,
        ' the labels read 8.00 GB, 3.00 GB and 5.00 GB, and lbl_memory reads "5.00 GB used in 8.00
        ' GB".
        total_phy_memory.Text = FormatBytes(My.Computer.Info.TotalPhysicalMemory)
        used_phy_memory.Text = FormatBytes(My.Computer.Info.AvailablePhysicalMemory)
        ' Val turns each ULong into a Double. The Double difference is converted back to ULong
        ' when it is passed to FormatBytes.
        Dim free_memory As Double = Val(My.Computer.Info.TotalPhysicalMemory) - Val(My.Computer.Info.AvailablePhysicalMemory)
        free_phy_memory.Text = FormatBytes(free_memory)
        lbl_memory.Text = free_phy_memory.Text & " used in " & total_phy_memory.Text
    End Sub

    Private Sub lbl_process_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_process.LinkClicked
        ' Each status link starts a companion executable from the application folder with normal
        ' focus. Shell throws when the file is missing, and the message box reports that instead
        ' of letting the exception escape.
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ProcessOptimizer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lbl_services_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_services.LinkClicked
        Try

            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ServiceOptimizer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lbl_compatibility_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_compatibility.LinkClicked
        Try

            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "CompatibilityModeCleaner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lbl_installed_programs_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_installed_programs.LinkClicked
        Try

            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ProgramUninstaller.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lbl_startup_list_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_startup_list.LinkClicked
        Try

            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "StartupPlanner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub lbl_memory_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_memory.LinkClicked
        Try

            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FreeRAMMemory.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub ToolStripButton2_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        min2.Visible = False
        clo2.Visible = False
        min1.Visible = True
        clo1.Visible = True

    End Sub

    Private Sub ToolStripButton1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ToolStripButton1.MouseMove
        min2.Visible = False
        clo2.Visible = False
        min1.Visible = True
        clo1.Visible = True
    End Sub

    Private Sub Panel_help_pane_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_help_pane.MouseMove
        min2.Visible = False
        clo2.Visible = False
        min1.Visible = True
        clo1.Visible = True
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click

        Try

            ' Help.exe is looked up in the application folder like the tool executables, with its
            ' own error text when it is missing.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "Help.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("Could not find the help!", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs)
        Try

            ' Same launch pattern as the status links, for SystemInformation.exe.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "SystemInformation.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub PictureBox8_Click(sender As System.Object, e As System.EventArgs)
        Try

            ' Same launch pattern, for WindowsUtilities.exe.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "WindowsUtilities.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try

            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "SystemInformation.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_info.MouseMove
        ' Moving over the status panel closes any tips open on Main_Page.
        Main_Page.CreateInstance().close_tips()
    End Sub

    Private Sub frmhome_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
        Main_Page.CreateInstance().close_tips()
    End Sub

    Private Sub frmhome_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' The current button text tells which page is showing. The choice is written to filePath
        ' right away so get_last_window restores it at the next start. Panel3 is hidden on either
        ' switch and shown again only by Timer_tools_view_Tick.
        If ToolStripButton5.Text = "&Switch to Classic Window" Then
            ToolStripButton5.Text = "&Switch to Category Window"
            Panel_bg_original.Controls.Clear()
            Threading.Thread.Sleep(250)
            Panel3.Visible = False
            Panel_bg_original.Controls.Add(main_page_classic.CreateInstance())
            My.Computer.FileSystem.WriteAllText(filePath, "classic", False)
        Else
            ToolStripButton5.Text = "&Switch to Classic Window"
            Panel_bg_original.Controls.Clear()
            Threading.Thread.Sleep(250)
            Panel3.Visible = False
            Panel_bg_original.Controls.Add(Main_Page.CreateInstance())
            My.Computer.FileSystem.WriteAllText(filePath, "category", False)
        End If

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Returns from the about panel to the start page and re-enables the about link that
        ' ts_link_about_Click disabled.
        Panel_about.Visible = False
        Threading.Thread.Sleep(300)
        Panel_bg_original.Visible = True
        ts_link_about.Enabled = True
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Asks the shell to open the link with its default handler; nShowCmd 1 shows the opened
        ' window normally.
        Dim hwnd As Integer
        Dim lpOperation As String
        Dim lpFile As String
        Dim lpParameters As String
        Dim lpDirectory As String
        Dim rc As Integer
        lpOperation = "open"
        lpFile = "http://www.vendor.example"
        lpParameters = ""
        lpDirectory = ""
        hwnd = Me.Handle.ToInt32
        rc = ShellExecute(hwnd, lpOperation, lpFile, lpParameters, lpDirectory, 1)
    End Sub


    Private Sub LinkLabel2_LinkClicked_1(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Same shell call as LinkLabel3_LinkClicked, for a second link.
        Dim hwnd As Integer
        Dim lpOperation As String
        Dim lpFile As String
        Dim lpParameters As String
        Dim lpDirectory As String
        Dim rc As Integer
        lpOperation = "open"
        lpFile = "http://www.product.example"
        lpParameters = ""
        lpDirectory = ""
        hwnd = Me.Handle.ToInt32
        rc = ShellExecute(hwnd, lpOperation, lpFile, lpParameters, lpDirectory, 1)

    End Sub
    ''' <summary>
    ''' Each status link gets a balloon naming the program its click starts.
    ''' </summary>
    Private Sub label_MouseHover(sender As Object, e As EventArgs)
        ' Compares sender by reference, so a hover over any control other than these six labels
        ' sets no balloon.
        If sender Is lbl_process Then
            SetupToolTip(lbl_process, "Process Optimizer", "Launch the Process Optimizer and you can close multiple unwanted running applications.")
        ElseIf sender Is lbl_services Then
            SetupToolTip(lbl_services, "Services Optimizer", "Start or Stop the System Services")
        ElseIf sender Is lbl_compatibility Then
            SetupToolTip(lbl_compatibility, "Program Mode", "Cleans up your programs compatibility")
        ElseIf sender Is lbl_installed_programs Then
            SetupToolTip(lbl_installed_programs, "Program Uninstaller", "Uninstall Unwanted Applications")
        ElseIf sender Is lbl_startup_list Then
            SetupToolTip(lbl_startup_list, "Startup Planner", "Manage your System Startup")
        ElseIf sender Is lbl_memory Then
            SetupToolTip(lbl_memory, "Free RAM Memory", "Configure and freed up your RAM Memory")
        End If
    End Sub
    ''' <summary>
    ''' Reconfigures the single shared tip_balloon on every hover before attaching the text, so its
    ''' title follows the last label hovered. The balloon appears after 1000 ms, stays 5000 ms, and
    ''' reappears after 500 ms when the pointer moves between controls. myControl must be a Label or
    ''' a subclass such as LinkLabel, or the CType cast throws InvalidCastException.
    ''' </summary>
    Public Sub SetupToolTip(myControl As Control, _
                      myTitle As String, _
                      myText As String)

        Dim myToControl As Control = Nothing
        myToControl = CType(myControl, Label)
        With Me.tip_balloon
            .AutoPopDelay = 5000
            .InitialDelay = 1000
            .ReshowDelay = 500
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = myTitle
            .UseFading = True
            .UseAnimation = True
            .StripAmpersands = False
            .SetToolTip(myToControl, myText)
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds lv_processes from a fresh process snapshot, one row per process: name, Id, thread
    ''' count, StartInfo file name, a priority label and the start time. The list is cleared, hidden
    ''' and its layout suspended before the rows are added. Every failure is caught at some level,
    ''' so a caller never sees an exception and may get a partly filled list.
    ''' </summary>
    Public Sub refresh_process_contents()
        Try


            Dim processCollection As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcesses()
            With lv_processes
                .Items.Clear()
                .Visible = False
                .SuspendLayout()
            End With
            Try
                For Each myProcess In processCollection
                    ' A StartTime this account cannot read (a system process) is left blank. Any
                    ' other failure drops only that process, so the count shown in lbl_process
                    ' covers just the processes that could be read.
                    Try

                        Dim myListViewItem As New ListViewItem()
                        myListViewItem.Text = myProcess.ProcessName
                        With myListViewItem
                            .SubItems.Add(myProcess.Id.ToString)
                            .SubItems.Add(myProcess.Threads.Count.ToString())
                            .SubItems.Add(myProcess.StartInfo.FileName.ToString())
                            Dim processPriority As String = "Normal"
                            ' BasePriority is shifted down by 4 before matching: 13 gives 9
                            ' (High), 4 gives 0 (Idle), 8 gives 4 (Normal) and 24 gives 20 (Real
                            ' Time). Any other value, such as 6 or 10, keeps the default "Normal".
                            Select Case myProcess.BasePriority - 4
                                Case &H9
                                    processPriority = "High"
                                Case &H0
                                    processPriority = IdleProcess
                                Case &H4
                                    processPriority = "Normal"
                                Case &H14
                                    processPriority = "Real Time"
                            End Select
                            .SubItems.Add(processPriority)
                            Dim started As String = ""
                            Try : started = myProcess.StartTime.ToShortTimeString() : Catch : End Try
                            .SubItems.Add(started)
                        End With
                        Me.lv_processes.Items.Add(myListViewItem)

                    Catch ex As Exception

                    End Try

                Next myProcess
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer_tools_view_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_tools_view.Tick
        ' One-shot: the timer disables itself after its first tick, so the start page is built
        ' once. Panel3 is shown here and hidden again by ToolStripButton5_Click.
        Panel3.Visible = True
        get_last_window()
        Timer_tools_view.Enabled = False
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs)
        ' Hides both content panels and re-enables the about link.
        Panel_bg_original.Visible = False
        Panel_about.Visible = False
        ts_link_about.Enabled = True
    End Sub

    Private Sub ts_link_about_Click(sender As System.Object, e As System.EventArgs) Handles ts_link_about.Click
        ' Disabling its own link keeps the about panel from being reopened while it is shown;
        ' ToolStripButton3_Click and ToolStripButton2_Click enable the link again.
        Panel_bg_original.Visible = False
        Panel_about.Visible = True
        ts_link_about.Enabled = False
    End Sub

    Private Sub ts_link_settings_Click(sender As System.Object, e As System.EventArgs) Handles ts_link_settings.Click

        ' Re-adds the control from Password_tools.CreateInstance to Panel_pw and calls get_pw on
        ' it. Both toolbar links are disabled while the settings panel is open.
        Panel_pw.Show()
        Panel_pw.Controls.Clear()
        Panel_pw.Controls.Add(Password_tools.CreateInstance())
        Password_tools.CreateInstance().get_pw()
        ts_link_about.Enabled = False
        ts_link_settings.Enabled = False

    End Sub

    Private Sub Timer_auto_refresh_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_auto_refresh.Tick
        ' Periodic refresh. Exceptions from refresh_contents, such as starting the worker while it
        ' is still busy, are dropped, and the next tick tries again.
        Try

            refresh_contents()
        Catch ex As Exception

        End Try
    End Sub
End Class
