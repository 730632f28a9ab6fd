Namespace DataAccess
    ''' <summary>
    ''' Base de datos a la que se conecta un elemento, por su cadena de conexion.
    ''' </summary>
    Public Class CLS_DATA
        Private ReadOnly m_ConnectionString As String

        Public Sub New(ByVal ConnectionString As String)
            m_ConnectionString = ConnectionString
        End Sub
    End Class
End Namespace
