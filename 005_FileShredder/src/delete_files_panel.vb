' Collects files into a list view and deletes them on a BackgroundWorker. The add and remove
' buttons fill and trim lst_fileNames. Button1 asks for confirmation and hands the worker a list
' of the row objects. The worker deletes each file and removes its row on the form's thread, and
' Button2 asks it to stop before the next file. RunWorkerCompleted reports the outcome and resets
' the buttons and status label, while CreateInstance keeps one shared panel that ResizePanel fits
' to a host control.
Imports System.IO

Public Class delete_files_panel

    ''' <summary>
    ''' Never changed here, so the text box always shows the list's first row.
    ''' </summary>
    Dim i As Integer = 0

    ' ALWAYS a singleton!
    Private Shared panelInstance As delete_files_panel

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates the shared panel on the first call and returns that same object on every later call.
    ''' </summary>
    Shared Function CreateInstance() As delete_files_panel
        If panelInstance Is Nothing Then panelInstance = New delete_files_panel
        Return panelInstance
    End Function


    Shared Sub ResizePanel(ByVal hostControl As Control)
        ' Does nothing until CreateInstance has made the panel.
        If Not (panelInstance Is Nothing) Then panelInstance.Size = _
        (New Size(hostControl.Width, hostControl.Height))
    End Sub


    Sub file_select()
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the first three characters of the first selected path are checked, for example
            ' "D:\". A network path ("\\server\share") has no drive letter and is not checked.
            If Not OpenFileDialog1.FileName.StartsWith("\\") AndAlso My.Computer.FileSystem.GetDriveInfo(Mid(OpenFileDialog1.FileName, 1, 3)).DriveType = IO.DriveType.CDRom Then
                MsgBox("Please select the files from Local Disk!", MsgBoxStyle.Information, "Error")
            Else
                For Each strfullpath As String In OpenFileDialog1.FileNames
                    Dim itms As New ListViewItem
                    itms.Text = strfullpath
                    ' Each icon is stored under its full path as key, and the row finds it again
                    ' through ImageKey.
                    ImageList1.Images.Add(strfullpath, Icon.ExtractAssociatedIcon(strfullpath))
                    itms.ImageKey = strfullpath
                    lst_fileNames.Items.Add(itms)
                Next
                ' Shows row 0, which after an earlier selection is an older file, not the first
                ' one just added.
                txt_src_file.Text = lst_fileNames.Items.Item(i).Text   'add file path in text box 
            End If
        End If

    End Sub

    Sub file_remove()
        For Each item As ListViewItem In lst_fileNames.SelectedItems
            lst_fileNames.Items.Remove(item)
        Next
    End Sub


    Private Sub but_add_files_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_add_files.Click

        file_select()
    End Sub

    Private Sub but_remove_files_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_remove_files.Click
        file_remove()
    End Sub

    Private Sub bg_worker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker.DoWork
        ' Turns off cross-thread checks for all controls in the process, not only for this panel.
        Control.CheckForIllegalCrossThreadCalls = False
        Try
            ' Over a copy of the rows, made by Start: Mono's own collection skips the next row after
            ' each removal.
            For Each flItems As ListViewItem In CType(e.Argument, List(Of ListViewItem))
                ' After Stop, the rows not yet deleted stay in the list.
                If bg_worker.CancellationPending Then e.Cancel = True : Exit For
                ' Cancellation is tested only before each file, so a deletion that has started
                ' always completes.
                My.Computer.FileSystem.DeleteFile(flItems.Text)
                ' Mono draws with libgdiplus, which breaks when two threads draw, so the row and the
                ' status label are worked on the form's own thread.
                Me.Invoke(CType(Sub()
                CType(ParentForm, Form1).ts_label.Text = "Current file : " & flItems.Text
                ' The worker holds the same row objects as the list view, so this removes the
                ' visible row.
                flItems.Remove()
                                End Sub, MethodInvoker))
            Next

        Catch ex As Exception
            ' The exception is kept as the result instead of being rethrown, so the completed
            ' handler can show its message.
            e.Result = ex
        End Try
    End Sub

    Private Sub bg_worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker.RunWorkerCompleted
        Try
            ' Cancelled must be tested first, because reading Result of a cancelled run throws
            ' InvalidOperationException.
            If e.Cancelled Then
                ' Stopped: the files not yet deleted keep their rows.
            ElseIf e.Result IsNot Nothing Then
                MsgBox(e.Result.Message, MsgBoxStyle.Critical, "Error")
            Else
                MsgBox("Files Deleted Successfully!", MsgBoxStyle.Information, "Information")
                lst_fileNames.Items.Clear()
            End If
            txt_src_file.Text = ""
            Form1.ts_label.Text = "Idle!"
            Button1.Enabled = True
            Button2.Enabled = False
        Catch ex As Exception
            ' A failure while reporting still shows the success message and clears the list, then
            ' End stops the whole application.
            MsgBox("Files Deleted Successfully!", MsgBoxStyle.Information, "Information")
            lst_fileNames.Items.Clear()
            txt_src_file.Text = ""
            Form1.ts_label.Text = "Idle!"
            End
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If lst_fileNames.Items.Count = 0 Then
            MsgBox("No file to delete!", MsgBoxStyle.Information, "Information ")

        Else
            Button1.Enabled = False
            Button2.Enabled = True
            ' Any answer other than No starts the run.
            Dim ask As String = MsgBox("Are you sure! Do you want to delete this files?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")

            If ask <> vbNo Then
                bg_worker.RunWorkerAsync(lst_fileNames.Items.Cast(Of ListViewItem).ToList())
            Else
                Exit Sub
            End If

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Button1.Enabled = True
            Button2.Enabled = False
            ' CancelAsync only sets CancellationPending, so the worker stops at its next check and
            ' the completed handler runs after that.
            bg_worker.CancelAsync()
        Catch ex As Exception
            Button1.Enabled = True
            Button2.Enabled = False

            Dim str As String = "fd"

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Does the same as the remove button.
        file_remove()
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
