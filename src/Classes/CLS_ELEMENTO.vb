Namespace Classes

    ''' <summary>
    ''' Base de los elementos del sistema: correo, nivel, dias y horas de acceso y permisos.
    ''' </summary>
    <Serializable()> Public Class CLS_ELEMENTO
        ''' <summary>
        ''' The fields are Protected so derived classes can fill them directly, bypassing the
        ''' property setters; the whole object is Serializable, including m_PERMISOS, whose class is
        ''' also marked Serializable.
        ''' </summary>
        Protected m_EMAIL As String
        Protected m_NIVEL As Integer
        Protected m_DIAINI As Integer
        Protected m_DIAFIN As Integer
        ''' <summary>
        ''' Siete posiciones, de lunes a domingo: "*" si el dia tiene acceso.
        ''' </summary>
        Protected m_DIAS As String
        ''' <summary>
        ''' HoraIni and HoraFin are plain Date values; nothing here checks that one comes before the
        ''' other or says which part of the Date is used.
        ''' </summary>
        Protected m_HORAINI As Date
        Protected m_HORAFIN As Date
        ''' <summary>
        ''' 1 si usa el correo, 0 si no.
        ''' </summary>
        Protected m_UseEmail As Integer
        ''' <summary>
        ''' No property exposes m_PERMISOS, so only derived classes can reach the permissions.
        ''' </summary>
        Protected m_PERMISOS As CLS_PERMISOS
        ''' <summary>
        ''' Nothing in this class sets the seven day flags from m_DIAS; they stay False unless a
        ''' derived class assigns them.
        ''' </summary>
        Protected m_LUNES As Boolean
        Protected m_MARTES As Boolean
        Protected m_MIERCOLES As Boolean
        Protected m_JUEVES As Boolean
        Protected m_VIERNES As Boolean
        Protected m_SABADO As Boolean
        Protected m_DOMINGO As Boolean

#Region "PROPIEDADES"
        ''' <summary>
        ''' None of these setters validates its value: Nivel, DiaIni and DiaFin take any Integer,
        ''' including negatives, and Dias takes a string of any length.
        ''' </summary>
        Public Property Email As String
            Get
                Return m_EMAIL
            End Get
            Set(ByVal Value As String)
                m_EMAIL = Value
            End Set
        End Property

        Public Property Nivel As Integer
            Get
                Return m_NIVEL
            End Get
            Set(ByVal Value As Integer)
                m_NIVEL = Value
            End Set
        End Property

        Public Property DiaIni As Integer
            Get
                Return m_DIAINI
            End Get
            Set(ByVal Value As Integer)
                m_DIAINI = Value
            End Set
        End Property

        Public Property DiaFin As Integer
            Get
                Return m_DIAFIN
            End Get
            Set(ByVal Value As Integer)
                m_DIAFIN = Value
            End Set
        End Property

        Public Property Dias As String
            Get
                Return m_DIAS
            End Get
            Set(ByVal Value As String)
                m_DIAS = Value
            End Set
        End Property

        Public Property HoraIni As Date
            Get
                Return m_HORAINI
            End Get
            Set(ByVal Value As Date)
                m_HORAINI = Value
            End Set
        End Property

        Public Property HoraFin As Date
            Get
                Return m_HORAFIN
            End Get
            Set(ByVal Value As Date)
                m_HORAFIN = Value
            End Set
        End Property

        ''' <summary>
        ''' UseEmail is an Integer rather than a Boolean, and values other than 0 and 1 are stored
        ''' as given.
        ''' </summary>
        Public Property UseEmail As Integer
            Get
                Return m_UseEmail
            End Get
            Set(ByVal Value As Integer)
                m_UseEmail = Value
            End Set
        End Property

        ''' <summary>
        ''' The day properties are read-only, so callers see the flags but cannot change them; only
        ''' code inside the class hierarchy can set them.
        ''' </summary>
        Public ReadOnly Property Lunes As Boolean
            Get
                Return m_LUNES
            End Get
        End Property

        Public ReadOnly Property Martes As Boolean
            Get
                Return m_MARTES
            End Get
        End Property

        Public ReadOnly Property Miercoles As Boolean
            Get
                Return m_MIERCOLES
            End Get
        End Property

        Public ReadOnly Property Jueves As Boolean
            Get
                Return m_JUEVES
            End Get
        End Property

        Public ReadOnly Property Viernes As Boolean
            Get
                Return m_VIERNES
            End Get
        End Property

        Public ReadOnly Property Sabado As Boolean
            Get
                Return m_SABADO
            End Get
        End Property

        Public ReadOnly Property Domingo As Boolean
            Get
                Return m_DOMINGO
            End Get
        End Property
#End Region
    End Class

End Namespace
