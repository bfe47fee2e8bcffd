''' <summary>
''' Hidden data source of the hub's status panel: one row per service of the machine, read through
''' ComputerInformation (Win32_Service). frmhome.load_content counts its rows.
''' </summary>
Public Class services_count

    Public Sub refresh_form()
        ' A fresh ComputerInformation each time, since GetServiceInfo appends to its collections.
        Dim info As New ComputerInformation()
        info.Initialize(Initializer.GetServiceInfo)
        ListViewServices.Items.Clear()
        For i As Integer = 0 To info.ServiceDisplayName.Count - 1
            Dim item As New ListViewItem(info.ServiceDisplayName(i))
            item.SubItems.Add(info.ServiceDescription(i))
            item.SubItems.Add(info.ServiceStartMode(i))
            item.SubItems.Add(info.ServiceState(i))
            item.SubItems.Add(info.ServiceStatus(i))
            item.SubItems.Add(info.ServicePathName(i))
            ListViewServices.Items.Add(item)
        Next
    End Sub

End Class
