Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.EVRERA.BusinessLayer

Namespace Classes

    ''' <summary>
    ''' Sistemas registrados (tabla dbTABSIS).
    ''' </summary>
    Public Class CLS_SISTEMA

        ''' <summary>
        ''' Todos los sistemas, con sus columnas ID y CVESIS99.
        ''' </summary>
        Public Shared Function GetAllSistemas_() As DataTable
            Return SqlHelper.ExecuteDatatable("SELECT ID,CVESIS99 FROM dbTABSIS", CONFIG.CONN_STRING_PASS)
        End Function

    End Class

End Namespace
