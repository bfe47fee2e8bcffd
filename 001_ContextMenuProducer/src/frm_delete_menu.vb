' Lists the shell context-menu entries registered under four HKEY_CLASSES_ROOT shell keys, or the
' files in the user's Send To folder, in one ListView, and deletes selected entries after
' confirmation. Each filter_ method clears the list, calls its loader, records the current view in
' txt_filter and checks the matching item in two menu sets. refresh_form and delete_context_menus
' later read txt_filter to decide which registry key or folder they act on. The four registry
' loaders fill the same columns (key name, display name, command, resolved path), and
' ReturnFilePath turns a command line into a path whose icon goes into ImageList1. On load the
' form checks the OS and shows the Background view, and on activation it may hand control to
' frm_pw.
Imports System.io
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Public Class frm_delete_menu
    Private Declare Ansi Function GetLinkInfo Lib "sheltarg.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, _
        ByVal lpOperation As String, _
        ByVal lpFile As String, _
        ByVal lpParameters As String) As String
    ''' <summary>
    ''' Reads the default value of the HTTP open command and returns the text between its first pair
    ''' of double quotes. For a value such as "C:\b\browser.exe" -- "%1", Split on the quote gives
    ''' empty text, then the path, then the rest, so element 1 is the executable path. The code
    ''' expects the command to begin with a quoted path. With no quote, element 1 does not exist and
    ''' the call throws, which the icon Try in each loader catches.
    ''' </summary>
    Public Function defaultbrowser() As String
        Dim value As String
        Dim valuearray() As String
        value = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\HTTP\shell\open\command", "", "Not Found")
        valuearray = Split(value, Chr(34))
        value = valuearray(1)
        Return value
    End Function
    ''' <summary>
    ''' Appends one row per subkey of Directory\Background\shell without clearing the list, so
    ''' callers clear it first, as filter_bg does. Each row holds the key name as its text, then the
    ''' display name, the command and the resolved path as SubItems 1 to 3. SubItems(3) is also the
    ''' ImageList key for the row's icon.
    ''' </summary>
    Public Sub background_menus()
        Dim registryPath As String
        Dim contextmenuname As String
        Dim contextmenucommand As String
        registryPath = "Directory\Background\shell"


        Dim permissionKey As RegistryKey
        ' OpenSubKey opens the key read-only and returns Nothing when it is missing. The Finally
        ' below disposes it on every exit, including an exception from the loop.
        permissionKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(registryPath)
        Try
            Dim custItem As ListViewItem
            Dim tmpItem As String
            For Each tmpItem In permissionKey.GetSubKeyNames

                Try
                    Using subKey As RegistryKey = permissionKey.OpenSubKey(tmpItem)
                        ' GetValue(Nothing) reads the key's default value, used as the menu's
                        ' display text. Any failure stores Unknown so the row is still added.
                        contextmenuname = CStr(subKey.GetValue(Nothing))
                    End Using
                Catch ex As Exception
                    contextmenuname = "Unknown"
                End Try
                Try
                    ' The path is built from the entry name plus the command suffix. When
                    ' OpenSubKey returns Nothing, the GetValue call throws and the catch stores
                    ' Unknown. ReturnFilePath later turns Unknown into a full path under the
                    ' current directory, and its icon lookup then fails over to err.
                    Using cmdKey As RegistryKey = permissionKey.OpenSubKey(tmpItem & LCase(Trim("\\command")))
                        contextmenucommand = CStr(cmdKey.GetValue(Nothing))
                    End Using
                Catch ex As Exception
                    contextmenucommand = "Unknown"
                End Try


                custItem = New ListViewItem()
                custItem.Text = tmpItem
                custItem.SubItems.Add(contextmenuname)
                custItem.SubItems.Add(contextmenucommand)
                ' A command whose trimmed, lowercased form starts with tb_explorer's text has its
                ' first 14 characters dropped before the path is extracted. Mid is 1-based, so
                ' position 15 is the first character kept, taken from the untrimmed command.
                If Trim(LCase(contextmenucommand)).StartsWith(tb_explorer.Text) Then
                    custItem.SubItems.Add(ReturnFilePath(Mid(contextmenucommand, 15, Len(contextmenucommand))))
                Else
                    custItem.SubItems.Add(ReturnFilePath(contextmenucommand))
                End If
                Try
                    ' StartsWith gives a Boolean that is turned into the text True or False and
                    ' compared back to True. The branch is therefore chosen by whether the
                    ' lowercased command begins with tb_internet's text. That branch shows the
                    ' default browser's icon under the single key browser.
                    If Trim(CStr(LCase(contextmenucommand).StartsWith(tb_internet.Text))) = True Then
                        ImageList1.Images.Add("browser", Icon.ExtractAssociatedIcon(defaultbrowser))
                        custItem.ImageKey = "browser"
                    Else
                        ' Otherwise the icon comes from the resolved path and is stored under the
                        ' path itself as its key. An empty or missing path makes
                        ' ExtractAssociatedIcon throw, and the row falls back to the ico_common
                        ' resource under key err.
                        ImageList1.Images.Add(custItem.SubItems(3).Text, Icon.ExtractAssociatedIcon(custItem.SubItems(3).Text))
                        custItem.ImageKey = custItem.SubItems(3).Text
                    End If
                Catch ex As Exception
                    ImageList1.Images.Add("err", My.Resources.ico_common)
                    custItem.ImageKey = "err"
                End Try
                lst_context_menus.Items.Add(custItem)
            Next
        Finally
            If Not (permissionKey Is Nothing) Then
                permissionKey.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same steps and columns as background_menus, reading Directory\shell instead. Rows are
    ''' appended, so filter_dir clears the list first.
    ''' </summary>
    Public Sub directory_menus()
        Dim registryPath As String
        Dim contextmenuname As String
        Dim contextmenucommand As String
        registryPath = "Directory\shell"
      
        Dim permissionKey As RegistryKey
        permissionKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(registryPath)
        Try
            Dim custItem As ListViewItem
            Dim tmpItem As String
            For Each tmpItem In permissionKey.GetSubKeyNames

                Try
                    Using subKey As RegistryKey = permissionKey.OpenSubKey(tmpItem)
                        contextmenuname = CStr(subKey.GetValue(Nothing))
                    End Using
                Catch ex As Exception
                    contextmenuname = "Unknown"
                End Try
                Try
                    Using cmdKey As RegistryKey = permissionKey.OpenSubKey(tmpItem & LCase(Trim("\\command")))
                        contextmenucommand = CStr(cmdKey.GetValue(Nothing))
                    End Using
                Catch ex As Exception
                    contextmenucommand = "Unknown"
                End Try


                custItem = New ListViewItem()
                custItem.Text = tmpItem
                custItem.SubItems.Add(contextmenuname)
                custItem.SubItems.Add(contextmenucommand)
                If Trim(LCase(contextmenucommand)).StartsWith(tb_explorer.Text) Then
                    custItem.SubItems.Add(ReturnFilePath(Mid(contextmenucommand, 15, Len(contextmenucommand))))
                Else
                    custItem.SubItems.Add(ReturnFilePath(contextmenucommand))
                End If
                Try
                    If Trim(CStr(LCase(contextmenucommand).StartsWith(tb_internet.Text))) = True Then
                        ImageList1.Images.Add("browser", Icon.ExtractAssociatedIcon(defaultbrowser))
                        custItem.ImageKey = "browser"
                    Else
                        ImageList1.Images.Add(custItem.SubItems(3).Text, Icon.ExtractAssociatedIcon(custItem.SubItems(3).Text))
                        custItem.ImageKey = custItem.SubItems(3).Text
                    End If
                Catch ex As Exception
                    ImageList1.Images.Add("err", My.Resources.ico_common)
                    custItem.ImageKey = "err"
                End Try
                lst_context_menus.Items.Add(custItem)
            Next
        Finally
            If Not (permissionKey Is Nothing) Then
                permissionKey.Dispose()
            End If
        End Try


    End Sub
    ''' <summary>
    ''' Same steps and columns as background_menus, reading Drive\shell. The view's stored name is
    ''' Drives, not Drive.
    ''' </summary>
    Public Sub drive_menus()
        Dim registryPath As String
        Dim contextmenuname As String
        Dim contextmenucommand As String
        registryPath = "Drive\shell"
      
        Dim permissionKey As RegistryKey
        permissionKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(registryPath)
        Try
            Dim custItem As ListViewItem
            Dim tmpItem As String
            For Each tmpItem In permissionKey.GetSubKeyNames

                Try
                    Using subKey As RegistryKey = permissionKey.OpenSubKey(tmpItem)
                        contextmenuname = CStr(subKey.GetValue(Nothing))
                    End Using
                Catch ex As Exception
                    contextmenuname = "Unknown"
                End Try
                Try
                    Using cmdKey As RegistryKey = permissionKey.OpenSubKey(tmpItem & LCase(Trim("\\command")))
                        contextmenucommand = CStr(cmdKey.GetValue(Nothing))
                    End Using
                Catch ex As Exception
                    contextmenucommand = "Unknown"
                End Try


                custItem = New ListViewItem()
                custItem.Text = tmpItem
                custItem.SubItems.Add(contextmenuname)
                custItem.SubItems.Add(contextmenucommand)
                If Trim(LCase(contextmenucommand)).StartsWith(tb_explorer.Text) Then
                    custItem.SubItems.Add(ReturnFilePath(Mid(contextmenucommand, 15, Len(contextmenucommand))))
                Else
                    custItem.SubItems.Add(ReturnFilePath(contextmenucommand))
                End If
                Try
                    If Trim(CStr(LCase(contextmenucommand).StartsWith(tb_internet.Text))) = True Then
                        ImageList1.Images.Add("browser", Icon.ExtractAssociatedIcon(defaultbrowser))
                        custItem.ImageKey = "browser"
                    Else
                        ImageList1.Images.Add(custItem.SubItems(3).Text, Icon.ExtractAssociatedIcon(custItem.SubItems(3).Text))
                        custItem.ImageKey = custItem.SubItems(3).Text
                    End If
                Catch ex As Exception
                    ImageList1.Images.Add("err", My.Resources.ico_common)
                    custItem.ImageKey = "err"
                End Try
                lst_context_menus.Items.Add(custItem)
            Next
           
        Finally
            If Not (permissionKey Is Nothing) Then
                permissionKey.Dispose()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Same steps and columns as background_menus, reading *\shell, the key whose entries apply to
    ''' every file type.
    ''' </summary>
    Public Sub file_menus()

        Dim registryPath As String
        Dim contextmenuname As String
        Dim contextmenucommand As String
        registryPath = "*\shell"
  
        Dim permissionKey As RegistryKey
        permissionKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(registryPath)
        Try
            Dim custItem As ListViewItem
            Dim tmpItem As String
            For Each tmpItem In permissionKey.GetSubKeyNames

                Try
                    Using subKey As RegistryKey = permissionKey.OpenSubKey(tmpItem)
                        contextmenuname = CStr(subKey.GetValue(Nothing))
                    End Using
                Catch ex As Exception
                    contextmenuname = "Unknown"
                End Try
                Try
                    Using cmdKey As RegistryKey = permissionKey.OpenSubKey(tmpItem & LCase(Trim("\\command")))
                        contextmenucommand = CStr(cmdKey.GetValue(Nothing))
                    End Using
                Catch ex As Exception
                    contextmenucommand = "Unknown"
                End Try


                custItem = New ListViewItem()
                custItem.Text = tmpItem
                custItem.SubItems.Add(contextmenuname)
                custItem.SubItems.Add(contextmenucommand)
                If Trim(LCase(contextmenucommand)).StartsWith(tb_explorer.Text) Then
                    custItem.SubItems.Add(ReturnFilePath(Mid(contextmenucommand, 15, Len(contextmenucommand))))
                Else
                    custItem.SubItems.Add(ReturnFilePath(contextmenucommand))
                End If
                Try
                    If Trim(CStr(LCase(contextmenucommand).StartsWith(tb_internet.Text))) = True Then
                        ImageList1.Images.Add("browser", Icon.ExtractAssociatedIcon(defaultbrowser))
                        custItem.ImageKey = "browser"
                    Else
                        ImageList1.Images.Add(custItem.SubItems(3).Text, Icon.ExtractAssociatedIcon(custItem.SubItems(3).Text))
                        custItem.ImageKey = custItem.SubItems(3).Text
                    End If
                Catch ex As Exception
                    ImageList1.Images.Add("err", My.Resources.ico_common)
                    custItem.ImageKey = "err"
                End Try

                lst_context_menus.Items.Add(custItem)
            Next
        Finally
            If Not (permissionKey Is Nothing) Then
                permissionKey.Dispose()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Sets txt_filter to the name that refresh_form and delete_context_menus match on, then clears
    ''' and reloads the list. Only the Background item is checked in both the ts_ toolstrip set and
    ''' the bg_menu set, so the two sets always show the same view.
    ''' </summary>
    Public Sub filter_bg()
        txt_filter.Text = "Background"
        ts_filter_status.Text = "Showing context menus for Background"
        lst_context_menus.Items.Clear()
        background_menus()
        ts_bg_filter.Checked = True
        ts_dir_filter.Checked = False
        ts_drive_filter.Checked = False
        ts_file_filter.Checked = False
        ts_sendto_filter.Checked = False


        bg_menu_bg.Checked = True
        bg_menu_dir.Checked = False
        bg_menu_Drive.Checked = False
        bg_menu_files.Checked = False
        bg_menu_sendto.Checked = False


    End Sub
    ''' <summary>
    ''' Directory view. The text stored in txt_filter must stay equal to the Case label in
    ''' refresh_form and the test in delete_context_menus, or refresh and delete stop finding this
    ''' view.
    ''' </summary>
    Public Sub filter_dir()
        txt_filter.Text = "Directory"
        ts_filter_status.Text = "Showing context menus for Directory"
        lst_context_menus.Items.Clear()
        directory_menus()
        ts_bg_filter.Checked = False
        ts_dir_filter.Checked = True
        ts_drive_filter.Checked = False
        ts_file_filter.Checked = False
        ts_sendto_filter.Checked = False

        bg_menu_bg.Checked = False
        bg_menu_dir.Checked = True
        bg_menu_Drive.Checked = False
        bg_menu_files.Checked = False
        bg_menu_sendto.Checked = False
    End Sub
    ''' <summary>
    ''' Drives view. The stored text Drives is what delete_context_menus maps back to the
    ''' Drive\shell key.
    ''' </summary>
    Public Sub filter_drive()
        txt_filter.Text = "Drives"
        ts_filter_status.Text = "Showing context menus for Drives"
        lst_context_menus.Items.Clear()
        drive_menus()
        ts_bg_filter.Checked = False
        ts_dir_filter.Checked = False
        ts_drive_filter.Checked = True
        ts_file_filter.Checked = False
        ts_sendto_filter.Checked = False

        bg_menu_bg.Checked = False
        bg_menu_dir.Checked = False
        bg_menu_Drive.Checked = True
        bg_menu_files.Checked = False
        bg_menu_sendto.Checked = False
    End Sub
    ''' <summary>
    ''' Files view, mapped by delete_context_menus to *\shell.
    ''' </summary>
    Public Sub filter_files()
        txt_filter.Text = "Files"
        ts_filter_status.Text = "Showing context menus for Files"
        lst_context_menus.Items.Clear()
        file_menus()
        ts_bg_filter.Checked = False
        ts_dir_filter.Checked = False
        ts_drive_filter.Checked = False
        ts_file_filter.Checked = True
        ts_sendto_filter.Checked = False

        bg_menu_bg.Checked = False
        bg_menu_dir.Checked = False
        bg_menu_Drive.Checked = False
        bg_menu_files.Checked = True
        bg_menu_sendto.Checked = False
    End Sub
    ''' <summary>
    ''' Send To view. list_sendto also clears the list and sets txt_filter itself.
    ''' </summary>
    Public Sub filter_sendto()
        txt_filter.Text = "Sendto"
        ts_filter_status.Text = "Showing context menus for Send to"
        lst_context_menus.Items.Clear()
        list_sendto()
        ts_bg_filter.Checked = False
        ts_dir_filter.Checked = False
        ts_drive_filter.Checked = False
        ts_file_filter.Checked = False
        ts_sendto_filter.Checked = True

        bg_menu_bg.Checked = False
        bg_menu_dir.Checked = False
        bg_menu_Drive.Checked = False
        bg_menu_files.Checked = False
        bg_menu_sendto.Checked = True
    End Sub
    Private Sub ts_bg_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_bg_filter.Click
        filter_bg()
    End Sub

    Private Sub ts_dir_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_dir_filter.Click
        filter_dir()
    End Sub

    Private Sub ts_drive_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_drive_filter.Click
        filter_drive()
    End Sub

    Private Sub ts_file_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_file_filter.Click
        filter_files()
    End Sub

    ''' <summary>
    ''' Rebuilds whichever view txt_filter names. Any other text, such as an empty box, leaves the
    ''' list as it is.
    ''' </summary>
    Public Sub refresh_form()
        Select Case txt_filter.Text
            Case "Background"
                filter_bg()
            Case "Files"
                filter_files()
            Case "Drives"
                filter_drive()
            Case "Directory"
                filter_dir()
            Case "Sendto"
                filter_sendto()
        End Select
    End Sub
    ''' <summary>
    ''' Asks once per selected row and acts only on the view named in txt_filter. A registry view
    ''' deletes the row's key with its whole subtree under the matching shell key. The Send To view
    ''' deletes the file of that name. Each success reloads the current view.
    ''' </summary>
    Private Sub delete_context_menus()
        Dim item As ListViewItem
        For Each item In lst_context_menus.SelectedItems
            Dim registryPath As String
            Dim permissionKey As RegistryKey
            permissionKey = Nothing

            Dim contextmenuname As String


            ' MsgBox returns a MsgBoxResult, stored here as text. No has the value 7, so every
            ' answer other than No goes ahead.
            contextmenuname = MsgBox("Are you sure! Do you want to delete this context menu item! " & item.Text, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Confirm Delete")
            If contextmenuname <> 7 And txt_filter.Text = "Background" Then
                Try
                    registryPath = "Directory\Background\shell\" & item.Text
                    ' DeleteSubKeyTree removes the entry together with its command subkey. It
                    ' throws when the key is missing or access is denied, and the catch shows the
                    ' exception message.
                    Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(registryPath)
                    filter_bg()
                Catch ex As Exception
                    MsgBox("Failed to delete the context menu!" & ex.Message)
                End Try
            ElseIf contextmenuname <> 7 And txt_filter.Text = "Directory" Then
                Try
                    registryPath = "Directory\shell\" & item.Text
                    Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(registryPath)
                    filter_dir()
                Catch ex As Exception
                    MsgBox("Failed to delete the context menu!" & ex.Message)
                End Try
            ElseIf contextmenuname <> 7 And txt_filter.Text = "Drives" Then
                Try
                    registryPath = "Drive\shell\" & item.Text
                    Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(registryPath)
                    filter_drive()
                Catch ex As Exception
                    MsgBox("Failed to delete the context menu!" & ex.Message)
                End Try
            ElseIf contextmenuname <> 7 And txt_filter.Text = "Files" Then
                Try
                    registryPath = "*\shell\" & item.Text
                    Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(registryPath)
                    filter_files()
                Catch ex As Exception
                    MsgBox("Failed to delete the context menu!" & ex.Message)
                End Try
            End If
            ' This is a separate If, not another ElseIf. Sendto cannot match the earlier tests, so
            ' at most one branch runs per item.
            If contextmenuname <> 7 And txt_filter.Text = "Sendto" Then
                Try
                    ' The row text is the file name shown by list_sendto, so joining it to
                    ' send_to_path names the file to remove.
                    My.Computer.FileSystem.DeleteFile(send_to_path & "\" & item.Text)

                    filter_sendto()
                Catch ex As Exception
                    MsgBox("Failed to delete the context menu!" & ex.Message)
                End Try
            End If
        Next

    End Sub
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_delete.Click
        delete_context_menus()
    End Sub

    ''' <summary>
    ''' Disables delete until a row is selected again, since SelectedIndexChanged is what turns it
    ''' back on.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ts_delete.Enabled = False
        refresh_form()

    End Sub

    Private Sub ts_sendto_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_sendto_filter.Click
        filter_sendto()
    End Sub

    ''' <summary>
    ''' Disables this form while the creator form is open, and resets the creator's fields after
    ''' showing it.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Me.Enabled = False
        context_menu_creator.Show()
        context_menu_creator.clear_fields()
    End Sub

    ''' <summary>
    ''' Same pattern as above, opening frm_sendto_menu instead.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Me.Enabled = False
        frm_sendto_menu.Show()
        frm_sendto_menu.clear_fields()
    End Sub

    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        Me.Enabled = False
        context_menu_creator.Show()
        context_menu_creator.clear_fields()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Me.Enabled = False
        frm_sendto_menu.Show()
        frm_sendto_menu.clear_fields()
    End Sub

    ''' <summary>
    ''' Mid(OSFullName, 11, 9) takes characters 11 to 19. For Microsoft Windows 7 Professional that
    ''' is Windows 7, since Microsoft and its space fill positions 1 to 10. Any other text shows the
    ''' message and ends the whole process through End.
    ''' </summary>
    Public Sub check_os()
        Dim check As String
        check = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))
        If check <> Trim(LCase("windows 7")) Then
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical, "Error")
            End
        End If
    End Sub

 
    ''' <summary>
    ''' Unless frm_pw's validation field already reads ok, the Islocked value is passed through
    ''' frm_pw.SimpleEncrypt into txt_original. Blank text keeps this form shown. Anything else
    ''' shows frm_pw and hides this form.
    ''' </summary>
    Private Sub frm_delete_menu_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If frm_pw.txt_validate.Text <> "ok" Then
            frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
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

    End Sub

    ''' <summary>
    ''' End stops the process outright, so closing this form also closes every other open form.
    ''' </summary>
    Private Sub frm_delete_menu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        End
    End Sub

    ''' <summary>
    ''' check_os runs first and may end the process before any registry read.
    ''' </summary>
    Private Sub frm_delete_menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        check_os()
        filter_bg()
    End Sub

    ''' <summary>
    ''' One direction flag serves all columns. Each header click flips it, even when the click moves
    ''' to a different column.
    ''' </summary>
    Private _Ascending As Boolean = True
    Private Sub lst_context_menus_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_context_menus.ColumnClick
        If _Ascending = True Then
            _Ascending = False
        Else
            _Ascending = True
        End If

        ' Assigning a new comparer makes the ListView re-sort at once, using the clicked column
        ' and the flipped direction.
        lst_context_menus.ListViewItemSorter = _
                New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    ''' <summary>
    ''' Any selection change turns delete on, including one that leaves nothing selected.
    ''' </summary>
    Private Sub lst_context_menus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_context_menus.SelectedIndexChanged
        ts_delete.Enabled = True
    End Sub

    Private Sub bg_menu_bg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_menu_bg.Click
        filter_bg()
    End Sub

    Private Sub bg_menu_dir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_menu_dir.Click
        filter_dir()
    End Sub

    Private Sub bg_menu_Drive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_menu_Drive.Click
        filter_drive()
    End Sub

    Private Sub bg_menu_files_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_menu_files.Click
        filter_files()
    End Sub

    Private Sub bg_menu_sendto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_menu_sendto.Click
        filter_sendto()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        refresh_form()
    End Sub

    Private Sub AddNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewToolStripMenuItem.Click

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        delete_context_menus()
    End Sub

    Private Function GetLinkTarget(ByVal filename As String) As String
        Dim lpvar, res As String
        lpvar = Space(256)
        res = Space(256)
        Dim result As Integer
        result = GetLinkInfo(Me.Handle, filename, lpvar, res)
        Return lpvar
    End Function
    ''' <summary>
    ''' Resolved once when the form is created. delete_context_menus joins it with a file name,
    ''' while list_sendto asks for the folder again.
    ''' </summary>
    Public send_to_path As String = Environment.GetFolderPath(Environment.SpecialFolder.SendTo)
    ''' <summary>
    ''' Fills the same ListView with one row per top-level file in the Send To folder: the file
    ''' name, the shortcut target and the resolved path. Here SubItems(2), not SubItems(3), holds
    ''' the path and icon key.
    ''' </summary>
    Public Sub list_sendto()
        lst_context_menus.Items.Clear()
        Try
        For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
            Environment.GetFolderPath(Environment.SpecialFolder.SendTo), _
            FileIO.SearchOption.SearchTopLevelOnly, "*.*")
            Dim custItem As ListViewItem
            custItem = New ListViewItem()
            ' A WScript.Shell COM object is created for each file. CreateShortcut on an existing
            ' shortcut file loads it, so TargetPath reads its stored target.
            Dim wshShell As Object = CreateObject("WScript.Shell")
            custItem.Text = My.Computer.FileSystem.GetFileInfo(foundFile).Name.ToString
            Dim Shortcut
            Try
                Shortcut = wshShell.CreateShortcut(foundFile)
                custItem.SubItems.Add(Shortcut.targetpath)


            Catch ex As Exception

                ' An empty target keeps SubItems(1) present, so the lookups below stay in range.
                ' ReturnFilePath then gives an empty path, and the icon falls back to err.
                custItem.SubItems.Add("")
            End Try
            If Trim(LCase(CStr(custItem.SubItems.Item(1).Text))).StartsWith(tb_explorer.Text) Then
                custItem.SubItems.Add(ReturnFilePath(Mid(custItem.SubItems.Item(1).Text, 15, Len(custItem.SubItems.Item(1).Text))))
            Else
                custItem.SubItems.Add(ReturnFilePath(custItem.SubItems.Item(1).Text))
            End If
            Try
                ImageList1.Images.Add(custItem.SubItems(2).Text, Icon.ExtractAssociatedIcon(custItem.SubItems(2).Text))
                custItem.ImageKey = custItem.SubItems(2).Text
            Catch ex As Exception
                ImageList1.Images.Add("err", My.Resources.ico_common)
                custItem.ImageKey = "err"
            End Try

            lst_context_menus.Items.Add(custItem)
        Next
        Catch ex As Exception
            ' Without a Send To folder (Mono answers "") GetFiles throws: the list stays empty.
        End Try
        ' Set after loading so refresh_form and delete_context_menus treat the list as the Send To
        ' view, even when this method is called directly.
        txt_filter.Text = "Sendto"
    End Sub
    ''' <summary>
    ''' Reduces a shell command line to an executable path. Quotes are removed, text is cut at " -",
    ''' "/" and " %", and the remainder goes through GetFullPath. Example: "C:\a b\x.exe" "%1" loses
    ''' its quotes to become C:\a b\x.exe %1, and the " %" cut leaves C:\a b\x.exe, which
    ''' GetFullPath returns unchanged because it is already absolute. Any exception returns empty
    ''' text.
    ''' </summary>
    Private Shared Function ReturnFilePath(ByVal value As String) As String
        Dim newvalue As String
        Dim index As Integer
        Dim indexdot As Integer
        Try
            ' Chr(34) is the double quote. Removing every one lets paths with spaces reach the
            ' later cuts as plain text.
            If value.Contains(Chr(34)) Then
                value = value.Replace(Chr(34), "")
            End If
            ' Chr(45) is the hyphen. This test only gates the IndexOf calls below.
            If value.Contains(Chr(45)) Then
                index = value.IndexOf(" -")
                indexdot = value.IndexOf(".")
                ' The cut happens only when the first " -" comes after the first ".".
                ' C:\my-app\run.exe keeps its name, since it has no " -", while a.exe
                ' -x becomes a.exe.
                If index > indexdot Then
                    ' The cut also drops the space before "-". A " -" at position 0 with no "."
                    ' leaves an empty value.
                    value = value.Substring(0, index)
                End If
            End If
            ' Chr(47) is the slash. IndexOf returns -1 when it is absent and 0 when it leads, and
            ' neither case cuts.
            If value.IndexOf(Chr(47)) > 0 Then
                index = value.IndexOf("/")
                ' C:\a.exe /s becomes C:\a.exe. A "/" at position 0 begins a path, not a switch.
                value = value.Substring(0, index - 1)
            End If
            ' Cuts at the first space-percent, where placeholders such as %1 or %V begin.
            If value.Contains(" %") Then
                index = value.IndexOf(" %")
                value = value.Substring(0, index)
            End If

            ' Empty text is returned as empty without calling GetFullPath. A relative remainder
            ' such as Unknown is resolved against the current directory.
            If value <> "" Then
                newvalue = System.IO.Path.GetFullPath(value)
            Else
                newvalue = ""
            End If

            Return newvalue
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
   
    End Sub
End Class
