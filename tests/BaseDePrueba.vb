Imports System.Reflection
Imports LORVAVEX.EVRERA.BusinessLayer
Imports LORVAVEX.EVRERA.Classes
Imports LORVAVEX.EVRERA.DataAccess

' The tests share CONFIG, gUsuario and one Windows Forms thread: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A new database on the SQL Server stand-in with the library's schema and sample positions, groups,
''' systems and permissions; CONFIG is read from CONFIG99.cfg pointing at it, gUsuario is user 1.
''' </summary>
Public Class BaseDePrueba
    Implements IDisposable

    ' Positions and groups: 1 DIR / ADMIN (level 1), 2 VEN / VENTAS. Systems: 1 SIS (CONFIG's), 2 OTRO.
    Private Const Muestra As String =
        "INSERT INTO dbTABPUESS (CVEPUESS,NIVEL,DIAINI,DIAFIN,HORAINI,HORAFIN,DIAS) VALUES ('DIR',1,1,31,'07:00:00','20:00:00','*******');" &
        "INSERT INTO dbTABPUESS (CVEPUESS,NIVEL,DIAINI,DIAFIN,HORAINI,HORAFIN,DIAS) VALUES ('VEN',5,5,20,'09:00:00','17:00:00',' *');" &
        "INSERT INTO dbGROUPS (GROUP_NAME,NIVEL,DIAINI,DIAFIN,HORAINI,HORAFIN,DIAS) VALUES ('ADMIN',1,1,31,'07:00:00','20:00:00','*******');" &
        "INSERT INTO dbGROUPS (GROUP_NAME,NIVEL,DIAINI,DIAFIN,HORAINI,HORAFIN,DIAS) VALUES ('VENTAS',7,3,18,'08:00:00','13:00:00','      *');" &
        "INSERT INTO dbTABSIS (CVESIS99) VALUES ('SIS');INSERT INTO dbTABSIS (CVESIS99) VALUES ('OTRO');" &
        "INSERT INTO dbPERMISOS (ID_SISTEMA,TIPO,ID_ELEMENTO,PERMISO) VALUES (1,'U',1,'U1');" &
        "INSERT INTO dbPERMISOS (ID_SISTEMA,TIPO,ID_ELEMENTO,PERMISO) VALUES (2,'U',1,'U1 OTRO');" &
        "INSERT INTO dbPERMISOS (ID_SISTEMA,TIPO,ID_ELEMENTO,PERMISO) VALUES (1,'P',2,'VEN');" &
        "INSERT INTO dbPERMISOS (ID_SISTEMA,TIPO,ID_ELEMENTO,PERMISO) VALUES (1,'G',2,'VENTAS');" &
        "INSERT INTO dbPERMISOS (ID_SISTEMA,TIPO,ID_ELEMENTO,PERMISO) VALUES (1,'G',1,'ADMIN');"

    Private ReadOnly m_Archivos As New List(Of String)
    Public ReadOnly Conexion As String

    Public Sub New()
        Conexion = NuevaBase()
        Escribe(New CLS_Config99(""), Conexion)
        CONFIG = New CLS_Config99("")
        CONFIG.Read()
        gUsuario = New CLS_USUARIO With {.ID = 1}
    End Sub

    Public Function NuevaBase() As String
        Dim Archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".db")
        m_Archivos.Add(Archivo)
        SqlHelper.ExecuteNonQuery(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql")) & Muestra, "Data Source=" & Archivo)
        Return "Data Source=" & Archivo
    End Function

    ''' <summary>
    ''' Writes the settings file of that configuration, naming that database.
    ''' </summary>
    Public Sub Escribe(ByVal Config As CLS_Config99, ByVal ConexionPass As String)
        m_Archivos.Add(Config.ConfigFileName)
        IO.File.WriteAllLines(Config.ConfigFileName, {"CONN_STRING_PASS=" & ConexionPass, "PassConnectionString=" & ConexionPass, "CLAVE_SISTEMA=SIS"})
    End Sub

    ''' <summary>
    ''' Inserts a user through CLS_USUARIO.Insert, in position 2 and group 2 unless told otherwise, with
    ''' level 5, days 10 to 15, hours 06:00 to 12:00 and Monday alone.
    ''' </summary>
    Public Function NuevoUsuario(ByVal Iniciales As String, Optional ByVal IdJefe As Integer = 0, Optional ByVal Puesto As Integer = 2, Optional ByVal Grupos As Integer() = Nothing) As CLS_USUARIO
        Dim Usuario As New CLS_USUARIO With {.Iniciales = Iniciales, .Nombre = "Nombre " & Iniciales, .Login = Iniciales.ToLower, .Password = "pw" & Iniciales, .Puesto = Puesto, .IdJefe = IdJefe, .GroupsIds = New List(Of Integer)(If(Grupos, {2}))}
        For Each Valor In {("m_NIVEL", CObj(5)), ("m_DIAINI", 10), ("m_DIAFIN", 15), ("m_HORAINI", #06:00:00#), ("m_HORAFIN", #12:00:00#), ("m_DIAS", "*")}
            Campo(Usuario, Valor.Item1) = Valor.Item2
        Next
        Usuario.ID = Usuario.Insert()
        Return Usuario
    End Function

    Public Function Consulta(ByVal Sql As String, Optional ByVal ConexionPass As String = Nothing) As DataTable
        Return SqlHelper.ExecuteDatatable(Sql, If(ConexionPass, Conexion))
    End Function

    ''' <summary>
    ''' A field that CLS_ELEMENTO keeps for its subclasses alone.
    ''' </summary>
    Public Shared Property Campo(ByVal Elemento As CLS_ELEMENTO, ByVal Nombre As String) As Object
        Get
            Return GetType(CLS_ELEMENTO).GetField(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Elemento)
        End Get
        Set(ByVal Value As Object)
            GetType(CLS_ELEMENTO).GetField(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Elemento, Value)
        End Set
    End Property

    ''' <summary>
    ''' The permissions that a loaded user holds, as "TIPO PERMISO", sorted.
    ''' </summary>
    Public Shared Function Permisos(ByVal Usuario As CLS_USUARIO) As String()
        Dim Tabla = CType(GetType(CLS_PERMISOS).GetField("m_Permisos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Campo(Usuario, "m_PERMISOS")), DataTable)
        Return Tabla.Rows.Cast(Of DataRow).Select(Function(r) $"{r("TIPO")} {r("PERMISO")}").OrderBy(Function(s) s).ToArray
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Archivos.ForEach(AddressOf IO.File.Delete)
    End Sub
End Class
