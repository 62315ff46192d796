' Stands in for DevExpress XtraTreeList: a TreeView inside shows the nodes built from DataSource by KeyFieldName/ParentFieldName.
Imports System.ComponentModel
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Tree As New TreeView
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _initializing As Boolean
        Private _syncing As Boolean
        Private _focusedNode As TreeListNode
        Private ReadOnly _allNodes As New List(Of TreeListNode)

        Public ReadOnly Property Columns As TreeListColumnCollection
        Public ReadOnly Property Nodes As New TreeListNodes(Me, Nothing)
        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"
        Public Property RootValue As Object = 0
        Public Property ImageIndexFieldName As String = ""
        Public Property StateImageList As Object
        Public Property SelectImageList As Object
        Public Property MenuManager As Object
        Public Property FixedLineWidth As Integer
        Public Property HorzScrollStep As Integer
        Public Property MinWidth As Integer
        Public Property TreeLevelWidth As Integer
        ''' <summary>
        ''' These option objects, like the image-list, scroll, width and menu properties above, are
        ''' only stored. Apart from StateImageList, nothing in this stub reads them, so setting them
        ''' changes nothing on screen, whereas in DevExpress they drive the control's behaviour and
        ''' look.
        ''' </summary>
        Public Property OptionsBehavior As New TreeListOptionsBehavior
        Public Property OptionsCustomization As New TreeListOptionsCustomization
        Public Property OptionsDragAndDrop As New TreeListOptionsDragAndDrop
        Public Property OptionsMenu As New TreeListOptionsMenu
        Public Property OptionsView As New TreeListOptionsView
        Public ReadOnly Property ViewInfo As ViewInfo.TreeListViewInfo

        Public Event GetStateImage As EventHandler(Of GetStateImageEventArgs)
        Public Event BeforeDragNode As EventHandler(Of BeforeDragNodeEventArgs)
        ' Raised only where the stand-in itself draws, i.e. never: the inner TreeView paints the nodes.
        Public Event CustomDrawNodeCell As EventHandler(Of CustomDrawNodeCellEventArgs)

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            ViewInfo = New ViewInfo.TreeListViewInfo(Me)
            Tree.Dock = DockStyle.Fill
            Tree.HideSelection = False
            Controls.Add(Tree)
            AddHandler Tree.AfterSelect, Sub(s, e) If Not _syncing Then _focusedNode = TryCast(e.Node?.Tag, TreeListNode)
            AddHandler Tree.MouseDown, Sub(s, e)
                                           Dim n = Tree.GetNodeAt(e.Location)
                                           If n IsNot Nothing Then Tree.SelectedNode = n
                                           OnMouseDown(e)
                                       End Sub
            AddHandler Tree.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler Tree.MouseClick, Sub(s, e) OnMouseClick(e)
            AddHandler Tree.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Tree.DragEnter, Sub(s, e) OnDragEnter(e)
            AddHandler Tree.DragOver, Sub(s, e) OnDragOver(e)
            AddHandler Tree.DragDrop, Sub(s, e) OnDragDrop(e)
            AddHandler Tree.ItemDrag, AddressOf TreeItemDrag
            AddHandler Tree.AfterExpand, Sub(s, e) CType(e.Node.Tag, TreeListNode).ExpandedChanged(True)
            AddHandler Tree.AfterCollapse, Sub(s, e) CType(e.Node.Tag, TreeListNode).ExpandedChanged(False)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RefreshDataSource()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                RefreshDataSource()
            End Set
        End Property

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                Tree.AllowDrop = value
            End Set
        End Property

        Private Function List() As IList
            Return If(_dataSource Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList))
        End Function

        Private Function FieldProperty(fieldName As String) As PropertyDescriptor
            Dim l = List()
            If l Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return ListBindingHelper.GetListItemProperties(l).Find(fieldName, True)
        End Function

        Friend Function GetFieldValue(record As Object, fieldName As String) As Object
            Dim p = FieldProperty(fieldName)
            Return If(p Is Nothing OrElse record Is Nothing, Nothing, p.GetValue(record))
        End Function

        Friend Sub SetFieldValue(record As Object, fieldName As String, value As Object)
            Dim p = FieldProperty(fieldName)
            If p Is Nothing OrElse record Is Nothing Then Return
            p.SetValue(record, If(value, DBNull.Value))
            If TypeOf record Is IEditableObject Then CType(record, IEditableObject).EndEdit()
        End Sub

