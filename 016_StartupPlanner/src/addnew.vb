''' <summary>
''' Adds a startup entry: the name and command go into the section chosen in combo_reg_path (the
''' four sections frmedit lists), through class_registry_paths.
''' </summary>
Public Class addnew
    ''' <summary>
    ''' The helper keeps no state beyond its constant key paths, so one instance serves every save
    ''' this form makes.
    ''' </summary>
    Private configure_startups As New class_registry_paths

    Private Sub addnew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 2 is the case that calls create_startup_current_user_run, so the form opens on the
        ' current user's Run section, which writes under HKCU rather than HKLM.
        combo_reg_path.SelectedIndex = 2
    End Sub

    Private Sub fav_file_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fav_file_browse.Click
        If open_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fav_file.Text = open_file.FileName
        End If
    End Sub

    Private Sub but_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_save.Click
        ' Trim makes a name of only spaces count as empty, and the trimmed text is what gets
        ' stored, so "  App " is written as "App".
        If Trim(fav_name.Text) = "" Then
            MsgBox("Please enter the name!", MsgBoxStyle.Information)
            fav_name.Focus()
            Exit Sub
        End If
        If Trim(fav_file.Text) = "" Then
            MsgBox("Please select the file", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            ' An index matching no case, such as -1 with nothing selected, writes nothing, and the
            ' form still closes.
            Select Case combo_reg_path.SelectedIndex
                Case 0
                    configure_startups.create_startup_allusers_run(Trim(fav_name.Text), Trim(fav_file.Text))
                Case 1
                    configure_startups.create_startup_allusers_run_once(Trim(fav_name.Text), Trim(fav_file.Text))
                Case 2
                    configure_startups.create_startup_current_user_run(Trim(fav_name.Text), Trim(fav_file.Text))
                Case 3
                    configure_startups.create_startup_current_user_run_once(Trim(fav_name.Text), Trim(fav_file.Text))
            End Select
            ' A write that throws, for example under HKLM without enough rights, skips this Close
            ' and lands in the Catch, so the form stays open for another try.
            Me.Close()
        Catch ex As Exception
            MsgBox("Failed to add the startup item!" & ex.Message)
        End Try
    End Sub

    Private Sub but_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Form1 was disabled when this form opened.
    ''' </summary>
    Private Sub addnew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' This runs on every close, Cancel included, and the refresh lets Form1 list the entry
        ' just added.
        Form1.Enabled = True
        Form1.refresh_form()
    End Sub
End Class
