' Part of a stand-in for SQL Server (not a real SQL Server client): an ADO.NET provider that hands
' the project's T-SQL to SQLite through Mono.Data.Sqlite. Registered in a program's App.config under
' the invariant name "SqlServerStandIn".

''' <summary>
''' The provider's factory; DbProviderFactories reads its Instance field.
''' </summary>
Public Class SqlStandInFactory
    Inherits DbProviderFactory

    Public Shared ReadOnly Instance As New SqlStandInFactory

    Private Sub New()
    End Sub

    Public Overrides Function CreateConnection() As DbConnection
        Return New SqlStandInConnection
    End Function

    Public Overrides Function CreateDataAdapter() As DbDataAdapter
        Return New SqlStandInDataAdapter
    End Function
End Class
