Imports Microsoft.Win32
''' <summary>
''' WinForms panel that loads Windows logon settings from the local-machine registry into
''' checkboxes, text boxes and a counter, and writes them back. On load, the get_ routines fill the
''' controls. Apply writes the controls through the set_ routines. The reset button clears both the
''' controls and the registry values.
''' </summary>
Public Class custamize_login
    ''' <summary>
    ''' One helper instance carries out every registry read, write and delete in this panel, so the
    ''' methods share it rather than creating their own.
    ''' </summary>
    Dim get_login_values As New class_lock_hide_disks
    ''' <summary>
    ''' The Winlogon key holds the legal notice, the default user name and password, and the auto
    ''' logon count; the two policy keys below hold the on/off options.
    ''' </summary>
    Dim login_path As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
    Dim hklm_policies_explorer As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Dim hklm_policies_system As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"

    'other local policies system items
    Dim disable_shutdown As String
    ''' <summary>
    ''' Each of these fields keeps the raw string last read for its option, or an empty string after
    ''' a failed read; only get_other_logon_settings uses them.
    ''' </summary>
    Dim hide_welcome_center As String
    Dim display_prev_logon As String
    Dim disable_show_last_uname As String
    Dim disable_welcome_screen As String

    ''' <summary>
    ''' Shared, so a single panel object is created and then reused for every later CreateInstance
    ''' call.
    ''' </summary>
    Private Shared panelInstance As custamize_login

    ''' <summary>
    ''' Lazily builds the panel on first use; later calls return the same object with whatever the
    ''' controls currently hold.
    ''' </summary>
    Public Shared Function CreateInstance() As custamize_login
        If panelInstance Is Nothing Then
            panelInstance = New custamize_login()
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' Does nothing until CreateInstance has run at least once; after that it makes the panel fill
    ''' the host control.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If panelInstance IsNot Nothing Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    ''' <summary>
    ''' Reads the five Winlogon values into the controls. Each read has its own Try, so one missing
    ''' or bad value blanks only its own control and the rest still load.
    ''' </summary>
    Sub get_legal_notice()
        Try
            ' The value name is passed lower-cased, for example "legalnoticecaption"; Windows
            ' registry value names are not case-sensitive, so it still finds LegalNoticeCaption.
            txt_notice_caption.Text = get_login_values.get_reg_value(Registry.LocalMachine, login_path, Trim(LCase("LegalNoticeCaption")))
            ' A non-empty caption is taken to mean a notice is set, so the checkbox is ticked and
            ' the notice group enabled; setting Checked also raises chk_notice_CheckedChanged.
            If txt_notice_caption.Text <> Trim(LCase("")) Then
                grp_notice.Enabled = True
                chk_notice.Checked = True
            Else
                grp_notice.Enabled = False
                chk_notice.Checked = False
            End If
        Catch ex As Exception
            txt_notice_caption.Text = ""
        End Try
        Try
            txt_notice_messages.Text = get_login_values.get_reg_value(Registry.LocalMachine, login_path, Trim(LCase("LegalNoticeText")))
        Catch ex As Exception
            txt_notice_messages.Text = ""
        End Try
        Try
            txt_user_name.Text = get_login_values.get_reg_value(Registry.LocalMachine, login_path, Trim(LCase("DefaultUserName")))
        Catch ex As Exception
            txt_user_name.Text = ""
        End Try
        Try
            txt_pw.Text = get_login_values.get_reg_value(Registry.LocalMachine, login_path, Trim(LCase("DefaultPassword")))
        Catch ex As Exception
            txt_pw.Text = ""
        End Try
        Try
            ' The registry result is converted implicitly to the counter's Value; a failed
            ' conversion or a number outside the control's Minimum/Maximum throws and lands in the
            ' Catch, giving 0.
            up_down_login_count.Value = get_login_values.get_reg_value(Registry.LocalMachine, login_path, Trim(LCase("AutoLogonCount")))
        Catch ex As Exception
            up_down_login_count.Value = 0
        End Try
    End Sub

    ''' <summary>
    ''' Maps each policy value to a checkbox; any read error leaves that box unticked.
    ''' </summary>
    Sub get_other_logon_settings()
        'Disable shotdown before logon Windows
        Try
            disable_shutdown = get_login_values.get_reg_value(Registry.LocalMachine, hklm_policies_system, "ShutdownWithoutLogon")

            ' The sense is inverted here: the box means shutdown is disabled, so a stored "0"
            ' ticks it, while "1" or a missing value leaves it clear.
            If disable_shutdown = "0" Then
                chk_disable_shutdown.Checked = 1
            Else
                chk_disable_shutdown.Checked = 0
            End If
        Catch ex As Exception
            disable_shutdown = ""
            chk_disable_shutdown.Checked = 0
        End Try

        'Disable startup welcome center on logon
        Try
            hide_welcome_center = get_login_values.get_reg_value(Registry.LocalMachine, hklm_policies_explorer, "RestrictWelcomeCenter")

            ' For this and the following options a stored "1" ticks the box; any other value,
            ' including "0", leaves it clear.
            If hide_welcome_center = "1" Then
                chk_disable_startup_welcome_center.Checked = 1
            Else
                chk_disable_startup_welcome_center.Checked = 0
            End If
        Catch ex As Exception
            hide_welcome_center = ""
            chk_disable_startup_welcome_center.Checked = 0
        End Try

        'Display info about previous logon
        Try

            display_prev_logon = get_login_values.get_reg_value(Registry.LocalMachine, hklm_policies_system, _
                                        "DisplayLastLogonInfo")

            If display_prev_logon = "1" Then
                chk_display_prev_logon.Checked = 1
            Else
                chk_display_prev_logon.Checked = 0
            End If

        Catch ex As Exception
            display_prev_logon = ""
            chk_display_prev_logon.Checked = 0
        End Try

        'Disable show the last username
        Try
            disable_show_last_uname = get_login_values.get_reg_value(Registry.LocalMachine, hklm_policies_system, _
                                        "DontDisplayLastUserName")
            If disable_show_last_uname = "1" Then
                chk_disable_show_last_uname.Checked = 1
            Else
                chk_disable_show_last_uname.Checked = 0
            End If
        Catch ex As Exception
            disable_show_last_uname = ""
            chk_disable_show_last_uname.Checked = 0
        End Try

        'Hide welcome screen
        Try
            disable_welcome_screen = get_login_values.get_reg_value(Registry.LocalMachine, hklm_policies_explorer, _
                                        "NoWelcomeScreen")
            If disable_welcome_screen = "1" Then
                chk_hide_logon_welcome_screen.Checked = 1
            Else
                chk_hide_logon_welcome_screen.Checked = 0
            End If
        Catch ex As Exception
            disable_welcome_screen = ""
            chk_hide_logon_welcome_screen.Checked = 0
        End Try
    End Sub

    ''' <summary>
    ''' Ticked options are written as DWORDs, and unticked ones have their value deleted rather than
    ''' set to 0, so the policy drops back to its Windows default.
    ''' </summary>
    Sub set_other_logon_settings()
        'Disable show the last username
        If chk_disable_show_last_uname.Checked = True Then
            get_login_values.set_regvalue(Registry.LocalMachine, hklm_policies_system, _
            "DontDisplayLastUserName", 1, RegistryValueKind.DWord)
        Else
            get_login_values.delete_reg_values_local_machine(hklm_policies_system, _
                                        "DontDisplayLastUserName")
        End If

        'Disable shutdown before logon windows
        If chk_disable_shutdown.Checked = True Then
            ' Writes 0, matching the inverted read in get_other_logon_settings: ticked means
            ' ShutdownWithoutLogon = 0.
            get_login_values.set_regvalue(Registry.LocalMachine, hklm_policies_system, _
            "ShutdownWithoutLogon", 0, RegistryValueKind.DWord)
        Else
            get_login_values.delete_reg_values_local_machine(hklm_policies_system, _
                                        "ShutdownWithoutLogon")
        End If

        'Disable Startup Welcome Center
        If chk_disable_startup_welcome_center.Checked = True Then
            get_login_values.set_regvalue(Registry.LocalMachine, hklm_policies_explorer, _
            "RestrictWelcomeCenter", 1, RegistryValueKind.DWord)
        Else
            get_login_values.delete_reg_values_local_machine(hklm_policies_explorer, _
                                        "RestrictWelcomeCenter")
        End If

        'Display info about previous logon
        If chk_display_prev_logon.Checked = True Then
            get_login_values.set_regvalue(Registry.LocalMachine, hklm_policies_system, _
            "DisplayLastLogonInfo", 1, RegistryValueKind.DWord)
        Else
            get_login_values.delete_reg_values_local_machine(hklm_policies_system, _
                                        "DisplayLastLogonInfo")
        End If

        'Hide welcome screen
        If chk_hide_logon_welcome_screen.Checked = True Then
            get_login_values.set_regvalue(Registry.LocalMachine, hklm_policies_explorer, _
            "NoWelcomeScreen", 1, RegistryValueKind.DWord)
        Else
            get_login_values.delete_reg_values_local_machine(hklm_policies_explorer, _
                                        "NoWelcomeScreen")
        End If

    End Sub

    ''' <summary>
    ''' Resets only the controls and leaves the registry untouched; clear_the_fields does the
    ''' registry side.
    ''' </summary>
    Sub unchk_all_items()
        chk_disable_show_last_uname.Checked = 0
        chk_disable_shutdown.Checked = 0
        chk_disable_startup_welcome_center.Checked = 0
        chk_display_prev_logon.Checked = 0
        ' Unticking chk_notice raises CheckedChanged, which disables the notice group.
        chk_notice.Checked = 0
        chk_hide_logon_welcome_screen.Checked = 0
        txt_notice_caption.Text = ""
        txt_notice_messages.Text = ""
        txt_pw.Text = ""
        txt_user_name.Text = ""
        up_down_login_count.Value = 0
    End Sub

    ''' <summary>
    ''' Deletes the five policy values and blanks the Winlogon strings. The Winlogon entries are
    ''' overwritten with empty text and a zero count instead of being deleted.
    ''' </summary>
    Sub clear_the_fields()
        get_login_values.delete_reg_values_local_machine(hklm_policies_system, _
                                   "DontDisplayLastUserName")
        get_login_values.delete_reg_values_local_machine(hklm_policies_system, _
                                   "ShutdownWithoutLogon")
        get_login_values.delete_reg_values_local_machine(hklm_policies_explorer, _
                                   "RestrictWelcomeCenter")
        get_login_values.delete_reg_values_local_machine(hklm_policies_system, _
                                   "DisplayLastLogonInfo")
        get_login_values.delete_reg_values_local_machine(hklm_policies_explorer, _
                                   "NoWelcomeScreen")
        get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                                   "LegalNoticeCaption", "", RegistryValueKind.String)
        get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                                   "LegalNoticeText", "", RegistryValueKind.String)
        get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                                   "DefaultUserName", "", RegistryValueKind.String)
        get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                                   "DefaultPassword", "", RegistryValueKind.String)
        get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                                   "AutoLogonCount", "0", RegistryValueKind.DWord)
    End Sub

    ''' <summary>
    ''' Loads the legal notice and login fields first, then the policy checkboxes, so the panel
    ''' opens showing the current registry state.
    ''' </summary>
    Private Sub custamize_login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        get_legal_notice()
        get_other_logon_settings()
    End Sub

    Private Sub chk_notice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_notice.CheckedChanged

        ' Keeps the notice group usable only while the checkbox is ticked, both for user clicks
        ' and for changes made by the code.
        If chk_notice.Checked = True Then
            grp_notice.Enabled = True
        Else
            grp_notice.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' With the notice ticked, the caption and text are both required before anything is written.
    ''' Unticking it writes both values as empty strings.
    ''' </summary>
    Private Sub set_legal_notice()

        If chk_notice.Checked = True Then

            ' Or evaluates both sides. LCase has no effect on the emptiness test, so
            ' whitespace-only input such as "   " trims to "" and is rejected.
            If LCase(Trim(txt_notice_caption.Text)) = "" Or LCase(Trim(txt_notice_messages.Text)) = "" Then
                MsgBox("Invalid message! Please input notice caption and messages!", vbCritical, "Error")
                ' Leaves only this routine: ButtonApply_Click still goes on to set_login_info and
                ' set_other_logon_settings after the error box.
                Exit Sub
            End If

            ' Stored text is trimmed, so the next load shows it without leading or trailing
            ' spaces.
            get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                       "LegalNoticeCaption", Trim(txt_notice_caption.Text), RegistryValueKind.String)

            get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                   "LegalNoticeText", Trim(txt_notice_messages.Text), RegistryValueKind.String)
        Else

            get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                 "LegalNoticeCaption", "", RegistryValueKind.String)

            get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                   "LegalNoticeText", "", RegistryValueKind.String)
        End If
    End Sub

    ''' <summary>
    ''' Writes all three values unconditionally, so empty boxes store empty strings and a zero
    ''' counter stores 0.
    ''' </summary>
    Private Sub set_login_info()
        get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
                "DefaultUserName", Trim(txt_user_name.Text), RegistryValueKind.String)

        get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
               "DefaultPassword", Trim(txt_pw.Text), RegistryValueKind.String)

        ' The counter's decimal Value is trimmed into a string, for example 3 becomes "3", and
        ' passed as the data for a DWORD value.
        get_login_values.set_regvalue(Registry.LocalMachine, login_path, _
             "AutoLogonCount", Trim(up_down_login_count.Value), RegistryValueKind.DWord)
    End Sub

    ''' <summary>
    ''' Runs the three writers in order, then calls restart_the_explorer once after all of them have
    ''' finished.
    ''' </summary>
    Private Sub ButtonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        set_legal_notice()
        set_login_info()
        set_other_logon_settings()
        get_login_values.restart_the_explorer()
    End Sub

    ''' <summary>
    ''' Clears the controls first and then the registry values, so the panel and the registry agree
    ''' once restart_the_explorer runs.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        unchk_all_items()
        clear_the_fields()
        get_login_values.restart_the_explorer()
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub
End Class
