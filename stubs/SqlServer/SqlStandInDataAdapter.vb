' Part of a stand-in for SQL Server (not a real SQL Server client): the data adapter. Fill(DataTable)
' runs the SelectCommand (a SqlStandInCommand) and, unlike DataTable.Load, keeps every row of a join.
''' <summary>
''' A plain DbDataAdapter over SqlStandInCommands.
''' </summary>
Public Class SqlStandInDataAdapter
    Inherits DbDataAdapter
End Class
