''' <summary>
''' Hosts tool buttons that each launch a separate executable from the application's folder, with an
''' animated tip strip that describes the button under the mouse. One shared instance is created on
''' demand and sized to its host through ResizePanel. Hovering a button sets the tip text and
''' horizontal position and calls Open_tip, while moving over the background calls Close_tip. Each
''' of these enables one pair of timers and disables the other. One timer grows or shrinks pt_tip by
''' 30 pixels per tick, and its partner stops both once the height reaches 90 or 0.
''' </summary>
Public Class Optimization_tools
    ''' <summary>
    ''' Set lazily by CreateInstance and then reused, so every caller gets the same panel.
    ''' </summary>
    Private Shared panelInstance As Optimization_tools

    Public Shared Function CreateInstance() As Optimization_tools
        If (panelInstance Is Nothing) Then
            panelInstance = New Optimization_tools()
        End If
        Return panelInstance
    End Function


    ''' <summary>
    ''' Matches the shared panel to the host's width and height. Before CreateInstance has run there
    ''' is nothing to resize, and the call does nothing.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If Not (panelInstance Is Nothing) Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub
    Private Sub timer_open_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_open_tip.Tick

        ' Each tick adds 30 pixels. From a closed height of 0, three ticks give 30, 60 and 90,
        ' where the paired control timer stops the growth.
        pt_tip.Height = pt_tip.Height + 30

    End Sub

    Private Sub Timer_open_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_open_tip_ctrl.Tick

        ' Exact equality is used, so the stop depends on the height moving in 30-pixel steps from
        ' 0.
        If pt_tip.Height = 90 Then
            timer_open_tip.Enabled = False
            Timer_open_tip_ctrl.Enabled = False
        End If

    End Sub

    Private Sub Timer_close_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_close_tip.Tick

        ' Mirror of the opening step: from 90, three ticks give 60, 30 and 0.
        pt_tip.Height = pt_tip.Height - 30

    End Sub

    Private Sub timer_close_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_close_tip_ctrl.Tick

        If pt_tip.Height = 0 Then
            Timer_close_tip.Enabled = False
            timer_close_tip_ctrl.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Switches off the closing pair so the grow and shrink timers never act on pt_tip together.
    ''' </summary>
    Public Sub Open_tip()

        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True

        Timer_close_tip.Enabled = False
        timer_close_tip_ctrl.Enabled = False


    End Sub

    ''' <summary>
    ''' Reverse of Open_tip, switching off the opening pair before shrinking starts.
    ''' </summary>
    Public Sub Close_tip()

        Timer_close_tip.Enabled = True
        timer_close_tip_ctrl.Enabled = True

        timer_open_tip.Enabled = False
        Timer_open_tip_ctrl.Enabled = False

    End Sub

    Private Sub OT1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OT1.MouseMove


        lbl_tip.Text = "Free RAM Memory"
        lbl_tip2.Text = "Configure and freed up your RAM Memory"

        ' Each button's hover handler slides the tip under that button by setting its Left offset
        ' before opening it, so only text and position differ between them.
        pt_tip.Left = -2

        Open_tip()

    End Sub

    Private Sub ot2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot2.MouseMove

        lbl_tip.Text = "Program Mode"
        lbl_tip2.Text = "Cleans up your programs compatibility"

        pt_tip.Left = 150

        Open_tip()

    End Sub

    Private Sub ot3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot3.MouseMove

        lbl_tip.Text = "Startup Planner"
        lbl_tip2.Text = "Manage your System Startup"

        pt_tip.Left = 300

        Open_tip()

    End Sub

    Private Sub ot4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot4.MouseMove

        lbl_tip.Text = "Process Optimizer"
        lbl_tip2.Text = "Configure and Manage the Running Processes"

        pt_tip.Left = 464

        Open_tip()

    End Sub

    Private Sub ot5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot5.MouseMove

        lbl_tip.Text = "Services Optimizer"
        lbl_tip2.Text = "Start or Stop the System Services"

        pt_tip.Left = 616

        Open_tip()

    End Sub

    Private Sub Optimization_tools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Places Panel_first at a fixed offset whenever the panel loads.
        Panel_first.Left = 185
        Panel_first.Top = 0

    End Sub

    Private Sub Panel_first_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_first.MouseMove

        ' Moving off the buttons onto Panel_first hides the tip again.
        Close_tip()

    End Sub

    ''' <summary>
    ''' Performs both stop checks in one handler, halting whichever animation has reached its end
    ''' height.
    ''' </summary>
    Private Sub Timer_total_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_total_ctrl.Tick

        If pt_tip.Height = 90 Then
            timer_open_tip.Enabled = False
            Timer_open_tip_ctrl.Enabled = False
        End If

        If pt_tip.Height = 0 Then
            Timer_close_tip.Enabled = False
            timer_close_tip_ctrl.Enabled = False
        End If

    End Sub

    Private Sub OT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OT1.Click

        Try
            ' Starts the executable from the application's own directory. Any exception, not only
            ' a missing file, is reported with the same file-not-found message.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FreeRamMemory.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub ot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot2.Click

        Try
            ' Same launch pattern as OT1_Click with a different executable.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "CompatibilityModeCleaner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub ot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot3.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "StartupPlanner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub ot4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot4.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ProcessOptimizer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub ot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot5.Click

        Try
            ' Same launch and error handling as the other four buttons.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ServiceOptimizer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    Private Sub Optimization_tools_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' The panel's own background also closes the tip, covering mouse movement outside
        ' Panel_first.
        Close_tip()

    End Sub

    Private Sub free_ram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles free_ram.Click
        ' Hides the main page's tips first, then empties the home form's background panel and adds
        ' the shared Main_Page instance, so this panel leaves the view.
        Main_Page.CreateInstance.close_tips()
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(Main_Page.CreateInstance)
    End Sub
End Class
