' Part of a stand-in for SQL Server (not a real SQL Server client): a command that rewrites its T-SQL
' for SQLite (see TSql) and runs it with a Mono.Data.Sqlite command.
Imports Mono.Data.Sqlite

''' <summary>
''' A command over a SqlStandInConnection; its parameters are SqliteParameters named like "@p0".
''' </summary>
Public Class SqlStandInCommand
    Inherits DbCommand

    Private ReadOnly Inner As New SqliteCommand
    Private m_Connection As SqlStandInConnection

    Public Overrides Property CommandText As String = String.Empty

    Public Overrides Property CommandTimeout As Integer
        Get
            Return Inner.CommandTimeout
        End Get
        Set(ByVal value As Integer)
            Inner.CommandTimeout = value
        End Set
    End Property

    Public Overrides Property CommandType As CommandType
        Get
            Return Inner.CommandType
        End Get
        Set(ByVal value As CommandType)
            Inner.CommandType = value
        End Set
    End Property

    Public Overrides Property DesignTimeVisible As Boolean
        Get
            Return Inner.DesignTimeVisible
        End Get
        Set(ByVal value As Boolean)
            Inner.DesignTimeVisible = value
        End Set
    End Property

    Public Overrides Property UpdatedRowSource As UpdateRowSource
        Get
            Return Inner.UpdatedRowSource
        End Get
        Set(ByVal value As UpdateRowSource)
            Inner.UpdatedRowSource = value
        End Set
    End Property

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return m_Connection
        End Get
        Set(ByVal value As DbConnection)
            m_Connection = CType(value, SqlStandInConnection)
            Inner.Connection = m_Connection?.Inner
        End Set
    End Property

    Protected Overrides Property DbTransaction As DbTransaction
        Get
            Return Inner.Transaction
        End Get
        Set(ByVal value As DbTransaction)
            Inner.Transaction = CType(value, SqliteTransaction)
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return Inner.Parameters
        End Get
    End Property

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return Inner.CreateParameter()
    End Function

    ''' <summary>
    ''' Rows changed by the INSERT, UPDATE and DELETE statements of the command, summed as SQL Server does.
    ''' (Mono.Data.Sqlite's own count adds the last statement's count again for BEGIN and COMMIT.)
    ''' </summary>
    Public Overrides Function ExecuteNonQuery() As Integer
        Dim before As Integer = TotalChanges()
        Rewritten().ExecuteNonQuery()
        Return TotalChanges() - before
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Return Rewritten().ExecuteScalar()
    End Function

    Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
        Return Rewritten().ExecuteReader(behavior)
    End Function

    Public Overrides Sub Prepare()
        Rewritten().Prepare()
    End Sub

    Public Overrides Sub Cancel()
        Inner.Cancel()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Inner.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Function Rewritten() As SqliteCommand
        Inner.CommandText = TSql.ToSqlite(CommandText)
        Return Inner
    End Function

    Private Function TotalChanges() As Integer
        Using probe As New SqliteCommand("SELECT total_changes()", Inner.Connection)
            Return CInt(probe.ExecuteScalar())
        End Using
    End Function
End Class
