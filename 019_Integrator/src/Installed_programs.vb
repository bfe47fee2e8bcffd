''' <summary>
''' Lists installed programs by reading each subkey of the machine-wide Uninstall registry key, and
''' lets the user inspect one, open its links and launch its uninstaller. prgms_list or
''' filter_microsoft fill lstPrograms with twelve columns per entry, then filter_programs copies the
''' first five columns into lstfilter, which is where the user selects. Selection handlers look the
''' chosen name up again in lstPrograms to fill the detail labels and the icon, and
''' uninstall_process uses the same name lookup to run the stored uninstall command.
''' refresh_programs is called from the check box, the toolbar and the menu; it clears both lists
''' and the labels and rebuilds them from the registry.
''' </summary>
Public Class Installed_programs

    ''' <summary>
    ''' Adds a row to lstPrograms for each subkey that has a DisplayName and skips entries without
    ''' one. Other methods index into this column order: 0 name, 1 version, 2 publisher, 3 date, 4
    ''' formatted size, 5 icon, 6 uninstall command, 7 help link, 8 help phone, 9 about URL, 10
    ''' update URL, 11 icon again. Rows are appended without clearing, so callers must clear
    ''' lstPrograms first.
    ''' </summary>
    Public Sub prgms_list()
        Dim StringBuilder As String = Nothing
        Dim UninstallInfoKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"

        ' OpenSubKey opens the key read-only, and Using closes it after the loop.
        Using UninstallKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(UninstallInfoKey)
            Dim UninstallSubKeyNames As String() = UninstallKey.GetSubKeyNames()

            For Index As Integer = 0 To UninstallSubKeyNames.Length - 1

                Dim UninstallSubKeyName As String = UninstallSubKeyNames(Index)
                ' ReadUninstallValue returns Nothing for a missing value, and VB string comparison
                ' treats Nothing as equal to "", so the checks below handle missing and empty
                ' values the same way.
                Dim displayname As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "DisplayName"))
                Dim displayversion As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "DisplayVersion"))
                Dim publisher As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "Publisher"))
                Dim installdate As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "InstallDate"))
                Dim displayicon As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "DisplayIcon"))
                Dim uninstallstring As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "UninstallString"))
                Dim helplink As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "HelpLink"))
                Dim helptelephone As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "HelpTelephone"))
                Dim urlinfoabout As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "URLInfoAbout"))
                Dim urlupdateinfo As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "URLUpdateInfo"))
                Dim estimatedsize As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "EstimatedSize"))


                If displayname <> "" Then
                    Dim listItem As New ListViewItem()
                    listItem.Text = displayname
                    listItem.SubItems.Add(displayversion)
                    listItem.SubItems.Add(publisher)
                    If installdate <> "" Then

                        ' InstallDate is taken as yyyyMMdd and reordered by position into
                        ' dd/MM/yyyy, e.g. "20190315" becomes "15/03/2019". Text in any other
                        ' layout is still sliced at these same positions.
                        listItem.SubItems.Add(Mid(installdate, 7, 2) & "/" & Mid(installdate, 5, 2) & "/" & Mid(installdate, 1, 4))
                    Else
                        listItem.SubItems.Add("")
                    End If

                    Dim EstSizeDouble As Double

                    ' EstimatedSize is multiplied by 1024 below, so it is treated as kilobytes.
                    ' Val reads the leading digits and gives 0 for empty or non-numeric text, and
                    ' 0 leaves the size column blank.
                    EstSizeDouble = Math.Round(Val(estimatedsize))

                    If EstSizeDouble = 0 Then
                        listItem.SubItems.Add("")

                    Else
                        ' E.g. 2048 becomes 2,097,152 bytes, which FormatBytes shows as "2 MB".
                        ' The Double is converted to UInt64 when it is passed.
                        listItem.SubItems.Add(FormatBytes(EstSizeDouble * 1024))

                    End If
                    listItem.SubItems.Add(displayicon)
                    listItem.SubItems.Add(uninstallstring)
                    listItem.SubItems.Add(helplink)
                    listItem.SubItems.Add(helptelephone)
                    listItem.SubItems.Add(urlinfoabout)
                    listItem.SubItems.Add(urlupdateinfo)
                    ' Column 11 repeats the icon path, but every read elsewhere uses column 5.
                    listItem.SubItems.Add(displayicon)


                    lstPrograms.Items.Add(listItem)

                End If
            Next
        End Using
        ' Rebuilds lstfilter from the rows just added so that the visible list matches them.
        filter_programs()
    End Sub


    ''' <summary>
    ''' Uses the same scan and column layout as prgms_list, but also drops entries whose publisher
    ''' starts with "microsoft", comparing the first nine characters without regard to case.
    ''' </summary>
    Public Sub filter_microsoft()
        Dim StringBuilder As String = Nothing
        Dim UninstallInfoKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"

        Using UninstallKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(UninstallInfoKey)
            Dim UninstallSubKeyNames As String() = UninstallKey.GetSubKeyNames()

            For Index As Integer = 0 To UninstallSubKeyNames.Length - 1

                Dim UninstallSubKeyName As String = UninstallSubKeyNames(Index)
                Dim displayname As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "DisplayName"))
                Dim displayversion As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "DisplayVersion"))
                Dim publisher As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "Publisher"))
                Dim installdate As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "InstallDate"))
                Dim displayicon As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "DisplayIcon"))
                Dim uninstallstring As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "UninstallString"))
                Dim helplink As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "HelpLink"))
                Dim helptelephone As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "HelpTelephone"))
                Dim urlinfoabout As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "URLInfoAbout"))
                Dim urlupdateinfo As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "URLUpdateInfo"))
                Dim estimatedsize As String = CStr(ReadUninstallValue(UninstallKey, UninstallSubKeyName, "EstimatedSize"))


                ' E.g. publisher "Microsoft Corporation" gives "microsoft" and is excluded, while
                ' "Micro Focus" gives "micro foc" and is kept. And evaluates both sides.
                If displayname <> "" And LCase(Trim(Mid(publisher, 1, 9))) <> LCase(Trim("microsoft")) Then
                    Dim listItem As New ListViewItem()
                    listItem.Text = displayname
                    listItem.SubItems.Add(displayversion)
                    listItem.SubItems.Add(publisher)
                    If installdate <> "" Then

                        listItem.SubItems.Add(Mid(installdate, 7, 2) & "/" & Mid(installdate, 5, 2) & "/" & Mid(installdate, 1, 4))
                    Else
                        listItem.SubItems.Add("")
                    End If

                    Dim EstSizeDouble As Double

                    EstSizeDouble = Math.Round(Val(estimatedsize))

                    If EstSizeDouble = 0 Then
                        listItem.SubItems.Add("")

                    Else
                        listItem.SubItems.Add(FormatBytes(EstSizeDouble * 1024))

                    End If
                    listItem.SubItems.Add(displayicon)
                    listItem.SubItems.Add(uninstallstring)
                    listItem.SubItems.Add(helplink)
                    listItem.SubItems.Add(helptelephone)
                    listItem.SubItems.Add(urlinfoabout)
                    listItem.SubItems.Add(urlupdateinfo)
                    listItem.SubItems.Add(displayicon)


                    lstPrograms.Items.Add(listItem)

                End If
            Next
        End Using
        filter_programs()
    End Sub

    ''' <summary>
    ''' Flips the sort order on each click. ListView sorts on item text, which is the display name,
    ''' whichever column was clicked.
    ''' </summary>
    Private Sub lstPrograms_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs)


        If lstPrograms.Sorting = Windows.Forms.SortOrder.Descending Then
            lstPrograms.Sorting = Windows.Forms.SortOrder.Ascending
        Else

            lstPrograms.Sorting = Windows.Forms.SortOrder.Descending

        End If
    End Sub


    ''' <summary>
    ''' Shows the name of each selected row in a message box.
    ''' </summary>
    Private Sub lstPrograms_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        For Each item As ListViewItem In lstPrograms.SelectedItems

            MsgBox(item.Text.ToString)

        Next
    End Sub
    ''' <summary>
    ''' Wired to lstPrograms. It redraws the icon for the current lbl_icon text through icon_set,
    ''' then copies the name, publisher, version and the help, about and update links from columns
    ''' 0, 2, 1, 7, 9 and 10 of the selected row.
    ''' </summary>
    Private Sub lstPrograms_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles lstPrograms.SelectedIndexChanged
        icon_set()
        For Each item As ListViewItem In lstPrograms.SelectedItems

            lbl_prog_name.Text = Trim(item.SubItems(0).Text)
            lbl_publisher.Text = Trim(item.SubItems(2).Text)
            lbl_version.Text = Trim(item.SubItems(1).Text)
            lbl_help.Text = Trim(item.SubItems(7).Text)
            lbl_about.Text = Trim(item.SubItems(9).Text)
            lbl_update.Text = Trim(item.SubItems(10).Text)


        Next
    End Sub

    ''' <summary>
    ''' lstPrograms is cleared first because prgms_list only appends. prgms_list already rebuilds
    ''' lstfilter, and the second filter_programs clears it and rebuilds it again with the same
    ''' rows. The count shown is the number of rows in lstfilter.
    ''' </summary>
    Private Sub form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstPrograms.Items.Clear()
        prgms_list()
        filter_programs()

        lbl_prog_name.Text = lstfilter.Items.Count & "  Programs found"
    End Sub
    Private _ListViewItem As ListViewItem
    Private _ListViewGroup As ListViewGroup
    Private _Ascending As Boolean = True
    Private _Regkey As Microsoft.Win32.RegistryKey
    Private _SubKey As Microsoft.Win32.RegistryKey
    Private _Count As Integer
    Private _SubKeyName As String
    Private _ValueNames(300) As String
    Private _AppIcon As System.Drawing.Icon
    Private _IconPath As String
    Private _IconIndex As Integer
    Private _IconFound As Boolean
    Private _Folder As String

    ''' <summary>
    ''' Keeps both lists 27 pixels narrower than the form and ends them above GroupBox2. lstfilter
    ''' is fixed at top 67, and Panel1 is pinned to the right edge.
    ''' </summary>
    Private Sub form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        lstPrograms.Left = 6
        lstPrograms.Width = Me.Width - 27
        lstPrograms.Height = GroupBox2.Top - 45
        ToolStrip1.Width = lstPrograms.Width
        lstfilter.Left = 6
        lstfilter.Top = 67
        lstfilter.Width = Me.Width - 27
        lstfilter.Height = GroupBox2.Top - 65
        Panel1.Top = 11
        Panel1.Left = Me.Width - Panel1.Width

    End Sub

    ''' <summary>
    ''' Has no Handles clause. The check box's wired handler is chk_microsoft_CheckedChanged, which
    ''' goes through refresh_programs.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chk_microsoft.Checked = True Then
            lstPrograms.Items.Clear()
            filter_microsoft()
        Else

            lstPrograms.Items.Clear()
            prgms_list()
        End If
    End Sub

    ''' <summary>
    ''' Shows in PictureBox1 the icon for the path in lbl_icon. An empty path uses the icon of
    ''' msiexec.exe from the system directory. Any error on the way, such as a missing file, jumps
    ''' to label 1, which also falls back to msiexec.exe.
    ''' </summary>
    Public Sub icon_set()
        On Error GoTo 1
        If LCase(Trim(lbl_icon.Text)) <> "" Then
            Dim fileIcon As Icon = Icon.ExtractAssociatedIcon(IconFilePath(lbl_icon.Text))
            SetPictureIcon(fileIcon)
        Else

            Dim fileIcon As Icon = Icon.ExtractAssociatedIcon(Environment.SystemDirectory & "\msiexec.exe")
            SetPictureIcon(fileIcon)
        End If
        Exit Sub
