' Finds shortcut files whose target no longer exists and lets the user delete them. A WMI query
' over Win32_ShortcutFile runs on BackgroundWorker1, and each target is read through
' WScript.Shell. Any shortcut whose target is neither an existing file nor an existing folder is
' added to lst_shortcuts as a checked row. bg_worker_delete then deletes the checked shortcut
' files and removes their rows. The Scan button's caption serves as the scan state, and
' clear_fields resets the detail pane and the clean button after each worker ends.
Imports System.Management
Public Class frmmain
    Private cancel As Boolean
    Private Declare Function GetLinkInfo Lib "sheltarg.dll" Alias _
    "ShellExecuteA" (ByVal hwnd As Integer, ByVal _
    lpOperation As String, ByVal lpFile As String, _
    ByVal lpParameters As String) As String
    Private Function GetLinkTarget(ByVal filename As String) As String
        Dim lpFile, lpParameters As String, iResult As Integer
        ' The padded lpFile buffer is returned as it stands after the call, so any part the call
        ' does not fill stays as spaces in the result.
        lpFile = Space(256)
        lpParameters = Space(256)
        iResult = GetLinkInfo(Me.Handle, filename, lpFile, lpParameters)
        GetLinkTarget = lpFile
    End Function
    ''' <summary>
    ''' Errors from WScript.Shell are not caught here and reach the caller; the scan catches them
    ''' per shortcut. The implicit return type is Object, so callers apply ToString themselves.
    ''' </summary>
    Public Function get_target_of_the_shortuct(ByVal shortcut_path As String)
        Dim ws As Object = CreateObject("WScript.Shell")
        Dim l As Object = ws.CreateShortcut(shortcut_path)
        Return l.targetpath.ToString
    End Function
    ''' <summary>
    ''' On Error turns any failure into the literal text "Error occured." instead of throwing, and
    ''' callers cannot tell that text from a real target path.
    ''' </summary>
    Public Function GetTarget(ByVal strPath As String) As String
        On Error GoTo Err_GetTarget
        Dim l As Object
        Dim ws As Object
        ws = CreateObject("WScript.Shell")
        l = ws.CreateShortcut(strPath)
        GetTarget = l.TargetPath
        l = Nothing
        ws = Nothing
        Exit Function
