''' <summary>
''' Shows four tool buttons whose hover brings up an animated tip strip and whose click starts a
''' matching program from the application folder, plus a button that puts the main page back in the
''' host panel. One shared instance is handed out by CreateInstance and sized to its host by
''' ResizePanel. The tip strip grows or shrinks by 30 pixels per tick of an open or close timer,
''' while control timers stop the movement once the height is exactly 90 or 0. Open_tip and
''' Close_tip each start one direction and stop the other, so the latest mouse move decides.
''' </summary>
Public Class Customization_tools
    ''' <summary>
    ''' Holds the single panel, created on the first CreateInstance call and reused afterwards.
    ''' </summary>
    Private Shared panelInstance As Customization_tools

    Public Shared Function CreateInstance() As Customization_tools

        If panelInstance Is Nothing Then

            panelInstance = New Customization_tools()
        End If
        Return panelInstance
    End Function
    ''' <summary>
    ''' Does nothing until CreateInstance has built the panel, then copies the host's full width and
    ''' height.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)

        If panelInstance IsNot Nothing Then

            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub
    Private Sub timer_open_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_open_tip.Tick

        ' From a height of 0, three ticks give 30, 60 and 90, where the control timer stops the
        ' growth.
        pt_tip.Height = pt_tip.Height + 30
    End Sub
    Private Sub Timer_open_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_open_tip_ctrl.Tick
        ' This reads as (Height = 90) = True, so it is the same test as Height = 90.
        If pt_tip.Height = 90 = True Then
            timer_open_tip.Enabled = False
            Timer_open_tip_ctrl.Enabled = False
        End If
    End Sub
    Private Sub Timer_close_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_close_tip.Tick

        ' From 90, three ticks give 60, 30 and 0, where the close control timer stops the
        ' shrinking.
        pt_tip.Height = pt_tip.Height - 30
    End Sub
    Private Sub timer_close_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_close_tip_ctrl.Tick
        If pt_tip.Height = 0 = True Then
            Timer_close_tip.Enabled = False
            timer_close_tip_ctrl.Enabled = False
        End If
    End Sub
    Public Sub Open_tip()

        ' The close pair is switched off so the two timers cannot change the height in opposite
        ' directions at once.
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
    Private Sub OT1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OT1.MouseMove

        ' Each hover handler sets the texts, moves the strip to a fixed left position for its
        ' button (27, 217, 407 or 587), then opens it.
        lbl_tip.Text = "Customize System"
        lbl_tip2.Text = "Customize Windows Explorer and File System"
        pt_tip.Left = 27
        Open_tip()
    End Sub
    Private Sub ot2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot2.MouseMove

        lbl_tip.Text = "Context Menus"
        lbl_tip2.Text = "Manage the System Context Menus"
        pt_tip.Left = 217
        Open_tip()
    End Sub
    Private Sub ot3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot3.MouseMove

        lbl_tip.Text = "Run Shortcuts"
        lbl_tip2.Text = "Manage the Run Shortcuts"
        pt_tip.Left = 407
        Open_tip()
    End Sub
    Private Sub ot4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ot4.MouseMove

        lbl_tip.Text = "One Click Explorer"
        lbl_tip2.Text = "Create Shortcut for your fav Files, Folders && URLs"
        pt_tip.Left = 587
        Open_tip()
    End Sub
    Private Sub Optimization_tools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the button panel 185 pixels from the left, at the top.
        Panel_first.Left = 185
        Panel_first.Top = 0

    End Sub
    Private Sub Panel_first_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_first.MouseMove

        ' Moving over the button panel or the form background closes any open tip.
        Close_tip()
    End Sub

    Private Sub Timer_total_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_total_ctrl.Tick

        ' Checks both limits on each tick, stopping whichever movement has reached its end.
        If pt_tip.Height = 90 Then

            timer_open_tip.Enabled = False

            Timer_open_tip_ctrl.Enabled = False

        End If

        If pt_tip.Height = 0 Then

            Timer_close_tip.Enabled = False

            timer_close_tip_ctrl.Enabled = False

        End If


    End Sub

    Private Sub Optimization_tools_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Close_tip()
    End Sub

    Private Sub free_ram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles free_ram.Click

        ' Closes the main page's tips, empties the host panel and puts the shared main page
        ' instance in it.
        Main_Page.CreateInstance.close_tips()
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(Main_Page.CreateInstance())

    End Sub
    Private Sub OT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OT1.Click
        Try
            ' The program is looked up in the application's own folder; any exception from Shell
            ' is reported as a missing file.
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath.ToString, "CustomizeSystem.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try


    End Sub

    Private Sub ot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot2.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath.ToString, "ContextMenuProducer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try


    End Sub

    Private Sub ot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot3.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath.ToString, "RunShortcutCreator.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try


    End Sub

    Private Sub ot4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ot4.Click
        Try
            Shell(IO.Path.Combine(My.Application.Info.DirectoryPath.ToString, "OneClickExplorer.exe"), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("File not found!", MsgBoxStyle.Critical, "Error")
        End Try


    End Sub
End Class
