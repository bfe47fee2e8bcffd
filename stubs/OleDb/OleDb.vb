' Stand-in for System.Data.OleDb (Jet/Access through OLE DB), which Mono does not implement
' (NotImplementedException, even in its finalizer) and whose Jet engine does not run here.
' Only the members 009_TamilDictionary calls. The work goes to SQLite through Mono's
' Mono.Data.Sqlite: the connection string's Data Source names the database file (a SQLite file),
' and the SQL runs as written, its ? placeholders bound by position as OLE DB binds them.
Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Private sqlite As SqliteConnection
        Private open_reader As OleDbDataReader

        Public Property ConnectionString As String

        ' Like Jet, a missing database file is an error, not a new empty database.
        Public Sub Open()
            Dim data_source As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim pos As Integer = part.IndexOf("="c)
                If pos > 0 AndAlso part.Substring(0, pos).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    data_source = part.Substring(pos + 1).Trim()
                End If
            Next
            data_source = data_source.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim builder As New SqliteConnectionStringBuilder()
            builder.DataSource = data_source
            builder.FailIfMissing = True
            sqlite = New SqliteConnection(builder.ConnectionString)
            sqlite.Open()
        End Sub

        ' Closing closes the reader still open on it; closing a closed connection does nothing.
        Public Sub Close()
            If open_reader IsNot Nothing Then open_reader.Close()
            open_reader = Nothing
            If sqlite IsNot Nothing Then sqlite.Dispose()
            sqlite = Nothing
        End Sub

        Friend Function Execute(ByVal text As String, ByVal values As List(Of Object)) As OleDbDataReader
            Dim command As SqliteCommand = sqlite.CreateCommand()
            command.CommandText = text
            For Each value As Object In values
                command.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
            open_reader = New OleDbDataReader(command.ExecuteReader())
            Return open_reader
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Function ExecuteReader() As OleDbDataReader
            Return Connection.Execute(CommandText, Parameters.values)
        End Function
    End Class

    ' OLE DB ignores parameter names: the values bind to the ? placeholders in the order added.
    Public Class OleDbParameterCollection
        Friend ReadOnly values As New List(Of Object)

        Public Sub Clear()
            values.Clear()
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return reader(name)
            End Get
        End Property

        Friend Sub Close()
            reader.Close()
        End Sub
    End Class

End Namespace
