Imports LORVAVEX.EVRERA.BusinessLayer
Imports LORVAVEX.EVRERA.Classes

''' <summary>
''' CLS_USUARIO on the SQL Server stand-in, as a program that sets CONFIG and gUsuario uses it.
''' </summary>
Public Class UsuarioTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own BaseDePrueba, and
    ''' Dispose releases it afterwards.
    ''' </summary>
    Private ReadOnly Base As New BaseDePrueba

    Public Sub Dispose() Implements IDisposable.Dispose
        Base.Dispose()
    End Sub

    <Fact>
    Public Sub Insert_StoresEncodedUserAndMembershipsAndReturnsTheNewId()
        Dim Guid As String = System.Guid.NewGuid.ToString
        Dim Usuario As New CLS_USUARIO With {.Iniciales = "JP", .Nombre = "Juan", .Login = "juan", .Password = "secreto", .Puesto = 2, .ADUserGUID = Guid, .GroupsIds = New List(Of Integer) From {1, 2}}
        gUsuario.ID = 7

        ' Insert returns the new ID, and because the table starts empty the first user gets 1.
        Assert.Equal(1, Usuario.Insert())
        Dim Fila = Base.Consulta("SELECT * FROM dbTABPASS WHERE ID=1").Rows(0)
        Assert.Equal({"JP", "Juan", "juan"}, {Fila("INICPW"), Fila("NOMBREPW"), Fila("LOGIN")})
        ' The password is stored through Codifica_, differs from the plain text, and Decodifica_
        ' turns it back into "secreto".
        Assert.Equal(Funciones.Codifica_("secreto"), Fila("PASET"))
        Assert.NotEqual("secreto", Fila("PASET"))
        Assert.Equal("secreto", Funciones.Decodifica_(Fila("PASET")))
        ' The Active Directory GUID is upper-cased before it is encoded.
        Assert.Equal(Funciones.Codifica_(Guid.ToUpper), Fila("ADUSERGUID"))
        Dim Grupos = Base.Consulta("SELECT GROUP_ID,CREATE_USER FROM dbREL_GROUP_USER WHERE USER_ID=1 ORDER BY GROUP_ID")
        ' Insert writes one membership row per GroupsIds entry, so the list {1, 2} gives the rows
        ' "1 7" and "2 7".
        Assert.Equal({"1 7", "2 7"}, Grupos.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)} {r(1)}"))

        ' Without GroupsIds, the membership comes from GroupId.
        Dim Solo As New CLS_USUARIO With {.Iniciales = "AB", .Nombre = "Ana", .Login = "ana", .Password = "x", .Puesto = 2, .GroupId = 2}
        Assert.Equal(2, Solo.Insert())
        Assert.Equal(2, Base.Consulta("SELECT GROUP_ID FROM dbREL_GROUP_USER WHERE USER_ID=2").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Insert_OfALoadedUserCopiesItsOwnPermissionsOfTheConfiguredSystem()
        Base.NuevoUsuario("U1")
        ' Each case gives the system key, the new initials and the single expected permission row.
        ' Under "SIS" the copy gets system 1 with "U1", and under "OTRO" it gets system 2 with "U1
        ' OTRO".
        For Each Caso In {("SIS", "U2", "1 U1"), ("OTRO", "U3", "2 U1 OTRO")}
            CONFIG.CLAVE_SISTEMA = Caso.Item1
            ' The loaded user carries its permissions, and Insert copies only those that belong to
            ' CONFIG.CLAVE_SISTEMA to the new ID.
            Dim Copia = CLS_USUARIO.GetUsuaurioByIniciales_("U1")
            Copia.Iniciales = Caso.Item2
            Copia.Login = Caso.Item2.ToLower

            Dim Id As Integer = Copia.Insert()
            Assert.Equal({Caso.Item3}, Base.Consulta("SELECT ID_SISTEMA,PERMISO FROM dbPERMISOS WHERE TIPO='U' AND ID_ELEMENTO=" & Id).Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)} {r(1)}"))
        Next
    End Sub

    <Fact>
    Public Sub Update_StoresFieldsRewritesMembershipsAndSavesPermissions()
        Base.NuevoUsuario("U1", IdJefe:=9)
        Dim Usuario = CLS_USUARIO.GetUsuaurioByIniciales_("U1")
        Usuario.Nombre = "Otro nombre"
        Usuario.Password = "nueva"
        Usuario.GroupsIds = New List(Of Integer) From {1}
        DataAccess.SqlHelper.ExecuteNonQuery("DELETE FROM dbPERMISOS WHERE TIPO='U'", Base.Conexion)

        Assert.Equal(1, Usuario.Update())
        Dim Fila = Base.Consulta("SELECT NOMBREPW,PASET,IDJEFE FROM dbTABPASS WHERE ID=1").Rows(0)
        ' IdJefe was not touched, so Update keeps 9, while the name and the newly encoded password
        ' are stored.
        Assert.Equal({"Otro nombre", Funciones.Codifica_("nueva"), 9}, {Fila(0), Fila(1), Fila(2)})
        ' GroupsIds replaces the earlier memberships instead of adding to them, which leaves only
        ' group 1.
        Assert.Equal({1}, Base.Consulta("SELECT GROUP_ID FROM dbREL_GROUP_USER WHERE USER_ID=1").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal(1, Base.Consulta("SELECT * FROM dbPERMISOS WHERE TIPO='U' AND ID_ELEMENTO=1 AND ID_SISTEMA=1").Rows.Count)

        ' Update2FenreVik takes the membership from GroupId and records the given user as its creator.
        Usuario.GroupId = 2
        Usuario.Nombre = "Tercero"
        ' 42 becomes CREATE_USER of the rewritten membership, and group 2 replaces group 1.
        Usuario.Update2FenreVik(42)
        Assert.Equal("Tercero", Base.Consulta("SELECT NOMBREPW FROM dbTABPASS WHERE ID=1").Rows(0)(0))
        Dim Grupo = Base.Consulta("SELECT GROUP_ID,CREATE_USER FROM dbREL_GROUP_USER WHERE USER_ID=1")
        Assert.Equal({"2 42"}, Grupo.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)} {r(1)}"))
    End Sub

    <Fact>
    Public Sub Update_OfAUserBuiltByTheCallerTakesGroupIdAndKeepsTheStoredPermissions()
        Base.NuevoUsuario("U1")
        Dim Usuario As New CLS_USUARIO With {.ID = 1, .Iniciales = "U1", .Nombre = "N", .Login = "u1", .Password = "p", .Puesto = 2, .GroupId = 1}

        ' A user built by the caller rather than loaded makes Update return 0 without any message
        ' collected by Mensajes, yet its GroupId membership is still written and both stored
        ' permission rows remain.
        Assert.Empty(BaseDePrueba.Mensajes(Sub() Assert.Equal(0, Usuario.Update())))
        Assert.Equal({1}, Base.Consulta("SELECT GROUP_ID FROM dbREL_GROUP_USER WHERE USER_ID=1").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal(2, Base.Consulta("SELECT * FROM dbPERMISOS WHERE TIPO='U' AND ID_ELEMENTO=1").Rows.Count)
    End Sub

    <Fact>
    Public Sub Delete_RemovesUserMembershipsAndPermissions()
        Base.NuevoUsuario("U1")
        Base.NuevoUsuario("U2")

        ' Delete removes the user's row, memberships and permissions, and U2 stays untouched.
        CLS_USUARIO.GetUsuaurioByIniciales_("U1").Delete()
        Assert.Empty(Base.Consulta("SELECT * FROM dbTABPASS WHERE ID=1").Rows)
        Assert.Empty(Base.Consulta("SELECT * FROM dbREL_GROUP_USER WHERE USER_ID=1").Rows)
        Assert.Empty(Base.Consulta("SELECT * FROM dbPERMISOS WHERE TIPO='U' AND ID_ELEMENTO=1").Rows)
        Assert.Single(Base.Consulta("SELECT * FROM dbTABPASS").Rows)
    End Sub

    <Fact>
    Public Sub SetPassword_StoresTheNewPasswordEncoded()
        Dim Usuario = Base.NuevoUsuario("U1")

        Assert.Equal(1, Usuario.SetPassword("nueva"))
        Assert.Equal(Funciones.Codifica_("nueva"), Base.Consulta("SELECT PASET FROM dbTABPASS WHERE ID=1").Rows(0)(0))
        ' Logging in with the new password succeeds, which shows that ExistUsuario_ compares
        ' against the encoded value written by SetPassword.
        Assert.True(CLS_USUARIO.ExistUsuario_("u1", "nueva"))
    End Sub

    <Fact>
    Public Sub ExistUsuario_ChecksLoginAndPassword()
        Base.NuevoUsuario("U1")
        ' Anterior is kept to prove that checking a login in the main database does not replace
        ' CONFIG.
        Dim Anterior = CONFIG

        Assert.True(CLS_USUARIO.ExistUsuario_("u1", "pwU1"))
        Assert.False(CLS_USUARIO.ExistUsuario_("u1", "otra"))
        Assert.False(CLS_USUARIO.ExistUsuario_("nadie", "pwU1"))
        Assert.Same(Anterior, CONFIG)
    End Sub

    <Fact>
    Public Sub ExistUsuario_SwitchesToTheLoginsOwnSettingsWhenItsDatabaseConnects()
        ' NuevaBase returns the connection string of a second, separate database.
        Dim Otra As String = Base.NuevaBase()
        Dim Principal = CONFIG
        ' Settings for "an" pointing at Otra are written. CONFIG then briefly reads them so that
        ' NuevoUsuario creates AN in Otra, and is restored afterwards.
        Base.Escribe(New CLS_Config99("an"), Otra)
        CONFIG = New CLS_Config99("an")
        CONFIG.Read()
        Base.NuevoUsuario("AN")
        CONFIG = Principal
        ' The "roto" settings point at a database file that cannot be opened.
        Base.Escribe(New CLS_Config99("roto"), "Data Source=/no/existe/x.db")

        ' A database that does not connect leaves CONFIG as it was.
        Assert.False(CLS_USUARIO.ExistUsuario_("roto", "x"))
        Assert.Same(Principal, CONFIG)
        ' Given an explicit connection, ExistUsuario_ looks only there, and AN does not exist in
        ' the main database.
        Assert.False(CLS_USUARIO.ExistUsuario_("an", "pwAN", Base.Conexion))

        ' Without a connection, a login whose own database connects replaces CONFIG with those
        ' settings, so CONN_STRING_PASS becomes Otra and the system key is "SIS".
        Assert.True(CLS_USUARIO.ExistUsuario_("an", "pwAN"))
        Assert.NotSame(Principal, CONFIG)
        Assert.Equal(Otra, CONFIG.CONN_STRING_PASS)
        Assert.Equal("SIS", CONFIG.CLAVE_SISTEMA)
    End Sub

    <Fact>
    Public Sub GetUsuario_LoadsAUserByEachKey()
        Dim Guid = System.Guid.NewGuid
        Base.NuevoUsuario("U1")
        Dim U2 = Base.NuevoUsuario("U2", Puesto:=1, Grupos:={1, 2})
        U2.ADUserGUID = Guid.ToString
        U2.Update()

        Dim Usuario = CLS_USUARIO.GetUsuaurioByIniciales_("U2")
        ' Reading left to right: ID 2, initials, name, login, the decoded password pwU2, Puesto 1,
        ' position code DIR, group code ADMIN, GroupId 1, GroupsIds 1 2, email and UseEmail.
        Assert.Equal("2 U2 Nombre U2 u2 pwU2 1 DIR ADMIN 1 1 2 u2@correo 1", String.Join(" ", Usuario.ID, Usuario.Iniciales, Usuario.Nombre, Usuario.Login, Usuario.Password, Usuario.Puesto, Usuario.PositionCode, Usuario.GroupCode, Usuario.GroupId, String.Join(" ", Usuario.GroupsIds), Usuario.Email, Usuario.UseEmail))
        ' The GUID comes back upper-cased, as it was stored by Update.
        Assert.Equal(Guid.ToString.ToUpper, Usuario.ADUserGUID)
        Assert.Equal(2, CLS_USUARIO.GetUsuaurioByLogin_("u2").ID)
        Assert.Equal(2, CLS_USUARIO.GetUserByName_("Nombre U2").ID)
        Assert.Equal(2, CLS_USUARIO.GetUserById_(2).ID)
        ' First and last follow the user IDs 1 and 2.
        Assert.Equal(1, CLS_USUARIO.GetFirstUser().ID)
        Assert.Equal(2, CLS_USUARIO.GetLastUser().ID)
        Assert.Equal(2, CLS_USUARIO.GetUsuarioByActiveDirectoryGUID_(Guid).ID)
        ' Unknown initials give Nothing rather than an exception.
        Assert.Null(CLS_USUARIO.GetUsuaurioByIniciales_("XX"))

        ' A load that fails, here on the permissions' systems, throws instead of passing for a missing user.
        DataAccess.SqlHelper.ExecuteNonQuery("DROP TABLE dbTABSIS", Base.Conexion)
        ' Throws(Of Exception) matches only the exact base type, so each loader rethrows a plain
        ' Exception once a table it needs is gone.
        Assert.Throws(Of Exception)(Function() CLS_USUARIO.GetUsuaurioByIniciales_("U2"))
        Assert.Throws(Of Exception)(Function() CLS_USUARIO.GetUsuaurioByLogin_("u2"))
        Assert.Throws(Of Exception)(Function() CLS_USUARIO.GetUsuarioByActiveDirectoryGUID_(Guid))
    End Sub

    <Fact>
    Public Sub GetUsuario_MergesLevelDaysAndHoursOfUserPositionAndGroup()
        ' User: level 5, days 10-15, 06:00-12:00, Monday. Position VEN: 5, 5-20, 09:00-17:00, Tuesday.
        ' Group VENTAS: 7, 3-18, 08:00-13:00, Sunday (its DIAS is padded to seven days).
        Base.NuevoUsuario("U1")
        Dim Usuario = CLS_USUARIO.GetUsuaurioByIniciales_("U1")

        ' Days and hours widen across user, position and group: days min(10, 5, 3)=3 to max(15,
        ' 20, 18)=20, hours from 06:00 to 17:00, and Monday, Tuesday and Sunday together give "**
        ' *". Levels 5, 5 and 7 give 99.
        Assert.Equal("99 3 20 06:00 17:00 **    *", String.Join(" ", Usuario.Nivel, Usuario.DiaIni, Usuario.DiaFin, Usuario.HoraIni.ToString("HH:mm"), Usuario.HoraFin.ToString("HH:mm"), Usuario.Dias))
        Assert.Equal({True, True, False, False, False, False, True}, {Usuario.Lunes, Usuario.Martes, Usuario.Miercoles, Usuario.Jueves, Usuario.Viernes, Usuario.Sabado, Usuario.Domingo})

        ' Level 1 in any of the three gives level 1.
        Base.NuevoUsuario("U2", Puesto:=1)
        Assert.Equal(1, CLS_USUARIO.GetUsuaurioByIniciales_("U2").Nivel)
    End Sub

    <Fact>
    Public Sub Subordinados_FollowIdJefeDownTheTree()
        Dim Jefe = Base.NuevoUsuario("A")
        Dim B = Base.NuevoUsuario("B", IdJefe:=Jefe.ID)
        Base.NuevoUsuario("C", IdJefe:=B.ID)
        Base.NuevoUsuario("D", IdJefe:=Jefe.ID)
        Base.NuevoUsuario("E")

        ' The walk starts at the given user and follows IdJefe downward, giving A, B, C, D. E has
        ' no boss and is left out.
        Assert.Equal("A,B,C,D", Jefe.GetInicialesYSusSubordinados(Jefe))
        ' The same walk started at B returns lower-case logins.
        Assert.Equal("b,c", Jefe.GetLoginYSusSubordinados(B))
        ' Passing Nothing throws instead of returning an empty list.
        Assert.Throws(Of Exception)(Function() Jefe.GetInicialesYSusSubordinados(Nothing))
    End Sub

    <Fact>
    Public Sub Insert2UserAndUpdate2User_WriteToTheOtherDatabase()
        Dim Otra As String = Base.NuevaBase()
        Dim Usuario As New CLS_USUARIO With {.Iniciales = "JP", .Nombre = "Juan", .Login = "juan", .Password = "pw", .Puesto = 2, .GroupId = 2}

        ' Insert2User writes only to the given connection and returns the new ID there, so the
        ' main database stays empty.
        Usuario.ID = Usuario.Insert2User(Otra)
        Assert.Equal(1, Usuario.ID)
        Assert.Empty(Base.Consulta("SELECT * FROM dbTABPASS").Rows)
        Assert.Equal(2, Base.Consulta("SELECT GROUP_ID FROM dbREL_GROUP_USER WHERE USER_ID=1", Otra).Rows(0)(0))

        Usuario.Nombre = "Juan Pablo"
        Usuario.GroupId = 1
        Assert.Equal(1, Usuario.Update2User(Otra))
        Assert.Equal("Juan Pablo", Base.Consulta("SELECT NOMBREPW FROM dbTABPASS", Otra).Rows(0)(0))
        Assert.Equal({1}, Base.Consulta("SELECT GROUP_ID FROM dbREL_GROUP_USER WHERE USER_ID=1", Otra).Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' GetUsuarioByInicialConexion reports whether the initials exist in the database of the
        ' given connection.
        Assert.True(CLS_USUARIO.GetUsuarioByInicialConexion("JP", Otra))
        Assert.False(CLS_USUARIO.GetUsuarioByInicialConexion("JP", Base.Conexion))
    End Sub

    <Fact>
    Public Sub ActiveDirectory_FindsTheUserByItsGuidAndListsTheUserFields()
        Dim Guid = System.Guid.NewGuid
        Dim Usuario = Base.NuevoUsuario("U1")
        Usuario.ADUserGUID = Guid.ToString
        Usuario.Update()

        Assert.True(CLS_USUARIO.ExistUsuario_ByActiveDirectoryGUID(Guid.ToString))
        Assert.False(CLS_USUARIO.ExistUsuario_ByActiveDirectoryGUID(System.Guid.NewGuid.ToString))
        Assert.Equal("U1", CLS_USUARIO.GetUsuarioByActiveDirectoryGUID_(Guid).Iniciales)
        ' The field-name check ignores case.
        Assert.True(Usuario.UserFieldExists("aduserguid"))
        Assert.False(Usuario.UserFieldExists("NOEXISTE"))
        ' GetUserDataBaseFields returns 17 fields for the user table on this connection.
        Assert.Equal(17, Usuario.GetUserDataBaseFields(Base.Conexion).Count)
    End Sub

    <Fact>
    Public Sub Lists_OfAllUsersAndOfAGroupsUsers()
        Base.NuevoUsuario("U1")
        Base.NuevoUsuario("U2", Grupos:={1})
        Base.NuevoUsuario("U3", Puesto:=1)

        Assert.Equal(3, CLS_USUARIO.GetAllUsuario_().Rows.Count)
        ' With the group IDs "1,2" and the initials "U1", only U2 comes back, joined with its
        ' group name ADMIN.
        Dim Grupo = CLS_USUARIO.GetAllUsuarioByIdGrupAndUser("1,2", "U1")
        Assert.Equal({"U2 ADMIN"}, Grupo.Rows.Cast(Of DataRow).Select(Function(r) $"{r("INICPW")} {r("GROUP_NAME")}"))
        Assert.True(CLS_USUARIO.GetUsuarioByInicialConexion("U3", Base.Conexion))
    End Sub

End Class
