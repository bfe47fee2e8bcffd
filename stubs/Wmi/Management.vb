' Stand-in for WMI, the part of System.Management the suite calls (see DESIGN.md, "WMI").
' Mono's System.Management throws NotImplementedException; this assembly (Wmi.dll) holds the same
' names in the namespace System.Management and answers each Win32_ class the code queries from
' this machine's own data (Machine.vb). A property without a reading here is "" (0 for numbers),
' never Nothing. Only the types and members the code calls are here.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Text.RegularExpressions

Namespace Global.System.Management

    ''' <summary>Thrown where WMI throws: an unknown class, property or object path.</summary>
    Public Class ManagementException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>SelectQuery("Win32_X") or SelectQuery("SELECT ... FROM Win32_X [WHERE a='b' AND ...]").</summary>
    Public Class SelectQuery
        Public Property QueryString As String
        Public Property ClassName As String
        Public Property Condition As String = ""

        Public Sub New(ByVal queryOrClassName As String)
            QueryString = queryOrClassName
            Dim m As Match = Regex.Match(queryOrClassName, "^\s*select\s+.+?\s+from\s+(\w+)(?:\s+where\s+(.+?))?\s*$", RegexOptions.IgnoreCase)
            If m.Success Then
                ClassName = m.Groups(1).Value
                Condition = m.Groups(2).Value
            Else
                ClassName = queryOrClassName.Trim()
            End If
        End Sub

        ' Conditions of the form  Name = 'value'  (or without quotes), joined by AND.
        Friend Function Matches(ByVal obj As ManagementBaseObject) As Boolean
            If Condition = "" Then Return True
            For Each part As String In Regex.Split(Condition, "\s+and\s+", RegexOptions.IgnoreCase)
                Dim m As Match = Regex.Match(part, "^\s*(\w+)\s*=\s*'?([^']*)'?\s*$")
                ' Only Name = value tests joined by AND are understood here. Anything else WQL
                ' accepts, such as OR, LIKE or < and >, throws "Invalid query" in this stub.
                If Not m.Success Then Throw New ManagementException("Invalid query")
                If Not String.Equals(CStr(obj(m.Groups(1).Value).ToString()), m.Groups(2).Value, StringComparison.OrdinalIgnoreCase) Then Return False
            Next
            Return True
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable
        Public Property Query As SelectQuery

        Public Sub New(ByVal query As SelectQuery)
            Me.Query = query
        End Sub

        Public Sub New(ByVal queryString As String)
            Me.Query = New SelectQuery(queryString)
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim found As New List(Of ManagementObject)
            For Each obj As ManagementObject In Machine.Instances(Query.ClassName)
                If Query.Matches(obj) Then found.Add(obj)
            Next
            Return New ManagementObjectCollection(found)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable
        Private ReadOnly items As List(Of ManagementObject)

        Friend Sub New(ByVal items As List(Of ManagementObject))
            Me.items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class PropertyData
        Public ReadOnly Property Name As String
        Public Property Value As Object

        Friend Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    ''' <summary>The properties of an object, in order; Item(name) is case-insensitive like WMI.</summary>
    Public Class PropertyDataCollection
        Implements IEnumerable
        Private ReadOnly list As New List(Of PropertyData)
        Private ReadOnly byName As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Add(ByVal name As String, ByVal value As Object)
            Dim pd As New PropertyData(name, If(value, ""))
            list.Add(pd)
            byName(name) = pd
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyData
            Get
                Dim pd As PropertyData = Nothing
                If Not byName.TryGetValue(propertyName, pd) Then Throw New ManagementException("Not found")
                Return pd
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class ManagementBaseObject
        Protected props As PropertyDataCollection
        Friend Property ClassName As String = ""

        Public Overridable ReadOnly Property Properties As PropertyDataCollection
            Get
                Return props
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName).Value
            End Get
        End Property
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject
        Private ReadOnly path As String

        ' An instance made by the stand-in: name/value pairs, in order.
        Friend Sub New(ByVal className As String, ByVal ParamArray pairs() As Object)
            Me.ClassName = className
            props = New PropertyDataCollection()
            For i As Integer = 0 To pairs.Length - 2 Step 2
                props.Add(CStr(pairs(i)), pairs(i + 1))
            Next
        End Sub

        ''' <summary>An object path such as Win32_LogicalDisk.DeviceID="C:"; bound when first read, as WMI does.</summary>
        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Public Overrides ReadOnly Property Properties As PropertyDataCollection
            Get
                If props Is Nothing Then
                    Dim m As Match = Regex.Match(path, "^\s*(\w+)\.(\w+)\s*=\s*""?([^""]*)""?\s*$")
                    If Not m.Success Then Throw New ManagementException("Invalid object path")
                    Dim found As ManagementObject = Machine.FindByKey(m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value)
                    If found Is Nothing Then Throw New ManagementException("Not found")
                    ClassName = found.ClassName
                    props = found.props
                End If
                Return props
            End Get
        End Property
    End Class

    ''' <summary>CIM datetime strings: "yyyymmddHHMMSS.ffffff+UUU" (UUU = minutes from UTC).</summary>
    Public NotInheritable Class ManagementDateTimeConverter
        Public Shared Function ToDateTime(ByVal dmtfDate As String) As DateTime
            Dim m As Match = Regex.Match(dmtfDate, "^(\d{4})(\d{2})(\d{2})(\d{2})(\d{2})(\d{2})\.(\d{6})([+-])(\d{3})$")
            If Not m.Success Then Throw New ArgumentOutOfRangeException("dmtfDate")
            Dim g As Func(Of Integer, Integer) = Function(i) Integer.Parse(m.Groups(i).Value)
            Dim at As New DateTime(g(1), g(2), g(3), g(4), g(5), g(6), DateTimeKind.Utc)
            at = at.AddTicks(g(7) * 10L)
            Dim offset As Integer = g(9) * If(m.Groups(8).Value = "-", -1, 1)
            Return at.AddMinutes(-offset).ToLocalTime()
        End Function

        Public Shared Function ToDmtfDateTime(ByVal [date] As DateTime) As String
            Dim local As DateTime = [date].ToLocalTime()
            Dim offset As Integer = CInt(TimeZone.CurrentTimeZone.GetUtcOffset(local).TotalMinutes)
            Return local.ToString("yyyyMMddHHmmss.ffffff", Globalization.CultureInfo.InvariantCulture) & If(offset < 0, "-", "+") & Math.Abs(offset).ToString("000")
        End Function
    End Class

End Namespace
