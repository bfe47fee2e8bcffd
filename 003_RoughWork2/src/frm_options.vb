' Lets the user edit the list of file extensions and choose the delete method, keeping both as
' text files beside the executable. The extension file holds one "extension;description" pair per
' line and is loaded into lv_files. Whenever a line is malformed or the file is missing, the text
' of RichTextBox1 is written over it as the default list. Every way out of the form goes through
' show_form, which saves the list, re-enables MainForm, has it reload its extensions, then
' disposes this form.
Option Compare Text
Imports System.IO
Public Class frm_options
    Private txtFile As String = My.Application.Info.DirectoryPath & "\ftype.dll"
    Private delete_method_file As String = My.Application.Info.DirectoryPath & "\dmethod.dll"
    Private delete_method As String
    Sub load_selected_files()
        lv_files.Items.Clear()
        remove.Enabled = True

        ' If the file is missing, it is created from RichTextBox1, but lv_files stays empty until
        ' the next load.
        If File.Exists(txtFile) Then
            Dim sData() As String
            Dim restore_needed As Boolean = False
            Using sRead As New IO.StreamReader(txtFile)
                Do Until sRead.EndOfStream = True
                    sData = sRead.ReadLine.Split(";"c)

                    ' A line with no ";" or with more than one (for example "txt;a;b" gives three
                    ' parts) is skipped and marks the file for restoring.
                    If sData.Length = 2 Then
                        lv_files.Items.Add(New ListViewItem(sData))
                    Else
                        restore_needed = True
                    End If
                Loop
            End Using
            If restore_needed Then
                ' Only the file is overwritten here; lv_files keeps the valid lines already read
                ' until it is reloaded.
                restore_extenstion()
            End If
        Else
            RichTextBox1.SaveFile(txtFile, RichTextBoxStreamType.PlainText)
        End If
        link_delete.LinkColor = Color.Black
        link_file.LinkColor = Color.Fuchsia
        grp_delete_method.Visible = False
        grp_options.Visible = True
        ' Both groups share one position, so the links switch between them by visibility alone.
        grp_delete_method.Location = grp_options.Location
    End Sub

    Sub restore_extenstion()
        Try
            RichTextBox1.SaveFile(txtFile, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Error")
        End Try

    End Sub

    Sub write_settings()

        ' Replaces the whole file. SubItems(1) assumes each item has a description column, which
        ' loading guarantees for items read from the file.
        Dim sWrite As New StreamWriter(txtFile)

        Dim item As ListViewItem
        For Each item In lv_files.Items
            sWrite.WriteLine(item.Text & ";" & item.SubItems(1).Text)
        Next

        sWrite.Close()
    End Sub
    Sub show_form()
        ' Saving comes first so that MainForm.load_extension reads the updated list.
        write_settings()
        MainForm.Show()
        MainForm.Enabled = True
        MainForm.load_extension()
        Me.Hide()
        Dispose()
    End Sub
    Private Sub frm_options_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        show_form()
    End Sub

    Private Sub frm_options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_selected_files()
        'listing preferences
        Try
            delete_method = My.Computer.FileSystem.ReadAllText(delete_method_file)
            ' Text is trimmed and lowercased so that stray whitespace or case does not matter.
            ' Anything else, including an empty file, is reset to "recycle".
            If Trim(LCase(delete_method)) = "recycle" Then
                opt_recycle.Checked = True
                opt_permanant.Checked = False
            ElseIf Trim(LCase(delete_method)) = "permanant" Then
                opt_recycle.Checked = False
                opt_permanant.Checked = True
            Else
                My.Computer.FileSystem.WriteAllText(delete_method_file, "recycle", False)
                opt_recycle.Checked = True
                opt_permanant.Checked = False
            End If
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(delete_method_file, "recycle", False)
            opt_recycle.Checked = True
            opt_permanant.Checked = False
        End Try
    End Sub

    Private Sub recommended_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recommended.Click
        lv_files.Items.Clear()
        ' Writing the defaults and then reloading puts the list back to the RichTextBox1 set and
        ' drops all user edits.
        restore_extenstion()
        load_selected_files()
    End Sub

    Private Sub add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add.Click
        ' The options form stays disabled while the new-extension form is open; the fields are
        ' cleared so that earlier input is not carried over.
        Me.Enabled = False
        frm_new_file_extenstion.Show()
        frm_new_file_extenstion.txt_extension.Text = ""
        frm_new_file_extenstion.txt_description.Text = ""
        frm_new_file_extenstion.txt_extension.Focus()

    End Sub

    Private Sub remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remove.Click
        Dim item As ListViewItem
        For Each item In lv_files.SelectedItems
            lv_files.Items.Remove(item)
        Next

    End Sub

    Private Sub Button_done_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_done.Click
        show_form()
    End Sub

    Private Sub link_file_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_file.LinkClicked
        grp_options.Visible = True
        grp_delete_method.Visible = False
        link_file.LinkColor = Color.Fuchsia
        link_delete.LinkColor = Color.Black
    End Sub

    Private Sub link_delete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_delete.LinkClicked
        grp_delete_method.Visible = True
        grp_options.Visible = False
        link_delete.LinkColor = Color.Fuchsia
        link_file.LinkColor = Color.Black
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        show_form()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' If neither option is checked, nothing is written, but the form still closes.
        If opt_recycle.Checked Then
            My.Computer.FileSystem.WriteAllText(delete_method_file, "recycle", False)
            ' The label on MainForm is updated directly so that it matches the saved value without
            ' rereading the file.
            MainForm.lbl_delete_method.Text = "recycle"
        ElseIf opt_permanant.Checked Then
            My.Computer.FileSystem.WriteAllText(delete_method_file, "permanant", False)
            MainForm.lbl_delete_method.Text = "permanant"
        End If
        MsgBox("Setting Saved", vbInformation, "Information")
        show_form()
    End Sub
End Class
