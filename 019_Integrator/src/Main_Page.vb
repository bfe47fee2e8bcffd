' Shows a start page inside a host panel with five category areas. Hovering over an area slides a
' shared tip box under it with that category's title and blurb. Clicking an area replaces the host
' panel's contents with that category's single page. The tip animation uses two timer pairs: one
' timer changes pt_tip.Height by 20 on each tick, and a checker timer stops the pair once the
' target height is reached. Hover handlers start the opening pair and stop the closing pair, and
' close_tips does the reverse.
Imports System.Windows.Forms

Public Class Main_Page

#Region "Singleton Instance"

    Private Shared panelInstance As Main_Page '## Preserver the Original instance of the form

    '## Show original instance if it already exists or creates a new instance
    Public Shared Function CreateInstance() As Main_Page
        ' The form is created lazily and then reused. Later calls return the same form, so the tip
        ' height and timer states carry over between displays.
        If panelInstance Is Nothing Then panelInstance = New Main_Page

        Return panelInstance
    End Function

    '## Resizes the form based on the dimensions of the host panel
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        ' Does nothing until CreateInstance has run. Afterwards it makes the form exactly as wide
        ' and tall as the host control.
        If Not panelInstance Is Nothing Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

#End Region

    '############# ToolTip from Right Start #############################################
    '############## ToolTip from Right Start

    Private Sub link_optimize_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles link_optimize.MouseMove

        ' Each hover handler moves the tip box horizontally to sit under its own area (-21, 130,
        ' 286, 441 or 595) before filling in that category's text.
        pt_tip.Left = -21
        lbl_tip.Text = "Optimization Tools (5)"
        lbl_tips.Text = "Complete maintanance and speedup your PC!"

        ' Turns on the grow timer and its checker and turns off both closing timers, so only one
        ' animation changes pt_tip.Height at a time. If a close were left running, the tip would
        ' shrink by 20 as it grows by 20, and neither checker would see its stop height.
        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True
        Timer_close_tip.Enabled = False
        timer_close_tip_ctrl.Enabled = False

    End Sub

    Private Sub link_customize_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles link_customize.MouseMove

        pt_tip.Left = 130
        lbl_tip.Text = "Customization Tools (4)"
        lbl_tips.Text = "Customize your System and Explorer!"

        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True
        Timer_close_tip.Enabled = False
        timer_close_tip_ctrl.Enabled = False

    End Sub

    Private Sub link_security_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles link_security.MouseMove


        pt_tip.Left = 286
        lbl_tip.Text = "Security Tools (4)"
        lbl_tips.Text = "Complete security for your Disks, Programs and System!"


        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True
        Timer_close_tip.Enabled = False
        timer_close_tip_ctrl.Enabled = False

    End Sub

    Private Sub Panel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel2.MouseMove

        pt_tip.Left = 441
        lbl_tip.Text = "Cleaning Tools (5)"
        lbl_tips.Text = "Helps you to Clean the Unwanted Files, Programs and Shortcuts!"

        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True
        Timer_close_tip.Enabled = False
        timer_close_tip_ctrl.Enabled = False

    End Sub

    Private Sub Panel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove

        pt_tip.Left = 595
        lbl_tip.Text = "Other Tools (2)"
        lbl_tips.Text = "Shows the System Information and Windows Utilities!"

        timer_open_tip.Enabled = True
        Timer_open_tip_ctrl.Enabled = True
        Timer_close_tip.Enabled = False
        timer_close_tip_ctrl.Enabled = False

    End Sub


    Private Sub link_optimize_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles link_optimize.Click
        ' The panel is cleared before the category page is added, so the host shows only one page.
        ' The added page is that category's reused instance, not a fresh one.
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(Optimization_tools.CreateInstance)
    End Sub

    Private Sub link_customize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles link_customize.Click
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(Customization_tools.CreateInstance)

    End Sub

    Private Sub link_security_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles link_security.Click
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(security_tools.CreateInstance)

    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(panel_clean.CreateInstance)

    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        frmhome.Panel_bg_original.Controls.Clear()
        frmhome.Panel_bg_original.Controls.Add(panel_other_tools.CreateInstance)

    End Sub

    ''' <summary>
    ''' Mirrors the hover handlers by stopping growth and starting the shrink. It runs when the
    ''' mouse moves over the background panel or the form itself, outside the category areas.
    ''' </summary>
    Public Sub close_tips()

        timer_open_tip.Enabled = False
        Timer_open_tip_ctrl.Enabled = False
        Timer_close_tip.Enabled = True
        timer_close_tip_ctrl.Enabled = True

    End Sub


    Private Sub Panel_bg_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_bg.MouseMove
        close_tips()
    End Sub

    Private Sub Main_Page_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        close_tips()
    End Sub

    Private Sub pt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        timer_open_tip.Enabled = False
        Timer_open_tip_ctrl.Enabled = False
        Timer_close_tip.Enabled = True
        timer_close_tip_ctrl.Enabled = True

    End Sub

    Private Sub Timer_total_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_total_ctrl.Tick

        ' Stops the grow timer at full height but leaves its checker enabled.
        If pt_tip.Height = 100 Then

            timer_open_tip.Enabled = False

        End If

    End Sub

    Private Sub timer_open_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_open_tip.Tick

        ' Starting from 0, five ticks give heights of 20, 40, 60, 80 and 100, where
        ' Timer_open_tip_ctrl stops the growth.
        pt_tip.Height += 20

    End Sub

    Private Sub Timer_open_tip_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_open_tip_ctrl.Tick

        ' The comparison is exact equality, so it works only because every step is 20 and the
        ' animations start at 0 or 100.
        If pt_tip.Height = 100 Then

            timer_open_tip.Enabled = False
            Timer_open_tip_ctrl.Enabled = False

        End If

    End Sub

    Private Sub Timer_close_tip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_close_tip.Tick

        ' From full height, five ticks bring the tip back to 0, where timer_close_tip_ctrl stops
        ' it.
        pt_tip.Height -= 20

    End Sub

    Private Sub timer_close_tip_ctrl_Tick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_close_tip_ctrl.Tick

        ' Stops the shrink timer and this checker together once the tip has fully collapsed.
        If pt_tip.Height = 0 Then

            Timer_close_tip.Enabled = False
            timer_close_tip_ctrl.Enabled = False
        End If

    End Sub
End Class
