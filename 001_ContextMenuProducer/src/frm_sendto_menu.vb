''' <summary>
''' Creates a Send To entry: a shortcut [name].lnk to the chosen file or folder in the Send To folder
''' that frm_delete_menu lists, written through WScript.Shell.
''' </summary>
Public Class frm_sendto_menu

    ''' <summary>
    ''' Resets the form for a new entry; checking opt_program makes Browse open the file dialog.
    ''' </summary>
    Public Sub clear_fields()
        fav_name.Text = ""
        fav_file.Text = ""
        opt_program.Checked = True
        fav_name.Focus()
    End Sub

    Private Sub fav_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fav_browse.Click
        If opt_program.Checked = True Then
            If open_file.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fav_file.Text = open_file.FileName
            End If
        ElseIf folder_browse.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fav_file.Text = folder_browse.SelectedPath
        End If
    End Sub

    Private Sub but_create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_create.Click
        If Trim(fav_name.Text) = "" Then
            MsgBox("Please enter the name!", MsgBoxStyle.Information)
            fav_name.Focus()
            Exit Sub
        End If
        If Trim(fav_file.Text) = "" Then
            MsgBox("Please Select File / Folder", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' An empty send_to_path means frm_delete_menu found no Send To folder, and the path below
        ' would then start at "\".
        If frm_delete_menu.send_to_path = "" Then
            MsgBox("Send To folder not found!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Try
            Dim wshShell As Object = CreateObject("WScript.Shell")
            ' A name "Notes" gives send_to_path & "\Notes.lnk"; nothing is written to disk until
            ' Save.
            Dim Shortcut = wshShell.CreateShortcut(frm_delete_menu.send_to_path & "\" & Trim(fav_name.Text) & ".lnk")
            Shortcut.TargetPath = Trim(fav_file.Text)
            Shortcut.Save()
            ' frm_delete_menu shows the Send To entries once it refreshes as this form closes.
            frm_delete_menu.txt_filter.Text = "Sendto"
            Me.Close()
        Catch ex As Exception
            MsgBox("Failed to create the send to menu!" & ex.Message)
        End Try
    End Sub

    Private Sub but_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' frm_delete_menu was disabled when this form opened.
    ''' </summary>
    Private Sub frm_sendto_menu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Cancel, a successful create and the close box all end here, so frm_delete_menu is
        ' enabled again in each case.
        frm_delete_menu.Enabled = True
        frm_delete_menu.refresh_form()
    End Sub
End Class
