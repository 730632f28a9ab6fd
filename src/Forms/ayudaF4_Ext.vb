' A lookup dialog that shows a DataTable in a DevExpress grid, limited to the columns named in a
' field-to-caption dictionary, with optional column filters applied up front and either single-row
' or checkbox multi-row selection. The constructor calls InitializeHelp, which checks the inputs,
' picks the key column, binds and arranges the grid, preselects keys and installs filters.
' Accepting reads the selected non-group rows into the Selected* properties and closes with OK;
' cancelling clears them and closes with Cancel. Callers read those properties after the dialog
' returns.
Imports System.Text

Namespace Forms
Public Class ayudaF4_Ext
    ' LOCALES
    Private bEnableEvents As Boolean = True
    Private m_DataSource As DataTable
    ''' <summary>
    ''' After InitializeHelp this holds either the caller's key column, if the table has it, or the
    ''' first key of m_Fields.
    ''' </summary>
    Private m_KeyField As String
    ''' <summary>
    ''' Maps column name to header caption. Its enumeration order sets the visible column order, and
    ''' table columns not listed here are hidden.
    ''' </summary>
    Private m_Fields As Dictionary(Of String, String)
    ''' <summary>
    ''' The caller's dictionary is stored by reference, so the removals of useless entries in
    ''' InitializeHelp also change the caller's dictionary.
    ''' </summary>
    Private m_FieldsFilters As Dictionary(Of String, String)
    ' PROPIEDADES PUBLICAS
    Public ReadOnly Property SelectedRow() As DataRow
        Get
            Return m_SelectedRow
        End Get
    End Property
    Private m_SelectedRow As DataRow
    Public ReadOnly Property SelectedRows() As DataRow()
        Get
            Return m_SelectedRows
        End Get
    End Property
    Private m_SelectedRows As DataRow()
    Public ReadOnly Property SelectedKey() As Object
        Get
            Return m_SelectedKey
        End Get
    End Property
    ''' <summary>
    ''' Set to a new Object in InitializeHelp, so before accept SelectedKey is a non-Nothing
    ''' placeholder, while SelectedRows and SelectedKeys remain Nothing.
    ''' </summary>
    Private m_SelectedKey As Object
    Public ReadOnly Property SelectedKeys() As Object()
        Get
            Return m_SelectedKeys
        End Get
    End Property
    Private m_SelectedKeys As Object()
    Public ReadOnly Property SelectedKeysString() As String
        Get
            Return m_SelectedKeysString
        End Get
    End Property
    ''' <summary>
    ''' Keys of the accepted rows joined with ";", e.g. keys 7 and 9 give "7;9".
    ''' </summary>
    Private m_SelectedKeysString As String

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="HelpType">Indica si debe seleccionar una o varias filas (Single, Multiple)</param>
    ''' <param name="DataSource">Tabla con la informacion</param>
    ''' <param name="Title">Titulo a mostrar en el despliegue de la ayuda. Si se omite toma el propio del formulario</param>
    ''' <param name="KeyField">Columna que actua como identificador de fila. Si se omite toma la primera columna</param>
    ''' <param name="Fields">Columnas que seran desplegadas</param>
    ''' <param name="FieldsFilters">Columnas que seran filtradas antes de desplegar la informacion</param>
    ''' <param name="KeysToSelect">Filas seleccionadas para el caso de tipo Multi-Select</param>
    Sub New(
           ByVal HelpType As Funciones.eHelpType _
           , ByVal DataSource As DataTable _
           , ByVal Title As String _
           , ByVal KeyField As String _
           , ByVal Fields As Dictionary(Of String, String) _
           , ByVal FieldsFilters As Dictionary(Of String, String) _
           , ByVal KeysToSelect As List(Of String)
        )

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Inicializaciones para la ayuda
        InitializeHelp(HelpType, DataSource, Title, KeyField, Fields, FieldsFilters, KeysToSelect)

    End Sub

    Private Sub AceptarSimpleButton_Click(sender As Object, e As EventArgs) Handles AceptarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ' Obtengo los elementos seleccionados
                Dim selIdx As New List(Of Integer)
                ' GetSelectedRows returns row handles. Group rows are skipped because they are not
                ' backed by a data row.
                For Each idx In DataGridView.GetSelectedRows
                    If (Not DataGridView.IsGroupRow(idx)) Then selIdx.Add(idx)
                Next
                ' Debe existir al menos una fila seleccionada
                If Not (selIdx.Count > 0) Then
                    MessageBox.Show("No hay filas seleccionadas", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Exit Sub inside Try still runs Finally, so the flag is restored and the
                    ' dialog stays open for another try.
                    Exit Sub
                End If
                ' Genero la informacion que ha de ser exportada
                Dim strKeys = New StringBuilder
                Dim dataRows As New List(Of DataRow)
                Dim dataKeys As New List(Of Object)
                Dim nCount As Integer = selIdx.Count - 1
                For ii As Integer = 0 To nCount
                    ' Handles whose row is not a DataRowView give Nothing and are left out of
                    ' every output.
                    Dim rowView = TryCast(DataGridView.GetRow(selIdx(ii)), DataRowView)
                    If (rowView IsNot Nothing) Then
                        ' SelectedRow and SelectedKey come from the first entry in the order the
                        ' grid returned the selection.
                        If ii = 0 Then
                            m_SelectedRow = rowView.Row
                            m_SelectedKey = rowView.Row(m_KeyField)
                        End If
                        ' ===
                        dataRows.Add(rowView.Row)
                        dataKeys.Add(rowView.Row(m_KeyField))
                        ' A separator is added only when the builder already holds non-blank text,
                        ' so no leading ";" appears before the first key.
                        If Not String.IsNullOrWhiteSpace(strKeys.ToString) Then strKeys.Append(";")
                        strKeys.Append(rowView.Row(m_KeyField).ToString)
                    End If
                Next
                ' ===
                m_SelectedRows = dataRows.ToArray
                m_SelectedKeys = dataKeys.ToArray
                m_SelectedKeysString = strKeys.ToString
                ' La forma se aceptó
                DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' DialogResult is not set on failure, so the form stays open after the message.
                MessageBox.Show($"AceptarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try
        End If

    End Sub

    Private Sub CancelarSimpleButton_Click(sender As Object, e As EventArgs) Handles CancelarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False
            Try
                ' Every output is reset, so a caller that reads the properties after Cancel gets
                ' Nothing throughout.
                m_SelectedRow = Nothing
                m_SelectedRows = Nothing
                m_SelectedKey = Nothing
                m_SelectedKeys = Nothing
                m_SelectedKeysString = Nothing
                ' La forma se canceló
                DialogResult = Windows.Forms.DialogResult.Cancel
            Catch ex As Exception
                MessageBox.Show($"CancelarSimpleButton_Click: {ex.Message}", "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs once from the constructor. It validates the table and the field list, resolves the key
    ''' column, prunes filters, lays out the columns, sets the selection mode with any preselected
    ''' keys, and finally applies the column filters.
    ''' </summary>
    Private Sub InitializeHelp(
            ByVal HelpType As Funciones.eHelpType _
            , ByVal DataSource As DataTable _
            , ByVal Title As String _
            , ByVal KeyField As String _
            , ByVal Fields As Dictionary(Of String, String) _
            , ByVal FieldsFilters As Dictionary(Of String, String) _
            , ByVal KeysToSelect As List(Of String)
        )
        m_DataSource = DataSource
        ' Genero el titulo de la forma
        Me.Text = If(
            (String.IsNullOrWhiteSpace(Title)) _
            , "AYUDA <F4>" _
            , $"AYUDA DE {Title.Trim.ToUpper}"
        )
        ' Establezco la columna que se tomará como identificador de la fila
        m_KeyField = KeyField
        ' Valores por defecto
        m_SelectedRow = Nothing
        m_SelectedKey = New Object()
        m_SelectedKeysString = Nothing
        m_Fields = Fields
        m_FieldsFilters = FieldsFilters
        ' ============================================
        ' Verifico que la informacion sea apta
        ' ============================================
        If (
            (m_DataSource Is Nothing) _
            OrElse
            (m_DataSource.Columns.Count = 0) _
        ) OrElse (
            (m_DataSource.Rows.Count = 0)
        ) Then
            ' An exception here propagates out of the constructor, so the caller gets no form
            ' instance.
            Throw New Exception("No existen datos para ser desplegados")
        End If
        If (m_Fields Is Nothing) OrElse (m_Fields.Count <= 0) Then
            Throw New Exception("No ha indicado las columnas que serán visibles")
        End If
        ' An unknown key column is discarded rather than rejected, and the loop below then falls
        ' back to a listed field.
        If (Not String.IsNullOrEmpty(m_KeyField)) AndAlso (Not m_DataSource.Columns.Contains(m_KeyField)) Then
            m_KeyField = Nothing
        End If
        ' Every listed field must exist in the table. When no valid key is set, the first listed
        ' field becomes the key, e.g. KeyField "Codigo" missing with Fields {"Id", "Nombre"} gives
        ' "Id".
        For Each kItem In m_Fields
            If Not m_DataSource.Columns.Contains(kItem.Key) Then
                Throw New Exception($"No existe la columna <{kItem.Key}>")
            End If
            If String.IsNullOrEmpty(m_KeyField) Then
                m_KeyField = kItem.Key
            End If
        Next
        ' Depuro los criterios de filtrado que no aporten filtros al resultado final
        If (m_FieldsFilters IsNot Nothing) Then
            ' Keys are collected first and removed afterwards because a Dictionary cannot be
            ' modified while it is being enumerated.
            Dim removeFilters As New List(Of String)
            For Each kItem In m_FieldsFilters
                ' Drops filters with a blank name or value, or on a column that is not displayed.
                If (String.IsNullOrWhiteSpace(kItem.Key)) OrElse (String.IsNullOrWhiteSpace(kItem.Value)) OrElse (Not m_Fields.ContainsKey(kItem.Key)) Then
                    removeFilters.Add(kItem.Key)
                End If
            Next
            For Each removeFilter In removeFilters
                m_FieldsFilters.Remove(removeFilter)
            Next
        End If
        ' ============================================
        ' ============================================
        'Populo el datagrid
        DataGridControl.DataSource = m_DataSource
        ' -------------------------------------------------------
        ' -------------------------------------------------------
        Dim ii = m_Fields.Count
        ' Listed columns get their caption and a VisibleIndex equal to their position in m_Fields.
        ' Unlisted ones get indices counting up from m_Fields.Count and are then hidden.
        For Each oColumn As DevExpress.XtraGrid.Columns.GridColumn In DataGridView.Columns
            If (m_Fields.ContainsKey(oColumn.FieldName)) Then
                ' Incluyo el elemento
                oColumn.Caption = m_Fields.Item(oColumn.FieldName)
                ' Determino si se trata de la columna que actua como identificador
                If (oColumn.FieldName = m_KeyField) Then
                    ' The key column header is shown in bold with a "*" prefix, e.g. "Código"
                    ' becomes "*Código".
                    Dim oFont As Font = oColumn.AppearanceHeader.GetFont
                    Dim boldFont As New Font(
                        oFont.FontFamily,
                        oFont.Size,
                        FontStyle.Bold
                    )
                    oColumn.AppearanceHeader.Font = boldFont
                    oColumn.Caption = $"*{oColumn.Caption}"
                End If
                'Coloco la columna en el orden mas proximo a la especificado en el diccionario
                For nIndex As Integer = 0 To m_Fields.Count - 1
                    If (m_Fields.ElementAt(nIndex).Key = oColumn.FieldName) Then
                        oColumn.VisibleIndex = nIndex
                        Exit For
                    End If
                Next

                ' -----------------------------
            Else
                oColumn.VisibleIndex = ii
                oColumn.Visible = False
                ii += 1
            End If
        Next
        'Acomodo el ancho de la columna
        DataGridView.BestFitColumns()
        ' Evalúo el tipo de seleccion definido para la consulta
        If (HelpType = Funciones.eHelpType.Multiple) Then
            ' Habilitos multiples filas
            DataGridView.OptionsSelection.MultiSelect = True
            ' Selection is done through a checkbox on each row, and the accept handler reads those
            ' checked rows.
            DataGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            ' Verifico que existan elementos que deban ser seleccionados en el despliegue de la ayuda
            If Not (KeysToSelect Is Nothing) Then
                ' Verifico cuales registros se reconocen como seleccionados
                For Each KeyItem In KeysToSelect
                    If Not (String.IsNullOrWhiteSpace(KeyItem)) Then
                        ' Brackets allow column names with spaces, and single quotes are doubled
                        ' for escaping. The key is compared as quoted text, e.g. " O'Neil "
                        ' becomes [Clave]='O''Neil'.
                        Dim qRows As DataRow() = m_DataSource.Select($"[{m_KeyField}]='{KeyItem.Trim.Replace("'", "''")}'")
                        For Each qRow In qRows
                            ' The row's index in the table is converted to a grid handle.
                            ' Preselection runs before the column filters below are installed.
                            Dim rowHandle As Integer = DataGridView.GetRowHandle(m_DataSource.Rows.IndexOf(qRow))
                            DataGridView.SelectRow(rowHandle)
                        Next
                    End If
                Next
            End If
        Else
            ' Only one row can be selected, so the accept handler sees a single selected row.
            DataGridView.OptionsSelection.MultiSelect = False
            DataGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        End If

        ' ==================================================================
        ' ==================================================================
        ' Adiciono los criterios de filtrado
        ' ==================================================================
        ' ==================================================================
        If (m_FieldsFilters IsNot Nothing) Then
            For Each kFilter In m_FieldsFilters
                If Not (String.IsNullOrWhiteSpace(kFilter.Value)) Then
                    ' ==================================================================
                    ' ==================================================================
                    Dim column As DevExpress.XtraGrid.Columns.GridColumn = DataGridView.Columns.ColumnByFieldName(kFilter.Key)
                    If (column IsNot Nothing) Then
                        Dim strCriteria As String = String.Empty
                        ' Elijo el criterio que será utilizado para filtrar la columna
                        If (column.ColumnType Is GetType(String)) OrElse (column.ColumnType Is GetType(Char)) Then
                            strCriteria = $"Contains([{column.FieldName}],'{kFilter.Value.Replace("'", "''")}')"
                        ElseIf (column.ColumnType Is GetType(DateTime)) Then
                            Try
                                ' CDate parses with the current culture. A date D keeps rows from
                                ' D at midnight up to, but not including, D plus one day. If
                                ' parsing fails, the criteria stay empty and the column is left
                                ' unfiltered.
                                Dim vDate As Date = CDate(kFilter.Value)
                                strCriteria = $"[{column.FieldName}] >= #{vDate.ToString("yyyy-MM-dd")}# And [{column.FieldName}] < #{vDate.AddDays(1).ToString("yyyy-MM-dd")}#"
                            Catch
                            End Try
                        Else
                            ' Other column types are compared for equality against the filter text
                            ' as a quoted literal.
                            strCriteria = $"[{column.FieldName}] = '{kFilter.Value.Replace("'", "''")}'"
                        End If
                        If Not (String.IsNullOrWhiteSpace(strCriteria)) Then
                            ' The criteria string is installed as a custom filter on that column,
                            ' so the grid opens already filtered.
                            column.FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, strCriteria)
                        End If
                    End If
                    ' ==================================================================
                    ' ==================================================================
                End If
            Next
        End If
        ' ==================================================================
        ' ==================================================================
    End Sub

End Class
End Namespace
