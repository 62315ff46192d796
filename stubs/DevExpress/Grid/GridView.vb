' Stands in for DevExpress XtraGrid's GridView and BandedGridView (bands are kept, their columns shown side by side) with their options.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridView
        Inherits ColumnView

        Public Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
        Public Property OptionsMenu As New GridOptionsMenu
        Public Property OptionsCustomization As New GridOptionsCustomization
        Public Property OptionsDetail As New GridOptionsDetail
        Public Property OptionsFind As New GridOptionsFind
        Public Property OptionsEditForm As New GridOptionsEditForm
        Public Property OptionsPrint As New GridOptionsPrint
        Public Property Appearance As New GridViewAppearances
        Public Property AppearancePrint As New GridViewAppearances
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property RowHeight As Integer = -1
        Public Property GroupRowHeight As Integer = -1
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property GroupFormat As String = ""
        Public Property CustomizationFormBounds As Rectangle
        Public ReadOnly Property GroupSummary As New List(Of GridGroupSummaryItem)
        Public ReadOnly Property FormatRules As New List(Of GridFormatRule)

        Public Sub New()
            OptionsSelection = New GridOptionsSelection With {.Changed = Sub() ColumnsChanged(False)}
        End Sub

        Public Event RowClick As EventHandler(Of RowClickEventArgs)
        Public Event PopupMenuShowing As EventHandler(Of PopupMenuShowingEventArgs)
        Public Event RowCellStyle As EventHandler(Of RowCellStyleEventArgs)
        ' Raised only where the stand-in itself draws, i.e. never: the inner grid paints the cells.
        Public Event CustomDrawCell As EventHandler(Of RowCellCustomDrawEventArgs)
        Public Event CustomDrawGroupRow As EventHandler(Of RowObjectCustomDrawEventArgs)
        Public Event CustomDrawColumnHeader As EventHandler(Of ColumnHeaderCustomDrawEventArgs)
        Public Event CustomRowCellEdit As EventHandler(Of CustomRowCellEditEventArgs)
        Public Event ShowGridMenu As EventHandler(Of GridMenuEventArgs)

        ''' <summary>The number of grouped columns; rows are shown ungrouped, sorted by the grouped columns first.</summary>
        Public Property GroupCount As Integer
            Get
                Return Columns.Where(Function(c) c.GroupIndex >= 0).Count()
            End Get
            Set(value As Integer)
                ' follows the columns' GroupIndex
            End Set
        End Property

        Public Sub ClearGrouping()
            BeginUpdate()
            For Each c In Columns
                c.GroupIndex = -1
            Next
            EndUpdate()
        End Sub

        ' Rows are not folded into groups, so every group is always expanded.
        Public Sub ExpandAllGroups()
        End Sub

        Public Function GetDataRowHandleByGroupRowHandle(rowHandle As Integer) As Integer
            Return If(IsDataRow(rowHandle), rowHandle, GridControl.InvalidRowHandle)
        End Function

        ''' <summary>There are no group rows (negative handles), so there is no group value.</summary>
        Public Function GetGroupRowValue(rowHandle As Integer, Optional column As GridColumn = Nothing) As Object
            Return Nothing
        End Function

        Friend Overrides Function MultiSelectEnabled() As Boolean
            Return OptionsSelection.MultiSelect
        End Function

        Friend Overrides Function CheckBoxSelect() As Boolean
            Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End Function

