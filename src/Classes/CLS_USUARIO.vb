Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.EVRERA.BusinessLayer

Namespace Classes

    ''' <summary>
    ''' Holds one user row of dbTABPASS with its group links and permissions, plus the SQL that
    ''' reads and writes it. Instance methods write the object's current field values. Shared
    ''' methods load users through GetUsuario_, which merges the user's own schedule with the
    ''' schedules of its position (dbTABPUESS) and group (dbGROUPS) before returning the object.
    ''' </summary>
    <Serializable()> Public Class CLS_USUARIO
        Inherits CLS_ELEMENTO
        ''' <summary>
        ''' m_PERMISOS exists from the start so Insert, Update and Delete can call Save or
        ''' DeleteByUser even on a hand-built object. GetUsuario_ replaces it only when it finds a
        ''' matching system row.
        ''' </summary>
        Sub New()
            m_PERMISOS = New CLS_PERMISOS
        End Sub
#Region "MIEMBROS"
        ''' <summary>
        ''' Insert does not assign this field; it returns the new identity instead. Delete and the
        ''' group rebuild in Update key on m_ID, so a caller reusing the object after Insert has to
        ''' set ID itself.
        ''' </summary>
        Protected m_ID As Integer
        ''' <summary>
        ''' The UPDATE statements and SetPassword find the row by INICPW, not by m_ID. Changing this
        ''' value before Update therefore targets whichever row carries the new initials.
        ''' </summary>
        Protected m_INICIALES As String
        Protected m_NOMBRE As String
        Protected m_LOGIN As String
        ''' <summary>
        ''' Kept in plain form on the object. Every write passes it through Funciones.Codifica_ into
        ''' PASET, and GetUsuario_ fills it back with Funciones.Decodifica_.
        ''' </summary>
        Protected m_PASS As String
        ''' <summary>
        ''' Id of the dbTABPUESS row that the loading queries join on (a.puesto = c.id). It is also
        ''' passed to CLS_PERMISOS.GetAllPerms_.
        ''' </summary>
        Protected m_PUESTO As Integer
        Protected m_CODIGO As String
        Protected m_IniSesion As String
        ''' <summary>
        ''' The subordinate-tree functions follow this column downwards from a boss to the users
        ''' whose IdJefe equals the boss's ID.
        ''' </summary>
        Protected m_IdJefe As Integer
        ''' <summary>
        ''' Used as the single group when GroupsIds is empty. It is the only group that Insert2User,
        ''' Update2User and Update2FenreVik write. GetUsuario_ takes it from the first row and falls
        ''' back to 1 on a null GROUP_ID.
        ''' </summary>
        Protected m_GroupId As Integer
        Protected m_PositionCode As String
        Protected m_GroupCode As String
        ''' <summary>
        ''' Starts as an empty list, so Insert and Update can read Count directly. GetUsuario_
        ''' clears it and adds the GROUP_ID of every joined row, so a user with three group links
        ''' gets three entries.
        ''' </summary>
        Protected m_GroupsIds As New List(Of Integer)
        ''' <summary>
        ''' Globally unique identifier for the user. To get the user for the AD enviroment.
        ''' </summary>
        Protected m_ADUserGUID As String

#End Region

#Region "PROPIEDADES"
        Public Property ID As Integer
            Get
                Return m_ID
            End Get
            Set(ByVal Value As Integer)
                m_ID = Value
            End Set
        End Property

        Public Property Iniciales As String
            Get
                Return m_INICIALES
            End Get
            Set(ByVal Value As String)
                m_INICIALES = Value
            End Set
        End Property

        Public Property Nombre As String
            Get
                Return m_NOMBRE
            End Get
            Set(ByVal Value As String)
                m_NOMBRE = Value
            End Set
        End Property

        Public Property Login As String
            Get
                Return m_LOGIN
            End Get
            Set(ByVal Value As String)
                m_LOGIN = Value
            End Set
        End Property

        Public Property Password As String
            Get
                Return m_PASS
            End Get
            Set(ByVal Value As String)
                m_PASS = Value
            End Set
        End Property

        Public Property Puesto As Integer
            Get
                Return m_PUESTO
            End Get
            Set(ByVal Value As Integer)
                m_PUESTO = Value
            End Set
        End Property

        Public Property Codigo As String
            Get
                Return m_CODIGO
            End Get
            Set(ByVal Value As String)
                m_CODIGO = Value
            End Set
        End Property

        Public Property IniSesion As String
            Get
                Return m_IniSesion
            End Get
            Set(ByVal Value As String)
                m_IniSesion = Value
            End Set
        End Property

        Public Property IdJefe As Integer
            Get
                Return m_IdJefe
            End Get
            Set(ByVal Value As Integer)
                m_IdJefe = Value
            End Set
        End Property
        Public Property GroupId As Integer
            Get
                Return m_GroupId
            End Get
            Set(ByVal Value As Integer)
                m_GroupId = Value
            End Set
        End Property
        Public Property PositionCode As String
            Get
                Return m_PositionCode
            End Get
            Set(ByVal Value As String)
                m_PositionCode = Value
            End Set
        End Property

        Public Property GroupCode As String
            Get
                Return m_GroupCode
            End Get
            Set(ByVal Value As String)
                m_GroupCode = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter swaps the whole list reference. Assigning Nothing makes the Count check in
        ''' Insert or Update throw, which ends in their error message box.
        ''' </summary>
        Public Property GroupsIds As List(Of Integer)
            Get
                Return m_GroupsIds
            End Get
            Set(ByVal Value As List(Of Integer))
                m_GroupsIds = Value
            End Set
        End Property
        ''' <summary>
        ''' Globally unique identifier for the user. To get the user for the AD enviroment.
        ''' </summary>
        Public Property ADUserGUID As String
            Get
                ' Both accessors normalise the same way: blank or Nothing becomes String.Empty,
                ' and anything else is trimmed and upper-cased. For example, " ab-12 " reads back
                ' as "AB-12", so stored and searched values compare in one case.
                Return If(String.IsNullOrWhiteSpace(m_ADUserGUID), String.Empty, m_ADUserGUID.Trim().ToUpper())
            End Get
            Set(value As String)
                m_ADUserGUID = If(String.IsNullOrWhiteSpace(value), String.Empty, value.Trim().ToUpper())
            End Set
        End Property
#End Region

