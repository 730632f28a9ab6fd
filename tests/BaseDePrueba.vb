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
    ''' level 5, days 10 to 15, hours 06:00 to 12:00, Monday alone and an e-mail address that it uses.
    ''' </summary>
    Public Function NuevoUsuario(ByVal Iniciales As String, Optional ByVal IdJefe As Integer = 0, Optional ByVal Puesto As Integer = 2, Optional ByVal Grupos As Integer() = Nothing) As CLS_USUARIO
        Dim Usuario As New CLS_USUARIO With {.Iniciales = Iniciales, .Nombre = "Nombre " & Iniciales, .Login = Iniciales.ToLower, .Password = "pw" & Iniciales, .Puesto = Puesto, .IdJefe = IdJefe, .GroupsIds = New List(Of Integer)(If(Grupos, {2})),
            .Email = Iniciales.ToLower & "@correo", .UseEmail = 1, .Nivel = 5, .DiaIni = 10, .DiaFin = 15, .HoraIni = #06:00:00#, .HoraFin = #12:00:00#, .Dias = "*"}
        Usuario.ID = Usuario.Insert()
        Return Usuario
    End Function

    Public Function Consulta(ByVal Sql As String, Optional ByVal ConexionPass As String = Nothing) As DataTable
        Return SqlHelper.ExecuteDatatable(Sql, If(ConexionPass, Conexion))
    End Function

    ''' <summary>
    ''' Runs the action, closing each window that it opens (a message box); gives their captions.
    ''' </summary>
    Public Shared Function Mensajes(ByVal Accion As Action) As List(Of String)
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim Captions As New List(Of String)
        Using Cierre As New Timer With {.Interval = 100}
            AddHandler Cierre.Tick, Sub()
                                        For Each Abierta In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                                            Captions.Add(Abierta.Text)
                                            Abierta.Close()
                                        Next
                                    End Sub
            Cierre.Start()
            Accion()
        End Using
        Return Captions
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Archivos.ForEach(AddressOf IO.File.Delete)
    End Sub
End Class
