' Stand-in for System.Data.SqlServerCe (SQL Server Compact): no registry serves it and it needs
' Windows DLLs. Only the members the program calls; the work is handed on to SQLite through
' Mono.Data.Sqlite (Debian's libmono-sqlite4.0-cil).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlServerCe

    ''' <summary>
    ''' Takes the program's "Data Source = path; Password = '...'". SQLite has no password, so it is
    ''' left out, and the path's backslashes become this machine's separator, because native SQLite
    ''' does not see MONO_IOMAP.
    ''' </summary>
    Public Class SqlCeConnection
        Implements IDisposable
        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Dim path As String = CStr(builder("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Inner = New SqliteConnection("Data Source=" & path)
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Function BeginTransaction() As SqlCeTransaction
            Return New SqlCeTransaction(Inner.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeTransaction
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal inner As SqliteTransaction)
            Me.Inner = inner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class SqlCeParameter
        Public ReadOnly Name As String
        Public ReadOnly DbType As SqlDbType
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal dbType As SqlDbType)
            Me.Name = name
            Me.DbType = dbType
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly items As New Dictionary(Of String, SqlCeParameter)

        Public Function Add(ByVal parameter As SqlCeParameter) As SqlCeParameter
            items.Add(parameter.Name, parameter)
            Return parameter
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As SqlCeParameter
            Get
                Return items(name)
            End Get
        End Property

        Friend ReadOnly Property All As IEnumerable(Of SqlCeParameter)
            Get
                Return items.Values
            End Get
        End Property
    End Class

    Public Class SqlCeCommand
        Private ReadOnly sql As String
        Private ReadOnly connection As SqlCeConnection
        Public Property Transaction As SqlCeTransaction
        Public ReadOnly Parameters As New SqlCeParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As SqlCeConnection)
            Me.sql = sql
            Me.connection = connection
        End Sub

        Private Function Prepare() As SqliteCommand
            Dim command As New SqliteCommand(sql, connection.Inner)
            If Transaction IsNot Nothing Then command.Transaction = Transaction.Inner
            For Each p As SqlCeParameter In Parameters.All
                ' The parameter's declared SqlDbType is never passed on. SQLite binds each value
                ' with the type the value itself has, while SQL Server Compact converts the value
                ' to the parameter's declared type.
                command.Parameters.AddWithValue(p.Name, If(p.Value, DBNull.Value))
            Next
            Return command
        End Function

        Public Function ExecuteReader() As SqlCeDataReader
            Return New SqlCeDataReader(Prepare().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = Prepare()
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class SqlCeDataReader
        Implements IDisposable
        Private ReadOnly inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            Me.inner = inner
        End Sub

        Public Function Read() As Boolean
            Return inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return inner(name)
            End Get
        End Property

        Public Sub Close()
            inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            inner.Dispose()
        End Sub
    End Class

End Namespace
