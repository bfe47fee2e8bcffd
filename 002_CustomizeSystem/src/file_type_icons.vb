' Lists the file types registered under HKEY_CLASSES_ROOT in a ListView, previews each type's
' icon, and lets the user point a type's DefaultIcon at another icon file and later put the old
' one back. The icon table comes from RegisteredFileType.GetFileTypeAndIcon, and the rest of each
' row is read from the registry. Changes and restores write through set_reg_values, keeping the
' first replaced path in an OldIconPath value beside the default. After each write, reload_icons
' rebuilds every row from the registry. A single shared instance is handed out by CreateInstance,
' and ResizePanel acts only on that instance.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Public Class file_type_icons
    ''' <summary>
    ''' Created lazily by CreateInstance; until then ResizePanel does nothing.
    ''' </summary>
    Private Shared panelInstance As file_type_icons
    ''' <summary>
    ''' Maps each file type key to its icon resource string; it is replaced on every refresh and
    ''' read by DisplayIcon.
    ''' </summary>
    Private _Icons As Hashtable
    Private _Ascending As Boolean = True
    Private operation As New set_reg_values

    ''' <summary>
    ''' Returns the same instance on every call once the first one exists.
    ''' </summary>
    Public Shared Function CreateInstance() As file_type_icons
        If panelInstance Is Nothing Then
            panelInstance = New file_type_icons()
        End If

        Return panelInstance
    End Function

    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If panelInstance IsNot Nothing Then
            panelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    Private Sub DisplayIcon(ByVal fileType As String)
        Try
            ' A key missing from the table gives Nothing here, so ToString throws; the empty Catch
            ' below then leaves the picture unchanged.
            Dim _resourceString As String = _Icons.Item(fileType).ToString
            If String.IsNullOrEmpty(_resourceString) Then Exit Sub

            Dim dllName As String = ""
            Dim iconIdx As Integer = 0

            ' Extract the name of the module and the appropriate index from
            ' the iconResource data
            Dim posTemp As Integer = 0
            Dim iconIdxStr As String = ""
            ' The string splits at the first comma, so "icons.dll,3" gives module "icons.dll" and
            ' index 3. A string with no comma, or with the comma first, is used whole as the
            ' module with index 0.
            posTemp = _resourceString.IndexOf(",")
            If posTemp > 0 Then
                dllName = _resourceString.Substring(0, posTemp)
                iconIdxStr = _resourceString.Substring(posTemp + 1)
            Else
                dllName = _resourceString
            End If

            If Not (String.IsNullOrEmpty(iconIdxStr)) Then
                ' A non-numeric index throws here and is swallowed, leaving the previous image.
                iconIdx = Integer.Parse(iconIdxStr)
                ' -1 would ask ExtractIcon for the icon count, so it shows the first icon. Any other
                ' negative index is a resource ID, which ExtractIcon takes as it is.
                If iconIdx = -1 Then
                    iconIdx = 0
                End If
            End If

            Dim _Icon As IntPtr = NativeMethods.ExtractIcon(Me.Handle.ToInt32(), dllName, iconIdx)

            ' A zero handle means no icon was extracted, so the picture box's error image is
            ' shown.
            If _Icon <> IntPtr.Zero Then
                Dim _Icon2 As Icon = Icon.FromHandle(_Icon)
                Me.PictureBox1.Image = _Icon2.ToBitmap()
            Else
                Me.PictureBox1.Image = Me.PictureBox1.ErrorImage
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub refresh_file_type_icon_contents()
        ListBoxFileType.Items.Clear()
        _Icons = RegisteredFileType.GetFileTypeAndIcon

        For Each str As Object In _Icons.Keys
            Dim lvi As New ListViewItem
            lvi.Text = str
            ' Each row follows a two-step lookup. The key's default value names a class key, such
            ' as ".abc" pointing to "abcfile". That class key's default value gives the
            ' description, and its DefaultIcon subkey gives the icon path and any OldIconPath
            ' backup.
            Dim fileType As String = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & lvi.Text.ToString, Nothing, Nothing)
            Dim descript As String = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & fileType, Nothing, Nothing)
            Dim defaultIcon As String = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & fileType & "\DefaultIcon", Nothing, Nothing)
            Dim oldDefaultIconPath As String = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & fileType & "\DefaultIcon", "OldIconPath", Nothing)
            ' Rows have five columns, and the other methods index SubItems by these positions: 0
            ' key, 1 description, 2 class key, 3 icon path, 4 backup path or "No".
            lvi.SubItems.Add(descript)
            lvi.SubItems.Add(fileType)
            lvi.SubItems.Add(defaultIcon)

            ' A missing OldIconPath comes back as Nothing, which Trim turns into "", so it counts
            ' as no backup. Red marks rows whose icon was changed.
            If LCase(Trim(oldDefaultIconPath)) <> "" Then
                lvi.SubItems.Add(oldDefaultIconPath)
                lvi.ForeColor = Color.Red
            Else
                lvi.SubItems.Add("No")
                lvi.ForeColor = Color.Black
            End If

            ListBoxFileType.Items.Add(lvi)
        Next
    End Sub

    Public Sub get_icons()
        ' When several rows are selected, the icon of the last one stays shown.
        For Each lvItem As ListViewItem In ListBoxFileType.SelectedItems
            Try
                If ListBoxFileType.Items.Count <= 0 Or ListBoxFileType.SelectedItems Is Nothing Then
                    Exit Sub
                End If

                Dim file_extension As String = lvItem.Text.ToString
                DisplayIcon(file_extension)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Each click flips the direction, so the first click after reload_icons passes False.
    ''' Assigning a new comparer makes the ListView re-sort by the clicked column.
    ''' </summary>
    Private Sub ListBoxFileType_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListBoxFileType.ColumnClick
        If Me._Ascending Then
            Me._Ascending = False
        Else
            Me._Ascending = True
        End If

        Me.ListBoxFileType.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    Public Sub change_icon()
        If open_icon_dialog.ShowDialog = DialogResult.OK Then
            For Each lvi As ListViewItem In ListBoxFileType.SelectedItems
                ' Read before the Try block, because that block moves column 3 into column 4 and
                ' would hide whether a backup already existed.
                Dim p_status As String = lvi.SubItems(4).Text
                Dim filetype_path As String = lvi.SubItems(2).Text & "\DefaultIcon"
                Dim valueName As String = lvi.SubItems(3).Text

                Try
                    lvi.SubItems(4).Text = lvi.SubItems(3).Text
                    lvi.SubItems(3).Text = open_icon_dialog.FileName
                    Dim newIcon As Icon = Icon.ExtractAssociatedIcon(lvi.SubItems(3).Text)
                    Me.PictureBox1.Image = newIcon.ToBitmap()
                Catch ex As Exception
                    Me.PictureBox1.Image = Me.PictureBox1.ErrorImage
                End Try

                lvi.ForeColor = Color.Red

                ' Only the first change saves the current path as OldIconPath. Later changes
                ' overwrite just the default, so a restore returns the original icon, not the
                ' previous replacement.
                If p_status = "No" Then
                    operation.set_regvalue(Registry.ClassesRoot, filetype_path, "OldIconPath", valueName, RegistryValueKind.String)
                    operation.set_regvalue(Registry.ClassesRoot, filetype_path, Nothing, open_icon_dialog.FileName, RegistryValueKind.String)
                Else
                    operation.set_regvalue(Registry.ClassesRoot, filetype_path, Nothing, open_icon_dialog.FileName, RegistryValueKind.String)
                End If
            Next

            ' Rebuilds the rows from the registry, which replaces the column edits made above and
            ' clears the preview.
            reload_icons()
        End If
    End Sub

    Private Sub Button_change_icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_change_icon.Click
        change_icon()
    End Sub

    Private Sub Button_refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_refresh.Click
        reload_icons()
    End Sub

    Private Sub ListBoxFileType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxFileType.SelectedIndexChanged
        get_icons()

        Button_change_icon.Enabled = True

        ' The last selected row decides the restore button's state. With nothing selected the loop
        ' does not run, and the button keeps its previous state.
        For Each lvi As ListViewItem In ListBoxFileType.SelectedItems
            If lvi.SubItems(4).Text <> "No" Then
                Button_restore_selected.Enabled = True
            Else
                Button_restore_selected.Enabled = False
            End If
        Next
    End Sub

    Public Sub restore_single()
        For Each lvi As ListViewItem In ListBoxFileType.SelectedItems
            Dim filetype_path As String = lvi.SubItems(2).Text & "\DefaultIcon"
            Dim valueName As String = lvi.SubItems(3).Text
            Dim p_valueName As String = lvi.SubItems(4).Text

            Try
                lvi.SubItems(3).Text = lvi.SubItems(4).Text
                lvi.SubItems(4).Text = "No"
                Dim newIcon As Icon = Icon.ExtractAssociatedIcon(lvi.SubItems(3).Text)
                Me.PictureBox1.Image = newIcon.ToBitmap()
            Catch ex As Exception
                Me.PictureBox1.Image = Me.PictureBox1.ErrorImage
            End Try

            ' Writes the saved path back as the default, then removes OldIconPath so the row shows
            ' "No" and black after the reload.
            operation.set_regvalue(Registry.ClassesRoot, filetype_path, Nothing, p_valueName, RegistryValueKind.String)
            operation.delete_values(filetype_path, "OldIconPath")
            reload_icons()
        Next
    End Sub

    Public Sub restore_all()
        For Each lvi As ListViewItem In ListBoxFileType.Items
            Dim filetype_path As String = lvi.SubItems(2).Text & "\DefaultIcon"
            Dim valueName As String = lvi.SubItems(3).Text
            Dim p_valueName As String = lvi.SubItems(4).Text

            lvi.ForeColor = Color.Black

            ' Rows without a backup are left untouched in the registry.
            If (lvi.SubItems(4).Text) <> "No" Then
                operation.set_regvalue(Registry.ClassesRoot, filetype_path, Nothing, p_valueName, RegistryValueKind.String)
                operation.delete_values(filetype_path, "OldIconPath")
            End If
        Next
        ' A single rebuild after all writes, unlike restore_single, which reloads per item.
        reload_icons()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        reload_icons()
    End Sub

    ''' <summary>
    ''' Resets the sort flag, rebuilds all rows, and clears the preview. It also disables the change
    ''' button until the next selection.
    ''' </summary>
    Public Sub reload_icons()
        _Ascending = True
        refresh_file_type_icon_contents()
        Button_change_icon.Enabled = False
        PictureBox1.Image = Nothing
    End Sub

    Private Sub Button_restore_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_restore_all.Click
        restore_all()
    End Sub

    Private Sub Button_restore_selected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_restore_selected.Click
        restore_single()
    End Sub
End Class
