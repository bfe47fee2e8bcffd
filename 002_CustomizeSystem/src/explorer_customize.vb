' A settings panel that loads Explorer, desktop, mouse and keyboard options from the registry into
' checkboxes, numeric boxes and a blink-rate track bar, then writes them back. On load, the three
' get routines fill the controls. The Apply button runs the four set routines in turn and then
' restarts Explorer. The Save button instead puts fixed values into both the controls and the
' registry before the same restart. All registry reads, writes, deletes and the restart go through
' the one helper object held in a field, using the subkey path fields declared below.
Imports Microsoft.Win32
Public Class explorer_customize
    ''' <summary>
    ''' Every registry read, write, delete and the Explorer restart in this class is done through
    ''' this one helper instance.
    ''' </summary>
    Private get_and_set_taskbar_values As New class_lock_hide_disks
    ''' <summary>
    ''' These are subkey paths only; get_reg_value and set_regvalue are given the hive (CurrentUser
    ''' or LocalMachine) separately at each call. Inside this class the name Path means this field,
    ''' not System.IO.Path.
    ''' </summary>
    Dim Path As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
    Dim num_path As String = "Control Panel\Desktop"
    Dim mouse_path As String = "Control Panel\Mouse"
    Dim keybrd_path As String = "Control Panel\Keyboard"
    Dim policies_path As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Dim shortcut_prefix As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"
#Region "Singleton"
    ''' <summary>
    ''' The single shared panel. It stays Nothing until CreateInstance is first called.
    ''' </summary>
    Private Shared panelInstance As explorer_customize
    ''' <summary>
    ''' Builds the panel on the first call and returns that same object on every later call, so all
    ''' callers share one set of controls and one registry helper.
    ''' </summary>
    Public Shared Function CreateInstance() As explorer_customize
        If panelInstance Is Nothing Then
            panelInstance = New explorer_customize()
        End If
        Return panelInstance
    End Function
    ''' <summary>
    ''' Makes the shared panel exactly as large as the host control. Before CreateInstance has run
    ''' it does nothing.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If panelInstance IsNot Nothing Then panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
    End Sub
#End Region
#Region "get"
    Sub get_numeric_items()
        ' NumericUpDown.Value throws when given a number outside Minimum..Maximum, so each read
        ' sits in its own Try. A stored CaretWidth of 0 (below 1) lands in the Catch and shows the
        ' fallback instead, while a DoubleClickSpeed above 900 raises that control's Maximum so the
        ' stored value is shown and kept.
        Try
            num_caret_width.Value = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, num_path, "CaretWidth")
        Catch ex As Exception
            num_caret_width.Value = num_caret_width.Minimum
        End Try
        Try
            num_mouse_pop_delays.Value = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, mouse_path, "MouseHoverTime")
        Catch ex As Exception
            num_mouse_pop_delays.Value = 0
        End Try
        Try
            ' The value is held in a Decimal first so it can be compared with Maximum before the
            ' Value assignment that would otherwise throw.
            Dim stored_click_speed As Decimal = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, mouse_path, "DoubleClickSpeed")
            If stored_click_speed > num_douple_click_speed.Maximum Then num_douple_click_speed.Maximum = stored_click_speed
            num_douple_click_speed.Value = stored_click_speed
        Catch ex As Exception
            num_douple_click_speed.Value = num_douple_click_speed.Minimum
        End Try
        Try
            num_keybrd_speed.Value = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, keybrd_path, "KeyboardSpeed")
        Catch ex As Exception
            num_keybrd_speed.Value = 0
        End Try
        Try
            num_keybrd_delay.Value = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, keybrd_path, "KeyboardDelay")
        Catch ex As Exception
            num_keybrd_delay.Value = 0
        End Try
        Try
            num_aero.Value = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Path, "DesktopLivePreviewHoverTime")
        Catch ex As Exception
            num_aero.Value = 0
        End Try
        Try
            Dim get_cursor_blink_rate As String = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, num_path, "CursorBlinkRate")
            ' Track-bar position p stands for 1300 - 100p milliseconds for p from 1 to 11, so
            ' position 9 means "400" and position 1 means "1200". Position 0 stands for "-1".
            ' Matching is by exact string, so a stored value such as "530" hits no case and leaves
            ' the track bar where it was. The mapping must stay the mirror of
            ' set_cursor_blink_rate.
            Select Case get_cursor_blink_rate
                Case "-1"
                    tb_blink.Value = 0
                Case "1200"
                    tb_blink.Value = 1
                Case "1100"
                    tb_blink.Value = 2
                Case "1000"
                    tb_blink.Value = 3
                Case "900"
                    tb_blink.Value = 4
                Case "800"
                    tb_blink.Value = 5
                Case "700"
                    tb_blink.Value = 6
                Case "600"
                    tb_blink.Value = 7
                Case "500"
                    tb_blink.Value = 8
                Case "400"
                    tb_blink.Value = 9
                Case "300"
                    tb_blink.Value = 10
                Case "200"
                    tb_blink.Value = 11
            End Select
        Catch ex As Exception
            tb_blink.Value = 0
        End Try
    End Sub
    ''' <summary>
    ''' Sets the two checkboxes whose values set_chk_box_items and set_shortcut_arrow write: the
    ''' desktop version text and the shortcut arrow.
    ''' </summary>
    Sub get_chk_boxes()
        Try
            Dim paint_desktop_version As String = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, num_path, "PaintDesktopVersion")
            ' Only the exact text "1" checks the box. "0", any other value, or a value that was
            ' deleted when the box was last unchecked all leave it unchecked.
            If paint_desktop_version = "1" Then
                chk_version.Checked = True
            Else
                chk_version.Checked = False
            End If
        Catch ex As Exception
            chk_version.Checked = False
        End Try
        Try
            ' This reads value "29" under Shell Icons in LocalMachine, not CurrentUser, because
            ' set_shortcut_arrow writes it there.
            Dim icon_arrow_value As String = get_and_set_taskbar_values.get_reg_value(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Icons", "29")
            ' A blank value, or a read that throws, leaves the box unchecked. Any non-blank text
            ' counts as the arrow being removed, whatever file it names.
            If Trim(LCase(icon_arrow_value)) = "" Then
                chk_remove_arrow.Checked = False
            Else
                chk_remove_arrow.Checked = True
            End If
        Catch ex As Exception
            chk_remove_arrow.Checked = False
        End Try
    End Sub
    ''' <summary>
    ''' Each of these checkboxes is checked only when its value reads back as exactly "1". Any other
    ''' value, or a failed read, unchecks it. This matches set_chk_box_items, which writes "1" for
    ''' checked and either deletes the value or writes another number for unchecked.
    ''' </summary>
    Sub get_common_items()
        Try
            ' A check here mirrors HideFileExt = 1. ButtonSave_Click resets this box to checked,
            ' and reset_values writes this value as 1.
            Dim hiddhidden As String = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Path, "HideFileExt")
            If hiddhidden = "1" Then
                chk_extension.Checked = True
            Else
                chk_extension.Checked = False
            End If
        Catch ex As Exception
            chk_extension.Checked = False
        End Try
        Try
            ' Hidden is written as 1 when checked and 2 when unchecked, so only 1 counts as on.
            Dim hidden As String = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, Path, "Hidden")
            If hidden = "1" Then
                chk_hidden_Files.Checked = True
            Else
                chk_hidden_Files.Checked = False
            End If
        Catch ex As Exception
            chk_hidden_Files.Checked = False
        End Try
        Try
            ' The remaining three values live under the Policies\Explorer subkey, and
            ' set_chk_box_items deletes each of them when its box is unchecked.
            Dim disable_preview_thumbnail As String = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, policies_path, "DisableThumbnails")
            If disable_preview_thumbnail = "1" Then
                chk_thumbnail_preview.Checked = True
            Else
                chk_thumbnail_preview.Checked = False
            End If
        Catch ex As Exception
            chk_thumbnail_preview.Checked = False
        End Try
        Try
            Dim desktop_value As String = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, policies_path, "NoDesktop")
            If desktop_value = "1" Then
                chk_hide_all_on_desktop.Checked = True
            Else
                chk_hide_all_on_desktop.Checked = False
            End If
        Catch ex As Exception
            chk_hide_all_on_desktop.Checked = False
        End Try
        Try
            Dim explorer_menu_value As String = get_and_set_taskbar_values.get_reg_value(Registry.CurrentUser, policies_path, "AlwaysShowClassicMenu")
            If explorer_menu_value = "1" Then
                chk_menubar.Checked = True
            Else
                chk_menubar.Checked = False
            End If
        Catch ex As Exception
            chk_menubar.Checked = False
        End Try
    End Sub