#Region "Building the nodes"
        ''' <summary>Rebuilds every node from the data source, keeping expanded and focused nodes by key.</summary>
        Public Sub RefreshDataSource()
            If _initializing Then Return
            Dim expanded = New HashSet(Of String)(_allNodes.Where(Function(n) n.Expanded).Select(Function(n) n.Key))
            Dim focusedKey = _focusedNode?.Key
            _allNodes.Clear()
            Nodes.ClearItems()
            Dim l = List()
            If l IsNot Nothing Then
                For i = 0 To l.Count - 1
                    _allNodes.Add(New TreeListNode(Me, i, l(i)))
                Next
            End If
            Dim byKey As New Dictionary(Of String, TreeListNode)
            For Each n In _allNodes
                byKey(n.Key) = n
            Next
            Dim rootText = KeyText(RootValue)
            For Each n In SortNodes(_allNodes)
                Dim parentKey = KeyText(GetFieldValue(n.Record, ParentFieldName))
                Dim parent As TreeListNode = Nothing
                If parentKey <> rootText AndAlso byKey.TryGetValue(parentKey, parent) AndAlso parent IsNot n Then
                    parent.Nodes.AddItem(n)
                Else
                    Nodes.AddItem(n)
                End If
            Next
            _syncing = True
            Try
                Tree.BeginUpdate()
                ' The state image list becomes the TreeView's own node image list, and the index
                ' from GetStateImage is used as both image and selected image. DevExpress draws
                ' the state image as a separate icon beside the select image, and SelectImageList
                ' is never used here.
                Tree.ImageList = TryCast(StateImageList, ImageList)
                Tree.Nodes.Clear()
                For Each n In Nodes
                    Tree.Nodes.Add(BuildTreeNode(n))
                Next
                For Each n In _allNodes.Where(Function(x) expanded.Contains(x.Key))
                    n.Expanded = True
                Next
                Tree.EndUpdate()
            Finally
                _syncing = False
            End Try
            Dim focus As TreeListNode = Nothing
            If focusedKey IsNot Nothing Then byKey.TryGetValue(focusedKey, focus)
            FocusedNode = If(focus, Nodes.FirstNode)
        End Sub

        Friend Shared Function KeyText(value As Object) As String
            Return If(value Is Nothing OrElse value Is DBNull.Value, "", Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
        End Function

        ''' <summary>Records in the order of the sorted columns (SortIndex), else in data source order.</summary>
        Private Function SortNodes(nodes As List(Of TreeListNode)) As IEnumerable(Of TreeListNode)
            Dim sortCols = Columns.Where(Function(c) c.SortIndex >= 0).OrderBy(Function(c) c.SortIndex).ToList()
            If sortCols.Count = 0 Then Return nodes
            Dim sorted = nodes.ToList()
            sorted.Sort(Function(a, b)
                            For Each c In sortCols
                                Dim r = CompareValues(a.GetValue(c), b.GetValue(c))
                                If r <> 0 Then Return If(c.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, -r, r)
                            Next
                            Return a.Id.CompareTo(b.Id)
                        End Function)
            Return sorted
        End Function

        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim aNull = a Is Nothing OrElse a Is DBNull.Value, bNull = b Is Nothing OrElse b Is DBNull.Value
            If aNull OrElse bNull Then Return If(aNull, 0, 1) - If(bNull, 0, 1)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
        End Function

        Private Function BuildTreeNode(n As TreeListNode) As TreeNode
            Dim t As New TreeNode(NodeText(n)) With {.Tag = n}
            n.TreeNode = t
            Dim e As New GetStateImageEventArgs(n)
            RaiseEvent GetStateImage(Me, e)
            If e.NodeImageIndex >= 0 Then
                t.ImageIndex = e.NodeImageIndex
                t.SelectedImageIndex = e.NodeImageIndex
            End If
            For Each c In n.Nodes
                t.Nodes.Add(BuildTreeNode(c))
            Next
            Return t
        End Function

        ''' <summary>The display texts of the visible columns, side by side.</summary>
        Friend Function NodeText(n As TreeListNode) As String
            Dim cols = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
            Return String.Join("   ", cols.Select(Function(c) n.GetDisplayText(c)).Where(Function(s) s <> ""))
        End Function
#End Region

#Region "Nodes"
        Public Property FocusedNode As TreeListNode
            Get
                Return _focusedNode
            End Get
            Set(value As TreeListNode)
                _focusedNode = value
                _syncing = True
                Tree.SelectedNode = value?.TreeNode
                _syncing = False
            End Set
        End Property

        Public Function FindNodeByID(id As Integer) As TreeListNode
            Return _allNodes.FirstOrDefault(Function(n) n.Id = id)
        End Function

        Public Function FindNodeByKeyID(key As Object) As TreeListNode
            Return _allNodes.FirstOrDefault(Function(n) n.Key = KeyText(key))
        End Function

        ''' <summary>The node's position among the visible nodes from the top, -1 when it is hidden in a collapsed parent.</summary>
        Public Function GetNodeIndex(node As TreeListNode) As Integer
            ' Counts the node's position among all visible nodes from the top, whereas
            ' DevExpress's GetNodeIndex gives the node's index inside the collection that holds
            ' it.
            Dim i = 0
            For Each n In VisibleNodes(Nodes)
                If n Is node Then Return i
                i += 1
            Next
            Return -1
        End Function

        Private Iterator Function VisibleNodes(level As TreeListNodes) As IEnumerable(Of TreeListNode)
            For Each n In level
                Yield n
                If n.Expanded Then
                    For Each c In VisibleNodes(n.Nodes)
                        Yield c
                    Next
                End If
            Next
        End Function

        Public Function GetDataRecordByNode(node As TreeListNode) As Object
            Return node?.Record
        End Function

        Public Function GetRowCellValue(node As TreeListNode, column As TreeListColumn) As Object
            Return node?.GetValue(column)
        End Function

        ''' <summary>Removes the node and its record from the data source.</summary>
        Public Sub DeleteNode(node As TreeListNode)
            ' Only this node's record is removed. Its children keep their records, and once the
            ' refresh finds no node for their parent key they show up as root nodes, whereas
            ' DevExpress deletes a node together with its children.
            If node Is Nothing Then Return
            If TypeOf node.Record Is DataRowView Then
                CType(node.Record, DataRowView).Delete()
            Else
                List()?.Remove(node.Record)
            End If
            RefreshDataSource()
        End Sub

        ''' <summary>The selected nodes: the focused node (one node is selected at a time).</summary>
        Public ReadOnly Property Selection As List(Of TreeListNode)
            Get
                Return If(_focusedNode Is Nothing, New List(Of TreeListNode), New List(Of TreeListNode) From {_focusedNode})
            End Get
        End Property

        Public Sub BeginUpdate()
            Tree.BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            Tree.EndUpdate()
        End Sub

        Public Sub ExpandAll()
            Tree.ExpandAll()
        End Sub

        ' Both change many nodes at once inside one update: Mono's TreeView scrolls its window for each node otherwise,
        ' and that scroll can wait for ever for an X event while the tree is not shown.
        Public Sub CollapseAll()
            Tree.BeginUpdate()
            For Each n In _allNodes
                n.Expanded = False
            Next
            Tree.EndUpdate()
        End Sub

        ''' <summary>Expands the nodes from the root level down to the level (0: the root nodes); deeper nodes stay as they are.</summary>
        Public Sub ExpandToLevel(level As Integer)
            Tree.BeginUpdate()
            For Each n In _allNodes.Where(Function(x) x.Level <= level)
                n.Expanded = True
            Next
            Tree.EndUpdate()
        End Sub

        Public Function CalcHitInfo(pt As Point) As TreeListHitInfo
            Dim t = Tree.GetNodeAt(pt)
            Return New TreeListHitInfo With {.Node = TryCast(t?.Tag, TreeListNode)}
        End Function
#End Region

#Region "Dragging"
        Private Sub TreeItemDrag(sender As Object, e As ItemDragEventArgs)
            Dim node = TryCast(CType(e.Item, TreeNode).Tag, TreeListNode)
            Dim args As New BeforeDragNodeEventArgs(node)
            RaiseEvent BeforeDragNode(Me, args)
            If args.CanDrag Then Tree.DoDragDrop(node, DragDropEffects.Move Or DragDropEffects.Copy)
        End Sub

        ''' <summary>Where a drop lands: the node under the mouse, as a child of it.</summary>
        Public Function GetDXDragEventArgs(e As DragEventArgs) As DXDragEventArgs
            ' The result is always AsChild, or None away from the nodes. DevExpress also reports
            ' Before and After from where the mouse sits on the target row, and this enum lacks
            ' those values.
            Dim target = CalcHitInfo(PointToClient(New Point(e.X, e.Y))).Node
            Return New DXDragEventArgs(target, If(target Is Nothing, DragInsertPosition.None, DragInsertPosition.AsChild))
        End Function
