' Lets the user register a new file extension with a description. As the user types, the extension
' is checked against the list on frm_options, and Add appends an extension;description line to
' ftype.dll in the application folder. Add, Cancel and closing the form all go through show_form,
' which re-enables frm_options, reloads its list and hides this form.
Option Compare Text
Public Class frm_new_file_extenstion

    Private txtFile As String = My.Application.Info.DirectoryPath & "\ftype.dll"

    Public Sub check_extenstion()
        Dim lstitem As ListViewItem
        'for loops through every item in the listview
        For Each lstitem In frm_options.lv_files.Items
            ' Each item that does not match resets the label to not-exist and enables Add, so only
            ' a match stops the loop with Add disabled; with an empty list the label and button
            ' keep their previous state.
            If Trim(LCase(lstitem.Text)) = Trim(LCase(txt_extension.Text)) Then 'If the text is the same as extension text
                lbl_exist.Text = "The extension " & Trim(txt_extension.Text) & " has already exist!"
                Button_add.Enabled = False
                Exit For
            Else
                lbl_exist.Text = "The extension not exist!"
                Button_add.Enabled = True
            End If
        Next
    End Sub

    Public Sub show_form()
        Dim lstitm As New ListViewItem()
        frm_options.Show()
        frm_options.Enabled = True
        frm_options.load_selected_files()
        Me.Hide()
    End Sub


    Private Sub Button_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_add.Click
        If LCase(Trim(txt_extension.Text)) = "" Then
            MsgBox("Enter the Valid Extension", MsgBoxStyle.Information, "Information")
            txt_extension.Focus()
            Exit Sub
        ElseIf LCase(Trim(txt_description.Text)) = "" Then
            MsgBox("Enter the Description for the Extension", MsgBoxStyle.Information, "Information")
            txt_description.Focus()
            Exit Sub
        End If
        ' Appending with a leading newline puts each entry on its own line, so ".log" and "Log
        ' file" add ".log;Log file".
        My.Computer.FileSystem.WriteAllText(txtFile, vbNewLine & Trim(txt_extension.Text) & ";" & Trim(txt_description.Text), True)
        show_form()
    End Sub

   
    Private Sub txt_extension_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_extension.TextChanged
        check_extenstion()
        ' Relies on the exact message set by check_extenstion to tell a duplicate apart.
        If LCase(Trim(txt_extension.Text)) <> "" And lbl_exist.Text <> "The extension " & Trim(txt_extension.Text) & " has already exist!" Then
            Button_add.Enabled = True
        Else
            Button_add.Enabled = False
        End If
        ' Runs after the duplicate check, so a missing leading dot or a lone "." overrides any
        ' earlier enabling of Add.
        If Not CBool(Trim(LCase(txt_extension.Text.StartsWith(".")))) Then
            lbl_exist.Text = "Not valid Extension try to give " & "." & " at the beginning"
            Button_add.Enabled = False
        ElseIf Trim(LCase(txt_extension.Text)) = "." Then
            lbl_exist.Text = "Not valid Extension"
            Button_add.Enabled = False
        End If
    End Sub


    Private Sub Button_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_cancel.Click
        show_form()
    End Sub

    
    Private Sub frm_new_file_extenstion_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        show_form()
    End Sub
End Class
