''' <summary>
''' The add form behind Startup_addnew, runshortcut_addnew and oce_addnew. MainForm fills fav_name
''' and fav_file from the selected process and disables itself until this form closes.
''' </summary>
Public Class fav_addnew

    Protected Overridable Sub add_item(ByVal name As String, ByVal file As String)
    End Sub

    Private Sub but_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_add.Click
        If Trim(fav_name.Text) = "" Then
            MsgBox("Please enter the name!", MsgBoxStyle.Information)
            fav_name.Focus()
            Exit Sub
        End If
        If Trim(fav_file.Text) = "" Then
            MsgBox("Please select the file", MsgBoxStyle.Information)
            Exit Sub
        End If
        add_item(Trim(fav_name.Text), Trim(fav_file.Text))
        MsgBox(Me.Text & " : " & Trim(fav_name.Text), MsgBoxStyle.Information, "Information")
        Me.Close()
    End Sub

    Private Sub but_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_cancel.Click
        Me.Close()
    End Sub

    Private Sub fav_addnew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.Enabled = True
    End Sub

End Class

''' <summary>
''' Add to Startup: a Run entry of the current user (016's class_registry_paths).
''' </summary>
Public Class Startup_addnew
    Inherits fav_addnew

    Public Sub New()
        Me.Text = "Add to Startup"
    End Sub

    Protected Overrides Sub add_item(ByVal name As String, ByVal file As String)
        Dim paths As New class_registry_paths
        paths.create_startup_current_user_run(name, file)
    End Sub

End Class

''' <summary>
''' Add a Run shortcut: App Paths\name.exe holding the program's path, so typing the name in the
''' Run dialog starts it.
''' </summary>
Public Class runshortcut_addnew
    Inherits fav_addnew

    Public Sub New()
        Me.Text = "Add Run Shortcut"
    End Sub

    Protected Overrides Sub add_item(ByVal name As String, ByVal file As String)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & name & ".exe", "", file)
    End Sub

End Class

''' <summary>
''' Add to One Click Explorer: a favourite as 006 writes it, a file named after the favourite in the
''' ocefiles folder beside the program, holding the target.
''' </summary>
Public Class oce_addnew
    Inherits fav_addnew

    Public Sub New()
        Me.Text = "Add to One Click Explorer"
    End Sub

    Protected Overrides Sub add_item(ByVal name As String, ByVal file As String)
        My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\ocefiles")
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\ocefiles\" & name, file, False)
    End Sub

End Class
