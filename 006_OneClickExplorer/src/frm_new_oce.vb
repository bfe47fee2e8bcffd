' A strip docked at the bottom-right corner of the working area slides open into a panel that
' launches drives, common user folders and saved shortcuts through the shell. Clicking the arrow
' or the tip label calls open_close, which starts one pair of timers (one moves Top, the other
' changes Height and stops both), and then chk_pw, which either shows this form with refreshed
' lists or hands over to frm_pw. refresh_contents rebuilds the folder list, the drive combo and
' the shortcut list. The disk and favourites buttons call it and swap which panel sits at
' Panel_bg's place. Every launch passes a path string to ShellExecute with the "open" verb and
' show mode 1.
Imports System.IO

Public Class frm_new_oce
    ''' <summary>
    ''' Declared with the Ansi variant and an Integer window handle, so callers pass
    ''' Me.Handle.ToInt32. The return code is ignored at every call.
    ''' </summary>
    Private Declare Ansi Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation _
  As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory _
  As String, ByVal nShowCmd As Integer) As Integer
    ' ************************************************************************************************************
    Private Shared Function GetDriveLetters() As Collection

        ' Get list of all drives in local machine

        Dim Drives() As DriveInfo, Drive As DriveInfo
        Drives = DriveInfo.GetDrives()

        Dim Letters As New Collection

        For Each Drive In Drives

            If Drive.IsReady Then
                Letters.Add(Drive.RootDirectory.ToString)
            End If

        Next

        Return Letters

    End Function
    ' ************************************************************************************************************
    Dim _Drives As New Collection
    ' ************************************************************************************************************
    Public Sub get_drives()
        Dim x As Integer

        _Drives = GetDriveLetters()

        combo_drives.Items.Clear()

        ' Collection indexes start at 1, hence 1 To Count. With no ready drives the loop runs zero
        ' times and the combo stays empty.
        For x = 1 To _Drives.Count
            combo_drives.Items.Add(_Drives.Item(x))
        Next


    End Sub
    ''' <summary>
    ''' Collapses the form to a borderless 250 by 20 strip 3 pixels in from the right and bottom of
    ''' the working area. For example, with a bottom of 1040, Top = 1040 - 23 = 1017. Panel_bg sits
    ''' at y 48, below the strip, so it shows only once the height grows.
    ''' </summary>
    Public Sub allign_ctrls()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Height = 20
        Me.Width = 250
        Me.Left = (SystemInformation.WorkingArea.Right) - (Me.Width + 3)
        Me.Top = (SystemInformation.WorkingArea.Bottom) - (Me.Height + 3)
        Me.Panel_bg.Width = 246
        Me.Panel_bg.Height = 181
        Me.Panel_bg.Left = 3
        Me.Panel_bg.Top = 48
        pb_up_or_down.Image = My.Resources.up

    End Sub
    ''' <summary>
    ''' As long as this and timer_open_ctrl tick in step, each tick raises Top by 10 while Height
    ''' grows by 10, so the bottom edge stays put.
    ''' </summary>
    Private Sub timer_open_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_open.Tick
        Me.Top = Me.Top - 10
    End Sub

    Private Sub timer_open_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_open_ctrl.Tick
        Me.Height = Me.Height + 10
        ' Height climbs from 20 in steps of 10, so it reaches 230 after 21 ticks (232 from the 22
        ' that a window manager keeping Mono's minimum window height gives the closed strip).
        If Me.Height >= 230 Then
            timer_open.Enabled = False
            timer_open_ctrl.Enabled = False
            ' Recomputing Top from the final height corrects any drift between the two timers. A
            ' height of 230 gives bottom - 233.
            Me.Top = (SystemInformation.WorkingArea.Bottom) - (Me.Height + 3)
        End If
    End Sub

    Private Sub Timer_close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_close.Tick
        Me.Top = Me.Top + 10
    End Sub

    Private Sub Timer_close_ctrl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_close_ctrl.Tick
        Me.Height = Me.Height - 10
        ' Closing counts down 230, 220 … 30, 20 and stops at 20, which is the strip size again.
        ' From 232 it stops at 22.
        If Me.Height < 30 Then
            Timer_close.Enabled = False
            Timer_close_ctrl.Enabled = False
            Me.Top = (SystemInformation.WorkingArea.Bottom) - (Me.Height + 3)
        End If
    End Sub

    ''' <summary>
    ''' Each branch also disables the opposite timer pair, so only one animation runs at a time.
    ''' </summary>
    Public Sub open_close()
        ' Any height from one step up counts as open, so a click during an opening animation
        ' reverses it into a close.
        If Me.Height < 30 Then
            pb_up_or_down.Image = My.Resources.down
            timer_open.Enabled = True
            timer_open_ctrl.Enabled = True
            Timer_close.Enabled = False
            Timer_close_ctrl.Enabled = False
        Else
            pb_up_or_down.Image = My.Resources.up
            Timer_close.Enabled = True
            Timer_close_ctrl.Enabled = True
            timer_open.Enabled = False
            timer_open_ctrl.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Only bare file names are listed, so files with the same name in different subfolders appear
    ''' twice, and both open the first match found by names_SelectedIndexChanged.
    ''' </summary>
    Public Sub load_favs()

        names.Items.Clear()

        Dim folderName As String
        ' Saved shortcuts live in an ocefiles folder in the program folder; each file's text
        ' is the target to open.
        folderName = My.Application.Info.DirectoryPath & "\ocefiles"
        My.Computer.FileSystem.CreateDirectory(folderName) ' Missing until Preferences has run once

        ' Add each saved shortcut file to the list and the search suggestions.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(folderName, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            names.Items.Add(My.Computer.FileSystem.GetFileInfo(foundFile).Name)
            txtsearch.AutoCompleteCustomSource.Add(My.Computer.FileSystem.GetFileInfo(foundFile).Name)
        Next foundFile

    End Sub
    ''' <summary>
    ''' The four folder labels must match the Case strings in common_foldes exactly, or a selection
    ''' opens nothing.
    ''' </summary>
    Public Sub refresh_contents()
        common_folder.Items.Clear()
        common_folder.Items.Add("My Documents")
        common_folder.Items.Add("My Music")
        common_folder.Items.Add("My Pictures")
        common_folder.Items.Add("My Videos")
        Call get_drives() ' get disks
        Call load_favs() 'get favs
        txtsearch.Text = ""
    End Sub

    Private Sub frm_new_oce_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' If frm_pw's txt_validate already holds "ok", the form opens at once. Otherwise the Islocked
    ''' registry value goes through frm_pw.SimpleEncrypt into txt_original. A blank result opens
    ''' this form, while any other result shows frm_pw, focuses its password box and hides this
    ''' form.
    ''' </summary>
    Public Sub chk_pw()
        'check for pw
        If Not frm_pw.txt_validate.Text = "ok" Then
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
            If Trim(frm_pw.txt_original.Text) = "" Then
                Me.Show()
                frm_pw.Hide()
                Call refresh_contents()
            Else
                frm_pw.Show()
                frm_pw.txt_pw.Focus()
                Me.Hide()
            End If
        Else
            Me.Show()
            frm_pw.Hide()
            Call refresh_contents()
        End If
    End Sub
    ''' <summary>
    ''' Marks that first-time setup in Load has run.
    ''' </summary>
    Dim strip_loaded As Boolean
    Private Sub frm_new_oce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when frm_pw sets ShowInTaskbar (the window is recreated at the
        ' default place): the strip only goes back to its corner.
        If strip_loaded Then Me.Location = New Point(SystemInformation.WorkingArea.Right - (Me.Width + 3), SystemInformation.WorkingArea.Bottom - (Me.Height + 3)) : Exit Sub
        strip_loaded = True
        Call allign_ctrls()
        Call refresh_contents()
        ' The disks panel is moved onto Panel_bg's spot and Panel_bg is hidden. fav2_Click does
        ' the same for Panel_Favs, so only one panel shows at a time.
        Panel1_Disks.Location = Panel_bg.Location
        Panel_bg.Visible = False
        Panel1_Disks.Visible = True
        Panel_Favs.Visible = False
    End Sub

    Private Sub disk2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disk2.Click
        Call refresh_contents()
        Panel1_Disks.Location = Panel_bg.Location
        Panel_bg.Visible = False
        Panel1_Disks.Visible = True
        Panel_Favs.Visible = False

    End Sub

    Private Sub fav2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fav2.Click
        Call refresh_contents()
        Panel_Favs.Location = Panel_bg.Location
        Panel_bg.Visible = False
        Panel1_Disks.Visible = False
        Panel_Favs.Visible = True
        txtsearch.Focus()
    End Sub

    ''' <summary>
    ''' open_close runs before chk_pw, so the animation starts even when chk_pw then hides this form
    ''' for the password prompt.
    ''' </summary>
    Private Sub pb_up_or_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_up_or_down.Click
        Call open_close()
        Call chk_pw()
    End Sub
    Sub common_foldes()
        ' The My Videos case reads the "My Video" Shell Folders registry value. When that value is
        ' absent, the default text "Unavailable" is handed to ShellExecute unchanged.
        Select Case common_folder.SelectedItem

            Case "My Documents"
                ShellExecute(Me.Handle.ToInt32, "open", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "", "", 1)

            Case "My Music"
                ShellExecute(Me.Handle.ToInt32, "open", Environment.GetFolderPath(Environment.SpecialFolder.MyMusic), "", "", 1)

            Case "My Pictures"
                ShellExecute(Me.Handle.ToInt32, "open", Environment.GetFolderPath(Environment.SpecialFolder.MyPictures), "", "", 1)

            Case "My Videos"
                ShellExecute(Me.Handle.ToInt32, "open", My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "My Video", "Unavailable"), "", "", 1)

        End Select

    End Sub
    Private Sub common_folder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles common_folder.SelectedIndexChanged
        common_foldes()
    End Sub

    Private Sub combo_drives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_drives.SelectedIndexChanged
        ' A root such as "C:\" opens that drive in the shell.
        ShellExecute(Me.Handle.ToInt32, "open", combo_drives.SelectedItem.ToString, "", "", 1)
    End Sub

    Private Sub names_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles names.SelectedIndexChanged
        Dim ocefiles As String
        ' The file name is looked up in ocefiles and its subfolders; Windows file names ignore
        ' case, so the file still resolves.
        ocefiles = My.Application.Info.DirectoryPath & "\ocefiles\" & Trim(LCase(names.SelectedItem))
        Dim found As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        ' The selected name serves as the GetFiles search pattern across subfolders. The first hit
        ' replaces the top-level path built above, and with no hit that path is kept.
        found = My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\ocefiles", FileIO.SearchOption.SearchAllSubDirectories, Trim(names.SelectedItem))
        If found.Count > 0 Then ocefiles = found(0)
        Dim str As String
        ' The whole file text becomes the target, so any trailing newline in the file is passed
        ' along too.
        str = My.Computer.FileSystem.ReadAllText(ocefiles)
        ShellExecute(Me.Handle.ToInt32, "open", str, "", "", 1)
    End Sub

    Private Sub pref2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pref2.Click
        ' Nothing in this form turns Enabled back on.
        Me.Enabled = False
        frmpreferences.Show()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without closing the forms in the usual way.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        End
    End Sub

    Private Sub txtsearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim ocefiles As String
                ' The typed text is first tried as a shortcut file directly in ocefiles (trimmed
                ' and lowercased, with no subfolder search). If reading it fails for any reason,
                ' the catch launches the typed text itself, so a typed path opens directly.
                ocefiles = My.Application.Info.DirectoryPath & "\ocefiles\" & Trim(LCase(txtsearch.Text))
                Dim str As String
                str = My.Computer.FileSystem.ReadAllText(ocefiles)
                ShellExecute(Me.Handle.ToInt32, "open", str, "", "", 1)
            Catch ex As Exception
                ShellExecute(Me.Handle.ToInt32, "open", Trim(txtsearch.Text), "", "", 1)
            End Try
        End If
    End Sub

    Private Sub lbltip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbltip.Click
        Call open_close()
        Call chk_pw()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Show()
    End Sub

End Class
