' A user control that shows document entries in the DevExpress tree TreeList2 and draws its
' Version, Titel and Dateiname cells itself. Data arrives either through SqlDataSource1, which the
' parameterless constructor fills asynchronously, or through GetDataTable2, which runs a SQL
' string on a given connection. The mouse-down handler records the clicked node in _klicked_NodeID
' and _klicked_NodeIndex. On a right click it also opens PopupMenu1, after ItemVisible has shown
' or hidden its buttons for the current selection size.
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList

Public Class ucHandbuch

    Private _DBModulName As String
    Private nodeIDsToDelete As New List(Of Integer)

    Private Const ID As String = "ID"
    Private Const PARENT_ID As String = "ParentID"
    ''' <summary>
    ''' Both this and _klicked_NodeIndex are written on left and right clicks that hit a node. A
    ''' click that misses every node keeps the previous values.
    ''' </summary>
    Private _klicked_NodeID As Integer = 0
    Private _klicked_NodeIndex As Integer = 0
    Private _deleteAllNodes As Boolean = True
    Private treeListViewState As TreeListViewState

    Private _Jahr As Integer

    ''' <summary>
    ''' Only this constructor starts the SqlDataSource1 fill. The overload below just stores the
    ''' module name and year before creating the components.
    ''' </summary>
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        SqlDataSource1.FillAsync()
        'Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal DBModulName As String, ByVal Jahr As Integer)

        _DBModulName = DBModulName
        _Jahr = Jahr

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' The adapter opens the connection itself if it is closed and closes it again afterwards. Any
    ''' exception is written to the console and turns into Nothing, so callers must check for
    ''' Nothing before using the table.
    ''' </summary>
    Function GetDataTable2(ByRef _SqlConnection As SqlClient.SqlConnection, _SQL As String) As System.Data.DataTable
        Dim _SqlCommand As New SqlClient.SqlCommand(_SQL, _SqlConnection)
        Dim _SqlDataAdapter As New SqlClient.SqlDataAdapter
        _SqlDataAdapter.SelectCommand = _SqlCommand
        Dim DT As New DataTable

        Try
            _SqlDataAdapter.Fill(DT)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Return Nothing
        End Try


        Return DT

    End Function

    Sub refresh_ModulTree()
        Dim SQL As String
        Dim SqlConnection As SqlClient.SqlConnection
        Dim dt As DataTable
        Dim value As Integer
    End Sub

    Private Sub ucHandbuch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call refresh_ModulTree()

    End Sub
    ''' <summary>
    ''' Handles TreeList2. Columns other than the three named ones keep the default drawing because
    ''' the handler exits before setting Handled.
    ''' </summary>
    Private Sub TreeList1_CustomDrawNodeCell(sender As Object, e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles TreeList2.CustomDrawNodeCell

        If e.Column.FieldName <> "Titel" And e.Column.FieldName <> "Version" And e.Column.FieldName <> "Dateiname" Then Exit Sub


        If e.Column.FieldName = "Version" Then

            Dim VersionUp As String = e.Node.GetValue("VersionUp").ToString
            Dim VersionLo As String = e.Node.GetValue("VersionLo").ToString
            Dim VersionFull As String = String.Empty

            ' Blank parts count as zero, so blank/blank and 0/0 both show an empty cell. For
            ' example, VersionUp "2" with a blank VersionLo shows "2.0".
            If VersionUp.Length = 0 Then VersionUp = "0"
            If VersionLo.Length = 0 Then VersionLo = "0"

            If VersionLo = "0" And VersionUp = "0" Then
                VersionFull = ""
            Else
                VersionFull = VersionUp & "." & VersionLo
            End If

            e.CellText = VersionFull
            Dim rectCell As New Rectangle(e.Bounds.Left, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
            e.Appearance.DrawString(e.Cache, e.CellText, rectCell)
            ' Setting Handled stops the grid from drawing the cell text a second time over the
            ' custom text.
            e.Handled = True

        ElseIf e.Column.FieldName = "Dateiname" Then


            ' This branch draws nothing itself. It appends a marker to the node's Titel value: Art
            ' 1 adds " (RE)", Art 0 adds " (AH)", and any other value changes nothing.
            Dim istArt As String = e.Node.GetValue("Art").ToString
            Dim Titel As String = e.Node.GetValue("Titel").ToString
            ' Cells are redrawn often, so this check keeps the marker from being appended again on
            ' every paint.
            If InStr(Titel, " (AH)") > 0 Or InStr(Titel, " (RE)") > 0 Then Exit Sub

            Select Case istArt

                Case 1

                    e.Node.SetValue("Titel", Titel & " (RE)")
                Case 0

                    e.Node.SetValue("Titel", Titel & " (AH)")

            End Select


        Else

            ' istSichtbar is an index into ImageCollection2. A negative value leaves the Titel
            ' cell to default drawing.
            Dim SichtIndex As Integer = Convert.ToInt16(e.Node.GetValue("istSichtbar"))

            If SichtIndex < 0 Then Exit Sub

            e.Appearance.DrawBackground(e.Cache, e.Bounds)
            ' The 16x16 icon sits 10 px from the left edge and 14 px down. The text rectangle
            ' below starts 35 px in and is 50 px narrower, so the text does not overlap the icon.
            e.Graphics.DrawImage(ImageCollection2.Images(SichtIndex), New System.Drawing.Rectangle(New Point(e.Bounds.Location.X + 10, e.Bounds.Location.Y + 14), New Size(16, 16)))


            Dim rectCell As New Rectangle(e.Bounds.Left + 35, e.Bounds.Y, e.Bounds.Width - 50, e.Bounds.Height)

            e.Appearance.DrawString(e.Cache, e.CellText, rectCell)
            e.Handled = True

        End If



    End Sub
    Private Sub TreeList1_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeList2.MouseDown


        Dim clickedTreeList As TreeList = TryCast(sender, TreeList)
        Dim viewInfo As DevExpress.XtraTreeList.ViewInfo.TreeListViewInfo = clickedTreeList.ViewInfo
        Dim rowInfo As DevExpress.XtraTreeList.ViewInfo.RowInfo = viewInfo.GetRowInfoByPoint(e.Location)
        Dim info As TreeListHitInfo = clickedTreeList.CalcHitInfo(e.Location)
        If e.Button = MouseButtons.Right Then

            If Not info.Node Is Nothing Then
                Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode = info.Node
                Dim index As Integer = clickedTreeList.GetNodeIndex(node)
                _klicked_NodeID = node.Id
                _klicked_NodeIndex = index
            End If

            If Not rowInfo Is Nothing Then

                ' Control.MousePosition is in screen coordinates, which is what ShowPopup needs.
                ' The menu opens over any row, even if no node was hit and the stored IDs are
                ' stale.
                Dim p As Point = Control.MousePosition
                ItemVisible(PopupMenu1, clickedTreeList.Selection.Count > 1)
                PopupMenu1.ShowPopup(p)


            End If

        Else
            If e.Button = MouseButtons.Left Then
                If Not info.Node Is Nothing Then
                    Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode = info.Node
                    Dim index As Integer = clickedTreeList.GetNodeIndex(node)
                    _klicked_NodeID = node.Id
                    _klicked_NodeIndex = index
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Only BarButtonItemLink entries are touched. With more than one node selected, the five
    ''' listed single-item commands are hidden and all other buttons are shown. With a single
    ''' selection, every button is shown again, which undoes any earlier hiding.
    ''' </summary>
    Private Sub ItemVisible(ByRef mypopupmenu As PopupMenu, ByVal istMehrfachauswahl As Boolean)
        'https://documentation.devexpress.com/#WindowsForms/DevExpressXtraBarsBarEmsEmsDevExpressXtraBarsPopupMenuBase_ItemLinkstopic


        For Each link As DevExpress.XtraBars.BarButtonItemLink In mypopupmenu.ItemLinks.OfType(Of BarButtonItemLink)()
            If istMehrfachauswahl = True Then

                Select Case link.Item.Name
                    Case "BarButtonItemNewFolder",
                         "BarButtonItemBearbeiten",
                         "BarButtonItemLöschen",
                         "BarButtonItemNewFile",
                         "BarButtonItemOpen"
                        link.Visible = False
                        Exit Select
                    Case Else
                        link.Visible = True
                        Exit Select
                End Select
            Else
                link.Visible = True
            End If
        Next link

    End Sub
End Class
