' Shows a banded grid of circumstances and events from EreignisseTabelle for one working paper and
' lets the user tick, per row, either the financial-statement-level column or any of eleven item
' columns. The checkbox handlers cancel the editor's own change and write values through the view,
' so the two kinds of column exclude each other. Every edited row handle goes into listHandle.
' Saving passes that list and the grid to whichever working-paper object the constructor stored,
' refreshes the workplace control and clears the list. Closing asks for confirmation while the
' list is non-empty, and FormClosed then writes the grid layout to XML. Printing goes through a
' PrintableComponentLink with a custom page header and footer.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

''' <summary>
''' The constructor that is used decides which of the two working-paper fields is set, and that
''' choice drives both saving and the "Erstellt von / am" print cell.
''' </summary>
Public Class frmRisikostrategieRisiken
    ''' <summary>
    ''' One Verdana family is shared by both fonts, which Load assigns to group rows, rows and
    ''' header panels.
    ''' </summary>
    Private myFontFamily As New FontFamily("Verdana")
    Private myFontBold As New Font(myFontFamily, 10, FontStyle.Bold)
    Private myFontRegular As New Font(myFontFamily, 10, FontStyle.Regular)
    ''' <summary>
    ''' Plain RepositoryItem with no checkbox behaviour, handed out by CustomRowCellEdit to cells
    ''' whose row Format flag is false, so those cells show and accept nothing.
    ''' </summary>
    Private emptyEditor As RepositoryItem

    ''' <summary>
    ''' Set only by the constructor that takes an ArbeitspapierModul, which leaves _Arbeitspapier as
    ''' Nothing.
    ''' </summary>
    Private _Arbeitspapier_aus_Handbuch As ArbeitspapierModul
    ''' <summary>
    ''' Set only by the constructor that takes an Arbeitspapier; the print header reads ErstelltAm
    ''' and Erstelltvon from it.
    ''' </summary>
    Private _Arbeitspapier As Arbeitspapier

    ''' <summary>
    ''' In the Arbeitspapier constructor this comes from ausHandbuch and is passed straight to
    ''' FillbyJahrIDAH.
    ''' </summary>
    Private _BaumJahr As String
    Private _uCAP As ucArbeitsplatz
    ''' <summary>
    ''' Row handles edited since the last save, each stored once. Load and the save button clear it,
    ''' the cell-change handler adds to it, and a non-empty list makes Closing ask before the form
    ''' closes.
    ''' </summary>
    Public listHandle As New List(Of Integer)

#Region "Grid Status sichern"
    ''' <summary>
    ''' Writes the view layout to 2811.xml under QSSUSERpathList. Exceptions only go to the console,
    ''' so a bad path never stops the form from closing.
    ''' </summary>
    Public Sub save_Grid_Status()
        Try
            Me.BandedGridView2.SaveLayoutToXml(QSSUSERpathList & "\2811.xml")
        Catch e As Exception
            Console.WriteLine(e.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Re-applies the layout written by save_Grid_Status. BeginUpdate and EndUpdate wrap the
    ''' restore so the view repaints once instead of once per changed setting.
    ''' </summary>
    Public Sub restore_Grid_Status()
        Try
            Me.BandedGridView2.BeginUpdate()
            Me.BandedGridView2.RestoreLayoutFromXml(QSSUSERpathList & "\2811.xml")
            Me.BandedGridView2.EndUpdate()
        Catch e As Exception
            Console.WriteLine(e.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Constructor for a handbook module; it loads the event rows before Load runs, so the grid has
    ''' data when it first draws.
    ''' </summary>
    Public Sub New(AP As ArbeitspapierModul, Baumjahr As String, uCAP As ucArbeitsplatz)
        InitializeComponent()

        _Arbeitspapier_aus_Handbuch = AP
        _BaumJahr = Baumjahr
        _uCAP = uCAP
        EreignisseTabelleTableAdapter.FillbyJahrIDAH(TELTANORDataSet.EreignisseTabelle, 0, 2024)
    End Sub
    ''' <summary>
    ''' Constructor for a concrete working paper. AP is dereferenced at once, so it must not be
    ''' Nothing.
    ''' </summary>
    Public Sub New(AP As Arbeitspapier, uCAP As ucArbeitsplatz)
        InitializeComponent()

        _Arbeitspapier_aus_Handbuch = Nothing
        _Arbeitspapier = AP


        ' _BaumJahr must be set here before the fill below, which uses it together with the
        ' paper's ID to pick the rows.
        _BaumJahr = _Arbeitspapier.ausHandbuch
        _uCAP = uCAP
        EreignisseTabelleTableAdapter.FillbyJahrIDAH(TELTANORDataSet.EreignisseTabelle, _Arbeitspapier.ID, _BaumJahr)

    End Sub

    ''' <summary>
    ''' Wires up printing, then sets fonts, captions, band headers, column widths and checkbox null
    ''' styles. The first block of view settings is repeated further down with the same values.
    ''' </summary>
    Private Sub frmRisikostrategieRisiken_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The link has to be registered with the printing system before ShowGridPreview calls
        ' CreateDocument on it.
        gridPrintingSystem.Links.Add(gridPrintingLink)

        '=============GRID======================
        Me.gridPrintingLink.Component = GridControl2
        ' The handler draws the client, reference, order and creator cells into the page header
        ' area of every printed page.
        AddHandler gridPrintingLink.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf gridPrintingLink_CreateReportHeaderArea)

        ' Created here, before the grid first asks CustomRowCellEdit for editors, so that handler
        ' never hands out Nothing.
        emptyEditor = New RepositoryItem
        Me.BandedGridView2.OptionsBehavior.Editable = True

        Me.BandedGridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Only a row-wide focus frame is drawn, because single-cell highlighting is turned off.
        Me.BandedGridView2.FocusRectStyle = DrawFocusRectStyle.RowFocus

        ' Set rows to myFontBold
        Me.BandedGridView2.Appearance.GroupRow.Font = myFontBold
        ' Set rows to myFontRegular
        Me.BandedGridView2.Appearance.Row.Font = myFontRegular
        Me.BandedGridView2.Appearance.Row.Options.UseFont = True
        ' Set headers to myFontBold
        Me.BandedGridView2.Appearance.HeaderPanel.Font = myFontBold

        ' Disable the expand buttons.
        Me.BandedGridView2.OptionsDetail.ShowDetailTabs = False
        Me.BandedGridView2.OptionsDetail.AllowExpandEmptyDetails = False
        Me.BandedGridView2.OptionsView.ShowColumnHeaders = True
        ' 150 pixels leave room for the captions that CustomDrawColumnHeader rotates to read
        ' bottom to top; ShowGridPreview lowers this to 50 only while the document is built.
        Me.BandedGridView2.ColumnPanelRowHeight = 150
        Me.BandedGridView2.BandPanelRowHeight = 60

        ' Chr(13) & Chr(10) puts explicit line breaks into the caption, so the rotated text comes
        ' out as several short lines.
        colPrueffeldFehlerrisiken1.Caption = "Fehlerrisiken" & Chr(13) & Chr(10) & "auf Abschluss-" & Chr(13) & Chr(10) &
            "ebene"

        col_1.Caption = "AV"
        col_2.Caption = "Vorräte / Mate-" & Chr(13) & Chr(10) & "rialeinsatz"
        col_3.Caption = "Forderungen" & Chr(13) & Chr(10) & "und so. VG /" & Chr(13) & Chr(10) & "Umsatzerlöse"
        col_4.Caption = "Wertpapiere UV"
        col_5.Caption = "Kasse, Banken"
        col_6.Caption = "RAP"
        col_7.Caption = "Latente" & Chr(13) & Chr(10) & "Steuern"
        col_8.Caption = "EK"
        col_9.Caption = "Rückstellungen" & Chr(13) & Chr(10) & "/ Eventualverb."
        col_10.Caption = "Verbindlichlk. /" & Chr(13) & Chr(10) & "Materialeinsatz"
        col_11.Caption = "Personalauf-" & Chr(13) & Chr(10) & "wendungen"


        Me.BandedGridView2.OptionsBehavior.Editable = True

        Me.BandedGridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BandedGridView2.FocusRectStyle = DrawFocusRectStyle.RowFocus

        ' Set rows to myFontBold
        Me.BandedGridView2.Appearance.GroupRow.Font = myFontBold
        ' Set rows to myFontRegular
        Me.BandedGridView2.Appearance.Row.Font = myFontRegular
        Me.BandedGridView2.Appearance.Row.Options.UseFont = True
        ' Set headers to myFontBold
        Me.BandedGridView2.Appearance.HeaderPanel.Font = myFontBold

        ' Disable the expand buttons.
        Me.BandedGridView2.OptionsDetail.ShowDetailTabs = False
        Me.BandedGridView2.OptionsDetail.AllowExpandEmptyDetails = False
        Me.BandedGridView2.OptionsView.ShowColumnHeaders = True
        Me.BandedGridView2.ColumnPanelRowHeight = 150
        Me.BandedGridView2.BandPanelRowHeight = 60



        Me.GridBand6.AppearanceHeader.Font = myFontBold
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.Trimming = Trimming.Word
        Me.GridBand6.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        ' The band caption is long, so the word wrap and centring set just above make it span
        ' several lines within the 60-pixel band panel.
        Me.GridBand6.Caption =
            "Umstände und Ereignisse, die auf Risiken wesentlicher falscher Darstellungen hindeuten können" &
            Chr(13) & Chr(10) &
            " (ISA [DE] 315 (rev. 2019), Anlage 2)"
        Me.gridBand8.AppearanceHeader.Font = myFontBold
        Me.gridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand8.AppearanceHeader.TextOptions.Trimming = Trimming.Word
        Me.gridBand8.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap
        Me.gridBand8.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center

        Me.gridBand7.AppearanceHeader.Font = myFontBold
        Me.gridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand7.AppearanceHeader.TextOptions.Trimming = Trimming.Word
        Me.gridBand7.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap
        Me.gridBand7.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center

        '======================================

        Me.BandedGridView2.OptionsView.ShowGroupPanel = False
        Me.BandedGridView2.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        ' With RowAutoHeight and the word-wrap settings below, long Name or Beschreibung text
        ' makes a row taller, while 26 stays the base height.
        Me.BandedGridView2.OptionsView.RowAutoHeight = True
        Me.BandedGridView2.RowHeight = 26

        ' colName1 takes most of the width at 1000; colBeschreibung1 gets 600 and is aligned
        ' top-left so wrapped text starts at the top of the cell.
        Me.colName1.Width = 1000
        Me.colBeschreibung1.Width = 600
        Me.colBeschreibung1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
        Me.colBeschreibung1.AppearanceCell.TextOptions.VAlignment = VertAlignment.Top
        ' ReadOnly together with AllowEdit = False keeps the event names fixed; only the checkbox
        ' columns can change.
        Me.colName1.OptionsColumn.ReadOnly = True
        Me.colName1.OptionsColumn.AllowEdit = False
        Me.colBeschreibung1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        Me.colBeschreibung1.AppearanceCell.Options.UseTextOptions = True
        Me.colBeschreibung1.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.colBeschreibung1.AppearanceCell.TextOptions.Trimming = Trimming.Word
        Me.BandedGridView2.Appearance.Row.TextOptions.WordWrap = WordWrap.Wrap
        Me.BandedGridView2.Appearance.Row.TextOptions.Trimming = Trimming.Word

        Me.colName1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        Me.colName1.AppearanceCell.Options.UseTextOptions = True
        Me.colName1.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap
        Me.colName1.AppearanceCell.TextOptions.Trimming = Trimming.Word



        ' A DBNull cell is shown as unchecked rather than greyed. The EditValueChanging handlers
        ' treat that DBNull, which gives "" through ToString, as a box ticked for the first time.
        RepositoryItemCheckEditAbschlussebene.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit1.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit2.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit3.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit4.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit5.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit6.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit7.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit8.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit9.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit10.NullStyle = StyleIndeterminate.Unchecked
        RepositoryItemCheckEdit11.NullStyle = StyleIndeterminate.Unchecked


        ' Clearing the list here means the Closing prompt reacts only to edits made after the form
        ' is shown.
        Me.Text = "2.8.1.1. Umstände und Ereignisse, die auf Risiken hindeuten können"
        listHandle.Clear()
    End Sub

    ''' <summary>
    ''' Every column except colBeschreibung1 gets its caption drawn rotated by 270 degrees, reading
    ''' bottom to top. The header background is painted first with the caption blanked, then the
    ''' text is drawn by hand, and the graphics state is restored so the rotation does not reach
    ''' other headers.
    ''' </summary>
    Private Sub BandedGridView2_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles BandedGridView2.CustomDrawColumnHeader

        If Not (e.Column Is Nothing) Then

            If e.Column.Name <> colBeschreibung1.Name Then
                e.Appearance.Font = myFontBold
                e.Appearance.TextOptions.WordWrap = WordWrap.Wrap
                ' Blanking the caption before DrawObject paints the border, background and glyphs
                ' without the default horizontal text, which would otherwise show under the
                ' rotated one.
                e.Info.Caption = ""
                e.Painter.DrawObject(e.Info)

                Dim rotateFlipState As System.Drawing.Drawing2D.GraphicsState = e.Graphics.Save()
                Dim stringRect As Rectangle = e.Info.CaptionRect
                Dim stringFormat As New StringFormat()

                ' NoWrap together with EllipsisCharacter cuts a caption longer than the available
                ' height with an ellipsis instead of wrapping it into the next column.
                stringFormat.Trimming = StringTrimming.EllipsisCharacter
                stringFormat.FormatFlags = stringFormat.FormatFlags Or StringFormatFlags.NoWrap

                ' Only a column captioned exactly "Horizontal" keeps level text, aligned to the
                ' bottom of the caption area.
                If (e.Column.Caption = "Horizontal") Then
                    stringFormat.LineAlignment = StringAlignment.Far
                Else
                    ' After rotating by 270 degrees a drawn point (x, y) lands on screen at (y,
                    ' -x). A rectangle X of -Bottom + 20 therefore starts the text 20 pixels above
                    ' the header's bottom edge and runs it upward. For Bounds from Top 10 to
                    ' Bottom 160: X = -140 and Width = 130, which covers screen y from 140 up to
                    ' 10.
                    e.Graphics.RotateTransform(270)
                    ' Measured before drawing: strSize.Width is the text length along the rotated
                    ' axis, and strSize.Height is its thickness, which is used below to centre it
                    ' across the column.
                    Dim strSize As SizeF = e.Graphics.MeasureString(e.Column.Caption, e.Appearance.Font)
                    Dim xTemp As Integer
                    If (strSize.Width > e.Bounds.Height) Then
                        xTemp = -e.Bounds.Bottom
                    Else
                        xTemp =
                            CInt(-e.Bounds.Bottom + ((e.Bounds.Height - CInt(strSize.Width)) / 2))
                    End If
                    xTemp = -e.Bounds.Bottom
                    stringRect.X = xTemp + 20
                    ' The rotated Y axis is the screen X axis, so this centres the text
                    ' horizontally within the caption rectangle. CaptionRect.X = 40, Width = 30
                    ' and a text height of 14 give Y = 48.
                    stringRect.Y =
                        CInt(e.Info.CaptionRect.X + ((e.Info.CaptionRect.Width - CInt(strSize.Height)) / 2))
                    stringRect.Width = e.Bounds.Height - 20
                    stringRect.Height = e.Bounds.Width
                End If

                ' Handled = True stops the grid from painting its own header over the hand-drawn
                ' one.
                e.Handled = True
                e.Graphics.DrawString(e.Column.Caption, e.Appearance.Font,
                                      e.Appearance.GetForeBrush(e.Cache), stringRect, stringFormat)

                ' Undoes the rotation so the next header, and any later drawing on the same
                ' Graphics, starts unrotated.
                e.Graphics.Restore(rotateFlipState)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs only after Closing has not cancelled, so the layout is written once, when the form
    ''' really closes.
    ''' </summary>
    Private Sub frmRisikostrategieRisiken_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        save_Grid_Status()
    End Sub

    ''' <summary>
    ''' Reads colBold1 for the row on every cell paint; a positive value draws colName1 in bold.
    ''' </summary>
    Private Sub BandedGridView2_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) _
        Handles BandedGridView2.CustomDrawCell
        Dim view As GridView = TryCast(sender, GridView)
        Dim boldFormat As Integer = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, colBold1.FieldName))
        Dim customCell As GridCellInfo

        customCell = e.Cell

        If boldFormat > 0 And e.Column.Name = colName1.Name Then
            ' The bold font is made from the cell's own font and disposed by Using after the
            ' single DrawString. Handled = True keeps the regular-weight text from being drawn on
            ' top.
            Using boldFont As New Font(e.Appearance.Font, FontStyle.Bold)
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds,
                                        boldFont,
                                        e.Appearance.TextOptions.GetStringFormat)
            End Using
            e.Handled = True
        End If

        Dim Spalte_1 As Integer = 0
        Dim Spalte_2 As Integer = 0
        Dim Spalte_3 As Integer = 0
        Dim Spalte_4 As Integer = 0
        Dim Spalte_5 As Integer = 0
        Dim Spalte_6 As Integer = 0
        Dim Spalte_7 As Integer = 0
        Dim Spalte_8 As Integer = 0
        Dim Spalte_9 As Integer = 0
        Dim Spalte_10 As Integer = 0
        Dim Spalte_11 As Integer = 0
        ' Each item column is read the same way: DBNull leaves 0, and a ticked box gives
        ' Convert.ToInt16(True) = 1.
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_1.FieldName)) Then
            Spalte_1 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_1.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_2.FieldName)) Then
            Spalte_2 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_2.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_3.FieldName)) Then
            Spalte_3 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_3.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_4.FieldName)) Then
            Spalte_4 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_4.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_5.FieldName)) Then
            Spalte_5 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_5.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_6.FieldName)) Then
            Spalte_6 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_6.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_7.FieldName)) Then
            Spalte_7 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_7.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_8.FieldName)) Then
            Spalte_8 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_8.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_9.FieldName)) Then
            Spalte_9 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_9.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_10.FieldName)) Then
            Spalte_10 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_10.FieldName))
        End If
        If Not IsDBNull(BandedGridView2.GetRowCellValue(e.RowHandle, col_11.FieldName)) Then
            Spalte_11 = Convert.ToInt16(BandedGridView2.GetRowCellValue(e.RowHandle, col_11.FieldName))
        End If


        If Spalte_1 = 1 Or Spalte_2 = 1 Or Spalte_2 = 1 Or Spalte_3 = 1 Or Spalte_4 = 1 Or Spalte_5 = 1 _
        Or Spalte_6 = 1 Or Spalte_7 = 1 Or Spalte_8 = 1 Or Spalte_9 = 1 Or Spalte_10 = 1 Or Spalte_11 = 1 Then
            If Not listHandle.Contains(e.RowHandle) Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Hands out the editor per cell: in the eleven item columns, the description and the
    ''' financial-statement-level column, a row whose colFormat1 value is False gets emptyEditor.
    ''' Such rows show no checkbox and cannot be edited; other rows keep the editor set in the
    ''' designer.
    ''' </summary>
    Private Sub BandedGridView2_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) _
        Handles BandedGridView2.CustomRowCellEdit
        'View tries to get its data from your source
        'with GetRowCellValue, and look for column name "Format" at row "RowHandle"
        'If a zero value then return no editor
        If (e.Column.FieldName = col_1.FieldName) Or (e.Column.FieldName = col_2.FieldName) Or
            (e.Column.FieldName = col_3.FieldName) Or (e.Column.FieldName = col_4.FieldName) _
     Or (e.Column.FieldName = col_5.FieldName) Or (e.Column.FieldName = col_6.FieldName) Or (e.Column.FieldName = col_7.FieldName) _
     Or (e.Column.FieldName = col_8.FieldName) Or (e.Column.FieldName = col_9.FieldName) Or (e.Column.FieldName = col_10.FieldName) _
     Or (e.Column.FieldName = col_11.FieldName) Or (e.Column.FieldName = colBeschreibung1.FieldName) _
     Or (e.Column.FieldName = colPrueffeldFehlerrisiken1.FieldName) Then
            If CBool(Me.BandedGridView2.GetRowCellValue(e.RowHandle, Me.BandedGridView2.Columns(colFormat1.FieldName))) = False Then
                e.RepositoryItem = emptyEditor
            End If
        End If

    End Sub
    ''' <summary>
    ''' Close goes through the Closing handler, so unsaved edits still raise the prompt.
    ''' </summary>
    Private Sub BarButtonItemClose_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemClose.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Bound to both CellValueChanging and CellValueChanged, and the Contains check keeps each
    ''' handle once: editing row 5 twice leaves a single 5. The checkbox handlers change values
    ''' through SetFocusedRowCellValue, which raises CellValueChanged, so those toggles are recorded
    ''' here as well.
    ''' </summary>
    Private Sub BandedGridView2_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) _
        Handles BandedGridView2.CellValueChanging, BandedGridView2.CellValueChanged
        If Not listHandle.Contains(e.RowHandle) Then

            listHandle.Add(e.RowHandle)
        End If
    End Sub


    ''' <summary>
    ''' Ends the active edit, then hands the changed-row list and the view to the stored
    ''' working-paper object. Only one of the two fields is ever non-Nothing, because each
    ''' constructor sets just one of them.
    ''' </summary>
    Private Sub BarButtonItemSpeichern_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemSpeichern.ItemClick
        ' CloseEditor commits the value still held in an open in-place editor, so the save below
        ' reads it from the row.
        Me.BandedGridView2.CloseEditor()
        Me.BandedGridView2.CloseEditForm()

        If _Arbeitspapier_aus_Handbuch IsNot Nothing Then
            _Arbeitspapier_aus_Handbuch.Arbeitshilfe_speichern_2811(listHandle, BandedGridView2)

        End If

        If _Arbeitspapier IsNot Nothing Then
            _Arbeitspapier.Arbeitshilfe_speichern_2811(listHandle, BandedGridView2)

        End If

        ' The workplace display is reloaded first and the list is cleared afterwards. If the save
        ' call throws, the handles stay and the close prompt still warns.
        _uCAP.anzeigeLaden()
        listHandle.Clear()
    End Sub

    Private Sub BarButtonItemAuswerten_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemAuswerten.ItemClick
    End Sub

    ''' <summary>
    ''' Dropping the menu for column headers turns off the grid's column context menu with its sort,
    ''' group and column-chooser commands; other menu types are left as they are.
    ''' </summary>
    Private Sub BandedGridView2_ShowGridMenu(sender As Object, e As GridMenuEventArgs) Handles BandedGridView2.ShowGridMenu
        If e.MenuType = GridMenuType.Column Then
            e.Menu = Nothing
        End If
    End Sub

