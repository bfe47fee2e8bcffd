' Finds junk files on a chosen drive or folder and then deletes them or sends them to the Recycle
' Bin. The scan methods walk the folders on the UI thread and pump messages with DoEvents. For
' each step they raise the Scan event, and FormActions handles it at once, inside the RaiseEvent
' call. A "Current Path" step writes the path into TextBoxPath, whose TextChanged handler tests
' the file against the extension list loaded from ftype.dll, the name Thumbs.db and zero length,
' and adds each match to lst_dust_files. "AllDone" starts the size-counter worker, and the toolbar
' delete button starts the recycle or the permanent-delete worker, chosen by the word read from
' dmethod.dll. The scan state lives in the underscore fields, and _Cancel is the shared stop flag.
' Option Compare Text makes every "=", "<>" and Select Case string test in the class ignore case.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.Text

Public Class MainForm

#Region "Files Sections"
    ''' <summary>
    ''' TextBoxPath_TextChanged reads this as lst_dust_files.Items(i). Left at its initial 0, it
    ''' names the first listed item, so txt_dust_file shows that item rather than the newest one.
    ''' </summary>
    Dim i As Integer = 0
#End Region
#Region "Delete Method section"
    ''' <summary>
    ''' Plain text holding one word, "recycle" or "permanant". load_delete_settings reads it and
    ''' rewrites it.
    ''' </summary>
    Dim delete_method_file As String = My.Application.Info.DirectoryPath & "\dmethod.dll"
    ''' <summary>
    ''' Raw text read from delete_method_file, untrimmed. lbl_delete_method gets this value, and
    ''' ToolStripButton1_Click trims and lower-cases the label before comparing.
    ''' </summary>
    Dim delete_method As String