#End Region
#Region "set"
    ''' <summary>
    ''' Writes six control values in one pass. CaretWidth and DesktopLivePreviewHoverTime go in as
    ''' DWord and the rest as String. reset_numeric_items uses the same kind for each name, so
    ''' change the two together. The cursor blink rate is written separately by
    ''' set_cursor_blink_rate.
    ''' </summary>
    Sub set_numeric_items()
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, mouse_path, "MouseHoverTime", num_mouse_pop_delays.Value.ToString, RegistryValueKind.String)
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Path, "DesktopLivePreviewHoverTime", num_aero.Value.ToString, RegistryValueKind.DWord)
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, mouse_path, "DoubleClickSpeed", num_douple_click_speed.Value.ToString, RegistryValueKind.String)
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, keybrd_path, "KeyboardDelay", num_keybrd_delay.Value.ToString, RegistryValueKind.String)
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, keybrd_path, "KeyboardSpeed", num_keybrd_speed.Value.ToString, RegistryValueKind.String)
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CaretWidth", num_caret_width.Value.ToString, RegistryValueKind.DWord)
    End Sub
    ''' <summary>
    ''' This is the inverse of the mapping in get_numeric_items: position p writes 1300 - 100p for p
    ''' from 1 to 11, for example 9 gives "400", and position 0 writes "-1". A track-bar value
    ''' outside 0 to 11 matches no case, and nothing is written.
    ''' </summary>
    Sub set_cursor_blink_rate()
        Dim tb_value As String = tb_blink.Value.ToString
        Select Case tb_value
            Case "0"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "-1", RegistryValueKind.String)
            Case "1"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "1200", RegistryValueKind.String)
            Case "2"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "1100", RegistryValueKind.String)
            Case "3"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "1000", RegistryValueKind.String)
            Case "4"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "900", RegistryValueKind.String)
            Case "5"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "800", RegistryValueKind.String)
            Case "6"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "700", RegistryValueKind.String)
            Case "7"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "600", RegistryValueKind.String)
            Case "8"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "500", RegistryValueKind.String)
            Case "9"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "400", RegistryValueKind.String)
            Case "10"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "300", RegistryValueKind.String)
            Case "11"
                get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "200", RegistryValueKind.String)
        End Select
    End Sub
    ''' <summary>
    ''' A checked box always writes DWord 1. An unchecked box either deletes the value
    ''' (PaintDesktopVersion and the three policy values) or writes an explicit number (HideFileExt
    ''' 0, Hidden 2). Both forms read back as unchecked, because the get routines test only for "1".
    ''' </summary>
    Sub set_chk_box_items()
        If chk_version.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "PaintDesktopVersion", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(num_path, "PaintDesktopVersion")
        End If
        If chk_extension.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Path, "HideFileExt", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Path, "HideFileExt", "0", RegistryValueKind.DWord)
        End If
        If chk_hidden_Files.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Path, "Hidden", "1", RegistryValueKind.DWord)
        Else
            ' Unchecked Hidden is stored as 2 rather than 0. reset_values writes the same 2, and
            ' get_common_items treats it as off.
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Path, "Hidden", "2", RegistryValueKind.DWord)
        End If
        If chk_hide_all_on_desktop.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, policies_path, "NoDesktop", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(policies_path, "NoDesktop")
        End If
        If chk_menubar.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, policies_path, "AlwaysShowClassicMenu", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(policies_path, "AlwaysShowClassicMenu")
        End If
        If chk_thumbnail_preview.Checked = True Then
            get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, policies_path, "DisableThumbnails", "1", RegistryValueKind.DWord)
        Else
            get_and_set_taskbar_values.delete_reg_values(policies_path, "DisableThumbnails")
        End If
    End Sub
    ''' <summary>
    ''' Checked points value "29" under LocalMachine Shell Icons at an icon file. Unchecked deletes
    ''' that value through the LocalMachine-specific delete, so get_chk_boxes then reads it as blank
    ''' or failing and unchecks the box.
    ''' </summary>
    Sub set_shortcut_arrow()
        If chk_remove_arrow.Checked = True Then
            ' The icon path is built from the program's own folder at Apply time. If the program
            ' is moved afterwards, the stored path still names the old folder.
            Dim arrow_path As String = My.Application.Info.DirectoryPath & "\Null.ico"
            get_and_set_taskbar_values.set_regvalue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Icons", "29", arrow_path, RegistryValueKind.String)
        Else
            get_and_set_taskbar_values.delete_reg_values_local_machine("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Icons", "29")
        End If
    End Sub
#End Region
#Region "reset"
    ''' <summary>
    ''' Despite its name, this checks chk_extension, so the controls agree with reset_values writing
    ''' HideFileExt = 1. Every other box is cleared.
    ''' </summary>
    Sub uncheck_all_items()
        chk_extension.Checked = True
        chk_hidden_Files.Checked = False
        chk_hide_all_on_desktop.Checked = False
        chk_menubar.Checked = False
        chk_prefix.Checked = False
        chk_remove_arrow.Checked = False
        chk_thumbnail_preview.Checked = False
        chk_version.Checked = False
    End Sub
    ''' <summary>
    ''' Registry side of the reset, matching the states uncheck_all_items sets. The arrow and
    ''' version values and the three policy values are deleted, HideFileExt becomes 1 and Hidden
    ''' becomes 2, so a later load shows the same boxes the reset just set.
    ''' </summary>
    Sub reset_values()
        get_and_set_taskbar_values.delete_reg_values_local_machine("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Icons", "29")
        get_and_set_taskbar_values.delete_reg_values(num_path, "PaintDesktopVersion")
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Path, "HideFileExt", "1", RegistryValueKind.DWord)
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Path, "Hidden", "2", RegistryValueKind.DWord)
        get_and_set_taskbar_values.delete_reg_values(policies_path, "AlwaysShowClassicMenu")
        get_and_set_taskbar_values.delete_reg_values(policies_path, "NoDesktop")
        get_and_set_taskbar_values.delete_reg_values(policies_path, "DisableThumbnails")
    End Sub
    ''' <summary>
    ''' Each pair puts a fixed value in the control and writes that same number with the same value
    ''' kind as set_numeric_items. Position 9 on tb_blink pairs with "400" as the blink-rate mapping
    ''' requires, and setting num_caret_width also fires its ValueChanged handler, which resizes the
    ''' preview label.
    ''' </summary>
    Sub reset_numeric_items()
        num_caret_width.Value = 1
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CaretWidth", "1", RegistryValueKind.DWord)
        tb_blink.Value = 9
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, num_path, "CursorBlinkRate", "400", RegistryValueKind.String)
        num_aero.Value = 0
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, Path, "DesktopLivePreviewHoverTime", "0", RegistryValueKind.DWord)
        num_mouse_pop_delays.Value = 500
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, mouse_path, "MouseHoverTime", "500", RegistryValueKind.String)
        num_douple_click_speed.Value = 480
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, mouse_path, "DoubleClickSpeed", "480", RegistryValueKind.String)
        num_keybrd_delay.Value = 1
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, keybrd_path, "KeyboardDelay", "1", RegistryValueKind.String)
        num_keybrd_speed.Value = 24
        get_and_set_taskbar_values.set_regvalue(Registry.CurrentUser, keybrd_path, "KeyboardSpeed", "24", RegistryValueKind.String)
    End Sub
