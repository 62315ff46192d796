' Stands in for DevExpress XtraBars popup menus and galleries: written from the calls of TELTANOR.
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    ''' <summary>A menu of item links, shown as a ContextMenuStrip whose entries raise the items' ItemClick.</summary>
    Public Class PopupMenuBase
        Inherits Component
        Implements ISupportInitialize

        Private _menu As ContextMenuStrip

        Public Sub New()
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public Property Name As String
        Public Property Manager As BarManager
        Public Property Ribbon As Global.DevExpress.XtraBars.Ribbon.RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        ''' <summary>Shows the menu at a point in screen coordinates.</summary>
        Public Sub ShowPopup(p As Point)
            HidePopup()
            _menu?.Dispose()
            _menu = New ContextMenuStrip()
            For Each link In ItemLinks
                _menu.Items.Add(link.CreateToolStripItem(True))
            Next
            _menu.Show(p)
        End Sub

        Public Sub HidePopup()
            ' Closed only: HidePopup may be called from a click on one of the menu's own entries.
            _menu?.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PopupMenu
        Inherits PopupMenuBase

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>An item showing a gallery inside the ribbon; the gallery settings are layout data only.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarButtonItem

        Public ReadOnly Property Gallery As New Global.DevExpress.XtraBars.Ribbon.Gallery.BaseGallery
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Enum GallerySizeMode
        None
        Vertical
        Both
    End Enum

    Public Class GalleryItem
        Public Property Checked As Boolean
    End Class

    Public Class GalleryItemGroup
        Public ReadOnly Property Items As New List(Of GalleryItem)
    End Class

    ''' <summary>A popup holding a gallery (drop-down of a gallery button).</summary>
    Public Class GalleryDropDown
        Inherits PopupMenu

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Gallery As New Global.DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum ShowScrollBar
        Auto
        Hide
    End Enum

    Public Enum GalleryItemAutoSizeMode
        None
        Both
    End Enum

    ''' <summary>Groups of gallery items with their layout settings; nothing is drawn.</summary>
    Public Class BaseGallery
        Public ReadOnly Property Groups As New List(Of GalleryItemGroup)
        Public Property AllowFilter As Boolean = True
        Public Property AutoFitColumns As Boolean
        Public Property AutoSize As GallerySizeMode
        Public Property ColumnCount As Integer
        Public Property MinimumColumnCount As Integer
        Public Property RowCount As Integer
        Public Property DrawImageBackground As Boolean = True
        Public Property FixedImageSize As Boolean = True
        Public Property ImageSize As Size
        Public Property ItemSize As Size
        Public Property ItemAutoSizeMode As GalleryItemAutoSizeMode
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Property ItemImageLocation As DevExpress.Utils.Locations
        Public Property ShowGroupCaption As Boolean = True
        Public Property ShowItemText As Boolean
        Public Property StretchItems As Boolean
    End Class

    Public Class StandaloneGallery
        Inherits BaseGallery

        Public Property ShowScrollBar As ShowScrollBar
    End Class

End Namespace

Namespace DevExpress.XtraBars.Commands

    Public Class CommandBarGalleryDropDown
        Inherits Ribbon.GalleryDropDown

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>Base of a control command's gallery drop-down button (the spreadsheet ribbon derives from it).</summary>
    Public Class ControlCommandBarButtonGalleryDropDownItem(Of TControl, TCommandId)
        Inherits BarButtonItem
    End Class

End Namespace
