' Shows the values stored under the current user's Internet Explorer TypedURLs registry key in a
' ListView, where the user can open selected entries or delete checked ones. load_urls fills the
' list from that key. clean_urls removes the checked rows and their registry values, then calls
' load_urls again so the list matches the key. CreateInstance hands out one shared panel, and
' ResizePanel sizes that panel to its host control. Each column click flips one shared direction
' flag and installs a new comparer.
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Public Class IE_Typed_URLs
    ''' <summary>
    ''' All columns share this one flag, so clicking a different column also reverses the direction
    ''' instead of starting ascending.
    ''' </summary>
    Dim _Ascending As Boolean = True ' probably best to initialize it

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Shared panelInstance As IE_Typed_URLs
    ''' <summary>
    ''' The panel is created on the first call and reused after that; ResizePanel does nothing until
    ''' this has run.
    ''' </summary>
    Public Shared Function CreateInstance() As IE_Typed_URLs
        If panelInstance Is Nothing Then
            panelInstance = New IE_Typed_URLs()
        End If
        Return panelInstance
    End Function
    Shared Sub ResizePanel(ByVal hostControl As Control)
        If (Not panelInstance Is Nothing) Then
            panelInstance.Size = New System.Drawing.Size(hostControl.Width, hostControl.Height)
        End If
    End Sub


    ''' <summary>
    ''' Each row's text is the registry value name, and its one subitem is the value data; launching
    ''' reads the subitem and deleting uses the text.
    ''' </summary>
    Public Sub load_urls()
        Try
            lst_typed_urls.Items.Clear()
            Dim rgRCPath As String = "Software\Microsoft\Internet Explorer\TypedURLs"
            Using rg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(rgRCPath)
                Dim x As String
                ' A missing key gives an empty array, so the loop is skipped and the placeholder
                ' row below is shown.
                Dim sKeyValue As String() = If(rg Is Nothing, New String() {}, rg.GetValueNames())
                For Each x In sKeyValue
                    Dim lvi As New ListViewItem
                    ' Names that are blank after trimming get no row.
                    If Not LCase(Trim(x)) = "" Then
                        lvi.Text = x.ToString()
                        lvi.SubItems.Add(rg.GetValue(x).ToString)
                        lvi.Checked = False
                        lst_typed_urls.Items.Add(lvi)
                    End If
                Next
                ' The placeholder row has no subitem, so checkboxes and the action buttons are
                ' turned off to keep it from being launched or cleaned.
                If lst_typed_urls.Items.Count = 0 Then
                    lst_typed_urls.Items.Add("       No URLs Found!")
                    lst_typed_urls.CheckBoxes = False
                    chk_select_all.Enabled = False
                    Button_clean.Enabled = False
                    Button_launch.Enabled = False
                End If
            End Using
        Catch ex As Exception

        End Try

    End Sub
    Private Sub IE_Typed_URLs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_urls()
        ' The sorter is set after loading, so the first sort is on column 0, ascending.
        lst_typed_urls.ListViewItemSorter = New ListViewItemComparer(0, True)
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_launch.Click
        For Each lv_item As ListViewItem In lst_typed_urls.SelectedItems
            Dim url_text As String = Trim(LCase(lv_item.SubItems(1).Text))
            If Not (url_text.StartsWith("http://") OrElse url_text.StartsWith("https://")) Then
                ShellExecute(Me.Handle.ToInt32(), "open", Trim("http://www." & lv_item.SubItems(1).Text), "", "", 1)
            Else
                ShellExecute(Me.Handle.ToInt32(), "open", Trim(lv_item.SubItems(1).Text), "", "", 1)
            End If

        Next
    End Sub

    Private Sub chk_select_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_select_all.CheckedChanged
        If chk_select_all.Checked Then
            For Each lvx As ListViewItem In lst_typed_urls.Items
                lvx.Checked = True
            Next
        Else
            For Each lvx As ListViewItem In lst_typed_urls.Items
                lvx.Checked = False
            Next
        End If
    End Sub

    Private Sub lst_typed_urls_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lst_typed_urls.ColumnClick
        If _Ascending Then
            _Ascending = False
        Else
            _Ascending = True
        End If
        ' Assigning a new comparer makes the ListView sort again at once.
        lst_typed_urls.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    Private Sub lst_typed_urls_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_typed_urls.SelectedIndexChanged
        For Each lvx As ListViewItem In lst_typed_urls.SelectedItems
            ' Text is trimmed and lowercased so the padded placeholder row matches and never turns
            ' launching back on.
            If Not Trim(LCase(lvx.Text)) = "no urls found!" Then
                Button_launch.Enabled = True
            End If
        Next
    End Sub

    Private Sub clean_urls()
        ' Over a copy of the rows: Mono's own collection skips the next row after each removal.
        For Each lx As ListViewItem In lst_typed_urls.CheckedItems.Cast(Of ListViewItem).ToList()
            ' The row is removed before its registry value is deleted, so if the delete fails the
            ' row is gone until load_urls rebuilds the list.
            lst_typed_urls.Items.Remove(lx)
            Dim rgRegistry As RegistryKey = Nothing
            Try
                ' The key is opened for writing once per row, and DeleteValue with False ignores a
                ' value that is already gone.
                Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs", True)
                rgRegistry = key
                key.DeleteValue(lx.Text, False)
            Catch ex As Exception
                MessageBox.Show("Failed to accessing the system!" & ex.Message, "System Security", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not rgRegistry Is Nothing Then rgRegistry.Close()
            End Try
        Next
        ' Reloading brings back rows whose deletion failed and shows the placeholder once the key
        ' is empty.
        load_urls()
    End Sub
    Private Sub Button_clean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_clean.Click
        Dim MsgItem As String
        ' Only a No answer stops the cleaning; any other result goes on.
        MsgItem = MsgBox("Are you sure, Do you want to clean the URLs List?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
        If MsgItem = vbNo Then
        Else
            clean_urls()
            ' Explorer is ended and started again so the shell picks up the removed entries.
            ' Where tskill or explorer is missing, Shell throws and the user is told (as
            ' class_lock_hide_disks.restart_the_explorer does).
            Try
                Shell("tskill explorer")
                Shell("explorer")
            Catch ex As Exception
                MsgBox("Failed to restart the explorer! " & ex.Message)
            End Try
        End If
    End Sub
End Class
