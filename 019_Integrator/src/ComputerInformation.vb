' Lists the Windows services on the local machine through WMI into six parallel string
' collections, exposed as read-only properties, and also offers assembly-metadata readers and a
' week-number calculator. Initialize chooses what to load: GetAll and any unmatched value run the
' service query, and GetNone loads nothing. Each service found appends exactly one entry to every
' collection, so index i describes the same service in all six lists. Nothing clears the
' collections, so a second Initialize appends a second full set after the first.
Imports System.Reflection
Imports System.Environment
Imports System.Management
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Security.Permissions


Public Class ComputerInformation
    ''' <summary>
    ''' GetServiceInfo uses this field as its For Each variable, so after a load it still refers to
    ''' the last service enumerated.
    ''' </summary>
    Private info As ManagementObject
    Private mTempDate As Date = New Date
    Private Const mRevision As String = "Revision"
    Private Const mUnknown As String = "Unknown"
    ''' <summary>
    ''' Metadata comes from the assembly that contains this class, which need not be the process's
    ''' entry assembly.
    ''' </summary>
    Private myApp As Type = GetType(ComputerInformation)
    Private Const mDefaultDate As Date = #1/1/2006#

    ''' <summary>
    ''' GetAll only calls GetServiceInfo, so GetAll, GetServiceInfo and any value not listed here
    ''' all produce the same load.
    ''' </summary>
    Public Sub Initialize(ByVal initializer As Initializer)
        Select Case initializer
            Case Initializer.GetAll
                Me.GetAll()
            Case Initializer.GetServiceInfo
                Me.GetServiceInfo()
            Case Initializer.GetNone
                Return
            Case Else
                Me.GetAll()
        End Select
    End Sub

    Private Sub GetAll()

        Me.GetServiceInfo()

    End Sub

#Region "Get Application Information"

    Private Function GetAppCompanyName() As String
        Dim ct As AssemblyCompanyAttribute
        Dim output() As Object = Me.myApp.Assembly.GetCustomAttributes(GetType(AssemblyCompanyAttribute), False)
        ' If the assembly has no such attribute the array is empty and indexing element 0 throws;
        ' the other attribute readers below index the same way.
        ct = output(0)
        Return ct.Company
    End Function
    Private Function GetAppCopyright() As String
        Dim ct As AssemblyCopyrightAttribute
        Dim output() As Object = Me.myApp.Assembly.GetCustomAttributes(GetType(AssemblyCopyrightAttribute), False)
        ct = output(0)
        Return ct.Copyright
    End Function
    Private Function GetAppDescription() As String
        Dim ct As AssemblyDescriptionAttribute
        Dim output() As Object = Me.myApp.Assembly.GetCustomAttributes(GetType(AssemblyDescriptionAttribute), False)
        ct = output(0)
        Return ct.Description
    End Function
    Private Function GetAppProductName() As String
        Dim ct As AssemblyProductAttribute
        Dim output() As Object = Me.myApp.Assembly.GetCustomAttributes(GetType(AssemblyProductAttribute), False)
        ct = output(0)
        Return ct.Product
    End Function
    Private Function GetAppTitle() As String
        Dim output() As Object = Me.myApp.Assembly.GetCustomAttributes(GetType(AssemblyTitleAttribute), False)
        Dim ct As AssemblyTitleAttribute = output(0)
        Return ct.Title
    End Function
    Private Function GetAppTrademark() As String
        Dim ct As AssemblyTrademarkAttribute
        Dim output() As Object = Me.myApp.Assembly.GetCustomAttributes(GetType(AssemblyTrademarkAttribute), False)
        ct = output(0)
        Return ct.Trademark
    End Function
    Private Function GetAppVersion() As String
        Return Me.myApp.Assembly.GetName.Version.ToString
    End Function
    Private Function GetAppMajorRevision() As Integer
        ' MajorRevision is the high 16 bits of Revision and MinorRevision the low 16, so Revision
        ' 65538 gives MajorRevision 1 and MinorRevision 2.
        Return Me.myApp.Assembly.GetName.Version.MajorRevision
    End Function
    Private Function GetAppMajorVersion() As Integer
        Return Me.myApp.Assembly.GetName.Version.Major
    End Function
    Private Function GetAppMinorRevision() As Integer
        Return Me.myApp.Assembly.GetName.Version.MinorRevision
    End Function
    Private Function GetAppMinorVersion() As Integer
        Return Me.myApp.Assembly.GetName.Version.Minor
    End Function
    Private Function GetAppRevision() As String
        Return Me.myApp.Assembly.GetName.Version.Revision.ToString
    End Function
    Private Function GetAppShortVersion() As String
        Return Me.myApp.Assembly.GetName.Version.ToString.Substring(0, 3)
    End Function
    Private Function GetAppBuild() As String
        Return Me.myApp.Assembly.GetName.Version.Build.ToString
    End Function
    Private Shared Function GetAppDirectory() As String
        ' This is the process working directory, which can differ from the folder holding the
        ' assembly.
        Return System.Environment.CurrentDirectory
    End Function
#End Region

