' Stands in for DevExpress XtraGrid's BaseView and ColumnView: row handles are the positions of the rows in the grid's list.
Imports System.ComponentModel
Imports System.Data
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Protected UpdateLevel As Integer

        Public Property Name As String = ""
        Public Property ViewCaption As String = ""
        Public Property DetailHeight As Integer = 350
        ''' <summary>The master row this detail view shows the child rows of.</summary>
        Public Property SourceRowHandle As Integer = GridControl.InvalidRowHandle
        ' The child rows when this view is filled as a detail view (GetDetailView).
        Friend DetailList As IList

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler

        Public Property GridControl As GridControl

        Public Sub BeginUpdate()
            UpdateLevel += 1
        End Sub

        Public Sub EndUpdate()
            If UpdateLevel > 0 Then UpdateLevel -= 1
            If UpdateLevel = 0 Then RefreshData()
        End Sub

        Public MustOverride Sub RefreshData()

        Friend Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Friend Sub OnDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Friend Sub OnMouseDown(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            UpdateLevel += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

    Public Class ColumnView
        Inherits BaseView

        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _focusSet As Boolean
        Private ReadOnly _selected As New SortedSet(Of Integer)
        Friend Syncing As Boolean

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public Property OptionsBehavior As New ColumnViewOptionsBehavior
        Public Property ActiveFilterEnabled As Boolean = True
        Public Property FocusedColumn As GridColumn

        Public Event CellValueChanging As EventHandler(Of CellValueChangedEventArgs)
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event ShownEditor As EventHandler
        Public Event ColumnWidthChanged As EventHandler(Of ColumnEventArgs)

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub

#Region "Data"
        ''' <summary>The rows this view shows: its detail rows, or the grid's data source when it is the grid's main view.</summary>
        Friend Function List() As IList
            If DetailList IsNot Nothing Then Return DetailList
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then Return GridControl.ResolveList()
            Return Nothing
        End Function

        ''' <summary>The inner DataGridView when it shows exactly this view's rows.</summary>
        Friend Function ShownGrid() As DataGridView
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return Nothing
            Dim g = GridControl.Grid
            If g.DataSource Is Nothing OrElse g.Rows.Count <> RowCount Then Return Nothing
            Return g
        End Function

        Private Function FieldProperty(fieldName As String) As PropertyDescriptor
            Dim l = List()
            If l Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return ListBindingHelper.GetListItemProperties(l).Find(fieldName, True)
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                Dim l = List()
                Return If(l Is Nothing, 0, l.Count)
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                ' DevExpress counts group rows in RowCount but not in DataRowCount, so the two can
                ' differ there; this stub makes no group rows, so both give the list's count.
                Return RowCount
            End Get
        End Property

        Friend Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Friend Function GetRow(rowHandle As Integer) As Object
            Return If(IsDataRow(rowHandle), List()(rowHandle), Nothing)
        End Function

        ''' <summary>The row's index in its table, where the rows are a (sorted) view of a table; else the handle.</summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim dv = TableView()
            If dv Is Nothing OrElse Not IsDataRow(rowHandle) Then Return rowHandle
            Return dv.Table.Rows.IndexOf(dv(rowHandle).Row)
        End Function

        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            If TableView() Is Nothing Then Return dataSourceIndex
            For h = 0 To RowCount - 1
                If GetDataSourceRowIndex(h) = dataSourceIndex Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        Private Function TableView() As DataView
            Dim l = List()
            Return TryCast(If(TryCast(l, BindingSource)?.List, l), DataView)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim row = GetRow(rowHandle)
            Dim p = FieldProperty(fieldName)
            If row Is Nothing OrElse p Is Nothing Then Return Nothing
            Return p.GetValue(row)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column?.FieldName)
        End Function

        Friend Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Dim v = GetRowCellValue(rowHandle, column)
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            Return column.DisplayFormat.GetDisplayText(v)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValue(rowHandle, Columns.ColumnByFieldName(fieldName), fieldName, value)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            SetRowCellValue(rowHandle, column, column.FieldName, value)
        End Sub

        Private Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, fieldName As String, value As Object)
            Dim row = GetRow(rowHandle)
            Dim p = FieldProperty(fieldName)
            If row Is Nothing OrElse p Is Nothing Then Return
            Dim e As New CellValueChangedEventArgs(rowHandle, column, value)
            ' DevExpress raises CellValueChanging only for edits made in a cell editor, not for
            ' SetRowCellValue; this stub raises it for changes made in code as well, before the
            ' value is written.
            RaiseEvent CellValueChanging(Me, e)
            p.SetValue(row, If(value, DBNull.Value))
            If TypeOf row Is IEditableObject Then CType(row, IEditableObject).EndEdit()
            RaiseEvent CellValueChanged(Me, e)
            RefreshRow(rowHandle)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            If TypeOf row Is DataRowView Then
                CType(row, DataRowView).Delete()
            Else
                List().RemoveAt(rowHandle)
            End If
            _selected.Clear()
        End Sub

        Public Sub DeleteSelectedRows()
            For Each h In GetSelectedRows().Reverse()
                DeleteRow(h)
            Next
        End Sub

        Public Overrides Sub RefreshData()
            If UpdateLevel > 0 Then Return
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.Bind()
        End Sub

        Public Sub RefreshRow(rowHandle As Integer)
            Dim g = ShownGrid()
            If g IsNot Nothing AndAlso IsDataRow(rowHandle) Then g.InvalidateRow(rowHandle)
        End Sub