#Region "Master-detail"
        Private Function ChildRows(rowHandle As Integer, relationIndex As Integer) As DataView
            Dim row = TryCast(GetRow(rowHandle), DataRowView)
            If row Is Nothing OrElse GridControl Is Nothing OrElse relationIndex >= GridControl.LevelTree.Nodes.Count Then Return Nothing
            Return row.CreateChildView(GridControl.LevelTree.Nodes(relationIndex).RelationName)
        End Function

        Public Function IsMasterRow(rowHandle As Integer) As Boolean
            ' A row counts as a master row only in the main view and only when the level tree has
            ' at least one node, so ChildRows looks up relations by level node. XtraGrid also
            ' finds details through the relations of a DataSet that has no level nodes.
            Return GridControl IsNot Nothing AndAlso GridControl.MainView Is Me AndAlso GridControl.LevelTree.Nodes.Count > 0 AndAlso IsDataRow(rowHandle)
        End Function

        Public Function IsMasterRowEmpty(rowHandle As Integer) As Boolean
            Dim rows = If(IsMasterRow(rowHandle), ChildRows(rowHandle, 0), Nothing)
            Return rows Is Nothing OrElse rows.Count = 0
        End Function

        ''' <summary>The level's template view, filled with the child rows of the master row.</summary>
        Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
            Dim rows = If(IsMasterRow(rowHandle), ChildRows(rowHandle, relationIndex), Nothing)
            If rows Is Nothing Then Return Nothing
            ' The one template view is returned and refilled on each call, so calls for two master
            ' rows give back the same object. XtraGrid gives each opened master row its own copy
            ' of the pattern view.
            Dim detail = GridControl.LevelTree.Nodes(relationIndex).LevelTemplate
            If detail Is Nothing Then Return Nothing
            detail.DetailList = rows
            detail.SourceRowHandle = rowHandle
            Return detail
        End Function
#End Region

#Region "Mouse"
        ''' <summary>What lies under a point of the grid control: data row, cell, column header.</summary>
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim info As New GridHitInfo
            Dim g = ShownGrid()
            If g Is Nothing Then Return info
            Dim hit = g.HitTest(pt.X, pt.Y)
            If hit.ColumnIndex >= 0 Then info.Column = TryCast(g.Columns(hit.ColumnIndex).Tag, GridColumn)
            Select Case hit.Type
                Case DataGridViewHitTestType.Cell, DataGridViewHitTestType.RowHeader
                    info.RowHandle = hit.RowIndex
                    info.InRow = True
                    info.InRowCell = hit.Type = DataGridViewHitTestType.Cell
                Case DataGridViewHitTestType.ColumnHeader
                    info.InColumn = True
            End Select
            Return info
        End Function

        Friend Sub GridMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Right Then
                Dim hit = CalcHitInfo(e.Location)
                If hit.InRow AndAlso Not IsRowSelected(hit.RowHandle) Then FocusedRowHandle = hit.RowHandle
            End If
            OnMouseDown(e)
        End Sub

        Friend Sub GridMouseUp(e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim hit = CalcHitInfo(e.Location)
            Dim type = If(hit.InRow, GridMenuType.Row, If(hit.InColumn, GridMenuType.Column, GridMenuType.User))
            ' Only the event is raised: the handler's Menu and Allow are never read and no menu of
            ' the grid's own appears, while XtraGrid shows its built-in column header menu where
            ' one applies.
            RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs(hit, type, e.Location))
        End Sub

        Friend Sub GridMouseClick(e As MouseEventArgs)
            Dim hit = CalcHitInfo(e.Location)
            If hit.InRow Then RaiseEvent RowClick(Me, New RowClickEventArgs(e, hit))
            OnClick(New DXMouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta))
        End Sub

        ' The images of the bytes shown, read once per byte array.
        Private Shared ReadOnly Bilder As New Runtime.CompilerServices.ConditionalWeakTable(Of Byte(), Object)

        ''' <summary>The image the bytes hold; Nothing where they hold none.</summary>
        Private Shared Function Bild(daten As Byte()) As Image
            Return CType(Bilder.GetValue(daten, Function(d)
                                                    Try
                                                        Using ms As New IO.MemoryStream(d), i = Image.FromStream(ms)
                                                            Return New Bitmap(i)
                                                        End Using
                                                    Catch ex As Exception
                                                        Return Nothing ' not an image
                                                    End Try
                                                End Function), Image)
        End Function

        Friend Sub GridMouseDoubleClick(e As MouseEventArgs)
            OnDoubleClick(New DXMouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta))
        End Sub

        ''' <summary>Lets RowCellStyle handlers colour a cell before the inner grid paints it; a picture column shows the image.</summary>
        Friend Sub GridCellFormatting(e As DataGridViewCellFormattingEventArgs, column As GridColumn)
            If TypeOf ShownGrid()?.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then
                e.Value = If(TypeOf e.Value Is Byte(), Bild(CType(e.Value, Byte())), TryCast(e.Value, Image))
                e.FormattingApplied = True
            End If
            If RowCellStyleEvent Is Nothing OrElse column Is Nothing OrElse Not IsDataRow(e.RowIndex) Then Return
            Dim a As New AppearanceObject With {.BackColor = e.CellStyle.BackColor, .ForeColor = e.CellStyle.ForeColor, .Font = If(e.CellStyle.Font, Control.DefaultFont)}
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(e.RowIndex, column, e.Value, a))
            ' Only BackColor, ForeColor and Font come back to the cell, so any other appearance
            ' setting that a handler makes is lost, unlike XtraGrid, which applies the whole
            ' appearance.
            e.CellStyle.BackColor = a.BackColor
            e.CellStyle.ForeColor = a.ForeColor
            e.CellStyle.Font = a.Font
        End Sub
