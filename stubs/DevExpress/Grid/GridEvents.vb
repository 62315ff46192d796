' Stands in for DevExpress XtraGrid's event arguments and hit information.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Base

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class

    Public Class ColumnEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public Sub New(column As GridColumn)
            Me.Column = column
        End Sub
    End Class

    ''' <summary>Arguments of the custom-draw events, which this stand-in never raises (the inner grid paints).</summary>
    Public Class CustomDrawEventArgs
        Inherits EventArgs
        Public Property Handled As Boolean
        Public Property Bounds As Rectangle
        Public Property Appearance As New AppearanceObject
        Public Property Cache As GraphicsCache
        Public Property Graphics As Graphics
        Public Property Painter As Object
        Public Property Info As Object
        ''' <summary>
        ''' This draws nothing, where XtraGrid's DefaultDraw paints the element the way the grid
        ''' would without a handler.
        ''' </summary>
        Public Sub DefaultDraw()
        End Sub
    End Class

    Public Class RowCellCustomDrawEventArgs
        Inherits CustomDrawEventArgs
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property CellValue As Object
        Public Property DisplayText As String
        Public Property Cell As Object
    End Class

    Public Class RowObjectCustomDrawEventArgs
        Inherits CustomDrawEventArgs
        Public Property RowHandle As Integer
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class RowClickEventArgs
        Inherits DXMouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property HitInfo As GridHitInfo
        Public Sub New(e As MouseEventArgs, hitInfo As GridHitInfo)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.HitInfo = hitInfo
            RowHandle = hitInfo.RowHandle
        End Sub
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public ReadOnly Property HitInfo As GridHitInfo
        Public ReadOnly Property MenuType As GridMenuType
        Public ReadOnly Property Point As Point
        Public Property Menu As Object
        Public Property Allow As Boolean = True
        Public Sub New(hitInfo As GridHitInfo, menuType As GridMenuType, point As Point)
            Me.HitInfo = hitInfo
            Me.MenuType = menuType
            Me.Point = point
        End Sub
    End Class

    Public Class GridMenuEventArgs
        Inherits EventArgs
        Public Property MenuType As GridMenuType
        Public Property Menu As Object
        Public Property Allow As Boolean = True
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As AppearanceObject
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.Appearance = appearance
        End Sub
    End Class

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property CellValue As Object
        Public Property RepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItem
    End Class

    Public Class ColumnHeaderCustomDrawEventArgs
        Inherits Base.CustomDrawEventArgs
        Public Property Column As GridColumn
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridHitInfo
        Public Property RowHandle As Integer = GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property InRow As Boolean
        Public Property InRowCell As Boolean
        ''' <summary>
        ''' This is Friend, so code outside the assembly cannot read it, while XtraGrid's
        ''' GridHitInfo offers InColumn publicly.
        ''' </summary>
        Friend Property InColumn As Boolean
        ''' <summary>Rows are not grouped in this stand-in.</summary>
        Public ReadOnly Property InGroupRow As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>The cell a CustomDrawCell handler would get.</summary>
    Public Class GridCellInfo
        Public Property CellButtonRect As Rectangle
        Public Property ViewInfo As Object
    End Class

    Public Class GridGroupRowInfo
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property GroupText As String
    End Class

End Namespace
