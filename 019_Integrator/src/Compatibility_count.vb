' Lists the program-compatibility entries stored under two per-user registry keys, Layers and
' Compatibility Assistant Persisted, and lets the user delete them. get_keys rebuilds the
' checkable list from both keys and flags each value name whose file no longer exists (red,
' pre-checked, scored 1), then totals the scores into the problem labels. clean deletes the
' checked values from the key named in each row's source column and calls get_keys again so the
' list and count match the registry. On load, check_os may end the program before any scan runs.
Imports Microsoft.Win32

Public Class Compatibility_count
    Private compatibility_layers As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers"
    Private compatibility_persisted As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Compatibility Assistant\Persisted"

    Public Sub get_keys()
        List.Items.Clear()

        lbl_count.Text = 0

        ' Columns(1).ListView is the list itself, so this sorts the whole list by item text in
        ' ascending order.
        List.Columns(1).ListView.Sorting = SortOrder.Ascending

        ' open the compatibility subkeys
        Dim key1 As RegistryKey = Registry.CurrentUser.OpenSubKey(compatibility_layers, True)
        ' OpenSubKey returns Nothing when a key is absent, so GetValueNames below throws and the
        ' empty Catch skips that key's rows.
        Dim key2 As RegistryKey = Registry.CurrentUser.OpenSubKey(compatibility_persisted, True)

        Try
            ' if the subkey exists, continue

            For Each k As String In key1.GetValueNames()

                ' Each row holds the value name (a file path), then whether the file exists, the
                ' source key, and a problem score of 0 or 1.
                Dim item As New ListViewItem
                item.Text = k

                ' The registry value name is itself the program path, so checking for its file
                ' tells a stale entry from a live one.
                If My.Computer.FileSystem.FileExists(k) Then
                    item.SubItems.Add("Yes")
                    item.SubItems.Add("Layers")
                    item.SubItems.Add("0")
                    item.ForeColor = Color.Black
                    item.Checked = False
                Else
                    item.SubItems.Add("No")
                    item.SubItems.Add("Layers")
                    item.SubItems.Add("1")
                    item.ForeColor = Color.Red
                    item.Checked = True
                End If

                List.Items.Add(item)
            Next
            ' if the subkey does not exist
        Catch ex As Exception

        End Try

        Try
            ' if the subkey exists, continue

            For Each k As String In key2.GetValueNames()

                Dim item As New ListViewItem
                item.Text = k

                If My.Computer.FileSystem.FileExists(k) Then
                    item.SubItems.Add("Yes")
                    item.SubItems.Add("Persisted")
                    item.SubItems.Add("0")
                    item.ForeColor = Color.Black
                    item.Checked = False
                Else
                    item.SubItems.Add("No")
                    item.SubItems.Add("Persisted")
                    item.SubItems.Add("1")
                    item.ForeColor = Color.Red
                    item.Checked = True
                End If

                List.Items.Add(item)
            Next
            ' if the subkey does not exist
        Catch ex As Exception

        End Try

        For Each line As ListViewItem In List.Items
            ' SubItems(3) is the score column, because SubItems(0) is the item text; with three
            ' missing files the total becomes 3.
            lbl_count.Text = Val(lbl_count.Text) + Val(line.SubItems(3).Text)

        Next

        ' The label text is converted to a number for this comparison, so "0" equals 0.0.
        If lbl_count.Text = 0.0 Then
            lblErrors.Text = "No Problems were found in Program Compatibility"
        Else
            lblErrors.Text = lbl_count.Text & " Problem(s) were found in Program Compatibility"
        End If

    End Sub
    Sub check_os()

        ' Mid takes 9 characters from position 11, so "Microsoft Windows 7 Professional" yields
        ' "windows 7".
        Dim OS = LCase(Trim(Mid(My.Computer.Info.OSFullName, 11, 9)))

        If (OS <> Trim(LCase("windows 7"))) Then


            ' End terminates the whole application when the test fails.
            MsgBox("This Software can run Only on Windows 7!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
            End

        End If

    End Sub
    Class xPanel
        Inherits Panel
        Public Sub New()
            ' Double buffering lets this panel repaint without flicker.
            DoubleBuffered = True
        End Sub
    End Class

    Private Sub frMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        check_os()

        lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString())

        get_keys()

    End Sub
    Private Sub frMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the first column stretched to the form width, leaving 135 pixels for the other
        ' columns.
        List.Columns(0).Width = Me.Width - 135
    End Sub

    Private Sub clean()
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers", True)

        ' Nothing is checked, so there is nothing to delete.
        If List.CheckedItems.Count <= 0 Then
            Exit Sub
        End If

        Dim persistedKey As RegistryKey = Registry.CurrentUser.OpenSubKey(compatibility_persisted, True)

        Try
            Dim msg As String = MsgBox("Delete the checked items?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmation")

            If msg = MsgBoxResult.Yes Then

                For i As Integer = 0 To List.Items.Count - 1

                    If List.Items(i).Checked Then
                        ' The source column decides the key; any row not marked Persisted is
                        ' removed from Layers.
                        If List.Items(i).SubItems(2).Text = "Persisted" Then
                            ' Passing False means a value that is already gone does not raise an
                            ' error.
                            persistedKey.DeleteValue(List.Items(i).Text, False)
                        Else
                            key.DeleteValue(List.Items(i).Text, False)
                        End If
                    End If

                Next
                ' Rescanning rebuilds the list and count from what actually remains in the
                ' registry.
                get_keys()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Both keys are closed whether the user confirmed, declined, or an error was shown.
        If persistedKey IsNot Nothing Then persistedKey.Close()

        If key IsNot Nothing Then key.Close()
    End Sub
    Private Sub ts_analyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_analyze.Click
        get_keys()
        ' The run button stays disabled until a row with an existing file is selected.
        ts_run.Enabled = False
    End Sub

    Private Sub btnclean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclean.Click
        clean()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_run.Click

    End Sub

    Private Sub List_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List.SelectedIndexChanged

        For Each line As ListViewItem In List.SelectedItems
            ' With several rows selected, the last one in the loop decides whether the run button
            ' is enabled.
            If line.SubItems(1).Text <> "No" Then

                ts_run.Enabled = True
            Else

                ts_run.Enabled = False
            End If
        Next
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
