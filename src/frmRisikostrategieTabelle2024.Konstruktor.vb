' Shows the 2024 risk strategy table in a banded grid and prepares a printed header for it. Each
' constructor fills the same dataset table through the table adapter, but with different keys. A
' working paper uses its own ID, and a handbook module uses a fixed ID and year. The cell draw
' handler bolds names of formatted rows and regroups large amounts. The header handler draws
' client, reference, order and creation details, and the creation details are read from the
' working paper set by the first constructor.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSplashScreen

Partial Public Class frmRisikostrategieTabelle2024
    Inherits System.Windows.Forms.Form

    Private listHandle As New List(Of Integer)
    ''' <summary>
    ''' The printing system and link are created together with the form. The header handler below
    ''' draws into the report header area that such a link raises.
    ''' </summary>
    Private gridPrintingSystem As New DevExpress.XtraPrinting.PrintingSystem()
    Private gridPrintingLink As New DevExpress.XtraPrinting.PrintableComponentLink()

    Public Sub New(AP As Arbeitspapier, uCAP As ucArbeitsplatz)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _Arbeitspapier = AP
        _uCAP = uCAP
        _BaumJahr = ""

        ' Loads only the rows for this working paper. The paper's ID is passed together with its
        ' ausHandbuch value converted to Integer.
        Me.PruefungsstrategieTabelle2024TableAdapter.FillbyJahrIDAH(Me.TELTANORDataSet.PruefungsstrategieTabelle2024, AP.ID, CInt(AP.ausHandbuch))
    End Sub
    Public Sub New(AP As ArbeitspapierModul, Baumjahr As String, uCAP As ucArbeitsplatz)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _Arbeitspapier_aus_Handbuch = AP
        _uCAP = uCAP
        _BaumJahr = Baumjahr

        ' Uses key 0 and year 2024 instead of a paper ID. _Arbeitspapier stays Nothing here, so
        ' the printed header leaves the creation cell empty.
        Me.PruefungsstrategieTabelle2024TableAdapter.FillbyJahrIDAH(Me.TELTANORDataSet.PruefungsstrategieTabelle2024, 0, 2024)
    End Sub
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles BandedGridView1.CustomDrawCell
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        Dim Format As Integer = System.Convert.ToInt16(BandedGridView1.GetRowCellValue(e.RowHandle, colFormat.FieldName))
        Dim mainposition = Not System.Convert.ToBoolean(BandedGridView1.GetRowCellValue(e.RowHandle, "Art"))
        Dim F As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo = CType(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo)

        ' When Format is above zero, the name cell is drawn in bold by hand. Setting e.Handled
        ' stops the grid from drawing the default text over it.
        If Format > 0 And e.Column.Name = colName.Name Then
            Using boldFont As New Font(e.Appearance.Font, FontStyle.Bold)
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds, boldFont, e.Appearance.TextOptions.GetStringFormat())
            End Using
            e.Handled = True
        End If
        Dim i As Double

        ' Only amounts above 100 get grouping with the culture's separator, rounded to whole
        ' numbers. Any other value keeps the grid's own text.
        If e.Column.Name = colBetrag.Name Then
            ' A negative display text is stripped of its minus, parsed, and reformatted with the
            ' minus put back. For example, "-1234.5" becomes 1234.5, which gives "-1,235" in an
            ' English culture.
            If e.DisplayText.Contains("-") Then
                Dim newtext As String = e.DisplayText.Replace("-", "")
                If IsNumeric(newtext) Then
                    Dim itext = System.Convert.ToDouble(newtext)
                    If itext > 100 Then
                        Dim mytext = String.Format("-{0:0,0}", itext)
                        e.DisplayText = mytext
                    End If
                End If
            Else
                If IsNumeric(e.DisplayText) Then
                    ' The positive case formats the underlying cell value rather than the display
                    ' text.
                    Dim itext = System.Convert.ToDouble(e.CellValue)
                    If itext > 100 Then
                        Dim mytext = String.Format("{0:0,0}", itext)
                        e.DisplayText = mytext
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub gridPrintingLink_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' Lays out two rows 40 high, starting at y=30 and y=70 (30 + 40). Labels sit at x=0, with
        ' values from x=100 across 1085 units. A second label and value column starts at x=1085
        ' and x=1185.
        Dim height As Integer = 40
        Dim hspace As Integer = 30
        Dim total As Integer = height + hspace
        Dim width As Integer = 1085
        Dim brick As TextBrick = e.Graph.DrawString("Mandant:", Color.Black, New RectangleF(0, hspace, 110, height), BorderSide.All)
        brick.Font = New Font("Arial", 8, FontStyle.Underline)
        brick.StringFormat = New BrickStringFormat(StringAlignment.Near)
        Dim b As TextBrick = e.Graph.DrawString(frmStart.angemeldeterBenutzer.lastMandant.Name, Color.Black, New RectangleF(100, hspace, width, height), BorderSide.All)
        b.Font = New Font("Arial", 10, FontStyle.Regular)
        b.StringFormat = New BrickStringFormat(StringAlignment.Near)

        Dim bB As TextBrick = e.Graph.DrawString("Referenz:", Color.Black, New RectangleF(width, hspace, 110, height), BorderSide.All)
        bB.Font = New Font("Arial", 8, FontStyle.Underline)
        bB.StringFormat = New BrickStringFormat(StringAlignment.Near)
        ' The reference number is a fixed text, centred in a larger bold font.
        Dim bBb As TextBrick = e.Graph.DrawString("3.4.2.", Color.Black, New RectangleF(width + 100, hspace, 110, height), BorderSide.All)
        bBb.Font = New Font("Arial", 16, FontStyle.Bold)
        bBb.StringFormat = New BrickStringFormat(StringAlignment.Center)

        Dim bs As TextBrick = e.Graph.DrawString("Auftrag:", Color.Black, New RectangleF(0, total, 110, height), BorderSide.All)
        bs.Font = New Font("Arial", 8, FontStyle.Underline)
        bs.StringFormat = New BrickStringFormat(StringAlignment.Near)
        Dim bbs As TextBrick = e.Graph.DrawString(frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag, Color.Black, New RectangleF(100, total, width, height), BorderSide.All)
        bbs.Font = New Font("Arial", 10, FontStyle.Regular)
        bbs.StringFormat = New BrickStringFormat(StringAlignment.Near)

        ' The label spans two lines so that both creator and date fit in one 40-high cell.
        Dim sB As TextBrick = e.Graph.DrawString("Erstellt" & vbCrLf & "von / am", Color.Black, New RectangleF(width, total, 100, height), BorderSide.All)
        sB.Font = New Font("Arial", 8, FontStyle.Underline)
        sB.StringFormat = New BrickStringFormat(StringAlignment.Near)
        ' With a working paper, its creation date and author are printed. Without one, an empty
        ' brick of the same size still draws the bordered cell.
        If _Arbeitspapier IsNot Nothing Then
            Dim sS As TextBrick = e.Graph.DrawString(_Arbeitspapier.ErstelltAm.ToShortDateString() & vbCrLf & _Arbeitspapier.Erstelltvon, Color.Black, New RectangleF(width + 100, total, 110, height), BorderSide.All)
            sS.Font = New Font("Arial", 8, FontStyle.Regular)
            sS.StringFormat = New BrickStringFormat(StringAlignment.Near)
        Else
            Dim sS As TextBrick = e.Graph.DrawString("", Color.Black, New RectangleF(width + 100, total, 110, height), BorderSide.All)
            sS.Font = New Font("Arial", 8, FontStyle.Regular)
            sS.StringFormat = New BrickStringFormat(StringAlignment.Near)
        End If
    End Sub
End Class
