Imports LORVAVEX.EVRERA.Classes

Namespace BusinessLayer
    ''' <summary>
    ''' Variables globales que fija el programa que usa la libreria.
    ''' </summary>
    Public Module Globales
        ''' <summary>
        ''' Configuracion en uso (cadenas de conexion, clave del sistema); ChangeProjectByUser la reemplaza.
        ''' </summary>
        Public CONFIG As CLS_Config99
        ''' <summary>
        ''' Usuario de la sesion; su ID queda como CREATE_USER de las membresias que se graban.
        ''' </summary>
        Public gUsuario As CLS_USUARIO
    End Module
End Namespace
