' Shows, for one year and one module, a tree of nodes from the Baum table and a grouped grid of
' individual work papers from IND_Handbuch. load_Jahre fills the year combo; anzeigeLaden then
' refills tree and grid for the selected year and module (_ModulName) and restores the grid layout
' from AH3.xml in the user path. Mouse and popup handlers store the clicked tree node or grid row
' handle in fields, and AHImport, APUmbenennen and APLöschen read those fields afterwards, so the
' click must come before the menu action. Double clicks build a work-paper object, write its file
' and open it in a Word, Excel or PDF viewer depending on its file type, while tree expansion is
' saved before refills and restored after them through one TreeListViewState.
Imports System.Windows.Forms.ListView
Imports Devexpress.Utils
Imports DevExpress.XtraBars
Imports System.IO
Imports System.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.Pdf
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls


Public Class ucArbeitsplatzHandbuch
    ''' <summary>
    ''' Starts True and is cleared only at the end of load_Jahre.
    ''' </summary>
    Dim _loading As Boolean = True
    ''' <summary>
    ''' Module key used for both tree and grid queries; the refresh_ModulTree overloads that take a
    ''' name overwrite it.
    ''' </summary>
    Dim _ModulName As String = "BILMOG_JAP"
    ''' <summary>
    ''' Grid row handle recorded by GridView1_PopupMenuShowing and read by APUmbenennen and
    ''' APLöschen; it is reset to -1 on each popup and stays -1 when a group row was hit.
    ''' </summary>
    Private _klickedHandle As Integer = -1
    Private _relationIndex As Integer = -1
    Private _detailID As Integer = -1
    Dim _helper As RefreshHelper
    Dim downHitInfo As GridHitInfo = Nothing
    Private myFiles() As String
    ''' <summary>
    ''' Set on both left and right mouse down in the tree, unlike _KlickedNode, which only a right
    ''' click sets.
    ''' </summary>
    Private _klicked_NodeID As Integer = 0
    Private _klicked_NodeIndex As Integer = 0
    Private _meineAntwort As Boolean = False
    Dim DateiNameTreelist As String = "TLL2024_11.xml"
    ''' <summary>
    ''' Created in the Load handler, so the save/restore methods below need Load to have run first.
    ''' </summary>
    Private myTreeListViewState As TreeListViewState

    Private _Jahr As String

    ''' <summary>
    ''' Last right-clicked tree node; AHImport passes it to the import dialog.
    ''' </summary>
    Private _KlickedNode As DevExpress.XtraTreeList.Nodes.TreeListNode

    Public meineArbeitshilfenausModulIND As New List(Of ArbeitspapierModulIND)

    ''' <summary>
    ''' Fills the year combo from the distinct Jahr values in Baum and selects the first, then marks
    ''' loading as finished.
    ''' </summary>
    Sub load_Jahre()

        Dim Constr As String
        Constr = Settings.Default.TELTANOR_ConnectionString
        Dim Sqlstring As String
        Sqlstring = " select Distinct Jahr from Baum order by Jahr DESC"

        Try
            Using SQLConnection As New SqlConnection(Constr)
                SQLConnection.Open()

                Using sqlcommand As New SqlCommand(Sqlstring, SQLConnection)
                    Dim sMDReader As SqlDataReader = sqlcommand.ExecuteReader()
                    If sMDReader.HasRows Then
                        While sMDReader.Read()

                            ' The column is read as a 16-bit integer, so each year is added to the
                            ' combo as its decimal text, e.g. "2024".
                            Me.ComboBoxEditJahr.Properties.Items.Add(sMDReader.GetInt16(0).ToString)
                        End While

                    End If
                    sMDReader.Close()
                End Using
                SQLConnection.Close()
            End Using


        Catch ex As Exception
            ' Any failure in connecting or reading only shows this message; the combo keeps
            ' whatever items were added before the failure.
            MsgBox("Fehler beim Auslesen des Mandanten")

        End Try

        ' Because the query sorts descending, index 0 is the newest year.
        Me.ComboBoxEditJahr.SelectedIndex = 0
        _loading = False
    End Sub

    ''' <summary>
    ''' Writes the current grid layout to AH3.xml, the same file anzeigeLaden restores from; errors
    ''' only go to the console.
    ''' </summary>
    Sub save_Grid_Status()

        Try
            GridView1.SaveLayoutToXml(QSSUSERpathList & "\" & "AH3.xml")
        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
        End Try

    End Sub

    Public Sub Hide_Popup()

        Me.PopupMenu1.HidePopup()
    End Sub

    Sub save_Tree_Status()

        myTreeListViewState.SaveState()
    End Sub

    ''' <summary>
    ''' Like restore_Tree_Status, this loads the tree's saved view state, not a grid layout.
    ''' </summary>
    Sub restore_Grid_Status()

        myTreeListViewState.LoadState()
    End Sub

    Sub restore_Tree_Status()

        myTreeListViewState.LoadState()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Full reload: tree first (with its own state save/restore), then the grid rows for the
    ''' combo's year and _ModulName, then the grid layout.
    ''' </summary>
    Sub anzeigeLaden()

        ' The helper's view info is saved before the refill and loaded again at the end, so it
        ' brackets both data fills.
        If Not _helper Is Nothing Then _helper.SaveViewInfo()
        refresh_ModulTree(_ModulName)

        Me.IND_HandbuchTableAdapter.ClearBeforeFill = True
        ' ClearBeforeFill drops the old rows, so the table holds only the rows for this year and
        ' module.
        Me.IND_HandbuchTableAdapter.Fill(Me.TELTANORDataSet.IND_Handbuch, Me.ComboBoxEditJahr.Text, _ModulName)

        GridView1.ExpandAllGroups()

        Try
            If IO.File.Exists(QSSUSERpathList & "\" & "AH3.xml") Then

                ' BeginUpdate/EndUpdate keep the grid from repainting during the restore, and
                ' Finally ends the update even if the restore throws.
                GridView1.BeginUpdate()
                Try
                    GridView1.RestoreLayoutFromXml(QSSUSERpathList & "\" & "AH3.xml")
                Finally
                    GridView1.EndUpdate()
                End Try

            Else
                ' First run without a layout file: default widths are set and saved at once, so
                ' later loads take the restore branch.
                colDocument_Index.Width = 200
                colArt.BestFit()
                colEndung.BestFit()
                GridView1.SaveLayoutToXml(QSSUSERpathList & "\" & "AH3.xml")
            End If

        Catch ex As Exception
        End Try

        If Not _helper Is Nothing Then _helper.LoadViewInfo()

    End Sub

    ''' <summary>
    ''' Passes the year as the combo text, whereas the other overloads convert it with CInt; it
    ''' neither saves nor restores tree state.
    ''' </summary>
    Sub refresh_ModulTree()
        Me.BaumTableAdapter.FillByModulJahr(Me.TELTANORDataSet.Baum, _ModulName, Me.ComboBoxEditJahr.Text)
        Me.TreeList1.RefreshDataSource()
    End Sub
    ''' <summary>
    ''' Sets the module and fills the tree for an explicit year without touching the saved tree
    ''' state.
    ''' </summary>
    Sub refresh_ModulTree(ByVal DBModulName As String, ByVal Jahr As String)

        _ModulName = DBModulName
        Me.BaumTableAdapter.FillByModulJahr(Me.TELTANORDataSet.Baum, DBModulName, CInt(Jahr))

        Me.TreeList1.RefreshDataSource()
    End Sub

    ''' <summary>
    ''' Saves expansion state, refills for the combo's year, expands the top level and then
    ''' reapplies the saved state; CInt throws if the combo text is not a number.
    ''' </summary>
    Sub refresh_ModulTree(ByVal DBModulName As String)
        _ModulName = DBModulName
        save_Tree_Status()
        Me.BaumTableAdapter.FillByModulJahr(Me.TELTANORDataSet.Baum, DBModulName, CInt(Me.ComboBoxEditJahr.Text))
        Me.TreeList1.RefreshDataSource()
        Me.TreeList1.ExpandToLevel(0)
        restore_Tree_Status()
    End Sub

    Private Sub TreeList1_GetStateImage(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.GetStateImageEventArgs) Handles TreeList1.GetStateImage
        ' The state image of each node is the integer in its Icon column.
        e.NodeImageIndex = CInt(e.Node.GetValue(colIcon))
    End Sub

    ''' <summary>
    ''' Sets grid fonts, heights and column widths, then creates the tree state object and applies
    ''' any saved tree state.
    ''' </summary>
    Private Sub ucArbeitsplatzHandbuch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myFontFamily As New System.Drawing.FontFamily("Verdana")
        Dim GroupRowFont As New Font(myFontFamily, 10, FontStyle.Bold)
        Dim DetailRowFont As New Font(myFontFamily, 10, FontStyle.Regular)
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.FocusRectStyle = DrawFocusRectStyle.RowFocus
        Me.GridView1.OptionsBehavior.Editable = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.FocusRectStyle = DrawFocusRectStyle.RowFocus

        Me.GridView1.RowHeight = 32
        Me.GridView1.GroupRowHeight = 20
        Me.GridView1.Appearance.GroupRow.Font = GroupRowFont

        Me.GridView1.Appearance.Row.Font = DetailRowFont
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 20
        Me.GridView1.Appearance.HeaderPanel.Font = GroupRowFont

        Me.GridView1.OptionsView.ShowGroupPanel = False

        ' Third assignment of these options; this one is last, so the grid ends up read-only with
        ' a row focus rectangle.
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.FocusRectStyle = DrawFocusRectStyle.RowFocus

        colDateiname.Width = 1200
        colDocument_Index.Width = 100
        colArt.Width = 30
        colEndung.Width = 30

        ' Must come before restore_Grid_Status, which loads state through this object.
        myTreeListViewState = New TreeListViewState(TreeList1)
        restore_Grid_Status()
        Me.Refresh()
    End Sub

    Sub CollapseAllNodesinTreelist()
        Me.TreeList1.CollapseAll()
        ' Saving right after collapsing makes the next restore keep the collapsed view.
        Me.myTreeListViewState.SaveState()
    End Sub

    Sub ExpandAllNodesinTreelist()
        Me.TreeList1.ExpandToLevel(0)
        Me.myTreeListViewState.SaveState()
    End Sub

    ''' <summary>
    ''' Records the node under the cursor; on a right click over a row it may also open the
    ''' workplace menu from frmStart.
    ''' </summary>
    Private Sub TreeList1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeList1.MouseDown


        ' Variable, der wir den Sender zuweisen
        Dim tree As TreeList = TryCast(sender, TreeList)

        ' virtuelle Sicht 
        Dim v As DevExpress.XtraTreeList.ViewInfo.TreeListViewInfo = tree.ViewInfo

        Dim r As DevExpress.XtraTreeList.ViewInfo.RowInfo = v.GetRowInfoByPoint(e.Location)

        Dim c As TreeListHitInfo = tree.CalcHitInfo(e.Location)
        If e.Button = MouseButtons.Right Then
            If Not (c.Node Is Nothing) Then
                Dim i As Integer
                i = tree.GetNodeIndex(c.Node)
                _klicked_NodeID = c.Node.Id
                _klicked_NodeIndex = i
                _KlickedNode = c.Node

            End If

            If Not (r Is Nothing) Then 'if clicking on a empty space does nothing

                Dim myPoint As Point = MousePosition
                ' The menu opens only when the node's Dokumente value is 0; nodes with any other
                ' value get no popup.
                If CInt(tree.GetRowCellValue(c.Node, colDokumente)) = 0 Then
                    Try
                        ' Failures while showing the popup are ignored.
                        frmStart.PopupMenuVerwaltungArbeitsplatz.ShowPopup(myPoint)

                    Catch ex As Exception
                    End Try
                Else

                End If

            End If
        Else

            If e.Button = MouseButtons.Left Then
                If Not (c.Node Is Nothing) Then
                    Dim i As Integer
                    i = tree.GetNodeIndex(c.Node)
                    _klicked_NodeID = c.Node.Id
                    _klicked_NodeIndex = i
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the import dialog modally with the current module, year and right-clicked node, then
    ''' reloads everything and lets frmStart refresh its own tree for the module.
    ''' </summary>
    Sub AHImport()
        Dim frmHandbuchAPNeu1 As New frmHandbuchAPNeu(_ModulName, Me.ComboBoxEditJahr.Text, _KlickedNode)
        frmHandbuchAPNeu1.ShowDialog()
        save_Tree_Status()

        anzeigeLaden()
        Me.TreeList1.ExpandAll()
        ' Runs after ExpandAll, so the state saved before the reload is applied last.
        restore_Tree_Status()

        frmStart.AnzeigeArbeitsplatz_Treerefresh(_ModulName)
    End Sub

    Private Sub GridView1_CustomDrawCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        ' Gridansicht
        Dim View As GridView = TryCast(sender, GridView)

        ' Hilfstyp, um unser Raster anzugeben Ansicht Infos 
        Dim info As GridCellInfo = DirectCast(e.Cell, GridCellInfo)

        ' Prüfen, ob es die Index-Spalte ist; Unterstriche werden als Punkte angezeigt.
        If e.Column.Name = colDocument_Index.Name Then

            ' Underscores become dots, then any double dot becomes a space: "4_1_2" shows as
            ' "4.1.2", "4__1" becomes "4..1" and then "4 1".
            e.Appearance.DrawString(e.Cache, e.DisplayText.Replace("_", ".").Replace("..", " "), e.Bounds)

            ' Set Handled auf true zu setzen, um das Präfix Zeile Zeichnung zu ersetzen.
            e.Handled = True
        End If


        Dim offsetx As Integer = 1
        Dim offsety As Integer = 1

        ' Cells with no value and the row with handle -2147483647 get no icon; And evaluates both
        ' sides.
        If Not (e.CellValue Is Nothing) And Not (e.RowHandle = -2147483647) Then
            If e.Column.FieldName = colEndung.FieldName Then

                Dim BMP As Image

                ' The extension is compared in upper case, so "docx" matches "DOCX"; Word types
                ' use image 0, Excel types image 1, and any other value image 2. The text is
                ' cleared, the default background drawn, and the icon placed 1 pixel in from the
                ' cell's top-left corner.
                Select Case e.CellValue.ToString.ToUpper
                    Case "DOC", "DOCX"
                        e.DisplayText = ""
                        BMP = ImageList1.Images.Item(0)
                        e.DefaultDraw()
                        e.Cache.DrawImage(BMP, e.Bounds.X + offsetx, e.Bounds.Y + offsety)

                    Case "XLS", "XLSX"
                        e.DisplayText = ""
                        BMP = ImageList1.Images.Item(1)
                        e.DefaultDraw()
                        e.Cache.DrawImage(BMP, e.Bounds.X + offsetx, e.Bounds.Y + offsety)

                    Case Else
                        e.DisplayText = ""
                        BMP = ImageList1.Images.Item(2)
                        e.DefaultDraw()
                        e.Cache.DrawImage(BMP, e.Bounds.X + offsetx, e.Bounds.Y + offsety)

                End Select

            End If
        End If
    End Sub

    ''' <summary>
    ''' Only top-level group rows whose value is BILMOG_JAP, BILMOG_JAE or BILMOG_KAP get a German
    ''' caption; every other group keeps its default text. Each drawn group row also writes its
    ''' handle and value to the console.
    ''' </summary>
    Private Sub GridView1_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawGroupRow

        ' Gridansicht
        Dim View As GridView = TryCast(sender, GridView)

        ' Infos über die Gruppe zeichnet 
        Dim GroupInfo As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)

        ' Wert der gruppierten Spalte
        Dim value As String = View.GetGroupRowValue(GroupInfo.RowHandle, GroupInfo.Column).ToString()

        ' Debug Ausgabe
        System.Console.WriteLine(String.Format("{0} : {1}", e.RowHandle, value))

        ' Spalten GroupIndex prüfen, um zu klären, wann die Gruppe wird benötigt
        If GroupInfo.Column.GroupIndex = 0 And value = "BILMOG_JAP" Then
            ' HandleToIndex trifft nicht mehr zu, wenn die Zeilen-Handle zur GroupRow gehört (Index nicht mehr vorhanden),
            ' also muss man die Erste untergeordnete DataRow Handle bekommen
            Dim FirstValueHandle As Integer = View.GetDataRowHandleByGroupRowHandle(e.RowHandle)

            ' Berechne die DataRowCount, welche die Daten für diese GroupRow beinhalten
            Dim GroupRowHandleBefore As Object = View.GetGroupRowValue(e.RowHandle - 1)
            ' When GetGroupRowValue for the handle below returns Nothing, the row count up to the
            ' end of the view is used as the end handle.
            Dim SecondValueHandle As Integer = If(GroupRowHandleBefore Is Nothing, View.DataRowCount, View.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1))

            Dim DataRowCount As Integer = SecondValueHandle - FirstValueHandle

            ' Alternativ: Man kann auch die DataRowCount-Eigenschaft ansehen
            Dim DataRowCount2 As Integer = View.DataRowCount

            ' if you want a formatted Group Caption
            GroupInfo.GroupText = "Jahresabschlussprüfung:"
        ElseIf GroupInfo.Column.GroupIndex = 0 And value = "BILMOG_JAE" Then
            ' HandleToIndex trifft nicht mehr zu, wenn die Zeilen-Handle zur GroupRow gehört (Index nicht mehr vorhanden),
            ' also muss man die Erste untergeordnete DataRow Handle bekommen
            Dim FirstValueHandle As Integer = View.GetDataRowHandleByGroupRowHandle(e.RowHandle)

            ' Berechne die DataRowCount, welche die Daten für diese GroupRow beinhalten
            Dim GroupRowHandleBefore As Object = View.GetGroupRowValue(e.RowHandle - 1)
            Dim SecondValueHandle As Integer = If(GroupRowHandleBefore Is Nothing, View.DataRowCount, View.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1))

            Dim DataRowCount As Integer = SecondValueHandle - FirstValueHandle

            ' Alternativ: Man kann auch die DataRowCount-Eigenschaft ansehen
            Dim DataRowCount2 As Integer = View.DataRowCount

            ' if you want a formatted Group Caption
            GroupInfo.GroupText = "Jahresabschlusserstellung:"
        ElseIf GroupInfo.Column.GroupIndex = 0 And value = "BILMOG_KAP" Then
            ' HandleToIndex trifft nicht mehr zu, wenn die Zeilen-Handle zur GroupRow gehört (Index nicht mehr vorhanden),
            ' also muss man die Erste untergeordnete DataRow Handle bekommen
            Dim FirstValueHandle As Integer = View.GetDataRowHandleByGroupRowHandle(e.RowHandle)

            ' Berechne die DataRowCount, welche die Daten für diese GroupRow beinhalten
            Dim GroupRowHandleBefore As Object = View.GetGroupRowValue(e.RowHandle - 1)
            Dim SecondValueHandle As Integer = If(GroupRowHandleBefore Is Nothing, View.DataRowCount, View.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1))

            Dim DataRowCount As Integer = SecondValueHandle - FirstValueHandle

            ' Alternativ: Man kann auch die DataRowCount-Eigenschaft ansehen
            Dim DataRowCount2 As Integer = View.DataRowCount

            ' if you want a formatted Group Caption
            GroupInfo.GroupText = "Konzernabschlussprüfung:"
        End If

    End Sub

    ''' <summary>
    ''' Only data rows (handle 0 or higher) open frmStart's INDArbeitsplatz menu; for group rows the
    ''' handle stays -1 and no menu opens.
    ''' </summary>
    Private Sub GridView1_PopupMenuShowing(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing

        If e.HitInfo.InRow Then
            _klickedHandle = -1
            _relationIndex = -1

            '' group rows get no context menu
            If e.HitInfo.RowHandle < 0 Then Return

            _klickedHandle = e.HitInfo.RowHandle

            '' display a context menu
            Dim myPoint As Point = MousePosition
            frmStart.PopupMenuINDArbeitsplatz.ShowPopup(myPoint)
            e.Allow = True

        End If
    End Sub


    ''' <summary>
    ''' Reads file name, ID and module from the row stored by the last popup, opens the rename
    ''' dialog modally, then reloads the grid and the tree.
    ''' </summary>
    Sub APUmbenennen()

        Dim ID As Integer

        Dim Dateiname As System.Object
        Dim Modul As String


        Dateiname = GridView1.GetRowCellValue(_klickedHandle, "Dateiname")
        ID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        Modul = Convert.ToString(GridView1.GetRowCellValue(_klickedHandle, colModul))
        Dim myfrmUmbenennenINDAP As New frmUmbenennenINDAP(Dateiname, ID, Modul)
        myfrmUmbenennenINDAP.ShowDialog()

        anzeigeLaden()
        ' Passing the row's module also makes it the current _ModulName.
        refresh_ModulTree(Modul)

    End Sub

    ''' <summary>
    ''' Deletes the work paper of the popup row after confirmation: first the Baum entries whose
    ''' Dokumente equals the ID in the same Modus, then the IND_Handbuch row, then reloads the
    ''' views.
    ''' </summary>
    Sub APLöschen()

        Dim ID As Integer
        Dim Dateiname As System.Object
        Dim Modul As String


        Dateiname = GridView1.GetRowCellValue(_klickedHandle, "Dateiname")
        ID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        Modul = Convert.ToString(GridView1.GetRowCellValue(_klickedHandle, colModul))

        ' Convert.ToInt32 turns a missing value into 0, so with no valid row this guard skips
        ' everything.
        If ID > 0 Then


            If MsgBox("Wollen Sie wirklich das individuelle Arbeitspapier: " & Dateiname & " löschen?", MsgBoxStyle.OkCancel, "Frage") = MsgBoxResult.Ok Then


                Using SQLConnection As New SqlConnection(Settings.Default.TELTANOR_ConnectionString)
                    SQLConnection.Open()

                    ' The ID is an Integer formatted into the text, while the module goes in as a
                    ' parameter.
                    Using sqlcommand As New SqlCommand(String.Format("delete from [Baum] where Dokumente = {0} and Modus=@Modus", ID.ToString), SQLConnection)
                        sqlcommand.Parameters.AddWithValue("@Modus", Modul)
                        sqlcommand.ExecuteScalar()
                    End Using
                    Using sqlcommand As New SqlCommand(String.Format("delete from [IND_Handbuch] where ID = {0} and Modul =@Modul", ID.ToString), SQLConnection)
                        sqlcommand.Parameters.AddWithValue("@Modul", Modul)
                        sqlcommand.ExecuteScalar()
                    End Using


                End Using

                anzeigeLaden()

                If IO.File.Exists(QSSUSERpathList & "\" & "1.xml") Then

                    save_Grid_Status()

                End If

                ' Stores the layout of the reloaded grid to AH3.xml.
                save_Grid_Status()
                refresh_ModulTree(Modul)
            End If

        End If
    End Sub


    ''' <summary>
    ''' Opens the double-clicked work paper; clicks outside rows and on group rows are ignored.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick


        Dim arg As DevExpress.Utils.DXMouseEventArgs = TryCast(e, DevExpress.Utils.DXMouseEventArgs)
        Dim view As GridView = TryCast(sender, GridView)
        Dim pt As GridHitInfo = view.CalcHitInfo(arg.Location)
        If pt.InRow OrElse pt.InRowCell Then

            If pt.InGroupRow Then Return
            Dim ID As Integer
            Dim Modul As String
            Dim Jahr As String


            ID = Convert.ToInt32(view.GetRowCellValue(pt.RowHandle, colID))
            Modul = Convert.ToString(view.GetRowCellValue(pt.RowHandle, colModul))
            Jahr = Me.ComboBoxEditJahr.Text

            ' Built from module, ID, logged-in user and the combo's year; its meineDateiArt
            ' decides the viewer below, and each branch writes the file before opening it.
            Dim myArbeitspapier As ArbeitspapierModulIND = New ArbeitspapierModulIND(Modul, ID.ToString, frmStart.angemeldeterBenutzer, Jahr)

            If myArbeitspapier.meineDateiArt = ArbeitspapierModulIND.DateiArt.Word Then
                myArbeitspapier.schreibeDatei()

                frmStart.openDocument(myArbeitspapier)

            ElseIf myArbeitspapier.meineDateiArt = ArbeitspapierModulIND.DateiArt.PDF Then

                myArbeitspapier.schreibeDatei()

                ' The PDF viewer here gets the name of the user's last Mandant.
                Dim PDFViewIND As frmPDF = New frmPDF(myArbeitspapier, False, frmStart.angemeldeterBenutzer.lastMandant.Name)

                PDFViewIND.Show()

            ElseIf myArbeitspapier.meineDateiArt = ArbeitspapierModulIND.DateiArt.Excel Then


                myArbeitspapier.schreibeDatei()

                Dim ExcelViewIND As frmExcel = New frmExcel(myArbeitspapier, False)

                ExcelViewIND.Show()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the document behind a double-clicked tree node; nodes whose Icon value is 0 are
    ''' ignored.
    ''' </summary>
    Private Sub TreeList1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeList1.DoubleClick

        Dim myBenutzer As Benutzer = frmStart.angemeldeterBenutzer
        Dim Icon As Integer = 0
        Dim Dokumente As Integer

        Dim mypoint As Point = MousePosition
        ' Variable, der wir den Sender zuweisen
        Dim tree As TreeList = TryCast(sender, TreeList)
        ' DoubleClick gives no location, so the cursor's screen position is converted to tree
        ' coordinates before the hit test.
        mypoint = tree.PointToClient(mypoint)

        Dim c As TreeListHitInfo = tree.CalcHitInfo(mypoint)
        If Not (c.Node Is Nothing) Then


            Icon = CInt(c.Node.GetValue(colIcon))

            If Icon = 0 Then
            Else

                Dokumente = CInt(c.Node.GetValue(colDokumente))

                Dim Modus As String = c.Node.GetValue(colModus).ToString
                Dim ROOT_Name As String = c.Node.GetValue(colROOT_Name).ToString
                Dim Sortindex As String = c.Node.GetValue(colSortindex).ToString
                Dim istSTD As Boolean = CBool(c.Node.GetValue(colistSTD))
                Dim Name As String = c.Node.GetValue(colName).ToString
                Dim Nummer As String = c.Node.GetValue(colNummer).ToString
                Dim SuchIndex As String = c.Node.GetValue(colSuchIndex).ToString
                ' The value's text is assigned to an Integer through VB's implicit conversion,
                ' which throws if it is not numeric.
                Dim ID_Parent As Integer = c.Node.GetValue(colID_Parent).ToString

                ' Always False in this method and handed unchanged to the Excel and PDF viewers.
                Dim istVorlage As Boolean = False
                Dim myArbeitspapier As ArbeitspapierModulHandbuchIND = New ArbeitspapierModulHandbuchIND(Modus, Dokumente, myBenutzer, Me.ComboBoxEditJahr.Text, ROOT_Name, Sortindex, istSTD, Name, Nummer, SuchIndex, ID_Parent)


                If myArbeitspapier.meineDateiArt = ArbeitspapierModulHandbuchIND.DateiArt.Word Then
                    myArbeitspapier.schreibeDatei()

                    frmStart.openDocument(myArbeitspapier)

                ElseIf myArbeitspapier.meineDateiArt = ArbeitspapierModulHandbuchIND.DateiArt.Excel Then

                    myArbeitspapier.schreibeDatei()


                    Dim ExcelViewAH As frmExcel = New frmExcel(myArbeitspapier, istVorlage)

                    ExcelViewAH.Show()

                ElseIf myArbeitspapier.meineDateiArt = ArbeitspapierModulHandbuchIND.DateiArt.PDF Then

                    myArbeitspapier.schreibeDatei()


                    ' Unlike the grid double click, the PDF viewer here gets an empty Mandant
                    ' name.
                    Dim PDFViewAH As frmPDF = New frmPDF(myArbeitspapier, istVorlage, "")

                    PDFViewAH.Show()
                Else
                    ' Unlike the grid handler, unknown file types here show a message.
                    MsgBox("Format unbekannt. Datei kann nicht geöffnet werden.")
                End If

            End If

        End If

    End Sub


End Class