#Region "=====Printing==========="

    ''' <summary>
    ''' Created when the field is declared, so both exist before Load adds the link and attaches the
    ''' header handler.
    ''' </summary>
    Private gridPrintingSystem As New DevExpress.XtraPrinting.PrintingSystem
    Private gridPrintingLink As New PrintableComponentLink

    ''' <summary>
    ''' Lays out the page header as two rows, each 30 units high. The left side has a 100-wide label
    ''' at x = 0 and a 610-wide value at x = 100. The right side has a label at x = 660 and a value
    ''' at x = 760, both 100 wide. Each brick gets a border on all sides, so the header prints as a
    ''' table.
    ''' </summary>
    Private Sub gridPrintingLink_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Dim brick_Mandant As TextBrick = e.Graph.DrawString("Mandant:", Color.Black,
            New RectangleF(0, 0, 100, 30), BorderSide.All)
        brick_Mandant.Font = New Font("Arial", 8, FontStyle.Underline)
        brick_Mandant.StringFormat = New BrickStringFormat(StringAlignment.Near)

        ' The value comes from the last Mandant of the user signed in on frmStart, read fresh each
        ' time a page header is made.
        Dim brick_Mandant_Value As TextBrick = e.Graph.DrawString(frmStart.angemeldeterBenutzer.lastMandant.Name,
            Color.Black, New RectangleF(100, 0, 610, 30), BorderSide.All)
        brick_Mandant_Value.Font = New Font("Arial", 10, FontStyle.Regular)
        brick_Mandant_Value.StringFormat = New BrickStringFormat(StringAlignment.Near)

        Dim brick_Referenz As TextBrick = e.Graph.DrawString("Referenz:", Color.Black,
            New RectangleF(660, 0, 100, 30), BorderSide.All)
        brick_Referenz.Font = New Font("Arial", 8, FontStyle.Underline)
        brick_Referenz.StringFormat = New BrickStringFormat(StringAlignment.Near)

        Dim brick_Referenz_Value As TextBrick = e.Graph.DrawString("2.8.1.1.", Color.Black,
            New RectangleF(760, 0, 100, 30), BorderSide.All)
        brick_Referenz_Value.Font = New Font("Arial", 16, FontStyle.Bold)
        brick_Referenz_Value.StringFormat = New BrickStringFormat(StringAlignment.Center)


        Dim brick_Auftrag As TextBrick = e.Graph.DrawString("Auftrag:", Color.Black,
            New RectangleF(0, 30, 100, 30), BorderSide.All)
        brick_Auftrag.Font = New Font("Arial", 8, FontStyle.Underline)
        brick_Auftrag.StringFormat = New BrickStringFormat(StringAlignment.Near)
        ' The order row shows the Abschlussstichtag of that same Mandant.
        Dim brick_Auftrag_Value As TextBrick = e.Graph.DrawString(
            frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag,
            Color.Black, New RectangleF(100, 30, 610, 30), BorderSide.All)
        brick_Auftrag_Value.Font = New Font("Arial", 10, FontStyle.Regular)
        brick_Auftrag_Value.StringFormat = New BrickStringFormat(StringAlignment.Near)

        Dim brick_Erstelltvon As TextBrick = e.Graph.DrawString("Erstellt" & ControlChars.NewLine & "von / am",
            Color.Black, New RectangleF(660, 30, 100, 30), BorderSide.All)
        brick_Erstelltvon.Font = New Font("Arial", 8, FontStyle.Underline)
        brick_Erstelltvon.StringFormat = New BrickStringFormat(StringAlignment.Near)
        ' Filled only when the form was built from an Arbeitspapier. Otherwise an empty bordered
        ' brick is drawn, so the header keeps its table shape.
        If _Arbeitspapier IsNot Nothing Then
            Dim brick_Erstelltvon_Value As TextBrick = e.Graph.DrawString(
                _Arbeitspapier.ErstelltAm.ToShortDateString & ControlChars.NewLine & _Arbeitspapier.Erstelltvon,
                Color.Black,
                New RectangleF(760, 30, 100, 30), BorderSide.All)
            brick_Erstelltvon_Value.Font = New Font("Arial", 8, FontStyle.Regular)
            brick_Erstelltvon_Value.StringFormat = New BrickStringFormat(StringAlignment.Near)
        Else
            Dim brick_Erstelltvon_Value As TextBrick = e.Graph.DrawString("",
                Color.Black,
                New RectangleF(760, 30, 100, 30), BorderSide.All)
            brick_Erstelltvon_Value.Font = New Font("Arial", 8, FontStyle.Regular)
            brick_Erstelltvon_Value.StringFormat = New BrickStringFormat(StringAlignment.Near)
        End If



    End Sub

    ''' <summary>
    ''' Prints GridControl2 through the shared link and printing system.
    ''' </summary>
    Private Sub BarButtonItemDrucken_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemDrucken.ItemClick
        ShowGridPreview(Me.GridControl2)

    End Sub
    ''' <summary>
    ''' Takes the first view of the grid, sets print fonts and fit-to-width, adds the footer text,
    ''' builds the document and opens the preview. BeginUpdate suppresses repaints while the column
    ''' panel is temporarily 50 pixels high.
    ''' </summary>
    Public Sub ShowGridPreview(grid As DevExpress.XtraGrid.GridControl)
        Dim view = CType(grid.Views(0), GridView)
        view.BeginUpdate()
        view.ColumnPanelRowHeight = 50



        view.AppearancePrint.Row.Font = New Font("Arial", 10, FontStyle.Regular)
        view.AppearancePrint.FooterPanel.Font = New Font("Arial", 10, FontStyle.Bold)
        view.AppearancePrint.HeaderPanel.Font = New Font("Arial", 9, FontStyle.Bold)
        view.OptionsPrint.UsePrintStyles = True
        view.AppearancePrint.HeaderPanel.TextOptions.WordWrap = WordWrap.Wrap
        ' With AutoWidth off the columns keep their own widths, and AutoFitToPagesWidth = 1 scales
        ' the whole grid down to one page width.
        view.OptionsPrint.AutoWidth = False
        gridPrintingSystem.Document.ScaleFactor = 0.2
        gridPrintingSystem.Document.AutoFitToPagesWidth = 1
        gridPrintingLink.PaperKind = PaperKind.Letter
        gridPrintingLink.Landscape = True


        '===Footer===
        Dim footer As String = Chr(13) & Chr(10) & "Alle Rechte vorbehalten" & ControlChars.NewLine & "Synorix • Ralretec • GmbH"
        ' Each footer string starts with a line break, so its text begins one line below the top
        ' of the footer area.
        Dim footer_mitte As String = Chr(13) & Chr(10) & "JAP_2.8.1.1_Umstände Ereignisse die auf Risiken hindeuten_AH_V_18.0"
        ' "[Page # of Pages #]" is a printing-system placeholder that is replaced by the page
        ' number and page count on each page.
        Dim footer_links As String = Chr(13) & Chr(10) & "Seite [Page # of Pages #]" & ControlChars.NewLine & "Stand: 30.06.2023"

        gridPrintingLink.Component = view.GridControl
        ' The header content is cleared so that only the bricks from the page header handler
        ' appear there. The three footer strings are placed left, centre and right in the order
        ' given.
        Dim footer1 = TryCast(gridPrintingLink.PageHeaderFooter, PageHeaderFooter)
        footer1.Header.Content.Clear()
        footer1.Footer.Content.AddRange(New String() {footer, footer_mitte, footer_links})

        footer1.Footer.LineAlignment = BrickAlignment.Near


        ' CreateDocument builds the pages with the print settings above, before ShowPreview
        ' displays them.
        gridPrintingLink.CreateDocument()
        gridPrintingLink.ShowPreview()

        ' The column panel goes back to the 150-pixel screen height.
        view.ColumnPanelRowHeight = 150
        view.EndUpdate()
    End Sub

