' Runs a privacy-cleaning panel with a checklist of cleaning tasks and keeps one shared instance
' of it. On Load, the panel re-checks the items saved in a plain-text file next to the executable.
' Clean saves the checked captions to that file, blanks each item's status column and hides the
' list. It then starts a BackgroundWorker, which hands the per-item dispatch back to the form's
' thread. The Recent, Recycle and Temp buttons each run one cleaner call on a worker thread. Every
' path restores the controls through enable_all, directly or through Timer_load.
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.IO
Public Class Clean_privacy
    ''' <summary>
    ''' Stays Nothing until CreateInstance first runs, so ResizePanel does nothing before then;
    ''' after that, every CreateInstance call returns this same object.
    ''' </summary>
    Shared panelInstance As Clean_privacy

    ' The CreateInstance function returns the single instance of the panel,
    ' creating it the first time it is requested.
    Public Shared Function CreateInstance() As Clean_privacy

        ' Only create a new instance if one does not already exists.
        If panelInstance Is Nothing Then

            ' Create the panel by invoking the appropriate constructor.
            panelInstance = New Clean_privacy()

        End If
        Return panelInstance

    End Function

    ' The panel is resized to fit within the host control.
    Public Shared Sub ResizePanel(ByVal hostControl As Control)

        ' Without this guard, a resize that comes before CreateInstance would throw a
        ' NullReferenceException.
        If Not (panelInstance Is Nothing) Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If

    End Sub

    ''' <summary>
    ''' These three cleaners are created once per panel, and both the worker threads and the
    ''' form-thread dispatch use them.
    ''' </summary>
    Dim temp_clean As New Clean_Temp
    Dim IE_clean As New Clean_IE
    Dim software_clean As New Clean_Software_History
    ''' <summary>
    ''' The file holds one checked item caption per line; set_selected_items writes it and
    ''' get_selected_items reads it back.
    ''' </summary>
    Dim selected_privacy As String = My.Application.Info.DirectoryPath & "\privacytype.dll"

    Private Sub Clean_privacy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        get_selected_items()
    End Sub

    ''' <summary>
    ''' Code that sets chk_select_all.Checked also raises this handler, so flipping it to False
    ''' would uncheck every item.
    ''' </summary>
    Private Sub chk_select_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_select_all.CheckedChanged
        If chk_select_all.Checked = True Then
            For Each lv_item As ListViewItem In lst_privacy.Items
                lv_item.Checked = True
            Next
        Else
            For Each lv_item As ListViewItem In lst_privacy.Items
                lv_item.Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes every subitem after the caption, then gives each item exactly one blank subitem,
    ''' whatever its check state. The status column therefore starts empty, and the "Success!" that
    ''' clean_without_bgworker adds comes after that blank.
    ''' </summary>
    Sub before_check()
        For Each lv_item As ListViewItem In lst_privacy.Items
            Do While lv_item.SubItems.Count > 1
                lv_item.SubItems.RemoveAt(1)
            Loop
            If lv_item.Checked = True Then
                lv_item.SubItems.Add(" ")
            Else
                lv_item.SubItems.Add(" ")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Captions are matched one checked item at a time, in list order. A checked caption that
    ''' matches no Case gets no status subitem and is skipped. A cleaner that throws stops the loop,
    ''' so later items stay unprocessed and keep only their blank subitem.
    ''' </summary>
    Sub clean_without_bgworker()
        For Each lv_item As ListViewItem In lst_privacy.CheckedItems
            ' Both sides are trimmed and lower-cased. For example, an item reading " CLEAR Cookies
            ' " becomes "clear cookies" and matches the "Clear Cookies" case.
            Select Case Trim(LCase(lv_item.Text))
                Case Trim(LCase("Empty Clip Board"))
                    temp_clean.clean_clip_board()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear MMC History"))
                    temp_clean.delete_mmc()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Icon Cache"))
                    temp_clean.rebuild_icon_cache()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Common dialog's Open and Save Recent History"))
                    temp_clean.clean_common_dialog_history()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Explorer Search Box History"))
                    temp_clean.clean_searbox_suggestions()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Delete Last Key in Registry"))
                    temp_clean.delete_last_key_in_registry()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Delete Explorer Registry Stream"))
                    temp_clean.clean_explorer_registry_stream()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Desktop Picture Location History"))
                    temp_clean.delete_desktop_recent_folder()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Typed Paths in Auto Suggest Drop Down List"))
                    temp_clean.typed_explorer_suggestions_clean()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Run History"))
                    temp_clean.clean_run_history()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Customize Notifications History"))
                    temp_clean.clean_customize_notifications_history()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Start Menu and Task Bar Jump Lists"))
                    temp_clean.clean_jumplist()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Start Menu and Task Bar Recent History"))
                    temp_clean.delete_recent_items()
                    lv_item.SubItems.Add("Success!")

                ' The cases from here down call software_clean; the ones from "Clear Cookies" on
                ' call IE_clean.
                Case Trim(LCase("Clear Paint Recent Items History"))
                    software_clean.clean_paint_history()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Wordpad Recent Items History"))
                    software_clean.clean_wordpad_history()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Windows Media Player Recent URLs List"))
                    software_clean.clean_mediaplayer_history()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear MS Office Recent Documents History"))
                    software_clean.clean_MS_Office_Recent_Location()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear WinZip Recent History"))
                    software_clean.clean_winzip_history()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear WinRar Recent History"))
                    software_clean.clean_winrar_history()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Adobe Reader's Recent File List"))
                    software_clean.clean_readers_recent_items()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Cookies"))
                    IE_clean.Clear_Cookies()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Forms Data"))
                    IE_clean.Clear_Form_Data()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear History"))
                    IE_clean.Clear_History()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Saved Passwords"))
                    IE_clean.Clear_Saved_Passwords()
                    lv_item.SubItems.Add("Success!")

                Case Trim(LCase("Clear Temp Files"))
                    IE_clean.Clear_Temp_Files()
                    lv_item.SubItems.Add("Success!")

            End Select
        Next
    End Sub


    ''' <summary>
    ''' Opening the StreamWriter on the path replaces any earlier file contents, so only the choices
    ''' from this clean survive.
    ''' </summary>
    Sub set_selected_items()
        Dim writer As New System.IO.StreamWriter(selected_privacy)
        For Each lv_item As ListViewItem In lst_privacy.CheckedItems
            writer.WriteLine(lv_item.Text)
        Next
        writer.Close()
    End Sub

    ''' <summary>
    ''' Each saved line is compared with every item caption, case-insensitively and trimmed. Lines
    ''' that match nothing are ignored, and repeated lines just re-check the same item. If the file
    ''' is missing, the check states from the designer stay as they are.
    ''' </summary>
    Sub get_selected_items()
        If File.Exists(selected_privacy) = True Then
            Using reader As New System.IO.StreamReader(selected_privacy)
                Do While Not reader.EndOfStream()
                    Dim priv_type As String = reader.ReadLine
                    For Each lv_item As ListViewItem In lst_privacy.Items
                        If Trim(LCase(lv_item.Text)) = Trim(LCase(priv_type)) Then
                            lv_item.Checked = True
                        End If
                    Next
                Loop
            End Using
        End If
        ' Each pass evaluates the same condition, so the result is the same as checking it once.
        ' For example, with 3 items and 2 restored from the file, 2 is not 3, so select-all ends
        ' unchecked. With an empty list the loop never runs and the checkbox is left as it was.
        For Each lv_item As ListViewItem In lst_privacy.Items
            If lst_privacy.CheckedItems.Count = lst_privacy.Items.Count Then
                chk_select_all.Checked = True
            Else
                chk_select_all.Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Disables the buttons so that RunWorkerAsync cannot be called again on a busy worker, which
    ''' would throw InvalidOperationException. It also swaps the list for Panel_info, which shows
    ''' Label_info's message.
    ''' </summary>
    Sub disable_all()
        Button_clean.Enabled = False
        Button_recent.Enabled = False
        Button_recycle.Enabled = False
        Button_temp.Enabled = False
        chk_select_all.Visible = False
        lst_privacy.Visible = False
        Panel_info.Visible = True
    End Sub
    ''' <summary>
    ''' Reverses disable_all exactly; every worker's completion path ends here.
    ''' </summary>
    Sub enable_all()
        Button_clean.Enabled = True
        Button_recent.Enabled = True
        Button_recycle.Enabled = True
        Button_temp.Enabled = True
        chk_select_all.Visible = True
        lst_privacy.Visible = True
        Panel_info.Visible = False
    End Sub

    Private Sub Button_recent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_recent.Click
        ' The MsgBoxResult is stored as its numeric string, and 7 is MsgBoxResult.No, so only No
        ' cancels. Yes falls through to the cleaning.
        Dim result As String = MsgBox("Are you sure, Do you want to clean the Recent Files?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
        If result = 7 Then
            Exit Sub
        End If
        disable_all()
        Label_info.Text = "Please wait..! Cleaning Recent File List..!"
        ' The worker runs clean_recent_files off the form's thread while the controls stay
        ' disabled.
        bg_worker_recent.RunWorkerAsync()
    End Sub

    Private Sub Button_recycle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_recycle.Click
        Dim result As String = MsgBox("Are you sure, Do you want to clean the Recycle Bin?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
        If result = 7 Then
            Exit Sub
        End If
        disable_all()
        Label_info.Text = "Please wait..! Cleaning Recycle Bin..!"
        bg_worker_recycle.RunWorkerAsync()
    End Sub

    Private Sub Button_temp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_temp.Click
        Dim result As String = MsgBox("Are you sure, Do you want to clean the Temporary Files?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
        If result = 7 Then
            Exit Sub
        End If
        disable_all()
        Label_info.Text = "Please wait..! Cleaning Temporary Files..!"
        bg_worker_temp.RunWorkerAsync()
    End Sub

    Private Sub Button_clean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_clean.Click
        If lst_privacy.CheckedItems.Count > 0 = True Then
            Dim result As String = MsgBox("Are you sure, Do you want to clean the selected item(s)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
            If result = 7 Then
                Exit Sub
            End If
            ' Saving before cleaning keeps the choices even if a cleaner fails. before_check must
            ' run before the worker starts so that each "Success!" lands after a fresh blank
            ' subitem.
            set_selected_items()
            before_check()
            disable_all()
            Label_info.Text = "Please wait..! Cleaning the selected items..!"
            bg_worker_cleaner_normal.RunWorkerAsync()

        Else
            MsgBox("Please select atleast any one of the item to clean..!", MsgBoxStyle.Information, "Error")
        End If
    End Sub

    Private Sub bg_worker_recent_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_recent.DoWork
        ' This Shared flag turns off the cross-thread check for every control in the process, not
        ' only this panel.
        Control.CheckForIllegalCrossThreadCalls = False
        ' Runs directly on the worker thread, unlike the checklist dispatch.
        temp_clean.clean_recent_files()
    End Sub

    ''' <summary>
    ''' RunWorkerCompleted is raised on the thread that started the worker, here the form's thread,
    ''' so enable_all can touch the controls.
    ''' </summary>
    Private Sub bg_worker_recent_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_recent.RunWorkerCompleted
        enable_all()
    End Sub

    Private Sub bg_worker_recycle_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_recycle.DoWork
        Control.CheckForIllegalCrossThreadCalls = False
        ' Empties the Recycle Bin on the worker thread; the completion handler below restores the
        ' controls.
        temp_clean.EmptyRecycleBin()
    End Sub

    Private Sub bg_worker_recycle_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_recycle.RunWorkerCompleted
        enable_all()
    End Sub

    Private Sub bg_worker_temp_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_temp.DoWork
        ' This worker does not set CheckForIllegalCrossThreadCalls, unlike the other three.
        temp_clean.clean_temp_files()
    End Sub

    Private Sub bg_worker_temp_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_temp.RunWorkerCompleted
        enable_all()
    End Sub

    Private Sub bg_worker_cleaner_normal_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_cleaner_normal.DoWork
        Control.CheckForIllegalCrossThreadCalls = False
        ' The list is read and its status column written on the form's own thread. An exception
        ' from any cleaner ends the loop at that item. BackgroundWorker passes it to
        ' RunWorkerCompleted as e.Error, which shows it.
        Me.Invoke(New MethodInvoker(AddressOf clean_without_bgworker))
    End Sub

    ''' <summary>
    ''' GetBaseException unwraps the exception to the innermost one, so the message box shows the
    ''' cleaner's own message rather than a wrapper's.
    ''' </summary>
    Private Sub bg_worker_cleaner_normal_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_cleaner_normal.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.GetBaseException().Message, MsgBoxStyle.Critical, "Error")
        End If
        ' The controls come back on the timer's first tick, not immediately, so enable_all runs
        ' after this handler returns.
        Timer_load.Enabled = True
    End Sub

    Private Sub Timer_load_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_load.Tick
        enable_all()
        ' Turning the timer off here makes it fire only once for each completed clean.
        Timer_load.Enabled = False
    End Sub
End Class
