Imports Microsoft.Win32
''' <summary>
''' Creates a context-menu entry HKCR\[category key]\shell\[name]: its default value is the caption
''' and its command subkey's default value the command line, in the forms frm_delete_menu reads
''' (a program, "explorer.exe" "[folder]", or "explorer.exe" "http://www.[site]").
''' </summary>
Public Class context_menu_creator

    Public Sub clear_fields()
        fav_name.Text = ""
        fav_file.Text = ""
        opt_program.Checked = True
        ' The new entry goes into the category the list shows, when that is a registry one.
        If combo_category.Items.Contains(frm_delete_menu.txt_filter.Text) Then
            combo_category.Text = frm_delete_menu.txt_filter.Text
        Else
            combo_category.SelectedIndex = 0
        End If
        fav_name.Focus()
    End Sub

    Private Sub opt_program_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt_program.CheckedChanged, opt_folder.CheckedChanged, opt_url.CheckedChanged
        fav_browse.Enabled = Not opt_url.Checked
        lbl_url.Visible = opt_url.Checked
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

    ''' <summary>
    ''' The same registry keys frm_delete_menu reads for each category text.
    ''' </summary>
    Private Function category_key() As String
        Select Case combo_category.Text
            Case "Directory"
                Return "Directory\shell"
            Case "Drives"
                Return "Drive\shell"
            Case "Files"
                Return "*\shell"
            Case Else
                Return "Directory\Background\shell"
        End Select
    End Function

    Private Sub but_create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_create.Click
        If Trim(fav_name.Text) = "" Then
            MsgBox("Please enter the name!", MsgBoxStyle.Information)
            fav_name.Focus()
            Exit Sub
        End If
        If Trim(fav_file.Text) = "" Then
            MsgBox("Please Select File / Folder / URL", MsgBoxStyle.Information)
            Exit Sub
        End If
        If opt_url.Checked = True And Trim(LCase(fav_file.Text)).StartsWith("http://") Then
            MsgBox("Invalid URL! Enter the valid URL without http://www." & vbCrLf & "Example : mysite.example", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim command As String
        If opt_folder.Checked = True Then
            command = frm_delete_menu.tb_explorer.Text & " " & Chr(34) & Trim(fav_file.Text) & Chr(34)
        ElseIf opt_url.Checked = True Then
            command = frm_delete_menu.tb_internet.Text & Trim(fav_file.Text) & Chr(34)
        Else
            command = Chr(34) & Trim(fav_file.Text) & Chr(34) & " " & Chr(34) & "%1" & Chr(34)
        End If
        Try
            Dim registryPath As String = category_key() & "\" & Trim(fav_name.Text)
            Using menu_key As RegistryKey = Registry.ClassesRoot.CreateSubKey(registryPath)
                menu_key.SetValue("", Trim(fav_name.Text))
            End Using
            Using command_key As RegistryKey = Registry.ClassesRoot.CreateSubKey(registryPath & "\command")
                command_key.SetValue("", command)
            End Using
            ' The list then shows the category the entry was created in.
            frm_delete_menu.txt_filter.Text = combo_category.Text
            Me.Close()
        Catch ex As Exception
            MsgBox("Failed to create the context menu!" & ex.Message)
        End Try
    End Sub

    Private Sub but_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' frm_delete_menu was disabled when this form opened.
    ''' </summary>
    Private Sub context_menu_creator_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        frm_delete_menu.Enabled = True
        frm_delete_menu.refresh_form()
    End Sub
End Class
