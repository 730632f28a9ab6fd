Imports System.Configuration
Imports System.Data.Common

Namespace DataAccess
    ''' <summary>
    ''' Ejecuta SQL con el proveedor ADO.NET cuyo nombre invariante da la clave SqlProvider de appSettings
    ''' en el .config del programa; System.Data.SqlClient si no la hay. Los valores que se pasan despues
    ''' de la cadena de conexion son los parametros @p0, @p1, ... en ese orden.
    ''' </summary>
    Public NotInheritable Class SqlHelper

        Private Sub New()
        End Sub

        Private Shared Function Factory() As DbProviderFactory
            Dim InvariantName As String = ConfigurationManager.AppSettings("SqlProvider")
            Return DbProviderFactories.GetFactory(If(String.IsNullOrEmpty(InvariantName), "System.Data.SqlClient", InvariantName))
        End Function

        Private Shared Function OpenConnection(ByVal ConnectionString As String) As DbConnection
            Dim Connection As DbConnection = Factory.CreateConnection()
            Connection.ConnectionString = ConnectionString
            Connection.Open()
            Return Connection
        End Function

        Private Shared Function CreateCommand(ByVal Sql As String, ByVal Connection As DbConnection, ByVal Parameters() As Object) As DbCommand
            Dim Command As DbCommand = Connection.CreateCommand()
            Command.CommandText = Sql
            For i As Integer = 0 To Parameters.Length - 1
                Dim Parameter As DbParameter = Command.CreateParameter()
                Parameter.ParameterName = "@p" & i
                Parameter.Value = If(Parameters(i), DBNull.Value)
                Command.Parameters.Add(Parameter)
            Next
            Return Command
        End Function

        Public Shared Function ExecuteScalar(ByVal Sql As String, ByVal ConnectionString As String, ByVal ParamArray Parameters() As Object) As Object
            Using Connection As DbConnection = OpenConnection(ConnectionString), Command As DbCommand = CreateCommand(Sql, Connection, Parameters)
                Return Command.ExecuteScalar()
            End Using
        End Function

        Public Shared Function ExecuteNonQuery(ByVal Sql As String, ByVal ConnectionString As String, ByVal ParamArray Parameters() As Object) As Integer
            Using Connection As DbConnection = OpenConnection(ConnectionString), Command As DbCommand = CreateCommand(Sql, Connection, Parameters)
                Return Command.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Filled through the provider's data adapter, so rows of a join that share a key all stay.
        ''' </summary>
        Public Shared Function ExecuteDatatable(ByVal Sql As String, ByVal ConnectionString As String, ByVal ParamArray Parameters() As Object) As DataTable
            Using Connection As DbConnection = OpenConnection(ConnectionString), Command As DbCommand = CreateCommand(Sql, Connection, Parameters), Adapter As DbDataAdapter = Factory.CreateDataAdapter()
                Adapter.SelectCommand = Command
                Dim Table As New DataTable
                Adapter.Fill(Table)
                Return Table
            End Using
        End Function

        ''' <summary>
        ''' True when a connection to that database opens.
        ''' </summary>
        Public Shared Function VerifyDatabaseConnection(ByVal ConnectionString As String) As Boolean
            Try
                Using OpenConnection(ConnectionString)
                End Using
                Return True
            Catch
                Return False
            End Try
        End Function

    End Class
End Namespace
