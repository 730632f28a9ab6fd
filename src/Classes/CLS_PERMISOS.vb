Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.EVRERA.BusinessLayer

Namespace Classes

    ''' <summary>
    ''' Permisos que un sistema otorga a un usuario (TIPO 'U'), a su puesto ('P') y a su grupo ('G'),
    ''' tabla dbPERMISOS. Uno que no se cargo con GetAllPerms_ no graba ni borra nada al guardarse.
    ''' </summary>
    <Serializable()> Public Class CLS_PERMISOS
        Private m_IdSistema As Integer
        Private m_Permisos As DataTable

        ''' <summary>
        ''' Lo que el sistema otorga al usuario, al puesto y al grupo.
        ''' </summary>
        Public Shared Function GetAllPerms_(ByVal IdSistema As Integer, ByVal IdUsuario As Integer, ByVal IdPuesto As Integer, ByVal IdGrupo As Integer) As CLS_PERMISOS
            Dim Permisos As New CLS_PERMISOS
            Permisos.m_IdSistema = IdSistema
            Permisos.m_Permisos = SqlHelper.ExecuteDatatable("SELECT TIPO,ID_ELEMENTO,PERMISO FROM dbPERMISOS WHERE ID_SISTEMA=@p0 AND ((TIPO='U' AND ID_ELEMENTO=@p1) OR (TIPO='P' AND ID_ELEMENTO=@p2) OR (TIPO='G' AND ID_ELEMENTO=@p3));", CONFIG.CONN_STRING_PASS, IdSistema, IdUsuario, IdPuesto, IdGrupo)
            Return Permisos
        End Function

        ''' <summary>
        ''' Reescribe, para ese usuario, los permisos propios cargados en el sistema; devuelve cuantos grabo.
        ''' </summary>
        Public Function Save(ByVal IdUsuario As Integer) As Integer
            If m_Permisos Is Nothing Then Return 0
            Dim Propios As DataRow() = m_Permisos.Select("TIPO='U'")
            Dim Valores As New List(Of Object) From {m_IdSistema, IdUsuario}
            Dim sqlQry As New Text.StringBuilder("BEGIN TRAN;DELETE FROM dbPERMISOS WHERE ID_SISTEMA=@p0 AND TIPO='U' AND ID_ELEMENTO=@p1;")
            For Each Permiso As DataRow In Propios
                sqlQry.Append($"INSERT INTO dbPERMISOS (ID_SISTEMA,TIPO,ID_ELEMENTO,PERMISO) VALUES (@p0,'U',@p1,@p{Valores.Count});")
                Valores.Add(Permiso("PERMISO"))
            Next
            sqlQry.Append("COMMIT TRAN;")
            SqlHelper.ExecuteNonQuery(sqlQry.ToString, CONFIG.CONN_STRING_PASS, Valores.ToArray)
            Return Propios.Length
        End Function

        ''' <summary>
        ''' Borra los permisos propios del usuario en todos los sistemas.
        ''' </summary>
        Public Sub DeleteByUser(ByVal IdUsuario As Integer)
            SqlHelper.ExecuteNonQuery("DELETE FROM dbPERMISOS WHERE TIPO='U' AND ID_ELEMENTO=@p0;", CONFIG.CONN_STRING_PASS, IdUsuario)
        End Sub

    End Class

End Namespace
