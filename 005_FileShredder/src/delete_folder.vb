' Implements a tab-page panel that deletes everything under a folder the user picks. Browsing
' refuses drive roots and CD drives and stores the folder in the shared directory field. Start
' asks for confirmation, then runs two background workers in sequence. The first resets each
' file's attributes and deletes every file under the folder, keeping running counts in the labels.
' When it finishes without being cancelled, the second removes the subdirectories. A third worker
' only requests cancellation, and a timer shows the time elapsed since Start.
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO
Imports System.Collections.ObjectModel

Public Class delete_folder
#Region "Creating Instance of Panel"
    'To use us as a tabpage
    Private Shared panelInstance As delete_folder

    ''' <summary>
    ''' Creates the panel lazily on the first call and returns that same object afterwards, so every
    ''' host shows one panel whose fields and labels keep their values between uses.
    ''' </summary>
    Public Shared Function CreateInstance() As delete_folder
        If panelInstance Is Nothing Then
            panelInstance = New delete_folder()
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' Does nothing until CreateInstance has made the panel; otherwise it sizes the panel to fill
    ''' the host control.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If panelInstance IsNot Nothing Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub
#End Region

#Region "TO Browse the Folder"
    Dim folder_paths As String
    Dim searchResults As ReadOnlyCollection(Of String)
    Dim searchResults1 As ReadOnlyCollection(Of String)
    Dim delete_files As ReadOnlyCollection(Of String)
    ''' <summary>
    ''' Set by a successful browse and read by the confirmation prompt and by both deletion workers.
    ''' </summary>
    Dim directory As String
    Dim recurse As Boolean
    Dim ra As Integer
    Dim filter As String()

    ''' <summary>
    ''' Refuses to run while either deletion pass is running, so directory cannot change under a
    ''' worker that is still reading it.
    ''' </summary>
    Private Sub but_add_folder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles but_add_folder.Click
        ''background worker is already running mode 
        If bg_worker_files.IsBusy = True Then
            MsgBox("Working Please Wait..!", MsgBoxStyle.Critical, "Information")
            Exit Sub
        End If
        If bg_worker_folder.IsBusy = True Then
            MsgBox("Working Please Wait..!", MsgBoxStyle.Critical, "Information")
            Exit Sub

        End If
        ''if "ok" button open " select folder "
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            directory = FolderBrowserDialog1.SelectedPath()
            ' A drive root such as "C:\" (or "/" here) is refused: wiping a whole drive is
            ' refused.
            If directory = Path.GetPathRoot(directory) Then
                MsgBox("Please choose the directory! on " + FolderBrowserDialog1.SelectedPath + " Drive", MsgBoxStyle.Critical, "Error")
                Exit Sub
            End If
            ' The first three characters are the drive root, which GetDriveInfo needs to report
            ' the drive type. A network path ("\\server\share") has no drive letter and is not checked.
            If Not FolderBrowserDialog1.SelectedPath.StartsWith("\\") AndAlso My.Computer.FileSystem.GetDriveInfo(Mid(FolderBrowserDialog1.SelectedPath, 1, 3)).DriveType = DriveType.CDRom Then
                MsgBox("Please select the files from Local Disk!", MsgBoxStyle.Information, "Error")
                Exit Sub
            End If
            ' Start checks only that this box is not empty, so the box and directory are always
            ' set together here; Stop stays disabled until a run begins.
            txt_src_dir.Text = FolderBrowserDialog1.SelectedPath
            Button2.Enabled = False
            Button_start.Enabled = True
        End If
    End Sub
    Private _BrowsedFolder As String

    ''' <summary>
    ''' Stores the choice in _SelectedFolder and warns on an empty selection (dialog cancelled) or a
    ''' three-character path such as a drive root; the dialog is disposed only when a real folder
    ''' was chosen.
    ''' </summary>
    Private Sub Browse()
        FolderBrowserDialog1.ShowDialog()
        _SelectedFolder = FolderBrowserDialog1.SelectedPath
        If _SelectedFolder = "" Then
            MessageBox.Show("No folder was selected. Please select a folder.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf _SelectedFolder.Length = 3 Then
            MessageBox.Show("No folder was selected. Please select a folder!", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else

            FolderBrowserDialog1.Dispose()

        End If
    End Sub
#End Region

#Region " background Worker function to delete files "
    'background worker
    Private _CurrentPath As String
    Private _Drive As String
    Private _DriveType As String
    Private _RootFolder As String
    Private _SelectedFolder As String
    Private i As Integer = 0
    Private a As Integer = 0


    ''' <summary>
    ''' Walks every file under directory, including subfolders, and checks for cancellation before
    ''' each one, so Stop takes effect between files. Attributes are reset to Normal first so
    ''' read-only or hidden files can be deleted. On Error Resume Next makes a file that fails skip
    ''' the failing statement, and the loop goes on.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_files.DoWork
        CheckForIllegalCrossThreadCalls = False
        On Error Resume Next
        For Each file As String In My.Computer.FileSystem.GetFiles(directory, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            If bg_worker_files.CancellationPending Then e.Cancel = True : Exit For
            '' restore file attributes
            Dim attribs As System.IO.FileAttributes
            attribs = System.IO.FileAttributes.Normal
            System.IO.File.SetAttributes(file, attribs)

            ' Mono draws with libgdiplus, which breaks when two threads draw, so the status labels
            ' are written on the form's own thread (On Error bars a lambda here from using Me).
            Me.Invoke(New Action(Of delete_folder, String)(Sub(panel, f)
            panel.lbl_file.Text = f
            ' The labels double as counters: their text is parsed with Val, incremented and
            ' written back, which is why Start resets them to "0".
            panel.lbl_files_count.Text = Val((panel.lbl_files_count.Text)) + 1
            'calculate file size
            panel.lbl_size_est.Text = Val((panel.lbl_size_est.Text)) + Val(FileLen(f))
            panel.lbl_size.Text = FormatBytes(panel.lbl_size_est.Text)
                                            End Sub), Me, file)
            '' delete files
            My.Computer.FileSystem.DeleteFile(file)
        Next


    End Sub

    ''' <summary>
    ''' The folder pass starts only after the file pass has returned, so folders are emptied file by
    ''' file before any directory is removed; after a Stop it does not start.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_files.RunWorkerCompleted
        If e.Cancelled Then Timer_elapsed.Enabled = False : Form1.ts_label.Text = "Idle!" : Exit Sub
        'delete folders 
        bg_worker_folder.RunWorkerAsync()
    End Sub
#End Region

#Region "When Start Button Clicked"
    ''Start button clicked 
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_start.Click
        ''background worker is already running mode 
        If bg_worker_files.IsBusy = True Then
            MsgBox("Working Please Wait..!", MsgBoxStyle.Critical, "Information")
            Exit Sub
        End If
        If bg_worker_folder.IsBusy = True Then
            MsgBox("Working Please Wait..!", MsgBoxStyle.Critical, "Information")
            Exit Sub
        End If
        ''if any exceptions occurs
        Try
            ' Checks the text box rather than directory, so an empty box stops the run before
            ' anything is deleted.
            If txt_src_dir.Text = "" Then
                MsgBox("Please select the folder!", MsgBoxStyle.Information, "Information ")
                Exit Sub
            End If
            ''confirmations
            Dim confirm As String
            ' The prompt names directory, the folder that both workers will actually empty.
            confirm = CStr(MsgBox("Are you sure! Do you want to delete this folder?  " + directory, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm"))
            If confirm = MsgBoxResult.No Then
                Exit Sub
            End If
            Button_start.Enabled = False
            Button2.Enabled = True
            '' clear all labels before scanning
            lbl_file.Text = "Initializing Please wait..!"
            lbl_files_count.Text = "0"
            lbl_folders_count.Text = "0"
            lbl_size.Text = "0 Bytes"
            lbl_elapsed_time.Text = "00:00:00.00"
            lbl_size_est.Text = "0"
            ' Sets the reference time that the timer subtracts on each tick.
            start = Date.Now
            Form1.ts_label.Text = "Working Please Wait..!"
            '' starting background worker
            bg_worker_files.RunWorkerAsync()
            Timer_elapsed.Enabled = True
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Background worker to Delete Folders"
    ''folder deleting background worker
    Private Sub bg_worker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_folder.DoWork
        CheckForIllegalCrossThreadCalls = False
        On Error Resume Next
        ' GetDirectories lists the subdirectories of directory but not the folder itself, so the
        ' chosen folder is left in place, empty. The list is built before the loop starts. A
        ' parent deleted with DeleteAllContents also removes its children, and errors from entries
        ' that are already gone are skipped by On Error Resume Next.
        For Each file As String In My.Computer.FileSystem.GetDirectories(directory, FileIO.SearchOption.SearchAllSubDirectories)

            '' restore file attributes
            Dim attribs As System.IO.FileAttributes
            attribs = System.IO.FileAttributes.Normal
            ' Clears read-only and similar flags on the directory so that it can be removed.
            System.IO.File.SetAttributes(file, attribs)
            Me.Invoke(New Action(Of delete_folder, String)(Sub(panel, f) panel.lbl_file.Text = f), Me, file)
            '' delete folders 
            My.Computer.FileSystem.DeleteDirectory(file, DeleteDirectoryOption.DeleteAllContents)
            Me.Invoke(New Action(Of delete_folder)(Sub(panel)
            panel.lbl_folders_count.Text = Val((panel.lbl_folders_count.Text)) + 1
            ' Both buttons stay disabled while folders are being removed, so neither Start nor
            ' Stop can be pressed during this pass.
            panel.Button_start.Enabled = False
            panel.Button2.Enabled = False
                                        End Sub), Me)
        Next

    End Sub

    ''' <summary>
    ''' Runs on the form's thread after the folder pass. It stops the timer, clears the current-item
    ''' label and returns the status bar to Idle.
    ''' </summary>
    Private Sub bg_worker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_folder.RunWorkerCompleted
        lbl_file.Text = ""
        Timer_elapsed.Enabled = False
        MsgBox("All files and folders deleted successfully!", MsgBoxStyle.Information, "Information")
        Form1.ts_label.Text = "Idle!"
    End Sub
#End Region

#Region "Stopping the process"

    ''' <summary>
    ''' Cancellation is requested from a separate worker, so the click handler returns at once.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        bg_woker_stopper.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' The file pass sees the request at its next file and ends as cancelled, and its completed
    ''' handler then skips the folder pass.
    ''' </summary>
    Private Sub bg_woker_stopper_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_woker_stopper.DoWork
        Try
            Invoke(Sub() lbl_file.Text = "Please wait for cancellation!")
            bg_worker_files.CancelAsync()
            bg_worker_folder.CancelAsync()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Re-enables Start for a new run and blanks the counters, whether or not the cancel calls
    ''' succeed.
    ''' </summary>
    Private Sub bg_woker_stopper_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_woker_stopper.RunWorkerCompleted
        Try
            Button_start.Enabled = True
            Button2.Enabled = False
            bg_worker_files.CancelAsync()
            bg_worker_folder.CancelAsync()
            lbl_file.Text = "The Scan has cancelled..!"
            lbl_files_count.Text = ""
            lbl_folders_count.Text = ""
        Catch ex As Exception
            Button_start.Enabled = True
            Button2.Enabled = False
            Dim a As String = "fd"
            lbl_file.Text = "The Scan has cancelled..!"

            lbl_files_count.Text = ""
            lbl_folders_count.Text = ""
        End Try

    End Sub
#End Region

#Region "Changing datas and time format"
    'converts file size in bytes into kilobytes, megabytes or gigabytes
    Public Shared Function FormatBytes(ByVal bytes As Double) As String
        Dim dblBytes As Double

        Select Case bytes
            Case Is >= 1073741824
                'gigabytes
                dblBytes = bytes / 1073741824
                FormatBytes = FormatNumber(dblBytes, 2) & " GB"
            Case 1048576 To 1073741823
                'megabytes
                dblBytes = bytes / 1048576
                FormatBytes = FormatNumber(dblBytes, 2) & " MB"
            Case 1024 To 1048575
                'kilobytes
                dblBytes = bytes / 1024
                FormatBytes = FormatNumber(dblBytes, 2) & " KB"
            Case 0 To 1023
                'bytes
                dblBytes = bytes
                FormatBytes = FormatNumber(dblBytes, 2) & " bytes"
            Case Else
                FormatBytes = ""
        End Select

    End Function
#End Region

#Region "elapsed time and total count "
    Private start As DateTime
    ''' <summary>
    ''' Duration makes the span positive. The first 11 characters of its "hh:mm:ss.fffffff" text
    ''' give the "00:00:00.00" form used at reset, so 00:01:05.1234567 is shown as "00:01:05.12".
    ''' </summary>
    Private Sub Timer_elapsed_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_elapsed.Tick

        Dim elapsedtime As TimeSpan
        elapsedtime = Date.Now.Subtract(start)
        lbl_elapsed_time.Text = Mid(elapsedtime.Duration.ToString, 1, 11)
    End Sub
#End Region

End Class