#End Region

    Dim temp_path As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Temp"
    ''' <summary>
    ''' Flipped on every column click. The first click passes False to ListViewItemComparer.
    ''' </summary>
    Private _Ascending As Boolean = True
    ''' <summary>
    ''' One-based VB Collection of the roots of ready drives, such as "C:\", in the order
    ''' DriveInfo.GetDrives returns them. ComboBoxDrive is filled in the same order, so combo index
    ''' n maps to _Drives(n + 1).
    ''' </summary>
    Private _Drives As New Collection
    ''' <summary>
    ''' Stop flag for a scan. Cancel, StopScan and cancel_search set it, and ClearVariables clears
    ''' it when a scan starts. The scan methods test it before recursing, so setting it unwinds the
    ''' recursion at the next check.
    ''' </summary>
    Private _Cancel As Boolean
    ''' <summary>
    ''' True here, so every "Current Path" event writes into TextBoxPath. File matching depends on
    ''' that, because it runs in TextBoxPath's TextChanged handler.
    ''' </summary>
    Private _DisplayPath As Boolean = True
    ''' <summary>
    ''' Set False in Load. While False, ReportError shows no prompt.
    ''' </summary>
    Private _DisplayPathViolations As Boolean
    Private _DriveReady As Boolean
    ''' <summary>
    ''' While False, the scan loops skip the attribute reads and bump only the totals.
    ''' </summary>
    Private _EnableStats As Boolean
    Private _Joliet As Boolean
    ''' <summary>
    ''' Set False in Load. While False, ReportError writes nothing to Path.log.
    ''' </summary>
    Private _LogPathViolations As Boolean
    ''' <summary>
    ''' _ScanDrive and _ScanFolder pick the mode. Load sets drive mode, and ScanFolder's
    ''' file-listing condition depends on which flag is set.
    ''' </summary>
    Private _ScanDrive As Boolean
    Private _ScanFolder As Boolean
    Private _UDFJoliet As Boolean
    ''' <summary>
    ''' Name-length limit, set to 260 in Load. Any single file or folder name longer than this is
    ''' passed to ReportError.
    ''' </summary>
    Private _AllowedLength As Integer
    Private _CompressedFiles As Integer
    Private _CompressedFolders As Integer
    ''' <summary>
    ''' Maximum for the frm_progress folder bar. ScanDrive sets it from the number of top-level
    ''' folders, and ClearVariables resets it to 100.
    ''' </summary>
    Private _FBMax As Integer
    ''' <summary>
    ''' Current position for the same bar. It is the count of top-level folders scanned so far.
    ''' </summary>
    Private _FBValue As Integer
    Private _FolderCount As Integer
    Private _HiddenFiles As Integer
    Private _HiddenFolders As Integer
    ''' <summary>
    ''' Combo index from the last drive change. It is zero-based, unlike _Drives.
    ''' </summary>
    Private _Index As Integer
    Private _NormalFiles As Integer
    Private _NormalFolders As Integer
    Private _SystemFiles As Integer
    Private _SystemFolders As Integer
    Private _TotalFiles As Integer
    Private _TotalFolders As Integer
    Private _BrowsedFolder As String
    ''' <summary>
    ''' Last path reported to FormActions. After every event FormActions checks its length against
    ''' 255.
    ''' </summary>
    Private _CurrentPath As String
    ''' <summary>
    ''' Drive root in the DriveInfo.Name form, such as "D:\". ObtainDriveType and GetDriveType
    ''' compare against it, and ScanFolder compares it with parent paths.
    ''' </summary>
    Private _Drive As String
    Private _DriveType As String
    Private _RootFolder As String
    Private _SelectedFolder As String

    ''' <summary>
    ''' Raised synchronously from the scan methods. Load subscribes FormActions, so each RaiseEvent
    ''' runs the UI update before the scan continues.
    ''' </summary>
    Public Event Scan As EventHandler(Of ScanEventArgs)

    ''' <summary>
    ''' Disposed in MainForm_Closing.
    ''' </summary>
    Private _ATimer As New System.Timers.Timer
    ''' <summary>
    ''' Extension list of plain-text lines in the form "extension;description". load_selected_files
    ''' reads it into lv_files2, and restore_extenstion rewrites it from RichTextBox1.
    ''' </summary>
    Private txtFile As String = My.Application.Info.DirectoryPath & "\ftype.dll"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after the designer has built the controls.
        Application.EnableVisualStyles()
    End Sub

#Region "General Sub Procedures and Functions"

    ''' <summary>
    ''' Runs on every activation. Unless frm_pw.txt_validate already reads "ok", it reads the
    ''' Islocked registry value, passes it through frm_pw.SimpleEncrypt into txt_original, and shows
    ''' frm_pw instead of this form when the result is not blank.
    ''' </summary>
    Private Sub MainForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If frm_pw.txt_validate.Text <> "ok" Then
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing)))
            ' A blank result lets the main form show directly with its taskbar button.
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                Me.ShowInTaskbar = True
            Else
                frm_pw.Show()
                Me.Hide()
            End If
        Else
            Me.Show()
            frm_pw.Hide()
            Me.ShowInTaskbar = True
        End If
        ' Re-read on each activation, so a delete method changed in frm_options shows up when this
        ' form is activated again.
        load_delete_settings()
    End Sub


    ''' <summary>
    ''' End stops the process at once, so nothing after the close runs.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Public Sub check_os()
        ' Mid is one-based and takes 9 characters from position 11. For "Microsoft Windows 7
        ' Professional", "Microsoft " fills positions 1 to 10, so the slice is "Windows 7". Any
        ' other slice shows the error and ends the process.
        Dim OsName As String = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))
        If OsName = Trim(LCase("windows 7")) Then
        Else
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical, "Error")
            End
        End If
    End Sub
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, ShowInTaskbar set in Activated recreates the window and raises Load again.
        Static loaded As Boolean
        If loaded Then Exit Sub
        loaded = True

        ' Runs before anything else, so the process ends on another OS before any list is loaded.
        check_os()
        ' Fills lv_files2 before any scan can run, because TextBoxPath_TextChanged matches files
        ' against it.
        load_extension()
        Dim ver, mnr, ApplicationTitle, VersionStamp As String
        Dim nCount As Integer
        Dim Admin As Boolean

        'Check for Admin privileges

        My.User.InitializeWithWindowsUser()
        ' Checks the Windows user filled in by InitializeWithWindowsUser against the built-in
        ' Administrators role.
        If Not My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then
            MessageBox.Show("You must be logged as a user with Administrator privileges to run this program. " &
                vbCrLf & My.Application.Info.Title & " will now close.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        End If

        ver = My.Application.Info.Version.Major.ToString
        mnr = My.Application.Info.Version.Minor.ToString
        ApplicationTitle = My.Application.Info.Title
        VersionStamp = ver & "." & mnr

        ' Only ready drives are listed, so a drive with no media gets no combo entry.
        _Drives = GetDriveLetters()

        ComboBoxDrive.Items.Clear()
        For nCount = 1 To _Drives.Count Step 1
            ComboBoxDrive.Items.Add(_Drives(nCount))
        Next

        ' Setting index 0 raises SelectedIndexChanged, which runs ChangeDrive and GetDriveInfo for
        ' the first drive. It needs at least one ready drive in the list.
        ComboBoxDrive.SelectedIndex = 0

        'Show the drive space description.
        ChangeDrive()

        ' Added once here. Load's static guard stops a second Load from adding another handler,
        ' which would run FormActions twice per event.
        AddHandler Scan, AddressOf FormActions

        'Shows path currently being scanned and error paths will be shown here.
        TextBoxPath.Visible = True

        'Disable Remove From List Button
        Buttonremove.Enabled = False

        'Disable Browse Button
        ButtonBrowse.Enabled = False
        'Default selection is Drive
        RadioButtonDrive.Checked = True
        RadioButtonFolder.Checked = False

        TextBoxPath.Enabled = True

        ' With both Joliet flags False, ReportError keeps its "Joliet"/"64" wording.
        _Joliet = False
        _UDFJoliet = False
        ' Names longer than 260 characters are reported. Paths longer than 255 are checked
        ' separately in FormActions.
        _AllowedLength = 260
        _LogPathViolations = False
        _DisplayPathViolations = False
        _ScanDrive = True
        _ScanFolder = False

        ' Deleted at start-up, so ReportError's appends only ever cover the current run.
        If File.Exists(My.Application.Info.DirectoryPath & "\Path.log") Then File.Delete(My.Application.Info.DirectoryPath & "\Path.log")
        ' Fills the drive description box for the drive that ChangeDrive chose.
        GetDriveInfo(_Drive)

    End Sub
    ''' <summary>
    ''' Cancel sets _Cancel before it returns, so the DoEvents loop ends on its first test. Setting
    ''' the flag makes any scan still on the call stack stop at its next check.
    ''' </summary>
    Private Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Not _Cancel Then
            Cancel()
            Do Until _Cancel
                Application.DoEvents()
            Loop
        End If
        _ATimer.Dispose()
    End Sub
    ''' <summary>
    ''' Runs inside each RaiseEvent, on the same thread as the scan. Matching on the action text
    ''' ignores case under Option Compare Text.
    ''' </summary>
    Private Sub FormActions(ByVal sender As Object, ByVal e As ScanEventArgs)

        Select Case e.Action
            ' Shows the base folder being worked on: the current top-level folder for a drive
            ' scan, or the chosen folder for a folder scan.
            Case "Count"
                If Not _Cancel Then
                    If _ScanDrive Then
                        LabelRootFolder.Text = "Current Base Folder: " & _RootFolder
                    ElseIf _ScanFolder Then
                        LabelRootFolder.Text = "Current Base Folder: " & _SelectedFolder

                    End If
                End If

            ' Sent once after the walk, even when it was cancelled. It resets the frm_progress bar
            ' before deciding what else to show.
            Case "AllDone"

                Application.DoEvents()
                frm_progress.ProgressBarFolders.Value = 0
                frm_progress.ProgressBarFolders.Style = ProgressBarStyle.Blocks

                If Not _Cancel Then
                    ' Writing this text to TextBoxPath also raises TextBoxPath_TextChanged, so the
                    ' summary line passes through the file matcher and bumps lbl_scanned.
                    _CurrentPath = "Total Files found: " & lst_dust_files.Items.Count.ToString

                    TextBoxPath.Text = _CurrentPath

                    ' Works out the total size of the listed files. Its completion handler adds
                    ' the "No Dust Files Found!" placeholder when the list is empty.
                    bg_worker_size_counter.RunWorkerAsync()
                    Me.Show()
                    Me.Enabled = True
                    frm_progress.Hide()
                Else
                    TextBoxPath.Text = ""
                End If

                'Show all controls just in case they were disabled by a Cancel operation during a scan
                Buttonremove.Enabled = False
                ButtonScan.Enabled = True

                ' Re-enables the controls of whichever mode was used, undoing what
                ' ScanDriveOrFolder disabled.
                If _ScanDrive Then
                    ComboBoxDrive.Enabled = True
                    RadioButtonDrive.Checked = True
                    RadioButtonFolder.Enabled = True
                    RadioButtonDrive.Enabled = True

                ElseIf _ScanFolder Then
                    ButtonBrowse.Enabled = True
                    RadioButtonFolder.Checked = True
                    RadioButtonFolder.Enabled = True
                    RadioButtonDrive.Enabled = True

                End If
                Try
                    Application.DoEvents()
                Catch ex As Exception
                End Try

            Case "Progress"
                ' Both branches set Maximum to _FBMax. The range test then looks at the bar's
                ' current Value: if that lies outside 0 to _FBMax it is pinned to _FBMax,
                ' otherwise _FBValue is written. Example: with _FBMax 10 and _FBValue 3, the bar
                ' becomes 3 of 10.
                Try

                    'this was added so ProgressBarFolders.Value could be set in the Else statement below.
                    'If it's set first, if the value being assigned is larger than the the current Maximum
                    'an exception is thrown. If Maximum is set first and the value being
                    'assigned is higher than the current value of Maximum, again an error is thrown.
                    If frm_progress.ProgressBarFolders.Maximum > _FBMax Then
                        frm_progress.ProgressBarFolders.Maximum = _FBMax
                    Else
                        frm_progress.ProgressBarFolders.Maximum = _FBMax
                    End If

                    If frm_progress.ProgressBarFolders.Value > _FBMax Or frm_progress.ProgressBarFolders.Value < 0 Then
                        frm_progress.ProgressBarFolders.Value = _FBMax
                    Else
                        frm_progress.ProgressBarFolders.Value = _FBValue

                    End If

                Catch ex As Exception
                    ' Any failed assignment, such as a negative _FBMax, leaves the bar as it was.
                    ' Exit Sub then skips the path-length check below for this event.
                    Exit Sub
                End Try
            ' This TextBoxPath write is what feeds each file to TextBoxPath_TextChanged.
            Case "Current Path"
                If _DisplayPath Then
                    TextBoxPath.Text = _CurrentPath
                End If

        End Select
        ' Runs after every action, so one over-long path can raise the prompt on both its "Count"
        ' and its "Current Path" event.
        If _CurrentPath.Length > CInt(255) Then
            Dim juststop As DialogResult
            ' The full path goes in as both the path and the name.
            ReportError("Path", 255, _CurrentPath, _CurrentPath)

            juststop = MessageBox.Show("Path: " & Chr(34) & _CurrentPath & ControlChars.CrLf & ControlChars.CrLf & _CurrentPath & ControlChars.CrLf & ControlChars.CrLf & "Exceeds the Windows allowed path length of " & CInt(255).ToString, My.Application.Info.Title, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)

            ' Cancel stops the scan through StopScan. OK lets it continue.
            If juststop = Windows.Forms.DialogResult.Cancel Then
                StopScan()
            Else

            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' Resets the controls to drive mode. _Cancel is set last because ClearForm calls
    ''' ClearVariables, which sets _Cancel back to False.
    ''' </summary>
    Private Sub StopScan()
        Buttonremove.Enabled = False
        ButtonScan.Enabled = True
        ComboBoxDrive.Enabled = True
        RadioButtonDrive.Checked = True
        RadioButtonFolder.Enabled = True
        RadioButtonDrive.Enabled = True

        _EnableStats = False

        ClearForm()
        _Cancel = True

    End Sub

    ''' <summary>
    ''' Same order as StopScan: clear first, then set _Cancel so the reset in ClearVariables does
    ''' not undo it.
    ''' </summary>
    Private Sub Cancel()

        _EnableStats = False
        ClearForm()
        _Cancel = True
    End Sub
    ''' <summary>
    ''' Puts the controls back for the current mode and stops the scan. It also shows the file list
    ''' again and hides Panel_info.
    ''' </summary>
    Public Sub cancel_search()
        Buttonremove.Enabled = False
        ButtonScan.Enabled = True
        If _ScanDrive Then
            ButtonBrowse.Enabled = False
            ComboBoxDrive.Enabled = True
            RadioButtonDrive.Checked = True
            RadioButtonDrive.Enabled = True
            RadioButtonFolder.Enabled = True

        ElseIf _ScanFolder Then
            ButtonBrowse.Enabled = True
            ComboBoxDrive.Enabled = False
            RadioButtonDrive.Checked = False
            RadioButtonDrive.Enabled = True
            RadioButtonFolder.Enabled = True

        End If

        _EnableStats = False
        ClearForm()
        ' Set after ClearForm for the same reason as in StopScan.
        _Cancel = True
        Panel1.Enabled = True
        PanelSelectScan.Enabled = True
        lst_dust_files.Visible = True
        Panel_info.Visible = False


    End Sub
    ''' <summary>
    ''' Resets the counters and shows frm_progress, then runs the whole scan synchronously before
    ''' this handler returns. FormActions shows this form again on "AllDone".
    ''' </summary>
    Private Sub ButtonScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScan.Click

        frm_progress.lbl_scanned.Text = "0"
        Label_size_counter.Text = "0"
        ts_files_found.Text = "File(s) found : 0"
        ts_total_size.Text = "Estimated Size : Not Available"

        ' Empties results from any earlier scan, including the placeholder item.
        lst_dust_files.Items.Clear()

        ToolStripButton1.Enabled = True

        frm_progress.Show()
        frm_progress.Timer1.Enabled = True
        frm_progress.Timer_elapsed.Enabled = False
        frm_progress.Timer_elapsed.Enabled = True
        Me.Hide()
        ScanDriveOrFolder()


    End Sub

    ''' <summary>
    ''' Wired to Buttonremove. It drops the selected files from the list; nothing is deleted from
    ''' disk.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonremove.Click
        remove_app()

    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click

        Browse()

    End Sub

    Private Sub Browse()
        'If a folder has not been selected yes, the Desktop will be used as the initial folder.
        If _BrowsedFolder = "" Then
            FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        Else
            'If it has, it will reopen to the last folder that was selected. 
            FolderBrowserDialog1.RootFolder = _BrowsedFolder
        End If

        FolderBrowserDialog1.Description = "Browse for Folder to Scan"
        FolderBrowserDialog1.ShowDialog()

        'Set the SelectedPath value to a variable.
        _SelectedFolder = FolderBrowserDialog1.SelectedPath

        ' An empty SelectedPath means the dialog was dismissed without a choice.
        If _SelectedFolder = "" Then
            MessageBox.Show("No folder was selected. Please select a folder.", My.Application.Info.Title,
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ButtonScan.Enabled = False
        ElseIf _SelectedFolder.Length = 3 Then
            MessageBox.Show("No folder was selected. Please select a folder. Select " & Chr(34) & "Drive" & Chr(34) &
                " to scan a drive.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ButtonScan.Enabled = False
        Else
            ' The first three characters give the root in DriveInfo.Name form. For example,
            ' "D:\Photos\Raw" gives "D:\".
            _Drive = _SelectedFolder.Substring(0, 3)

            'Get drive information.
            GetDriveInfo(_Drive)

            ' Scan stays disabled when the drive is not ready.
            If _DriveReady Then
                ObtainDriveType(_Drive)
                ButtonScan.Text = "Scan"
                ButtonScan.Enabled = True
                LabelRootFolder.Text = "Current Base Folder: " & _SelectedFolder

            End If
            FolderBrowserDialog1.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' ClearForm runs first and resets the counters, _FBMax and _Cancel. This form's own
    ''' ProgressBarFolders is set here, while FormActions drives the bar on frm_progress.
    ''' </summary>
    Private Sub ScanDriveOrFolder()
        'Called when the "Scan" button is pressed

        'Clears out all values previously entered.
        ClearForm()

        ProgressBarFolders.Value = 0
        ProgressBarFolders.Maximum = 100

        If _ScanDrive Then
            'If scanning the whole drive, use the Blocks style.
            ProgressBarFolders.Style = ProgressBarStyle.Blocks

            ' Re-reads readiness, because media may have been removed since the drive was picked.
            ObtainDriveType(_Drive)
            If _DriveReady Then
                'Disable buttons.
                ButtonScan.Enabled = False
                ButtonBrowse.Enabled = False
                ComboBoxDrive.Enabled = False
                RadioButtonFolder.Enabled = False
                RadioButtonDrive.Enabled = False
                Buttonremove.Enabled = True
                'Update the Display
                ButtonScan.Text = "Scan " & _Drive
                LabelRootFolder.Text = "Current Base Folder: " & _Drive
                ' Synchronous. It returns after ScanDrive has raised "AllDone".
                ScanDrive(_Drive)

            ElseIf Not _DriveReady Then
                'Disable buttons.
                ButtonScan.Enabled = False
                ButtonBrowse.Enabled = False
                ComboBoxDrive.Enabled = True
                RadioButtonFolder.Enabled = False
                RadioButtonDrive.Enabled = False
                Buttonremove.Enabled = False

                'Update the Display
                ButtonScan.Text = "Scan " & _Drive
                LabelRootFolder.Text = "Current Base Folder: " & _Drive

            End If

        ElseIf _ScanFolder Then

            If _SelectedFolder = "" Then

                MessageBox.Show("Please select a folder.", My.Application.Info.Title,
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'Change progress bar style to Marquee.
            ProgressBarFolders.Style = ProgressBarStyle.Marquee

            ' Re-derives the root from the chosen folder, the same way Browse does.
            _Drive = _SelectedFolder.Substring(0, 3)

            'Get drive information.
            GetDriveInfo(_Drive)

            'Get the type of drive.
            ObtainDriveType(_Drive)

            If _DriveReady Then
                'Disable buttons.
                ButtonScan.Enabled = False
                ComboBoxDrive.Enabled = False
                Buttonremove.Enabled = True
                ButtonBrowse.Enabled = False
                RadioButtonFolder.Enabled = False
                RadioButtonDrive.Enabled = False


                'Update the Display
                ButtonScan.Text = "Scan"
                LabelRootFolder.Text = "Current Base Folder: " & _SelectedFolder
                Application.DoEvents()

                ' Synchronous. ScanSelectedFolder raises "AllDone" itself when the walk ends.
                ScanSelectedFolder(_SelectedFolder)

            ElseIf Not _DriveReady Then
                'Disable buttons.
                ButtonScan.Enabled = False
                ComboBoxDrive.Enabled = True
                Buttonremove.Enabled = False
                ButtonBrowse.Enabled = True


                'Update the Display
                ButtonScan.Text = "Scan"
                LabelRootFolder.Text = "Current Base Folder: " & _SelectedFolder
            End If
        End If

    End Sub

    Private Sub CheckDrive()
        'Get the type of drive.
        ObtainDriveType(_Drive)

        If _DriveReady Then
            LabelRootFolder.Text = "Current Base Folder: " & _Drive
            ButtonScan.Enabled = True
            ComboBoxDrive.Enabled = True
            Buttonremove.Enabled = False
        ElseIf Not _DriveReady Then
            LabelRootFolder.Text = "Current Base Folder: " & _Drive
            ButtonScan.Enabled = False
            ComboBoxDrive.Enabled = True
            Buttonremove.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Order matters: the labels are cleared and repainted first, then ClearVariables resets the
    ''' counters and _Cancel.
    ''' </summary>
    Private Sub ClearForm()

        'Clears previous scan information.
        ProgressBarFolders.Value = 0
        ProgressBarFolders.Style = System.Windows.Forms.ProgressBarStyle.Blocks

        ClearLabels()

        Application.DoEvents()

        ClearVariables()

    End Sub
    Private Sub ClearVariables()
        'Clearing Counting Variables and other.
        _NormalFolders = 0
        _CompressedFolders = 0
        _HiddenFolders = 0
        _SystemFolders = 0
        _TotalFolders = 0
        _NormalFiles = 0
        _CompressedFiles = 0
        _HiddenFiles = 0
        _SystemFiles = 0
        _TotalFiles = 0
        ' A Maximum of 100 keeps the bar valid for any "Progress" event raised before ScanDrive
        ' sets a real value.
        _FBMax = 100
        _FBValue = 0
        _FolderCount = 0
        _CurrentPath = ""
        _RootFolder = ""
        _DriveType = ""
        _Cancel = False

    End Sub
    ''' <summary>
    ''' Reads _Drives(_Index + 1) because the Collection is one-based and the combo index is
    ''' zero-based. For example, combo index 0 gives _Drives(1).
    ''' </summary>
    Private Sub ChangeDrive()

        _Drive = _Drives(_Index + 1).ToString()

        'Update the Base Folder to the new Drive
        _RootFolder = _Drive

        'Get the type of drive.
        ObtainDriveType(_Drive)

        If _DriveReady Then
            'Enable the buttons.
            ButtonScan.Enabled = True
            ComboBoxDrive.Enabled = True
            Buttonremove.Enabled = False
            'Update the display
            ButtonScan.Text = "Scan "
            LabelRootFolder.Text = "Current Base Folder: " & _Drive
            TextBoxPath.Text = ""

        ElseIf Not _DriveReady Then
            'Disable the buttons.
            ButtonScan.Enabled = False
            ComboBoxDrive.Enabled = True
            Buttonremove.Enabled = False
            'Update the display
            ButtonScan.Text = "Scan "
            LabelRootFolder.Text = "Current Base Folder: " & _Drive
            TextBoxPath.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Matches by root name, which ignores case under Option Compare Text. If no drive matches,
    ''' _DriveType and _DriveReady keep their earlier values.
    ''' </summary>
    Private Sub ObtainDriveType(ByVal root As String)

        Dim drives_collection() As System.IO.DriveInfo = System.IO.DriveInfo.GetDrives()
        Dim drive As System.IO.DriveInfo

        For Each drive In drives_collection

            If root = drive.Name Then
                _DriveType = drive.DriveType.ToString()
                _DriveReady = drive.IsReady
            End If
        Next

    End Sub
    ''' <summary>
    ''' The DoEvents calls repaint the cleared labels while the UI thread stays busy.
    ''' </summary>
    Private Sub ClearLabels()

        LabelRootFolder.Text = "Current Base Folder: "
        Application.DoEvents()

        TextBoxPath.Text = ""
        Try
            Application.DoEvents()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Folder-mode entry point. It reports the chosen folder, walks it recursively with ScanFolder,
    ''' then raises "AllDone".
    ''' </summary>
    Private Sub ScanSelectedFolder(ByVal folder As String)
        If _Cancel Then
            Exit Sub
        End If

        ProgressBarFolders.Style = ProgressBarStyle.Marquee

        _CurrentPath = folder
        RaiseEvent Scan(Me, New ScanEventArgs("Current Path"))
        ScanFolder(folder)
        ProgressBarFolders.Style = ProgressBarStyle.Blocks
        RaiseEvent Scan(Me, New ScanEventArgs("AllDone"))

    End Sub


    ''' <summary>
    ''' Drive-mode walk. It lists the root's own files first, then hands each top-level folder not
    ''' on the excluded-name list to ScanFolder. GetDirectories and GetFiles run before _Cancel is
    ''' checked, so an unreadable root throws before the check.
    ''' </summary>
    Private Sub ScanDrive(ByVal drive As String)
        Dim root As String
        Dim drives_array As DirectoryInfo
        Dim folders_array() As DirectoryInfo
        Dim SubFolder As DirectoryInfo
        Dim files_array() As String
        Dim strFile As String
        Dim lngLength As Integer
        Dim strName As String

        root = drive
        drives_array = New DirectoryInfo(root)
        folders_array = drives_array.GetDirectories("*.*")
        files_array = Directory.GetFiles(root)


        If _Cancel Then
            root = ""
            drives_array = Nothing
            folders_array = Nothing
            strFile = ""
            SubFolder = Nothing
            files_array = Nothing
            Exit Sub
        Else

            root = drive


            If root = drive Then

                ' Call the function to get the type of this drive letter.
                GetDriveType(root)

                For Each strFile In files_array

                    strName = Path.GetFileName(strFile.ToString)
                    lngLength = strName.Length

                    ' Checks only the file's name, not its full path.
                    If lngLength > _AllowedLength Then ReportError("File", lngLength, strFile.ToString, strName)

                    Application.DoEvents()


                    If _EnableStats Then


                        ' The branches are tried in order, so each file falls into exactly one. A
                        ' file with Hidden, System and Compressed all set counts in all three
                        ' tallies, while a Hidden and Compressed file counts only as hidden.
                        If (File.GetAttributes(strFile) And (FileAttributes.Hidden Or
                         FileAttributes.System Or FileAttributes.Compressed)) = (FileAttributes.Hidden Or FileAttributes.System Or FileAttributes.Compressed) Then
                            _CompressedFiles += 1
                            _HiddenFiles += 1
                            _SystemFiles += 1
                            _TotalFiles += 1
                        ElseIf (File.GetAttributes(strFile) And (FileAttributes.Hidden Or
                            FileAttributes.System)) = (FileAttributes.Hidden Or FileAttributes.System) Then
                            _HiddenFiles += 1
                            _SystemFiles += 1
                            _TotalFiles += 1

                        ElseIf (File.GetAttributes(strFile) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                            _HiddenFiles += 1
                            _TotalFiles += 1

                        ElseIf (File.GetAttributes(strFile) And FileAttributes.System) = FileAttributes.System Then
                            _SystemFiles += 1
                            _TotalFiles += 1

                        ElseIf (File.GetAttributes(strFile) And FileAttributes.Compressed) = FileAttributes.Compressed Then
                            _CompressedFiles += 1
                            _TotalFiles += 1

                        Else
                            _NormalFiles += 1
                            _TotalFiles += 1

                        End If
                    Else
                        _TotalFiles = 1

                    End If

                    ' "Count" updates the base-folder label. "Current Path" writes the file path
                    ' to TextBoxPath, which is where the file gets matched.
                    RaiseEvent Scan(Me, New ScanEventArgs("Count"))
                    _CurrentPath = strFile
                    RaiseEvent Scan(Me, New ScanEventArgs("Current Path"))
                    Application.DoEvents()
                Next
            End If

            _FolderCount = 0

            If drives_array.GetDirectories("*.*").Length >= 0 Then
                ' A fixed drive takes two off the folder count. For example, 12 top-level folders
                ' on a fixed drive give a maximum of 10, and on removable media 12.
                If _DriveType <> "Fixed" Then
                    _FBMax = folders_array.Length
                Else
                    _FBMax = folders_array.Length - 2
                End If


                For Each SubFolder In folders_array

                    Application.DoEvents()

                    strName = SubFolder.Name
                    lngLength = strName.Length

                    If lngLength > _AllowedLength Then ReportError("Folder", lngLength, SubFolder.FullName, strName)

                    ' InStr with CompareMethod.Text looks for these names anywhere in the full
                    ' path, ignoring case. So "D:\MyRECYCLERStuff" is skipped as well as
                    ' "D:\RECYCLER".
                    If InStr(SubFolder.FullName, "System Volume Information", CompareMethod.Text) = 0 And
                        InStr(SubFolder.FullName, "RECYCLER", CompareMethod.Text) = 0 And
                        InStr(SubFolder.FullName, "AntiPhishing", CompareMethod.Text) = 0 Then

                        If _EnableStats Then
                            If (SubFolder.Attributes And (FileAttributes.Hidden Or
                                 FileAttributes.System Or FileAttributes.Compressed)) = (FileAttributes.Hidden Or
                                 FileAttributes.System Or FileAttributes.Compressed) Then
                                _CompressedFolders += 1
                                _HiddenFolders += 1
                                _SystemFolders += 1
                                _TotalFolders += 1
                            ElseIf (SubFolder.Attributes And (FileAttributes.Hidden Or
                                    FileAttributes.System)) = (FileAttributes.Hidden Or
                                    FileAttributes.System) Then
                                _HiddenFolders += 1
                                _SystemFolders += 1
                                _TotalFolders += 1

                            ElseIf (SubFolder.Attributes And FileAttributes.System) = FileAttributes.System Then
                                _SystemFolders += 1
                                _TotalFolders += 1

                            ElseIf (SubFolder.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then
                                _HiddenFolders += 1
                                _TotalFolders += 1

                            ElseIf (SubFolder.Attributes And FileAttributes.Compressed) = FileAttributes.Compressed Then
                                _CompressedFolders += 1
                                _TotalFolders += 1

                            Else
                                _NormalFolders += 1
                                _TotalFolders += 1

                            End If
                        Else
                            _TotalFolders += 1

                        End If
                        ' Only folders that passed the name filter are counted, so _FolderCount
                        ' cannot exceed folders_array.Length. It becomes the bar position.
                        _FolderCount += 1
                        RaiseEvent Scan(Me, New ScanEventArgs("Count"))
                        If _FolderCount <= folders_array.Length Then
                            _RootFolder = SubFolder.FullName
                            _FBValue = _FolderCount
                            RaiseEvent Scan(Me, New ScanEventArgs("Progress"))
                            Application.DoEvents()
                        End If

                        If folders_array.Length > 0 Then
                            _RootFolder = SubFolder.FullName
                        Else
                            _RootFolder = root
                        End If
                        ' Reports the folder path through "Current Path" before recursing into it.
                        _CurrentPath = SubFolder.FullName
                        RaiseEvent Scan(Me, New ScanEventArgs("Current Path"))
                        ' ScanFolder returns at once when _Cancel is set, so after a cancel this
                        ' loop still runs to the end but does no more scanning.
                        ScanFolder(_RootFolder)
                    End If
                Next

                ' Raised after a cancel too. FormActions then clears TextBoxPath instead of
                ' showing the total.
                RaiseEvent Scan(Me, New ScanEventArgs("AllDone"))

            End If
        End If

    End Sub

    ''' <summary>
    ''' Recursive walk. For a folder it may list the folder's own files, then for each subfolder not
    ''' on the excluded-name list it lists that subfolder's files and recurses into it. Any
    ''' exception not caught inside ends only the current level, and the caller goes on with its
    ''' next folder.
    ''' </summary>
    Private Sub ScanFolder(ByVal folder As String)

        Dim strFile As String
        Dim folder_array() As DirectoryInfo
        Dim file_array() As String
        Dim strName As String
        Dim lngLength As Integer
        Dim strLogTxt As String

        ' Returning before any I/O makes a cancelled walk unwind after one call per level.
        If _Cancel Then
            folder = ""
            strFile = ""
            Exit Sub
        End If

        Try
            Application.DoEvents()
        Catch doevent As Exception

        End Try

        Try
            Dim thefolder As New DirectoryInfo(folder)

            folder_array = thefolder.GetDirectories("*.*")

            ' And binds tighter than Or, so this reads (parent is the drive root And drive mode)
            ' Or folder mode. In drive mode, ScanDrive passes top-level folders such as "C:\Data",
            ' whose GetDirectoryName is "C:\", so only those list their own files here. Deeper
            ' folders get their files listed by the parent's subfolder loop. In folder mode, every
            ' folder passed in lists its own files.
            If Path.GetDirectoryName(folder) = _Drive And _ScanDrive Or _ScanFolder Then
                file_array = Directory.GetFiles(folder)

                For Each strFile In file_array

                    ' ReturnFile gives "" when the name cannot be read, which gives a length of 0.
                    strName = ReturnFile(strFile)
                    lngLength = strName.Length

                    If lngLength > _AllowedLength Then ReportError("File", lngLength, strFile, strName)
                    Application.DoEvents()

                    If _EnableStats Then
                        ' A denied attribute read leaves every counter unchanged for that file.
                        ' The "Count" and "Current Path" events below still fire.
                        Try
                            If (File.GetAttributes(strFile) And (FileAttributes.Hidden Or
                                                 FileAttributes.System Or FileAttributes.Compressed)) = (FileAttributes.Hidden Or FileAttributes.System Or FileAttributes.Compressed) Then
                                _CompressedFiles += 1
                                _HiddenFiles += 1
                                _SystemFiles += 1
                                _TotalFiles += 1
                            ElseIf (File.GetAttributes(strFile) And (FileAttributes.Hidden Or
                                FileAttributes.System)) = (FileAttributes.Hidden Or FileAttributes.System) Then
                                _HiddenFiles += 1
                                _SystemFiles += 1
                                _TotalFiles += 1

                            ElseIf (File.GetAttributes(strFile) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                                _HiddenFiles += 1
                                _TotalFiles += 1

                            ElseIf (File.GetAttributes(strFile) And FileAttributes.System) = FileAttributes.System Then
                                _SystemFiles += 1
                                _TotalFiles += 1

                            ElseIf (File.GetAttributes(strFile) And FileAttributes.Compressed) = FileAttributes.Compressed Then
                                _CompressedFiles += 1
                                _TotalFiles += 1

                            Else
                                _NormalFiles += 1
                                _TotalFiles += 1

                            End If
                        Catch ex As UnauthorizedAccessException
                        End Try
                    Else
                        _TotalFiles += 1

                    End If
                    'Added to the drive root files
                    RaiseEvent Scan(Me, New ScanEventArgs("Count"))
                    _CurrentPath = strFile
                    Application.DoEvents()
                    RaiseEvent Scan(Me, New ScanEventArgs("Current Path"))
                Next
            End If

            For Each SubFolder As DirectoryInfo In folder_array

                ' Pumps messages once per subfolder only on removable drives.
                If _DriveType = "Removable" Then Application.DoEvents()

                If InStr(SubFolder.FullName, "System Volume Information", CompareMethod.Text) = 0 And
                    InStr(SubFolder.FullName, "RECYCLER", CompareMethod.Text) = 0 And
                        InStr(SubFolder.FullName, "AntiPhishing", CompareMethod.Text) = 0 Then
                    strName = SubFolder.Name
                    lngLength = strName.Length

                    If lngLength > _AllowedLength Then ReportError("Folder", lngLength, SubFolder.FullName, strName)

                    If _EnableStats Then

                        Try
                            If (SubFolder.Attributes And (FileAttributes.Hidden Or
                                 FileAttributes.System Or FileAttributes.Compressed)) = (FileAttributes.Hidden Or
                                 FileAttributes.System Or FileAttributes.Compressed) Then
                                _CompressedFolders += 1
                                _HiddenFolders += 1
                                _SystemFolders += 1
                                _TotalFolders += 1
                            ElseIf (SubFolder.Attributes And (FileAttributes.Hidden Or
                                    FileAttributes.System)) = (FileAttributes.Hidden Or
                                    FileAttributes.System) Then
                                _HiddenFolders += 1
                                _SystemFolders += 1
                                _TotalFolders += 1

                            ElseIf (SubFolder.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then
                                _HiddenFolders += 1
                                _TotalFolders += 1

                            ElseIf (SubFolder.Attributes And FileAttributes.System) = FileAttributes.System Then
                                _SystemFolders += 1
                                _TotalFolders += 1

                            ElseIf (SubFolder.Attributes And FileAttributes.Compressed) = FileAttributes.Compressed Then
                                _CompressedFolders += 1
                                _TotalFolders += 1

                            Else
                                _NormalFolders += 1
                                _TotalFolders += 1


                            End If
                        Catch ex As Exception
                            strLogTxt = "adf"
                        End Try
                    Else
                        _TotalFolders += 1
                    End If
                    'Added to the which folders are the roots.
                    RaiseEvent Scan(Me, New ScanEventArgs("Count"))
                    ' Lists the subfolder's files here, before recursing. If the subfolder cannot
                    ' be read, GetFiles throws and the outer Catch ends this level, skipping its
                    ' remaining subfolders.
                    Dim FASInternalFiles() As String
                    FASInternalFiles = Directory.GetFiles(SubFolder.FullName)
                    For Each strFile In FASInternalFiles
                        Application.DoEvents()

                        strName = ReturnFile(strFile)
                        lngLength = strName.Length

                        If lngLength > _AllowedLength Then ReportError("File", lngLength, strFile, strName)
                        If _EnableStats Then
                            Try

                                If (File.GetAttributes(strFile) And (FileAttributes.Hidden Or
                                                    FileAttributes.System Or FileAttributes.Compressed)) = (FileAttributes.Hidden Or FileAttributes.System Or FileAttributes.Compressed) Then
                                    _CompressedFiles += 1
                                    _HiddenFiles += 1
                                    _SystemFiles += 1
                                    _TotalFiles += 1
                                ElseIf (File.GetAttributes(strFile) And (FileAttributes.Hidden Or
                                        FileAttributes.System)) = (FileAttributes.Hidden Or FileAttributes.System) Then
                                    _HiddenFiles += 1
                                    _SystemFiles += 1
                                    _TotalFiles += 1

                                ElseIf (File.GetAttributes(strFile) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                                    _HiddenFiles += 1
                                    _TotalFiles += 1

                                ElseIf (File.GetAttributes(strFile) And FileAttributes.System) = FileAttributes.System Then
                                    _SystemFiles += 1
                                    _TotalFiles += 1

                                ElseIf (File.GetAttributes(strFile) And FileAttributes.Compressed) = FileAttributes.Compressed Then
                                    _CompressedFiles += 1
                                    _TotalFiles += 1

                                Else
                                    _NormalFiles += 1
                                    _TotalFiles += 1

                                End If
                            Catch ex As Exception
                                strLogTxt = "adf"
                            End Try
                        Else
                            _TotalFiles += 1

                        End If
                        RaiseEvent Scan(Me, New ScanEventArgs("Count"))
                        _CurrentPath = strFile
                        RaiseEvent Scan(Me, New ScanEventArgs("Current Path"))
                        Application.DoEvents()
                    Next

                    If InStr(SubFolder.FullName, "System Volume Information", CompareMethod.Text) = 0 And
                        InStr(SubFolder.FullName, "RECYCLER", CompareMethod.Text) = 0 And
                        InStr(SubFolder.FullName, "AntiPhishing", CompareMethod.Text) = 0 Then

                        ' Checked before each recursion. Exit Sub abandons the remaining siblings
                        ' at this level once a cancel is seen.
                        If Not _Cancel Then
                            ScanFolder(SubFolder.FullName)

                        Else

                            Exit Sub
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            ' Reached on any error at this level, such as a denied GetDirectories call. The caller
            ' carries on with its next folder.
            strLogTxt = "adf"
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Same name match as ObtainDriveType, but it sets only _DriveType and leaves _DriveReady
    ''' alone.
    ''' </summary>
    Private Sub GetDriveType(ByVal strRoot As String)
        Dim drives_array() As System.IO.DriveInfo = System.IO.DriveInfo.GetDrives()
        Dim drive As System.IO.DriveInfo

        For Each drive In drives_array
            If strRoot = drive.Name Then _DriveType = drive.DriveType.ToString()
        Next
    End Sub

    ''' <summary>
    ''' Scales by powers of 1024 and keeps two decimals. For example, 1536 gives "1.50 KB" and
    ''' 3145728 gives "3.00 MB". Negative values, and fractions between the whole-number ranges such
    ''' as 1023.5, reach Case Else and give "".
    ''' </summary>
    Public Shared Function FormatBytes(ByVal bytes As Double) As String

        Dim result As Double

        Select Case bytes
            Case Is >= CDbl(1073741824)

                result = bytes / CDbl(1073741824)
                Return FormatNumber(result, 2) & " GB"

            Case CDbl(1048576) To CDbl(1073741823)

                result = bytes / CDbl(1048576)
                Return FormatNumber(result, 2) & " MB"

            Case CDbl(1024) To CDbl(1048575)

                result = bytes / CDbl(1024)
                Return FormatNumber(result, 2) & " KB"

            Case 0 To CDbl(1023)

                result = bytes
                Return FormatNumber(result, 2) & " bytes"

            Case Else

                Return ""

        End Select

    End Function

    ''' <summary>
    ''' Does nothing for "" or a drive that is not ready, so the text box keeps its previous
    ''' description.
    ''' </summary>
    Private Sub GetDriveInfo(ByVal drive As String)

        Dim objDrive As DriveInfo
        Dim strFreePercent As String
        Dim strCapacity As Double

        If drive = "" Then
            Exit Sub
        Else
            objDrive = New DriveInfo(drive)
            If objDrive.IsReady Then

                'Get the Value
                If objDrive.TotalSize > 0 Then

                    ' % free
                    strCapacity = (CDbl(objDrive.TotalFreeSpace) / CDbl(objDrive.TotalSize) * 100)
                    strFreePercent = strCapacity.ToString("#") & "%"


                Else
                    strFreePercent = "0%"
                End If


                TextBoxcDriveInfo.Text =
                    "Volume Name: " & objDrive.VolumeLabel & "     Ready: " & objDrive.IsReady.ToString &
                    "     Type: " & objDrive.DriveType.ToString &
                    "     File System: " & objDrive.DriveFormat &
                    "     Total Space: " & FormatBytes(objDrive.TotalSize) &
                    "     Free Space: " & FormatBytes(objDrive.TotalFreeSpace) &
                    "     % Free: " & strFreePercent

            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the roots of ready drives, such as "C:\", in GetDrives order. Load fills the combo
    ''' from this.
    ''' </summary>
    Private Shared Function GetDriveLetters() As Collection

        ' * Dimension local variables
        Dim drives_array() As System.IO.DriveInfo = System.IO.DriveInfo.GetDrives()
        Dim drive As System.IO.DriveInfo

        Dim colDrives As New Collection

        ' * Loop through each Drive in collection
        For Each drive In drives_array
            ' * Check is Drive is ready/accessible
            If drive.IsReady Then
                ' * Add drive letter to collection
                colDrives.Add(drive.RootDirectory.ToString)
            End If
        Next
        Return colDrives
    End Function
    ''' <summary>
    ''' Uses only the first character of the argument. Its position in the upper-case alphabet must
    ''' be above 0, so "A", lower-case letters and non-letters all return "". For "C:\" the
    ''' character is "C" at index 2, and WMI is asked for Win32_LogicalDisk "C:".
    ''' </summary>
    Friend Overloads Shared Function GetVolumeSerialNumber(ByVal driveLetter As String) As String

        Dim DL As String
        Dim idx As Integer

        If driveLetter.Length > 1 Then
            driveLetter = driveLetter.Substring(0, 1)
        End If

        DL = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        idx = DL.IndexOf(driveLetter)

        If idx > 0 Then
            If driveLetter.Length = 1 Then
                Dim dObj As System.Management.ManagementObject =
                    New System.Management.ManagementObject("Win32_LogicalDisk.DeviceID=""" & driveLetter & ":""")
                Dim pd As System.Management.PropertyData

                ' Returns the first property named VolumeSerialNumber. The Return "" below covers
                ' the cases that fail the checks.
                For Each pd In dObj.Properties
                    If pd.Name = "VolumeSerialNumber" Then
                        Return pd.Value.ToString
                    End If
                Next
            End If
        End If
        Return ""
    End Function

    ''' <summary>
    ''' If the parent of the path is a drive root such as "C:\", it returns the path itself when
    ''' that folder exists, or "" otherwise. Deeper paths return their parent. For example,
    ''' "C:\Data" gives "C:\Data", and "C:\Data\Sub" gives "C:\Data".
    ''' </summary>
    Private Function ReturnFolder(ByVal folderPath As String) As String

        Try
            Dim folder As String
            Dim info As DirectoryInfo

            folder = Path.GetDirectoryName(folderPath)

            If folder.Length = 3 Then
                info = New DirectoryInfo(folderPath)
                If info.Exists Then
                    Return folderPath
                Else
                    Return ""
                End If
            Else
                Return Path.GetDirectoryName(folderPath)
            End If

        Catch ex As ArgumentException

            If _Cancel Then
                Return ""
            Else
                MessageBox.Show("An error has occurred in procedure " & Chr(34) & "ReturnFolder" & Chr(34) & vbCrLf & vbCrLf &
                    "The system returned the following information:" & vbCrLf & "Description: " &
                    ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return ""
            End If

        Catch ex As System.IO.PathTooLongException

            If _Cancel Then
                Return ""
            Else

                MessageBox.Show("An error has occurred in procedure " & Chr(34) & "ReturnFolder" & Chr(34) & vbCrLf & vbCrLf &
                    "The system returned the following information:" & vbCrLf & "Description: " &
                    ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return ""
            End If
        End Try

    End Function

    ''' <summary>
    ''' Returns the file-name part of the path. On a malformed path it gives "", with an error box
    ''' unless a cancel is under way.
    ''' </summary>
    Private Function ReturnFile(ByVal filePath As String) As String

        Try
            Return Path.GetFileName(filePath)

        Catch ex As ArgumentException

            If _Cancel Then
                Return ""
            Else
                MessageBox.Show("An error has occurred in procedure " & Chr(34) & "ReturnFile" & Chr(34) & vbCrLf & vbCrLf &
                    "The system returned the following information:" & vbCrLf & "Description: " &
                       ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return ""
            End If

        End Try

    End Function

    ''' <summary>
    ''' Returns at once once _Cancel is set, so a cancel stops further logging and prompts.
    ''' _UDFJoliet is tested after _Joliet, so when both are set the UDF wording and the 128 limit
    ''' win.
    ''' </summary>
    Public Sub ReportError(ByVal type As String, ByVal length As Integer, ByVal path As String, ByVal name As String)

        Dim lengthHelp As String = "64"
        Dim fileHelp As String = "Joliet"
        Dim juststop As Integer

        If _Cancel Then Exit Sub

        If _Joliet Then
            fileHelp = "Joliet"
            lengthHelp = "64"
        End If
        If _UDFJoliet Then
            fileHelp = "UDF with Joliet bridge"
            lengthHelp = "128"
        End If
        If _LogPathViolations Then
            Dim sw As StreamWriter = Nothing
            Try
                ' Appends to Path.log in ASCII. Load deletes the file, so it holds only this run's
                ' reports.
                sw = My.Computer.FileSystem.OpenTextFileWriter(My.Application.Info.DirectoryPath & "\Path.log", True, System.Text.Encoding.ASCII)
                sw.WriteLine(type & ": " & name)
                sw.WriteLine("Has a length of " & length.ToString)
                sw.WriteLine("Which exceeds the allowed length of " & lengthHelp & " characters.")
                sw.WriteLine("File System: " & fileHelp)
                sw.WriteLine("Path: " & path)
                ' WriteLine(vbCrLf) writes two line breaks, leaving a blank line between entries.
                sw.WriteLine(vbCrLf)
            Catch ex As IOException
                MessageBox.Show("An error has occurred in procedure " & Chr(34) & "ReportError" & Chr(34) & vbCrLf & vbCrLf &
                    "The system returned the following information:" & vbCrLf & "Description: " &
                    ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not (sw Is Nothing) Then
                    sw.Close()
                End If
            End Try
        End If

        If _DisplayPathViolations Then
            juststop = MessageBox.Show(type & ": " & name & vbCrLf & vbCrLf & "Has a length of " & length.ToString & " which exceeds the allowed length of " & lengthHelp &
                " characters for the " & fileHelp & " file system." & vbCrLf & vbCrLf & "Path: " & path, My.Application.Info.Title, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)


            ' vbCancel equals DialogResult.Cancel, so pressing Cancel stops the scan.
            If juststop = vbCancel Then
                StopScan()
            Else

            End If
        Else

        End If

    End Sub
#End Region

    Private Sub ComboBoxDrive_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxDrive.SelectedIndexChanged
        If ComboBoxDrive.Items.Count = 0 Then Exit Sub
        ' The range test uses the previous _Index, before the new selection is copied in.
        If _Index < 0 Or _Index > ComboBoxDrive.Items.Count Then Exit Sub

        _Index = ComboBoxDrive.SelectedIndex
        ChangeDrive()
        ' The item text is a root such as "C:\", the form GetDriveInfo expects.
        GetDriveInfo(ComboBoxDrive.SelectedItem.ToString())
    End Sub

    ''' <summary>
    ''' Keeps Panel1 on the right edge and Panel_info centred. The list fills the width less 18
    ''' pixels and reaches down to the status strip.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Panel1.Top = 11
        Panel1.Left = Me.Width - Panel1.Width
        Panel_info.Left = (Me.Width / 2) - (Panel_info.Width / 2)
        lst_dust_files.Left = 6
        lst_dust_files.Top = 160

        lst_dust_files.Width = Me.Width - 18

        lst_dust_files.Height = StatusStrip2.Top - 165

        TextBoxPath.Left = 6
        TextBoxPath.Width = Me.Width - 18
    End Sub

#Region "Files Sections"

    ''' <summary>
    ''' Runs for every text change, including the clear to "" and the summary line, so lbl_scanned
    ''' counts path updates rather than files. Each match becomes one list row: the text is the full
    ''' path, column 1 the description, column 2 the formatted size and column 3 the raw byte count
    ''' that calculate_size adds up.
    ''' </summary>
    Private Sub TextBoxPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPath.TextChanged
        frm_progress.lbl_scanned.Text = CStr(Val(frm_progress.lbl_scanned.Text) + 1)
        Dim lvi As ListViewItem
        Dim fileSize As Double
        Try
            lvi = New ListViewItem
            For Each ext As ListViewItem In lv_files2.Items
                ' FileInfo.Extension includes the dot, so an entry in ftype.dll must too. For
                ' example, ".tmp" matches "a.TMP", but "tmp" matches nothing.
                If LCase(Trim(My.Computer.FileSystem.GetFileInfo(TextBoxPath.Text).Extension.ToString)) = LCase(Trim(ext.Text)) Then
                    lvi.Text = TextBoxPath.Text
                    Try
                        ' The icon is stored under the full path as its key, so the row can refer
                        ' to it by ImageKey. A failed icon lookup still lists the file, only
                        ' without an icon.
                        ImageList1.Images.Add(lvi.Text, System.Drawing.Icon.ExtractAssociatedIcon(lvi.Text))
                        lvi.ImageKey = lvi.Text
                    Catch ex As Exception
                    End Try
                    fileSize = FileLen(TextBoxPath.Text)
                    If LCase(Trim(My.Computer.FileSystem.GetFileInfo(lvi.Text).Extension)) = LCase(Trim(ext.Text)) Then lvi.SubItems.Add(ext.SubItems(1).Text)
                    lvi.SubItems.Add(FormatBytes(fileSize))
                    lvi.SubItems.Add(CStr(fileSize))
                    lst_dust_files.Items.Add(lvi)
                    ' Running total kept as text and read back with Val.
                    Label_size_counter.Text = CStr(Val(Label_size_counter.Text) + fileSize)
                    ts_total_size.Text = "Estimated Size : " & FormatBytes(CDbl(Label_size_counter.Text))
                    txt_dust_file.Text = lst_dust_files.Items(i).Text
                End If
            Next

            ' A file named Thumbs.db, in any letter case, is listed whatever its extension.
            If LCase(Trim(My.Computer.FileSystem.GetFileInfo(TextBoxPath.Text).Name.ToString)) = LCase(Trim("Thumbs.db")) Then
                lvi.Text = TextBoxPath.Text
                Try
                    ImageList1.Images.Add(lvi.Text, System.Drawing.Icon.ExtractAssociatedIcon(lvi.Text))
                    lvi.ImageKey = lvi.Text
                Catch ex As Exception
                End Try
                fileSize = FileLen(TextBoxPath.Text)
                lvi.SubItems.Add("Thumbnail DB File")
                lvi.SubItems.Add(FormatBytes(fileSize))
                lvi.SubItems.Add(CStr(fileSize))
                lst_dust_files.Items.Add(lvi)
                Label_size_counter.Text = CStr(Val(Label_size_counter.Text) + fileSize)
                ts_total_size.Text = "Estimated Size : " & FormatBytes(CDbl(Label_size_counter.Text))
                txt_dust_file.Text = lst_dust_files.Items(i).Text
            End If

            ' Empty files are listed as a third, separate check. Text that is not a readable file
            ' path makes one of these calls throw, and the outer Catch drops it without adding
            ' anything.
            If FileLen(TextBoxPath.Text) = 0 Then
                lvi.Text = TextBoxPath.Text
                Try
                    ImageList1.Images.Add(lvi.Text, System.Drawing.Icon.ExtractAssociatedIcon(lvi.Text))
                    lvi.ImageKey = lvi.Text
                Catch ex As Exception
                End Try
                fileSize = FileLen(TextBoxPath.Text)
                lvi.SubItems.Add("0 Byte File")
                lvi.SubItems.Add(FormatBytes(fileSize))
                lvi.SubItems.Add(CStr(fileSize))
                lst_dust_files.Items.Add(lvi)
                Label_size_counter.Text = CStr(Val(Label_size_counter.Text) + fileSize)
                ts_total_size.Text = "Estimated Size : " & FormatBytes(CDbl(Label_size_counter.Text))
                txt_dust_file.Text = lst_dust_files.Items(i).Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Permanent delete. The whole loop is marshalled to the UI thread with Invoke, so the worker
    ''' thread just waits for it. It walks a copy of the items so that item.Remove does not disturb
    ''' the loop.
    ''' </summary>
    Private Sub bg_worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker.DoWork
        ' Mono draws with libgdiplus, which breaks when two threads draw, so the list work runs
        ' on the form's own thread.
        Me.Invoke(CType(Sub()
        Control.CheckForIllegalCrossThreadCalls = False
        Dim attr As FileAttributes
        For Each item As ListViewItem In New ArrayList(lst_dust_files.Items)
            Try
                ' Resets the attributes to Normal first, clearing ReadOnly before DeleteFile.
                attr = FileAttributes.Normal
                File.SetAttributes(item.Text, attr)
                My.Computer.FileSystem.DeleteFile(item.Text)
                ' Set before item.Remove, so it counts the current item. With 3 items left, the
                ' first deletion shows 3.
                ts_files_found.Text = "File(s) Remaining : " & CStr(lst_dust_files.Items.Count)
                ts_total_size.Text = "Estimated Size : Not Available"
                ' A file whose delete throws keeps its row until the completion handler clears the
                ' list.
                item.Remove()
            Catch ex As Exception
            End Try
        Next
                        End Sub, MethodInvoker))
    End Sub

    ''' <summary>
    ''' Clears the whole list and reports success, including any rows whose delete failed.
    ''' </summary>
    Private Sub bg_worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker.RunWorkerCompleted
        Try
            lst_dust_files.Items.Clear()
            MsgBox("Files Deleted Successfully!", MsgBoxStyle.Information, "Information")
            ts_files_found.Text = "File(s) found : 0"
            ts_total_size.Text = "Estimated Size : Not Available"
        Catch ex As Exception
            MsgBox("Files Deleted Successfully!", MsgBoxStyle.Information, "Information")
            lst_dust_files.Items.Clear()
            txt_dust_file.Text = ""
            ts_files_found.Text = "File(s) found : 0"
            ts_total_size.Text = "Estimated Size : Not Available"
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim answer As String
        Try
            ' Only a No answer leaves without deleting.
            answer = MsgBox("Are you sure! Do you want to delete this files?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm")
            If Not answer = vbNo Then
                ' Only the first item decides. The placeholder row shows a message; a real file
                ' starts one worker chosen by the delete method, and Exit For stops a second
                ' RunWorkerAsync call.
                For Each item As ListViewItem In lst_dust_files.Items
                    If item.Text <> "No Dust Files Found!" Then
                        If Trim(LCase(lbl_delete_method.Text)) = "recycle" Then
                            bg_worker_recycle_bin.RunWorkerAsync()
                        Else
                            bg_worker.RunWorkerAsync()
                        End If
                        Exit For
                    Else
                        MsgBox("No files were found!", MsgBoxStyle.Information, "Information")
                    End If
                Next
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Walks a copy of the selection so the removals do not upset the loop. The placeholder row is
    ''' kept, and the size total is then worked out again.
    ''' </summary>
    Private Sub remove_app()
        For Each item As ListViewItem In New ArrayList(lst_dust_files.SelectedItems)
            If item.Text <> "No Dust Files Found!" Then lst_dust_files.Items.Remove(item)
        Next
        bg_worker_size_counter.RunWorkerAsync()
    End Sub

    Private Sub lst_dust_files_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_dust_files.ColumnClick
        If _Ascending Then
            _Ascending = False
        Else
            _Ascending = True
        End If
        ' Any column click flips the direction, whichever column was clicked before.
        lst_dust_files.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    Private Sub lst_dust_files_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_dust_files.SelectedIndexChanged
        ' Only a selected real file enables the buttons. This handler leaves them as they are
        ' otherwise.
        For Each item As ListViewItem In lst_dust_files.SelectedItems
            If item.Text <> "No Dust Files Found!" Then
                Buttonremove.Enabled = True
                ToolStripButton1.Enabled = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each line with exactly one ";" becomes a row. For example, ".tmp;Temporary File" gives the
    ''' text ".tmp" and SubItems(1) "Temporary File". The valid rows read before a restore stay in
    ''' lv_files2, because the rewritten file is not read again here.
    ''' </summary>
    Public Sub load_selected_files()
        lv_files2.Items.Clear()
        Dim parts() As String
        If File.Exists(txtFile) Then
            Dim restore_needed As Boolean = False
            Using reader As New StreamReader(txtFile)
                Do While Not reader.EndOfStream
                    Dim line As String = reader.ReadLine()
                    parts = line.Split(";"c)
                    If parts.Length = 2 Then
                        lv_files2.Items.Add(New ListViewItem(parts))
                    Else
                        ' A line without exactly one ";" rewrites ftype.dll from the
                        ' RichTextBox1 defaults once the file is closed; reading carries on.
                        restore_needed = True
                    End If
                Loop
            End Using
            If restore_needed Then
                restore_extenstion()
            End If
        Else
            ' With no file present, RichTextBox1 is written out and lv_files2 stays empty until
            ' the next load.
            RichTextBox1.SaveFile(txtFile)
        End If
    End Sub

    ''' <summary>
    ''' A missing or zero-length ftype.dll is rebuilt from RichTextBox1 before loading. Load calls
    ''' this before the list has any rows.
    ''' </summary>
    Public Sub load_extension()
        If Not My.Computer.FileSystem.FileExists(txtFile) Then
            restore_extenstion()
            load_selected_files()
        ElseIf lv_files2.Items.Count = 0 And FileLen(txtFile) = 0 Then
            restore_extenstion()
            load_selected_files()
        Else
            load_selected_files()
        End If
    End Sub

    ''' <summary>
    ''' Saved as plain text so the lines keep the "extension;description" form. A failed write
    ''' is shown.
    ''' </summary>
    Public Sub restore_extenstion()
        Try
            ' The plain-text stream type is needed here because SaveFile without a type writes
            ' rich text.
            RichTextBox1.SaveFile(txtFile, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Error")
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' This form is disabled while frm_options is open. The options form is expected to enable
        ' it again.
        Me.Enabled = False
        frm_options.Visible = True
    End Sub

#End Region
#Region "Delete Method section"

    ''' <summary>
    ''' Accepts "recycle" or "permanant" after trimming, in any letter case. The label keeps the
    ''' text as read. Anything else, or a failed read, resets the file and the label to "recycle".
    ''' </summary>
    Public Sub load_delete_settings()
        Try
            delete_method = My.Computer.FileSystem.ReadAllText(delete_method_file)
            If Trim(LCase(delete_method)) = "recycle" Then
                lbl_delete_method.Text = delete_method
            ElseIf Trim(LCase(delete_method)) = "permanant" Then
                lbl_delete_method.Text = delete_method
            Else
                My.Computer.FileSystem.WriteAllText(delete_method_file, "recycle", False)
                lbl_delete_method.Text = "recycle"
            End If
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(delete_method_file, "recycle", False)
            lbl_delete_method.Text = "recycle"
        End Try
    End Sub

#End Region
#Region "Recycle Bin Background Worker"

    ''' <summary>
    ''' Same Invoke pattern and item copy as bg_worker_DoWork. Here each file goes to the Recycle
    ''' Bin, and a file that fails keeps its row.
    ''' </summary>
    Private Sub bg_worker_recycle_bin_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_recycle_bin.DoWork
        ' Mono draws with libgdiplus, which breaks when two threads draw, so the list work runs
        ' on the form's own thread.
        Me.Invoke(CType(Sub()
        Control.CheckForIllegalCrossThreadCalls = False
        For Each item As ListViewItem In New ArrayList(lst_dust_files.Items)
            Try
                ' OnlyErrorDialogs shows the shell's error prompts but no progress dialog.
                ' Files go to the Recycle Bin rather than being removed. (Mono's My.Computer.FileSystem
                ' proxy passes these options on to DeleteDirectory, so FileIO.FileSystem is called.)
                FileIO.FileSystem.DeleteFile(item.Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                item.Remove()
            Catch ex As Exception
            End Try
        Next
                        End Sub, MethodInvoker))
    End Sub

    ''' <summary>
    ''' Clears the whole list and reports success, as the permanent-delete completion does.
    ''' </summary>
    Private Sub bg_worker_recycle_bin_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_recycle_bin.RunWorkerCompleted
        Try
            lst_dust_files.Items.Clear()
            MsgBox("Files Deleted Successfully!", MsgBoxStyle.Information, "Information")
        Catch ex As Exception
            MsgBox("Files Deleted Successfully!", MsgBoxStyle.Information, "Information")
            lst_dust_files.Items.Clear()
            txt_dust_file.Text = ""
        End Try
    End Sub

#End Region
#Region "Size Counter"

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        bg_worker_size_counter.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Adds up column 3, the raw byte count, into TextBox1 as text. An item with no fourth column,
    ''' such as the "No Dust Files Found!" placeholder, throws, and the Catch ends the sum at that
    ''' point.
    ''' </summary>
    Public Sub calculate_size()
        Try
            ' This count includes the placeholder row when it is present.
            ts_files_found.Text = "File(s) found : " & CStr(lst_dust_files.Items.Count)
            ts_total_size.Text = "Estimated Size : Calculating Please Wait..!"
            Control.CheckForIllegalCrossThreadCalls = False
            TextBox1.Text = "0"
            For Each item As ListViewItem In lst_dust_files.Items
                lbl_bytes_count.Text = item.SubItems(3).Text
                TextBox1.Text = CStr(Val(TextBox1.Text) + Val(item.SubItems(3).Text))
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bg_worker_size_counter_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker_size_counter.DoWork
        ' Mono draws with libgdiplus, which breaks when two threads draw, so the list work runs
        ' on the form's own thread.
        Me.Invoke(New MethodInvoker(AddressOf calculate_size))
    End Sub

    ''' <summary>
    ''' Turns the byte total into a display string. For example, "3145728" becomes "3.00 MB". This
    ''' is the one place the "No Dust Files Found!" placeholder is added, and only when the list is
    ''' empty.
    ''' </summary>
    Private Sub bg_worker_size_counter_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker_size_counter.RunWorkerCompleted
        TextBox1.Text = FormatBytes(Val(TextBox1.Text))
        ts_total_size.Text = "Estimated Size : " & TextBox1.Text
        If lst_dust_files.Items.Count = 0 Then lst_dust_files.Items.Add("No Dust Files Found!")
    End Sub

#End Region

    ''' <summary>
    ''' Carries the step name of a Scan event. The scan methods use "Count", "Progress", "Current
    ''' Path" and "AllDone", and FormActions matches them by text.
    ''' </summary>
    Public Class ScanEventArgs
        Inherits EventArgs

        Private _Action As String

        Public Sub New(ByVal actionText As String)
            _Action = actionText
        End Sub

        Public ReadOnly Property Action() As String
            Get
                Return _Action
            End Get
        End Property
    End Class

End Class
