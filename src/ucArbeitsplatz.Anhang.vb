' Handles the context-menu and mouse actions of the workspace control: deleting a tree node
' together with its descendants, deleting or opening attachments in the detail grid, and setting
' release, review and QS marks on work-paper rows of the master grid. Grid event handlers store
' the clicked row handles in shared fields (_relationIndex, _relationDetailIndex, _klickedHandle,
' _detailID). The public methods called from the popup menu read those fields later, so the
' matching handler has to run before its menu action. Most changes finish by calling anzeigeLaden
' to reload the display, and a timer also reloads it when AHAnzeigeRefresh is set. A nested helper
' colours a progress-bar column by percentage.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Partial Public Class ucArbeitsplatz
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Works on the node stored in _klicked_NodeID and does nothing if that node can no longer be
    ''' found. The SQL deletion uses only its ID_Index, Jahr and Modus.
    ''' </summary>
    Private Sub BarButtonItemNodeDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNodeDelete.ItemClick

        Dim aktNode As TreeListNode = TreeList1.FindNodeByID(_klicked_NodeID)
        If aktNode Is Nothing Then Exit Sub
        Dim aktNodeDokumente As Integer = CInt(aktNode.GetValue(colDokumente1))
        Dim aktNodeModus As String = aktNode.GetValue(colModus1).ToString
        Dim aktNodeSuchindex As String = aktNode.GetValue(colSuchIndex1).ToString
        Dim aktNodeJahr As String = aktNode.GetValue(colJahr1).ToString
        Dim aktID_Index As Integer = CInt(aktNode.GetValue(colID_Index))

        If MessageBox.Show("Wollen Sie wirklich den Knotenounkt löschen?", "Löschen:", MessageBoxButtons.YesNo) _
        = Windows.Forms.DialogResult.Yes Then
            Using Verbindung As SqlConnection = New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
                Verbindung.Open()

                'dependent nodes löschen
                Using cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(String.Format("delete from Baum where ID_Index = {0}", aktID_Index.ToString), Verbindung)
                    cmd.ExecuteScalar()
                End Using
                Using cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(String.Format("delete from Baum where ID_Parent = {0}", aktID_Index.ToString), Verbindung)
                    cmd.ExecuteScalar()
                End Using
                ' Each pass deletes rows of the same Jahr and Modus whose parent row no longer
                ' exists, so the loop walks down one level per pass. For example, with A→B→C→D,
                ' the two statements above remove A and B, pass 1 removes C, pass 2 removes D, and
                ' pass 3 returns 0 and ends the loop. Rows with ID_PARENT 0 are roots and this
                ' loop never removes them.
                Using cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(" Delete From Baum Where ID_Parent Not In (Select ID_Index from Baum Where Jahr = @Jahr And Modus = @Modus) And Jahr = @Jahr And Modus = @Modus and ID_PARENT <> 0", Verbindung)
                    cmd.Parameters.AddWithValue("@Jahr", aktNodeJahr)
                    cmd.Parameters.AddWithValue("@Modus", aktNodeModus)
                    Do While cmd.ExecuteNonQuery() > 0
                    Loop
                End Using
                ' The node leaves the TreeList only after the database rows are gone. Resetting
                ' the stored ID means a later delete needs a fresh node click.
                TreeList1.DeleteNode(aktNode)
                _klicked_NodeID = 0
            End Using
        End If
    End Sub
    ''' <summary>
    ''' The attachment ID and the file name both come from the _relationIndex row.
    ''' </summary>
    Private Sub deleteAblage(dView As DevExpress.XtraGrid.Views.Grid.GridView)
        ' This read happens outside the Try, so a failed ID conversion reaches the caller instead
        ' of the error box below.
        Dim a_ID = Convert.ToInt32(dView.GetRowCellValue(_relationIndex, "ID"))

        Try

            Dim aktNodeDateiname = dView.GetRowCellValue(_relationIndex, colDateiname.FieldName).ToString
            If MessageBox.Show("Wollen Sie wirklich die Datei: " & aktNodeDateiname & " wirklich löschen?", _
            "Anlage löschen", MessageBoxButtons.YesNo) _
            = Windows.Forms.DialogResult.Yes Then
                Using Verbindung As SqlConnection = New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
                    Verbindung.Open()
                    ' The row must match both the ID and the display name shown in the grid. If
                    ' they differ, nothing is deleted and no message appears.
                    Using cmd As SqlCommand = New SqlCommand("delete from [Arbeitshilfen_Ablage] where ID = @ID and [Anzeigename]=@Anzeigename", Verbindung)
                        cmd.Parameters.AddWithValue("@ID", a_ID)
                        cmd.Parameters.AddWithValue("@Anzeigename", aktNodeDateiname)
                        cmd.ExecuteScalar()
                    End Using
                    Verbindung.Close()
                End Using
            End If
        Catch ex As Exception
            ' Any failure during the delete is only reported in a box and is not rethrown.
            MessageBox.Show(ex.Message, "Anlage löschen", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Uses _relationDetailIndex, which is set by GridView2_RowClick, not _relationIndex.
    ''' Extensions are compared in upper case, so ".Docx" also opens in frmWord. Other files open
    ''' with their associated program, and only if the path exists.
    ''' </summary>
    Private Sub openAblage(dView As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim dokID = Convert.ToInt32(dView.GetRowCellValue(_relationDetailIndex, "ID"))
        Dim FN As New Ablage(dokID, frmStart.angemeldeterBenutzer.Kuerzel, True)
        If FN.DateiEndung.ToUpper = ".DOCX" Or FN.DateiEndung.ToUpper = ".DOC" Then
            Dim cForm As New frmWord(FN)
            cForm.Show()
        Else
            If IO.File.Exists(FN.Dateipfad) Then
                System.Diagnostics.Process.Start(FN.Dateipfad)
            End If
        End If
    End Sub


    Private Sub GridView2_DoubleClick(sender As Object, e As EventArgs) Handles GridView2.DoubleClick
        ' The hit test below relies on the event carrying DXMouseEventArgs for its click location.
        Dim ea = TryCast(e, DXMouseEventArgs)
        Dim gridView = TryCast(sender, GridView)
        If gridView IsNot Nothing Then
            Dim info = gridView.CalcHitInfo(ea.Location)
            ' _detailID changes only when the click hits a row; a click elsewhere opens
            ' nothing.
            If info.InRow OrElse info.InRowCell Then
                _detailID = Convert.ToInt32(gridView.GetRowCellValue(_relationIndex, "ID"))
            Else
                Return
            End If
        End If
        Dim dID = _detailID

        ' The row opened is the one at _relationDetailIndex, which the RowClick handler has
        ' already set from the same click.
        openAblage(gridView)

    End Sub

    ''' <summary>
    ''' For a non-master row, _klickedHandle records the master row that owns this detail view
    ''' (SourceRowHandle). AnhangDelete and AnhangOpen use it to find the detail view again.
    ''' </summary>
    Private Sub GridView2_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView2.PopupMenuShowing
        _relationIndex = -1
        If e.HitInfo.InRow Then
            Dim gridView = TryCast(sender, GridView)
            If (Not gridView.IsMasterRow(e.HitInfo.RowHandle)) Then
                _relationIndex = e.HitInfo.RowHandle
                _klickedHandle = CType(gridView, BaseView).SourceRowHandle

            End If
            ' _relationIndex is then set again from the hit row itself. A negative handle, such as
            ' a group row, ends the handler before the menu appears.
            _relationIndex = -1
            If e.HitInfo.RowHandle < 0 Then Return
            _relationIndex = e.HitInfo.RowHandle
            ' The menu opens at the cursor's screen position.
            Dim pt As System.Drawing.Point = Control.MousePosition
            frmStart.PopupAnhangMenu.ShowPopup(pt)
        End If
    End Sub

    ''' <summary>
    ''' Gets the first detail view of master row _klickedHandle and deletes its row at
    ''' _relationIndex. Both values come from GridView2_PopupMenuShowing.
    ''' </summary>
    Public Sub AnhangDelete()
        Dim detailView = TryCast(GridView1.GetDetailView(_klickedHandle, 0), GridView)
        deleteAblage(detailView)

    End Sub

    Public Sub AnhangOpen()
        Dim detailView = TryCast(GridView1.GetDetailView(_klickedHandle, 0), GridView)
        openAblage(detailView)
    End Sub
    ''' <summary>
    ''' Passes the title of a new empty form to FocusWindow, then shows that form modally. Always
    ''' returns False.
    ''' </summary>
    Public Function test() As Boolean
        Dim ergeb As Boolean = False
        Dim cFrm As New Form
        FocusWindow(cFrm.Text, Nothing)
        cFrm.ShowDialog()

        Return ergeb
    End Function
    ''' <summary>
    ''' Polls the flag and clears it after one reload, so each request causes a single anzeigeLaden.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If AHAnzeigeRefresh Then
            anzeigeLaden()
            AHAnzeigeRefresh = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the master row recorded at the last popup and skips IDs of 0 or less without any
    ''' message.
    ''' </summary>
    Public Sub APsetzeFreigabe()
        Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        If aktID > 0 Then
            Arbeitspapier.setFreigabe(aktID, frmStart.angemeldeterBenutzer.Kuerzel)
            anzeigeLaden()

        End If
    End Sub
    ''' <summary>
    ''' Marks every selected row with a positive ID and reloads once after the loop, only if at
    ''' least one row was changed.
    ''' </summary>
    Public Sub APsetzeFreigabeAuswahl()
        Dim setAnzeige As Boolean = False
        For Each handle As Integer In GridView1.GetSelectedRows()
            Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(handle, "ID"))

            If aktID > 0 Then
                Arbeitspapier.setFreigabe(aktID, frmStart.angemeldeterBenutzer.Kuerzel)
                setAnzeige = True
            End If
        Next
        If setAnzeige Then anzeigeLaden()
    End Sub
    ''' <summary>
    ''' Convert.ToString turns a null or DBNull cell into an empty string, so unreleased rows fail
    ''' the length check instead of throwing. Every rejected row shows its own message, so three
    ''' unreleased rows give three boxes.
    ''' </summary>
    Public Sub APsetzeDurchsichtAuswahl()
        Dim setAnzeige As Boolean = False
        Dim wert As String = String.Empty
        For Each handle As Integer In GridView1.GetSelectedRows()
            Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(handle, "ID"))
            wert = Convert.ToString(GridView1.GetRowCellValue(handle, colFreigabeVon))
            If aktID > 0 And wert.Length > 0 Then
                Arbeitspapier.setDurchgesehen(aktID, frmStart.angemeldeterBenutzer.Kuerzel)
                setAnzeige = True
            Else
                MsgBox("Durchsicht kann nur bei fertiggestellten Arbeitspapieren gesetzt werden.", MsgBoxStyle.Information)
            End If
        Next
        If setAnzeige Then anzeigeLaden()
    End Sub
    ''' <summary>
    ''' A review mark needs a positive ID and a non-empty FreigabeVon, meaning the paper has been
    ''' released. Otherwise the user gets a message.
    ''' </summary>
    Public Sub APsetzeDurchsicht()
        Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))

        Dim freigegeben As String = String.Empty
        freigegeben = Convert.ToString(GridView1.GetRowCellValue(_klickedHandle, colFreigabeVon))
        If aktID > 0 And freigegeben.Length > 0 Then
            Arbeitspapier.setDurchgesehen(aktID, frmStart.angemeldeterBenutzer.Kuerzel)
            anzeigeLaden()
        Else
            MsgBox("Durchsicht kann nur bei fertiggestellten Arbeitspapieren gesetzt werden.", MsgBoxStyle.Information)
        End If
    End Sub
    Public Sub APsetzeQS()
        Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        Dim freigegeben As String = String.Empty
        freigegeben = Convert.ToString(GridView1.GetRowCellValue(_klickedHandle, colFreigabeVon))
        If aktID > 0 And freigegeben.Length > 0 Then
            Arbeitspapier.setQS(aktID, frmStart.angemeldeterBenutzer.Kuerzel)
            anzeigeLaden()
        Else
            MsgBox("QS kann nur bei fertiggestellten Arbeitspapieren gesetzt werden.", MsgBoxStyle.Information)
        End If
        ' The grid data is refreshed in both branches, even when no QS mark was set.
        Me.GridView1.RefreshData()
    End Sub
    ''' <summary>
    ''' Same rule as APsetzeDurchsichtAuswahl: one message for each unreleased row, and a single
    ''' reload if anything was set.
    ''' </summary>
    Public Sub APsetzeQSAuswahl()
        Dim setAnzeige As Boolean = False
        Dim wert As String = String.Empty
        For Each handle As Integer In GridView1.GetSelectedRows()
            Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(handle, "ID"))
            wert = Convert.ToString(GridView1.GetRowCellValue(handle, colFreigabeVon))
            If aktID > 0 And wert.Length > 0 Then
                Arbeitspapier.setQS(aktID, frmStart.angemeldeterBenutzer.Kuerzel)
                setAnzeige = True
            Else
                MsgBox("QS kann nur bei fertiggestellten Arbeitspapieren gesetzt werden.", MsgBoxStyle.Information)
            End If
        Next
        If setAnzeige Then anzeigeLaden()
    End Sub

    Public Sub CollapseAllNodesinTreelist()
        Me.TreeList1.CollapseAll()
    End Sub
    ''' <summary>
    ''' ExpandToLevel(0) expands only the root nodes, so just their direct children become visible.
    ''' </summary>
    Public Sub ExpandAllNodesinTreelist()
        Me.TreeList1.ExpandToLevel(0)
    End Sub
    ''' <summary>
    ''' Opens a modal editor with the row's current comment and ID, disposes it, and then always
    ''' reloads the display, whether or not anything changed.
    ''' </summary>
    Public Sub KommentarEdit()

        Dim tempData As Object = GridView1.GetRowCellValue(_klickedHandle, colKommentar)
        Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, colID))
        Dim cform As New frmKommentarEdit(Convert.ToString(tempData), aktID)

        cform.ShowDialog()
        cform.Dispose()
        anzeigeLaden()
    End Sub
    Public Sub APRename()
        Dim tempData As Object = GridView1.GetRowCellValue(_klickedHandle, "Dateiname")
        Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        Dim cform As New frmUmbenennen(CType(tempData, String), aktID)
        cform.ShowDialog()
        cform.Dispose()
        anzeigeLaden()
    End Sub
    Public Sub APSetzeDatum()
        Dim tempData As Object = GridView1.GetRowCellValue(_klickedHandle, "Dateiname")
        Dim aktID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        Dim cform As New frmSetzeDatum(aktID)
        cform.ShowDialog()
        cform.Dispose()
        anzeigeLaden()
    End Sub
    Public Sub APKontrolleAktualität()
        Dim modul As Object = GridView1.GetRowCellValue(_klickedHandle, colModul)
        ' CInt throws if the year combo box text is not a number.
        Dim jahr As Integer = CInt(ComboBoxEditJahr.Text)
        Dim cform As New frmCheckAPAktuell(frmStart.angemeldeterBenutzer, Convert.ToString(modul), jahr)
        cform.ShowDialog()
        cform.Dispose()
    End Sub


    ''' <summary>
    ''' The handle is reset first, so a click on a group row (negative handle) leaves no stale
    ''' detail row for openAblage.
    ''' </summary>
    Private Sub GridView2_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView2.RowClick
        _relationDetailIndex = -1
        If e.RowHandle < 0 Then Return
        _relationDetailIndex = e.RowHandle

        Dim ea As DXMouseEventArgs = e
        Dim gridView = TryCast(sender, GridView)
        If gridView IsNot Nothing Then
            Dim info = gridView.CalcHitInfo(e.Location)
            If info.InRow OrElse info.InRowCell Then
                _detailID = Convert.ToInt32(gridView.GetRowCellValue(_relationDetailIndex, "ID"))
            End If
        End If
    End Sub

    Private Sub TreeList1_BeforeDragNode(sender As Object, e As BeforeDragNodeEventArgs) Handles TreeList1.BeforeDragNode
        ' Stops all node dragging, so the tree's hierarchy only changes through code such as the
        ' delete above.
        e.CanDrag = False
    End Sub

    ''' <summary>
    ''' Hooks into the GridView that owns the given column, so that column must belong to a
    ''' GridView. It colours both the open editor and the painted cells with the same percentage
    ''' thresholds.
    ''' </summary>
    Friend Class SRProgressBarHelper
        Private _column As DevExpress.XtraGrid.Columns.GridColumn
        Private View As GridView

        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn)
            _column = column
            View = TryCast(_column.View, GridView)
            AddHandler View.ShownEditor, AddressOf View_ShownEditor
            AddHandler View.CustomDrawCell, AddressOf View_CustomDrawCell
        End Sub

        Private Sub View_ShownEditor(sender As Object, e As EventArgs)
            ' Acts only when the editor opens in this column, and it expects that editor to be a
            ' ProgressBarControl.
            If Not View.FocusedColumn Is _column Then Return
            Dim editor = TryCast(View.ActiveEditor, ProgressBarControl)
            Dim percent As Integer
            If editor.EditValue Is DBNull.Value Then
                percent = 0
            Else
                ' A cell value outside the Int16 range makes Convert.ToInt16 throw.
                percent = Convert.ToInt16(editor.EditValue)
            End If
            ' Thresholds: 0–24 red, 25–49 orange, 50–74 yellow-green, 75–100 green. For example,
            ' 60 fails "< 25" and "< 50" but passes "< 75", so it becomes yellow-green. Values
            ' above 100 match no branch and keep their current colours.
            If percent < 25 Then
                editor.Properties.EndColor = Color.Red
                editor.Properties.StartColor = Color.Red
            ElseIf percent < 50 Then
                editor.Properties.EndColor = Color.Orange
                editor.Properties.StartColor = Color.Orange
            ElseIf percent < 75 Then
                editor.Properties.EndColor = Color.YellowGreen
                editor.Properties.StartColor = Color.YellowGreen
            ElseIf Not percent > 100 Then
                editor.Properties.EndColor = Color.Green
                editor.Properties.StartColor = Color.Green
            End If
        End Sub

        Private Sub View_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs)
            ' Null cells are drawn with the default progress colours.
            If e.CellValue Is DBNull.Value Then Return
            If e.Column Is _column Then
                Dim percent As Integer = Convert.ToInt16(e.CellValue)
                ' Changes only the view info used for this paint, so the colour is worked out
                ' again every time the cell is drawn.
                Dim info = TryCast(TryCast(e.Cell, GridCellInfo).ViewInfo, ProgressBarViewInfo)
                If percent < 25 Then
                    info.ProgressInfo.EndColor = Color.Red
                    info.ProgressInfo.StartColor = Color.Red
                ElseIf percent < 50 Then
                    info.ProgressInfo.EndColor = Color.Orange
                    info.ProgressInfo.StartColor = Color.Orange
                ElseIf percent < 75 Then
                    info.ProgressInfo.EndColor = Color.YellowGreen
                    info.ProgressInfo.StartColor = Color.YellowGreen
                ElseIf Not percent > 100 Then
                    info.ProgressInfo.EndColor = Color.Green
                    info.ProgressInfo.StartColor = Color.Green
                End If
            End If
        End Sub
    End Class

End Class
