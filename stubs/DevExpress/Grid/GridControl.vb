' Stands in for DevExpress XtraGrid's GridControl: a DataGridView inside shows the visible columns of the main view over DataSource.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Friend ReadOnly Grid As DataGridView = New Raster
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _mainView As BaseView
        Private _initializing As Boolean

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property EmbeddedNavigator As New Control
        Public Property MenuManager As Object

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AutoGenerateColumns = False
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.RowHeadersVisible = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.MultiSelect = False
            Grid.ReadOnly = True
            Grid.BackgroundColor = SystemColors.Window
            Controls.Add(Grid)
            AddHandler Grid.CurrentCellChanged, Sub() View?.GridFocusMoved(If(Grid.CurrentCell Is Nothing, InvalidRowHandle, Grid.CurrentCell.RowIndex))
            AddHandler Grid.MouseDown, Sub(s, e) View?.GridMouseDown(e)
            AddHandler Grid.MouseUp, Sub(s, e) View?.GridMouseUp(e)
            AddHandler Grid.MouseClick, Sub(s, e) View?.GridMouseClick(e)
            AddHandler Grid.MouseDoubleClick, Sub(s, e) View?.GridMouseDoubleClick(e)
            AddHandler Grid.CellFormatting, Sub(s, e) View?.GridCellFormatting(e, ColumnAt(e.ColumnIndex))
            AddHandler Grid.CellBeginEdit, Sub(s, e) View?.CheckCanEdit(e, ColumnAt(e.ColumnIndex))
            AddHandler Grid.EditingControlShowing, Sub() View?.OnShownEditor()
            AddHandler Grid.CurrentCellDirtyStateChanged, AddressOf GridDirty
            AddHandler Grid.CellContentClick, Sub(s, e) If e.RowIndex >= 0 AndAlso Grid.IsCurrentCellInEditMode AndAlso TypeOf Grid.CurrentCell Is DataGridViewCheckBoxCell Then CellEdited(Grid.CurrentCell)
            AddHandler Grid.CellValueChanged, Sub(s, e) If e.RowIndex >= 0 Then View?.OnCellValueChanged(New CellValueChangedEventArgs(e.RowIndex, ColumnAt(e.ColumnIndex), Grid(e.ColumnIndex, e.RowIndex).Value))
            AddHandler Grid.CellClick, Sub(s, e) If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso Grid.Columns(e.ColumnIndex).Name = ColumnView.CheckBoxSelectorName Then View?.ToggleRow(e.RowIndex)
            AddHandler Grid.ColumnWidthChanged, AddressOf GridColumnWidthChanged
            AddHandler Grid.DragEnter, Sub(s, e) OnDragEnter(e)
            AddHandler Grid.DragOver, Sub(s, e) OnDragOver(e)
            AddHandler Grid.DragDrop, Sub(s, e) OnDragDrop(e)
            AddHandler Grid.KeyDown, Sub(s, e) OnKeyDown(e)
        End Sub

        ' The inner grid; a right click on one of several selected rows keeps the selection, as in the grid it stands for.
        Private Class Raster
            Inherits DataGridView
            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                Dim auswahl = SelectedRows.Cast(Of DataGridViewRow).ToList()
                MyBase.OnMouseDown(e)
                If e.Button = MouseButtons.Right AndAlso auswahl.Count > 1 AndAlso auswahl.Any(Function(r) r.Index = HitTest(e.X, e.Y).RowIndex) Then
                    auswahl.ForEach(Sub(r) r.Selected = True)
                End If
            End Sub
        End Class

        Private ReadOnly Property View As Views.Grid.GridView
            Get
                Return TryCast(_mainView, Views.Grid.GridView)
            End Get
        End Property

        Private Function ColumnAt(index As Integer) As Columns.GridColumn
            Return If(index >= 0, TryCast(Grid.Columns(index).Tag, Columns.GridColumn), Nothing)
        End Function

        ' A cell edit is reported as it is typed (to the column's editor item first, which may cancel it);
        ' a check box, reported when it is clicked, commits at once.
        Private Sub GridDirty(sender As Object, e As EventArgs)
            Dim cell = Grid.CurrentCell
            If cell Is Nothing OrElse Not Grid.IsCurrentCellDirty OrElse TypeOf cell Is DataGridViewCheckBoxCell Then Return
            CellEdited(cell)
        End Sub

        Private Sub CellEdited(cell As DataGridViewCell)
            If View Is Nothing Then Return
            Dim column = ColumnAt(cell.ColumnIndex)
            Dim edit = column?.ColumnEdit
            If edit IsNot Nothing Then
                Dim changing As New ChangingEventArgs(cell.Value, cell.EditedFormattedValue)
                edit.RaiseEditValueChanging(Grid, changing)
                If changing.Cancel Then
                    Dim check = TryCast(cell, DataGridViewCheckBoxCell)
                    If check IsNot Nothing Then check.EditingCellFormattedValue = check.FormattedValue
                    Grid.CancelEdit()
                    Return
                End If
            End If
            View.OnCellValueChanging(New CellValueChangedEventArgs(cell.RowIndex, column, cell.EditedFormattedValue))
            If TypeOf cell Is DataGridViewCheckBoxCell Then Grid.EndEdit()
            edit?.RaiseEditValueChanged(Grid, EventArgs.Empty)
        End Sub

        Private Sub GridColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            Dim c = ColumnAt(e.Column.Index)
            If View Is Nothing OrElse c Is Nothing OrElse View.Syncing Then Return
            View.Syncing = True
            c.Width = e.Column.Width
            View.Syncing = False
            View.OnColumnWidthChanged(c)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Bind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Bind()
            End Set
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property Views As List(Of BaseView)
            Get
                Return ViewCollection
            End Get
        End Property

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                Grid.AllowDrop = value
            End Set
        End Property

        ''' <summary>The rows of DataSource/DataMember as a list (a DataTable is seen through its DataView).</summary>
        Friend Function ResolveList() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                Return TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
            Catch ex As ArgumentException
                ' A member the new source does not hold (a table put in place of the designer's data source) binds the source itself.
                Return TryCast(ListBindingHelper.GetList(_dataSource), IList)
            End Try
        End Function

        Public Sub RefreshDataSource()
            If _mainView IsNot Nothing Then _mainView.RefreshData()
        End Sub

        Friend Sub Bind()
            If _initializing Then Return
            Dim view = TryCast(_mainView, ColumnView)
            ' A grid whose MainView is empty or not a column view binds nothing here, while
            ' XtraGrid gives a grid without a view a default GridView of its own.
            If view Is Nothing Then Return
            view.Syncing = True
            Try
                view.ApplySort()
                Dim list = ResolveList()
                If Grid.DataSource IsNot list Then Grid.DataSource = list
            Finally
                view.Syncing = False
            End Try
            view.SyncGrid()
        End Sub

        ' Printing is not part of this stand-in.
        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' This does nothing and no window opens, where XtraGrid shows a print preview when its
        ''' printing library is present.
        ''' </summary>
        Public Sub ShowPrintPreview()
        End Sub
        Public Sub Print()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Bind()
        End Sub
    End Class

    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String
        Public ReadOnly Property Nodes As New List(Of GridLevelNode)
    End Class

    Public Enum ColumnSortMode
        [Default]
        Value
    End Enum

    Public Class GridGroupSummaryItem
        Public Property FieldName As String
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property ShowInGroupColumnFooter As Columns.GridColumn
    End Class

    Public Class GridFormatRule
        Public Property Name As String
        Public Property Rule As Object
    End Class

End Namespace
