' User control that lists Arbeitshilfen rows in a DevExpress grid, where a right-click restores a
' row or permanently deletes one or several rows. anzeigeLaden fills the typed dataset from the
' table adapter for the signed-in user's lastMandantID. It then expands all groups and reapplies
' the column widths. The popup handler stores the clicked row handle in _klickedHandle, and
' APWiederherstellen, APlöschen and APlöschenMulti read that field, so they act on the row that
' was right-clicked last. Every change is written with direct SQL and followed by anzeigeLaden, so
' the grid is rebuilt from the database after each action.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

Public Class ucPapierkorb
    ''' <summary>
    ''' Row handle of the last data row right-clicked in the grid. It starts at -1 and is reset to
    ''' -1 on every in-row right-click, before the new handle is checked.
    ''' </summary>
    Private _klickedHandle As Integer = -1

    ''' <summary>
    ''' Sets fonts, row heights, column widths and multi-select on the grid once when the control
    ''' loads. The column widths are set again by anzeigeLaden after each fill.
    ''' </summary>
    Private Sub ucPapierkorb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim family = New FontFamily("Verdana")
        Dim fontBold = New Font(family, 10, FontStyle.Bold)
        Dim fontRegular = New Font(family, 10, FontStyle.Regular)

        GridView1.OptionsBehavior.Editable = True
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        GridView1.RowHeight = 32
        GridView1.GroupRowHeight = 20
        GridView1.Appearance.GroupRow.Font = fontBold

        GridView1.Appearance.Row.Font = fontRegular
        GridView1.Appearance.Row.Options.UseFont = True

        GridView1.ColumnPanelRowHeight = 20
        GridView1.Appearance.HeaderPanel.Font = fontBold
        GridView1.OptionsView.ShowGroupPanel = False
        ' This second assignment overrides the Editable = True above, so the grid stays read-only
        ' and rows can only be selected.
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsSelection.MultiSelect = True
        colDateiname.Width = 1000
        colDocument_Index.Width = 20
        colArt.Width = 20
        colprozent.Width = 200
        colKommentar.Width = 200
        colletzteAenderung.Width = 150
        ' BestFit sizes the column to its content, replacing the fixed width of 20 set above.
        ' colArt and colEndung are handled the same way below.
        colDocument_Index.BestFit()
        colD.Width = 50
        colF.Width = 50
        colQ.Width = 50
        colArt.BestFit()
        colEndung.BestFit()
    End Sub
    Public Sub anzeigeLaden()
        ' With ClearBeforeFill the table is emptied before the fill, so reloading replaces the
        ' rows instead of appending duplicates.
        ArbeitshilfenTableAdapter.ClearBeforeFill = True
        ArbeitshilfenTableAdapter.FillbyMandantID(TELTANORDataSet.Arbeitshilfen, frmStart.angemeldeterBenutzer.lastMandantID, True)
        ' Groups are collapsed after a refill, so they are expanded again to keep every row
        ' visible.
        GridView1.ExpandAllGroups()
        colprozent.Width = 200
        colKommentar.Width = 200
        colletzteAenderung.Width = 150
        colDocument_Index.BestFit()
        colD.Width = 50
        colF.Width = 50
        colQ.Width = 50
        colArt.BestFit()
        colEndung.BestFit()
    End Sub


    ''' <summary>
    ''' Clears the inPapierkorb flag of the right-clicked row in the database, then reloads the
    ''' grid. Convert.ToInt32 turns Nothing into 0, so the iID &gt; 0 test skips the update when the
    ''' handle yields no ID.
    ''' </summary>
    Public Sub APWiederherstellen()
        Dim iID As Integer
        iID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        If iID > 0 Then


            Using conn7 As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                conn7.Open()
                Using cmd7 As New SqlCommand("Update Arbeitshilfen set inPapierkorb=0 where ID = @ID", conn7)
                    cmd7.Parameters.AddWithValue("@ID", iID)
                    cmd7.ExecuteScalar()
                End Using
            End Using

            Me.anzeigeLaden()
        End If
    End Sub
    ''' <summary>
    ''' Only the right-clicked row's ID gates the confirmation. After OK, every row in
    ''' GetSelectedRows is deleted, including rows other than the clicked one.
    ''' </summary>
    Public Sub APlöschenMulti()
        Dim akZeile As Integer
        Dim iID As Integer
        Dim aName As Object
        aName = GridView1.GetRowCellValue(_klickedHandle, "Dateiname")
        iID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        If iID > 0 Then
            If MsgBox("Wollen Sie wirklich alle ausgewählten Arbeitspapier endgültig löschen?", vbOKCancel, "Frage") = vbOK Then

                Using conn7 As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                    conn7.Open()
                    ' Handles of all selected rows, read once before the loop. The grid is not
                    ' refreshed until anzeigeLaden runs after the connection closes, so the
                    ' handles stay valid while deleting.
                    Dim t = Me.GridView1.GetSelectedRows()

                    For Each akZeile In t
                        ' Each statement below runs as its own command with no transaction. If one
                        ' throws, the deletes already executed for this and earlier rows stay in
                        ' the database, and the remaining rows are not processed.
                        iID = Convert.ToInt32(GridView1.GetRowCellValue(akZeile, "ID"))

                        ' Dependent rows keyed by ID_AH are removed from JAP_2_8_5 and
                        ' JAP_2_8_2_x_Inhalt_AH before the Arbeitshilfen row itself.
                        Using cmd7 As New SqlCommand("delete from [JAP_2_8_5] where ID_AH = @ID", conn7)
                            cmd7.Parameters.AddWithValue("@ID", iID)
                            cmd7.ExecuteScalar()
                        End Using
                        Using cmd7 As New SqlCommand("delete from [JAP_2_8_2_x_Inhalt_AH] where ID_AH = @ID", conn7)
                            cmd7.Parameters.AddWithValue("@ID", iID)
                            cmd7.ExecuteScalar()
                        End Using

                        Using cmd7 As New SqlCommand("delete from Arbeitshilfen where ID = @ID", conn7)
                            cmd7.Parameters.AddWithValue("@ID", iID)
                            cmd7.ExecuteScalar()
                        End Using
                        ' Strategy rows belonging to the deleted ID are removed from both
                        ' JAP_Pruefungsstrategie tables.
                        Using cmd7 As New SqlCommand("delete from [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] where ID_AH = @ID", conn7)
                            cmd7.Parameters.AddWithValue("@ID", iID)
                            cmd7.ExecuteScalar()
                        End Using
                        Using cmd7 As New SqlCommand("delete from [JAP_Pruefungsstrategie_Tabelle_AH] where ID_AH = @ID", conn7)
                            cmd7.Parameters.AddWithValue("@ID", iID)
                            cmd7.ExecuteScalar()
                        End Using
                        ' Ausgewertet holds an Arbeitshilfen ID here. Any remaining row that
                        ' points at the deleted ID is reset to 0.
                        Using cmd7 As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [Ausgewertet] = 0  where [Ausgewertet] = @ID", conn7)
                            cmd7.Parameters.AddWithValue("@ID", iID)
                            cmd7.ExecuteScalar()
                        End Using
                    Next
                End Using
                Me.anzeigeLaden()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same delete sequence as APlöschenMulti, but only for the right-clicked row. Its Dateiname is
    ''' shown in the confirmation text.
    ''' </summary>
    Public Sub APlöschen()
        Dim iID As Integer
        Dim aName As Object
        aName = GridView1.GetRowCellValue(_klickedHandle, "Dateiname")

        iID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        If iID > 0 Then
            ' aName is an Object joined with &, so a Nothing value appears as an empty name in the
            ' message.
            If MsgBox("Wollen Sie wirklich das Arbeitspapier: " & aName & " endgültig löschen?", vbOKCancel, "Frage") = vbOK Then

                Using conn7 As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                    conn7.Open()

                    Using cmd7 As New SqlCommand("delete from [JAP_2_8_5] where ID_AH = @ID", conn7)
                        cmd7.Parameters.AddWithValue("@ID", iID)
                        cmd7.ExecuteScalar()
                    End Using

                    Using cmd7 As New SqlCommand("delete from [JAP_2_8_2_x_Inhalt_AH] where ID_AH = @ID", conn7)
                        cmd7.Parameters.AddWithValue("@ID", iID)
                        cmd7.ExecuteScalar()
                    End Using

                    Using cmd7 As New SqlCommand("delete from Arbeitshilfen where ID = @ID", conn7)
                        cmd7.Parameters.AddWithValue("@ID", iID)
                        cmd7.ExecuteScalar()
                    End Using
                    Using cmd7 As New SqlCommand("delete from [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] where ID_AH = @ID", conn7)
                        cmd7.Parameters.AddWithValue("@ID", iID)
                        cmd7.ExecuteScalar()
                    End Using
                    Using cmd7 As New SqlCommand("delete from [JAP_Pruefungsstrategie_Tabelle_AH] where ID_AH = @ID", conn7)
                        cmd7.Parameters.AddWithValue("@ID", iID)
                        cmd7.ExecuteScalar()
                    End Using
                    Using cmd7 As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [Ausgewertet] = 0  where [Ausgewertet] = @ID", conn7)
                        cmd7.Parameters.AddWithValue("@ID", iID)
                        cmd7.ExecuteScalar()
                    End Using
                End Using
                Me.anzeigeLaden()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows a context menu only for clicks inside a row. A negative handle, such as a group row,
    ''' returns early and leaves _klickedHandle at -1.
    ''' </summary>
    Private Sub GridView1_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing
        If e.HitInfo.InRow Then
            _klickedHandle = -1

            If e.HitInfo.RowHandle < 0 Then Return

            _klickedHandle = e.HitInfo.RowHandle

            ' MousePosition is in screen coordinates, which ShowPopup expects for placing the
            ' menu.
            Dim p As Point = MousePosition

            ' With more than one row selected, the multi-select menu is shown. Otherwise the
            ' single-row menu is shown.
            If Me.GridView1.SelectedRowsCount > 1 Then
                frmStart.PopupMenuPapierkorbMultiselect.ShowPopup(p)
            Else
                frmStart.PopupMenuPapierkorb.ShowPopup(p)
            End If
            e.Allow = True
        End If
    End Sub

    ''' <summary>
    ''' Draws cells itself in three cases: cells with a button area, the document index and file
    ''' name columns, and the Endung column, which gets a file-type icon. Setting e.Handled stops
    ''' the grid's default text drawing for that cell.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim view As GridView = TryCast(sender, GridView)
        Dim info As GridCellInfo = CType(e.Cell, GridCellInfo)


        ' For cells with a button area, the background is painted and image 3 of ImageCollection2
        ' is drawn 5 px right and 3 px down from the button rectangle. The exception is the first
        ' visible column of a master row with no detail rows.
        If Not (CType(info, GridCellInfo)).CellButtonRect.IsEmpty Then
            Dim r As Rectangle = CType(info, GridCellInfo).CellButtonRect
            CType(info, GridCellInfo).CellButtonRect = Rectangle.Empty
            CType(info, GridCellInfo).CellButtonRect = r
            e.Appearance.DrawBackground(e.Cache, e.Bounds)

            If e.Column.VisibleIndex = 0 AndAlso view.IsMasterRowEmpty(e.RowHandle) Then

            Else
                e.Cache.DrawImageUnscaled(ImageCollection2.Images(3), r.X + 5, r.Y + 3)
            End If
        End If


        'Beim Dokumentenindex Punkt _ anpassen
        If e.Column.Name = colDocument_Index.Name Then
            ' Underscores become dots, then double dots become a space. For example, "2_8__5"
            ' becomes "2.8..5" and is shown as "2.8 5".
            e.Appearance.DrawString(e.Cache, (e.DisplayText).Replace("_", ".").Replace("..", " "), e.Bounds)
            e.Handled = True

        ElseIf e.Column.Name = colDateiname.Name Then
            ' The name is redrawn in one colour per condition: F is goldenrod, D is dark blue, Q
            ' is green, and an empty letzteAenderungVon is red. When several apply, each draw
            ' paints over the previous one, so the last matching colour is what shows.
            If Convert.ToBoolean(view.GetRowCellValue(e.RowHandle, colF)) = True Then
                e.Appearance.ForeColor = Color.DarkGoldenrod
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                e.Handled = True
            End If

            If Convert.ToBoolean(view.GetRowCellValue(e.RowHandle, colD)) = True Then
                e.Appearance.ForeColor = Color.DarkBlue
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                e.Handled = True
            End If


            If Convert.ToBoolean(view.GetRowCellValue(e.RowHandle, colQ)) = True Then
                e.Appearance.ForeColor = Color.ForestGreen
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                e.Handled = True
            End If

            If view.GetRowCellValue(e.RowHandle, colletzteAenderungVon).ToString.Length = 0 Then
                e.Appearance.ForeColor = Color.Red
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                e.Handled = True
            End If

        End If


        ' Pixel offset of the file-type icon from the cell's top-left corner.
        Dim nOffset As Integer = 1
        Dim vOffset As Integer = 1
        If Not e.CellValue Is Nothing And e.RowHandle <> GridControl.InvalidRowHandle Then
            ' Clearing DisplayText makes DefaultDraw paint only the background, and the icon is
            ' drawn on top. The extension is upper-cased, so "docx" maps to image 0, "xls" to
            ' image 1, and anything else, including an empty string, to image 2.
            If e.Column.FieldName = colEndung.FieldName Then
                Select Case e.CellValue.ToString().ToUpper
                    Case "DOC", "DOCX"
                        e.DisplayText = ""
                        Dim img = Me.ImageList1.Images(0)
                        e.DefaultDraw()
                        e.Cache.DrawImage(img, e.Bounds.X + nOffset, e.Bounds.Y + vOffset)
                    Case "XLS", "XLSX"
                        e.DisplayText = ""
                        Dim img = Me.ImageList1.Images(1)
                        e.DefaultDraw()
                        e.Cache.DrawImage(img, e.Bounds.X + nOffset, e.Bounds.Y + vOffset)
                    Case Else
                        e.DisplayText = ""
                        Dim img = Me.ImageList1.Images(2)
                        e.DefaultDraw()
                        e.Cache.DrawImage(img, e.Bounds.X + nOffset, e.Bounds.Y + vOffset)
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' For top-level groups whose value matches one of five codes, case-insensitively, the group
    ''' caption is replaced with a German heading. Other groups keep their default text.
    ''' </summary>
    Private Sub GridView1_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawGroupRow
        Dim view As GridView = TryCast(sender, GridView)
        Dim row As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        ' The group value is converted with ToString and written to the console each time the
        ' group row is drawn.
        Dim akZeile As String = view.GetGroupRowValue(row.RowHandle, row.Column).ToString
        Console.WriteLine($"{e.RowHandle} : {akZeile}")

        If row.Column.GroupIndex = 0 And akZeile.ToUpper = "BILMOG_JAP" Then
            ' gri is the first data row of this group. gri1 is the first data row of group handle
            ' e.RowHandle - 1, or DataRowCount when that handle has no group value. gri2 is the
            ' difference between them; for example, 0 and 4 give 4.
            Dim gri As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim gri1 As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing,
                view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
            Dim gri2 = gri1 - gri

            Dim va = view.DataRowCount
            row.GroupText = "Jahresabschlussprüfung:"
        ElseIf row.Column.GroupIndex = 0 And akZeile.ToUpper = "BILMOG_JAE" Then
            Dim gri01 As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim gri11 As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing,
                view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
            Dim gri21 = gri11 - gri01

            Dim va1 = view.DataRowCount
            row.GroupText = "Jahresabschlusserstellung:"
        ElseIf row.Column.GroupIndex = 0 And akZeile.ToUpper = "BILMOG_KAP" Then
            Dim gri02 As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim gri12 As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing,
                view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
            Dim gri22 = gri12 - gri02

            Dim va2 = view.DataRowCount
            row.GroupText = "Konzernabschlussprüfung:"
        ElseIf row.Column.GroupIndex = 0 And akZeile.ToUpper = "OHB" Then
            Dim gri03 As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim gri13 As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing,
                view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
            Dim gri23 = gri13 - gri03

            Dim va3 = view.DataRowCount
            row.GroupText = "Organisationshandbuch:"
        ElseIf row.Column.GroupIndex = 0 And akZeile.ToUpper = "MABV" Then
            Dim gri04 As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim gri14 As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing,
                view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
            Dim gri24 = gri14 - gri04

            Dim va4 = view.DataRowCount
            row.GroupText = "Makler und Bauträgerverordnung:"
        End If
    End Sub

End Class
