Namespace Classes

    ''' <summary>
    ''' Base de los elementos del sistema: correo, nivel, dias y horas de acceso y permisos.
    ''' </summary>
    <Serializable()> Public Class CLS_ELEMENTO
        Protected m_EMAIL As String
        Protected m_NIVEL As Integer
        Protected m_DIAINI As Integer
        Protected m_DIAFIN As Integer
        ''' <summary>
        ''' Siete posiciones, de lunes a domingo: "*" si el dia tiene acceso.
        ''' </summary>
        Protected m_DIAS As String
        Protected m_HORAINI As Date
        Protected m_HORAFIN As Date
        ''' <summary>
        ''' 1 si usa el correo, 0 si no.
        ''' </summary>
        Protected m_UseEmail As Integer
        Protected m_PERMISOS As CLS_PERMISOS
        Protected m_LUNES As Boolean
        Protected m_MARTES As Boolean
        Protected m_MIERCOLES As Boolean
        Protected m_JUEVES As Boolean
        Protected m_VIERNES As Boolean
        Protected m_SABADO As Boolean
        Protected m_DOMINGO As Boolean
    End Class

End Namespace
