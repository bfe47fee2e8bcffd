' Hosts one shared panel of tool launchers with a sliding tip box. Hovering a launcher fills the
' tip labels, moves the box under that launcher and starts a pair of timers that grow its height
' in 30-pixel steps. Hovering the panel background or the form starts the matching pair that
' shrinks it. Each control timer stops its pair when the height reaches the end value. Clicking a
' launcher starts an executable from the application folder, and another button swaps the host
' panel's content for the main page instance.
Partial Public Class panel_other_tools
    ''' <summary>
    ''' Set only by CreateInstance and read by ResizePanel.
    ''' </summary>
    Private Shared panelInstance As panel_other_tools

    ''' <summary>
    ''' Creates the panel on the first call and returns that same object afterwards, so state such
    ''' as the tip height carries over between uses.
    ''' </summary>
    Public Shared Function CreateInstance() As panel_other_tools
        If panelInstance Is Nothing Then
            panelInstance = New panel_other_tools()
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' Does nothing until CreateInstance has run; after that it sizes the panel to fill the host
    ''' control.
    ''' </summary>
    Public Shared Sub ResizePanel(hostControl As Control)
        If panelInstance IsNot Nothing Then
            panelInstance.Size = New System.Drawing.Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    Private Sub timer_open_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_open_tip.Tick
        ' Starting from 0, three ticks give 30, 60 and 90, which is the exact value the control
        ' timers wait for.
        pt_tip.Height += 30
    End Sub

    Private Sub Timer_open_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_open_tip_ctrl.Tick
        ' Stops only on an exact match, so the height must stay on multiples of 30 counted from 0.
        If pt_tip.Height = 90 Then
            timer_open_tip.Enabled = False
            Timer_open_tip_ctrl.Enabled = False
        End If
    End Sub

    Private Sub Timer_close_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_close_tip.Tick
        pt_tip.Height -= 30
    End Sub

    Private Sub timer_close_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_close_tip_ctrl.Tick
        ' As with opening, this depends on the height landing exactly on 0 after steps of 30.
        If pt_tip.Height = 0 Then
            Timer_close_tip.Enabled = False
            timer_close_tip_ctrl.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Turning off the closing pair stops both animations from running at once and undoing each
    ''' other mid-slide.
    ''' </summary>
    Public Sub Open_tip()
        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True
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
        lbl_tip.Text = "System Information"
        lbl_tip2.Text = "Shows the detailed info about your System"
        ' Sets the tip box's horizontal position for this launcher; the other launchers use 558
        ' and 306.
        pt_tip.Left = 50
        Open_tip()
    End Sub

    Private Sub ot2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot2.MouseMove
        lbl_tip.Text = "Windows Utilities"
        lbl_tip2.Text = "Launch the Various Windows Utilities"
        pt_tip.Left = 558
        Open_tip()
    End Sub

    Private Sub Optimization_tools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Panel_first.Left = 185
        Me.Panel_first.Top = 0
    End Sub

    ''' <summary>
    ''' Moving off a launcher onto the background closes the tip, and the form body does the same
    ''' below.
    ''' </summary>
    Private Sub Panel_first_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_first.MouseMove
        Close_tip()
    End Sub

    ''' <summary>
    ''' Checks both end heights on its own timer, so either animation is stopped even if its own
    ''' control timer is not running.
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
            ' With Wait set to False, Shell returns at once without waiting for the program. Any
            ' exception here, not only a missing file, shows the same message.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "SystemInformation.exe"), AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub ot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot2.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "WindowsUtilities.exe"), AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub Optimization_tools_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Close_tip()
    End Sub

    Private Sub free_ram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles free_ram.Click
        ' Closes the main page's tips first, then replaces everything in the host panel with the
        ' main page instance.
        Main_Page.CreateInstance().close_tips()
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(Main_Page.CreateInstance())
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "TamilDictionary.exe"), AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        lbl_tip.Text = "Tamil Dictionary"
        lbl_tip2.Text = "Launch the English to Tamil Dictionary"
        pt_tip.Left = 306
        Open_tip()
    End Sub
End Class
