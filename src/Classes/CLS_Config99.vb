Namespace Classes

    ''' <summary>
    ''' Configuracion del sistema, leida de un archivo de lineas CLAVE=VALOR junto al programa:
    ''' CONFIG99.cfg, o CONFIG99_&lt;login&gt;.cfg con la de un usuario (ChangeProjectByUser).
    ''' Cada propiedad lee y fija la clave de su mismo nombre.
    ''' </summary>
    Public Class CLS_Config99
        ''' <summary>
        ''' Keys ignore case, so a line "conn_string_pass=..." still feeds CONN_STRING_PASS.
        ''' </summary>
        Private ReadOnly m_Valores As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' Only the path is set here, in the program's base directory: Nothing or "" gives
        ''' CONFIG99.cfg, and "ana" gives CONFIG99_ana.cfg.
        ''' </summary>
        Public Sub New(ByVal Login As String)
            ConfigFileName = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, If(String.IsNullOrEmpty(Login), "CONFIG99.cfg", $"CONFIG99_{Login}.cfg"))
        End Sub

        Public ReadOnly Property ConfigFileName As String

        ''' <summary>
        ''' Lines are split at the first "=" only, so "A=b=c" stores key A with value "b=c"; a
        ''' repeated key keeps its last value; a missing file makes ReadAllLines throw.
        ''' </summary>
        Public Sub Read()
            For Each Linea As String In IO.File.ReadAllLines(ConfigFileName)
                Dim nIgual As Integer = Linea.IndexOf("="c)
                ' nIgual > 0 skips lines with no "=" and lines that start with "=", since those
                ' have no key.
                If nIgual > 0 Then m_Valores(Linea.Substring(0, nIgual).Trim) = Linea.Substring(nIgual + 1).Trim
            Next
        End Sub

        Private Property Valor(ByVal Clave As String) As String
            Get
                Dim Resultado As String = Nothing
                ' TryGetValue leaves Resultado as Nothing for an absent key, so a missing setting
                ' reads as Nothing instead of throwing.
                m_Valores.TryGetValue(Clave, Resultado)
                Return Resultado
            End Get
            Set(ByVal Value As String)
                m_Valores(Clave) = Value
            End Set
        End Property

        Public Property CONN_STRING_SIST As String
            Get
                ' NameOf makes the key the property's own name, so renaming the property changes
                ' which line of the file it reads.
                Return Valor(NameOf(CONN_STRING_SIST))
            End Get
            Set(ByVal Value As String)
                Valor(NameOf(CONN_STRING_SIST)) = Value
            End Set
        End Property

        Public Property CONN_STRING_PASS As String
            Get
                Return Valor(NameOf(CONN_STRING_PASS))
            End Get
            Set(ByVal Value As String)
                Valor(NameOf(CONN_STRING_PASS)) = Value
            End Set
        End Property

        Public Property CONN_STRING_BOOK As String
            Get
                Return Valor(NameOf(CONN_STRING_BOOK))
            End Get
            Set(ByVal Value As String)
                Valor(NameOf(CONN_STRING_BOOK)) = Value
            End Set
        End Property

        Public Property CLAVE_SISTEMA As String
            Get
                Return Valor(NameOf(CLAVE_SISTEMA))
            End Get
            Set(ByVal Value As String)
                Valor(NameOf(CLAVE_SISTEMA)) = Value
            End Set
        End Property

        ''' <summary>
        ''' These three have no setter, so they can come only from the file that Read loads.
        ''' </summary>
        Public ReadOnly Property EstuderConnectionString As String
            Get
                Return Valor(NameOf(EstuderConnectionString))
            End Get
        End Property

        Public ReadOnly Property PassConnectionString As String
            Get
                Return Valor(NameOf(PassConnectionString))
            End Get
        End Property

        Public ReadOnly Property SystemConnectionString As String
            Get
                Return Valor(NameOf(SystemConnectionString))
            End Get
        End Property

    End Class

End Namespace