#End Region

#Region "Focus and selection"
        Public Property FocusedRowHandle As Integer
            Get
                Dim g = ShownGrid()
                If g IsNot Nothing AndAlso g.CurrentCell IsNot Nothing Then Return g.CurrentCell.RowIndex
                If _focused >= RowCount Then Return If(RowCount > 0, RowCount - 1, GridControl.InvalidRowHandle)
                If Not _focusSet AndAlso RowCount > 0 Then Return 0
                Return _focused
            End Get
            Set(value As Integer)
                _focused = value
                _focusSet = True
                ' Outside CheckBoxRowSelect the focused row is the selected one.
                If Not CheckBoxSelect() Then
                    _selected.Clear()
                    If IsDataRow(value) Then _selected.Add(value)
                End If
                Dim g = ShownGrid()
                If g IsNot Nothing Then
                    Syncing = True
                    Try
                        If IsDataRow(value) Then
                            Dim cell = g.Rows(value).Cells.Cast(Of DataGridViewCell).FirstOrDefault(Function(c) c.Visible)
                            If cell IsNot Nothing Then g.CurrentCell = cell
                            If Not CheckBoxSelect() Then
                                g.ClearSelection()
                                g.Rows(value).Selected = True
                            End If
                        Else
                            g.CurrentCell = Nothing
                        End If
                    Finally
                        Syncing = False
                    End Try
                End If
            End Set
        End Property

        ''' <summary>Called when the inner grid moved its current row.</summary>
        Friend Sub GridFocusMoved(newHandle As Integer)
            If Syncing Then Return
            _focused = newHandle
            _focusSet = True
        End Sub

        ''' <summary>The first row scrolled into view.</summary>
        Public Property TopRowIndex As Integer
            Get
                Dim g = ShownGrid()
                Return If(g Is Nothing, 0, Math.Max(0, g.FirstDisplayedScrollingRowIndex))
            End Get
            Set(value As Integer)
                Dim g = ShownGrid()
                If g IsNot Nothing AndAlso IsDataRow(value) Then g.FirstDisplayedScrollingRowIndex = value
            End Set
        End Property

        ' Selection changes raise no events of their own here, so there is nothing to hold back.
        Public Sub BeginSelection()
        End Sub
        Public Sub EndSelection()
        End Sub

        Public Sub MoveNext()
            If FocusedRowHandle < RowCount - 1 Then FocusedRowHandle += 1
        End Sub

        Public Sub MoveFirst()
            If RowCount > 0 Then FocusedRowHandle = 0
        End Sub

        Public ReadOnly Property IsLastVisibleRow As Boolean
            Get
                Return FocusedRowHandle = RowCount - 1
            End Get
        End Property

        ''' <summary>
        ''' Without multi-select the focused row; in CheckBoxRowSelect the ticked rows only; in RowSelect the rows
        ''' selected in the grid (a click or a move of the focus selects the row) or by SelectRow.
        ''' </summary>
        Public Function GetSelectedRows() As Integer()
            If Not MultiSelectEnabled() Then Return If(IsDataRow(FocusedRowHandle), {FocusedRowHandle}, New Integer() {})
            Dim g = ShownGrid()
            If g IsNot Nothing AndAlso Not CheckBoxSelect() Then
                Return g.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray()
            End If
            Return _selected.Where(Function(h) IsDataRow(h)).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Return GetSelectedRows().Contains(rowHandle)
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            If Not IsDataRow(rowHandle) Then Return
            _selected.Add(rowHandle)
            Dim g = ShownGrid()
            If g IsNot Nothing Then g.Rows(rowHandle).Selected = True
            ShowTicks()
        End Sub

        ''' <summary>A click on a row's check box in CheckBoxRowSelect ticks or unticks the row.</summary>
        Friend Sub ToggleRow(rowHandle As Integer)
            If Not _selected.Remove(rowHandle) Then _selected.Add(rowHandle)
            ShowTicks()
        End Sub

        ''' <summary>In CheckBoxRowSelect the selector column shows the ticked rows, and they are shown selected.</summary>
        Private Sub ShowTicks()
            Dim g = ShownGrid()
            If g Is Nothing OrElse Not CheckBoxSelect() OrElse g.Columns.Count = 0 OrElse g.Columns(0).Name <> CheckBoxSelectorName Then Return
            For Each r As DataGridViewRow In g.Rows
                r.Cells(0).Value = _selected.Contains(r.Index)
                r.Selected = _selected.Contains(r.Index)
            Next
        End Sub

        Public Sub ClearSelection()
            _selected.Clear()
            ShownGrid()?.ClearSelection()
            ShowTicks()
        End Sub
