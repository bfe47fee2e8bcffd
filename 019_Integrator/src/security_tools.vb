''' <summary>
''' Shows four tool buttons that each launch a separate executable from the application's folder,
''' plus a button that puts the main page back in the host form's background panel. CreateInstance
''' makes one shared instance on first use, and ResizePanel later sizes it to match a host control.
''' Hovering a button sets the tip text and position, then Open_tip grows pt_tip in 30-pixel steps
''' until a control timer stops it at 90. Moving over the background runs Close_tip, which shrinks
''' the tip back to 0. Each of the two calls turns off the other direction's timers, so growing and
''' shrinking do not compete.
''' </summary>
Public Class security_tools

    ''' <summary>
    ''' Stays Nothing until CreateInstance first runs, so calling ResizePanel before then changes
    ''' nothing.
    ''' </summary>
    Private Shared panelInstance As security_tools

    ''' <summary>
    ''' Every call after the first returns the same object, so tip text and timer states carry over
    ''' each time it is re-added to a host.
    ''' </summary>
    Public Shared Function CreateInstance() As security_tools
        If (panelInstance Is Nothing) Then
            panelInstance = New security_tools()
        End If
        Return panelInstance
    End Function


    Public Shared Sub ResizePanel(ByVal hostControl As Control)

        If (Not (panelInstance) Is Nothing) Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If

    End Sub

    Private Sub timer_open_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_open_tip.Tick

        ' Each tick adds 30 pixels, so three ticks take the tip from 0 to 90.
        pt_tip.Height = pt_tip.Height + 30

    End Sub

    Private Sub Timer_open_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_open_tip_ctrl.Tick

        ' Turns off both opening timers once the tip reaches its full height of 90.
        If (pt_tip.Height = 90) Then
            timer_open_tip.Enabled = False
            Timer_open_tip_ctrl.Enabled = False

        End If

    End Sub

    Private Sub Timer_close_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_close_tip.Tick

        pt_tip.Height = pt_tip.Height - 30

    End Sub

    Private Sub timer_close_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_close_tip_ctrl.Tick

        ' Mirrors the open check: three 30-pixel steps take the tip from 90 to 0, and then both
        ' closing timers are turned off.
        If (pt_tip.Height = 0) Then

            Timer_close_tip.Enabled = False
            timer_close_tip_ctrl.Enabled = False

        End If
    End Sub

    Public Sub Open_tip()

        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True

        ' Turning off the closing timers keeps an unfinished close from shrinking the tip while it
        ' grows.
        Timer_close_tip.Enabled = False
        timer_close_tip_ctrl.Enabled = False

    End Sub

    Public Sub Close_tip()

        Timer_close_tip.Enabled = True
        timer_close_tip_ctrl.Enabled = True

        timer_open_tip.Enabled = False
        Timer_open_tip_ctrl.Enabled = False


    End Sub


    Private Sub OT1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OT1.MouseMove

        lbl_tip.Text = "System Security"
        lbl_tip2.Text = "Lock your Applications and Disk Drives"
        ' Each button gives the tip its own left offset, and the labels are set before the tip
        ' starts growing.
        pt_tip.Left() = 27
        Open_tip()

    End Sub

    Private Sub ot2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot2.MouseMove

        lbl_tip.Text = "File Security"
        lbl_tip2.Text = "File Encryption and Decryption"
        pt_tip.Left() = 407
        Open_tip()

    End Sub

    Private Sub ot3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot3.MouseMove

        lbl_tip.Text = "File Split / Join"
        lbl_tip2.Text = "Helps you to Split and Join the Files"
        pt_tip.Left() = 587
        Open_tip()

    End Sub

    Private Sub ot4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot4.MouseMove

        lbl_tip.Text = "File Renamer"
        lbl_tip2.Text = "Renames the Multiple files in a Minute"
        pt_tip.Left = 217
        Open_tip()

    End Sub

    Private Sub Optimization_tools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Panel_first.Left = 185
        Panel_first.Top = 0

    End Sub

    Private Sub Panel_first_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_first.MouseMove

        ' Moving over the button panel's background, not a button, hides the tip.
        Close_tip()

    End Sub

    Private Sub Timer_total_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_total_ctrl.Tick

        ' Runs both end checks in a single tick, separately from the timers that control each
        ' direction.
        If (pt_tip.Height = 90) Then
            timer_open_tip.Enabled = False
            Timer_open_tip_ctrl.Enabled = False

        End If

        If (pt_tip.Height = 0) Then

            Timer_close_tip.Enabled = False
            timer_close_tip_ctrl.Enabled = False

        End If

    End Sub

    Private Sub OT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OT1.Click

        Try
            ' The path is built from the application's own folder, so the executable must sit
            ' beside this program. Any exception from Shell, such as a missing file, shows the
            ' same message.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "SystemSecurity.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical + vbOKOnly, "Error")
        End Try

    End Sub


    Private Sub ot4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot4.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "BatchFileRenamer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical + vbOKOnly, "Error")
        End Try

    End Sub

    Private Sub ot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot2.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FileEncryption.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical + vbOKOnly, "Error")
        End Try

    End Sub

    Private Sub ot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot3.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FileSplitterandJoiner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical + vbOKOnly, "Error")
        End Try

    End Sub

    Private Sub Optimization_tools_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        Close_tip()

    End Sub


    Private Sub free_ram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles free_ram.Click

        ' Closes the main page's tips first, then empties the background panel so the main page
        ' replaces this panel instead of being stacked on top of it.
        Main_Page.CreateInstance.close_tips()
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(Main_Page.CreateInstance())
    End Sub

End Class
