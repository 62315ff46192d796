' Stands in for DevExpress XtraGrid's columns (GridColumn, its collection and sort info, BandedGridColumn).
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn
        Private _visibleIndex As Integer = -1
        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _width As Integer = 75
        Private _groupIndex As Integer = -1
        Private _sortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private _sortIndex As Integer = -1

        Public Property Name As String = ""
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property DisplayFormat As New FormatInfo
        Public Property AppearanceCell As New AppearanceObject
        Public Property AppearanceHeader As New AppearanceObject
        Public Property OptionsColumn As New OptionsColumn
        Public Property OptionsEditForm As New OptionsColumnEditForm
        Public Property SortMode As ColumnSortMode

        ''' <summary>The view whose Columns hold this column.</summary>
        Public Property View As ColumnView

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Friend Function GetCaption() As String
            Return If(_caption <> "", _caption, _fieldName)
        End Function

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = If(value < 0, -1, value)
                Changed()
            End Set
        End Property

        ''' <summary>Showing a hidden column puts it after the visible ones; hiding sets VisibleIndex to -1.</summary>
        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If Not value Then
                    VisibleIndex = -1
                ElseIf View IsNot Nothing Then
                    VisibleIndex = View.Columns.Where(Function(c) c.Visible).Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max()
                Else
                    VisibleIndex = 0
                End If
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                ' The setter only stores the index and asks the view to resort, unlike XtraGrid,
                ' where setting GroupIndex groups the rows by the column.
                _groupIndex = value
                Changed(True)
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                _sortOrder = value
                If value = ColumnSortOrder.None Then
                    _sortIndex = -1
                ElseIf _sortIndex < 0 AndAlso View IsNot Nothing Then
                    _sortIndex = View.Columns.Where(Function(c) c IsNot Me AndAlso c._sortIndex >= 0).Count()
                End If
                Changed(True)
            End Set
        End Property

        Public Property SortIndex As Integer
            Get
                Return _sortIndex
            End Get
            Set(value As Integer)
                ' The value is stored as given and no other sorted column is renumbered, so two
                ' columns can end up with the same SortIndex. XtraGrid places the column in its
                ' sort list and shifts the columns after it.
                _sortIndex = value
                If value < 0 Then
                    _sortOrder = ColumnSortOrder.None
                ElseIf _sortOrder = ColumnSortOrder.None Then
                    _sortOrder = ColumnSortOrder.Ascending
                End If
                Changed(True)
            End Set
        End Property

        ''' <summary>Width that fits the caption and the longest displayed text of the column.</summary>
        Public Function GetBestWidth() As Integer
            Dim font = If(View?.GridControl?.Font, Control.DefaultFont)
            Dim best = TextRenderer.MeasureText(GetCaption(), font).Width
            If View IsNot Nothing Then
                For i = 0 To View.RowCount - 1
                    best = Math.Max(best, TextRenderer.MeasureText(View.GetRowCellDisplayText(i, Me), font).Width)
                Next
            End If
            Return Math.Max(MinWidth, best + 12)
        End Function

        Public Sub BestFit()
            Width = GetBestWidth()
        End Sub

        Private Sub Changed(Optional resort As Boolean = False)
            If View IsNot Nothing Then View.ColumnsChanged(resort)
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowCaption As Boolean = True
    End Class

    Public Class OptionsColumnEditForm
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Function ColumnByName(name As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.Name = name)
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.ColumnsChanged(True)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.ColumnsChanged(True)
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder

        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
    End Class

    ''' <summary>The view's sorted columns in SortIndex order; adding sort info sorts its column.</summary>
    Public Class GridColumnSortInfoCollection
        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(infos As GridColumnSortInfo())
            For Each info In infos
                Dim n = _view.Columns.Where(Function(c) c.SortIndex >= 0 AndAlso c IsNot info.Column).Count()
                info.Column.SortIndex = n
                info.Column.SortOrder = info.SortOrder
            Next
        End Sub

        Public Sub Clear()
            _view.ClearSorting()
        End Sub
    End Class

End Namespace
