' Scans the current user's program-compatibility registry entries, lists each program path with
' its icon, and lets the user open existing programs or delete the entries whose files are gone.
' On load, check_os runs first, then get_keys fills the list from the Layers and Persisted keys.
' The list's hidden fourth column holds "0" or "1", and get_keys sums it into the problem count.
' clean deletes the checked entries from whichever key column 2 names, then calls get_keys again
' so the list and count match the registry. The Activated handler decides whether this form or
' frm_pw is shown.
Imports VB = Microsoft.VisualBasic
Public Class frMain
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" _
(ByVal hwnd As Integer, ByVal lpOperation As String, _
ByVal lpFile As String, ByVal lpParameters As String, _
ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' Each registry value name is treated as a file path. Every item gets subitems for exists
    ''' (Yes/No), source key (Layers/Persisted) and a problem flag. If a key is absent, OpenSubKey
    ''' returns Nothing and GetValueNames throws; the surrounding Try skips that key silently.
    ''' </summary>
    Public Sub get_keys()
        List.Items.Clear()
        ImageList1.Images.Clear()
        lbl_count.Text = 0
        List.Columns(1).ListView.Sorting = SortOrder.Ascending
        Dim rkCompat_layers As Microsoft.Win32.RegistryKey = _
        Microsoft.Win32.Registry.CurrentUser.OpenSubKey(compatibility_layers, True)
        Dim rkCompat_persisted As Microsoft.Win32.RegistryKey = _
        Microsoft.Win32.Registry.CurrentUser.OpenSubKey(compatibility_persisted, True)
        Try
            For Each vbname As String In rkCompat_layers.GetValueNames
                Dim v As New ListViewItem
                v.Text = vbname
                Try

                    ' ExtractAssociatedIcon throws for a path that does not exist, so such items
                    ' are added without an image.
                    ImageList1.Images.Add(vbname, Icon.ExtractAssociatedIcon(vbname))
                    v.ImageKey = vbname
                Catch ex As Exception

                End Try
                If My.Computer.FileSystem.FileExists(vbname) Then
                    v.SubItems.Add("Yes")
                    v.SubItems.Add("Layers")
                    v.SubItems.Add("0")
                    v.ForeColor = Color.Black
                    v.Checked = False
                Else
                    v.SubItems.Add("No")
                    v.SubItems.Add("Layers")
                    v.SubItems.Add("1")
                    v.ForeColor = Color.Red
                    v.Checked = True
                End If
                List.Items.Add(v)
            Next
        Catch ex1 As Exception

        End Try

        Try
            For Each vbname1 As String In rkCompat_persisted.GetValueNames
                Dim v1 As New ListViewItem
                v1.Text = vbname1
                Try

                    ImageList1.Images.Add(vbname1, Icon.ExtractAssociatedIcon(vbname1))
                    v1.ImageKey = vbname1
                Catch ex As Exception

                End Try
                If My.Computer.FileSystem.FileExists(vbname1) Then
                    v1.SubItems.Add("Yes")
                    v1.SubItems.Add("Persisted")
                    v1.SubItems.Add("0")
                    v1.ForeColor = Color.Black
                    v1.Checked = False
                Else
                    v1.SubItems.Add("No")
                    v1.SubItems.Add("Persisted")
                    v1.SubItems.Add("1")
                    v1.ForeColor = Color.Red
                    v1.Checked = True
                End If
                List.Items.Add(v1)
            Next
        Catch ex1 As Exception

        End Try

        If rkCompat_layers IsNot Nothing Then
            rkCompat_layers.Close()
        End If
        If rkCompat_persisted IsNot Nothing Then
            rkCompat_persisted.Close()
        End If

        ' The sum relies on implicit string-to-number conversion. For example, three items flagged
        ' "1", "0", "1" give a count of 2.
        For Each lvi As ListViewItem In List.Items
            lbl_count.Text = Val(lbl_count.Text) + Val(lvi.SubItems(3).Text)
        Next

        If lbl_count.Text = 0 Then
            lblErrors.Text = "No Problems were found in Program Compatibility"
        Else
            lblErrors.Text = lbl_count.Text & " Problem(s) were found in Program Compatibility"
        End If
    End Sub
    Public Sub check_os()
        ' Takes 9 characters starting at position 11. For "Microsoft Windows 7 Professional", that
        ' yields "windows 7", so the check passes.
        Dim osname As String = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))
        If osname = Trim(LCase("windows 7")) Then
            Return
        Else
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical, "Error")
            End
        End If
    End Sub

    Private Sub frMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The registry value passes through frm_pw.SimpleEncrypt. A blank result shows this form,
        ' while any other result shows frm_pw and hides this one. A txt_validate value of "ok"
        ' skips the check.
        Select Case frm_pw.txt_validate.Text
            Case Is <> "ok"
                frm_pw.txt_original.Text = frm_pw.SimpleEncrypt(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\Setup\Sys_Status\Config", "Islocked", Nothing))
                If Trim(frm_pw.txt_original.Text) = "" Then
                    Me.Show()
                    frm_pw.Hide()
                    Me.ShowInTaskbar = True
                Else
                    frm_pw.Show()
                    Me.Hide()
                End If
            Case Else
                Me.Show()
                frm_pw.Hide()
                Me.ShowInTaskbar = True
        End Select

    End Sub
    ''' <summary>
    ''' Double buffering lets the panel paint off-screen before drawing.
    ''' </summary>
    Public Class xPanel
        Inherits Panel
        Public Sub New()
            DoubleBuffered = True
        End Sub
    End Class
    ''' <summary>
    ''' Each column click flips this value before it is passed to the comparer, so the first click
    ''' passes False.
    ''' </summary>
    Dim Ascending As Boolean = True
    Dim compatibility_layers As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers"
    Dim compatibility_persisted As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Compatibility Assistant\Persisted"
    ''' <summary>
    ''' End terminates the process, which also closes frm_pw even when it is hidden.
    ''' </summary>
    Private Sub frMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub frMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        check_os()


        lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        get_keys()

    End Sub

    Private Sub frMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Column 0 takes the form width minus 135 pixels, leaving that space for the other
        ' columns.
        List.Columns(0).Width = Me.Width - (135)
    End Sub

    ''' <summary>
    ''' Nothing happens unless at least one item is checked. The user must confirm, and only checked
    ''' items are deleted.
    ''' </summary>
    Private Sub clean()
        Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers", True)
        If List.CheckedItems.Count <= 0 Then
            If regKey IsNot Nothing Then
                regKey.Close()
            End If
            Exit Sub
        End If
        Try
            Dim action As String = MsgBox("Are you sure, Do you want to Delete the Checked Items?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmation")
            If action = vbYes Then

                For Each itm As ListViewItem In List.Items
                    ' Column 2 names the source key, so each item is removed from the key it was
                    ' read from.
                    If itm.SubItems(2).Text = "Layers" Then
                        If itm.Checked Then

                            Dim rkCompat_layer As Microsoft.Win32.RegistryKey = _
                            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(compatibility_layers, True)
                            ' Passing False makes DeleteValue ignore a value that is already gone
                            ' instead of throwing.
                            rkCompat_layer.DeleteValue(itm.Text, False)
                            rkCompat_layer.Close()

                        End If
                    ElseIf itm.SubItems(2).Text = "Persisted" Then
                        If itm.Checked Then
                            Dim rkCompat_persisted1 As Microsoft.Win32.RegistryKey = _
                            Microsoft.Win32.Registry.CurrentUser.OpenSubKey(compatibility_persisted, True)
                            rkCompat_persisted1.DeleteValue(itm.Text, False)
                            rkCompat_persisted1.Close()
                        End If
                    End If

                Next
                ' Rebuilding the list recalculates the problem count from the registry as it is
                ' after deletion.
                get_keys()
            End If

        Catch ex As Exception
            ' Any failure, such as a key that cannot be opened, aborts the remaining deletions and
            ' shows the message.
            MsgBox(ex.Message)
        End Try
        If regKey IsNot Nothing Then
            regKey.Close()
        End If

    End Sub
    Private Sub ts_analyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_analyze.Click
        ' Rescanning clears the selection, so Run is disabled until the user selects an item
        ' again.
        List.Items.Clear()
        get_keys()
        ts_run.Enabled = False
    End Sub

    Private Sub btnclean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclean.Click

        clean()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_run.Click

        For Each a As ListViewItem In List.SelectedItems

            ' Opens each selected path with its associated handler. A show command of 1 displays
            ' the window normally.
            ShellExecute(Me.Handle.ToInt32, "open", a.Text, "", "", 1)
        Next
    End Sub

    Private Sub List_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles List.ColumnClick
        If Ascending Then
            Ascending = False
        Else
            Ascending = True
        End If
        ' The column index and direction go to ListViewItemComparer, and assigning the sorter
        ' re-sorts the list.
        List.ListViewItemSorter = New ListViewItemComparer(e.Column, Ascending)

    End Sub

    Private Sub List_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List.SelectedIndexChanged
        Try
            ' Run ends up enabled according to the last selected item: on if its file exists, off
            ' if not. With no selection, the button keeps its current state.
            For Each a As ListViewItem In List.SelectedItems
                If a.SubItems(1).Text <> "No" Then
                    ts_run.Enabled = True
                Else
                    ts_run.Enabled = False
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
End Class