#End Region

        Public Sub SaveLayoutToXml(path As String)
            ' Writes a small layout of its own with five attributes per column, not DevExpress's
            ' layout XML, so RestoreLayoutFromXml can read only files written here.
            Dim doc As New XElement("Layout",
                From c In Columns Select New XElement("Column",
                    New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName),
                    New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width),
                    New XAttribute("SortIndex", c.SortIndex)))
            doc.Save(path)
        End Sub

        Public Sub RestoreLayoutFromXml(path As String)
            For Each x In XElement.Load(path).Elements("Column")
                Dim c = If(Columns.ColumnByName(CStr(x.@Name)), Columns.ColumnByFieldName(CStr(x.@FieldName)))
                If c Is Nothing Then Continue For
                c.VisibleIndex = CInt(x.@VisibleIndex)
                c.Width = CInt(x.@Width)
                c.SortIndex = CInt(x.@SortIndex)
            Next
            RefreshDataSource()
        End Sub

        Friend Sub ColumnsChanged()
            If _initializing Then Return
            For Each n In _allNodes
                If n.TreeNode IsNot Nothing Then n.TreeNode.Text = NodeText(n)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            RefreshDataSource()
        End Sub
    End Class

    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class TreeListOptionsCustomization
        Public Property AllowSort As Boolean = True
    End Class

    Public Class TreeListOptionsDragAndDrop
        Public Property DragNodesMode As DragNodesMode
        Public Property DropNodesMode As DropNodesMode
    End Class

    Public Class TreeListOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableNodeMenu As Boolean = True
    End Class

    Public Class TreeListOptionsView
        Public Property ShowIndentAsRowStyle As Boolean
    End Class

    Public Enum DragNodesMode
        None
        Multiple
    End Enum

    Public Enum DropNodesMode
        [Default]
        Advanced
    End Enum

    Public Enum DragInsertPosition
        None
        AsChild
    End Enum

    ''' <summary>The drag source the designer names for the tree's drag-and-drop behaviour.</summary>
    Public Class TreeListDragDropSource
    End Class

    Public Class TreeListHitInfo
        Public Property Node As TreeListNode
    End Class

    Public Class GetStateImageEventArgs
        Inherits EventArgs
        Public ReadOnly Property Node As TreeListNode
        Public Property NodeImageIndex As Integer = -1
        Public Sub New(node As TreeListNode)
            Me.Node = node
        End Sub
    End Class

    Public Class BeforeDragNodeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Node As TreeListNode
        Public Property CanDrag As Boolean = True
        Public Sub New(node As TreeListNode)
            Me.Node = node
        End Sub
    End Class

    Public Class CustomDrawNodeCellEventArgs
        Inherits EventArgs
        Public Property Node As TreeListNode
        Public Property Column As TreeListColumn
        Public Property CellValue As Object
        Public Property CellText As String
        Public Property Appearance As New AppearanceObject
        Public Property Bounds As Rectangle
        Public Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public Property Graphics As Graphics
        Public Property Handled As Boolean
    End Class

    Public Class DXDragEventArgs
        Inherits EventArgs
        Public ReadOnly Property TargetNode As TreeListNode
        Public ReadOnly Property DragInsertPosition As DragInsertPosition
        Public Sub New(targetNode As TreeListNode, position As DragInsertPosition)
            Me.TargetNode = targetNode
            DragInsertPosition = position
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    Public Class TreeListNode
        Friend TreeNode As TreeNode
        Private _expanded As Boolean

        Public ReadOnly Property TreeList As TreeList
        ''' <summary>The position of the node's record in the data source.</summary>
        Public ReadOnly Property Id As Integer
        Public ReadOnly Property Nodes As TreeListNodes
        Friend Property ParentNode As TreeListNode
        Friend ReadOnly Property Record As Object

        Friend Sub New(owner As TreeList, id As Integer, record As Object)
            TreeList = owner
            Me.Id = id
            Me.Record = record
            Nodes = New TreeListNodes(owner, Me)
            Key = TreeList.KeyText(owner.GetFieldValue(record, owner.KeyFieldName))
        End Sub

        ''' <summary>The key field's value as text, kept from when the node was built.</summary>
        Friend ReadOnly Property Key As String

        Friend ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                If TreeNode IsNot Nothing AndAlso TreeNode.IsExpanded <> value Then
                    If value Then TreeNode.Expand() Else TreeNode.Collapse(True)
                End If
            End Set
        End Property

        Friend Sub ExpandedChanged(value As Boolean)
            _expanded = value
        End Sub

        ''' <summary>The value of a column given as TreeListColumn, field name or column index.</summary>
        Default Public Property Item(column As Object) As Object
            Get
                Return GetValue(column)
            End Get
            Set(value As Object)
                SetValue(column, value)
            End Set
        End Property


        Public Function GetValue(column As Object) As Object
            Return TreeList.GetFieldValue(Record, FieldOf(column))
        End Function

        Public Sub SetValue(column As Object, value As Object)
            TreeList.SetFieldValue(Record, FieldOf(column), value)
            If TreeNode IsNot Nothing Then TreeNode.Text = TreeList.NodeText(Me)
        End Sub

        Public Function GetDisplayText(column As Object) As String
            Dim v = GetValue(column)
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            Dim c = TryCast(column, TreeListColumn)
            Return If(c Is Nothing, v.ToString(), c.Format.GetDisplayText(v))
        End Function

        Private Function FieldOf(column As Object) As String
            If TypeOf column Is Integer Then column = TreeList.Columns(CInt(column))
            Return If(TypeOf column Is TreeListColumn, CType(column, TreeListColumn).FieldName, CStr(column))
        End Function
    End Class

    Public Class TreeListNodes
        Implements IEnumerable(Of TreeListNode)

        Private ReadOnly _items As New List(Of TreeListNode)
        Private ReadOnly _parent As TreeListNode
        Public ReadOnly Property TreeList As TreeList

        Friend Sub New(owner As TreeList, parent As TreeListNode)
            TreeList = owner
            _parent = parent
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As TreeListNode
            Get
                Return _items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Friend ReadOnly Property FirstNode As TreeListNode
            Get
                Return _items.FirstOrDefault()
            End Get
        End Property

        Friend Sub AddItem(node As TreeListNode)
            node.ParentNode = _parent
            _items.Add(node)
        End Sub

        Friend Sub ClearItems()
            _items.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of TreeListNode) Implements IEnumerable(Of TreeListNode).GetEnumerator
            Return _items.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListColumn
        Private _visibleIndex As Integer = -1
        Friend Owner As TreeList

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property SortIndex As Integer = -1
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Public Property Format As New FormatInfo

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = If(value < 0, -1, value)
                Owner?.ColumnsChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(Not value, -1, If(Owner Is Nothing, 0, Owner.Columns.Where(Function(c) c.Visible).Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max()))
            End Set
        End Property
    End Class

    Public Class TreeListColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListColumn)
        Private ReadOnly _owner As TreeList

        Friend Sub New(owner As TreeList)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As TreeListColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Function ColumnByName(name As String) As TreeListColumn
            Return Me.FirstOrDefault(Function(c) c.Name = name)
        End Function

        Public Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TreeListColumn)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.ColumnsChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.ViewInfo

    Public Class TreeListViewInfo
        Private ReadOnly _owner As TreeList
        Friend Sub New(owner As TreeList)
            _owner = owner
        End Sub

        ''' <summary>The row under a point, Nothing where there is no node.</summary>
        Public Function GetRowInfoByPoint(pt As Point) As RowInfo
            Dim node = _owner.CalcHitInfo(pt).Node
            Return If(node Is Nothing, Nothing, New RowInfo With {.Node = node, .Bounds = node.TreeNode.Bounds})
        End Function
    End Class

    Public Class RowInfo
        Public Property Node As Nodes.TreeListNode
        Public Property Bounds As Rectangle
    End Class

End Namespace
