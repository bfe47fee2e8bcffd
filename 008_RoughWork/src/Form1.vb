' Lists the installed programs recorded under the machine-wide Uninstall registry key in a
' ListView, shows the selected entry's details and icon, and starts its uninstall command. Loading
' runs through the background worker: DoWork marshals refresh_programs onto the form's thread,
' RunWorkerCompleted writes the count and starts Timer1, and the tick swaps the loading panel back
' for the list. Every row keeps its values as sub-items at fixed indices, which the selection,
' icon and uninstall code read back by number. The Activated handler decides whether this form or
' frm_pw is shown.
Imports System
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.IO
Imports System.Drawing
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic

''' <summary>
''' Summary description for Form1
''' </summary>

Partial Public Class form1

    ''' <summary>
    ''' ANSI ShellExecute, called with the "open" verb and a show flag of 1 (SW_SHOWNORMAL) to start
    ''' uninstall strings and open the help, about and update links.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" ( _
          ByVal hwnd As Integer, _
          ByVal lpOperation As String, _
          ByVal lpFile As String, _
          ByVal lpParameters As String, _
          ByVal lpDirectory As String, _
          ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' Full path of msiexec.exe in the system folder; it supplies the fallback row icon and also
    ''' serves as that icon's ImageList key.
    ''' </summary>
    Dim err_img As String = Environment.GetFolderPath(Environment.SpecialFolder.System) & "\msiexec.exe"

    ''' <summary>
    ''' Refresh the List of Programs
    ''' </summary>
    ''' <remarks>Lists Down the Programs added in Control Panels</remarks>
    Sub prgms_list()

        Dim regKey As String = Nothing
        Dim keyHandle As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
        ' Reads the 32-bit view's HKLM Uninstall key. Each sub-key becomes one ListView row with
        ' sub-items 1 version, 2 publisher, 3 date, 4 size, 5 icon path, 6 uninstall string, 7
        ' help link, 8 telephone, 9 about URL, 10 update URL.
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(keyHandle)
        Try
            ' Read values of sub-key
            Dim keynames() As String = key.GetSubKeyNames()
            For i As Integer = 0 To keynames.Length - 1
                ' Name of the sub-key
                Dim sub_key_temp As String = keynames(i)
                ' get the information of the program 
                Dim sub_key As RegistryKey = key.OpenSubKey(sub_key_temp)
                ' CStr of a missing value gives Nothing. VB string comparison treats Nothing as
                ' equal to "", so the checks below handle missing and empty values alike.
                Dim prg As String = CStr(sub_key.GetValue("DisplayName"))
                Dim version As String = CStr(sub_key.GetValue("DisplayVersion"))
                Dim publisher As String = CStr(sub_key.GetValue("Publisher"))
                Dim installed As String = CStr(sub_key.GetValue("InstallDate"))
                Dim icon_file As String = CStr(sub_key.GetValue("DisplayIcon"))
                Dim uninstall_path As String = CStr(sub_key.GetValue("UninstallString"))
                Dim helpLink As String = CStr(sub_key.GetValue("HelpLink"))
                Dim helpTelephone As String = CStr(sub_key.GetValue("HelpTelephone"))
                Dim helpAbout As String = CStr(sub_key.GetValue("URLInfoAbout"))
                Dim helpUpdates As String = CStr(sub_key.GetValue("URLUpdateInfo"))
                Dim est_size As String = CStr(sub_key.GetValue("EstimatedSize"))
                ' Every value is copied into locals before the sub-key is closed, so the row is
                ' built without an open handle.
                sub_key.Close()

                ' Sub-keys without a DisplayName, such as update or component entries, are skipped
                ' and get no row.
                If Not prg = "" Then

                    Dim item As New System.Windows.Forms.ListViewItem
                    item.Text = prg

                    item.SubItems.Add(version)
                    item.SubItems.Add(publisher)

                    If Not installed = "" Then
                        ' InstallDate is stored as yyyymmdd and shown as dd/mm/yyyy. For example,
                        ' "20130415" becomes "15" & "/" & "04" & "/" & "2013".
                        item.SubItems.Add(Mid(installed, 7, 2) & "/" & Mid(installed, 5, 2) & "/" & Mid(installed, 1, 4))
                    Else
                        item.SubItems.Add("")
                    End If

                    ' Val turns a non-numeric or missing size into 0, which leaves the size cell
                    ' blank. A value of "51200" gives 51200 / 1024 = 50, shown as "50" and later
                    ' as "50 MB".
                    Dim size_in_mb As Double = Math.Round(Val(est_size))
                    If size_in_mb = 0 Then
                        item.SubItems.Add("")
                    Else
                        item.SubItems.Add(CType(Math.Round(Val(size_in_mb / 1024), 2), Double).ToString())
                    End If

                    '[5]
                    item.SubItems.Add(ReturnFilePath(icon_file))

                    Try
                        ' The cleaned icon path is both the ImageList key and the row's ImageKey.
                        ' ExtractAssociatedIcon throws for a blank or missing file, which sends
                        ' control to the msiexec fallback.
                        ImageList1.Images.Add(ReturnFilePath(icon_file), Icon.ExtractAssociatedIcon(ReturnFilePath(icon_file)))
                        item.ImageKey = ReturnFilePath(icon_file)
                    Catch ex As Exception
                        ' Where msiexec.exe cannot be read either, the row goes without an icon.
                        Try
                            ImageList1.Images.Add(err_img, Icon.ExtractAssociatedIcon(err_img))
                            item.ImageKey = err_img
                        Catch
                        End Try
                    End Try

                    '[6]
                    item.SubItems.Add(uninstall_path)
                    '[7]
                    item.SubItems.Add(helpLink)
                    '[8]
                    item.SubItems.Add(helpTelephone)
                    '[9]
                    item.SubItems.Add(helpAbout)
                    '[10]
                    item.SubItems.Add(helpUpdates)
                    lstPrograms.Items.Add(item)
                End If
            Next
        Finally
            ' The key is disposed even when reading a sub-key throws part-way, and rows added
            ' before the failure stay in the list.
            If Not key Is Nothing Then
                key.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same rows as prgms_list but leaves out entries whose publisher begins with
    ''' "microsoft". Each row also gets the raw DisplayIcon value as sub-item 11.
    ''' </summary>
    Sub filter_microsoft()

        Dim regKey As String = Nothing
        Dim keyHandle As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(keyHandle)
        Try
            ' Read values of sub-key
            Dim keynames() As String = key.GetSubKeyNames()
            For i As Integer = 0 To keynames.Length - 1
                ' Name of the sub-key
                Dim sub_key_temp As String = keynames(i)
                ' get the information of the program 
                Dim sub_key As RegistryKey = key.OpenSubKey(sub_key_temp)
                Dim prg As String = CStr(sub_key.GetValue("DisplayName"))
                Dim version As String = CStr(sub_key.GetValue("DisplayVersion"))
                Dim publisher As String = CStr(sub_key.GetValue("Publisher"))
                Dim installed As String = CStr(sub_key.GetValue("InstallDate"))
                Dim icon_file As String = CStr(sub_key.GetValue("DisplayIcon"))
                Dim uninstall_path As String = CStr(sub_key.GetValue("UninstallString"))
                Dim helpLink As String = CStr(sub_key.GetValue("HelpLink"))
                Dim helpTelephone As String = CStr(sub_key.GetValue("HelpTelephone"))
                Dim helpAbout As String = CStr(sub_key.GetValue("URLInfoAbout"))
                Dim helpUpdates As String = CStr(sub_key.GetValue("URLUpdateInfo"))
                Dim est_size As String = CStr(sub_key.GetValue("EstimatedSize"))
                sub_key.Close()

                ' Only the first nine characters of the publisher are compared, ignoring case, so
                ' "Microsoft Corporation" gives "microsoft" and is left out.
                If Not prg = "" And Not LCase(Trim(Mid(publisher, 1, 9))) = LCase(Trim("microsoft")) Then

                    Dim item As New System.Windows.Forms.ListViewItem
                    item.Text = prg

                    item.SubItems.Add(version)
                    item.SubItems.Add(publisher)

                    If Not installed = "" Then
                        item.SubItems.Add(Mid(installed, 7, 2) & "/" & Mid(installed, 5, 2) & "/" & Mid(installed, 1, 4))
                    Else
                        item.SubItems.Add("")
                    End If

                    Dim size_in_mb As Double = Math.Round(Val(est_size))
                    If size_in_mb = 0 Then
                        item.SubItems.Add("")
                    Else
                        item.SubItems.Add(CType(Math.Round(Val(size_in_mb / 1024), 2), Double).ToString())
                    End If

                    '[5]
                    item.SubItems.Add(ReturnFilePath(icon_file))

                    Try
                        ImageList1.Images.Add(ReturnFilePath(icon_file), Icon.ExtractAssociatedIcon(ReturnFilePath(icon_file)))
                        item.ImageKey = ReturnFilePath(icon_file)
                    Catch ex As Exception
                        ' Where msiexec.exe cannot be read either, the row goes without an icon.
                        Try
                            ImageList1.Images.Add(err_img, Icon.ExtractAssociatedIcon(err_img))
                            item.ImageKey = err_img
                        Catch
                        End Try
                    End Try

                    '[6]
                    item.SubItems.Add(uninstall_path)
                    '[7]
                    item.SubItems.Add(helpLink)
                    '[8]
                    item.SubItems.Add(helpTelephone)
                    '[9]
                    item.SubItems.Add(helpAbout)
                    '[10]
                    item.SubItems.Add(helpUpdates)
                    '[11]
                    item.SubItems.Add(icon_file)
                    lstPrograms.Items.Add(item)
                End If
            Next
        Finally
            If Not key Is Nothing Then
                key.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Flips the ListView's built-in Sorting between ascending and descending. Any other state,
    ''' such as None, becomes Descending.
    ''' </summary>
    Private Sub lstPrograms_ColumnClick(ByVal sender As Object, ByVal e As  _
          System.Windows.Forms.ColumnClickEventArgs)

        If Me.lstPrograms.Sorting = SortOrder.Descending Then
            Me.lstPrograms.Sorting = SortOrder.Ascending
        Else
            Me.lstPrograms.Sorting = SortOrder.Descending
        End If
    End Sub

    ''' <summary>
    ''' _Ascending starts True, so the first header click flips it to False. The column index and
    ''' the flag go to ListViewItemComparer.
    ''' </summary>
    Private Sub lstPrograms_ColumnClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstPrograms.ColumnClick
        If _Ascending = True Then
            _Ascending = False
        Else
            _Ascending = True
        End If
        ' Assigning a new sorter makes the ListView re-sort at once by the clicked column.
        lstPrograms.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    'After selecting installed list
    Private Sub lstPrograms_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPrograms.DoubleClick
        ' Double-clicking a row runs the same uninstall path as the toolbar button and the menu
        ' item.
        uninstall_process()
    End Sub

    Private Sub lstPrograms_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPrograms.SelectedIndexChanged

        Dim item As ListViewItem
        ' Each selected item overwrites the labels, so with several rows selected the last one in
        ' the loop decides what is shown.
        For Each item In Me.lstPrograms.SelectedItems

            ' Sub-item 5 holds the icon path that ReturnFilePath cleaned, and icon_set reads it
            ' back from lbl_icon.
            lbl_icon.Text = Trim(item.SubItems(5).Text)

            icon_set()
            tool_uninstall.Enabled = True

            '[3]
            If Not item.SubItems(3).Text = LCase(Trim("")) Then
                ' Empty sub-items are shown as "Unknown". Sub-item 8, the telephone number, goes
                ' to no label.
                lbl_installed_date.Text = item.SubItems(3).Text
            Else
                lbl_installed_date.Text = "Unknown"
            End If

            '[0]
            If Not item.SubItems(0).Text = LCase(Trim("")) Then
                lbl_prog_name.Text = Trim(item.SubItems(0).Text)
            Else
                lbl_prog_name.Text = "Unknown"
            End If

            '[2]
            If Not item.SubItems(2).Text = LCase(Trim("")) Then
                lbl_publisher.Text = Trim(item.SubItems(2).Text)
            Else
                lbl_publisher.Text = "Unknown"
            End If
            '[1]
            If Not item.SubItems(1).Text = LCase(Trim("")) Then
                lbl_version.Text = Trim(item.SubItems(1).Text)
            Else
                lbl_version.Text = "Unknown"
            End If
            '[7]
            If Not item.SubItems(7).Text = LCase(Trim("")) Then
                lbl_help.Text = Trim(item.SubItems(7).Text)
                ' The link labels are disabled when their text is "Unknown", so the click handlers
                ' below only open real values.
                lbl_help.Enabled = True
            Else
                lbl_help.Text = "Unknown"
                lbl_help.Enabled = False
            End If
            '[9]
            If Not item.SubItems(9).Text = LCase(Trim("")) Then
                lbl_about.Text = Trim(item.SubItems(9).Text)
                lbl_about.Enabled = True
            Else
                lbl_about.Text = "Unknown"
                lbl_about.Enabled = False
            End If

            '[10]
            If Not item.SubItems(10).Text = LCase(Trim("")) Then
                lbl_update.Text = Trim(item.SubItems(10).Text)
                lbl_update.Enabled = True
            Else
                lbl_update.Text = "Unknown"
                lbl_update.Enabled = False
            End If

            '[4]
            If Not item.SubItems(4).Text = LCase(Trim("")) Then
                ' Sub-item 4 already holds a megabyte figure from the list builders, so only the
                ' unit is added here.
                lbl_size.Text = Trim(item.SubItems(4).Text) & " MB"
            Else
                lbl_size.Text = "Unknown"
            End If
        Next item


    End Sub

    Sub check_os()
        ' Takes nine characters from position 11 of the OS name. For "Microsoft Windows 7
        ' Ultimate", "Microsoft " fills the first ten characters, so this yields "windows 7".
        Dim OS_name As String = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))

        ' On any other OS the message is shown and End stops the whole program before the list is
        ' filled.
        If Not OS_name = Trim(LCase("windows 7")) Then
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical, "Error")
            End
        End If

    End Sub

    Private Sub form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Until frm_pw.txt_validate holds "ok", every activation reads the Islocked registry value
        ' again and passes it through frm_pw.SimpleEncrypt.
        If frm_pw.txt_validate.Text <> "ok" Then

            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))

            ' A blank or missing Islocked value means no lock is set, so this form is shown at
            ' once. Otherwise frm_pw is shown and this form is hidden.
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

    ''' <summary>
    ''' End stops the whole process when this form closes, including any hidden frm_pw.
    ''' </summary>
    Private Sub form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End

    End Sub

    Private Sub form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The OS check comes before the list is filled, so an unsupported system ends before any
        ' registry reading.
        check_os()
        ' Fill the listview.
        ' Under Mono, ShowInTaskbar set in Activated recreates the window and raises Load again.
        If Not bg_worker.IsBusy Then
        lstPrograms.Items.Clear()
        bg_worker.RunWorkerAsync()
        End If

    End Sub

    Private Sub form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize


        ' Centres the loading panel horizontally. For example, a form 800 wide and a panel 200
        ' wide give Left = 400 - 100 = 300.
        Panel_load.Left = Me.Width / 2 - Panel_load.Width / 2


        lstPrograms.Left = 6
        lstPrograms.Width = Me.Width - 27
        lstPrograms.Height = GroupBox2.Top - 45

        ToolStrip1.Width = lstPrograms.Width

        ' These second assignments override the Top and Height set just above. The ToolStrip width
        ' still matches, because Width is the same in both blocks.
        lstPrograms.Left = 6
        lstPrograms.Top = 70
        lstPrograms.Width = Me.Width - 27
        lstPrograms.Height = GroupBox2.Top - 65

        Panel1.Top = 15
        Panel1.Left = Me.Width - Panel1.Width

    End Sub

    ''' <summary>
    ''' Rebuilds the list synchronously on the calling thread, choosing the filtered or the full
    ''' builder from chk_microsoft.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If chk_microsoft.Checked = True Then
            lstPrograms.Items.Clear()
            filter_microsoft()
        Else
            lstPrograms.Items.Clear()
            prgms_list()
        End If
    End Sub

    Sub icon_set()
        ' Any failure while extracting the selected program's icon jumps to L0, which falls back
        ' to the msiexec.exe icon.
        On Error GoTo L0
        ' A blank icon path goes straight to the msiexec.exe icon instead of failing inside
        ' ExtractAssociatedIcon.
        If Not LCase(Trim(lbl_icon.Text)) = "" Then

            Dim ext_icon As Icon = Icon.ExtractAssociatedIcon(lbl_icon.Text)
            PictureBox1.Image = ext_icon.ToBitmap

        Else

            Dim p_icon As Icon = Icon.ExtractAssociatedIcon(System.Environment.SystemDirectory & "\msiexec.exe")
            PictureBox1.Image = p_icon.ToBitmap

        End If
        Exit Sub