#End Region
    ''' <summary>
    ''' Fills every control from the registry before the panel is shown. Each of the three routines
    ''' catches its own read failures, so one missing value does not stop the rest from loading.
    ''' </summary>
    Private Sub explorer_customize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        get_numeric_items()
        get_chk_boxes()
        get_common_items()
    End Sub
    ''' <summary>
    ''' The preview label's width in pixels follows the caret width. It fires on user edits and also
    ''' when the load and reset routines set Value in code.
    ''' </summary>
    Private Sub num_caret_width_ValueChanged(sender As System.Object, e As System.EventArgs) Handles num_caret_width.ValueChanged
        lbl_caret_width.Width = CInt(num_caret_width.Value)
    End Sub
    ''' <summary>
    ''' Writes the numeric values, blink rate, checkbox values and shortcut arrow in that order, and
    ''' only then restarts Explorer once after all writes have been issued.
    ''' </summary>
    Private Sub ButtonApply_Click(sender As System.Object, e As System.EventArgs) Handles ButtonApply.Click
        set_numeric_items()
        set_cursor_blink_rate()
        set_chk_box_items()
        set_shortcut_arrow()
        get_and_set_taskbar_values.restart_the_explorer()
    End Sub
    ''' <summary>
    ''' Resets instead of saving the current choices: controls are set first, then the checkbox
    ''' registry values, then the numeric controls and values together, and Explorer is restarted
    ''' last.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSave.Click
        uncheck_all_items()
        reset_values()
        reset_numeric_items()
        get_and_set_taskbar_values.restart_the_explorer()
    End Sub
End Class
