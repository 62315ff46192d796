' A user control that lists CheckAP rows for one client and year, loaded through one of five table
' adapter queries chosen by the handbook database name. The load handler sets fonts, row heights,
' column widths and alignment, and leaves the grid read-only. The cell-draw handler reformats the
' index column and colours the file name by comparing the IST value with SOLL.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class ucVergleichJHandbuch
    ''' <summary>
    ''' Only an exact match on one of the five names fills the table. Any other name runs no query
    ''' and leaves the dataset unchanged, but the groups are still expanded.
    ''' </summary>
    Public Sub load_vergleich(ID_Mandant As Integer, Jahr As Integer, meinHandbuchDBName As String)
        Select Case meinHandbuchDBName
            Case "BILMOG_JAP"
                Me.CheckAPTableAdapter.FillByJAP(Me.TELTANORDataSet.CheckAP, ID_Mandant, Jahr)

            Case "BILMOG_KAP"
                Me.CheckAPTableAdapter.FillByKAP(Me.TELTANORDataSet.CheckAP, ID_Mandant, Jahr)

            Case "BILMOG_JAE"
                Me.CheckAPTableAdapter.FillByJAE(Me.TELTANORDataSet.CheckAP, ID_Mandant, Jahr)

            Case "MABV"
                Me.CheckAPTableAdapter.FillByMABV(Me.TELTANORDataSet.CheckAP, ID_Mandant, Jahr)

            Case "OHB"
                Me.CheckAPTableAdapter.FillByOHB(Me.TELTANORDataSet.CheckAP, ID_Mandant, Jahr)

        End Select

        Me.GridView1.ExpandAllGroups()
    End Sub

    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim View As GridView = TryCast(sender, GridView)
        Dim Info As GridCellInfo = CType(e.Cell, GridCellInfo)


        ' Underscores become dots, then each resulting double dot becomes a space, so "3_1__2" is
        ' shown as "3.1 2".
        If e.Column.Name = colDocument_Index.Name Then
            e.Appearance.DrawString(e.Cache, e.DisplayText.Replace("_", ".").Replace("..", " "), e.Bounds)
            e.Handled = True
        ElseIf e.Column.Name = colDateiname.Name Then
            ' Convert.ToString turns DBNull into an empty string, so a missing SOLL reaches the
            ' empty check below instead of failing.
            Dim ist As String = Convert.ToString(View.GetRowCellValue(e.RowHandle, colIST))
            Dim soll As String = Convert.ToString(View.GetRowCellValue(e.RowHandle, colSOLL))
            ' An IST of exactly 18 is drawn green here even before SOLL is looked at. The
            ' comparison below can then draw the cell again.
            If IsNumeric(ist) Then
                If CInt(ist) = 18 Then
                    e.Appearance.ForeColor = Color.ForestGreen
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If
            End If
            ' An empty SOLL falls back to 18. With IST 12 and no SOLL, 12 < 18 draws the file name
            ' dark red.
            If soll.Length = 0 Then soll = 18
            If IsNumeric(ist) And IsNumeric(soll) Then
                If CInt(ist) < CInt(soll) Then
                    e.Appearance.ForeColor = Color.DarkRed
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If
                ' When IST is above SOLL, or either value is not numeric, Handled stays false and
                ' the grid draws the cell normally.
                If CInt(ist) = CInt(soll) Then
                    e.Appearance.ForeColor = Color.ForestGreen
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If
            End If

        End If
    End Sub

    Private Sub ucVergleichJHandbuchJAP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim meinFont = New Drawing.FontFamily("Verdana")
        Dim meinFontBD As New Drawing.Font(meinFont, 10, FontStyle.Bold)
        Dim meinFontRGL As New Drawing.Font(meinFont, 10, FontStyle.Regular)
        GridView1.OptionsBehavior.Editable = True
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.FocusRectStyle = DrawFocusRectStyle.RowFocus
        ' Set height of rows.
        GridView1.RowHeight = 32
        GridView1.GroupRowHeight = 20
        GridView1.Appearance.GroupRow.Font = meinFontBD
        GridView1.Appearance.Row.Font = meinFontRGL
        GridView1.Appearance.Row.Options.UseFont = True
        ' Set height of grid header.
        GridView1.ColumnPanelRowHeight = 20
        GridView1.Appearance.HeaderPanel.Font = meinFontBD
        GridView1.OptionsView.ShowGroupPanel = False
        ' This later assignment wins, so the grid ends up read-only with row focus and no group
        ' panel.
        GridView1.OptionsBehavior.Editable = False
        ' The widths are fixed here and favour the file name column, which is the one coloured by
        ' the draw handler.
        colDateiname.Width = 700
        colDocument_Index.Width = 80
        colIST.Width = 200
        colSOLL.Width = 200
        colSOLL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colIST.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colSOLL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colIST.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

    End Sub
End Class
