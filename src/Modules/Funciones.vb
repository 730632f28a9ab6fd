''' <summary>
''' Funciones generales de la libreria.
''' </summary>
Public Module Funciones

    ''' <summary>
    ''' Tipo de seleccion de la ayuda F4: una o varias filas.
    ''' </summary>
    Public Enum eHelpType
        [Single]
        Multiple
    End Enum

    ''' <summary>
    ''' Codifica un valor (PASET, ADUSERGUID) para guardarlo en la base de datos; Decodifica_ lo revierte.
    ''' </summary>
    Public Function Codifica_(ByVal Valor As String) As String
        If String.IsNullOrEmpty(Valor) Then Return String.Empty
        Return Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(Valor))
    End Function

    ''' <summary>
    ''' Devuelve el valor original de uno codificado por Codifica_; falla si no lo es.
    ''' </summary>
    Public Function Decodifica_(ByVal Valor As String) As String
        If String.IsNullOrEmpty(Valor) Then Return String.Empty
        Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(Valor))
    End Function

End Module
