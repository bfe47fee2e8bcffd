' Lets the user pick a running process by name and lists that process's loaded modules in
' lvModules, showing module name, file path and description. On load it snapshots all processes
' into a sorted list keyed by PID text and fills the combo box with their names. Choosing a name
' scans the main form's process list for rows with the same name and reads the PID from each row's
' second column. It then finds that process in the snapshot, checks that its modules can be read,
' sets it as ParentProcess and calls RefreshModules. Enumeration errors other than duplicate
' module names add one to the count shown in txterr.
Option Strict Off

Imports System
Imports System.Management
Imports System.Diagnostics
Imports Microsoft.Win32
Imports System.ComponentModel

Partial Public Class Modules
    Inherits Form
    Private parentValue As Process
    ''' <summary>
    ''' Keyed by module name, so a second module with the same name cannot be added.
    ''' </summary>
    Private moduleNames As New SortedList(Of String, ProcessModule)
    Private mits As ListView.ListViewItemCollection
    Private Const NAProcess As String = "N/A"
    Private processes As SortedList(Of String, Process)
    Private Const TotalProcess As String = "_Total (0x0)"
    Private Const IdleProcess As String = "Idle"
    Private Const SystemProcess As String = "System"

    Friend Property ParentProcess() As Process
        Get
            Return parentValue
        End Get
        Set(ByVal value As Process)
            parentValue = value
            ' Clearing the process also drops the module map.
            If parentValue Is Nothing Then moduleNames = Nothing
        End Set
    End Property
    Private Sub EnumModules()
        Dim module_ As ProcessModule
        Dim item As ListViewItem
        Try
            lvModules.Items.Clear()
            ' Starts a fresh map for each enumeration when a map exists, so names from the
            ' previous process don't collide.
            If (Not moduleNames Is Nothing) Then moduleNames = New SortedList(Of String, ProcessModule)
            For Each module_ In parentValue.Modules
                item = New ListViewItem
                item.Text = module_.ModuleName
                item.SubItems.Add(module_.FileName)
                ' An absent description shows as an empty cell.
                item.SubItems.Add(If(module_.FileVersionInfo.FileDescription, ""))
                lvModules.Items.Add(item)
                Try
                    ' A duplicate name throws ArgumentException, which is ignored. The row was
                    ' already added to the list view above, so it still appears.
                    moduleNames.Add(module_.ModuleName, module_)
                Catch ex As ArgumentException

                Catch ex As Exception
                    ' Val reads the leading number of the text, so an empty box counts as 0 and
                    ' the first error shows 1.
                    txterr.Text = Val(txterr.Text) + 1
                End Try
            Next
        Catch ex As Exception
            txterr.Text = Val(txterr.Text) + 1
        End Try
    End Sub
    Friend Sub RefreshModules()
        EnumModules()
    End Sub
    Private Sub AddNameValuePair(ByVal Item As String, ByVal SubItem As String, ByVal mits As ListView.ListViewItemCollection)
        Dim item1 As ListViewItem = mits.Add(Item)
        item1.SubItems.Add(SubItem)
        item1 = Nothing
    End Sub
    ''' <summary>
    ''' Closes this window and brings the main form back.
    ''' </summary>
    Private Sub Button1_Click(ByVal senderButton2 As Object, ByVal eButton2 As System.EventArgs) Handles Button1.Click
        Me.Close()
        MainForm.Show()


    End Sub

    Private Sub get_process_in_combo()
        Try
            Dim proces As Process()
            Dim item As ListViewItem
            combo_process.Items.Clear()
            proces = Process.GetProcesses()
            processes = New SortedList(Of String, Process) ' Keyed by PID as text, as the main window's rows
            For Each proc As Process In proces
                item = New ListViewItem
                ' Assigning by key instead of Add means a repeated PID overwrites the entry rather
                ' than throwing.
                processes(proc.Id.ToString()) = proc
                ' Only names are listed, so processes sharing a name appear as identical entries.
                combo_process.Items.Add(proc.ProcessName)
            Next
        Catch ex As Exception
            MsgBox("f")
        End Try
    End Sub

    Private Sub Modules_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        get_process_in_combo()

    End Sub
    Private Sub get_modules_info()
        Try
            Dim proname As String = CStr(combo_process.SelectedItem)

            ' Every matching row is handled in turn, and each one clears and refills lvModules, so
            ' the last match is what stays shown.
            For Each itemMain As ListViewItem In MainForm.lvProcesses.Items
                If LCase(Trim(itemMain.Text)) = LCase(Trim(proname)) Then
                    MsgBox(itemMain.SubItems(1).Text)
                    Dim procname As String
                    procname = itemMain.SubItems(1).Text
                    If procname = NAProcess Then Exit Sub
                    ' A PID missing from the load-time snapshot throws here and is swallowed by
                    ' the outer Catch.
                    Dim proc As Process = processes(procname)
                    If proc.ProcessName = IdleProcess Then Exit Sub
                    If proc.ProcessName = SystemProcess Then Exit Sub
                    proc.Refresh()
                    Try
                        ' Reading Modules is only a probe; access denial surfaces as
                        ' Win32Exception.
                        Dim procModCount As Integer = proc.Modules.Count
                    Catch ex As Win32Exception
                        MessageBox.Show("Sorry, you are not authorized to read this information.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try
                    ParentProcess = proc
                    RefreshModules()
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub
    Private Sub combo_process_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_process.SelectedIndexChanged
        get_modules_info()


    End Sub

    Private Sub lvModules_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvModules.SelectedIndexChanged

    End Sub
End Class
