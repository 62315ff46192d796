' A form that shows and edits the statement-level risk summary for one Arbeitspapier: a grid of
' risk rows loaded through a typed table adapter, three lookup editors, and two check editors
' whose states are read and written as integers. The constructor stores the Arbeitspapier and
' fills the grid. Load then styles the controls, binds the lookups, sets each to index 0 and calls
' loadAH, which overwrites those defaults with the stored row if there is one. Saving maps the
' editors back to integers and passes them to Arbeitshilfe_speichern_283x with the list from
' UcauswirkungJA1. Adding goes through a modal frmRisikoHinzufügen dialog and deleting runs SQL
' directly; both end with refresh_list so the grid reloads from the table.
Imports DevExpress.XtraLayout.Converter
Imports System.Data.SqlClient
Public Class frm2831

    ''' <summary>
    ''' The Arbeitspapier supplies the ID used as the key for every load, save and delete on this
    ''' form.
    ''' </summary>
    Public Sub New(AP As Arbeitspapier, uCAP As ucArbeitsplatz)
        _Arbeitspapier = AP
        _uCAP = uCAP

        ' Dieser Aufruf ist für Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        UcauswirkungJA1.Prüffeld283x(_Arbeitspapier.ID) = _Arbeitspapier.Document_Index

        ' Fills the grid's bound table with the rows for this Arbeitspapier's ID; this runs in the
        ' constructor, so the data is present before Load styles the grid.
        Me.JAP_2_8_3_x_Inhalt_AHTableAdapter.Fill(Me.TELTANORDataSet.JAP_2_8_3_x_Inhalt_AH, _Arbeitspapier.ID)
    End Sub
    Private _Arbeitspapier As Arbeitspapier
    Private _uCAP As ucArbeitsplatz

    Private _Prueffeld_Name As String

    ''' <summary>
    ''' Row handle of the last row clicked or right-clicked; it stays -1 when the click hit no data
    ''' row, since negative handles denote group or other non-data rows.
    ''' </summary>
    Private _klickedHandle As Integer = -1

    ''' <summary>
    ''' One Verdana family and two 10-point fonts, shared by all the controls styled in Load.
    ''' </summary>
    Dim myFontFamily As New FontFamily("Verdana")
    Dim myFontBold As New Font(myFontFamily, 10, FontStyle.Bold)
    Dim myFontRegular As New Font(myFontFamily, 10, FontStyle.Regular)


    ''' <summary>
    ''' Order matters here: the lookup editors get their data source and ItemIndex 0 first, and only
    ''' then does loadAH overwrite the index from the database, so an Arbeitspapier with no stored
    ''' row keeps index 0 on all three.
    ''' </summary>
    Private Sub frm2831_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Bewertung der Risiken auf der Aussageebene und Begründung (Zusammenfassung)"

        Me.LookUpEditB.Font = myFontRegular
        Me.LookUpEditA.Font = myFontRegular
        Me.LookUpEditN.Font = myFontRegular
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.SimpleLabelItem).AppearanceItemCaption.Font = myFontBold
        CType(Me.SimpleLabelItem2, DevExpress.XtraLayout.SimpleLabelItem).AppearanceItemCaption.Font = myFontBold
        Me.CheckEdit1.Font = myFontRegular
        Me.CheckEdit2.Font = myFontRegular

        Me.RepositoryItemLookUpEdit1.PopupFormMinSize = New Size(80, 60)
        Me.RepositoryItemLookUpEdit1.DropDownRows = 4
        Me.RepositoryItemLookUpEdit1.NullText = ""
        ' Both repository editors store the ID field and show FullName; the first draws from
        ' Bewertung283xgmb, the second from BewertungIKS.
        Me.RepositoryItemLookUpEdit1.DataSource = Bewertung283xgmb.GetSampleData
        Me.RepositoryItemLookUpEdit1.DisplayMember = "FullName"
        Me.RepositoryItemLookUpEdit1.ValueMember = "ID"
        ' PopulateColumns builds one popup column per field of the data source; hiding columns 0
        ' and 1 leaves only the remaining columns visible in the drop-down, and with ShowHeader
        ' off no header row appears.
        Me.RepositoryItemLookUpEdit1.PopulateColumns()
        Me.RepositoryItemLookUpEdit1.Columns(0).Visible = False
        Me.RepositoryItemLookUpEdit1.Columns(1).Visible = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.PopupFormMinSize = New Size(80, 60)
        Me.RepositoryItemLookUpEdit1.DropDownRows = 4
        Me.RepositoryItemLookUpEdit1.NullText = ""

        Me.RepositoryItemLookUpEdit2.PopupFormMinSize = New Size(80, 60)
        Me.RepositoryItemLookUpEdit2.DropDownRows = 4
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.DataSource = BewertungIKS.GetSampleData
        Me.RepositoryItemLookUpEdit2.DisplayMember = "FullName"
        Me.RepositoryItemLookUpEdit2.ValueMember = "ID"
        Me.RepositoryItemLookUpEdit2.PopulateColumns()
        Me.RepositoryItemLookUpEdit2.Columns(0).Visible = False
        Me.RepositoryItemLookUpEdit2.Columns(1).Visible = False
        Me.RepositoryItemLookUpEdit2.ShowHeader = False
        Me.RepositoryItemLookUpEdit2.PopupFormMinSize = New Size(80, 60)
        Me.RepositoryItemLookUpEdit2.DropDownRows = 4
        Me.RepositoryItemLookUpEdit2.NullText = ""

        Me.LookUpEditN.Properties.DataSource = Bewertung283xgmb.GetSampleData
        Me.LookUpEditN.Properties.DisplayMember = "FullName"
        Me.LookUpEditN.Properties.ValueMember = "ID"
        Me.LookUpEditN.Properties.PopulateColumns()
        Me.LookUpEditN.Properties.Columns(0).Visible = False
        Me.LookUpEditN.Properties.Columns(1).Visible = False
        Me.LookUpEditN.Properties.ShowHeader = False
        Me.LookUpEditN.Properties.PopupFormMinSize = New Size(80, 60)
        Me.LookUpEditN.Properties.DropDownRows = 4
        Me.LookUpEditN.Properties.NullText = ""
        ' ItemIndex is the row position in the data source, not the ID value; loadAH and the save
        ' handler convert between it and the stored integer by adding or subtracting 1.
        Me.LookUpEditN.ItemIndex = 0

        Me.LookUpEditB.Properties.DataSource = Bewertung283xgmb.GetSampleData
        Me.LookUpEditB.Properties.DisplayMember = "FullName"
        Me.LookUpEditB.Properties.ValueMember = "ID"
        Me.LookUpEditB.Properties.PopulateColumns()
        Me.LookUpEditB.Properties.Columns(0).Visible = False
        Me.LookUpEditB.Properties.Columns(1).Visible = False
        Me.LookUpEditB.Properties.ShowHeader = False
        Me.LookUpEditB.Properties.PopupFormMinSize = New Size(80, 60)
        Me.LookUpEditB.Properties.DropDownRows = 4
        Me.LookUpEditB.Properties.NullText = ""
        Me.LookUpEditB.ItemIndex = 0

        Me.LookUpEditA.Properties.DataSource = Bewertung283xgmb.GetSampleData
        Me.LookUpEditA.Properties.DisplayMember = "FullName"
        Me.LookUpEditA.Properties.ValueMember = "ID"
        Me.LookUpEditA.Properties.PopulateColumns()
        Me.LookUpEditA.Properties.Columns(0).Visible = False
        Me.LookUpEditA.Properties.Columns(1).Visible = False
        Me.LookUpEditA.Properties.ShowHeader = False
        Me.LookUpEditA.Properties.PopupFormMinSize = New Size(80, 60)
        Me.LookUpEditA.Properties.DropDownRows = 4
        Me.LookUpEditA.Properties.NullText = ""
        Me.LookUpEditA.ItemIndex = 0

        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).AppearanceItemCaption.Font = myFontRegular
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.LayoutControlItem).AppearanceItemCaption.Font = myFontRegular
        CType(Me.LayoutControlItem6, DevExpress.XtraLayout.LayoutControlItem).AppearanceItemCaption.Font = myFontRegular


        ' Editable is set three times in this block; the last assignment, False, is the one that
        ' holds, so grid cells can't be edited in place and rows change only through the add
        ' dialog and the delete.
        DirectCast(Me.BandedGridView1.OptionsBehavior, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior).Editable = False
        Me.BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BandedGridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        DirectCast(Me.BandedGridView1.OptionsBehavior, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior).Editable = True
        Me.BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BandedGridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BandedGridView1.RowHeight = 32
        Me.BandedGridView1.GroupRowHeight = 20
        Me.BandedGridView1.Appearance.GroupRow.Font = myFontBold
        Me.BandedGridView1.Appearance.Row.Font = myFontRegular
        Me.BandedGridView1.Appearance.Row.Options.UseFont = True
        Me.BandedGridView1.ColumnPanelRowHeight = 20
        Me.BandedGridView1.Appearance.HeaderPanel.Font = myFontBold
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        DirectCast(Me.BandedGridView1.OptionsBehavior, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior).Editable = False
        Me.BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BandedGridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gridBand2.AppearanceHeader.Font = myFontBold
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRB_MK_N.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRB_MK_B.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRB_MK_A.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRisiko_PH_nicht_ausreichend.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRB_MK_N.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRB_MK_B.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRB_MK_A.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRisiko_PH_nicht_ausreichend.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        ' The embedded control loads its own part for this ID; loadAH then fills the form's own
        ' editors.
        UcauswirkungJA1.loadAH283x(_Arbeitspapier.ID)

        loadAH(_Arbeitspapier.ID, _Arbeitspapier.AbschlussJahr)
    End Sub


    ''' <summary>
    ''' Reads the summary values for IDAH and pushes them into the three lookups and two check
    ''' editors. Each stored integer v becomes ItemIndex v + 1, so a stored -1 selects index 0 and a
    ''' stored 2 selects index 3. If several rows match, the loop leaves the last row's values on
    ''' screen; if none match, the editors keep what Load set.
    ''' </summary>
    Public Sub loadAH(IDAH As Integer, Jahr As Integer)
        Dim connectionstring As String
        Dim sql As String
        connectionstring = My.Settings.TELTANOR_ConnectionString

        sql = " Select 
      [Risiko_PH_nicht_ausreichend]
      ,[G_RB_MK_N]
      ,[G_RB_MK_B]
      ,[G_RB_MK_A]
  FROM [TELTANOR].[dbo].[JAP_2_8_3_x_Inhalt_AH] where ID_AH = @IDAH"

        Try
            Using conn As SqlConnection = New SqlConnection(connectionstring)
                conn.Open()
                Using cmd As SqlCommand = New SqlCommand(sql, conn)
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@IDAH", IDAH)

                    ' Ordinals follow the SELECT list: 0 is Risiko_PH_nicht_ausreichend, 1 to 3
                    ' are the N, B and A values. A NULL in any of them makes GetInt32 throw, which
                    ' the Catch turns into the generic read-error message.
                    Dim DBReader As SqlDataReader = cmd.ExecuteReader
                    If DBReader.HasRows Then
                        Do While DBReader.Read()
                            Me.LookUpEditN.ItemIndex = DBReader.GetInt32(1) + 1
                            Me.LookUpEditB.ItemIndex = DBReader.GetInt32(2) + 1
                            Me.LookUpEditA.ItemIndex = DBReader.GetInt32(3) + 1
                            ' Both editors are cleared first, so a stored value other than 0 or 1
                            ' leaves neither checked; 1 checks CheckEdit1 and 0 checks CheckEdit2.
                            Me.CheckEdit1.CheckState = CheckState.Unchecked
                            Me.CheckEdit2.CheckState = CheckState.Unchecked
                            Select Case DBReader.GetInt32(0)
                                Case 0
                                    Me.CheckEdit2.CheckState = CheckState.Checked
                                Case 1
                                    Me.CheckEdit1.CheckState = CheckState.Checked
                            End Select
                        Loop
                    End If

                    DBReader.Close()
                End Using
                conn.Close()
            End Using

        Catch ex As Exception
            MsgBox("Fehler beim Auslesen.")
        End Try
    End Sub

    Private Sub BarButtonItemClose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemClose.ItemClick
        Me.Close()
    End Sub

    Private Sub refresh_list()

        ' With ClearBeforeFill the table is emptied before Fill, so deleted rows disappear and
        ' reloaded rows are not duplicated.
        JAP_2_8_3_x_Inhalt_AHTableAdapter.ClearBeforeFill = True
        Me.JAP_2_8_3_x_Inhalt_AHTableAdapter.Fill(Me.TELTANORDataSet.JAP_2_8_3_x_Inhalt_AH, _Arbeitspapier.ID)

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Opens the add dialog modally with this Arbeitspapier's ID, ID_Mandant and AbschlussJahr;
        ' ShowDialog blocks until it closes, and the grid is reloaded afterwards to show whatever
        ' it inserted.
        Dim frm As New frmRisikoHinzufügen(_Arbeitspapier.ID, _Arbeitspapier.ID_Mandant, _Arbeitspapier.AbschlussJahr)

        frm.ShowDialog()
        frm.Dispose()
        refresh_list()
    End Sub

    ''' <summary>
    ''' Reverses loadAH's mapping: each ItemIndex minus 1 is saved, so index 0 saves -1 and index 3
    ''' saves 2. The check editors become nr: neither checked gives -1, CheckEdit1 checked gives 1
    ''' whatever CheckEdit2 shows, otherwise 0.
    ''' </summary>
    Private Sub BarButtonItemSpeichern_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSpeichern.ItemClick
        Dim Prüffeld_Liste As New List(Of Integer)
        Dim nr As Integer = -1
        Prüffeld_Liste = Me.UcauswirkungJA1.Prüffeld_Liste
        If CheckEdit1.Checked = False And CheckEdit2.Checked = False Then
            nr = -1
        Else
            nr = If(Me.CheckEdit1.Checked, 1, 0)
        End If
        _Arbeitspapier.Arbeitshilfe_speichern_283x(Prüffeld_Liste, LookUpEditN.ItemIndex - 1, LookUpEditB.ItemIndex - 1, LookUpEditA.ItemIndex - 1, nr, "")
    End Sub

    ''' <summary>
    ''' Only right-clicks inside a row open PopupMenu1; a negative row handle resets _klickedHandle
    ''' to -1 and shows nothing. MousePosition is in screen coordinates, which is what ShowPopup
    ''' takes.
    ''' </summary>
    Private Sub BandedGridView1_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles BandedGridView1.PopupMenuShowing
        If e.HitInfo.InRow Then

            _klickedHandle = -1
            Dim point_mousePosition As Point
            point_mousePosition = MousePosition
            If e.HitInfo.RowHandle < 0 Then
                Exit Sub
            End If

            _klickedHandle = e.HitInfo.RowHandle

            Me.PopupMenu1.ShowPopup(point_mousePosition)


        End If
    End Sub

    ''' <summary>
    ''' Deletes every selected grid row from the table in one statement, keyed by the colID values
    ''' rather than by _klickedHandle. For IDs 4 and 7 the joined string is "4,7" and the statement
    ''' ends "where ID in (4,7)".
    ''' </summary>
    Public Sub RisikoLöschen()


        Dim sql_statement As String
        Dim row_affected As Integer

        Dim rowHandles As Integer() = Me.BandedGridView1.GetSelectedRows()
        Dim hList As New List(Of Integer)
        Dim ID_string As String
        Dim value_ID As Integer = -1

        For i = 0 To 0 + Me.BandedGridView1.SelectedRowsCount - 1 Step +1
            ' get the column value of the specified row

            value_ID = Me.BandedGridView1.GetRowCellValue(rowHandles(i), Me.colID.FieldName)
            hList.Add(value_ID)

        Next

        ' With nothing selected there is no ID list, and an empty IN () is not valid SQL, so the
        ' method stops before opening a connection.
        If hList.Count = 0 Then
            Exit Sub
        End If
        ID_string = String.Join(",", hList)
        sql_statement = String.Format("delete from [JAP_2_8_3_x_Inhalt_AH] where ID in ({0})", ID_string)

        Using conn As SqlConnection = New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            conn.Open()
            Using comm As New SqlCommand()
                With comm
                    .Connection = conn
                    .CommandType = CommandType.Text
                    .CommandText = sql_statement
                    ' A failed delete is shown and logged but not rethrown, so the lines after the
                    ' Using blocks still run.
                    Try
                        row_affected = .ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("Fehler beim Löschen des Risikos (Code 188). ")
                        My.Application.Log.WriteEntry("Fehler beim Löschen des Risikos (Code 188). " & ex.Message & ")", TraceEventType.Error)
                    End Try

                End With
            End Using
            conn.Close()
        End Using

        ' Removes the rows from the view; refresh_list then reloads the table from the database,
        ' so the grid ends up matching what the table holds.
        Me.BandedGridView1.DeleteSelectedRows()


        refresh_list()
    End Sub

    ''' <summary>
    ''' Remembers the clicked data row; clicks on group rows or other negative handles leave -1.
    ''' </summary>
    Private Sub BandedGridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles BandedGridView1.RowClick
        _klickedHandle = -1

        If e.RowHandle < 0 Then
            Exit Sub
        End If

        _klickedHandle = e.RowHandle

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        RisikoLöschen()
    End Sub

    ''' <summary>
    ''' Same path as BarButtonItem1: modal add dialog, dispose, then reload the grid.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim frm As New frmRisikoHinzufügen(_Arbeitspapier.ID, _Arbeitspapier.ID_Mandant, _Arbeitspapier.AbschlussJahr)

        frm.ShowDialog()
        frm.Dispose()
        refresh_list()
    End Sub
End Class
