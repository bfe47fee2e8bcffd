''' <summary>
''' Edits a startup entry. Form1 fills lbl_name and lbl_path with the entry's name and location, and
''' fav_name, fav_file and combo_reg_path with what may be changed. Save removes the entry from its
''' location and writes it into the chosen section, still disabled if it was.
''' </summary>
Public Class frmedit
    ''' <summary>
    ''' A single stateless helper serves both the delete and the create done in one save.
    ''' </summary>
    Private configure_startups As New class_registry_paths

    Private Sub fav_file_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fav_file_browse.Click
        If open_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fav_file.Text = open_file.FileName
        End If
    End Sub

    Private Sub but_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_save.Click
        ' The same checks as in addnew: blank or space-only text is refused before anything in the
        ' registry changes.
        If Trim(fav_name.Text) = "" Then
            MsgBox("Please enter the name!", MsgBoxStyle.Information)
            fav_name.Focus()
            Exit Sub
        End If
        If Trim(fav_file.Text) = "" Then
            MsgBox("Please select the file", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' combo_reg_path.Text must be exactly one of the section names the cases below test, such
        ' as "Current User\RunOnce". A value matching no case moves nothing.
        Dim place As String = combo_reg_path.Text
        ' A disabled entry stays disabled: editing one found under "All Users\Run Disabled" and
        ' choosing "Current User\Run" gives place = "Current User\Run Disabled".
        If lbl_path.Text.EndsWith(" Disabled") Then place = place & " Disabled"
        Try
            ' The delete must come first. When name and section are unchanged, deleting and then
            ' creating leaves one value holding the new command, whereas creating first would have
            ' the delete wipe it out.
            Select Case lbl_path.Text
                Case "All Users\Run"
                    ' Deletes use lbl_name.Text, the old name as Form1 gave it, so a rename
                    ' removes the old value while the create writes the trimmed new name.
                    configure_startups.delete_all_user_run(lbl_name.Text)
                Case "All Users\RunOnce"
                    configure_startups.delete_all_user_run_once(lbl_name.Text)
                Case "All Users\Run Disabled"
                    configure_startups.delete_all_user_run_disabled(lbl_name.Text)
                Case "All Users\RunOnce Disabled"
                    configure_startups.delete_all_user_run_once_disabled(lbl_name.Text)
                Case "Current User\Run"
                    configure_startups.delete_current_user_run(lbl_name.Text)
                Case "Current User\RunOnce"
                    configure_startups.delete_current_user_run_once(lbl_name.Text)
                Case "Current User\Run Disabled"
                    configure_startups.delete_current_user_run_disabled(lbl_name.Text)
                Case "Current User\RunOnce Disabled"
                    configure_startups.delete_current_user_run_once_disabled(lbl_name.Text)
            End Select
            ' If place matches no case, the old value is already gone and nothing new is written,
            ' yet the form still closes.
            Select Case place
                Case "All Users\Run"
                    configure_startups.create_startup_allusers_run(Trim(fav_name.Text), Trim(fav_file.Text))
                Case "All Users\RunOnce"
                    configure_startups.create_startup_allusers_run_once(Trim(fav_name.Text), Trim(fav_file.Text))
                Case "All Users\Run Disabled"
                    configure_startups.create_startup_allusers_run_disabled(Trim(fav_name.Text), Trim(fav_file.Text))
                Case "All Users\RunOnce Disabled"
                    configure_startups.create_startup_allusers_run_once_disabled(Trim(fav_name.Text), Trim(fav_file.Text))
                Case "Current User\Run"
                    configure_startups.create_startup_current_user_run(Trim(fav_name.Text), Trim(fav_file.Text))
                Case "Current User\RunOnce"
                    configure_startups.create_startup_current_user_run_once(Trim(fav_name.Text), Trim(fav_file.Text))
                Case "Current User\Run Disabled"
                    configure_startups.create_startup_current_user_run_disabled(Trim(fav_name.Text), Trim(fav_file.Text))
                Case "Current User\RunOnce Disabled"
                    configure_startups.create_startup_current_user_run_once_disabled(Trim(fav_name.Text), Trim(fav_file.Text))
            End Select
            ' Reached only when both steps succeeded. If the create throws, the delete above stays
            ' in effect, and the form remains open so Save can be tried again, perhaps with
            ' another section.
            Me.Close()
        Catch ex As Exception
            MsgBox("Failed to save the startup item!" & ex.Message)
        End Try
    End Sub

    Private Sub but_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Form1 was disabled when this form opened.
    ''' </summary>
    Private Sub frmedit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs on every close, Cancel included, and the refresh lets Form1 show the moved or
        ' changed entry.
        Form1.Enabled = True
        Form1.refresh_form()
    End Sub
End Class
