''' <summary>
''' A single-instance UserControl showing five tool buttons, each with an animated hover tip, and
''' each launching an executable from the application folder when clicked. The tip panel pt_tip
''' grows or shrinks by 30 pixels per tick of an open or close timer. A paired control timer stops
''' the motion at a height of 90 or 0. Open_tip and Close_tip each enable one pair of timers and
''' disable the other, so only one direction runs at a time. free_ram swaps the host panel's content
''' for the shared Main_Page instance.
''' </summary>
Public Class panel_clean

#Region "Creating a Unique Instance Methods"

    ''' <summary>
    ''' Holds the one shared instance, created on first request and then reused, so its state lasts
    ''' across being removed from and re-added to a host.
    ''' </summary>
    Private Shared panelInstance As panel_clean

    ''' <summary>
    ''' Creates a unique instance of this UserControl
    ''' </summary>
    Public Shared Function CreateInstance() As panel_clean
        If (panelInstance Is Nothing) Then
            panelInstance = New panel_clean()
        End If
        Return panelInstance
    End Function

#End Region

    ''' <summary>
    ''' Does nothing until CreateInstance has run once; afterwards it copies the host's width and
    ''' height onto the shared panel.
    ''' </summary>
    Public Shared Sub ResizePanel(hostControl As Control)
        If (panelInstance IsNot Nothing) Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    Private Sub timer_open_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_open_tip.Tick

        ' Starting from 0, three ticks give 30, 60 and 90. The control timer tests for exactly 90,
        ' so the height must stay a multiple of 30 for the stop to happen.
        pt_tip.Height += 30

    End Sub

    Private Sub Timer_open_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_open_tip_ctrl.Tick

        ' Stops both opening timers together once the tip is fully open.
        If pt_tip.Height = 90 Then
            timer_open_tip.Enabled = False
            Timer_open_tip_ctrl.Enabled = False
        End If

    End Sub

    Private Sub Timer_close_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_close_tip.Tick

        ' Mirrors the opening step: from 90, three ticks reach 0.
        pt_tip.Height -= 30

    End Sub

    Private Sub timer_close_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_close_tip_ctrl.Tick

        ' Stops both closing timers once the tip is fully shut.
        If pt_tip.Height = 0 Then
            Timer_close_tip.Enabled = False
            timer_close_tip_ctrl.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Disabling the closing pair lets a half-finished close reverse from its current height, with
    ''' no reset.
    ''' </summary>
    Public Sub Open_tip()

        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True

        Timer_close_tip.Enabled = False
        timer_close_tip_ctrl.Enabled = False

    End Sub

    ''' <summary>
    ''' Disabling the opening pair lets a half-finished open reverse from its current height.
    ''' </summary>
    Public Sub Close_tip()

        Timer_close_tip.Enabled = True
        timer_close_tip_ctrl.Enabled = True

        timer_open_tip.Enabled = False
        Timer_open_tip_ctrl.Enabled = False

    End Sub

    ''' <summary>
    ''' Runs on every mouse move over the button, so Open_tip is called repeatedly. Re-enabling
    ''' timers that are already running keeps the animation going. Each button moves the tip to its
    ''' own Left offset: -2, 150, 300, 464 or 616.
    ''' </summary>
    Private Sub OT1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OT1.MouseMove

        lbl_tip.Text = "Program Uninstaller"
        lbl_tip2.Text = "Uninstall Unwanted Applications"
        pt_tip.Left = -2
        Open_tip()

    End Sub

    Private Sub ot2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot2.MouseMove

        lbl_tip.Text = "Privacy Washer"
        lbl_tip2.Text = "Cleans the Sensitive Privacy Items"
        pt_tip.Left = 150
        Open_tip()

    End Sub

    Private Sub ot3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot3.MouseMove

        lbl_tip.Text = "Shortcuts Fixer"
        lbl_tip2.Text = "Search and Fix the Invalid Shortcuts"
        pt_tip.Left = 300
        Open_tip()

    End Sub

    Private Sub ot4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot4.MouseMove

        lbl_tip.Text = "Dust File Cleaner"
        lbl_tip2.Text = "Search and Clean the Temp Files"
        pt_tip.Left = 464
        Open_tip()

    End Sub

    Private Sub ot5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot5.MouseMove

        lbl_tip.Text = "File Shredder"
        lbl_tip2.Text = "Securely Delete the Files and Folders"
        pt_tip.Left = 616
        Open_tip()

    End Sub

    ''' <summary>
    ''' Places Panel_first at a fixed spot when the control loads.
    ''' </summary>
    Private Sub Optimization_tools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Panel_first.Left = 185
        Panel_first.Top = 0

    End Sub

    Private Sub Panel_first_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_first.MouseMove

        ' Moving onto the background panel closes any open tip.
        Close_tip()

    End Sub

    ''' <summary>
    ''' Applies both end-of-motion checks in one tick, which duplicates the work of the two paired
    ''' control timers.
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
            ' Shell throws when the executable can't be started, and every exception here shows
            ' the same message.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ProgramUninstaller.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical, "Error")
        End Try

    End Sub

    Private Sub ot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot2.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "PrivacyWasher.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical, "Error")
        End Try

    End Sub

    Private Sub ot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot3.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "ShortcutsFixer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical, "Error")
        End Try

    End Sub

    Private Sub ot4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot4.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "DustFileCleaner.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical, "Error")
        End Try

    End Sub

    Private Sub ot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot5.Click

        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath, "FileShredder.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", vbCritical, "Error")
        End Try

    End Sub

    Private Sub Optimization_tools_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Moving over the control's own surface outside the buttons also closes the tip.
        Close_tip()
    End Sub

    Private Sub free_ram_Click(sender As System.Object, e As System.EventArgs) Handles free_ram.Click
        ' Hides Main_Page's tips first, then clears the host panel and puts the shared Main_Page
        ' instance in its place. This panel leaves the host but lives on in the shared field.
        Main_Page.CreateInstance().close_tips()
        My.Forms.frmhome.Panel_bg_original.Controls.Clear()
        My.Forms.frmhome.Panel_bg_original.Controls.Add(Main_Page.CreateInstance())
    End Sub
End Class
