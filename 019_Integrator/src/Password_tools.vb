Imports System.Management
Imports Microsoft.Win32

Public Class Password_tools
    ''' <summary>
    ''' Holds the one shared copy handed out by CreateInstance, so every caller works with the same
    ''' control and the same field values.
    ''' </summary>
    Private Shared panelInstance As Password_tools
    Dim locked_path As String = "HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config"
    ''' <summary>
    ''' Read once, when the instance is built; later registry writes don't refresh it, which is why
    ''' each write below ends the application instead of reusing this value.
    ''' </summary>
    Dim islocked As String = My.Computer.Registry.GetValue(locked_path, "Islocked", Nothing)

    ''' <summary>
    ''' Builds the control on the first call only; later calls return that same instance, which
    ''' keeps its loaded password and panel state.
    ''' </summary>
    Public Shared Function CreateInstance() As Password_tools
        If (panelInstance Is Nothing) Then
            panelInstance = New Password_tools()
        End If
        Return panelInstance
    End Function

    ' If any innovation occur after the instance has been created, let it take the size of its parent panel.
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        ' Does nothing until CreateInstance has run, so callers may resize before or after the
        ' control exists.
        If (panelInstance IsNot Nothing) Then
            panelInstance.Size = New System.Drawing.Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    ''' <summary>
    ''' All three panels sit at the same spot (x 185, y 0), so only the Visible flags decide which
    ''' one shows. Page 1's label starts with the highlight image taken from PictureBox1.
    ''' </summary>
    Private Sub Optimization_tools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel_second.Left = 185
        Panel_second.Top = 0
        Panel_first.Left = 185
        Panel_first.Top = 0
        Panel_three.Left = 185
        Panel_three.Top = 0
        lbl_link_page1.Image = PictureBox1.Image
        get_pw()
    End Sub
    ''' <summary>
    ''' Chooses the starting page. With no stored value, only page 1 (create a password) is enabled.
    ''' With a stored value, page 1 is disabled, pages 2 and 3 are enabled and page 2 opens.
    ''' </summary>
    Sub get_pw()
        ' A missing or blank registry value ends up equal to "" here, so both cases count as no
        ' password set.
        Dim db As String = Trim(LCase(islocked))
        If db = "" Then
            lbl_link_page1.Enabled = True
            lbl_link_page2.Enabled = False
            lbl_page3.Enabled = False
            pb_bg_tip.Top = "0"
            txt_old_pw.Focus()
        Else
            ' Decodes the stored value into txt_original_pw, the box that the change and remove
            ' handlers compare the typed old password against.
            txt_original_pw.Text = SimpleEncrypt(islocked)
            lbl_link_page1.Enabled = False
            lbl_link_page2.Enabled = True
            lbl_page3.Enabled = True
            txt_old_pw.Focus()
            page2_open()
        End If


    End Sub

    ''' <summary>
    ''' Shows page 1: the marker pb_bg_tip slides up to Top 0 and the page 1 label slides right.
    ''' Each animation is a pair of timers, one that steps and one that checks for the target and
    ''' stops both.
    ''' </summary>
    Private Sub lbl_link_page1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_page1.Click
        Timer_bg_close.Enabled = True
        Timer_bg_close_ctrl.Enabled = True
        Timer_Optimize_open.Enabled = True
        Timer_optimize_open_ctrl.Enabled = True
        Panel_first.Visible = True
        Panel_three.Visible = False
        Panel_second.Visible = False

    End Sub


    ''' <summary>
    ''' Hands control back to frmhome: hides its password panel, shows its main panel and re-enables
    ''' the About and Settings links.
    ''' </summary>
    Private Sub lbl_go_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_go_back.Click

        frmhome.Panel_pw.Visible = False
        frmhome.Panel_bg_original.Visible = True
        frmhome.ts_link_about.Enabled = True
        frmhome.ts_link_settings.Enabled = True

    End Sub
    ''' <summary>
    ''' pb_bg_tip marks the page by its Top value: 0 for page 1, 50 for page 2, 100 for page 3. From
    ''' 100 it slides up to 50; the else branch slides it down and expects to start from 0. Either
    ''' way the page 2 label slides right.
    ''' </summary>
    Sub page2_open()
        If pb_bg_tip.Top = "100" Then

            Timer_return_up.Enabled = True
            Timer_return_up_ctrl.Enabled = True
            Timer_help_open.Enabled = True
            Timer_help_ctrl.Enabled = True
            Panel_second.Visible = True
            Panel_first.Visible = False
            Panel_three.Visible = False
        Else
            timer_bg_open.Enabled = True
            Timer_bg_open_control.Enabled = True
            Timer_help_open.Enabled = True
            Timer_help_ctrl.Enabled = True
            Panel_second.Visible = True
            Panel_three.Visible = False
            Panel_first.Visible = False

        End If


    End Sub

    ''' <summary>
    ''' Moves the page 3 label 14 pixels per tick. From 14 it reaches 56 after three ticks (14, 28,
    ''' 42, 56).
    ''' </summary>
    Private Sub Timer_page3_open_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_page3_open.Tick
        lbl_page3.Left = lbl_page3.Left + 14
    End Sub

    ''' <summary>
    ''' Stops only on an exact 56. It then moves the highlight image and black text to page 3 and
    ''' puts the other two labels back at 14.
    ''' </summary>
    Private Sub Timer_page3_open_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_page3_open_ctrl.Tick
        If lbl_page3.Left = 56 Then
            Timer_page3_open.Enabled = False
            Timer_page3_open_ctrl.Enabled = False
            lbl_link_page1.Image = Nothing
            lbl_link_page2.Image = Nothing
            lbl_page3.Image = PictureBox1.Image
            lbl_link_page1.ForeColor = Color.White
            lbl_link_page2.ForeColor = Color.White
            lbl_page3.ForeColor = Color.Black
            lbl_link_page1.Left = "14"
            lbl_link_page2.Left = "14"
        End If

    End Sub

    ''' <summary>
    ''' Opens page 3 (remove password): the label slides right, the marker slides down to 100 and
    ''' the stored password is decoded again for the comparison.
    ''' </summary>
    Private Sub lbl_page3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_page3.Click
        Timer_page3_open.Enabled = True
        Timer_page3_open_ctrl.Enabled = True
        timer_page3_bg.Enabled = True
        timer_page3_bg_ctrl.Enabled = True
        Panel_first.Visible = False
        Panel_second.Visible = False
        Panel_three.Visible = True
        txt_original_pw.Text = SimpleEncrypt(islocked)
        txt_remove_pw.Focus()
    End Sub


    ''' <summary>
    ''' Moves the marker down 10 pixels per tick. From 50 it takes five ticks to reach 100, and from
    ''' 0 it takes ten.
    ''' </summary>
    Private Sub timer_page3_bg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_page3_bg.Tick
        pb_bg_tip.Top = pb_bg_tip.Top + 10
    End Sub

    ''' <summary>
    ''' Stops both page 3 marker timers on an exact Top of 100.
    ''' </summary>
    Private Sub timer_page3_bg_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_page3_bg_ctrl.Tick
        If pb_bg_tip.Top = 100 Then
            timer_page3_bg.Enabled = False
            timer_page3_bg_ctrl.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Moves the marker up 10 pixels per tick; from 100 it reaches 50 in five ticks.
    ''' </summary>
    Private Sub Timer_return_up_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_return_up.Tick
        pb_bg_tip.Top = pb_bg_tip.Top - 10
    End Sub



    ''' <summary>
    ''' Ends the upward slide when page 2's position, 50, is reached.
    ''' </summary>
    Private Sub Timer_return_up_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_return_up_ctrl.Tick
        If pb_bg_tip.Top = "50" Then
            Timer_return_up.Enabled = False
            Timer_return_up_ctrl.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Moves the marker up toward page 1's position, 10 pixels per tick.
    ''' </summary>
    Private Sub Timer_bg_close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_bg_close.Tick
        pb_bg_tip.Top = pb_bg_tip.Top - 10
    End Sub

    ''' <summary>
    ''' Ends the page 1 slide at Top 0.
    ''' </summary>
    Private Sub Timer_bg_close_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_bg_close_ctrl.Tick
        If pb_bg_tip.Top = "0" Then
            Timer_bg_close.Enabled = False
            Timer_bg_close_ctrl.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Moves the page 1 label right 14 pixels per tick, the same step as the other label timers.
    ''' </summary>
    Private Sub Timer_Optimize_open_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Optimize_open.Tick
        lbl_link_page1.Left = lbl_link_page1.Left + 14
    End Sub

    ''' <summary>
    ''' On reaching 56, gives page 1 the highlight image and black text and puts pages 2 and 3 back
    ''' at 14 with no image.
    ''' </summary>
    Private Sub Timer_optimize_open_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_optimize_open_ctrl.Tick
        If lbl_link_page1.Left = 56 Then
            Timer_Optimize_open.Enabled = False
            Timer_optimize_open_ctrl.Enabled = False
            lbl_link_page1.Image = PictureBox1.Image
            lbl_link_page2.Image = Nothing
            lbl_link_page2.ForeColor = Color.White
            lbl_page3.ForeColor = Color.White
            lbl_link_page1.ForeColor = Color.Black
            lbl_link_page2.Left = "14"
            lbl_page3.Left = "14"
            lbl_page3.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Moves the page 2 label right 14 pixels per tick.
    ''' </summary>
    Private Sub Timer_help_open_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_help_open.Tick
        lbl_link_page2.Left = lbl_link_page2.Left + 14
    End Sub
    ''' <summary>
    ''' On reaching 56, gives page 2 the highlight image and black text and puts pages 1 and 3 back
    ''' at 14 with no image.
    ''' </summary>
    Private Sub Timer_help_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_help_ctrl.Tick
        If lbl_link_page2.Left = 56 Then
            Timer_help_open.Enabled = False
            Timer_help_ctrl.Enabled = False
            lbl_link_page2.Image = PictureBox1.Image
            lbl_link_page1.Image = Nothing
            lbl_link_page1.ForeColor = Color.White
            lbl_page3.ForeColor = Color.White
            lbl_link_page2.ForeColor = Color.Black
            lbl_link_page1.Left = "14"
            lbl_page3.Left = "14"
            lbl_page3.Image = Nothing
        End If


    End Sub



    ''' <summary>
    ''' Moves the marker down 10 pixels per tick; from 0 it reaches 50 in five ticks.
    ''' </summary>
    Private Sub timer_bg_open_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_bg_open.Tick
        pb_bg_tip.Top = pb_bg_tip.Top + 10
    End Sub

    ''' <summary>
    ''' Ends the downward slide at page 2's position, 50.
    ''' </summary>
    Private Sub Timer_bg_open_control_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_bg_open_control.Tick

        If pb_bg_tip.Top = "50" Then
            timer_bg_open.Enabled = False
            Timer_bg_open_control.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reopens page 2 and decodes the stored password again so the change handler has it to compare
    ''' against.
    ''' </summary>
    Private Sub lbl_link_page2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_link_page2.Click
        page2_open()
        txt_original_pw.Text = SimpleEncrypt(islocked)
        txt_old_pw.Focus()

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", "ram", RegistryValueKind.String)

    End Sub


    ''' <summary>
    ''' One function both encodes and decodes. Codes below 128 gain 100, and all others lose 100.
    ''' For example, "a" (97) becomes 197, and running 197 through again gives back 97. The round
    ''' trip holds for codes 28 through 227.
    ''' </summary>
    Shared Function SimpleEncrypt(ByVal toEncrypt As String) As String
        Dim original_pass As String = Nothing
        Dim ctr As Integer = 0
        ' Replaces one character per pass. The string keeps its length, so index ctr - 1 always
        ' points at the character to change next.
        For ctr = 1 To toEncrypt.Length
            If Convert.ToInt32(toEncrypt.Chars(ctr - 1)) < 128 Then
                original_pass = Convert.ToString(Convert.ToInt32(toEncrypt.Chars(ctr - 1)) + 100)
            ElseIf Convert.ToInt32(toEncrypt.Chars(ctr - 1)) >= 128 Then
                original_pass = Convert.ToString(Convert.ToInt32(toEncrypt.Chars(ctr - 1)) - 100)

            End If

            ' ChrW turns the numeric string held in original_pass back into a character, which
            ' replaces the old one at the same position.
            toEncrypt = toEncrypt.Remove(ctr - 1, 1).Insert(ctr - 1, ChrW(original_pass).ToString)
        Next
        Return toEncrypt

    End Function

    ''' <summary>
    ''' Creates the first password. Entry is rejected only when both boxes are blank; if just one is
    ''' blank, the mismatch check catches it. The encoded value is then written and the application
    ''' ends.
    ''' </summary>
    Private Sub ts_apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_apply.Click
        If Trim(txt_create_new_pw.Text) = "" And Trim(txt_create_new_confirm_pw.Text) = "" Then
            MsgBox("Please Enter the Valid Password!", MsgBoxStyle.Critical, "Error")
            txt_create_new_pw.Text = ""
            txt_create_new_confirm_pw.Text = ""
            txt_create_new_pw.Focus()
            Exit Sub
        End If
        ' Compares the untrimmed texts, so differing spaces count as a mismatch here.
        If txt_create_new_pw.Text <> txt_create_new_confirm_pw.Text Then
            MsgBox("Password does not match!", MsgBoxStyle.Critical, "Error")

            txt_create_new_pw.Focus()
            Exit Sub
        End If
        ' Stored encoded; get_pw and the page handlers decode it with the same SimpleEncrypt call.
        My.Computer.Registry.SetValue(locked_path, "Islocked", SimpleEncrypt(txt_create_new_confirm_pw.Text), RegistryValueKind.String)
        MsgBox("Password Created. Please restart the Application!", MsgBoxStyle.Information, "Information")
        End
    End Sub
    ''' <summary>
    ''' Changes the password. The checks run in order: old password given, new password given, new
    ''' and confirm match, and old matches the decoded stored value. Only then is the confirm box
    ''' encoded, saved, and the application ended.
    ''' </summary>
    Private Sub ts_change_pw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_change_pw.Click
        If Trim(txt_old_pw.Text) = "" Then
            MsgBox("Please Enter the Old Password!", MsgBoxStyle.Critical, "Error")
            txt_old_pw.Focus()
            Exit Sub
        End If
        If Trim(txt_new_pw.Text) = "" And Trim(txt_confirm_pw.Text) = "" Then
            MsgBox("Enter New and Confirm Password!", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        If Trim(txt_new_pw.Text) <> Trim(txt_confirm_pw.Text) Then
            MsgBox("Password does not match!", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        ' txt_original_pw holds the decoded value that get_pw or the page 2 click put there.
        If Trim(txt_old_pw.Text) <> Trim(txt_original_pw.Text) Then
            MsgBox("Password does not match with old password!", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        My.Computer.Registry.SetValue(locked_path, "Islocked", SimpleEncrypt(txt_confirm_pw.Text), RegistryValueKind.String)
        txt_original_pw.Text = SimpleEncrypt(islocked)
        MsgBox("Password Updated. Please restart the Application!", MsgBoxStyle.Information, "Information")
        End
    End Sub

    ''' <summary>
    ''' Removes the password once the typed text matches the decoded stored one and the user answers
    ''' Yes. It deletes both registry keys and then ends the application.
    ''' </summary>
    Private Sub ts_remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_remove.Click
        If Trim(txt_original_pw.Text) <> Trim(txt_remove_pw.Text) Then
            MsgBox("Password does not match with old password!", MsgBoxStyle.Critical, "Error")
            txt_remove_pw.Focus()
            Exit Sub
        End If
        Dim result As String = MsgBox("Are you sure! Do you want to remove the password?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirm")
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The child key must go first, because DeleteSubKey throws when the key still has subkeys,
        ' so Sys_Status can only be deleted after Config.
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKey("SYSTEM\Setup\Sys_Status\Config")
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKey("SYSTEM\Setup\Sys_Status")
        txt_original_pw.Text = SimpleEncrypt(islocked)
        MsgBox("Password Removed. Please restart the Application!", MsgBoxStyle.Information, "Information")
        End
    End Sub
End Class