Err_GetTarget:
        GetTarget = "Error occured."
    End Function
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' This turns off the cross-thread check; the worker still writes form controls through Invoke.
        Control.CheckForIllegalCrossThreadCalls = False


        ' Every Win32_ShortcutFile instance is selected, and later steps use its Name property as
        ' the shortcut's full path for file info, icons and deletion.
        Dim q As New SelectQuery("Win32_ShortcutFile")
        Dim s As New ManagementObjectSearcher(q)

        ' An unreadable shortcut is passed over (below); any other exception ends the whole scan
        ' quietly, and items already listed stay in the list.
        Try

            For Each shortcut As ManagementObject In s.Get()
                ' Cancellation is checked once per shortcut, so a stop request takes effect only
                ' after the current item is finished.
                If BackgroundWorker1.CancellationPending Then Exit For
                Invoke(Sub() lbl_info.Text = shortcut("Name").ToString)
                Dim target As String = ""
                Try
                    target = get_target_of_the_shortuct(shortcut("Name")).ToString
                Catch ex As Exception

                End Try
                ' Shortcuts with an empty or unreadable target are never listed.
                If target = "" Then
                Else

                    ' Or does not short-circuit, so both existence checks run. Only a target that
                    ' is neither a file nor a folder reaches the Else branch.
                    If CBool(My.Computer.FileSystem.FileExists(target) Or My.Computer.FileSystem.DirectoryExists(target)) Then

                    Else
                        ' Row layout: the item's Text is the file name, SubItems(1) is the target,
                        ' SubItems(2) is "No", and SubItems(3) is the full shortcut path. The
                        ' icon, the details pane and deletion all read SubItems(3). For
                        ' C:\Users\x\Desktop\Game.lnk, Text would be "Game.lnk".
                        Dim test As New ListViewItem
                        test.Text = My.Computer.FileSystem.GetFileInfo(shortcut("Name").ToString).Name
                        test.SubItems.Add(target)
                        test.Checked = True
                        test.SubItems.Add("No")
                        test.SubItems.Add(shortcut("Name"))
                        ' Rows and icons change on the form's thread: Mono's ListView, unlike Windows, does
                        ' not pass a worker's change through the window, and painting meanwhile fails.
                        Invoke(Sub() ImageList1.Images.Add(test.SubItems(3).Text, Icon.ExtractAssociatedIcon(test.SubItems(3).Text)))
                        ' The key matches the one the icon was added under in ImageList1, which is
                        ' the full shortcut path.
                        test.ImageKey = test.SubItems(3).Text
                        Invoke(Sub() lst_shortcuts.Items.Add(test))
                    End If
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This runs after a normal finish and after a cancel. clear_fields then replaces the
    ''' "interrupted" message with the count of rows found.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        clear_fields()
        ButtonScan.Text = "&Scan  "
        ButtonScan.Image = My.Resources.search_start
    End Sub
    Private Sub ButtonScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScan.Click

        ' The caption, including its two trailing spaces, must match exactly. Any other text makes
        ' the click do nothing.
        If ButtonScan.Text = "&Scan  " Then
            ButtonScan.Text = "&Stop  "
            ButtonScan.Image = My.Resources.stop_service_copy
            lbl_info.Text = "Initializing Please wait..! Do not stop the scan this may take a while..!"
            Try
                lst_shortcuts.Enabled = False
                ' The list stays disabled while rows are being added, and clear_fields re-enables
                ' it when the worker completes.
                lst_shortcuts.Items.Clear()
                BackgroundWorker1.RunWorkerAsync()
            Catch ex As Exception

            End Try
        ElseIf ButtonScan.Text = "&Stop  " Then
            Dim a As String
            a = MsgBox("Are you sure! Do you want to stop the scan!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Shortcuts Fixer")
            ' Any answer other than No stops the scan.
            If a <> vbNo Then
                ButtonScan.Text = "&Scan  "
                ButtonScan.Image = My.Resources.search_start
                Try
                    If lst_shortcuts.Items.Count > 0 Then
                        ToolStripButton1.Enabled = True
                    End If
                    lst_shortcuts.Enabled = True
                    lbl_info.Text = "The Scan was interrupted..!"
                    ' CancelAsync only requests a stop. DoWork notices it at the next shortcut,
                    ' and RunWorkerCompleted still fires afterward.
                    BackgroundWorker1.CancelAsync()
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim a As String
        a = MsgBox("Are you sure, Do you want to clean the selected shortcuts?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
        If a <> vbNo Then
            ' Both buttons stay disabled until bg_worker_delete_RunWorkerCompleted runs, so no
            ' scan can clear the list while deletion is iterating over it.
            bg_worker_delete.RunWorkerAsync()
            ToolStripButton1.Enabled = False
            ButtonScan.Enabled = False
        End If
    End Sub

    Private Sub lst_shortcuts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_shortcuts.SelectedIndexChanged
        ' When several items are selected, the details pane ends up showing the last one.
        For Each s As ListViewItem In lst_shortcuts.SelectedItems
            pb_icon.Image = Icon.ExtractAssociatedIcon(s.SubItems(3).Text).ToBitmap
            lbl_name.Text = s.Text
            lbl_target_path.Text = s.SubItems(1).Text
            lbl_original_path.Text = s.SubItems(3).Text
        Next
    End Sub
    ''' <summary>
    ''' With 3 rows, this shows "3 Problem(s) were found" and enables the clean button. With 0 rows,
    ''' it shows "No Problem(s) were found" and disables it.
    ''' </summary>
    Public Sub clear_fields()

        pb_icon.Image = pb_icon.ErrorImage
        If lst_shortcuts.Items.Count = 0 Then
            lbl_info.Text = "No Problem(s) were found"
            ToolStripButton1.Enabled = False
        Else
            lbl_info.Text = lst_shortcuts.Items.Count & " Problem(s) were found"
            ToolStripButton1.Enabled = True
        End If
        lbl_name.Text = ""
        lbl_original_path.Text = ""
        lbl_target_path.Text = ""
        lst_shortcuts.Enabled = True

    End Sub

    Private Sub bg_worker_delete_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_delete.DoWork
        Control.CheckForIllegalCrossThreadCalls = False

        ' Iterating a copy lets rows be removed without changing the collection being enumerated.
        ' A failed delete throws before Remove, so its row stays, as do unchecked rows.
        For Each s As ListViewItem In New ArrayList(lst_shortcuts.Items)
            Try
                If s.Checked Then
                    My.Computer.FileSystem.DeleteFile(s.SubItems(3).Text)
                    ' On the form's thread, as the scan adds rows.
                    Invoke(Sub() s.Remove())
                End If
            Catch ex As Exception

            End Try

        Next
    End Sub

    Private Sub bg_worker_delete_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_delete.RunWorkerCompleted
        ' The count now covers only the rows left, which are unchecked rows and rows whose delete
        ' failed.
        clear_fields()
        ButtonScan.Enabled = True
    End Sub

    Private Sub frmmain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This runs whenever the form is activated. Unless txt_validate holds "ok", the registry
        ' value Islocked is passed through SimpleEncrypt. A blank result shows this form; anything
        ' else shows frm_pw and hides this form.
        If frm_pw.txt_validate.Text <> "ok" Then
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                ShowInTaskbar = True
            Else
                frm_pw.Show()
                Me.Hide()
            End If
        Else
            Me.Show()
            frm_pw.Hide()
            ShowInTaskbar = True
        End If

    End Sub
End Class
