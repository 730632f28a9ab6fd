Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports LORVAVEX.EVRERA.Forms

''' <summary>
''' The F4 lookup dialog, shown as its callers show it and driven as a person drives it.
''' </summary>
Public Class AyudaF4Tests

    ''' <summary>
    ''' Maps column names to captions, in the order the grid shows them. The first test sees this
    ''' order, with the key column CODIGO captioned "*Código" in a bold header. OCULTA is left out,
    ''' so it gets no visible column.
    ''' </summary>
    Private Shared ReadOnly Campos As New Dictionary(Of String, String) From {{"NOMBRE", "Nombre"}, {"CODIGO", "Código"}, {"CANTIDAD", "Cantidad"}, {"FECHA", "Fecha"}}

    ''' <summary>
    ''' Six rows: A and B pass the filters of the filter test, C fails the text filter, D and E the
    ''' date filter (the next and the previous day), F the number filter.
    ''' </summary>
    Private Shared Function Tabla() As DataTable
        Dim Datos As New DataTable
        Datos.Columns.Add("CODIGO", GetType(String))
        Datos.Columns.Add("OCULTA", GetType(String))
        Datos.Columns.Add("CANTIDAD", GetType(Integer))
        Datos.Columns.Add("FECHA", GetType(DateTime))
        Datos.Columns.Add("NOMBRE", GetType(String))
        ' B sits late on the 5th and E late on the 4th, so the date filter keeps the whole day and
        ' nothing past its edges. The names are chosen around "an": Juan, Bianca, Juana, Mariana
        ' and Fernando contain it, while Pedro does not.
        For Each Fila In {("A", 5, #2024-03-05#, "Juan"), ("B", 5, #2024-03-05 23:30#, "Bianca"), ("C", 5, #2024-03-05#, "Pedro"),
                          ("D", 5, #2024-03-06#, "Juana"), ("E", 5, #2024-03-04 23:59#, "Mariana"), ("F", 50, #2024-03-05 12:00#, "Fernando")}
            ' Values go in the column order of Tabla, with OCULTA always "x" as the second value.
            Datos.Rows.Add(Fila.Item1, "x", Fila.Item2, Fila.Item3, Fila.Item4)
        Next
        Return Datos
    End Function

    ''' <summary>
    ''' Every dialog uses CODIGO as its key column and the shared Campos. Show, not ShowDialog,
    ''' returns at once, so the test can drive the open form.
    ''' </summary>
    Private Shared Function Muestra(ByVal Tipo As Funciones.eHelpType, ByVal Datos As DataTable, Optional ByVal Titulo As String = Nothing, Optional ByVal Filtros As Dictionary(Of String, String) = Nothing, Optional ByVal Llaves As List(Of String) = Nothing) As ayudaF4_Ext
        Dim Ayuda As New ayudaF4_Ext(Tipo, Datos, Titulo, "CODIGO", Campos, Filtros, Llaves)
        Ayuda.Show()
        Return Ayuda
    End Function

    ''' <summary>
    ''' Finds the grid control by name anywhere among the nested controls and takes the first match.
    ''' If the name is missing, indexing the empty result throws.
    ''' </summary>
    Private Shared Function Vista(ByVal Ayuda As Form) As GridView
        Return CType(CType(Ayuda.Controls.Find("DataGridControl", True)(0), GridControl).MainView, GridView)
    End Function

    Private Shared Sub Pulsa(ByVal Ayuda As Form, ByVal Boton As String)
        ' PerformClick raises the button's Click event just as a mouse click does.
        CType(Ayuda.Controls.Find(Boton, True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub SingleLookup_ShowsTheFieldsAndReturnsTheChosenRow()
        Dim Datos = Tabla()
        Using Ayuda = Muestra(Funciones.eHelpType.Single, Datos, " clientes ")
            ' The title " clientes " comes back trimmed and upper-cased after "AYUDA DE ".
            Assert.Equal("AYUDA DE CLIENTES", Ayuda.Text)
            Dim Visibles = Vista(Ayuda).Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
            Assert.Equal({"Nombre", "*Código", "Cantidad", "Fecha"}, Visibles.Select(Function(c) c.Caption))
            Assert.Equal({False, True, False, False}, Visibles.Select(Function(c) c.AppearanceHeader.GetFont.Bold))

            ' A person clicks the third row, then Aceptar.
            Dim Rejilla = CType(Ayuda.Controls.Find("DataGridControl", True)(0).Controls(0), DataGridView)
            ' Moving the current cell to the third row is how a person picks row C in single mode.
            Rejilla.CurrentCell = Rejilla.Rows(2).Cells("NOMBRE")
            Pulsa(Ayuda, "AceptarSimpleButton")

            Assert.Equal(DialogResult.OK, Ayuda.DialogResult)
            ' Assert.Same checks that the dialog hands back the very DataRow of the table.
            Assert.Same(Datos.Rows(2), Ayuda.SelectedRow)
            Assert.Equal("C", Ayuda.SelectedKey)
            Assert.Equal({Datos.Rows(2)}, Ayuda.SelectedRows)
            Assert.Equal({"C"}, Ayuda.SelectedKeys)
            Assert.Equal("C", Ayuda.SelectedKeysString)
        End Using
    End Sub

    <Fact>
    Public Sub MultipleLookup_StartsWithKeysToSelectAndReturnsEveryTickedRow()
        Dim Datos = Tabla()
        ' Adds a seventh row, index 6, whose key holds a single quote.
        Datos.Rows.Add("O'B", "x", 1, #2024-01-01#, "Obrien")
        ' Keys are trimmed and may hold a quote; blank ones are skipped.
        Using Ayuda = Muestra(Funciones.eHelpType.Multiple, Datos, Llaves:=New List(Of String) From {"E", " B ", "O'B", ""})
            Assert.Equal("AYUDA <F4>", Ayuda.Text)
            ' Keys E, " B " and "O'B" select rows 4, 1 and 6, listed in row order. The blank key
            ' selects nothing.
            Assert.Equal({1, 4, 6}, Vista(Ayuda).GetSelectedRows)

            ' Adding row A makes the result follow row order, A;B;E;O'B, joined by ";".
            ' SelectedKey is then the first of them.
            Vista(Ayuda).SelectRow(0)
            Pulsa(Ayuda, "AceptarSimpleButton")

            Assert.Equal(DialogResult.OK, Ayuda.DialogResult)
            Assert.Equal("A;B;E;O'B", Ayuda.SelectedKeysString)
            Assert.Equal({"A", "B", "E", "O'B"}, Ayuda.SelectedKeys)
            Assert.Equal({Datos.Rows(0), Datos.Rows(1), Datos.Rows(4), Datos.Rows(6)}, Ayuda.SelectedRows)
            Assert.Equal("A", Ayuda.SelectedKey)
        End Using
    End Sub

    <Fact>
    Public Sub Filters_KeepTextsThatContainDatesOfTheDayAndEqualNumbers()
        Dim Todas As New List(Of String) From {"A", "B", "C", "D", "E", "F"}
        ' The blank filter and the one on a column outside Fields are dropped from the caller's dictionary.
        Dim Filtros As New Dictionary(Of String, String) From {{"NOMBRE", "an"}, {"FECHA", "2024-03-05"}, {"CANTIDAD", "5"}, {"OCULTA", "y"}, {"CODIGO", " "}}
        Using Ayuda = Muestra(Funciones.eHelpType.Multiple, Tabla(), Filtros:=Filtros, Llaves:=Todas)
            ' The constructor has removed OCULTA and the blank CODIGO filter from the caller's own
            ' dictionary.
            Assert.Equal({"NOMBRE", "FECHA", "CANTIDAD"}, Filtros.Keys)
            Pulsa(Ayuda, "AceptarSimpleButton")
            ' Tracing the filters: C fails "an", and D (the 6th) and E (the 4th) fail the date. F
            ' fails because 50 is not equal to 5, even though "50" contains "5".
            Assert.Equal("A;B", Ayuda.SelectedKeysString)
        End Using

        ' A date that does not parse filters nothing.
        Using Ayuda = Muestra(Funciones.eHelpType.Multiple, Tabla(), Filtros:=New Dictionary(Of String, String) From {{"FECHA", "no es fecha"}}, Llaves:=Todas)
            Pulsa(Ayuda, "AceptarSimpleButton")
            ' With the unparsable date ignored and no other filters, all six preset keys stay
            ' selected.
            Assert.Equal("A;B;C;D;E;F", Ayuda.SelectedKeysString)
        End Using
    End Sub

    <Fact>
    Public Sub Cancelar_ClearsTheSelection()
        Using Ayuda = Muestra(Funciones.eHelpType.Multiple, Tabla(), Llaves:=New List(Of String) From {"A"})
            Pulsa(Ayuda, "AceptarSimpleButton")
            ' Accepting first fills the selection, so the Cancel checks below prove that Cancelar
            ' clears it.
            Assert.Equal("A", Ayuda.SelectedKeysString)
            Pulsa(Ayuda, "CancelarSimpleButton")

            Assert.Equal(DialogResult.Cancel, Ayuda.DialogResult)
            Assert.Null(Ayuda.SelectedRow)
            Assert.Null(Ayuda.SelectedRows)
            Assert.Null(Ayuda.SelectedKey)
            Assert.Null(Ayuda.SelectedKeys)
            Assert.Null(Ayuda.SelectedKeysString)
        End Using
    End Sub

    <Fact>
    Public Sub Aceptar_WithNothingSelectedSaysSoAndStaysOpen()
        Using Ayuda = Muestra(Funciones.eHelpType.Multiple, Tabla())
            ' Mensajes closes the message box that Aceptar opens and returns its caption.
            Assert.Equal({"Información"}, BaseDePrueba.Mensajes(Sub() Pulsa(Ayuda, "AceptarSimpleButton")))
            Assert.Equal(DialogResult.None, Ayuda.DialogResult)
            Assert.True(Ayuda.Visible)
            Assert.Null(Ayuda.SelectedKeysString)
        End Using
    End Sub

    <Fact>
    Public Sub New_ThrowsWithoutDataOrVisibleColumns()
        ' Clone copies the columns without any rows, giving a table that has a schema but no data.
        Dim SinFilas = Tabla().Clone
        Dim Casos As New List(Of (Datos As DataTable, Campos As Dictionary(Of String, String), Mensaje As String)) From {
            (Nothing, Campos, "No existen datos para ser desplegados"),
            (New DataTable, Campos, "No existen datos para ser desplegados"),
            (SinFilas, Campos, "No existen datos para ser desplegados"),
            (Tabla(), Nothing, "No ha indicado las columnas que serán visibles"),
            (Tabla(), New Dictionary(Of String, String), "No ha indicado las columnas que serán visibles"),
            (Tabla(), New Dictionary(Of String, String) From {{"CODIGO", "C"}, {"NOEXISTE", "N"}}, "No existe la columna <NOEXISTE>")}
        For Each Caso In Casos
            ' Assert.Throws needs the exact type Exception, so the constructor must throw that
            ' plain type and not a subclass.
            Dim Error_ = Assert.Throws(Of Exception)(Function() New ayudaF4_Ext(Funciones.eHelpType.Single, Caso.Datos, "", "CODIGO", Caso.Campos, Nothing, Nothing))
            Assert.Equal(Caso.Mensaje, Error_.Message)
        Next
    End Sub

End Class
