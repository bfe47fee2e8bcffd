Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "BIOS"

    Sub bios_info()
        clear_values(lst_general_bios_mb)
        Dim select_query As New SelectQuery("Win32_bios")
        Dim find_me As New ManagementObjectSearcher(select_query)
        For Each d As ManagementObject In find_me.Get()
            Dim date_x As String
            date_x = d.Item("releasedate").ToString
            Dim date_y As String
            ' The release date comes from WMI as a CIM datetime string that starts with yyyymmdd,
            ' and Mid counts from 1. So "20190315000000.000000+000" becomes "15/03/2019", in
            ' day/month/year order.
            date_y = Mid(date_x, 7, 2) & "/" & Mid(date_x, 5, 2) & "/" & Mid(date_x, 1, 4)
            ' Rows 0 to 5 must already exist in lst_general_bios_mb. Each pass adds one more
            ' subitem, so a second BIOS instance adds extra columns; a second call starts afresh.
            lst_general_bios_mb.Items(0).SubItems.Add(d.Item("name").ToString)
            lst_general_bios_mb.Items(1).SubItems.Add(d.Item("manufacturer").ToString)
            lst_general_bios_mb.Items(2).SubItems.Add(d.Item("smbiosbiosversion").ToString)
            lst_general_bios_mb.Items(3).SubItems.Add(d.Item("smbiosmajorversion").ToString)
            lst_general_bios_mb.Items(4).SubItems.Add(d.Item("currentlanguage").ToString)
            lst_general_bios_mb.Items(5).SubItems.Add(date_y.ToString)
        Next
    End Sub
#End Region

#Region "Mainboard"

    Sub mainboard_info()
        Dim select_query As New SelectQuery("Win32_baseboard")
        Dim find_me As New ManagementObjectSearcher(select_query)
        For Each d As ManagementObject In find_me.Get()
            ' Rows 6 and 7 hold the mainboard values and share the list with the BIOS rows.
            ' Win32_BaseBoard gives the board maker and product here.
            lst_general_bios_mb.Items(6).SubItems.Add(d.Item("manufacturer").ToString)
            lst_general_bios_mb.Items(7).SubItems.Add(d.Item("product").ToString)
        Next
    End Sub

#End Region

#Region "OS"

    Sub time_count()

        ' Start to search the Last time computer runs (Started)
        Dim pcTime As New SelectQuery("SELECT LastBootUpTime FROM Win32_OperatingSystem WHERE Primary='true'")
        Dim pcTimes As New ManagementObjectSearcher(pcTime)
        Dim Last_Time As ManagementObject
        For Each Last_Time In pcTimes.Get()
            ' The converter turns the CIM datetime into a DateTime in local time. If several rows
            ' come back, the last one sets the labels.
            dtBootTime = ManagementDateTimeConverter.ToDateTime(Last_Time.Properties("LastBootUpTime").Value.ToString)
            os_started.Text = dtBootTime.ToLongDateString
            os_startuptim.Text = dtBootTime.ToLongTimeString

        Next
        pcTimes = Nothing
        Last_Time = Nothing
    End Sub
    Sub os_information()
        Call os_installed_date()

        os_name.Text = My.Computer.Info.OSFullName
        os_version.Text = My.Computer.Info.OSVersion

        lbl_general_com_name.Text = My.Computer.Name
        os_compter_name.Text = My.Computer.Name

        ' START TO SEARCH FOR USER NAME AND SERIAL NUMBER
        Dim os_ng As New SelectQuery("Win32_operatingsystem")
        Dim os_gn As New ManagementObjectSearcher(os_ng)
        For Each os As ManagementObject In os_gn.Get()
            os_user_name.Text = os.Item("registereduser").ToString


        Next
        ' GetValue returns "Unknown" when ProductId is missing under the key. It returns Nothing
        ' when the key itself does not exist.
        os_id.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ProductId", "Unknown")
    End Sub
#End Region

End Class