#End Region
    ''' <summary>
    ''' Handles the financial-statement-level checkbox by hand. e.Cancel at the end throws away the
    ''' editor's own change, and the value is written through the view instead. DBNull becomes True,
    ''' True becomes False and False becomes True, and every branch sets all eleven item columns to
    ''' False, so this column and the item columns never stay ticked together.
    ''' </summary>
    Private Sub RepositoryItemCheckEditAbschlussebene_EditValueChanging(sender As Object,
                                                            e As ChangingEventArgs) Handles RepositoryItemCheckEditAbschlussebene.EditValueChanging
        ' DBNull.ToString returns "", so an untouched cell counts as a first tick.
        If Me.BandedGridView2.GetFocusedRowCellValue(colPrueffeldFehlerrisiken1).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, True)
            Me.BandedGridView2.SetFocusedRowCellValue(col_1, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_2, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_3, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_4, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_5, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_6, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_7, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_8, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_9, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_10, False)
            Me.BandedGridView2.SetFocusedRowCellValue(col_11, False)
        Else
            ' The object is converted to Boolean implicitly, which relies on Option Strict being
            ' off.
            If Me.BandedGridView2.GetFocusedRowCellValue(colPrueffeldFehlerrisiken1) Then
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_1, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_2, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_3, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_4, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_5, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_6, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_7, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_8, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_9, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_10, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_11, False)

            Else
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, True)
                Me.BandedGridView2.SetFocusedRowCellValue(col_1, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_2, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_3, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_4, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_5, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_6, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_7, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_8, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_9, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_10, False)
                Me.BandedGridView2.SetFocusedRowCellValue(col_11, False)

            End If
        End If

        ' Cancelling keeps the editor's value from overwriting the values just set through the
        ' view.
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Toggles col_1 the same way, DBNull or False becoming True and True becoming False. Only
    ''' ticking it clears the financial-statement-level column; unticking leaves that column as it
    ''' is.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit1_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit1.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_1).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_1, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_1) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_1, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_1, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_2.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit2_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit2.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_2).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_2, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_2) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_2, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_2, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_3.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit3_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit3.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_3).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_3, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_3) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_3, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_3, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_4.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit4_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit4.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_4).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_4, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_4) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_4, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_4, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_5.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit5_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit5.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_5).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_5, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_5) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_5, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_5, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_6.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit6_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit6.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_6).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_6, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_6) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_6, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_6, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_7.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit7_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit7.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_7).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_7, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_7) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_7, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_7, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_8.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit8_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit8.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_8).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_8, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_8) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_8, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_8, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_9.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit9_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit9.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_9).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_9, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_9) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_9, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_9, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_10.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit10_EditValueChanging(sender As Object,
                                                           e As ChangingEventArgs) Handles RepositoryItemCheckEdit10.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_10).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_10, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_10) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_10, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_10, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same toggle rule as col_1, applied to col_11.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit11_EditValueChanging(sender As Object,
                                                    e As ChangingEventArgs) Handles RepositoryItemCheckEdit11.EditValueChanging
        If Me.BandedGridView2.GetFocusedRowCellValue(col_11).ToString = "" Then
            Me.BandedGridView2.SetFocusedRowCellValue(col_11, True)
            Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
        Else
            If Me.BandedGridView2.GetFocusedRowCellValue(col_11) Then
                Me.BandedGridView2.SetFocusedRowCellValue(col_11, False)
            Else
                Me.BandedGridView2.SetFocusedRowCellValue(col_11, True)
                Me.BandedGridView2.SetFocusedRowCellValue(colPrueffeldFehlerrisiken1, False)
            End If
        End If

        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Asks only while listHandle holds edited rows. Cancel keeps the form open with its edits and
    ''' list unchanged. OK closes without saving, and FormClosed then still writes the grid layout.
    ''' </summary>
    Private Sub frmRisikostrategieRisiken_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If listHandle.Count > 0 Then
            If MsgBox("Arbeitspapier wurde geändert aber noch nicht abgespeichert! Trotzdem schliessen?", MsgBoxStyle.OkCancel) _
                = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If
        End If
    End Sub
End Class
