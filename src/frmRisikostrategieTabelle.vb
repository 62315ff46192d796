' Shows one strategy table in a DevExpress grid and controls how its cells are drawn and edited.
' The constructor sets up two lookup editors and a check editor, fills a dataset table through a
' table adapter, and sets column widths. The Load handler then styles the grid view. While the
' grid runs, CustomDrawCell makes some names bold and CustomRowCellEdit hides the editor in one
' column for some rows. A toolbar button opens a print preview of the grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class frmRisikostrategieTabelle

    ''' <summary>
    ''' Editors are configured before the fill, so bound cells can show a FullName for each stored
    ''' ID.
    ''' </summary>
    Sub New()

        ' Diese Methode ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initializationen nach dem InitializeComponent()-Aufruf hinzu.
        'LookUp
        RepositoryItemLookUpEdit1.DataSource = Pruefungsstrategie.GetSampleData()
        RepositoryItemLookUpEdit1.DisplayMember = "FullName"
        RepositoryItemLookUpEdit1.ValueMember = "ID"

        'Populate Columns
        RepositoryItemLookUpEdit1.PopulateColumns()
        'Hide custom columns.
        RepositoryItemLookUpEdit1.Columns(0).Visible = False
        ' PopulateColumns makes one dropdown column per field of the sample data, so hiding
        ' indexes 0 and 1 depends on the field order of that data type.
        RepositoryItemLookUpEdit1.Columns(1).Visible = False

        'If the items will vary, do not display the header.
        RepositoryItemLookUpEdit1.ShowHeader = False
        'Customize the minimum popup form size.
        RepositoryItemLookUpEdit1.PopupFormMinSize = New System.Drawing.Size(80, 60)
        ' Display 4 rows in the dropdown
        RepositoryItemLookUpEdit1.DropDownRows = 4

        'LookUp
        RepositoryItemLookUpEdit2.DataSource = Bewertung.GetSampleData()
        RepositoryItemLookUpEdit2.DisplayMember = "FullName"
        RepositoryItemLookUpEdit2.ValueMember = "ID"

        ' The check editor writes 1 and 0 to the bound field instead of True and False.
        RepositoryItemCheckEdit1.ValueChecked = 1
        RepositoryItemCheckEdit1.ValueUnchecked = 0


        'Populate Columns
        RepositoryItemLookUpEdit2.PopulateColumns()
        'Hide custom columns.
        RepositoryItemLookUpEdit2.Columns(0).Visible = False
        RepositoryItemLookUpEdit2.Columns(1).Visible = False

        'If the items will vary, do not display the header.
        RepositoryItemLookUpEdit2.ShowHeader = False
        'Customize the minimum popup form size.
        RepositoryItemLookUpEdit2.PopupFormMinSize = New System.Drawing.Size(80, 60)
        ' Display 4 rows in the dropdown
        RepositoryItemLookUpEdit2.DropDownRows = 4


        ' Fills the dataset table with fixed arguments, so the grid shows only the rows this call
        ' returns.
        Me.PruefungsstrategieTabelleTableAdapter.FillbyJahrIDAH(Me.TELTANORDataSet.PruefungsstrategieTabelle, 61626, 2018)

        ' Widths are in pixels, and the name column gets most of the space.
        colName.Width = 200
        colN.Width = 20
        colB.Width = 20
        colA.Width = 20
        GridColumn1.Width = 20
        colProzent.Width = 40
        colBetrag.Width = 40
        colPruefungsstrategie.Width = 60
        colPostenwesentlichkeit_INHALT.Width = 60

    End Sub

    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell

        Dim view As GridView = TryCast(sender, GridView)
        Dim Format As Integer = Convert.ToInt16(GridView1.GetRowCellValue(e.RowHandle, "Format"))
        Dim bol_zahl As Boolean = Not Convert.ToBoolean(GridView1.GetRowCellValue(e.RowHandle, "Art"))

        Dim cellInfo As GridCellInfo = CType(e.Cell, GridCellInfo)


        ' Example: a row with Format 2 draws its Name cell in bold. Setting Handled to True skips
        ' the default drawing. Other columns, and rows with Format 0, are drawn normally.
        If Format > 0 And e.Column.Name = colName.Name Then

            ' Using disposes the bold font made for this cell after each draw.
            Using boldFont As New Font(e.Appearance.Font, FontStyle.Bold)
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds, boldFont, e.Appearance.TextOptions.GetStringFormat())
            End Using
            e.Handled = True

        End If


    End Sub

    Private Sub frmRisikostrategieTabelle_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        emptyEditor = New RepositoryItem()

        Dim verdanaFamily As New FontFamily("Verdana")
        Dim fontB As New Font(verdanaFamily, 10, FontStyle.Bold)
        Dim fontR As New Font(verdanaFamily, 10, FontStyle.Regular)

        Me.GridView1.OptionsBehavior.Editable = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        ' The whole focused row is outlined instead of a single cell.
        Me.GridView1.FocusRectStyle = DrawFocusRectStyle.RowFocus
        'Row height
        Me.GridView1.RowHeight = 32
        Me.GridView1.GroupRowHeight = 20

        'Font
        Me.GridView1.Appearance.GroupRow.Font = fontB

        Me.GridView1.Appearance.Row.Font = fontR
        Me.GridView1.Appearance.Row.Options.UseFont = True

        Me.GridView1.ColumnPanelRowHeight = 20
        Me.GridView1.Appearance.HeaderPanel.Font = fontB

        'Sub-Details Icons
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        'keine Details expandierbar
        Me.GridView1.OptionsDetail.AllowExpandEmptyDetails = False

    End Sub


#Region "conditional editing by using the CustomRowCellEdit event"


    ''' <summary>
    ''' A bare RepositoryItem is given to cells that should not offer an editor. It is created once
    ''' in the Load handler and shared by all such cells.
    ''' </summary>
    Private emptyEditor As RepositoryItem
    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

        If (e.Column.FieldName = GridColumn1.FieldName) Then

            ' Reads the colPrueffeld value of the same row. False gives the empty editor, and True
            ' keeps the column's normal editor.
            Dim bol_Prueffeld As Boolean = GridView1.GetRowCellValue(e.RowHandle, GridView1.Columns(colPrueffeld.FieldName))

            If (Not bol_Prueffeld) Then e.RepositoryItem = emptyEditor

        End If

    End Sub
#End Region


    Public Sub ShowGridPreview(ByVal grid As GridControl)

        ' If printing support is missing, a message is shown and no preview opens.
        If Not grid.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If
        grid.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Sends the grid straight to the printer, behind the same availability check.
    ''' </summary>
    Public Sub PrintGrid(ByVal grid As GridControl)

        If Not grid.IsPrintingAvailable Then
            MessageBox.Show("The 'DevExpress.XtraPrinting' library is not found", "Error")
            Return
        End If
        grid.Print()
    End Sub


    ''' <summary>
    ''' The toolbar button always previews GridControl1.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ShowGridPreview(GridControl1)
    End Sub
End Class
