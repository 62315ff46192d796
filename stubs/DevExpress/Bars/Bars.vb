' Stands in for DevExpress XtraBars (bar items, item links, BarManager): written from the calls of TELTANOR.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' Only two of the library's visibility values; DevExpress also has customizing-only and
    ''' runtime-only ones.
    ''' </summary>
    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
    End Enum

    Public Enum BarDockStyle
        None
        Top
        Bottom
    End Enum

    Public Enum BarCanDockStyle
        None
        Top
        Bottom
    End Enum

    Public Enum CheckBoxVisibility
        None
        BeforeText
    End Enum

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub

        Public ReadOnly Property Item As BarItem
        ''' <summary>The link clicked; Nothing when the click came from PerformClick.</summary>
        Public ReadOnly Property Link As BarItemLink
    End Class

    ''' <summary>
    ''' Stored only: Apply never gives a ToolStrip item an image, so items show without the icons
    ''' DevExpress would draw.
    ''' </summary>
    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
    End Class

    ''' <summary>
    ''' A command. Its links (in ribbon groups, sub menus, popup menus) are shown as ToolStrip items that
    ''' follow Caption, Enabled and Visibility; clicking one raises ItemClick here and on the owner
    ''' (BarManager or RibbonControl).
    ''' </summary>
    Public Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Friend ReadOnly Links As New List(Of BarItemLink)
        Friend Owner As BarItems

        Public Event ItemClick As ItemClickEventHandler
        ' Raised only where a caption shows hyperlinks; this stand-in draws none.
        Public Event HyperlinkClick(sender As Object, e As DevExpress.Utils.HyperlinkClickEventArgs)

        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        ''' <summary>
        ''' Stored only; no ribbon item size or layout follows from it here.
        ''' </summary>
        Public Property RibbonStyle As Ribbon.RibbonItemStyles = Ribbon.RibbonItemStyles.All

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                UpdateShown()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                UpdateShown()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                UpdateShown()
            End Set
        End Property

        ''' <summary>Raises ItemClick as a click on the item would.</summary>
        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        Friend Overridable Sub OnClick(link As BarItemLink)
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
            If Owner IsNot Nothing AndAlso Owner.RaiseClick IsNot Nothing Then Owner.RaiseClick(e)
        End Sub

        Friend Overridable Function CreateLink() As BarItemLink
            Return New BarItemLink(Me)
        End Function

        ''' <summary>
        ''' Links become WinForms ToolStrip items, where DevExpress paints its own bar and ribbon
        ''' elements; in a menu a link is a menu item, elsewhere a button.
        ''' </summary>
        Friend Overridable Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim tsi As ToolStripItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripItem), New ToolStripButton())
            AddHandler tsi.Click, Sub() OnClick(link)
            Return tsi
        End Function

        Friend Overridable Sub Apply(tsi As ToolStripItem, link As BarItemLink)
            tsi.Text = Caption
            tsi.Enabled = Enabled
            tsi.Available = link.Visible AndAlso Visibility <> BarItemVisibility.Never
        End Sub

        ''' <summary>Brings every shown ToolStrip item of this item up to date.</summary>
        Friend Sub UpdateShown()
            For Each link In Links
                link.UpdateShown()
            Next
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Private _down As Boolean

        Public Property ButtonStyle As BarButtonStyle
        ''' <summary>
        ''' ActAsDropDown and DropDownControl are stored only; nothing here ever opens the drop-down
        ''' control.
        ''' </summary>
        Public Property ActAsDropDown As Boolean
        Public Property DropDownControl As PopupMenuBase

        ''' <summary>Pressed state of a check-style button; a click toggles it before ItemClick.</summary>
        Public Property Down As Boolean
            Get
                Return _down
            End Get
            Set(value As Boolean)
                _down = value
                UpdateShown()
            End Set
        End Property

        Friend Overrides Sub OnClick(link As BarItemLink)
            If ButtonStyle = BarButtonStyle.Check Then Down = Not Down
            MyBase.OnClick(link)
        End Sub

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarButtonItemLink(Me)
        End Function

        Friend Overrides Sub Apply(tsi As ToolStripItem, link As BarItemLink)
            MyBase.Apply(tsi, link)
            If TypeOf tsi Is ToolStripButton Then DirectCast(tsi, ToolStripButton).Checked = Down
            If TypeOf tsi Is ToolStripMenuItem Then DirectCast(tsi, ToolStripMenuItem).Checked = Down
        End Sub
    End Class

    ''' <summary>
    ''' Has no checked state here; a click only raises ItemClick, where DevExpress toggles the
    ''' item's check.
    ''' </summary>
    Public Class BarCheckItem
        Inherits BarItem

        Public Property CheckBoxVisibility As CheckBoxVisibility
    End Class

    ''' <summary>
    ''' Shows as a plain button or menu item; the list of strings DevExpress shows is not there.
    ''' </summary>
    Public Class BarListItem
        Inherits BarItem
    End Class

    ''' <summary>An item holding an editor (Edit).</summary>
    Public Class BarEditItem
        Inherits BarItem

        ''' <summary>
        ''' Edit is stored only: the item shows as a plain button or menu item with its caption, not
        ''' as an in-place editor as in DevExpress.
        ''' </summary>
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
    End Class

    ''' <summary>An item whose own links open as a drop-down (sub menu, button group).</summary>
    Public Class BarLinkContainerItem
        Inherits BarItem

        Public Sub New()
            ItemLinks = New BarItemLinkCollection With {.Changed = AddressOf LinksChanged}
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Friend Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim dd As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripDropDownItem), New ToolStripDropDownButton())
            FillDropDown(dd)
            Return dd
        End Function

        Private Sub FillDropDown(dd As ToolStripDropDownItem)
            For Each old In dd.DropDownItems.Cast(Of ToolStripItem)().ToList()
                old.Dispose()
            Next
            For Each l In ItemLinks
                dd.DropDownItems.Add(l.CreateToolStripItem(True))
            Next
        End Sub

        Private Sub LinksChanged()
            For Each link In Links
                For Each dd In link.Shown.OfType(Of ToolStripDropDownItem)()
                    FillDropDown(dd)
                Next
            Next
        End Sub
    End Class

    Public Class BarSubItem
        Inherits BarLinkContainerItem
    End Class

    Public Class SkinBarSubItem
        Inherits BarSubItem
    End Class

    Public Class BarButtonGroup
        Inherits BarLinkContainerItem
    End Class

    ''' <summary>One appearance of an item in a group or menu; Visible hides just this link.</summary>
    Public Class BarItemLink
        Private _visible As Boolean = True
        ' The ToolStrip items currently showing this link.
        Friend ReadOnly Shown As New List(Of ToolStripItem)

        Friend Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                UpdateShown()
            End Set
        End Property

        Friend Function CreateToolStripItem(inMenu As Boolean) As ToolStripItem
            Shown.RemoveAll(Function(t) t.IsDisposed)
            Dim tsi = Item.CreateToolStripItem(Me, inMenu)
            Shown.Add(tsi)
            Item.Apply(tsi, Me)
            Return tsi
        End Function

        Friend Sub UpdateShown()
            Shown.RemoveAll(Function(t) t.IsDisposed)
            For Each tsi In Shown
                Item.Apply(tsi, Me)
            Next
        End Sub
    End Class

    Public Class BarButtonItemLink
        Inherits BarItemLink

        Friend Sub New(item As BarButtonItem)
            MyBase.New(item)
        End Sub

        Public Shadows ReadOnly Property Item As BarButtonItem
            Get
                Return DirectCast(MyBase.Item, BarButtonItem)
            End Get
        End Property
    End Class

    Public Class BarItemLinkCollection
        Inherits Collection(Of BarItemLink)

        ' Set by the owner (ribbon group, container item) to redraw when links come or go.
        Friend Changed As Action

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Dim link = item.CreateLink()
            Add(link)
            Return link
        End Function

        Protected Overrides Sub InsertItem(index As Integer, link As BarItemLink)
            MyBase.InsertItem(index, link)
            link.Item.Links.Add(link)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Item.Links.Remove(Me(index))
            MyBase.RemoveItem(index)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each link In Me
                link.Item.Links.Remove(link)
            Next
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class

    ''' <summary>A link as the designer writes it; adding it to a LinksPersistInfo adds the link.</summary>
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Property Item As BarItem
    End Class

    Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)

        Private ReadOnly _links As BarItemLinkCollection

        Friend Sub New(links As BarItemLinkCollection)
            _links = links
        End Sub

        Public Sub AddRange(infos As LinkPersistInfo())
            For Each info In infos
                Add(info)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, info As LinkPersistInfo)
            MyBase.InsertItem(index, info)
            If info.Item IsNot Nothing Then _links.Add(info.Item)
        End Sub
    End Class

    ''' <summary>The items of a BarManager or RibbonControl; a click on one is passed on to the owner.</summary>
    Public Class BarItems
        Inherits Collection(Of BarItem)

        Friend RaiseClick As Action(Of ItemClickEventArgs)

        Public Sub AddRange(items As BarItem())
            For Each x As BarItem In items
                Add(x)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            item.Owner = Me
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            Items.RaiseClick = Sub(e) RaiseEvent ItemClick(Me, e)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property Form As Control
        Public Property MaxItemId As Integer

        ''' <summary>
        ''' Empty, as is EndInit: nothing is deferred during designer initialization here.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A toolbar of a BarManager; the program's bars carry no links, so it is layout data only.</summary>
    Public Class Bar
        Inherits Component

        ''' <summary>
        ''' Stored only: no bar is ever drawn or docked, so these settings change nothing on screen.
        ''' </summary>
        Public Property BarName As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property DockStyle As BarDockStyle
        Public Property CanDockStyle As BarCanDockStyle
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public ReadOnly Property OptionsBar As New BarOptions
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>The strip at a form edge where a BarManager docks its bars.</summary>
    Public Class BarDockControl
        Inherits Control

        ''' <summary>
        ''' A plain empty control here; it hosts and draws no bars.
        ''' </summary>
        Public Property Manager As BarManager
    End Class

End Namespace
