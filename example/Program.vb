Imports LORVAVEX.EVRERA
Imports LORVAVEX.EVRERA.BusinessLayer
Imports LORVAVEX.EVRERA.Classes
Imports LORVAVEX.EVRERA.Data
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.EVRERA.Forms

''' <summary>
''' Uses the library as a program does: its settings, a users' database on the SQL Server stand-in,
''' a log-in, the F4 lookup, the input box and GeneralTables. Prints each result.
''' </summary>
Module Program

    ''' <summary>
    ''' Windows Forms expects its dialogs to run on a single-threaded apartment thread, and the F4
    ''' help and the input box below are shown on this one.
    ''' </summary>
    <STAThread>
    Sub Main()
        ' An empty login makes the constructor pick CONFIG99.cfg beside the program; Read must
        ' come before any property is used, or every key returns Nothing.
        CONFIG = New CLS_Config99("")
        CONFIG.Read()
        Console.WriteLine($"Configuracion: {CONFIG.ConfigFileName}, sistema {CONFIG.CLAVE_SISTEMA}")

        ' A new database from the library's schema, with the sample positions, groups and system.
        IO.File.Delete(New Common.DbConnectionStringBuilder With {.ConnectionString = CONFIG.CONN_STRING_PASS}("Data Source"))
        ' Both scripts are joined into one text and run as a single batch on the CONN_STRING_PASS
        ' database, so the sample rows go in after the schema.
        SqlHelper.ExecuteNonQuery(IO.File.ReadAllText("Schema.sql") & IO.File.ReadAllText("DatosMuestra.sql"), CONFIG.CONN_STRING_PASS)

        ' The boss and the people under her; gUsuario is who records the group memberships.
        gUsuario = New CLS_USUARIO
        ' Insert's result is stored back in ID because the three subordinates below need it as
        ' their IdJefe.
        Dim Jefa As New CLS_USUARIO With {.Iniciales = "JEF", .Nombre = "Julia Esparza", .Login = "julia", .Password = "julia123", .Puesto = 1, .GroupId = 1}
        Jefa.ID = Jefa.Insert()
        Console.WriteLine($"Usuario {Jefa.Iniciales} insertado con ID {Jefa.ID}")
        ' Each tuple is initials, name and login; the password is the login plus "123", so "ana"
        ' gets "ana123".
        For Each Datos In {("ANA", "Ana Lopez", "ana"), ("LUI", "Luis Mora", "luis"), ("EVA", "Eva Ruiz", "eva")}
            Dim Usuario As New CLS_USUARIO With {.Iniciales = Datos.Item1, .Nombre = Datos.Item2, .Login = Datos.Item3, .Password = Datos.Item3 & "123", .Puesto = 2, .GroupId = 2, .IdJefe = Jefa.ID}
            Console.WriteLine($"Usuario {Usuario.Iniciales} insertado con ID {Usuario.Insert()}")
        Next

        ' The first check passes the password stored above and the second a different one, so the
        ' two printed results can be compared.
        Console.WriteLine($"Log-in julia/julia123: {CLS_USUARIO.ExistUsuario_("julia", "julia123")}")
        Console.WriteLine($"Log-in julia/otra: {CLS_USUARIO.ExistUsuario_("julia", "otra")}")
        ' gUsuario is replaced by the user loaded by login, and that same object is then passed to
        ' its own GetInicialesYSusSubordinados.
        gUsuario = CLS_USUARIO.GetUsuaurioByLogin_("julia")
        Console.WriteLine($"Sesion de {gUsuario.Nombre} ({gUsuario.PositionCode}, {gUsuario.GroupCode}); subordinados: {gUsuario.GetInicialesYSusSubordinados(gUsuario)}")

        Dim Campos As New Dictionary(Of String, String) From {{"INICPW", "Iniciales"}, {"NOMBREPW", "Nombre"}, {"LOGIN", "Login"}}
        Using Ayuda As New ayudaF4_Ext(Funciones.eHelpType.Multiple, CLS_USUARIO.GetAllUsuario_(), "usuarios", "INICPW", Campos, Nothing, New List(Of String) From {"ANA"})
            Console.WriteLine($"Ayuda F4: {Ayuda.ShowDialog()}, elegidos: {Ayuda.SelectedKeysString}")
        End Using

        ' Mensaje is read inside the Using block because the form is disposed when the block ends.
        Using Entrada As New frm_InputBox("Escriba un comentario para la sesion", "Comentario", "sin comentario")
            Console.WriteLine($"InputBox: {Entrada.ShowDialog()}, mensaje: {Entrada.Mensaje}")
        End Using

        Dim Tablas As New GeneralTables
        ' The fields come from PassConnectionString, a key the file must hold apart from
        ' CONN_STRING_PASS; each row's Id is Count + 1 at insertion, so the first field gets 1 and
        ' the second gets 2.
        For Each Campo As String In gUsuario.GetUserDataBaseFields(CONFIG.PassConnectionString)
            Tablas.FieldDescriptionTable.AddFieldDescriptionTableRow(Tablas.FieldDescriptionTable.Count + 1, Campo, "dbTABPASS")
        Next
        For Each Fila As GeneralTables.FieldDescriptionTableRow In Tablas.FieldDescriptionTable
            ' Id is right-aligned in 3 characters and FieldName is left-aligned in 12.
            Console.WriteLine($"{Fila.Id,3} {Fila.FieldName,-12} {Fila.Description}")
        Next
    End Sub

End Module