#Region "Get Service Information"
    Private Sub GetServiceInfo()
        ' A SelectQuery with only a class name asks for every property of every Win32_Service
        ' instance, in the default namespace of the local machine.
        Dim serviceQuery As New SelectQuery("Win32_Service")
        Using serviceSearcher As New ManagementObjectSearcher(serviceQuery), serviceResults As ManagementObjectCollection = serviceSearcher.Get
        For Each info In serviceResults
            ' Each property read has its own Try, so a value that is Nothing, such as a service
            ' with no description, makes ToString throw and only that list gets "Unknown"; one Add
            ' per list per service keeps the lists aligned.
            If Not info Is Nothing Then
                Try
                    Me._ServiceDisplayName.Add(info("DisplayName").ToString)
                Catch
                    Me._ServiceDisplayName.Add(mUnknown)
                End Try
                Try
                    Me._ServiceDescription.Add(info("Description").ToString)
                Catch
                    Me._ServiceDescription.Add(mUnknown)
                End Try
                Try
                    Me._ServiceStartMode.Add(info("StartMode").ToString)
                Catch
                    Me._ServiceStartMode.Add(mUnknown)
                End Try
                Try
                    Me._ServiceState.Add(info("State").ToString)
                Catch
                    Me._ServiceState.Add(mUnknown)
                End Try
                Try
                    Me._ServiceStatus.Add(info("Status").ToString)
                Catch
                    Me._ServiceStatus.Add(mUnknown)
                End Try
                Try
                    Me._ServicePathName.Add(info("PathName").ToString)
                Catch
                    Me._ServicePathName.Add(mUnknown)
                End Try
            End If
        Next
        ' End Using disposes the searcher and the result collection as well.
        If Not serviceSearcher Is Nothing Then
            serviceSearcher.Dispose()
        End If
        End Using

    End Sub

    ''' <summary>
    ''' Counts weeks from the day of the year, shifted by how many days the first of the year lies
    ''' before the next Sunday. For example, day 10 in a year starting on Monday gives 10 - 6 = 4,
    ''' which rounds up to week 1. Day 14 in a year starting on Sunday gives 14 / 7 = week 2.
    ''' </summary>
    Public Shared Function GetWeekNumber(ByVal inDate As DateTime) As Integer
        Dim rn As Integer = 0
        Dim days As Integer
        Dim dow As DayOfWeek
        Dim fdy As Date
        Try
            days = inDate.DayOfYear
            fdy = New Date(inDate.Year, 1, 1)
            ' rn is the number of days from 1 January to the first Sunday, zero when the year
            ' starts on a Sunday.
            Select Case fdy.DayOfWeek
                Case DayOfWeek.Sunday
                    rn = 0
                Case DayOfWeek.Monday
                    rn = 6
                Case DayOfWeek.Tuesday
                    rn = 5
                Case DayOfWeek.Wednesday
                    rn = 4
                Case DayOfWeek.Thursday
                    rn = 3
                Case DayOfWeek.Friday
                    rn = 2
                Case DayOfWeek.Saturday
                    rn = 1
            End Select
            ' Dates before the first Sunday give zero or a negative count: day 2 of a Monday-start
            ' year gives 2 - 6 = -4, -4 Mod 7 is -4, and -4 \ 7 + 1 is week 1.
            days = days - rn
            If (days Mod 7) = 0 Then
                ' Here days is an exact multiple of 7, so the floating division has no fraction;
                ' day 6 of a Monday-start year gives 0 and returns week 0.
                Return CType((days / 7), Integer)
            Else
                Return CType(days \ 7 + 1, Integer)
            End If
        Catch
            ' Any exception during the calculation also yields 0, the same value as a real week 0.
            Return 0
        End Try
    End Function
#End Region

#Region "Properties"
    ''' <summary>
    ''' Every getter returns the stored instance itself, so a caller's additions or removals change
    ''' this object's data and can shift the index alignment between lists.
    ''' </summary>
    Private _ServiceDisplayName As Collection(Of String) = New Collection(Of String)
    <CategoryAttribute("Services"), DescriptionAttribute("Display Name for service"), Browsable(True)> _
    Public ReadOnly Property ServiceDisplayName() As Collection(Of String)
        Get
            Return _ServiceDisplayName
        End Get
    End Property
    Private _ServiceDescription As Collection(Of String) = New Collection(Of String)
    <CategoryAttribute("Services"), DescriptionAttribute("Description of service"), Browsable(True)> _
    Public ReadOnly Property ServiceDescription() As Collection(Of String)
        Get
            Return _ServiceDescription
        End Get
    End Property
    Private _ServiceStartMode As Collection(Of String) = New Collection(Of String)
    ''' <summary>
    ''' This category reads "Service" while the first two read "Services", so a property grid shows
    ''' these properties under a separate heading.
    ''' </summary>
    <CategoryAttribute("Service"), DescriptionAttribute("Start mode of service"), Browsable(True)> _
    Public ReadOnly Property ServiceStartMode() As Collection(Of String)
        Get
            Return _ServiceStartMode
        End Get
    End Property
    Private _ServiceState As Collection(Of String) = New Collection(Of String)
    <CategoryAttribute("Service"), DescriptionAttribute("State of service"), Browsable(True)> _
    Public ReadOnly Property ServiceState() As Collection(Of String)
        Get
            Return _ServiceState
        End Get
    End Property
    Private _ServiceStatus As Collection(Of String) = New Collection(Of String)
    <CategoryAttribute("Service"), DescriptionAttribute("Status of Service"), Browsable(True)> _
    Public ReadOnly Property ServiceStatus() As Collection(Of String)
        Get
            Return _ServiceStatus
        End Get
    End Property
    Private _ServicePathName As Collection(Of String) = New Collection(Of String)
    <CategoryAttribute("Service"), DescriptionAttribute("Path name for service"), Browsable(True)> _
    Public ReadOnly Property ServicePathName() As Collection(Of String)
        Get
            Return _ServicePathName
        End Get
    End Property
#End Region
End Class
