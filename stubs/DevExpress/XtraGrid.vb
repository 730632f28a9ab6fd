' Part of a stand-in for DevExpress WinForms (not the real library): the grid, its view and its
' columns, over a Windows Forms DataGridView that shows a DataView of the DataTable.
Imports System.ComponentModel
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>Shows its DataSource (a DataTable) through its MainView, in a DataGridView.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Grid As New DataGridView
        Private m_DataSource As Object

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Controls.Add(Grid)
        End Sub

        Public Property MainView As BaseView

        ''' <summary>Kept, not acted on.</summary>
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        ''' <summary>A DataTable; setting it makes the MainView's columns.</summary>
        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(value As Object)
                m_DataSource = value
                MainView.Bind(Grid, DirectCast(value, DataTable))
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A way of showing the data of a GridControl.</summary>
    Public MustInherit Class BaseView
        Public Property GridControl As GridControl
        Public Property Name As String

        ''' <summary>Shows the table in the grid.</summary>
        Friend MustOverride Sub Bind(grid As DataGridView, table As DataTable)
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GridMultiSelectMode
        RowSelect
        CheckBoxRowSelect
    End Enum

    ''' <summary>
    ''' Shows the rows of the table, one column per table column. A row handle is a row's position
    ''' among the rows shown. The selection is the focused row, or, with MultiSelect and
    ''' CheckBoxRowSelect, the rows ticked in a check-box column (kept on the data rows).
    ''' </summary>
    Public Class GridView
        Inherits BaseView
        Implements ISupportInitialize

        Private Const NoRow As Integer = Integer.MinValue
        Private m_Grid As DataGridView
        Private m_Rows As DataView
        Private m_CheckColumn As DataGridViewCheckBoxColumn
        Private ReadOnly m_Selected As New HashSet(Of DataRow)

        Public Sub New()
            OptionsSelection = New GridOptionsSelection(Me)
        End Sub

        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsView As New GridOptionsView

        Friend Overrides Sub Bind(grid As DataGridView, table As DataTable)
            If m_Grid Is Nothing Then
                m_Grid = grid
                grid.AutoGenerateColumns = False
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
                grid.AllowUserToResizeRows = False
                grid.RowHeadersVisible = False
                grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                grid.MultiSelect = False
                ' The check-box column is not bound: its values come from m_Selected, and clicks change m_Selected.
                grid.VirtualMode = True
                AddHandler grid.CellValueNeeded, AddressOf Grid_CellValueNeeded
                AddHandler grid.CellClick, AddressOf Grid_CellClick
            End If
            grid.DataSource = Nothing
            grid.Columns.Clear()
            Columns.Clear()
            m_CheckColumn = Nothing
            m_Selected.Clear()
            m_Rows = New DataView(table)
            For Each field As DataColumn In table.Columns
                Dim column As New DataGridViewTextBoxColumn With {
                    .Name = field.ColumnName, .DataPropertyName = field.ColumnName,
                    .HeaderText = field.Caption, .ReadOnly = True}
                grid.Columns.Add(column)
                Columns.Add(New GridColumn(Me, column, field))
            Next
            UpdateSelectionMode()
            grid.DataSource = m_Rows
        End Sub

        Public Function GetRow(rowHandle As Integer) As Object
            If rowHandle < 0 OrElse rowHandle >= m_Rows.Count Then Return Nothing
            Return m_Rows(rowHandle)
        End Function

        ''' <summary>The handle of the table's row at dataSourceIndex, or a negative number when it is not shown.</summary>
        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            Dim row = m_Rows.Table.Rows(dataSourceIndex)
            For handle = 0 To m_Rows.Count - 1
                If m_Rows(handle).Row Is row Then Return handle
            Next
            Return NoRow
        End Function

        ''' <summary>The stand-in does not group rows.</summary>
        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Return False
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            If rowHandle < 0 OrElse rowHandle >= m_Rows.Count Then Return
            m_Selected.Add(m_Rows(rowHandle).Row)
            m_Grid.Invalidate()
        End Sub

        ''' <summary>The handles of the selected rows, in the order shown.</summary>
        Public Function GetSelectedRows() As Integer()
            If m_CheckColumn IsNot Nothing Then
                Return Enumerable.Range(0, m_Rows.Count).Where(Function(h) m_Selected.Contains(m_Rows(h).Row)).ToArray()
            End If
            If m_Rows.Count = 0 Then Return New Integer() {}
            Return {Math.Max(m_Grid.CurrentCellAddress.Y, 0)}
        End Function

        Public Sub BestFitColumns()
            For Each column In Columns
                m_Grid.AutoResizeColumn(column.Column.Index, DataGridViewAutoSizeColumnMode.AllCells)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Shows the check-box column with MultiSelect and CheckBoxRowSelect, hides it otherwise.</summary>
        Friend Sub UpdateSelectionMode()
            If m_Grid Is Nothing Then Return
            Dim checks = OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            If checks AndAlso m_CheckColumn Is Nothing Then
                m_CheckColumn = New DataGridViewCheckBoxColumn With {
                    .Width = OptionsSelection.CheckBoxSelectorColumnWidth, .HeaderText = "",
                    .ReadOnly = True, .Resizable = DataGridViewTriState.False,
                    .SortMode = DataGridViewColumnSortMode.NotSortable}
                m_Grid.Columns.Insert(0, m_CheckColumn)
                ApplyColumnOrder()
            ElseIf Not checks AndAlso m_CheckColumn IsNot Nothing Then
                m_Grid.Columns.Remove(m_CheckColumn)
                m_CheckColumn = Nothing
            End If
        End Sub

        ''' <summary>Orders the grid's columns by VisibleIndex (ties keep the table's order), after the check boxes.</summary>
        Friend Sub ApplyColumnOrder()
            Dim order As New List(Of DataGridViewColumn)
            If m_CheckColumn IsNot Nothing Then order.Add(m_CheckColumn)
            order.AddRange(Columns.OrderBy(Function(c) c.VisibleIndex).Select(Function(c) c.Column))
            ' Mono's DataGridView breaks DisplayIndex ties by column index, so each column is also
            ' moved to the index of its place: then setting DisplayIndex in order gives the same
            ' result there as on .NET.
            For position = 0 To order.Count - 1
                If m_Grid.Columns(position) IsNot order(position) Then
                    m_Grid.Columns.Remove(order(position))
                    m_Grid.Columns.Insert(position, order(position))
                End If
                order(position).DisplayIndex = position
            Next
        End Sub

        ''' <summary>Shows only the rows that pass every column's filter.</summary>
        Friend Sub ApplyFilter()
            Dim parts = From column In Columns
                        Where column.FilterInfo IsNot Nothing
                        Select "(" & ToRowFilter(column.FilterInfo.Criteria) & ")"
            m_Rows.RowFilter = String.Join(" AND ", parts)
        End Sub

        ''' <summary>
        ''' Turns a criteria into a DataView RowFilter: Contains([F],'v') becomes [F] LIKE '%v%' with
        ''' the wildcards of v escaped; other criteria (comparisons, #date#) are already RowFilters.
        ''' </summary>
        Private Shared Function ToRowFilter(criteria As String) As String
            Dim m = Regex.Match(criteria, "^\s*Contains\(\[([^\]]*)\],\s*'(.*)'\)\s*$", RegexOptions.Singleline)
            If Not m.Success Then Return criteria
            Dim value As New StringBuilder
            For Each ch In m.Groups(2).Value
                If "*%[]".IndexOf(ch) >= 0 Then value.Append("[").Append(ch).Append("]") Else value.Append(ch)
            Next
            Return $"[{m.Groups(1).Value}] LIKE '%{value}%'"
        End Function

        Private Function IsCheckCell(columnIndex As Integer, rowIndex As Integer) As Boolean
            Return m_CheckColumn IsNot Nothing AndAlso columnIndex = m_CheckColumn.Index AndAlso rowIndex >= 0 AndAlso rowIndex < m_Rows.Count
        End Function

        Private Sub Grid_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            If IsCheckCell(e.ColumnIndex, e.RowIndex) Then e.Value = m_Selected.Contains(m_Rows(e.RowIndex).Row)
        End Sub

        ''' <summary>A click on a check box ticks or unticks its row.</summary>
        Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            If Not IsCheckCell(e.ColumnIndex, e.RowIndex) Then Return
            Dim row = m_Rows(e.RowIndex).Row
            If Not m_Selected.Remove(row) Then m_Selected.Add(row)
            m_Grid.InvalidateCell(e.ColumnIndex, e.RowIndex)
        End Sub
    End Class

    Public Class GridOptionsSelection
        Private ReadOnly m_View As GridView
        Private m_MultiSelect As Boolean
        Private m_MultiSelectMode As GridMultiSelectMode

        Friend Sub New(view As GridView)
            m_View = view
        End Sub

        ''' <summary>The width of the check-box column.</summary>
        Public Property CheckBoxSelectorColumnWidth As Integer = 30

        Public Property MultiSelect As Boolean
            Get
                Return m_MultiSelect
            End Get
            Set(value As Boolean)
                m_MultiSelect = value
                m_View.UpdateSelectionMode()
            End Set
        End Property

        Public Property MultiSelectMode As GridMultiSelectMode
            Get
                Return m_MultiSelectMode
            End Get
            Set(value As GridMultiSelectMode)
                m_MultiSelectMode = value
                m_View.UpdateSelectionMode()
            End Set
        End Property
    End Class

    ''' <summary>Kept, not acted on: the stand-in's grid is read-only.</summary>
    Public Class GridOptionsBehavior
        Public Property Editable As Boolean
        Public Property [ReadOnly] As Boolean
    End Class

    ''' <summary>Kept, not acted on.</summary>
    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property ShowCloseButton As Boolean
    End Class

    ''' <summary>Kept, not acted on.</summary>
    Public Class GridOptionsView
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowGroupPanel As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum ColumnFilterType
        Custom
    End Enum

    ''' <summary>A filter of one column, as a criteria text.</summary>
    Public Class ColumnFilterInfo
        Friend ReadOnly Criteria As String

        Public Sub New(type As ColumnFilterType, filterString As String)
            Criteria = filterString
        End Sub
    End Class

    ''' <summary>One column of a GridView, shown by a column of the DataGridView.</summary>
    Public Class GridColumn
        Private ReadOnly m_View As Views.Grid.GridView
        Private m_VisibleIndex As Integer
        Private m_FilterInfo As ColumnFilterInfo
        Friend ReadOnly Column As DataGridViewColumn

        Friend Sub New(view As Views.Grid.GridView, column As DataGridViewColumn, field As DataColumn)
            m_View = view
            Me.Column = column
            FieldName = field.ColumnName
            ColumnType = field.DataType
            m_VisibleIndex = field.Ordinal
            AppearanceHeader = New AppearanceObject(Sub(font) column.HeaderCell.Style.Font = font)
        End Sub

        Public ReadOnly Property FieldName As String
        Public ReadOnly Property ColumnType As Type
        Public ReadOnly Property AppearanceHeader As AppearanceObject

        ''' <summary>The header text.</summary>
        Public Property Caption As String
            Get
                Return Column.HeaderText
            End Get
            Set(value As String)
                Column.HeaderText = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Column.Visible
            End Get
            Set(value As Boolean)
                Column.Visible = value
            End Set
        End Property

        ''' <summary>The display order: columns are shown by increasing VisibleIndex.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return m_VisibleIndex
            End Get
            Set(value As Integer)
                m_VisibleIndex = value
                m_View.ApplyColumnOrder()
            End Set
        End Property

        ''' <summary>A Custom filter; the rows shown must pass the filters of all columns.</summary>
        Public Property FilterInfo As ColumnFilterInfo
            Get
                Return m_FilterInfo
            End Get
            Set(value As ColumnFilterInfo)
                m_FilterInfo = value
                m_View.ApplyFilter()
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Implements IEnumerable(Of GridColumn)

        Private ReadOnly m_Items As New List(Of GridColumn)

        ''' <summary>The column of that field, or Nothing.</summary>
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return m_Items.FirstOrDefault(Function(c) c.FieldName = fieldName)
        End Function

        Friend Sub Add(column As GridColumn)
            m_Items.Add(column)
        End Sub

        Friend Sub Clear()
            m_Items.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of GridColumn) Implements IEnumerable(Of GridColumn).GetEnumerator
            Return m_Items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