#Region "METODOS"
        'nuevo
        Public Overridable Function Insert() As Integer
            ' Steps run in order: write the row, rebuild its group links, then save permissions.
            ' The later two steps run only when a positive identity came back. Returns the new ID,
            ' or 0 after showing "Error 102" when any step throws.
            Dim Connection As New CLS_DATA(CONFIG.CONN_STRING_PASS)
            Try
                Dim Identity As Integer
                Dim sqlQry As String
                Dim Reccount As Integer

                '3.1.02 15/10/2021 se aumno el campo de USAR_EMAIL
                '2.0.8.3 le quite la coma a DAIS, estaba haciendo conlicto el insert
                sqlQry = "BEGIN TRAN;" & vbCrLf &
                    "INSERT INTO dbTABPASS (INICPW,NOMBREPW,LOGIN,PASET,EMAIL,PUESTO,NIVEL,DIAINI,DIAFIN,DIAS,HORAINI,HORAFIN,CODIGO,IDJEFE,USAR_EMAIL{0}) VALUES ('" & SqlText(m_INICIALES) & "','" & SqlText(m_NOMBRE) & "','" & SqlText(m_LOGIN) & "','" & SqlText(Funciones.Codifica_(m_PASS)) & "','" & SqlText(m_EMAIL) & "'," & m_PUESTO.ToString & "," & m_NIVEL.ToString & "," & m_DIAINI.ToString & "," & m_DIAFIN.ToString & ",'" & SqlText(m_DIAS) & "','" & Format(m_HORAINI, "HH:mm:ss") & "','" & Format(m_HORAFIN, "HH:mm:ss") & "','" & SqlText(m_CODIGO) & "'," & m_IdJefe & "," & m_UseEmail & "{1});" & "SELECT @@IDENTITY As 'Identity';COMMIT TRAN;"

                ' The INSERT text has two String.Format slots: {0} for an extra column name and
                ' {1} for its value. When dbTABPASS has ADUSERGUID, both are filled, with an empty
                ' quoted value for a blank GUID or the encoded upper-case GUID otherwise. Without
                ' that column, both slots become empty.
                If UserFieldExists("ADUSERGUID") Then
                    If String.IsNullOrWhiteSpace(m_ADUserGUID) Then
                        sqlQry = String.Format(sqlQry, ",ADUSERGUID", String.Format(",'{0}'", String.Empty))
                    Else
                        sqlQry = String.Format(sqlQry, ",ADUSERGUID", String.Format(",'{0}'", SqlText(Codifica_(m_ADUserGUID.ToUpper()))))
                    End If
                Else
                    sqlQry = String.Format(sqlQry, String.Empty, String.Empty)
                End If

                ' The batch ends with SELECT @@IDENTITY, so ExecuteScalar yields the identity
                ' generated for the new row. A value of 0 or less skips the group and permission
                ' steps.
                Identity = SqlHelper.ExecuteScalar(sqlQry, CONFIG.CONN_STRING_PASS)

                ' The user's existing dbREL_GROUP_USER rows are deleted first, so after the insert
                ' only the listed groups remain. Each new row has STATUS 0 and CREATE_USER from
                ' gUsuario.ID.
                If Identity > 0 Then
                    ''insertar al usuario en su grupo
                    sqlQry = "BEGIN TRAN;" &
                        "DELETE dbREL_GROUP_USER where USER_ID=" & Identity & ";" &
                        "INSERT INTO dbRel_GROUP_USER (GROUP_ID,USER_ID,STATUS,CREATE_DATE,CREATE_USER) VALUES "
                    Dim _recInsert As String = String.Empty

                    ' One VALUES tuple is built per GroupsIds entry and the trailing comma is
                    ' trimmed. For GroupsIds {3, 5}, identity 42 and gUsuario.ID 7, the tail is
                    ' "(3,42,0,getDate(),'7'),(5,42,0,getDate(),'7')". An empty list yields one
                    ' tuple for GroupId.
                    If GroupsIds.Count > 0 Then
                        GroupsIds.ForEach(Sub(Id As Integer)
                                              _recInsert &= "(" & Id & "," & Identity & ",0,getDate(),'" & gUsuario.ID & "'),"
                                          End Sub)
                        sqlQry &= _recInsert.TrimEnd(",")

                    Else
                        sqlQry &= "(" & GroupId & "," & Identity & ",0,getDate(),'" & gUsuario.ID & "')"
                    End If

                    sqlQry &= ";COMMIT TRAN;"

                    Reccount = SqlHelper.ExecuteNonQuery(sqlQry, CONFIG.CONN_STRING_PASS)
                End If
                If Identity > 0 Then
                    ' Permissions are keyed on the returned identity, because m_ID was not
                    ' assigned by this method.
                    m_PERMISOS.Save(Identity)
                End If
                Return Identity
            Catch ex As Exception
                MessageBox.Show(String.Format("Error 102:{0}", ex.Message))
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' Deletes the user row and its group links in one batch keyed on m_ID, then deletes
        ''' permissions through m_PERMISOS.DeleteByUser. Returns the count from ExecuteNonQuery. On
        ''' an exception it shows the message and ends without a Return, so the caller gets the
        ''' Integer default 0.
        ''' </summary>
        Public Overridable Function Delete() As Integer
            Try
                Dim Reccount As Integer
                Dim sqlQry As String
                sqlQry = "DELETE FROM dbTABPASS WHERE ID=" & m_ID.ToString & "; " & _
                    "DELETE dbREL_GROUP_USER where USER_ID=" & m_ID.ToString & ";"
                Reccount = SqlHelper.ExecuteNonQuery(sqlQry, CONFIG.CONN_STRING_PASS)
                m_PERMISOS.DeleteByUser(m_ID)
                Return Reccount
            Catch ex As Exception
                MessageBox.Show(String.Format("Delete: {0}", ex.Message))
            End Try
        End Function
        ''' <summary>
        ''' Rewrites every column except INICPW in the row whose INICPW equals m_INICIALES. Only if
        ''' a row matched does it rebuild the group links under m_ID. Permissions are saved either
        ''' way, and their Save result, not the row count, is returned. An exception shows a message
        ''' box and yields 0.
        ''' </summary>
        Public Overridable Function Update() As Integer
            Dim _dtResult As New DataTable
            Dim _Connection As New CLS_DATA(CONFIG.CONN_STRING_PASS)
            Try
                Dim Identity As Integer

                Dim Reccount As Integer
                Dim sqlQry As String

                sqlQry = "UPDATE dbTABPASS SET NOMBREPW='" & SqlText(m_NOMBRE) & "',LOGIN='" & SqlText(m_LOGIN) & "',PASET='" & SqlText(Funciones.Codifica_(m_PASS)) & "',EMAIL='" & SqlText(m_EMAIL) & "',PUESTO=" & m_PUESTO.ToString & ",NIVEL=" & m_NIVEL.ToString & ",DIAINI=" & m_DIAINI.ToString & ",DIAFIN=" & m_DIAFIN.ToString & ",DIAS='" & SqlText(m_DIAS) & "',HORAINI='" & Format(m_HORAINI, "HH:mm:ss") & "',HORAFIN='" & Format(m_HORAFIN, "HH:mm:ss") & "',CODIGO='" & SqlText(m_CODIGO) & "',IDJEFE=" & m_IdJefe & ", USAR_EMAIL=" & m_UseEmail & "{0}  WHERE INICPW='" & SqlText(m_INICIALES) & "';"

                ' Same optional-column scheme as Insert, but with a single slot {0}. It becomes
                ' ",ADUSERGUID='...'" when dbTABPASS has that column and is empty otherwise.
                If UserFieldExists("ADUSERGUID") Then
                    If String.IsNullOrWhiteSpace(m_ADUserGUID) Then
                        sqlQry = String.Format(sqlQry, String.Format(",ADUSERGUID='{0}'", String.Empty))
                    Else
                        sqlQry = String.Format(sqlQry, String.Format(",ADUSERGUID='{0}'", SqlText(Codifica_(m_ADUserGUID.ToUpper()))))
                    End If
                Else
                    sqlQry = String.Format(sqlQry, String.Empty)
                End If

                Reccount = SqlHelper.ExecuteNonQuery(sqlQry, CONFIG.CONN_STRING_PASS)
                ' The row was found by initials, but the group links are keyed on ID. Both must
                ' describe the same user for the links to attach to the updated row.
                If Reccount > 0 Then
                    Identity = ID
                    ''insertar al usuario en su grupo
                    sqlQry = "BEGIN TRAN;" &
                        "DELETE dbREL_GROUP_USER where USER_ID=" & Identity & ";" &
                        "INSERT INTO dbRel_GROUP_USER (GROUP_ID,USER_ID,STATUS,CREATE_DATE,CREATE_USER) VALUES "
                    Dim _recInsert As String = String.Empty
                    ' Same rebuild as Insert: the delete runs first, then one tuple per GroupsIds
                    ' entry, or a single GroupId tuple when the list is empty.
                    If GroupsIds.Count > 0 Then
                        GroupsIds.ForEach(Sub(Id As Integer)
                                              _recInsert &= "(" & Id & "," & Identity & ",0,getDate(),'" & gUsuario.ID & "'),"
                                          End Sub)
                        sqlQry &= _recInsert.TrimEnd(",")
                    Else
                        sqlQry &= "(" & GroupId & "," & Identity & ",0,getDate(),'" & gUsuario.ID & "')"
                    End If
                    sqlQry &= ";COMMIT TRAN;"
                    Reccount = SqlHelper.ExecuteNonQuery(sqlQry, CONFIG.CONN_STRING_PASS)

                End If

                '9/11/2009' SE QUITO LA CONDICION PARA QUE SIEMRE GRABE PERMISOS
                '2013.11.14: Se corrige para que no elimine al usuario de las tablas de permisos cuando no se modifique
                Reccount = m_PERMISOS.Save(m_ID)
                Return Reccount
            Catch ex As Exception
                MessageBox.Show(String.Format("Error en CLS_USUARIO.Update:{0}", ex.Message))
            End Try
        End Function

        ''' <summary>
        ''' Rewrites PASET from the current m_PASS, for example after Password was changed on a
        ''' loaded user.
        ''' </summary>
        Public Function SetPassword() As Integer
            Return SetPassword(m_PASS)
        End Function
        ''' <summary>
        ''' Changes only PASET, in the row matched by initials. m_PASS takes the new value only
        ''' after the statement ran without throwing, so a failure ("Error 101", result 0) leaves
        ''' the object's password as it was. Returns the affected row count, which is 0 when no row
        ''' has these initials.
        ''' </summary>
        Public Function SetPassword(ByVal cPASS As String) As Integer
            Try
                Dim sqlQry As String
                Dim RecCount As Integer
                sqlQry = "UPDATE dbTABPASS SET PASET='" & SqlText(Funciones.Codifica_(cPASS)) & "' WHERE INICPW='" & SqlText(m_INICIALES) & "';"
                RecCount = SqlHelper.ExecuteNonQuery(sqlQry, CONFIG.CONN_STRING_PASS)
                m_PASS = cPASS
                Return RecCount
            Catch ex As Exception
                MessageBox.Show("Error 101:" & ex.Message)
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' ChangeProjectByUser may replace the global CONFIG, and CONFIG.PassConnectionString is
        ''' read only after that call. The credential check therefore runs against the user's own
        ''' configuration when one could be applied. Failures are rethrown with the "Error 107:"
        ''' prefix.
        ''' </summary>
        Public Shared Function ExistUsuario_(ByVal cLOGIN As String, ByVal cPASS As String) As Boolean
            Try
                '15-02-2018: para hacer la conexion al de la base especifica para el usuario
                ChangeProjectByUser(cLOGIN)
                Return ExistUsuario_(cLOGIN, cPASS, CONFIG.PassConnectionString)
            Catch ex As Exception
                Throw New Exception("Error 107:" & ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' The password is compared in encoded form: Codifica_(cPASS) must equal PASET, together
        ''' with an equal LOGIN. Any returned row gives True. A null table or zero rows reaches the
        ''' end of the function, which returns False.
        ''' </summary>
        Public Shared Function ExistUsuario_(ByVal cLOGIN As String, ByVal cPASS As String, ByVal PassConnectionString As String) As Boolean
            Try
                Dim sqlQry As String
                sqlQry = String.Format("SELECT ID,LOGIN,PASET FROM dbTABPASS WHERE LOGIN='{0}' AND PASET='{1}';", SqlText(cLOGIN), SqlText(Funciones.Codifica_(cPASS)))
                Dim dtPass As DataTable = SqlHelper.ExecuteDatatable(sqlQry, PassConnectionString)
                If dtPass IsNot Nothing Then
                    If dtPass.Rows.Count > 0 Then
                        Return True
                    End If
                End If

            Catch ex As Exception
                Throw New Exception("Error 107:" & ex.Message)
            End Try
        End Function

#Region "FUNC. ARBOL DE SUBORDINADOS"

        ''' <summary>
        ''' Builds a comma-separated list: the given user's initials followed by every user below
        ''' them in the IdJefe chain. All of dbTABPASS is loaded once here and passed down, so each
        ''' recursion level filters in memory instead of querying again.
        ''' </summary>
        Public Function GetInicialesYSusSubordinados(Usuario As CLS_USUARIO) As String
            If Usuario Is Nothing Then Throw New Exception("No ha espificado el usuario de quien desea obtener sus subordinados.")
            Dim sb As New System.Text.StringBuilder
            sb.Append(Usuario.Iniciales)

            'Obtenemos la lista completa de usuarios.
            Dim dtUsuarios As DataTable = CLS_USUARIO.GetAllUsuario_
            'Obtenemos los subordinados del usuario. 
            sb.Append(GetInicialesSubordinados(Usuario.ID, dtUsuarios))

            Return sb.ToString
        End Function

        ''' <summary>
        ''' Depth-first walk. For each row whose IdJefe equals UserId, it appends ",initials" and
        ''' then that row's own subordinates before the next sibling. Example: B (ID 2) and D (ID 4)
        ''' report to ID 1, and C (ID 3) reports to B; starting at 1 gives ",B,C,D", with siblings
        ''' in table order. A null or empty table, or no subordinates, yields "".
        ''' </summary>
        Public Function GetInicialesSubordinados(ByVal UserId As Integer, ByVal dtUsuarios As DataTable) As String
            Dim sb As New System.Text.StringBuilder
            If dtUsuarios IsNot Nothing AndAlso dtUsuarios.Rows.Count > 0 Then
                Dim SubRows() As DataRow = dtUsuarios.Select(String.Format("IdJefe = {0}", UserId), "", DataViewRowState.CurrentRows)

                If SubRows IsNot Nothing AndAlso SubRows.Length > 0 Then
                    For Each _Subordinate As DataRow In SubRows
                        sb.Append("," & _Subordinate("InicPW").ToString)
                        'Buscamos a los subordinados de este usuario 
                        sb.Append(GetInicialesSubordinados(_Subordinate("ID"), dtUsuarios))
                    Next

                End If
            End If
            Return sb.ToString
        End Function

        ''' <summary>
        ''' Same walk as GetInicialesYSusSubordinados, but it collects the Login column, so the
        ''' result starts with Usuario.Login.
        ''' </summary>
        Public Function GetLoginYSusSubordinados(Usuario As CLS_USUARIO) As String
            If Usuario Is Nothing Then Throw New Exception("No ha espificado el usuario de quien desea obtener sus subordinados.")
            Dim sb As New System.Text.StringBuilder
            sb.Append(Usuario.Login)

            'Obtenemos la lista completa de usuarios.
            Dim dtUsuarios As DataTable = CLS_USUARIO.GetAllUsuario_
            'Obtenemos los subordinados del usuario. 
            sb.Append(GetLoginSubordinados(Usuario.ID, dtUsuarios))

            Return sb.ToString
        End Function

        ''' <summary>
        ''' Mirrors GetInicialesSubordinados: it appends ",Login" per subordinate and recurses on
        ''' that row's ID.
        ''' </summary>
        Public Function GetLoginSubordinados(ByVal UserId As Integer, ByVal dtUsuarios As DataTable) As String
            Dim sb As New System.Text.StringBuilder
            If dtUsuarios IsNot Nothing AndAlso dtUsuarios.Rows.Count > 0 Then
                Dim SubRows() As DataRow = dtUsuarios.Select(String.Format("IdJefe = {0}", UserId), "", DataViewRowState.CurrentRows)

                If SubRows IsNot Nothing AndAlso SubRows.Length > 0 Then
                    For Each _Subordinate As DataRow In SubRows
                        sb.Append("," & _Subordinate("Login").ToString)
                        'Buscamos a los subordinados de este usuario 
                        sb.Append(GetLoginSubordinados(_Subordinate("ID"), dtUsuarios))
                    Next

                End If
            End If
            Return sb.ToString
        End Function
#End Region
#Region "OTRAS BASES"
        '9/11/2009, se agrego que cuando se haga un update, se modificara su pass en cada data base del grupo de ese usuario
        Public Overridable Function Insert2User(ByVal ConexionPass As String) As Integer
            ' Inserts the current fields as a new user in the database reached by ConexionPass.
            ' Unlike Insert, it never writes ADUSERGUID, links only GroupId, and saves no
            ' permissions. Afterwards, even when no identity came back, m_PERMISOS is replaced by
            ' a new CLS_PERMISOS. Errors are rethrown with the "Error 102:" prefix instead of
            ' shown.
            Dim Connection As New CLS_DATA(ConexionPass)
            Try
                Dim Identity As Integer
                Dim sqlQry As String
                Dim Reccount As Integer
                sqlQry = "BEGIN TRAN;" & vbCrLf &
                    "INSERT INTO dbTABPASS (INICPW,NOMBREPW,LOGIN,PASET,EMAIL,PUESTO,NIVEL,DIAINI,DIAFIN,DIAS,HORAINI,HORAFIN,CODIGO,IDJEFE,USAR_EMAIL) VALUES ('" & SqlText(m_INICIALES) & "','" & SqlText(m_NOMBRE) & "','" & SqlText(m_LOGIN) & "','" & SqlText(Funciones.Codifica_(m_PASS)) & "','" & SqlText(m_EMAIL) & "'," & m_PUESTO.ToString & "," & m_NIVEL.ToString & "," & m_DIAINI.ToString & "," & m_DIAFIN.ToString & ",'" & SqlText(m_DIAS) & "','" & Format(m_HORAINI, "HH:mm:ss") & "','" & Format(m_HORAFIN, "HH:mm:ss") & "','" & SqlText(m_CODIGO) & "'," & m_IdJefe & "," & m_UseEmail & ");" & "SELECT @@IDENTITY As 'Identity';COMMIT TRAN;"

                Identity = SqlHelper.ExecuteScalar(sqlQry, ConexionPass)

                ' The group link uses the identity generated in that database, which need not
                ' equal this object's ID.
                If Identity > 0 Then
                    ''insertar al usuario en su grupo
                    sqlQry = "BEGIN TRAN;" &
                        "DELETE dbREL_GROUP_USER where USER_ID=" & Identity & ";" &
                        "INSERT INTO dbRel_GROUP_USER (GROUP_ID,USER_ID,STATUS,CREATE_DATE,CREATE_USER) VALUES (" & GroupId & "," & Identity & ",0,getDate(),'" & gUsuario.ID & "');" &
                        "COMMIT TRAN;"
                    Reccount = SqlHelper.ExecuteNonQuery(sqlQry, ConexionPass)
                End If
                m_PERMISOS = New CLS_PERMISOS
                Return Identity
            Catch ex As Exception
                Throw New Exception(String.Format("Error 102:{0}", ex.Message))
            End Try
        End Function

        ''' <summary>
        ''' Updates the row with matching initials in the database reached by ConexionPass. When a
        ''' row matched, it replaces that user's group links with one GroupId row keyed on ID. No
        ''' permissions are written. Failures are rethrown with the "Error en CLS_USUARIO.Update:"
        ''' prefix.
        ''' </summary>
        Public Overridable Function Update2User(ByVal ConexionPass As String) As Integer
            Dim _dtResult As New DataTable
            Dim _Connection As New CLS_DATA(ConexionPass)

            Try
                Dim Identity As Integer

                Dim Reccount As Integer
                Dim sqlQry As String
                sqlQry = "UPDATE dbTABPASS SET NOMBREPW='" & SqlText(m_NOMBRE) & "',LOGIN='" & SqlText(m_LOGIN) & "',PASET='" & SqlText(Funciones.Codifica_(m_PASS)) & "',EMAIL='" & SqlText(m_EMAIL) & "',PUESTO=" & m_PUESTO.ToString & ",NIVEL=" & m_NIVEL.ToString & ",DIAINI=" & m_DIAINI.ToString & ",DIAFIN=" & m_DIAFIN.ToString & ",DIAS='" & SqlText(m_DIAS) & "',HORAINI='" & Format(m_HORAINI, "HH:mm:ss") & "',HORAFIN='" & Format(m_HORAFIN, "HH:mm:ss") & "',CODIGO='" & SqlText(m_CODIGO) & "',IDJEFE=" & m_IdJefe & ", USAR_EMAIL=" & m_UseEmail & "  WHERE INICPW='" & SqlText(m_INICIALES) & "';"
                ' Identity first holds the affected row count. On a match it is overwritten with
                ' ID, so the caller gets ID on success and 0 when nothing matched.
                Identity = SqlHelper.ExecuteNonQuery(sqlQry, ConexionPass)
                If Identity > 0 Then
                    Identity = ID
                    ''insertar al usuario en su grupo
                    sqlQry = "BEGIN TRAN;" &
                        "DELETE dbREL_GROUP_USER where USER_ID=" & Identity & ";" &
                        "INSERT INTO dbRel_GROUP_USER (GROUP_ID,USER_ID,STATUS,CREATE_DATE,CREATE_USER) VALUES (" & GroupId & "," & Identity & ",0,getDate(),'" & gUsuario.ID & "');" &
                        "COMMIT TRAN;"
                    Reccount = SqlHelper.ExecuteNonQuery(sqlQry, ConexionPass)

                End If
                Return Identity
            Catch ex As Exception
                Throw New Exception(String.Format("Error en CLS_USUARIO.Update:{0}", ex.Message))
            End Try
        End Function

        ''' <summary>
        ''' Like Update against CONFIG.CONN_STRING_PASS, with these differences: only GroupId is
        ''' linked, CREATE_USER comes from ID_Usuario instead of gUsuario.ID, ADUSERGUID is not
        ''' written, and errors are rethrown. It still returns the m_PERMISOS.Save result, saved
        ''' whether or not the row matched.
        ''' </summary>
        Public Overridable Function Update2FenreVik(ByVal ID_Usuario As Integer) As Integer
            Dim _dtResult As New DataTable
            Dim _Connection As New CLS_DATA(CONFIG.CONN_STRING_PASS)

            Try
                Dim Identity As Integer

                Dim Reccount As Integer
                Dim sqlQry As String
                sqlQry = "UPDATE dbTABPASS SET NOMBREPW='" & SqlText(m_NOMBRE) & "',LOGIN='" & SqlText(m_LOGIN) & "',PASET='" & SqlText(Funciones.Codifica_(m_PASS)) & "',EMAIL='" & SqlText(m_EMAIL) & "',PUESTO=" & m_PUESTO.ToString & ",NIVEL=" & m_NIVEL.ToString & ",DIAINI=" & m_DIAINI.ToString & ",DIAFIN=" & m_DIAFIN.ToString & ",DIAS='" & SqlText(m_DIAS) & "',HORAINI='" & Format(m_HORAINI, "HH:mm:ss") & "',HORAFIN='" & Format(m_HORAFIN, "HH:mm:ss") & "',CODIGO='" & SqlText(m_CODIGO) & "',IDJEFE=" & m_IdJefe & ", USAR_EMAIL=" & m_UseEmail & "  WHERE INICPW='" & SqlText(m_INICIALES) & "';"
                Reccount = SqlHelper.ExecuteNonQuery(sqlQry, CONFIG.CONN_STRING_PASS)
                If Reccount > 0 Then
                    Identity = ID
                    ''insertar al usuario en su grupo
                    sqlQry = "BEGIN TRAN;" &
                        "DELETE dbREL_GROUP_USER where USER_ID=" & Identity & ";" &
                        "INSERT INTO dbRel_GROUP_USER (GROUP_ID,USER_ID,STATUS,CREATE_DATE,CREATE_USER) VALUES (" & GroupId & "," & Identity & ",0,getDate(),'" & ID_Usuario & "');COMMIT TRAN;"
                    Reccount = SqlHelper.ExecuteNonQuery(sqlQry, CONFIG.CONN_STRING_PASS)

                End If

                '9/11/2009' SE QUITO LA CONDICION PARA QUE SIEMRE GRABE PERMISOS
                '2013.11.14: Se corrige para que no elimine al usuario de las tablas de permisos cuando no se modifique
                Reccount = m_PERMISOS.Save(m_ID)
                Return Reccount
            Catch ex As Exception
                Throw New Exception(String.Format("Error en CLS_USUARIO.Update:{0}", ex.Message))
            End Try
        End Function
#End Region
#Region "AD"
        ''' <summary>
        ''' Searches the database currently named by CONFIG.PassConnectionString. The switch to the
        ''' user's own configuration happens in the overload below, and only after a match.
        ''' </summary>
        Public Shared Function ExistUsuario_ByActiveDirectoryGUID(ByVal ActiveDirectoryUserGUID As String) As Boolean
            Try
                Return ExistUsuario_ByActiveDirectoryGUID(ActiveDirectoryUserGUID, CONFIG.PassConnectionString)
            Catch ex As Exception
                Throw New Exception("Error 107:" & ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' The argument is upper-cased and encoded to match the form Insert and Update store. On a
        ''' hit, ChangeProjectByUser runs with that row's LOGIN before True is returned, so CONFIG
        ''' may differ afterwards. No hit returns False. A Nothing argument fails at ToUpper and
        ''' surfaces as "Error 107:".
        ''' </summary>
        Public Shared Function ExistUsuario_ByActiveDirectoryGUID(ByVal ActiveDirectoryUserGUID As String, ByVal PassConnectionString As String) As Boolean
            Try
                Dim sqlQry As String
                sqlQry = String.Format("SELECT TOP 1 ID,LOGIN,PASET FROM dbTABPASS WHERE ADUSERGUID='{0}';", SqlText(Codifica_(ActiveDirectoryUserGUID.ToUpper())))
                Dim dtPass As DataTable = SqlHelper.ExecuteDatatable(sqlQry, PassConnectionString)
                If dtPass IsNot Nothing Then
                    If dtPass.Rows.Count > 0 Then
                        ChangeProjectByUser(dtPass.Rows(0)("LOGIN"))
                        Return True
                    End If
                End If

            Catch ex As Exception
                Throw New Exception("Error 107:" & ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Queries the column list on every call and compares names ignoring case, so "aduserguid"
        ''' matches ADUSERGUID. Each Insert or Update therefore adds one schema query.
        ''' </summary>
        Public Function UserFieldExists(ByVal FieldName As String) As Boolean
            Dim UserFields = GetUserDataBaseFields(CONFIG.PassConnectionString)
            Return UserFields.FindIndex(Function(x As String) x.Equals(FieldName, StringComparison.OrdinalIgnoreCase)) <> -1
        End Function
        ''' <summary>
        ''' A null or empty result gives an empty list, and UserFieldExists then returns False for
        ''' every name.
        ''' </summary>
        Public Function GetUserDataBaseFields(ByVal PassConnectionString As String) As List(Of String)
            Dim sqlQry As String = "select COLUMN_NAME from information_schema.columns where TABLE_NAME = 'dbTABPASS'"
            Dim dtFields As DataTable = SqlHelper.ExecuteDatatable(sqlQry, PassConnectionString)
            Dim UserFields As New List(Of String)

            If dtFields IsNot Nothing AndAlso dtFields.Rows.Count > 0 Then
                For Each drField As DataRow In dtFields.Rows
                    UserFields.Add(drField("COLUMN_NAME"))
                Next
            End If

            Return UserFields
        End Function

        ''' <summary>
        ''' Doubles each single quote so the value can sit inside a '...' literal; for example, it's
        ''' becomes it''s. Nothing is returned as is, and concatenating Nothing with &amp; gives "",
        ''' so a null field is written as ''.
        ''' </summary>
        Private Shared Function SqlText(ByVal Value As String) As String
            If Value Is Nothing Then Return Value
            Return Value.Replace("'", "''")
        End Function
#End Region
#End Region

#Region "PROPIEDADES ESTATICAS"
#Region "INTERFZ CON DATABASE"
        ''' <summary>
        ''' The loaders below share one SELECT and differ only in WHERE or ORDER BY. It joins
        ''' dbTABPASS (a) to its group links (b), its position (c) and its group (d); position
        ''' columns get suffix 2 and group columns suffix 3 for GetUsuario_ to merge. The INNER
        ''' JOINs drop users without a matching position or group, who then come back as Nothing.
        ''' </summary>
        Public Shared Function GetUsuaurioByIniciales_(ByVal cINICIALES As String) As CLS_USUARIO
            Dim User As CLS_USUARIO
            Dim sqlQry As String
            User = Nothing
            Try
                sqlQry = ("SELECT a.*,b.GROUP_ID,c.CVEPUESS,d.GROUP_NAME, c.NIVEL as NIVEL2, c.DIAINI as DIAINI2, c.DIAFIN as DIAFIN2, c.HORAINI as HORAINI2, c.HORAFIN as HORAFIN2, c.DIAS as DIAS2, d.NIVEL as NIVEL3, d.DIAINI as DIAINI3, d.DIAFIN as DIAFIN3, d.HORAINI as HORAINI3, d.HORAFIN as HORAFIN3, d.DIAS as DIAS3 FROM dbTABPASS a FULL OUTER JOIN dbREL_GROUP_USER b ON a.id=b.user_id INNER JOIN dbTABPUESS c ON a.puesto=c.id INNER JOIN dbGROUPS d ON b.GROUP_ID=d.id WHERE  a.INICPW='" & SqlText(cINICIALES) & "';")
                User = GetUsuario_(sqlQry)
            Catch e As Exception
                Throw New Exception("Error 102:" & e.Message)
            Finally

            End Try
            Return User
        End Function
        ''' <summary>
        ''' Filters on LOGIN. When several rows share a login, the fields come from the first row
        ''' returned.
        ''' </summary>
        Public Shared Function GetUsuaurioByLogin_(ByVal cLOGIN As String) As CLS_USUARIO
            Dim User As CLS_USUARIO
            Dim sqlQry As String
            User = Nothing
            Try
                sqlQry = ("SELECT a.*,b.GROUP_ID,c.CVEPUESS,d.GROUP_NAME, c.NIVEL as NIVEL2, c.DIAINI as DIAINI2, c.DIAFIN as DIAFIN2, c.HORAINI as HORAINI2, c.HORAFIN as HORAFIN2, c.DIAS as DIAS2, d.NIVEL as NIVEL3, d.DIAINI as DIAINI3, d.DIAFIN as DIAFIN3, d.HORAINI as HORAINI3, d.HORAFIN as HORAFIN3, d.DIAS as DIAS3 FROM dbTABPASS a FULL OUTER JOIN dbREL_GROUP_USER b ON a.id=b.user_id INNER JOIN dbTABPUESS c ON a.puesto=c.id INNER JOIN dbGROUPS d ON b.GROUP_ID=d.id WHERE a.LOGIN='" & SqlText(cLOGIN) & "';")
                User = GetUsuario_(sqlQry)
            Catch e As Exception
                Throw New Exception("Error 102:" & e.Message)
            Finally

            End Try
            Return User
        End Function

        Public Shared Function GetUserByName_(ByVal cName As String) As CLS_USUARIO

            Dim User As CLS_USUARIO
            Dim sqlQry As String
            User = Nothing
            Try
                sqlQry = ("SELECT a.*,b.GROUP_ID,c.CVEPUESS,d.GROUP_NAME, c.NIVEL as NIVEL2, c.DIAINI as DIAINI2, c.DIAFIN as DIAFIN2, c.HORAINI as HORAINI2, c.HORAFIN as HORAFIN2, c.DIAS as DIAS2, d.NIVEL as NIVEL3, d.DIAINI as DIAINI3, d.DIAFIN as DIAFIN3, d.HORAINI as HORAINI3, d.HORAFIN as HORAFIN3, d.DIAS as DIAS3 FROM dbTABPASS a FULL OUTER JOIN dbREL_GROUP_USER b ON a.id=b.user_id INNER JOIN dbTABPUESS c ON a.puesto=c.id INNER JOIN dbGROUPS d ON b.GROUP_ID=d.id WHERE a.NOMBREPW='" & SqlText(cName) & "';")
                User = GetUsuario_(sqlQry)
            Catch e As Exception
                Throw New Exception("Error 102:" & e.Message)
            Finally

            End Try
            Return User
        End Function

        Public Shared Function GetUserById_(ByVal Id As Integer) As CLS_USUARIO
            Dim User As CLS_USUARIO
            Dim sqlQry As String
            User = Nothing
            Try
                sqlQry = ("SELECT a.*,b.GROUP_ID,c.CVEPUESS,d.GROUP_NAME, c.NIVEL as NIVEL2, c.DIAINI as DIAINI2, c.DIAFIN as DIAFIN2, c.HORAINI as HORAINI2, c.HORAFIN as HORAFIN2, c.DIAS as DIAS2, d.NIVEL as NIVEL3, d.DIAINI as DIAINI3, d.DIAFIN as DIAFIN3, d.HORAINI as HORAINI3, d.HORAFIN as HORAFIN3, d.DIAS as DIAS3 FROM dbTABPASS a FULL OUTER JOIN dbREL_GROUP_USER b ON a.id=b.user_id INNER JOIN dbTABPUESS c ON a.puesto=c.id INNER JOIN dbGROUPS d ON b.GROUP_ID=d.id WHERE a.ID='" & Id & "';")
                User = GetUsuario_(sqlQry)
            Catch e As Exception
                Throw New Exception("Error 102:" & e.Message)
            Finally

            End Try
            Return User
        End Function

        ''' <summary>
        ''' TOP 1 without ORDER BY, so which joined row comes first is left to the server.
        ''' </summary>
        Public Shared Function GetFirstUser() As CLS_USUARIO
            Dim User As CLS_USUARIO
            Dim sqlQry As String
            User = Nothing
            Try
                sqlQry = "SELECT top 1 a.*,b.GROUP_ID,c.CVEPUESS,d.GROUP_NAME, c.NIVEL as NIVEL2, c.DIAINI as DIAINI2, c.DIAFIN as DIAFIN2, c.HORAINI as HORAINI2, c.HORAFIN as HORAFIN2, c.DIAS as DIAS2, d.NIVEL as NIVEL3, d.DIAINI as DIAINI3, d.DIAFIN as DIAFIN3, d.HORAINI as HORAINI3, d.HORAFIN as HORAFIN3, d.DIAS as DIAS3 FROM dbTABPASS a FULL OUTER JOIN dbREL_GROUP_USER b ON a.id=b.user_id INNER JOIN dbTABPUESS c ON a.puesto=c.id INNER JOIN dbGROUPS d ON b.GROUP_ID=d.id "
                User = GetUsuario_(sqlQry)
            Catch e As Exception
                Throw New Exception("Error 102:" & e.Message)
            Finally

            End Try
            Return User
        End Function
        ''' <summary>
        ''' Ordered by a.ID descending, so the user with the highest ID is loaded.
        ''' </summary>
        Public Shared Function GetLastUser() As CLS_USUARIO
            Dim User As CLS_USUARIO
            Dim sqlQry As String
            User = Nothing
            Try
                sqlQry = "SELECT top 1 a.*,b.GROUP_ID,c.CVEPUESS,d.GROUP_NAME, c.NIVEL as NIVEL2, c.DIAINI as DIAINI2, c.DIAFIN as DIAFIN2, c.HORAINI as HORAINI2, c.HORAFIN as HORAFIN2, c.DIAS as DIAS2, d.NIVEL as NIVEL3, d.DIAINI as DIAINI3, d.DIAFIN as DIAFIN3, d.HORAINI as HORAINI3, d.HORAFIN as HORAFIN3, d.DIAS as DIAS3 FROM dbTABPASS a FULL OUTER JOIN dbREL_GROUP_USER b ON a.id=b.user_id INNER JOIN dbTABPUESS c ON a.puesto=c.id INNER JOIN dbGROUPS d ON b.GROUP_ID=d.id ORDER BY a.ID DESC"
                User = GetUsuario_(sqlQry)
            Catch e As Exception
                Throw New Exception("Error 102:" & e.Message)
            Finally

            End Try
            Return User
        End Function

        ''' <summary>
        ''' Runs the query on CONFIG.CONN_STRING_PASS and builds the user from the first row.
        ''' Returns Nothing when CONFIG or its connection string is missing, when the table is null,
        ''' or when no rows came back; the zero-row case ends without a Return. Exceptions are
        ''' rethrown unchanged.
        ''' </summary>
        Private Shared Function GetUsuario_(ByVal sql As String) As CLS_USUARIO
            Dim User As New CLS_USUARIO
            Dim dtElementos As DataTable
            Dim rUsuarios As DataRow
            '2014 FEB 17
            Dim GuardarOriginales As Boolean = True
            ' Fallbacks used when a source value cannot be read: day 1 and day 31, the current
            ' time for both hours, and "*******" for the days. A DBNull fails the Integer or Date
            ' conversion inside the empty Catch, so that source keeps its fallback.
            Dim vDIAINI As Integer = 1
            Dim vDIAINI1 As Integer = 1
            Dim vDIAINI2 As Integer = 1

            Dim vDIAFIN As Integer = 31
            Dim vDIAFIN1 As Integer = 31
            Dim vDIAFIN2 As Integer = 31

            Dim vHORAINI As Date = Now
            Dim vHORAINI1 As Date = Now
            Dim vHORAINI2 As Date = Now

            Dim vHORAFIN As Date = Now
            Dim vHORAFIN1 As Date = Now
            Dim vHORAFIN2 As Date = Now
            Dim DIAS As String = "*******"
            Dim DIAS1 As String = "*******"
            Dim DIAS2 As String = "*******"
            Try
                If CONFIG IsNot Nothing AndAlso Not String.IsNullOrEmpty(CONFIG.CONN_STRING_PASS) Then

                    dtElementos = SqlHelper.ExecuteDatatable(sql, CONFIG.CONN_STRING_PASS)
                    If dtElementos IsNot Nothing Then
                        If dtElementos.Rows.Count > 0 Then
                            rUsuarios = dtElementos.Rows(0)
                            With User
                                ' Every field except GroupsIds comes from the first row. The
                                ' suffix-3 group values of any further rows are not merged.
                                .ID = rUsuarios("ID")
                                .m_INICIALES = rUsuarios("INICPW")
                                .m_NOMBRE = rUsuarios("NOMBREPW")
                                .m_LOGIN = rUsuarios("LOGIN")
                                ' Decoding here lets Password and SetPassword() work with the
                                ' plain value.
                                .m_PASS = Funciones.Decodifica_(rUsuarios("PASET"))
                                .m_EMAIL = rUsuarios("EMAIL").ToString.Trim

                                '2017-12-26 Agrega condiciones para cuando el dato es null.
                                .m_CODIGO = IIf(IsDBNull(rUsuarios("CODIGO")), "", rUsuarios("CODIGO"))
                                .m_PUESTO = rUsuarios("PUESTO")
                                .m_IdJefe = rUsuarios("IDJEFE")
                                'NO COLOCAR MENOS DE 2 DECIMALES PARA EL nIVEL YA QUE HAY 3 NIVELES MAYORESD DE 9
                                .m_NIVEL = rUsuarios("NIVEL")
                                'PODRIA PENSARSE QUE EL NIVEL MEJOR BAJO ES EL QUE MENOR NUMERO TENGA PERO CON LA CONDICION QUE TENGA MAS PERMISOS


                                If GuardarOriginales Then
                                    ' The level collapses to two values: 1 if the user, position
                                    ' or group has level 1, otherwise 99. For 5, 1, 7 the result
                                    ' is 1; for 5, 3, 7 it is 99.
                                    If rUsuarios("NIVEL") = 1 Or rUsuarios("NIVEL2") = 1 Or rUsuarios("NIVEL3") = 1 Then
                                        .m_NIVEL = 1
                                    Else
                                        .m_NIVEL = 99
                                    End If
                                End If

                                'PODRIA PENSARSE QUE EL MINIMO RANGO DE FECHAS ES EL MAS AMPLIO SIN EMBARGO ESTA
                                'CONDICION HARIA QUE UN USUARIO CON MENOS PERMISOS PUDIERA TENER EL ACCESO CUANDO
                                'un grupo de permisos no se lo permitiera
                                .m_DIAINI = rUsuarios("DIAINI")
                                If GuardarOriginales Then
                                    Try
                                        vDIAINI = rUsuarios("DIAINI")
                                    Catch
                                    End Try

                                    Try
                                        vDIAINI1 = rUsuarios("DIAINI2")
                                    Catch
                                    End Try

                                    Try
                                        vDIAINI2 = rUsuarios("DIAINI3")
                                    Catch
                                    End Try
                                    ' The earliest of the three start days wins. For user 5,
                                    ' position 3, group 10: the test 5 < 3 fails, then 3 < 10
                                    ' picks 3. On a tie, the later source is taken, which carries
                                    ' the same value.
                                    If vDIAINI < vDIAINI1 Then
                                        If vDIAINI < vDIAINI2 Then
                                            .m_DIAINI = vDIAINI
                                        Else

                                            .m_DIAINI = vDIAINI2
                                        End If
                                    Else
                                        If vDIAINI1 < vDIAINI2 Then

                                            .m_DIAINI = vDIAINI1

                                        Else

                                            .m_DIAINI = vDIAINI2
                                        End If

                                    End If

                                End If


                                'Estas condiciones ya entraban en conflicto con el nivel así que po tambien contradice el diafin un poco
                                .m_DIAFIN = rUsuarios("DIAFIN")
                                If GuardarOriginales Then
                                    Try
                                        vDIAFIN = rUsuarios("DIAFIN")
                                    Catch
                                    End Try

                                    Try
                                        vDIAFIN1 = rUsuarios("DIAFIN2")
                                    Catch
                                    End Try

                                    Try
                                        vDIAFIN2 = rUsuarios("DIAFIN3")
                                    Catch
                                    End Try
                                    ' The latest end day wins, mirroring the start-day rule. For
                                    ' 20, 28, 25 the result is 28, so the merged range covers all
                                    ' three sources.
                                    If vDIAFIN > vDIAFIN1 Then
                                        If vDIAFIN > vDIAFIN2 Then
                                            .m_DIAFIN = vDIAFIN
                                        Else
                                            .m_DIAFIN = vDIAFIN2
                                        End If
                                    Else
                                        If vDIAFIN1 > vDIAFIN2 Then
                                            .m_DIAFIN = vDIAFIN1
                                        Else

                                            .m_DIAFIN = vDIAFIN2
                                        End If

                                    End If

                                End If

                                .m_HORAINI = rUsuarios("HORAINI")
                                If GuardarOriginales Then
                                    Try
                                        vHORAINI = rUsuarios("HORAINI")
                                    Catch
                                    End Try

                                    Try
                                        vHORAINI1 = rUsuarios("HORAINI2")
                                    Catch
                                    End Try

                                    Try
                                        vHORAINI2 = rUsuarios("HORAINI3")
                                    Catch
                                    End Try
                                    ' Earliest start hour of the three. Values are compared as
                                    ' full Date values, so any stored date part takes part in the
                                    ' comparison.
                                    If vHORAINI < vHORAINI1 Then
                                        If vHORAINI < vHORAINI2 Then
                                            .m_HORAINI = vHORAINI
                                        Else
                                            .m_HORAINI = vHORAINI2
                                        End If
                                    Else
                                        If vHORAINI1 < vHORAINI2 Then
                                            .m_HORAINI = vHORAINI1
                                        Else
                                            .m_HORAINI = vHORAINI2
                                        End If

                                    End If

                                End If

                                .m_HORAFIN = rUsuarios("HORAFIN")

                                If GuardarOriginales Then
                                    Try
                                        vHORAFIN = rUsuarios("HORAFIN")
                                    Catch
                                    End Try

                                    Try
                                        vHORAFIN1 = rUsuarios("HORAFIN2")
                                    Catch
                                    End Try

                                    Try
                                        vHORAFIN2 = rUsuarios("HORAFIN3")
                                    Catch
                                    End Try
                                    ' Latest end hour of the three, by the same Date comparison.
                                    ' For 18:00, 20:00 and 19:00 the result is 20:00.
                                    If vHORAFIN > vHORAFIN1 Then
                                        If vHORAFIN > vHORAFIN2 Then
                                            .m_HORAFIN = vHORAFIN
                                        Else
                                            .m_HORAFIN = vHORAFIN2
                                        End If
                                    Else
                                        If vHORAFIN1 > vHORAFIN2 Then
                                            .m_HORAFIN = vHORAFIN1
                                        Else
                                            .m_HORAFIN = vHORAFIN2
                                        End If

                                    End If

                                End If

                                .m_DIAS = rUsuarios("DIAS")
                                If GuardarOriginales Then
                                    Dim xDIAS As String = ""
                                    Dim i As Integer
                                    Try
                                        ' ToString turns DBNull into "", which is padded to seven
                                        ' spaces, meaning no day from this source. The "*******"
                                        ' fallback survives only when the column cannot be read at
                                        ' all.
                                        DIAS = rUsuarios("DIAS").ToString
                                        'PARA QUE LA PRIMERA VEZ QUE NO TENGA PERMISOS SE PADEN LOS ESPACIOS A 7
                                        If DIAS.Length < 7 Then
                                            DIAS = DIAS.PadRight(7)
                                        End If
                                    Catch
                                    End Try

                                    Try
                                        DIAS1 = rUsuarios("DIAS2").ToString
                                        If DIAS1.Length < 7 Then
                                            DIAS1 = DIAS1.PadRight(7)
                                        End If
                                    Catch
                                    End Try

                                    Try
                                        DIAS2 = rUsuarios("DIAS3").ToString
                                        If DIAS2.Length < 7 Then
                                            DIAS2 = DIAS2.PadRight(7)
                                        End If
                                    Catch
                                    End Try
                                    'PARA GENERAR XDIAS
                                    For i = 0 To 6
                                        ' A day is allowed when any of the three strings has "*"
                                        ' at that position. For "**     ", "  *    " and "       "
                                        ' the result is "***    ". The padding above keeps
                                        ' Substring within seven characters.
                                        If DIAS.Substring(i, 1) = "*" Or DIAS1.Substring(i, 1) = "*" Or DIAS2.Substring(i, 1) = "*" Then
                                            xDIAS &= "*"
                                        Else
                                            xDIAS &= " "
                                        End If
                                    Next

                                    .m_DIAS = xDIAS

                                End If
                                ' A null GROUP_ID falls back to group 1.
                                .m_GroupId = IIf(IsDBNull(rUsuarios("GROUP_ID")),
                                                 1,
                                                 rUsuarios("GROUP_ID"))
                                .m_GroupCode = rUsuarios("GROUP_NAME").ToString.Trim

                                .m_PositionCode = rUsuarios("CVEPUESS").ToString.Trim
                                ' Mid is 1-based, so position 1 of m_DIAS sets m_LUNES and
                                ' position 7 sets m_DOMINGO. Any non-blank character marks the
                                ' day, not only "*".
                                .m_LUNES = IIf(Trim(Mid(.m_DIAS, 1, 1)) = "", False, True)
                                .m_MARTES = IIf(Trim(Mid(.m_DIAS, 2, 1)) = "", False, True)
                                .m_MIERCOLES = IIf(Trim(Mid(.m_DIAS, 3, 1)) = "", False, True)
                                .m_JUEVES = IIf(Trim(Mid(.m_DIAS, 4, 1)) = "", False, True)
                                .m_VIERNES = IIf(Trim(Mid(.m_DIAS, 5, 1)) = "", False, True)
                                .m_SABADO = IIf(Trim(Mid(.m_DIAS, 6, 1)) = "", False, True)
                                .m_DOMINGO = IIf(Trim(Mid(.m_DIAS, 7, 1)) = "", False, True)

                                '5-05-2016, SE AGREGA USUAR_EMAIL
                                .m_UseEmail = IIf(rUsuarios("USAR_EMAIL").ToString.Trim.Length = 0, 0, rUsuarios("USAR_EMAIL").ToString.Trim)

                                '2018-06-15: List de GroupsIds
                                .GroupsIds.Clear()

                                ' Read only when the query returned this column. A value that
                                ' fails to decode leaves ADUserGUID empty instead of aborting the
                                ' load. Assigning through the property trims and upper-cases the
                                ' decoded text.
                                If rUsuarios.Table.Columns.Contains("ADUSERGUID") Then

                                    If Not String.IsNullOrWhiteSpace(rUsuarios("ADUSERGUID").ToString()) Then
                                        Try
                                            .ADUserGUID = Funciones.Decodifica_(rUsuarios("ADUSERGUID").ToString())
                                        Catch
                                            .ADUserGUID = String.Empty
                                        End Try
                                    Else
                                        .ADUserGUID = String.Empty
                                    End If

                                End If

                                ' Must run before dtElementos is reused for the systems table
                                ' below. It adds the GROUP_ID of every row, so a group repeated by
                                ' the join appears more than once.
                                For Each dtrsel As DataRow In dtElementos.Rows
                                    .m_GroupsIds.Add(dtrsel("GROUP_ID"))
                                Next


                                'ObtInformacion de PERMISOS
                                dtElementos = CLS_SISTEMA.GetAllSistemas_
                                ' Permissions load for the first system whose CVESIS99 equals
                                ' CONFIG.CLAVE_SISTEMA, using that system's ID with the user's ID,
                                ' position and group. With no match, m_PERMISOS keeps the object
                                ' made by the constructor.
                                If dtElementos IsNot Nothing Then
                                    For Each rSistema As DataRow In dtElementos.Rows
                                        If rSistema("CVESIS99") = CONFIG.CLAVE_SISTEMA Then
                                            .m_PERMISOS = CLS_PERMISOS.GetAllPerms_(rSistema("ID"), User.ID, User.Puesto, .GroupId)
                                            Exit For
                                        End If
                                    Next
                                End If

                            End With
                            Return User
                        End If
                    Else
                        Return Nothing
                    End If

                End If
            Catch
                Throw

            Finally

            End Try
        End Function
#End Region
#End Region

#Region "METODOS PARA DB"
        ''' <summary>
        ''' Returns every column of every dbTABPASS row. The subordinate walks rely on its ID,
        ''' IdJefe, InicPW and Login columns.
        ''' </summary>
        Public Shared Function GetAllUsuario_() As DataTable
            Try
                Dim strSQL As String
                Dim dtResult As DataTable
                strSQL = ("SELECT * FROM dbTABPASS")

                dtResult = SqlHelper.ExecuteDatatable(strSQL, CONFIG.CONN_STRING_PASS)

                Return dtResult
            Catch ex As Exception
                Throw New Exception("GetAllUsuario_: " & ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' 15-02-2018: para hacer la conexion al de la base especifica para el usuario
        ''' colocar esta variable de configuración PASS_IN_EACH_ADMIN=TRUE para que funcione
        ''' </summary>
        Private Shared Sub ChangeProjectByUser(ByVal Login As String)
            Try
                ' Builds a per-login configuration. If its file exists, it reads the file and
                ' fills the CONN_STRING_* fields from it while keeping the current CLAVE_SISTEMA.
                ' Other errors go to the console and are rethrown with the
                ' "xLogin.ChangeProjectByUser:" prefix.
                Dim config99 = New CLS_Config99(Login)
                With config99
                    If IO.File.Exists(.ConfigFileName) Then
                        .Read()
                        .CONN_STRING_SIST = .EstuderConnectionString
                        .CONN_STRING_PASS = .PassConnectionString
                        .CONN_STRING_BOOK = .SystemConnectionString
                        .CLAVE_SISTEMA = CONFIG.CLAVE_SISTEMA
                        '2015-01-09: Primero se verifica la conectividad antes de cambiar la config 
                        Try
                            ' The global CONFIG reference is replaced only when this check returns
                            ' True. A False result or an exception leaves CONFIG pointing at the
                            ' previous configuration.
                            If SqlHelper.VerifyDatabaseConnection(.PassConnectionString) Then
                                '2017-10-23: Hay que cambiar la referencia, no copiar los valores.
                                CONFIG = config99
                            End If
                        Catch ex As Exception

                        End Try
                    End If


                End With

            Catch ex As Exception
                Dim strError As String = String.Format("xLogin.ChangeProjectByUser: {0}", ex.Message)
                Console.WriteLine(strError)
                Throw New Exception(strError)

            End Try

        End Sub

#End Region

        Public Shared Function GetAllUsuarioByIdGrupAndUser(IdGrup As String, UsuarioAct As String) As DataTable
            Dim SB As New Text.StringBuilder
            Dim DtResult As DataTable = Nothing
            Try
                ' IdGrup goes into the IN list as given, so it has to be a comma-separated list of
                ' numbers such as "1,4". The current initials are excluded, and only PUESTO 2
                ' users are returned with their group name. A user in two listed groups appears
                ' twice.
                SB.AppendLine("SELECT U.ID,U.LOGIN,U.INICPW,U.NOMBREPW,CG.GROUP_NAME  FROM dbTABPASS U")
                SB.AppendLine("LEFT OUTER JOIN dbREL_GROUP_USER G ON G.USER_ID = U.ID ")
                SB.AppendLine("LEFT OUTER JOIN dbGROUPS CG on CG.ID =G.GROUP_ID ")
                SB.AppendFormat("WHERE G.GROUP_ID in ({0}) AND U.INICPW NOT IN ('{1}') and U.PUESTO in (2)", IdGrup, SqlText(UsuarioAct))
                DtResult = SqlHelper.ExecuteDatatable(SB.ToString, CONFIG.CONN_STRING_PASS)
                Return DtResult
            Catch ex As Exception
                Throw New Exception("GetAllUsuarioByIdGrupAndUser: " & ex.Message)
            End Try
        End Function

        Public Shared Function GetUsuarioByInicialConexion(UsuarioAct As String, ConexionActiva As String) As Boolean
            Dim SB As New Text.StringBuilder
            Dim DtResult As DataTable
            Try
                ' True when the given connection's dbTABPASS has at least one row with these
                ' initials. The LEFT JOIN may repeat the user per group, but only the count is
                ' checked.
                SB.AppendLine("SELECT U.ID,U.LOGIN,U.INICPW,U.NOMBREPW  FROM dbTABPASS U")
                SB.AppendLine("LEFT OUTER JOIN dbREL_GROUP_USER G ON G.USER_ID = U.ID ")
                SB.AppendFormat("WHERE U.INICPW ='{0}'", SqlText(UsuarioAct))
                DtResult = SqlHelper.ExecuteDatatable(SB.ToString, ConexionActiva)
                If DtResult.Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                Throw New Exception("GetUsuarioByInicialConexion: " & ex.Message)
            End Try
        End Function

        Public Shared Function GetUsuarioByActiveDirectoryGUID_(ByVal UserGUID As Guid) As CLS_USUARIO
            Dim User As CLS_USUARIO
            Dim sqlQry As String
            User = Nothing
            Try
                ' Guid.ToString gives the hyphenated form, which is upper-cased and encoded to
                ' match what Insert and Update store. The user is then loaded through the shared
                ' query and GetUsuario_.
                sqlQry = ("SELECT a.*,b.GROUP_ID,c.CVEPUESS,d.GROUP_NAME, c.NIVEL as NIVEL2, c.DIAINI as DIAINI2, c.DIAFIN as DIAFIN2, c.HORAINI as HORAINI2, c.HORAFIN as HORAFIN2, c.DIAS as DIAS2, d.NIVEL as NIVEL3, d.DIAINI as DIAINI3, d.DIAFIN as DIAFIN3, d.HORAINI as HORAINI3, d.HORAFIN as HORAFIN3, d.DIAS as DIAS3 FROM dbTABPASS a FULL OUTER JOIN dbREL_GROUP_USER b ON a.id=b.user_id INNER JOIN dbTABPUESS c ON a.puesto=c.id INNER JOIN dbGROUPS d ON b.GROUP_ID=d.id WHERE a.ADUSERGUID='" & SqlText(Funciones.Codifica_(UserGUID.ToString.ToUpper)) & "';")
                User = GetUsuario_(sqlQry)
            Catch e As Exception
                Throw New Exception("Error 102:" & e.Message)
            Finally

            End Try
            Return User
        End Function

    End Class

End Namespace
