' Stands in for DevExpress XtraBars Ribbon (RibbonForm, RibbonControl, pages, groups, categories): written from the calls of TELTANOR.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        Office2019
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Hidden
    End Enum

    Public Enum RibbonCaptionAlignment
        [Default]
        Right
    End Enum

    Public Enum RibbonPageGroupItemsLayout
        [Default]
        TwoRows
    End Enum

    Public Enum ReduceOperationBehavior
        [Default]
        UntilAvailable
    End Enum

    Public Enum ReduceOperationType
        [Default]
        Gallery
    End Enum

    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' Only stored in this stub, unlike DevExpress, where a RibbonForm merges the assigned
        ''' ribbon into its title bar; here the form keeps its ordinary caption and the ribbon is
        ''' just a control docked at the top.
        ''' </summary>
        Public Property Ribbon As RibbonControl
    End Class

    ''' <summary>A collection that tells its owner when pages, groups or categories come or go.</summary>
    Public Class RibbonCollection(Of T)
        Inherits Collection(Of T)

        Friend Changed As Action

        Public Sub AddRange(items As T())
            For Each x As T In items
                Add(x)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class

    ''' <summary>
    ''' The ribbon, docked at the top: one tab per visible page (its own pages, then the pages of visible
    ''' categories); each tab shows the links of its visible groups as ToolStrip buttons, groups apart.
    ''' </summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private Const RibbonHeight As Integer = 90
        ''' <summary>
        ''' Pages become plain WinForms tabs here, and group captions are never shown because
        ''' Rebuild only puts a separator between groups; the DevExpress ribbon draws each group as
        ''' a captioned box with large and small items.
        ''' </summary>
        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private _selectedPage As RibbonPage
        Private _initialising As Boolean
        Private _building As Boolean

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            Dock = DockStyle.Top
            Items.RaiseClick = Sub(e) RaiseEvent ItemClick(Me, e)
            Pages.Changed = AddressOf Rebuild
            PageCategories.Changed = AddressOf Rebuild
            ExpandCollapseItem.Visibility = BarItemVisibility.Never
            SearchEditItem.Visibility = BarItemVisibility.Never
            Controls.Add(_tabs)
            AddHandler _tabs.SelectedIndexChanged, AddressOf TabChanged
            AddHandler _tabs.MouseClick, Sub(s, e) OnMouseClick(e)
        End Sub

        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property Pages As New RibbonCollection(Of RibbonPage)
        Public ReadOnly Property PageCategories As New RibbonCollection(Of RibbonPageCategory)
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property SearchEditItem As New BarEditItem
        Public Property MaxItemId As Integer
        ''' <summary>
        ''' These options are stored, but nothing in this stub reads them; in DevExpress they change
        ''' the ribbon, for instance AllowKeyTips shows key tips when Alt is pressed.
        ''' </summary>
        Public Property AllowKeyTips As Boolean = True
        Public Property AllowMdiChildButtons As Boolean = True
        Public Property AllowMinimizeRibbon As Boolean = True
        Public Property AllowTrimPageText As Boolean = True
        Public Property OptionsMenuMinWidth As Integer
        Public Property RibbonCaptionAlignment As RibbonCaptionAlignment
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowApplicationButton As DevExpress.Utils.DefaultBoolean
        Public Property ShowDisplayOptionsMenuButton As DevExpress.Utils.DefaultBoolean
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation

        ''' <summary>The page whose tab is open; the first visible page until one is chosen.</summary>
        Public Property SelectedPage As RibbonPage
            Get
                If _selectedPage IsNot Nothing AndAlso _selectedPage.Shown Then Return _selectedPage
                Return VisiblePages().FirstOrDefault()
            End Get
            Set(value As RibbonPage)
                _selectedPage = value
                Dim tab = _tabs.TabPages.Cast(Of TabPage)().FirstOrDefault(Function(t) t.Tag Is value)
                If tab IsNot Nothing Then _tabs.SelectedTab = tab
            End Set
        End Property

        Friend Function VisiblePages() As IEnumerable(Of RibbonPage)
            Return Pages.Concat(PageCategories.SelectMany(Function(c) c.Pages)).Where(Function(p) p.Shown)
        End Function

        ''' <summary>Joins pages, groups and categories to this ribbon and redraws the tabs.</summary>
        Friend Sub Rebuild()
            For Each c In PageCategories
                c.Ribbon = Me
                c.Pages.Changed = AddressOf Rebuild
            Next
            For Each p In Pages.Concat(PageCategories.SelectMany(Function(c) c.Pages))
                p.Ribbon = Me
                For Each g In p.Groups
                    g.Page = p
                Next
            Next
            If _initialising OrElse Not IsHandleCreated Then Return

            _building = True
            _tabs.SuspendLayout()
            Dim oldTabs = _tabs.TabPages.Cast(Of TabPage)().ToList()
            _tabs.TabPages.Clear()
            ' Disposed afterwards: a rebuild may run inside the click of one of their buttons.
            BeginInvoke(Sub() oldTabs.ForEach(Sub(t) t.Dispose()))
            For Each page In VisiblePages()
                Dim strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}
                For Each group In page.Groups.Where(Function(g) g.Visible)
                    If strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator())
                    For Each link In group.ItemLinks
                        strip.Items.Add(link.CreateToolStripItem(False))
                    Next
                Next
                Dim tab As New TabPage(page.Text) With {.Tag = page}
                tab.Controls.Add(strip)
                _tabs.TabPages.Add(tab)
                If page Is SelectedPage Then _tabs.SelectedTab = tab
            Next
            _tabs.ResumeLayout()
            _building = False
        End Sub

        Private Sub TabChanged(sender As Object, e As EventArgs)
            If Not _building AndAlso _tabs.SelectedTab IsNot Nothing Then _selectedPage = CType(_tabs.SelectedTab.Tag, RibbonPage)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        ' The ribbon is as high as its tabs and buttons, whatever size the designer wrote.
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, RibbonHeight, specified)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initialising = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initialising = False
            Rebuild()
        End Sub
    End Class

    Public Class RibbonPage
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Friend Ribbon As RibbonControl

        Public Sub New()
            Groups.Changed = AddressOf Rebuild
        End Sub

        Public Property Name As String
        Public ReadOnly Property Groups As New RibbonCollection(Of RibbonPageGroup)
        Public ReadOnly Property ReduceOperations As New List(Of ReduceOperation)

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Rebuild()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Rebuild()
            End Set
        End Property

        ''' <summary>True when the page has a tab: it is visible and so is its category, if any.</summary>
        Friend ReadOnly Property Shown As Boolean
            Get
                Return Visible AndAlso (Ribbon Is Nothing OrElse
                    Not Ribbon.PageCategories.Any(Function(c) c.Pages.Contains(Me) AndAlso Not c.Visible))
            End Get
        End Property

        Friend Sub Rebuild()
            Ribbon?.Rebuild()
        End Sub
    End Class

    Public Class RibbonPageGroup
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Friend Page As RibbonPage

        Public Sub New()
            ItemLinks = New BarItemLinkCollection With {.Changed = Sub() Page?.Rebuild()}
        End Sub

        Public Property Name As String
        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public Property AllowTextClipping As Boolean = True
        Public Property CaptionButtonVisible As DevExpress.Utils.DefaultBoolean
        Public Property ItemsLayout As RibbonPageGroupItemsLayout

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Page?.Rebuild()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Page?.Rebuild()
            End Set
        End Property
    End Class

    ''' <summary>A set of contextual pages shown only while the category is visible.</summary>
    Public Class RibbonPageCategory
        Inherits Component

        Private _visible As Boolean = True
        Friend Ribbon As RibbonControl

        Public Property Name As String
        ''' <summary>
        ''' Only stored: the tabs of a category show just their page texts, while DevExpress draws
        ''' the category caption as a coloured header above its contextual pages.
        ''' </summary>
        Public Property Text As String
        Public ReadOnly Property Pages As New RibbonCollection(Of RibbonPage)

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Ribbon?.Rebuild()
            End Set
        End Property
    End Class

    ''' <summary>How a page shrinks when narrow; layout data only.</summary>
    Public Class ReduceOperation
        Public Property Behavior As ReduceOperationBehavior
        Public Property GroupName As String
        Public Property ItemLinkIndex As Integer
        Public Property ItemLinksCount As Integer
        Public Property Operation As ReduceOperationType
    End Class

End Namespace