#End Region

#Region "Columns, sorting, editing"
        ''' <summary>The visible columns in the order they are shown.</summary>
        Public Overridable ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        Friend Sub ColumnsChanged(resort As Boolean)
            If UpdateLevel > 0 OrElse Syncing OrElse GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            If resort Then
                GridControl.Bind()
            Else
                SyncGrid()
            End If
        End Sub

        Public Sub ClearSorting()
            BeginUpdate()
            For Each c In Columns
                c.SortOrder = ColumnSortOrder.None
            Next
            EndUpdate()
        End Sub

        ''' <summary>Grouped columns first, then sorted columns, as the sort of the grid's list.</summary>
        Friend Sub ApplySort()
            ' Setting GroupIndex here only puts the grouped columns first in the sort order.
            ' DevExpress would also make group rows with negative handles, but no group rows are
            ' made, so every handle stays a position in the list.
            Dim l = List()
            If l Is Nothing Then Return
            Dim props = ListBindingHelper.GetListItemProperties(l)
            Dim keys = Columns.Where(Function(c) (c.GroupIndex >= 0 OrElse c.SortOrder <> ColumnSortOrder.None) AndAlso props.Find(c.FieldName, True) IsNot Nothing).
                OrderBy(Function(c) If(c.GroupIndex >= 0, c.GroupIndex, 1000 + c.SortIndex)).
                Select(Function(c) c.FieldName & If(c.SortOrder = ColumnSortOrder.Descending, " DESC", "")).ToList()
            If keys.Count = 0 AndAlso Not _sorted Then Return
            _sorted = keys.Count > 0
            Dim bs = TryCast(GridControl.DataSource, BindingSource)
            Dim dv = If(bs Is Nothing, TryCast(l, DataView), TryCast(bs.List, DataView))
            If dv IsNot Nothing Then
                dv.Sort = String.Join(", ", keys.Select(Function(k) "[" & k.Replace(" DESC", "] DESC") & If(k.EndsWith(" DESC"), "", "]")))
            ElseIf bs IsNot Nothing Then
                bs.Sort = String.Join(", ", keys)
            End If
        End Sub
        Private _sorted As Boolean

        ''' <summary>Builds the inner grid's columns from the visible columns.</summary>
        Friend Sub SyncGrid()
            If GridControl Is Nothing Then Return
            Dim g = GridControl.Grid
            Dim props = If(List() Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(List()))
            Syncing = True
            Try
                g.Columns.Clear()
                g.ReadOnly = False ' whether a cell may be edited is asked when its editor opens (CheckCanEdit)
                g.MultiSelect = MultiSelectEnabled()
                ' CheckBoxRowSelect: a column of check boxes in front ticks the rows.
                If CheckBoxSelect() Then g.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = CheckBoxSelectorName, .HeaderText = "", .Width = 30, .ReadOnly = True})
                For Each c In VisibleColumns
                    Dim p = props?.Find(c.FieldName, True)
                    Dim t = If(p Is Nothing, GetType(String), If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
                    ' a picture editor, or image bytes, show the picture
                    Dim bild = TypeOf c.ColumnEdit Is XtraEditors.Repository.RepositoryItemPictureEdit OrElse t Is GetType(Byte())
                    Dim dc As DataGridViewColumn = If(t Is GetType(Boolean), New DataGridViewCheckBoxColumn(),
                        If(bild, New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom, .DefaultCellStyle = New DataGridViewCellStyle With {.NullValue = Nothing}}, New DataGridViewTextBoxColumn()))
                    dc.DataPropertyName = c.FieldName
                    dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                    dc.HeaderText = If(c.OptionsColumn.ShowCaption, c.GetCaption(), "")
                    dc.Width = Math.Max(c.Width, Math.Max(c.MinWidth, 5))
                    dc.ReadOnly = p Is Nothing OrElse p.IsReadOnly
                    If c.DisplayFormat.FormatString <> "" Then dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                    dc.Tag = c
                    g.Columns.Add(dc)
                Next
            Finally
                Syncing = False
            End Try
            If _focusSet AndAlso IsDataRow(_focused) AndAlso g.Rows.Count = RowCount AndAlso g.Columns.Count > 0 Then
                Syncing = True
                g.CurrentCell = g.Rows(_focused).Cells(0)
                Syncing = False
            End If
            ShowTicks()
        End Sub

        Friend Overridable Function MultiSelectEnabled() As Boolean
            Return False
        End Function

        Friend Const CheckBoxSelectorName As String = "DX$CheckboxSelectorColumn"
        Friend Overridable Function CheckBoxSelect() As Boolean
            Return False
        End Function

        Public Sub CloseEditor()
            ShownGrid()?.EndEdit()
        End Sub

        Public ReadOnly Property ActiveEditor As Control
            Get
                ' DevExpress gives the open in-place editor while a cell is being edited; this
                ' stub gives Nothing every time, even during an edit.
                Return Nothing ' cells are edited by the inner grid's own editing controls
            End Get
        End Property

        Friend Sub OnCellValueChanging(e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanging(Me, e)
        End Sub
        Friend Sub OnCellValueChanged(e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanged(Me, e)
        End Sub
        ''' <summary>A cell's editor opens only where the view and the column allow editing.</summary>
        Friend Sub CheckCanEdit(e As CancelEventArgs, column As GridColumn)
            ' OptionsBehavior.ReadOnly is not read here, so it has no effect in this stub; in
            ' DevExpress it stops the view's cells from being changed.
            e.Cancel = Not OptionsBehavior.Editable OrElse column Is Nothing OrElse Not column.OptionsColumn.AllowEdit OrElse column.OptionsColumn.ReadOnly
        End Sub
        Friend Sub OnShownEditor()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub
        Friend Sub OnColumnWidthChanged(column As GridColumn)
            RaiseEvent ColumnWidthChanged(Me, New ColumnEventArgs(column))
        End Sub
