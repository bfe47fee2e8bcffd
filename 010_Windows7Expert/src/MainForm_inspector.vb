''' <summary>
''' Memory Progress: the physical memory and the page file in use, each as a percentage and as the
''' image of its band (Usage_* and PageFile_* in My.Resources), read again every second.
''' </summary>
Public Class MainForm_inspector

    Private ReadOnly bands As Integer() = {0, 5, 10, 15, 20, 30, 40, 50, 60, 70, 80, 85, 90, 100}

    Private Sub MainForm_inspector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        show_usage()
    End Sub

    Private Sub timer_inspect_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_inspect.Tick
        show_usage()
    End Sub

    Sub show_usage()
        Dim ram As Integer = CInt(100 - (My.Computer.Info.AvailablePhysicalMemory / My.Computer.Info.TotalPhysicalMemory) * 100)
        Dim page As Integer = CInt(100 - (My.Computer.Info.AvailableVirtualMemory / My.Computer.Info.TotalVirtualMemory) * 100)
        lbl_ram.Text = "Physical Memory Usage: " & ram & "%"
        lbl_pagefile.Text = "Page File Usage: " & page & "%"
        pb_ram.Image = My.Resources.ResourceManager.GetObject("Usage_" & band(ram).ToString("00") & "1")
        pb_pagefile.Image = My.Resources.ResourceManager.GetObject("PageFile_" & band(page).ToString("00"))
    End Sub

    ''' <summary>
    ''' The highest band at or below the percentage: 47 gives 40, 100 gives 100.
    ''' </summary>
    Function band(ByVal percent As Integer) As Integer
        band = 0
        For Each b As Integer In bands
            If percent >= b Then band = b
        Next
    End Function

End Class