1:
        Dim icon1 As Icon = Icon.ExtractAssociatedIcon(Environment.SystemDirectory & "\msiexec.exe")
        SetPictureIcon(icon1)
    End Sub

    ''' <summary>
    ''' Takes ownership of fileIcon: it is converted to a new bitmap and then disposed. The previous
    ''' picture is disposed unless it is PictureBox2's image, which refresh_programs puts into
    ''' PictureBox1 as a placeholder and which must stay usable.
    ''' </summary>
    Private Sub SetPictureIcon(ByVal fileIcon As Icon)
        Dim oldImage As Image = PictureBox1.Image
        PictureBox1.Image = fileIcon.ToBitmap
        fileIcon.Dispose()
        If oldImage IsNot Nothing AndAlso oldImage IsNot PictureBox2.Image Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' Turns a DisplayIcon value into a file path by dropping a trailing ",index" and the
    ''' surrounding quotes, e.g. "\"C:\App\app.exe\",0" becomes C:\App\app.exe. A comma at position
    ''' 0 or a non-numeric tail leaves the text unchanged apart from trimming.
    ''' </summary>
    Private Shared Function IconFilePath(ByVal iconText As String) As String
        Dim iconPath As String = Trim(iconText)
        Dim comma As Integer = iconPath.LastIndexOf(","c)
        If comma > 0 AndAlso IsNumeric(iconPath.Substring(comma + 1)) Then iconPath = iconPath.Substring(0, comma)
        Return Trim(iconPath).Trim(""""c)
    End Function

    ''' <summary>
    ''' Opens the named subkey read-only to read a single value and closes it again, so each value
    ''' read reopens the subkey. GetValue returns Nothing when the value is absent. DWORD values
    ''' come back as Integer and are turned into text by the caller's CStr.
    ''' </summary>
    Private Shared Function ReadUninstallValue(ByVal UninstallKey As Microsoft.Win32.RegistryKey, ByVal subKeyName As String, ByVal valueName As String) As Object
        Using SubKey As Microsoft.Win32.RegistryKey = UninstallKey.OpenSubKey(subKeyName)
            Return SubKey.GetValue(valueName)
        End Using
    End Function


    ''' <summary>
    ''' Copies lstPrograms into lstfilter, keeping only the first five columns and the same row
    ''' order. Other handlers link rows back to lstPrograms by matching the display name text.
    ''' </summary>
    Public Sub filter_programs()
        lstfilter.Items.Clear()
        For Each lstitems As ListViewItem In lstPrograms.Items
            Dim listItem As New ListViewItem()

            listItem.Text = lstitems.SubItems(0).Text    'displayname
            listItem.SubItems.Add(lstitems.SubItems(1).Text)         'displayversion
            listItem.SubItems.Add(lstitems.SubItems(2).Text)         'publisher
            listItem.SubItems.Add(lstitems.SubItems(3).Text)         'installdate
            listItem.SubItems.Add(lstitems.SubItems(4).Text)         'estimatedsize
            lstfilter.Items.Add(listItem)


        Next
    End Sub

    ''' <summary>
    ''' For the selected rows in lstfilter, finds the lstPrograms row with the same name and runs
    ''' its column 6 uninstall command, lowercased and trimmed. Exit Sub after the first Shell that
    ''' succeeds means one program is launched per call. If Shell raises an error, label 1 passes
    ''' the same text to ShellExecute with the "open" verb.
    ''' </summary>
    Private Sub uninstall_process()
        For Each lvi As ListViewItem In lstfilter.SelectedItems
            Dim prog As String
            For Each lvi1 As ListViewItem In lstPrograms.Items
                If lvi.SubItems(0).Text = lvi1.SubItems(0).Text Then
                    On Error GoTo 1
                    prog = (Trim(LCase(lvi1.SubItems(6).Text)))
                    Shell(prog)
                    Exit Sub
1:
                    ShellExecute(Me.Handle.ToInt32, "open", prog, "", "", 1)

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' ANSI entry point in shell32. Show command 1 is SW_SHOWNORMAL, and the window handle is
    ''' passed as a 32-bit integer.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' Opens the update link through the shell. lstfilter_SelectedIndexChanged disables this label
    ''' when the link is empty.
    ''' </summary>
    Private Sub lbl_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_update.Click
        ShellExecute(Me.Handle.ToInt32, "open", Trim(lbl_update.Text), "", "", 1)
    End Sub

    Private Sub lbl_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_help.Click
        ShellExecute(Me.Handle.ToInt32, "open", Trim(lbl_help.Text), "", "", 1)
    End Sub

    Private Sub lbl_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_about.Click
        ShellExecute(Me.Handle.ToInt32, "open", Trim(lbl_about.Text), "", "", 1)
    End Sub

    Private Sub lstfilter_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstfilter.DoubleClick
        Call uninstall_process()

    End Sub

    ''' <summary>
    ''' Fills the detail labels from the lstPrograms row whose name matches the selected lstfilter
    ''' row. Empty fields show "Unknown", and the three link labels are then disabled so their click
    ''' handlers cannot open the placeholder. If several rows share a name, each match is applied in
    ''' turn and the last one's values remain. The install date comes from the lstfilter row and
    ''' everything else from lstPrograms.
    ''' </summary>
    Private Sub lstfilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstfilter.SelectedIndexChanged
        For Each lvi As ListViewItem In lstfilter.SelectedItems
            For Each lvi1 As ListViewItem In lstPrograms.Items
                If lvi.SubItems(0).Text = lvi1.SubItems(0).Text Then
                    ' Set before icon_set is called, because icon_set reads the path from this
                    ' label.
                    lbl_icon.Text = Trim(CStr(lvi1.SubItems(5).Text))  'displayicon
                    Call icon_set()
                    tool_uninstall.Enabled = True

                    If lvi.SubItems(3).Text <> LCase(Trim("")) Then
                        lbl_installed_date.Text = CStr(lvi.SubItems(3).Text)
                    Else
                        lbl_installed_date.Text = "Unknown"
                    End If
                    If lvi1.SubItems(0).Text <> LCase(Trim("")) Then
                        lbl_prog_name.Text = CStr(Trim(lvi1.SubItems(0).Text))
                    Else
                        lbl_prog_name.Text = "Unknown"
                    End If
                    If lvi1.SubItems(2).Text <> LCase(Trim("")) Then
                        lbl_publisher.Text = CStr(Trim(lvi1.SubItems(2).Text))
                    Else
                        lbl_publisher.Text = "Unknown"
                    End If
                    If lvi1.SubItems(1).Text <> LCase(Trim("")) Then
                        lbl_version.Text = CStr(Trim(lvi1.SubItems(1).Text))
                    Else
                        lbl_version.Text = "Unknown"
                    End If
                    If lvi1.SubItems(7).Text <> LCase(Trim("")) Then
                        lbl_help.Text = CStr(Trim(lvi1.SubItems(7).Text))
                        lbl_help.Enabled = True
                    Else

                        lbl_help.Text = "Unknown"
                        lbl_help.Enabled = False
                    End If
                    If lvi1.SubItems(9).Text <> LCase(Trim("")) Then
                        lbl_about.Text = CStr(Trim(lvi1.SubItems(9).Text))
                        lbl_about.Enabled = True
                    Else
                        lbl_about.Text = "Unknown"
                        lbl_about.Enabled = False
                    End If
                    If lvi1.SubItems(10).Text <> LCase(Trim("")) Then
                        lbl_update.Text = CStr(Trim(lvi1.SubItems(10).Text))
                        lbl_update.Enabled = True
                    Else
                        lbl_update.Text = "Unknown"
                        lbl_update.Enabled = False
                    End If
                    If lvi1.SubItems(4).Text <> LCase(Trim("")) Then
                        lbl_size.Text = CStr(Trim(lvi1.SubItems(4).Text))
                    Else

                        lbl_size.Text = "Unknown"
                    End If

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Both branches are the same except for the source of rows: filter_microsoft when the box is
    ''' checked, prgms_list otherwise. Each clears both lists, disables uninstall until a new
    ''' selection, restores the placeholder picture from PictureBox2, blanks the details and shows
    ''' the new row count.
    ''' </summary>
    Public Sub refresh_programs()
        If chk_microsoft.Checked = True Then
            lstPrograms.Items.Clear()
            lstfilter.Items.Clear()
            filter_microsoft()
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

            lbl_prog_name.Text = lstfilter.Items.Count & "  Programs found"
        Else
            lstPrograms.Items.Clear()
            lstfilter.Items.Clear()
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

            lbl_prog_name.Text = lstfilter.Items.Count & "  Programs found"
        End If

    End Sub
    Private Sub tool_uninstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_uninstall.Click
        Call uninstall_process()
    End Sub
    ''' <summary>
    ''' Rebuilds the lists each time the Microsoft filter is toggled.
    ''' </summary>
    Private Sub chk_microsoft_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_microsoft.CheckedChanged
        Call refresh_programs()


    End Sub

    Private Sub tool_refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_refresh.Click
        Call refresh_programs()
    End Sub

    Private Sub UninstallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UninstallToolStripMenuItem.Click
        Call uninstall_process()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        Call refresh_programs()
    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without running the form's closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Picks a unit by range: GB with two decimals from 1,073,741,824 bytes up, MB from 1,048,576,
    ''' KB from 1024, and plain bytes below that. FormatNumber applies grouping from the current
    ''' culture. E.g. 1,536,000,000 bytes gives "1.43 GB" and 358,400 gives "350 KB". Any exception
    ''' returns "".
    ''' </summary>
    Private Shared Function FormatBytes(ByVal bytes As UInt64) As String
        Try
            Dim s As String
            Select Case bytes
                Case 1073741824 To UInt64.MaxValue
                    Dim gb As Double = bytes / 1073741824
                    s = FormatNumber(gb, 2) & " GB"
                Case 1048576 To 1073741823
                    Dim mb As Double = bytes / 1048576
                    s = FormatNumber(mb, 0) & " MB"
                Case 1024 To 1048575
                    Dim kb As Double = bytes / 1024
                    s = FormatNumber(kb, 0) & " KB"
                Case 0 To 1023
                    Dim b As Double = bytes
                    s = FormatNumber(b, 0) & " Bytes"
                Case Else
                    s = ""
            End Select
            Return s
        Catch
            Return ""
        End Try
    End Function

End Class