#End Region

#Region "Layout file"
        ''' <summary>Writes each column's visibility, position, width, sort and grouping to an XML file.</summary>
        Public Sub SaveLayoutToXml(path As String)
            ' The file holds only these column attributes, in a layout of its own, not the format
            ' DevExpress writes. A layout saved by the real SaveLayoutToXml is therefore not one
            ' that RestoreLayoutFromXml here reads back.
            Dim doc As New XElement("Layout",
                From c In Columns Select New XElement("Column",
                    New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName),
                    New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width),
                    New XAttribute("SortIndex", c.SortIndex), New XAttribute("SortOrder", c.SortOrder.ToString()),
                    New XAttribute("GroupIndex", c.GroupIndex)))
            doc.Save(path)
        End Sub

        ''' <summary>Reads back what SaveLayoutToXml wrote, for the columns of this view it names.</summary>
        Public Sub RestoreLayoutFromXml(path As String)
            Dim doc = XElement.Load(path)
            BeginUpdate()
            Try
                For Each x In doc.Elements("Column")
                    Dim c = If(Columns.ColumnByName(CStr(x.@Name)), Columns.ColumnByFieldName(CStr(x.@FieldName)))
                    If c Is Nothing Then Continue For
                    c.VisibleIndex = CInt(x.@VisibleIndex)
                    c.Width = CInt(x.@Width)
                    c.GroupIndex = CInt(x.@GroupIndex)
                    c.SortOrder = CType([Enum].Parse(GetType(ColumnSortOrder), x.@SortOrder), ColumnSortOrder)
                    c.SortIndex = CInt(x.@SortIndex)
                Next
            Finally
                EndUpdate()
            End Try
        End Sub
#End Region
    End Class

    Public Class ColumnViewOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Enum ShowFilterPanelMode
        ''' <summary>
        ''' DevExpress also defines ShowAlways between these two values; this stub has only Default
        ''' and Never, and Never is 1 here.
        ''' </summary>
        [Default]
        Never
    End Enum

End Namespace
