Imports System.IO
Imports Xunit

Public Class IntegratorTests

    ' The hub as the program joins it: the default instance the tiles and panels reach.
    Private Function ShowHub() As Integrator.frmhome
        Dim hub As Integrator.frmhome = Integrator.My.MyProject.Forms.frmhome
        hub.Show()
        Application.DoEvents()
        Return hub
    End Function

    ' Process ids of running programs whose command line names the exe.
    Private Shared Function Started(ByVal exe_name As String) As List(Of Integer)
        Dim ids As New List(Of Integer)
        For Each p As Process In Process.GetProcesses()
            Try
                If File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(exe_name) Then ids.Add(p.Id)
            Catch
            End Try
        Next
        Return ids
    End Function

    <Fact>
    Public Sub Help_button_starts_Help_exe_from_the_hub_folder()
        Dim hub As Integrator.frmhome = ShowHub()
        Dim before As List(Of Integer) = Started("Help.exe")
        Using d As New Dialogs(DialogResult.OK)
            hub.ToolStripButton1.PerformClick()
            Application.DoEvents()
            Dim fresh As List(Of Integer) = Started("Help.exe").Except(before).ToList()
            Assert.Empty(d.Texts)
            Assert.NotEmpty(fresh)
            For Each id As Integer In fresh
                Process.GetProcessById(id).Kill()
            Next
        End Using
        hub.Hide()
    End Sub

End Class
