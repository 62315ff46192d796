' Shows and edits the worksheet rows for one client and closing year, and hands the changed rows
' to the Arbeitspapier for saving. The constructor fills the dataset, and the Load handler sets up
' the grid and its lookup editor. While the user edits, data source row indices are collected in
' listHandle. The save button turns them into current row handles, passes them with the grid to
' the Arbeitspapier and empties the list.
Imports DevExpress.Utils

''' <summary>
''' Worksheet for one client and fiscal year. Only rows whose data source indices are collected in
''' listHandle are passed on for saving.
''' </summary>
Public Class frm285
    Private _Arbeitspapier As Arbeitspapier
    Private _uCAP As ucArbeitsplatz
    ''' <summary>
    ''' Holds data source indices rather than grid row handles, so they stay valid when sorting or
    ''' grouping reorders the rows.
    ''' </summary>
    Public listHandle As New List(Of Int32)

    Public Sub New(ByVal AP As Arbeitspapier, ByVal uCAP As ucArbeitsplatz)
        _Arbeitspapier = AP
        _uCAP = uCAP
        InitializeComponent()

        ' Replaces the table contents on fill rather than appending, so rows are not duplicated.
        Me.JAP_Arbeitshilfe_285TableAdapter.ClearBeforeFill = True
        Me.JAP_Arbeitshilfe_285TableAdapter.Fill(Me.TELTANORDataSet.JAP_Arbeitshilfe_285, AP.ID_Mandant, AP.AbschlussJahr)
    End Sub

    Private Sub frm285_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim UnicodeFont As New FontFamily("Verdana")
        Dim fntColumnHead As New Font(UnicodeFont, 10, FontStyle.Bold)
        Dim fntRow As New Font(UnicodeFont, 10, FontStyle.Regular)
        Me.GridView1.OptionsBehavior.Editable = True

        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView1.RowHeight = 32
        Me.GridView1.GroupRowHeight = 20
        Me.GridView1.Appearance.GroupRow.Font = fntColumnHead
        Me.GridView1.Appearance.Row.Font = fntRow
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 20
        Me.GridView1.Appearance.HeaderPanel.Font = fntColumnHead
        Me.GridView1.OptionsView.ShowGroupPanel = True

        Me.RepositoryItemLookUpEdit1.DataSource = TELTANOR.Bewertung285.GetSampleData()
        Me.RepositoryItemLookUpEdit1.DisplayMember = "FullName"
        Me.RepositoryItemLookUpEdit1.ValueMember = "ID"
        Me.RepositoryItemLookUpEdit1.PopulateColumns()
        ' Hides the first two generated columns, so the popup lists only the remaining ones, while
        ' the cell shows FullName.
        Me.RepositoryItemLookUpEdit1.Columns(0).Visible = False
        Me.RepositoryItemLookUpEdit1.Columns(1).Visible = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.PopupFormMinSize = New Size(80, 60)
        Me.RepositoryItemLookUpEdit1.DropDownRows = 4
        ' Rows without a value show a blank cell.
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.colKR.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Me.Close()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        ' Commits any cell still being edited, so its value is in the data and its row is already
        ' in listHandle.
        Me.GridView1.CloseEditor()
        Me.GridView1.CloseEditForm()
        Dim currentHandles As New List(Of Int32)
        ' Maps each stored index to its current handle; for example, data row 5 shown third after
        ' a sort becomes handle 2.
        For Each dataIndex As Int32 In listHandle
            currentHandles.Add(Me.GridView1.GetRowHandle(dataIndex))
        Next
        _Arbeitspapier.Arbeitshilfe_speichere_2_8_5_Massnahme(currentHandles, Me.GridView1)
        ' Emptied after each save, so the next save passes only rows changed since then.
        listHandle.Clear()

    End Sub

    Private Sub GridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        ' Each data source row is recorded once, however many cells of that row change.
        Dim dataIndex As Int32 = Me.GridView1.GetDataSourceRowIndex(e.RowHandle)
        If listHandle.Contains(dataIndex) = False Then
            listHandle.Add(dataIndex)
        End If
    End Sub

End Class
