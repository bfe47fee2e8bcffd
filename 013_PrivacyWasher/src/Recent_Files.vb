' Lists the shortcuts in the user's Recent folder with each one's target, whether that target
' still exists and its last access time, and lets the user open selected targets or delete checked
' shortcuts. Loading goes through the bg_get_files worker, whose DoWork hands get_recent_files to
' the UI thread with Invoke. While the list is rebuilt it is hidden behind Panel1, and
' RunWorkerCompleted swaps them back. Cleaning deletes the checked shortcut files, reruns the
' worker to refresh the list and restarts explorer. A single shared instance is handed out by
' CreateInstance and sized to its host by ResizePanel.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class Recent_Files
    'This is required - we are going to execute the program that is associated with
    'a particular shortcut.
    Private Declare Function ShellExecute Lib "shell32.dll" _
    Alias "ShellExecuteA" _
    (ByVal hwnd As Integer, _
    ByVal lpOperation As String, _
    ByVal lpFile As String, _
    ByVal lpParameters As String, _
    ByVal lpDirectory As String, _
    ByVal nShowCmd As Integer) _
    As Integer

    'We need to pull the name of the program asociated with the shortcut
    'that we want to run
    Private Declare Function GetLinkInfo Lib "sheltarg.dll" _
    Alias "ShellExecuteA" _
    (ByVal hwnd As Integer, _
    ByVal lpOperation As String, _
    ByVal lpFile As String, _
    ByVal lpParameters As String) _
    As String

