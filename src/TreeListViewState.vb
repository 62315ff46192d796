Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

''' <summary>
''' Keeps a tree list's expanded nodes and its focused node across a reload of its data source, by
''' the nodes' key field.
''' </summary>
Public Class TreeListViewState

    Private ReadOnly _treeList As TreeList
    ''' <summary>
    ''' Keys of the expanded nodes at every depth of the tree.
    ''' </summary>
    Private ReadOnly _expanded As New List(Of Object)
    Private _focusedKey As Object

    Public Sub New(treeList As TreeList)
        _treeList = treeList
    End Sub

    Public Sub SaveState()
        _expanded.Clear()
        ' The walk is recursive and also visits the children of collapsed nodes, so an expanded
        ' node under a collapsed parent is remembered too.
        SammleAufgeklappte(_treeList.Nodes)
        _focusedKey = If(_treeList.FocusedNode IsNot Nothing, _treeList.FocusedNode.GetValue(_treeList.KeyFieldName), Nothing)
    End Sub

    Public Sub LoadState()
        _treeList.BeginUpdate()
        ' Every node whose key is not in the list gets collapsed, so nodes that are new after the
        ' reload start collapsed; BeginUpdate and EndUpdate hold back redraws until all nodes are
        ' set.
        KlappeAuf(_treeList.Nodes)
        _treeList.EndUpdate()
        If _focusedKey IsNot Nothing Then
            ' When the focused node is gone after the reload, the focus stays where the reload
            ' left it.
            Dim node As TreeListNode = _treeList.FindNodeByKeyID(_focusedKey)
            If node IsNot Nothing Then _treeList.FocusedNode = node
        End If
    End Sub

    Private Sub SammleAufgeklappte(nodes As TreeListNodes)
        For Each node As TreeListNode In nodes
            If node.Expanded Then _expanded.Add(node.GetValue(_treeList.KeyFieldName))
            SammleAufgeklappte(node.Nodes)
        Next
    End Sub

    Private Sub KlappeAuf(nodes As TreeListNodes)
        For Each node As TreeListNode In nodes
            node.Expanded = _expanded.Contains(node.GetValue(_treeList.KeyFieldName))
            KlappeAuf(node.Nodes)
        Next
    End Sub

End Class
