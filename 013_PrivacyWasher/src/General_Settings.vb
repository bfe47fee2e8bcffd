' Shows four Windows privacy options for the current user as checkboxes and keeps them in step
' with policy values in the registry. One shared panel is created lazily and resized to fit its
' host control. On load, each checkbox is ticked only when its registry value reads as 1. The
' apply button writes a DWord 1 for each ticked box and deletes the value for each unticked one.
' The clean button deletes all four values. Both buttons then restart Explorer through the
' set_reg_values helper.
Imports Microsoft.Win32

Public Class General_Settings

    ''' <summary>
    ''' Holds the single panel handed out by CreateInstance and sized by ResizePanel.
    ''' </summary>
    Private Shared panelInstance As General_Settings
    Dim operations As New set_reg_values

    ''' <summary>
    ''' These full paths start with the hive name, because My.Computer.Registry.GetValue needs the
    ''' hive in the key string.
    ''' </summary>
    Dim search_suggestion As String = "HKEY_CURRENT_USER\Software\Policies\Microsoft\Windows\Explorer"
    Dim recent_history As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"

    ''' <summary>
    ''' These are the same keys without the hive prefix, used by the helper calls. For writes, the
    ''' hive is passed separately as Registry.CurrentUser.
    ''' </summary>
    Dim reg_recent_history As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Dim reg_search_location As String = "Software\Policies\Microsoft\Windows\Explorer"

    ''' <summary>
    ''' Returns the same panel on every call and builds it only on the first call.
    ''' </summary>
    Public Shared Function CreateInstance() As General_Settings
        If (General_Settings.panelInstance Is Nothing) Then
            General_Settings.panelInstance = New General_Settings
        End If
        Return General_Settings.panelInstance
    End Function

    ''' <summary>
    ''' Does nothing until CreateInstance has run, so an early call cannot touch a null panel.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If (Not General_Settings.panelInstance Is Nothing) Then
            General_Settings.panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    ''' <summary>
    ''' Sets each checkbox from its own Try block, so one failed read does not stop the others from
    ''' being set.
    ''' </summary>
    Sub get_registry_values()

        Try
            ' A missing key or value gives Nothing, which never equals "1", so the box stays
            ' unchecked. A stored DWord 1 converts to "1" and ticks the box.
            Dim x As String = My.Computer.Registry.GetValue(search_suggestion, "DisableSearchBoxSuggestions", Nothing)
            If (x = "1") Then
                disable_search_suggestions.Checked = True
            Else
                disable_search_suggestions.Checked = False
            End If

        Catch ex As Exception
            disable_search_suggestions.Checked = False
        End Try

        Try
            Dim y As String = My.Computer.Registry.GetValue(recent_history, "ClearRecentDocsOnExit", Nothing)
            If (y = "1") Then
                Clean_when_exists.Checked = True
            Else
                Clean_when_exists.Checked = False
            End If

        Catch ex As Exception
            Clean_when_exists.Checked = False
        End Try


        Try
            Dim z As String = My.Computer.Registry.GetValue(recent_history, "NoInstrumentation", Nothing)
            If (z = "1") Then
                disable_tracking.Checked = True
            Else
                disable_tracking.Checked = False
            End If

        Catch ex As Exception
            disable_tracking.Checked = False
        End Try


        Try
            Dim w As String = My.Computer.Registry.GetValue(recent_history, "NoRecentDocsHistory", Nothing)
            If (w = "1") Then
                disable_recent_history.Checked = True
            Else
                disable_recent_history.Checked = False
            End If

        Catch ex As Exception
            disable_recent_history.Checked = False
        End Try
    End Sub

    ''' <summary>
    ''' Every checkbox maps to exactly one value. A checked box writes 1, and an unchecked box
    ''' removes the value instead of writing 0.
    ''' </summary>
    Sub set_registry_values()

        If disable_recent_history.Checked Then
            operations.set_regvalue(Registry.CurrentUser, reg_recent_history, "NoRecentDocsHistory", "1", RegistryValueKind.DWord)
        Else
            operations.delete_values(reg_recent_history, "NoRecentDocsHistory")
        End If

        If Clean_when_exists.Checked Then
            operations.set_regvalue(Registry.CurrentUser, reg_recent_history, "ClearRecentDocsOnExit", "1", RegistryValueKind.DWord)
        Else
            operations.delete_values(reg_recent_history, "ClearRecentDocsOnExit")
        End If

        If disable_tracking.Checked Then
            operations.set_regvalue(Registry.CurrentUser, reg_recent_history, "NoInstrumentation", "1", RegistryValueKind.DWord)
        Else
            operations.delete_values(reg_recent_history, "NoInstrumentation")
        End If

        If disable_search_suggestions.Checked Then
            operations.set_regvalue(Registry.CurrentUser, reg_search_location, "DisableSearchBoxSuggestions", "1", RegistryValueKind.DWord)
        Else
            operations.delete_values(reg_search_location, "DisableSearchBoxSuggestions")
        End If
    End Sub

    Private Sub General_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        get_registry_values()
    End Sub

    Private Sub Button_launch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_launch.Click
        ' Writes the values first, then restarts Explorer so it picks up the changed policies.
        set_registry_values()
        operations.restart_the_explorer()
    End Sub

    ''' <summary>
    ''' Clears all four values whatever the checkboxes show, but leaves the checkbox states as they
    ''' are.
    ''' </summary>
    Private Sub Button_clean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_clean.Click
        operations.delete_values(reg_recent_history, "NoRecentDocsHistory")
        operations.delete_values(reg_recent_history, "ClearRecentDocsOnExit")
        operations.delete_values(reg_recent_history, "NoInstrumentation")
        operations.delete_values(reg_search_location, "DisableSearchBoxSuggestions")
        operations.restart_the_explorer()
    End Sub

End Class