#Region "Properties"
    ''' <summary>
    ''' The one shared instance; ResizePanel acts on it only after CreateInstance has made it.
    ''' </summary>
    Shared panelInstance As Recent_Files
    ''' <summary>
    ''' Clean_recent builds each shortcut's full path from this folder, the row text and ".lnk".
    ''' </summary>
    Dim RecentFolderPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Recent)
    ''' <summary>
    ''' Flipped on every column click; it starts True, so the first click sorts descending.
    ''' </summary>
    Dim _Ascending As Boolean = True

    ''' <summary>
    ''' Creates the instance on the first call and returns that same object on every later call.
    ''' </summary>
    Public Shared Function CreateInstance() As Recent_Files
        If panelInstance Is Nothing Then
            panelInstance = New Recent_Files()
        End If
        Return panelInstance
    End Function

    ''' <summary>
    ''' Does nothing until CreateInstance has run.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If panelInstance IsNot Nothing Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Each row keeps a fixed layout: text is the name without extension, subitem 1 the target,
    ''' subitem 2 "Yes" or "No", subitem 3 the last access time. The launch handlers read subitems 1
    ''' and 2 by index.
    ''' </summary>
    Public Sub get_recent_files()
        chk_select_all.Visible = False
        Button_clean.Visible = False
        Button_launch.Visible = False
        listViewrecentfiles.Visible = False
        Panel1.Visible = True
        ' Both are emptied so rows and icons from an earlier pass don't pile up.
        listViewrecentfiles.Items.Clear()
        ImageList1.Images.Clear()
        For Each File_Name As String In My.Computer.FileSystem.GetFiles(RecentFolderPath, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            Dim lvi_file_name As New ListViewItem
            Try
                Dim sh As Object
                ' A file that can't be read as a shortcut throws here and drops to the outer
                ' Catch, which still adds a row.
                sh = CreateObject("WScript.Shell")
                Dim s As Object
                s = sh.CreateShortcut(File_Name)
                ' A blank name or blank target skips the rest, but the row is still added below
                ' with fewer subitems.
                If Trim(LCase(Path.GetFileNameWithoutExtension(File_Name))) <> "" Then
                    lvi_file_name.Text = Path.GetFileNameWithoutExtension(File_Name)
                    If Trim(LCase(s.targetpath)) <> "" Then
                        lvi_file_name.SubItems.Add(s.targetpath)
                        Try
                            ' The icon is keyed by target path; if extraction fails, the shortcut
                            ' file's own icon is stored under "err_img" instead.
                            ImageList1.Images.Add(lvi_file_name.SubItems(1).Text, System.Drawing.Icon.ExtractAssociatedIcon(lvi_file_name.SubItems(1).Text))
                            lvi_file_name.ImageKey = lvi_file_name.SubItems(1).Text
                        Catch ex As Exception
                            ImageList1.Images.Add("err_img", System.Drawing.Icon.ExtractAssociatedIcon(File_Name))
                            lvi_file_name.ImageKey = "err_img"
                        End Try
                        ' Windows paths ignore case, so lower-casing doesn't change the result. A
                        ' missing target gets "No" and red text, which later keeps Launch
                        ' disabled.
                        If My.Computer.FileSystem.FileExists(Trim(LCase(s.targetpath))) Or My.Computer.FileSystem.DirectoryExists(Trim(LCase(s.targetpath))) Then
                            lvi_file_name.SubItems.Add("Yes")
                            lvi_file_name.ForeColor = Color.Black
                        Else
                            lvi_file_name.SubItems.Add("No")
                            lvi_file_name.ForeColor = Color.Red
                        End If
                        lvi_file_name.SubItems.Add(My.Computer.FileSystem.GetFileInfo(Trim(LCase(s.targetpath))).LastAccessTime)
                    End If
                End If
            Catch ex As Exception
                ' The fallback row is marked "Yes" with an "Unknown" target, so selecting it can
                ' enable Launch.
                lvi_file_name.Text = Path.GetFileNameWithoutExtension(File_Name)
                lvi_file_name.SubItems.Add("Unknown")
                lvi_file_name.SubItems.Add("Yes")
                ImageList1.Images.Add(My.Computer.FileSystem.GetFileInfo(File_Name).FullName, System.Drawing.Icon.ExtractAssociatedIcon(My.Computer.FileSystem.GetFileInfo(File_Name).FullName))
                lvi_file_name.ImageKey = My.Computer.FileSystem.GetFileInfo(File_Name).FullName
            End Try
            listViewrecentfiles.Items.Add(lvi_file_name)
        Next
        ' Reset on every rebuild so a selection from before the refresh can't leave Launch
        ' enabled.
        Button_launch.Enabled = False
        chk_select_all.Checked = False
        ' An empty folder gets a single placeholder row with checkboxes off, and Clean and
        ' select-all are disabled.
        If listViewrecentfiles.Items.Count = 0 Then
            listViewrecentfiles.Items.Add("No recent files found!")
            listViewrecentfiles.CheckBoxes = False
            Button_clean.Enabled = False
            chk_select_all.Enabled = False
        End If
    End Sub

    Private Function GetLinkTarget(ByVal filename As String) As String
        Dim ret As String
        Dim link_name As String
        link_name = Space(256)
        ret = Space(256)
        Dim link_result As Integer = GetLinkInfo(Me.Handle, _
        filename, _
        link_name, _
        ret)
        GetLinkTarget = link_name
    End Function

    ''' <summary>
    ''' Starts the first background load and sorts by the name column, ascending.
    ''' </summary>
    Private Sub Recent_Files_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bg_get_files.RunWorkerAsync()
        listViewrecentfiles.ListViewItemSorter = New ListViewItemComparer(0, True)
    End Sub

    ''' <summary>
    ''' The direction toggles whatever column was clicked, so moving to another column also reverses
    ''' the order: column 2 first gives descending, then column 0 gives ascending.
    ''' </summary>
    Private Sub listViewrecentfiles_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listViewrecentfiles.ColumnClick
        If _Ascending = True Then
            _Ascending = False
        Else
            _Ascending = True
        End If
        ' Setting a new sorter makes the ListView re-sort its items straight away.
        Me.listViewrecentfiles.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    ''' <summary>
    ''' Each selected item overwrites the button state, so with several selected the last one
    ''' decides. A row with fewer than three subitems throws on SubItems(2) and disables Launch.
    ''' </summary>
    Private Sub listViewrecentfiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listViewrecentfiles.SelectedIndexChanged
        For Each item As ListViewItem In listViewrecentfiles.SelectedItems
            Try
                If item.SubItems(2).Text <> "No" Then
                    Button_launch.Enabled = True
                Else
                    Button_launch.Enabled = False
                End If
            Catch ex As Exception
                Button_launch.Enabled = False
            End Try
        Next
    End Sub

    Private Sub Button_launch_Click(sender As Object, e As EventArgs) Handles Button_launch.Click
        For Each item As ListViewItem In listViewrecentfiles.SelectedItems
            ' Opens the target in column 1 with the shell's "open" verb in a normal window.
            ShellExecute(Me.Handle.ToInt32(), "open", Trim(item.SubItems(1).Text), "", "", 1)
        Next
    End Sub

    ''' <summary>
    ''' Clean is enabled only when every row is checked; Launch is always disabled. With no rows the
    ''' loop body never runs, so neither button changes.
    ''' </summary>
    Private Sub chk_select_all_CheckedChanged(sender As Object, e As EventArgs) Handles chk_select_all.CheckedChanged
        If chk_select_all.Checked = True Then
            For Each item As ListViewItem In listViewrecentfiles.Items
                item.Checked = True
                Button_clean.Enabled = True
                Button_launch.Enabled = False
            Next
        Else
            For Each item As ListViewItem In listViewrecentfiles.Items
                item.Checked = False
                Button_clean.Enabled = False
                Button_launch.Enabled = False
            Next
        End If
    End Sub

    Private Sub Button_clean_Click(sender As Object, e As EventArgs) Handles Button_clean.Click
        Dim result As String = MsgBox("Are you sure, Do you want to clean the recent files?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
        ' Answering No leaves every shortcut on disk.
        If result = vbNo Then
            Exit Sub
        End If
        ' The files are deleted and the reload is started before explorer is restarted.
        Clean_recent()
        ' Shell does not wait, so explorer may start before tskill has finished.
        ' Where tskill or explorer is missing, Shell throws and the user is told (as
        ' class_lock_hide_disks.restart_the_explorer does).
        Try
            Call Shell("tskill explorer")
            Call Shell("explorer")
        Catch ex As Exception
            MsgBox("Failed to restart the explorer! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the shortcut file for each checked row. A row is removed only after its deletion
    ''' succeeds; on any error the row stays and the error is ignored.
    ''' </summary>
    Sub Clean_recent()
        ' Over a copy of the rows: Mono's own collection skips the next row after each removal.
        For Each item As ListViewItem In listViewrecentfiles.CheckedItems.Cast(Of ListViewItem).ToList()
            Try
                My.Computer.FileSystem.DeleteFile(RecentFolderPath & "\" & item.Text & ".lnk")
                listViewrecentfiles.Items.Remove(item)
            Catch ex As Exception

            End Try
        Next
        ' Re-reads the folder so the list shows what is actually left on disk.
        bg_get_files.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' DoWork runs on the worker thread but only blocks there while Invoke runs the rebuild on the
    ''' UI thread, so RunWorkerCompleted fires after the list is filled.
    ''' </summary>
    Private Sub bg_get_files_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_get_files.DoWork
        Control.CheckForIllegalCrossThreadCalls = False
        Me.Invoke(New MethodInvoker(AddressOf get_recent_files))
    End Sub

    ''' <summary>
    ''' Undoes the hiding done at the start of get_recent_files once the rebuild is finished.
    ''' </summary>
    Private Sub bg_get_files_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_get_files.RunWorkerCompleted
        chk_select_all.Visible = True
        Button_clean.Visible = True
        Button_launch.Visible = True
        listViewrecentfiles.Visible = True
        Panel1.Visible = False
    End Sub
End Class