#End Region

        Public Sub CloseEditForm()
            CloseEditor()
        End Sub
    End Class

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CheckBoxRowSelect
    End Enum

    Public Enum DetailMode
        [Default]
        Embedded
    End Enum

    Public Enum GridMenuType
        User
        Column
        Row
    End Enum

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsSelection
        Friend Changed As Action
        Private _multiSelect As Boolean
        Public Property MultiSelect As Boolean
            Get
                Return _multiSelect
            End Get
            Set(value As Boolean)
                _multiSelect = value
                Changed?.Invoke()
            End Set
        End Property
        Private _multiSelectMode As GridMultiSelectMode
        Public Property MultiSelectMode As GridMultiSelectMode
            Get
                Return _multiSelectMode
            End Get
            Set(value As GridMultiSelectMode)
                _multiSelectMode = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property ShowCheckBoxSelectorInColumnHeader As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowCheckBoxSelectorInGroupRow As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property EnableGroupRowMenu As Boolean
        Public Property ShowAutoFilterRowItem As Boolean = True
        Public Property ShowGroupSortSummaryItems As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsDetail
        Public Property AllowExpandEmptyDetails As Boolean
        Public Property DetailMode As DetailMode
        Public Property ShowDetailTabs As Boolean = True
    End Class

    Public Class GridOptionsFind
        Public Property AllowFindPanel As Boolean = True
        Public Property ShowSearchNavButtons As Boolean = True
    End Class

    Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer = 500
    End Class

    Public Class GridOptionsPrint
        Public Property UsePrintStyles As Boolean
        Public Property AutoWidth As Boolean = True
    End Class

    Public Class GridViewAppearances
        Public Property Row As New AppearanceObject
        Public Property GroupRow As New AppearanceObject
        Public Property HeaderPanel As New AppearanceObject
        Public Property FooterPanel As New AppearanceObject
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridView
        Inherits Grid.GridView

        Public ReadOnly Property Bands As GridBandCollection
        Public Property BandPanelRowHeight As Integer = -1

        Public Sub New()
            Bands = New GridBandCollection()
        End Sub

        ''' <summary>The columns band by band (bands in VisibleIndex order), then visible columns outside any band.</summary>
        Public Overrides ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Dim result As New List(Of GridColumn)
                For Each b In Bands.AllBands()
                    result.AddRange(b.Columns.Where(Function(c) c.Visible AndAlso Columns.Contains(c)))
                Next
                result.AddRange(MyBase.VisibleColumns.Where(Function(c) Not result.Contains(c)))
                Return result
            End Get
        End Property
    End Class

    Public Class BandedGridColumn
        Inherits GridColumn

        Friend Property OwnerBand As GridBand

        ''' <summary>The column's position in its band.</summary>
        Public ReadOnly Property ColIndex As Integer
            Get
                Return If(OwnerBand Is Nothing, -1, OwnerBand.Columns.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class GridBand
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property VisibleIndex As Integer
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property RowCount As Integer = 1
        Public Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Columns As New BandColumnCollection(Me)
        Public ReadOnly Property Children As New GridBandCollection()
    End Class

    Public Class BandColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)
        Private ReadOnly _band As GridBand
        Friend Sub New(band As GridBand)
            _band = band
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            MyBase.InsertItem(index, item)
            ' Adding a column sets OwnerBand but leaves it in any band that held it before, and
            ' with no RemoveItem override, removing it keeps OwnerBand set. XtraGrid keeps each
            ' banded column in one band only.
            item.OwnerBand = _band
        End Sub
    End Class

    Public Class GridBandCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridBand)
        Public Sub AddRange(bands As GridBand())
            For Each b In bands
                Add(b)
            Next
        End Sub
        ''' <summary>The visible bands in VisibleIndex order, a band with nested bands replaced by those.</summary>
        Friend Iterator Function AllBands() As IEnumerable(Of GridBand)
            For Each b In Me.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                If b.Children.Count = 0 Then
                    Yield b
                Else
                    For Each c In b.Children.AllBands()
                        Yield c
                    Next
                End If
            Next
        End Function
    End Class

End Namespace
