' Sets up and runs a banded grid form for a risk strategy table. ladealles hooks up printing,
' binds six lookup editors to fixed sample lists, and sets widths, fonts and band header wrapping.
' It then either restores the column layout from an XML file in the user path or saves the current
' layout there. The Load handler shows a wait form while lade_282x runs and then sets a
' three-decimal format on the amount column. CustomRowCellEdit runs for each cell and puts the
' emptyEditor created in ladealles into a fixed set of columns when flags in the same row call for
' it, so those cells show no normal editor.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Drawing.Text
Imports DevExpress.XtraGrid.Underground
Imports DevExpress.XtraSplashScreen

Partial Public Class frmRisikostrategieTabelle2024
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Widths and fonts set before the layout file is read act as defaults that restore_Grid_Status
    ''' may then change. The word-wrap and sort settings after that branch apply in both cases.
    ''' </summary>
    Sub ladealles()
        ' The print link renders GridControl1, and its marginal header area is filled by
        ' gridPrintingLink_CreateReportHeaderArea.
        gridPrintingSystem.Links.Add(gridPrintingLink)
        gridPrintingLink.Component = GridControl1
        AddHandler gridPrintingLink.CreateMarginalHeaderArea, AddressOf gridPrintingLink_CreateReportHeaderArea

        ' A bare RepositoryItem with no editing behaviour. CustomRowCellEdit assigns it to cells
        ' that should appear blank or locked, so it must exist before the grid paints.
        emptyEditor = New DevExpress.XtraEditors.Repository.RepositoryItem

        ' Each lookup stores the ID field in the cell and shows FullName. PopulateColumns builds
        ' popup columns from the data source, and the first two are then hidden by position, so
        ' this relies on the data source's column order. The popup shows no header and four rows
        ' at a time.
        RepositoryItemLookUpEdit1.DataSource = Pruefungsstrategie2024.GetSampleData()
        RepositoryItemLookUpEdit1.DisplayMember = "FullName"
        RepositoryItemLookUpEdit1.ValueMember = "ID"
        RepositoryItemLookUpEdit1.PopulateColumns()
        RepositoryItemLookUpEdit1.Columns(0).Visible = False
        RepositoryItemLookUpEdit1.Columns(1).Visible = False
        RepositoryItemLookUpEdit1.ShowHeader = False
        RepositoryItemLookUpEdit1.PopupFormMinSize = New Size(80, 60)
        RepositoryItemLookUpEdit1.DropDownRows = 4

        RepositoryItemLookUpEdit2.DataSource = Bewertung2024.GetSampleData()
        RepositoryItemLookUpEdit2.DisplayMember = "FullName"
        RepositoryItemLookUpEdit2.ValueMember = "ID"
        RepositoryItemLookUpEdit2.PopulateColumns()
        RepositoryItemLookUpEdit2.Columns(0).Visible = False
        RepositoryItemLookUpEdit2.Columns(1).Visible = False
        RepositoryItemLookUpEdit2.ShowHeader = False
        RepositoryItemLookUpEdit2.PopupFormMinSize = New Size(80, 60)
        RepositoryItemLookUpEdit2.DropDownRows = 4

        RepositoryItemLookUpEdit3.DataSource = BewertungN2024.GetSampleData()
        RepositoryItemLookUpEdit3.DisplayMember = "FullName"
        RepositoryItemLookUpEdit3.ValueMember = "ID"
        RepositoryItemLookUpEdit3.PopulateColumns()
        RepositoryItemLookUpEdit3.Columns(0).Visible = False
        RepositoryItemLookUpEdit3.Columns(1).Visible = False
        RepositoryItemLookUpEdit3.ShowHeader = False
        RepositoryItemLookUpEdit3.PopupFormMinSize = New Size(80, 60)
        RepositoryItemLookUpEdit3.DropDownRows = 4
        ' Lookups 3 to 6 show an empty string for a null value. Lookups 1 and 2 keep the control's
        ' default null text.
        RepositoryItemLookUpEdit3.NullText = ""

        RepositoryItemLookUpEdit4.DataSource = BewertungB2024.GetSampleData()
        RepositoryItemLookUpEdit4.DisplayMember = "FullName"
        RepositoryItemLookUpEdit4.ValueMember = "ID"
        RepositoryItemLookUpEdit4.PopulateColumns()
        RepositoryItemLookUpEdit4.Columns(0).Visible = False
        RepositoryItemLookUpEdit4.Columns(1).Visible = False
        RepositoryItemLookUpEdit4.ShowHeader = False
        RepositoryItemLookUpEdit4.PopupFormMinSize = New Size(80, 60)
        RepositoryItemLookUpEdit4.DropDownRows = 4
        RepositoryItemLookUpEdit4.NullText = ""

        RepositoryItemLookUpEdit5.DataSource = BewertungA2024.GetSampleData()
        RepositoryItemLookUpEdit5.DisplayMember = "FullName"
        RepositoryItemLookUpEdit5.ValueMember = "ID"
        RepositoryItemLookUpEdit5.PopulateColumns()
        RepositoryItemLookUpEdit5.Columns(0).Visible = False
        RepositoryItemLookUpEdit5.Columns(1).Visible = False
        RepositoryItemLookUpEdit5.ShowHeader = False
        RepositoryItemLookUpEdit5.PopupFormMinSize = New Size(80, 60)
        RepositoryItemLookUpEdit5.DropDownRows = 4
        RepositoryItemLookUpEdit5.NullText = ""

        RepositoryItemLookUpEdit6.DataSource = BewertungIKS2024.GetSampleData()
        RepositoryItemLookUpEdit6.DisplayMember = "FullName"
        RepositoryItemLookUpEdit6.ValueMember = "ID"
        RepositoryItemLookUpEdit6.PopulateColumns()
        RepositoryItemLookUpEdit6.Columns(0).Visible = False
        RepositoryItemLookUpEdit6.Columns(1).Visible = False
        RepositoryItemLookUpEdit6.ShowHeader = False
        RepositoryItemLookUpEdit6.PopupFormMinSize = New Size(80, 60)
        RepositoryItemLookUpEdit6.DropDownRows = 4
        RepositoryItemLookUpEdit6.NullText = ""

        colName.Width = 300
        colNachweis_NachKontrolle.Width = 20
        colBewertung_NachKontrolle.Width = 20
        colAusweis_NachKontrolle.Width = 20
        colProzent.Width = 40
        colBetrag.Width = 40

        ' A single Verdana family at 10 pt, in bold and regular, is shared by group rows, data
        ' rows, the header panel and the band headers below.
        Dim fontFamily1 As New FontFamily("Verdana")
        Dim boldFont As New Font(fontFamily1, 10, FontStyle.Bold)
        Dim regularFont As New Font(fontFamily1, 10, FontStyle.Regular)

        BandedGridView1.OptionsBehavior.Editable = True

        ' The focused cell gets no highlight colour and only a focus rectangle, so row colours
        ' stay readable while editing.
        BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        BandedGridView1.FocusRectStyle = DrawFocusRectStyle.CellFocus
        ' RowAutoHeight together with wrapping on colName lets long names grow the row height.
        ' Ellipsis trimming applies only to text that still does not fit.
        BandedGridView1.OptionsView.RowAutoHeight = True
        BandedGridView1.Columns(colName.ColIndex).AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        BandedGridView1.Columns(colName.ColIndex).AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        BandedGridView1.Columns(colName.ColIndex).AppearanceCell.Options.UseTextOptions = True
        BandedGridView1.Appearance.GroupRow.Font = boldFont
        BandedGridView1.Appearance.Row.Font = regularFont
        BandedGridView1.Appearance.Row.Options.UseFont = True
        ' A 60-pixel band panel leaves room for wrapped, multi-line band captions such as the
        ' two-line caption set on gridBand3.
        BandedGridView1.BandPanelRowHeight = 60
        BandedGridView1.ColumnPanelRowHeight = 20
        BandedGridView1.Appearance.HeaderPanel.Font = boldFont
        BandedGridView1.OptionsDetail.ShowDetailTabs = False
        BandedGridView1.OptionsDetail.AllowExpandEmptyDetails = False

        ' Bands are addressed by position 0 to 5, so the view needs at least six entries in its
        ' Bands collection or these lines throw.
        BandedGridView1.Bands(0).AppearanceHeader.Font = boldFont
        BandedGridView1.Bands(1).AppearanceHeader.Font = boldFont
        BandedGridView1.Bands(2).AppearanceHeader.Font = boldFont
        BandedGridView1.Bands(3).AppearanceHeader.Font = boldFont
        BandedGridView1.Bands(4).AppearanceHeader.Font = boldFont
        BandedGridView1.Bands(5).AppearanceHeader.Font = boldFont

        BandedGridView1.Bands(0).AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        BandedGridView1.Bands(1).AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        BandedGridView1.Bands(2).AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        BandedGridView1.Bands(3).AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        BandedGridView1.Bands(4).AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        BandedGridView1.Bands(5).AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        ' gridBand2 and gridBand8 are styled through their own fields, which reaches them even if
        ' they are not among the first six entries of Bands.
        gridBand2.AppearanceHeader.Font = boldFont
        gridBand2.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        gridBand8.AppearanceHeader.Font = boldFont
        gridBand8.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        ' vbCrLf forces a line break in the caption. It depends on the header wrap and band height
        ' set above.
        gridBand3.Caption = "Standard-Prüfungsstrategie" & vbCrLf & "(abhängig von Risikobeurteilung bei N, B, A und IKS)"
        ' The layout file 342.xml lives in QSSUSERpathList. When it is missing, the current layout
        ' is written out, so later runs take the restore branch.
        If File.Exists(QSSUSERpathList & "\342.xml") Then
            'Datei mit Col-Settings lesen
            restore_Grid_Status()
        Else
            save_Grid_Status()
        End If

        colName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        colBemerkung.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

        ' SortIndex 1 gives colReihenfolge2 the second position in the view's sort order, counting
        ' from 0.
        colReihenfolge2.SortIndex = 1
    End Sub

    ''' <summary>
    ''' The wait form stays open only for the duration of lade_282x, with a fixed description shown
    ''' meanwhile.
    ''' </summary>
    Private Sub frmRisikostrategieTabelle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SplashScreenManager1.ShowWaitForm()
        SplashScreenManager1.SetWaitFormDescription("Übertrage 2.8.2.x")
        lade_282x()
        SplashScreenManager1.CloseWaitForm()

        ' With "{0:n3}", an amount of 1234.5 is shown with three decimals and culture-dependent
        ' grouping, for example 1,234.500 in an English culture.
        colBetrag.DisplayFormat.FormatType = FormatType.Custom
        colBetrag.DisplayFormat.FormatString = "{0:n3}"
    End Sub

    ''' <summary>
    ''' Fires for each visible cell. The outer and inner conditions test the same 18 field names
    ''' with non-short-circuit Or. The checks that follow can only switch a cell to emptyEditor and
    ''' never switch it back, so any one matching rule blanks the cell.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles BandedGridView1.CustomRowCellEdit
        If (e.Column.FieldName = colPHdokumentiertNein.FieldName) Or (e.Column.FieldName = colPHdokumentiert.FieldName) Or (e.Column.FieldName = colNachweis_NachKontrolle.FieldName) Or (e.Column.FieldName = colBewertung_NachKontrolle.FieldName) Or (e.Column.FieldName = colAusweis_NachKontrolle.FieldName) Or
           (e.Column.FieldName = colIKS_NachKontrolle.FieldName) Or (e.Column.FieldName = colSTD_S0.FieldName) Or (e.Column.FieldName = colSTD_S1.FieldName) Or (e.Column.FieldName = colSTD_Ausweis.FieldName) Or (e.Column.FieldName = colSTD_Bewertung.FieldName) Or (e.Column.FieldName = colSTD_IKS.FieldName) Or
           (e.Column.FieldName = colSTD_Nachweis.FieldName) Or (e.Column.FieldName = colAnpassung_Ausweis.FieldName) Or (e.Column.FieldName = colAnpassung_Bewertung.FieldName) Or (e.Column.FieldName = colAnpassung_IKS.FieldName) Or (e.Column.FieldName = colAnpassung_Nachweis.FieldName) Or
           (e.Column.FieldName = colBetrag.FieldName) Or (e.Column.FieldName = colProzent.FieldName) Then
            If (e.Column.FieldName = colPHdokumentiertNein.FieldName) Or (e.Column.FieldName = colPHdokumentiert.FieldName) Or (e.Column.FieldName = colNachweis_NachKontrolle.FieldName) Or (e.Column.FieldName = colBewertung_NachKontrolle.FieldName) Or (e.Column.FieldName = colAusweis_NachKontrolle.FieldName) Or
               (e.Column.FieldName = colIKS_NachKontrolle.FieldName) Or (e.Column.FieldName = colSTD_S0.FieldName) Or (e.Column.FieldName = colSTD_S1.FieldName) Or (e.Column.FieldName = colSTD_Ausweis.FieldName) Or (e.Column.FieldName = colSTD_Bewertung.FieldName) Or (e.Column.FieldName = colSTD_IKS.FieldName) Or
               (e.Column.FieldName = colSTD_Nachweis.FieldName) Or (e.Column.FieldName = colAnpassung_Ausweis.FieldName) Or (e.Column.FieldName = colAnpassung_Bewertung.FieldName) Or (e.Column.FieldName = colAnpassung_IKS.FieldName) Or (e.Column.FieldName = colAnpassung_Nachweis.FieldName) Or
               (e.Column.FieldName = colBetrag.FieldName) Or (e.Column.FieldName = colProzent.FieldName) Then
                ' When the row's colGesamtrisiko_VORLAGE flag is False, every listed column except
                ' Betrag and Prozent gets the empty editor. For example, a row with the flag False
                ' shows colSTD_S0 blank but keeps an editable colBetrag. A Nothing value converts
                ' to False here.
                If Not CBool(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(colGesamtrisiko_VORLAGE.FieldName))) And (e.Column.FieldName <> colBetrag.FieldName) And (e.Column.FieldName <> colProzent.FieldName) Then
                    e.RepositoryItem = emptyEditor
                End If

                ' For the four STD columns, a True colnurS0S1 flag blanks any cell whose value is
                ' not Nothing. A DBNull value is not Nothing, so it also passes this test.
                If (e.Column.FieldName = colSTD_Nachweis.FieldName) Or (e.Column.FieldName = colSTD_Bewertung.FieldName) Or (e.Column.FieldName = colSTD_Ausweis.FieldName) Or (e.Column.FieldName = colSTD_IKS.FieldName) Then
                    If CBool(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(colnurS0S1.FieldName))) Then
                        If Not e.CellValue Is Nothing Then
                            e.RepositoryItem = emptyEditor
                        End If
                    End If
                End If

                If e.Column.FieldName = colSTD_S0.FieldName Then
                    ' The late-bound comparison treats the col0 value as matching when it equals
                    ' "0". When it matches and colSTD_S0 holds a value, that cell is blanked. For
                    ' example, a row with col0 = "0" shows no editor in colSTD_S0.
                    If BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(col0.FieldName)) = "0" Then
                        If Not e.CellValue Is Nothing Then
                            e.RepositoryItem = emptyEditor
                        End If
                    End If
                End If

                ' This mirrors the colSTD_S0 rule, using col1 to decide whether colSTD_S1 is
                ' blanked.
                If e.Column.FieldName = colSTD_S1.FieldName Then
                    If BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(col1.FieldName)) = "0" Then
                        If Not e.CellValue Is Nothing Then
                            e.RepositoryItem = emptyEditor
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
