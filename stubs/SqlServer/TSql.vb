' Part of a stand-in for SQL Server (not a real SQL Server client): the rewriting of the T-SQL that the
' project sends and SQLite lacks. Keywords match in any case; string literals and -- comments are left alone.
Imports System.Text.RegularExpressions

''' <summary>
''' Turns the project's T-SQL into SQLite's SQL.
''' </summary>
Friend Module TSql

    ' Pairs of (T-SQL pattern, SQLite replacement), applied in this order.
    Private ReadOnly Rewrites As String(,) = {
        {"\bBEGIN\s+TRAN\b", "BEGIN"},
        {"\bCOMMIT\s+TRAN\b", "COMMIT"},
        {"@@IDENTITY\b", "last_insert_rowid()"},
        {"\bgetDate\s*\(\s*\)", "datetime('now','localtime')"},
        {"\bSELECT\s+TOP\s+(\d+)\s+((?:'[^']*'|[^';])*)", "SELECT $2 LIMIT $1"},
        {"\bDELETE\s+(?!FROM\b)", "DELETE FROM "},
        {"\bINT\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)\s+PRIMARY\s+KEY\b", "INTEGER PRIMARY KEY AUTOINCREMENT"},
        {"\binformation_schema\.columns\b",
         "(SELECT t.name AS TABLE_NAME, c.name AS COLUMN_NAME FROM sqlite_master t JOIN pragma_table_info(t.name) c WHERE t.type = 'table')"}}

    ''' <summary>
    ''' The SQLite text for a T-SQL text.
    ''' </summary>
    Public Function ToSqlite(ByVal tsql As String) As String
        Dim sql As String = tsql
        For i As Integer = 0 To Rewrites.GetLength(0) - 1
            Dim replacement As String = Rewrites(i, 1)
            ' A string literal or a comment matches first and is kept as it is.
            sql = Regex.Replace(sql, "(?<kept>'[^']*'|--[^\r\n]*)|" & Rewrites(i, 0),
                                Function(m) If(m.Groups("kept").Success, m.Value, m.Result(replacement)),
                                RegexOptions.IgnoreCase)
        Next
        Return sql
    End Function

End Module
