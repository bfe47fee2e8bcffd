' A settings panel that reads taskbar and notification-area options from the current user's
' registry into checkboxes, a text box and a combo box, and writes them back. On load, three
' reader methods fill the controls. Apply runs the matching writer methods, then restarts Explorer
' through get_and_set_taskbar_values. Save puts default values into both the controls and the
' registry, then does the same restart. All registry access goes through that one helper instance
' using the three key paths held as fields, and a shared field keeps the single panel instance
' that a host creates and resizes.
Imports Microsoft.Win32

Public Class customize_taskbar
    ''' <summary>
    ''' Helper used for every read, write and delete in this panel. Each delete call passes only a
    ''' path and a value name, so the root key for deletes is chosen inside the helper.
    ''' </summary>
    Dim get_and_set_taskbar_values As New class_lock_hide_disks

    ''' <summary>
    ''' Relative key paths. Every get and set call pairs them with Registry.CurrentUser, so those
    ''' reads and writes land under the current user's hive.
    ''' </summary>
    Dim Policies_Path As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Dim Advanced_Path As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
    Dim time_path As String = "Control Panel\International"
    ''' <summary>
    ''' Holds the single panel that CreateInstance hands out. ResizePanel acts on it only after it
    ''' exists.
    ''' </summary>
    Private Shared panelInstance As customize_taskbar

    ''' <summary>
    ''' Builds the panel on the first call and returns that same object on every later call, so
    ''' repeated calls from a host never create a second panel.
    ''' </summary>
    Public Shared Function CreateInstance() As customize_taskbar
        If (panelInstance Is Nothing) Then
            panelInstance = New customize_taskbar()
        End If

        Return panelInstance
    End Function

    ''' <summary>
    ''' Sizes the existing panel to fill hostControl, so an 800 by 600 host gives the panel
    ''' Size(800, 600). If CreateInstance has not run yet, the call does nothing.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If Not (panelInstance Is Nothing) Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    ''' <summary>
    ''' Loads the small-icons checkbox and the time-format text. Each read has its own Try, so a
    ''' failure on the first read still lets the second one run. On failure the checkbox falls back
    ''' to unchecked and the text to empty.
    ''' </summary>
    Public Sub get_smaller_icons()
        Try
            Dim get_small_icons As String
            get_small_icons = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Advanced_Path, "TaskbarSmallIcons")

            ' Only the exact string "1" counts as on. A "0", an empty result or any other text
            ' leaves the box unchecked.
            If get_small_icons = "1" Then
                chk_tb_small_icons.Checked = True
            Else
                chk_tb_small_icons.Checked = False
            End If
        Catch ex As Exception
            chk_tb_small_icons.Checked = False
        End Try
        Try
            Dim get_time_format As String
            get_time_format = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, time_path, "sTimeFormat")
            ' The stored format is shown exactly as read, untrimmed. set_notify_settings trims it
            ' when writing it back.
            txt_time_format.Text = get_time_format
        Catch ex As Exception
            txt_time_format.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Loads the policy checkboxes and the taskbar lock checkbox, with one Try per value so that a
    ''' failing read resets only its own control to the unchecked default. Setting
    ''' chk_disable_notify_grp here also fires its CheckedChanged handler, which sets the same
    ''' Enabled state as the branches below.
    ''' </summary>
    Public Sub get_notify_icons_settings()
        Try
            Dim get_disable_notify_grp As String
            get_disable_notify_grp = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "NoTrayItemsDisplay")

            ' Disabling the whole notification area greys out the group that holds the individual
            ' icon options, matching what chk_disable_notify_grp_CheckedChanged does.
            If get_disable_notify_grp = "1" Then
                chk_disable_notify_grp.Checked = True
                grp_notify_icons.Enabled = False
            Else
                chk_disable_notify_grp.Checked = False
                grp_notify_icons.Enabled = True
            End If
        Catch ex As Exception
            ' A failed read leaves the icon group usable, the same as an unset value.
            chk_disable_notify_grp.Checked = False
            grp_notify_icons.Enabled = True
        End Try

        Try
            Dim get_hide_action_center_icon As String
            get_hide_action_center_icon = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "HideActionCenter")

            If get_hide_action_center_icon = "1" Then
                chk_hide_action_center.Checked = True
            Else
                chk_hide_action_center.Checked = False
            End If
        Catch ex As Exception
            chk_hide_action_center.Checked = False
        End Try

        Try
            Dim get_hide_battery_meter As String
            get_hide_battery_meter = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "HideSCABattery")

            If get_hide_battery_meter = "1" Then
                chk_hide_battery_meter.Checked = True
            Else
                chk_hide_battery_meter.Checked = False
            End If
        Catch ex As Exception
            chk_hide_battery_meter.Checked = False
        End Try
        Try
            Dim get_hide_network_icon As String
            get_hide_network_icon = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "HideSCANetwork")

            If get_hide_network_icon = "1" Then
                chk_network_icon.Checked = True
            Else
                chk_network_icon.Checked = False
            End If
        Catch ex As Exception
            chk_network_icon.Checked = False
        End Try

        Try
            Dim get_hide_volume_icon As String
            get_hide_volume_icon = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "HideSCAVolume")

            If get_hide_volume_icon = "1" Then
                chk_hide_vol_icon.Checked = True
            Else
                chk_hide_vol_icon.Checked = False
            End If
        Catch ex As Exception
            chk_hide_vol_icon.Checked = False
        End Try

        Try
            Dim get_force_all_notifications As String
            get_force_all_notifications = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "NoAutoTrayNotify")

            If get_force_all_notifications = "1" Then
                chk_force_all_notify.Checked = True
            Else
                chk_force_all_notify.Checked = False
            End If
        Catch ex As Exception
            chk_force_all_notify.Checked = False
        End Try

        Try
            Dim get_disable_notification_ballon_tips As String
            get_disable_notification_ballon_tips = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "TaskbarNoNotification")

            If get_disable_notification_ballon_tips = "1" Then
                chk_notify_ballon_tips.Checked = True
            Else
                chk_notify_ballon_tips.Checked = False
            End If
        Catch ex As Exception
            chk_notify_ballon_tips.Checked = False
        End Try

        Try
            Dim get_hide_clock As String
            get_hide_clock = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "HideClock")

            If get_hide_clock = "1" Then
                chk_hide_tb_clock.Checked = True
            Else
                chk_hide_tb_clock.Checked = False
            End If
        Catch ex As Exception
            chk_hide_tb_clock.Checked = False
        End Try

        Try
            Dim get_remove_tb_toolbars As String
            get_remove_tb_toolbars = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "NoToolbarsOnTaskbar")

            If get_remove_tb_toolbars = "1" Then
                chk_remove_tb.Checked = True
            Else
                chk_remove_tb.Checked = False
            End If
        Catch ex As Exception
            chk_remove_tb.Checked = False
        End Try

        Try
            Dim get_lock_all_tb_settigs As String
            get_lock_all_tb_settigs = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "TaskbarLockAll")

            If get_lock_all_tb_settigs = "1" Then
                chk_lock_all_tb_settings.Checked = True
            Else
                chk_lock_all_tb_settings.Checked = False
            End If
        Catch ex As Exception
            chk_lock_all_tb_settings.Checked = False
        End Try

        Try
            Dim get_disable_tb_thumbnails As String
            get_disable_tb_thumbnails = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Policies_Path, "TaskbarNoThumbnail")

            If get_disable_tb_thumbnails = "1" Then
                chk_tb_thumbnails.Checked = True
            Else
                chk_tb_thumbnails.Checked = False
            End If
        Catch ex As Exception
            chk_tb_thumbnails.Checked = False
        End Try

        Try
            Dim get_lock_tb_size As String
            ' TaskbarSizeMove is inverted relative to the checkbox: "0" means locked, so the box
            ' is checked only for "0". A "1" or a failed read leaves it unchecked, and
            ' set_notify_settings writes the inverse in the same way.
            get_lock_tb_size = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Advanced_Path, "TaskbarSizeMove")

            If get_lock_tb_size = "0" Then
                chk_tb_Lock.Checked = True
            Else
                chk_tb_Lock.Checked = False
            End If
        Catch ex As Exception
            chk_tb_Lock.Checked = False
        End Try


    End Sub

    ''' <summary>
    ''' Writes the taskbar options from the controls. Policy values are written as DWord 1 when
    ''' checked and deleted when unchecked, so a later read finds no "1" and shows the box
    ''' unchecked. Values under Advanced_Path are instead written in both cases, as 1 or 0.
    ''' </summary>
    Public Sub set_notify_settings()
        If chk_remove_tb.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "NoToolbarsOnTaskbar", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "NoToolbarsOnTaskbar")
        End If

        If chk_tb_thumbnails.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "TaskbarNoThumbnail", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "TaskbarNoThumbnail")
        End If

        If chk_lock_all_tb_settings.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "TaskbarLockAll", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "TaskbarLockAll")
        End If

        If chk_tb_small_icons.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarSmallIcons", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarSmallIcons", "0", RegistryValueKind.DWord)
        End If

        If chk_hide_tb_clock.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "HideClock", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideClock")
        End If


        ' An empty or whitespace-only format is not written and only prompts the user. The
        ' checkbox writes before and after this still happen, and ButtonApply_Click still restarts
        ' Explorer. LCase has no effect on the emptiness test.
        If Trim(LCase(txt_time_format.Text)) = "" Then
            MsgBox("Please enter the valid time format!", MsgBoxStyle.Information, "Information")
        Else
            ' Stored as a String value after trimming, so "  HH:mm " is saved as "HH:mm".
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, time_path, "sTimeFormat", Trim(txt_time_format.Text), RegistryValueKind.String)
        End If

        ' Inverse mapping that mirrors the reader: checked writes 0 and unchecked writes 1.
        If chk_tb_Lock.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarSizeMove", "0", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarSizeMove", "1", RegistryValueKind.DWord)
        End If
    End Sub

    ''' <summary>
    ''' Writes the notification-area policy values by the same rule: DWord 1 when checked, deleted
    ''' when unchecked. The individual icon values are still written from their checkboxes even when
    ''' the whole area is disabled and their group is greyed out.
    ''' </summary>
    Public Sub set_notify_icons_settings()
        If chk_disable_notify_grp.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "NoTrayItemsDisplay", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "NoTrayItemsDisplay")
        End If

        If chk_force_all_notify.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "NoAutoTrayNotify", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "NoAutoTrayNotify")
        End If

        If chk_notify_ballon_tips.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "TaskbarNoNotification", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "TaskbarNoNotification")
        End If

        If chk_hide_action_center.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "HideActionCenter", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideActionCenter")
        End If

        If chk_hide_battery_meter.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "HideSCABattery", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideSCABattery")
        End If

        If chk_hide_vol_icon.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "HideSCAVolume", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideSCAVolume")
        End If

        If chk_network_icon.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Policies_Path, "HideSCANetwork", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideSCANetwork")
        End If
    End Sub

    ''' <summary>
    ''' Puts the controls into their default state without touching the registry. All boxes are
    ''' cleared except the lock box, which is checked, and the combo goes to its first entry, which
    ''' needs the combo to hold at least one item. ButtonSave_Click calls this before reset_values.
    ''' </summary>
    Public Sub clear_checked_items()
        chk_disable_notify_grp.Checked = False
        chk_force_all_notify.Checked = False
        chk_hide_action_center.Checked = False
        chk_hide_battery_meter.Checked = False
        chk_hide_tb_clock.Checked = False
        chk_hide_vol_icon.Checked = False
        chk_lock_all_tb_settings.Checked = False
        chk_network_icon.Checked = False
        chk_notify_ballon_tips.Checked = False
        chk_remove_tb.Checked = False
        chk_tb_small_icons.Checked = False
        chk_tb_thumbnails.Checked = False
        chk_tb_Lock.Checked = True
        Combo_status.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Restores registry defaults. It removes every policy value the panel can set, writes 0 for
    ''' small icons and for TaskbarGlomLevel, and writes the default time format. TaskbarSizeMove is
    ''' not written here, so it keeps whatever value is stored.
    ''' </summary>
    Public Sub reset_values()

        ' The text box is filled first because the sTimeFormat write below reads its value back
        ' from the text box.
        txt_time_format.Text = "hh mm ss tt"
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "NoToolbarsOnTaskbar")
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "TaskbarNoThumbnail")
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "TaskbarLockAll")
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarSmallIcons", "0", RegistryValueKind.DWord)
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideClock")
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, time_path, "sTimeFormat", Trim(txt_time_format.Text), RegistryValueKind.String)
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "NoTrayItemsDisplay")
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "NoAutoTrayNotify")
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "TaskbarNoNotification")
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideActionCenter")
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideSCABattery")
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideSCAVolume")
        get_and_set_taskbar_values.delete_reg_values(Policies_Path, "HideSCANetwork")
        ' A 0 matches the first combo entry selected by clear_checked_items, and
        ' get_taskbar_button_status maps it back to index 0.
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarGlomLevel", "0", RegistryValueKind.DWord)
    End Sub

    ''' <summary>
    ''' Fills the controls from the registry when the panel loads. The three readers touch separate
    ''' controls, so their order does not change the result.
    ''' </summary>
    Private Sub customize_taskbar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        get_smaller_icons()
        get_notify_icons_settings()
        get_taskbar_button_status()
    End Sub

    ''' <summary>
    ''' Writes all three groups of settings first, then restarts Explorer through the helper, so the
    ''' restart happens after every value is in place.
    ''' </summary>
    Private Sub ButtonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        set_notify_settings()
        set_notify_icons_settings()
        set_taskbar_button_status()
        get_and_set_taskbar_values.restart_the_explorer()
    End Sub

    ''' <summary>
    ''' Keeps the icon options greyed out while the whole notification area is disabled. It also
    ''' runs when the loader sets Checked.
    ''' </summary>
    Private Sub chk_disable_notify_grp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_disable_notify_grp.CheckedChanged
        If chk_disable_notify_grp.Checked = True Then
            grp_notify_icons.Enabled = False
        Else
            grp_notify_icons.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Resets rather than saves: it clears the controls, writes the registry defaults, then
    ''' restarts Explorer.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        clear_checked_items()
        reset_values()
        get_and_set_taskbar_values.restart_the_explorer()
    End Sub

    ''' <summary>
    ''' Maps TaskbarGlomLevel "0", "1" or "2" to combo index 0, 1 or 2, so the combo items must be
    ''' in that order. Any other result leaves the current selection unchanged. Unlike the other
    ''' readers, this read has no Try around it.
    ''' </summary>
    Public Sub get_taskbar_button_status()
        Dim get_and_set_taskbar_button_status As String
        get_and_set_taskbar_button_status = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Advanced_Path, "TaskbarGlomLevel")
        Select Case get_and_set_taskbar_button_status
            Case "0"
                Combo_status.SelectedIndex = 0
            Case "1"
                Combo_status.SelectedIndex = 1
            Case "2"
                Combo_status.SelectedIndex = 2
        End Select
    End Sub

    ''' <summary>
    ''' Matches the selected item's text exactly against three labels, so these strings must equal
    ''' the combo items character for character, spelling included. With nothing selected or an
    ''' unmatched label, nothing is written. For example, "Never combine" writes 2, which
    ''' get_taskbar_button_status maps back to index 2.
    ''' </summary>
    Public Sub set_taskbar_button_status()
        Dim combo_val As String
        combo_val = Combo_status.SelectedItem
        Select Case combo_val
            Case "Always combine, hide labeles"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarGlomLevel", "0", RegistryValueKind.DWord)
            Case "Combine when Taskbar is full"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarGlomLevel", "1", RegistryValueKind.DWord)
            Case "Never combine"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Advanced_Path, "TaskbarGlomLevel", "2", RegistryValueKind.DWord)
        End Select
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