L0:
        ' Where msiexec.exe cannot be read either, the picture stays as it is.
        On Error GoTo -1
        ' Resume Next applies only after GoTo -1 has cleared the active error, so a failure in the
        ' fallback extraction is ignored.
        On Error Resume Next
        Dim err_icon As Icon = Icon.ExtractAssociatedIcon(System.Environment.SystemDirectory & "\msiexec.exe")
        PictureBox1.Image = err_icon.ToBitmap

    End Sub

    ''' <summary>
    ''' Runs the uninstall string of each selected row, read from sub-item 6.
    ''' </summary>
    Private Sub uninstall_process()
        For Each item As ListViewItem In Me.lstPrograms.SelectedItems

            Dim unstri As String

            On Error GoTo L0
            ' The uninstall string is trimmed and lowercased before it is run.
            unstri = Trim(LCase(item.SubItems(6).Text))
            ' Shell is given -1 as its timeout with Wait set to False, so it returns as soon as
            ' the command has started.
            Shell(unstri, AppWinStyle.MinimizedFocus, False, -1)
            ' When Shell starts the command, Return ends the method at once. Only the ShellExecute
            ' path goes on to the next item and to the refresh below.
            Return
L0:
            ' When Shell throws, for example on a quoted path or a non-executable target, the same
            ' string is handed to ShellExecute.
            ShellExecute(Me.Handle.ToInt32, "open", unstri, "", "", 1)
        Next

        refresh_programs()

    End Sub

    Private Sub lbl_update_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_update.Click
        ' Opens the link text through the shell's default handler for it.
        ShellExecute(Me.Handle.ToInt32, "open", Trim(lbl_update.Text), "", "", 1)
    End Sub

    Private Sub lbl_help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_help.Click
        ShellExecute(Me.Handle.ToInt32, "open", Trim(lbl_help.Text), "", "", 1)
    End Sub

    Private Sub lbl_about_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_about.Click
        ShellExecute(Me.Handle.ToInt32, "open", Trim(lbl_about.Text), "", "", 1)
    End Sub

    Private Sub refresh_programs()

        ' Both branches rebuild the list, clear the detail labels and disable the uninstall
        ' button. The builder they call depends on chk_microsoft.
        If chk_microsoft.Checked = True Then

            lstPrograms.Items.Clear()

            lstPrograms.Items.Clear()
            filter_microsoft()

            tool_uninstall.Enabled = False
            ' PictureBox2's image is copied into PictureBox1 to reset the detail picture.
            PictureBox1.Image = PictureBox2.Image
            lbl_about.Text = ""
            lbl_help.Text = ""
            lbl_installed_date.Text = ""
            lbl_prog_name.Text = ""
            lbl_publisher.Text = ""
            lbl_size.Text = ""
            lbl_update.Text = ""
            lbl_version.Text = ""

            ' After the labels are cleared, lbl_prog_name is reused to show the row count, for
            ' example "42  Programs found".
            lbl_prog_name.Text = lstPrograms.Items.Count & "  Programs found"
        Else
            lstPrograms.Items.Clear()
            prgms_list()
            tool_uninstall.Enabled = False
            PictureBox1.Image = PictureBox2.Image
            lbl_about.Text = ""
            lbl_help.Text = ""
            lbl_installed_date.Text = ""
            lbl_prog_name.Text = ""
            lbl_publisher.Text = ""
            lbl_size.Text = ""
            lbl_update.Text = ""
            lbl_version.Text = ""
            lbl_prog_name.Text = lstPrograms.Items.Count & "  Programs found"
        End If

    End Sub

    Private Sub tool_uninstall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tool_uninstall.Click
        uninstall_process()
    End Sub

    Private Sub chk_microsoft_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_microsoft.CheckedChanged
        ' The list is rebuilt on the worker, and refresh_programs reads chk_microsoft to pick the
        ' filtered or full list.
        ' RunWorkerAsync throws while the worker is still busy: the click is then ignored.
        Try
            bg_worker.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tool_refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tool_refresh.Click
        ' RunWorkerAsync throws while the worker is still busy: the click is then ignored.
        Try
            bg_worker.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UninstallToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UninstallToolStripMenuItem.Click
        uninstall_process()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        refresh_programs()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Chooses the largest unit the value reaches and rounds to a whole number with CULng. For
    ''' example, 5,000,000 bytes gives 4.77, shown as "5 MB". Negative values return "".
    ''' </summary>
    Private Shared Function FormatBytes(ByVal bytes As Double) As String
        Dim value As ULong
        ' 1073741824 is 1024 cubed; the lower thresholds are 1024 squared and 1024.
        If bytes >= 1073741824.0 Then
            value = CULng(bytes / 1073741824.0)
            Return FormatNumber(value, 0) & " GB"
        End If
        If bytes >= 1048576.0 AndAlso bytes <= 1073741823.0 Then
            value = CULng(bytes / 1048576.0)
            Return FormatNumber(value, 0) & " MB"
        End If
        If bytes >= 1024 AndAlso bytes <= 1048575.0 Then
            value = CULng(bytes / 1024.0)
            Return FormatNumber(value, 0) & " KB"
        End If
        If bytes >= 0 AndAlso bytes <= 1023 Then
            value = CULng(bytes)
            Return FormatNumber(value, 0) & " bytes"
        End If
        Return ""
    End Function


#Region "global Vars And declarations"

    ''' <summary>
    ''' Sort direction for the next header click; lstPrograms_ColumnClick1 flips it before each
    ''' sort.
    ''' </summary>
    Private _Ascending As Boolean = True
    Private _Regkey As Microsoft.Win32.RegistryKey
    Private _SubKey As Microsoft.Win32.RegistryKey
    Private _ListViewItem As System.Windows.Forms.ListViewItem
    Private _ListViewGroup As System.Windows.Forms.ListViewGroup
    Private _Count As Integer
    Private _SubKeyName As String
    Private _ValueNames(300) As String
    Private _AppIcon As System.Drawing.Icon
    Private _IconPath As String
    Private _IconIndex As Integer
    Private _IconFound As Boolean
    Private _Folder As String
    ''' <summary>
    ''' Lookup table that DisplayIcon reads by key, expecting an icon spec of the form "file" or
    ''' "file,index".
    ''' </summary>
    Private _Icons As Collections.Hashtable

#End Region

    ''' <summary>
    ''' Shows sub-item 5 of each selected row in a message box, then passes it to DisplayIcon. Any
    ''' exception is shown as a message instead of being thrown.
    ''' </summary>
    Public Sub get_icons()

        For Each item As ListViewItem In Me.lstPrograms.SelectedItems
            Try
                MsgBox(item.SubItems(5).Text.ToString())
                Dim temp1 As String = item.SubItems(5).Text.ToString()

                DisplayIcon(temp1)

            Catch ex As Exception
                MessageBox.Show(ex.Message)

            End Try
        Next

    End Sub


    Private Sub DisplayIcon(ByVal fileType As String)

        Try

            ' A key that is missing from the table gives Nothing, so ToString throws and the catch
            ' below leaves the picture as it was.
            Dim fileIcon As String = _Icons(fileType).ToString()

            If String.IsNullOrEmpty(fileIcon) Then
                Return
            End If

            Dim fileName As String = ""
            Dim iconIndex As Integer = 0
            Dim indexString As String = ""

            ' Splits a spec such as "shell32.dll,4" into the file "shell32.dll" and the index 4. A
            ' comma in position 0 is not treated as a separator.
            Dim commaIndex As Integer = fileIcon.IndexOf(",")
            If commaIndex > 0 Then
                fileName = fileIcon.Substring(0, commaIndex)
                indexString = fileIcon.Substring(commaIndex + 1)
            Else
                fileName = fileIcon
            End If

            If Not String.IsNullOrEmpty(indexString) Then
                iconIndex = Integer.Parse(indexString)
                ' An index of -1 is read as 0, the first icon in the file. A non-numeric index
                ' makes Integer.Parse throw into the catch.
                If iconIndex = -1 Then
                    iconIndex = 0
                End If
            End If

            ' A nonzero handle is wrapped with Icon.FromHandle and shown. A zero handle shows the
            ' PictureBox's ErrorImage instead.
            Dim hIcon As IntPtr = NativeMethods.ExtractIcon(Me.Handle.ToInt32(), fileName, iconIndex)
            If hIcon <> IntPtr.Zero Then
                Dim extracted_icon As Icon = System.Drawing.Icon.FromHandle(hIcon)

                PictureBox1.Image = extracted_icon.ToBitmap

            Else
                PictureBox1.Image = PictureBox1.ErrorImage
            End If
        Catch ex As Exception
            Dim nullString As String = "s"

        End Try
    End Sub


    ''' <summary>
    ''' The whole rebuild runs inside Me.Invoke, so DoWork blocks until the form's thread has
    ''' finished refresh_programs. Only then does RunWorkerCompleted run.
    ''' </summary>
    Private Sub bg_worker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg_worker.DoWork
        ' Mono draws with libgdiplus, which breaks when two threads draw, so the list is rebuilt
        ' on the form's own thread.
        Me.Invoke(CType(Sub()
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        lstPrograms.Visible = False
        Panel_load.Visible = True

        refresh_programs()
                        End Sub, MethodInvoker))

    End Sub


    Private Sub bg_worker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg_worker.RunWorkerCompleted
        lbl_prog_name.Text = lstPrograms.Items.Count & "  Programs found"
        ' The timer delays the swap from the loading panel back to the list until its first tick.
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Panel_load.Visible = False
        lstPrograms.Visible = True
        ' Disabling the timer in its own tick makes it fire once per refresh.
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Reduces a DisplayIcon or command string to a full file path by removing quotes and cutting
    ''' off switches, icon indices and % arguments. Any exception, including one from a Nothing
    ''' value, returns "".
    ''' </summary>
    Private Shared Function ReturnFilePath(ByVal value As String) As String
        Try
            If value.Contains("""") Then
                value = value.Replace("""", "")
            End If

            ' The string is cut at " -" only when that comes after the first dot. "C:\App\app.exe
            ' -uninstall" has " -" at 14 and "." at 10, so it becomes "C:\App\app.exe". A hyphen
            ' inside a folder name, before the dot, is kept.
            If value.Contains("-") Then
                Dim len1, len2 As Integer
                len1 = value.IndexOf(" -")
                len2 = value.IndexOf(".")

                If len1 > len2 Then
                    value = value.Substring(0, len1)
                End If


            End If


            If value.IndexOf("/") > 0 Then
                Dim i As Integer = value.IndexOf("/")
                ' The -1 drops the space before the switch, so "C:\App\setup.exe /u" becomes
                ' "C:\App\setup.exe". A value that begins with "/" is a path, not a switch.
                value = value.Substring(0, i - 1)
            End If
            ' Removes an icon index, so "C:\App\app.exe,0" becomes "C:\App\app.exe".
            If value.Contains(",") Then
                Dim i As Integer = value.IndexOf(",")
                value = value.Substring(0, i)
            End If
            ' Cuts off placeholder arguments, so "C:\App\run.exe %1" becomes "C:\App\run.exe".
            If value.Contains(" %") Then
                Dim i As Integer = value.IndexOf(" %")
                value = value.Substring(0, i)
            End If
            ' GetFullPath resolves a relative name against the current directory. Invalid path
            ' characters make it throw, which returns "".
            If Not value = "" Then
                Return System.IO.Path.GetFullPath(value)
            End If


            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Class
