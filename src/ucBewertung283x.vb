' A user control for assessing risks at statement level. It shows two groups of check boxes and
' three lookups named N, B and A above a read-only banded grid of risk descriptions. loadAH reads
' one saved record by ID_AH, turns its integer codes into lookup positions and checked boxes, then
' calls lade_Risiken to fill the grid and sets whether the grid can be edited. The public get
' functions read the current UI back as the same integer codes, with -1 meaning nothing chosen.
' The lookups get their data in the Load handler, so the positions loadAH sets depend on that
' handler having run.
Imports System.Data.SqlClient

Public Class ucBewertung283x
    ''' <summary>
    ''' These fonts are shared by the Load handler and lade_Risiken, so both style the grid and
    ''' editors with the same objects.
    ''' </summary>
    Dim myFontFamily As New FontFamily("Verdana")
    Dim myFontBold As Font = New Font(myFontFamily, 10, FontStyle.Bold)
    Dim myFontRegular As Font = New Font(myFontFamily, 10, FontStyle.Regular)
    ''' <summary>
    ''' Holds the code for the CheckEdit1/CheckEdit2 pair: 1, 0, or -1 for neither. Both loadAH and
    ''' getPH_nicht_ausreichend write it.
    ''' </summary>
    Dim _Risiko_PH_nicht_ausreichend As Integer
    ''' <summary>
    ''' Starts at -1 (no choice). loadAH only overwrites it when G_KR is not NULL, so a NULL keeps
    ''' whatever value was there before.
    ''' </summary>
    Dim _IKS_Gesamtrisiko As Integer = -1
    ''' <summary>
    ''' Row handle of the last clicked or right-clicked data row, or -1 after a click on a non-data
    ''' row.
    ''' </summary>
    Dim _klickedHandle As Integer = -1

    ''' <summary>
    ''' CheckEdit1 is tested first, so if both boxes were checked it would win with 1. The
    ''' EditValueChanging handlers keep at most one of the pair checked.
    ''' </summary>
    Public Function getPH_nicht_ausreichend() As Integer
        If CheckEdit1.CheckState = CheckState.Checked Then
            _Risiko_PH_nicht_ausreichend = 1
        ElseIf CheckEdit2.CheckState = CheckState.Checked Then
            _Risiko_PH_nicht_ausreichend = 0
        Else
            _Risiko_PH_nicht_ausreichend = -1
        End If
        Return _Risiko_PH_nicht_ausreichend

    End Function

    ''' <summary>
    ''' Uses the same codes as the Select Case in loadAH, so a value that is loaded and then read
    ''' back comes out unchanged.
    ''' </summary>
    Public Function getIKS_Gesamtrisiko() As Integer
        If CheckEdit3.CheckState = CheckState.Checked Then
            _IKS_Gesamtrisiko = 0
        ElseIf CheckEdit4.CheckState = CheckState.Checked Then
            _IKS_Gesamtrisiko = 1
        ElseIf CheckEdit5.CheckState = CheckState.Checked Then
            _IKS_Gesamtrisiko = 2
        Else
            _IKS_Gesamtrisiko = -1
        End If
        Return _IKS_Gesamtrisiko
    End Function

    ''' <summary>
    ''' Subtracts one from the lookup position because loadAH adds one when loading. Position 0, the
    ''' default set in Load, returns -1, and position 1 returns 0.
    ''' </summary>
    Public Function get_RB_mK_N() As Integer
        Return LookUpEditN.ItemIndex - 1
    End Function

    ''' <summary>
    ''' Same offset as get_RB_mK_N, applied to LookUpEditB.
    ''' </summary>
    Public Function get_RB_mK_B() As Integer
        Return LookUpEditB.ItemIndex - 1
    End Function

    ''' <summary>
    ''' Same offset as get_RB_mK_N, applied to LookUpEditA.
    ''' </summary>
    Public Function get_RB_mK_A() As Integer
        Return LookUpEditA.ItemIndex - 1
    End Function

    ''' <summary>
    ''' Only clicks inside a row open the menu. The stored handle is reset first, so a negative
    ''' handle (a non-data row) leaves it at -1 and shows no menu.
    ''' </summary>
    Private Sub BandedGridView1_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles BandedGridView1.PopupMenuShowing
        If e.HitInfo.InRow Then
            _klickedHandle = -1
            ' The mouse position is in screen coordinates, which is what ShowPopup places the menu
            ' by.
            Dim pos As System.Drawing.Point = MousePosition
            If e.HitInfo.RowHandle < 0 Then Exit Sub 'Ansonsten gibt es eine Fehlermeldung
            _klickedHandle = e.HitInfo.RowHandle
            PopupMenu1.ShowPopup(pos)

        End If
    End Sub

    ''' <summary>
    ''' A left click records the row handle in the same way as the context-menu handler.
    ''' </summary>
    Private Sub BandedGridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles BandedGridView1.RowClick
        _klickedHandle = -1
        If e.RowHandle < 0 Then Exit Sub 'Ansonsten gibt es eine Fehlermeldung
        _klickedHandle = e.RowHandle
    End Sub

    ''' <summary>
    ''' Reloads the grid's table for one test field and client, then styles the grid.
    ''' ClearBeforeFill removes earlier rows, so repeated calls replace the grid contents instead of
    ''' adding to them.
    ''' </summary>
    Public Sub lade_Risiken(IDMandant As Integer, Prueffeld As Integer)
        Me.JAP_2_8_2_X_Inhalt_AHTableAdapter.ClearBeforeFill = True
        Me.JAP_2_8_2_X_Inhalt_AHTableAdapter.Fill(Me.TELTANORDataSet.JAP_2_8_2_X_Inhalt_AH, Prueffeld, IDMandant)
        colRelativ_R_falscher_Darstellungen.Caption = "Beschreibung des Risikos falscher Darstellungen gem. AH 2.8.2." & Prueffeld.ToString

        BandedGridView1.OptionsBehavior.Editable = False
        ' These columns are picked by position, so reordering the grid's columns changes which
        ' ones become read-only.
        BandedGridView1.Columns(0).OptionsColumn.ReadOnly = True
        BandedGridView1.Columns(1).OptionsColumn.ReadOnly = True
        BandedGridView1.Columns(2).OptionsColumn.ReadOnly = True
        BandedGridView1.Columns(3).OptionsColumn.ReadOnly = True
        BandedGridView1.Columns(4).OptionsColumn.ReadOnly = True

        BandedGridView1.OptionsBehavior.Editable = False
        BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        BandedGridView1.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        BandedGridView1.OptionsSelection.MultiSelect = False

        ' These heights and fonts replace the 32/20 values set in the Load handler, because loadAH
        ' calls this method after the control has loaded.
        BandedGridView1.RowHeight = 45
        BandedGridView1.GroupRowHeight = 45
        BandedGridView1.Appearance.GroupRow.Font = myFontBold
        BandedGridView1.Appearance.Row.Font = myFontRegular
        BandedGridView1.Appearance.Row.Options.UseFont = True
        BandedGridView1.ColumnPanelRowHeight = 45
        BandedGridView1.Appearance.HeaderPanel.Font = myFontBold

        BandedGridView1.OptionsDetail.ShowDetailTabs = False
        BandedGridView1.OptionsDetail.AllowExpandEmptyDetails = False
        BandedGridView1.OptionsDetail.DetailMode = CType(2, DevExpress.XtraGrid.Views.Grid.DetailMode)
        BandedGridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.True

    End Sub

    ''' <summary>
    ''' Runs once when the control loads. It sets fonts, binds the two grid repository lookups and
    ''' the three standalone lookups, then sets the grid layout. Several grid settings are assigned
    ''' more than once, and the last assignment of each one is what takes effect.
    ''' </summary>
    Private Sub frm2831_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Bewertung der Risiken auf der Aussageebene und Begründung (Zusammenfassung)"
        LookUpEditB.Font = myFontRegular
        LookUpEditA.Font = myFontRegular
        LookUpEditN.Font = myFontRegular
        SimpleLabelItem1.AppearanceItemCaption.Font = myFontBold
        SimpleLabelItem2.AppearanceItemCaption.Font = myFontBold
        SimpleLabelItem3.AppearanceItemCaption.Font = myFontBold
        CheckEdit1.Font = myFontRegular
        CheckEdit2.Font = myFontRegular
        CheckEdit3.Font = myFontRegular
        CheckEdit4.Font = myFontRegular
        CheckEdit5.Font = myFontRegular

        ' RepositoryItemLookUpEdit1 takes its entries from Bewertung283xgmb. It shows FullName and
        ' stores ID. PopulateColumns must run before the first two columns are hidden, because
        ' until then the Columns collection is empty.
        RepositoryItemLookUpEdit1.PopupFormMinSize = New System.Drawing.Size(80, 60)
        RepositoryItemLookUpEdit1.DropDownRows = 4
        RepositoryItemLookUpEdit1.NullText = ""
        RepositoryItemLookUpEdit1.DataSource = Bewertung283xgmb.GetSampleData()
        RepositoryItemLookUpEdit1.DisplayMember = "FullName"
        RepositoryItemLookUpEdit1.ValueMember = "ID"
        RepositoryItemLookUpEdit1.PopulateColumns()
        RepositoryItemLookUpEdit1.Columns(0).Visible = False
        RepositoryItemLookUpEdit1.Columns(1).Visible = False
        RepositoryItemLookUpEdit1.ShowHeader = False
        RepositoryItemLookUpEdit1.PopupFormMinSize = New System.Drawing.Size(80, 60)
        RepositoryItemLookUpEdit1.DropDownRows = 4
        RepositoryItemLookUpEdit1.NullText = ""
        ' RepositoryItemLookUpEdit2 is set up the same way, but its entries come from
        ' BewertungAusreichend.
        RepositoryItemLookUpEdit2.PopupFormMinSize = New System.Drawing.Size(80, 60)
        RepositoryItemLookUpEdit2.DropDownRows = 4
        RepositoryItemLookUpEdit2.NullText = ""
        RepositoryItemLookUpEdit2.DataSource = BewertungAusreichend.GetSampleData()

        RepositoryItemLookUpEdit2.DisplayMember = "FullName"

        RepositoryItemLookUpEdit2.ValueMember = "ID"


        RepositoryItemLookUpEdit2.PopulateColumns()
        RepositoryItemLookUpEdit2.Columns(0).Visible = False
        RepositoryItemLookUpEdit2.Columns(1).Visible = False
        RepositoryItemLookUpEdit2.ShowHeader = False
        RepositoryItemLookUpEdit2.PopupFormMinSize = New System.Drawing.Size(80, 60)
        RepositoryItemLookUpEdit2.DropDownRows = 4
        RepositoryItemLookUpEdit2.NullText = ""

        ' Each of the three lookups gets its own GetSampleData call. Starting at position 0 means
        ' the get_RB_mK functions return -1 until the user or loadAH picks another entry.
        LookUpEditN.Properties.DataSource = Bewertung283xgmb.GetSampleData()
        LookUpEditN.Properties.DisplayMember = "FullName"
        LookUpEditN.Properties.ValueMember = "ID"
        LookUpEditN.Properties.PopulateColumns()
        LookUpEditN.Properties.Columns(0).Visible = False
        LookUpEditN.Properties.Columns(1).Visible = False
        LookUpEditN.Properties.ShowHeader = False
        LookUpEditN.Properties.PopupFormMinSize = New System.Drawing.Size(80, 60)
        LookUpEditN.Properties.DropDownRows = 4
        LookUpEditN.Properties.NullText = ""
        LookUpEditN.ItemIndex = 0

        LookUpEditB.Properties.DataSource = Bewertung283xgmb.GetSampleData()
        LookUpEditB.Properties.DisplayMember = "FullName"
        LookUpEditB.Properties.ValueMember = "ID"
        LookUpEditB.Properties.PopulateColumns()
        LookUpEditB.Properties.Columns(0).Visible = False
        LookUpEditB.Properties.Columns(1).Visible = False
        LookUpEditB.Properties.ShowHeader = False
        LookUpEditB.Properties.PopupFormMinSize = New System.Drawing.Size(80, 60)
        LookUpEditB.Properties.DropDownRows = 4
        LookUpEditB.Properties.NullText = ""

        LookUpEditB.ItemIndex = 0

        LookUpEditA.Properties.DataSource = Bewertung283xgmb.GetSampleData()
        LookUpEditA.Properties.DisplayMember = "FullName"
        LookUpEditA.Properties.ValueMember = "ID"
        LookUpEditA.Properties.PopulateColumns()
        LookUpEditA.Properties.Columns(0).Visible = False
        LookUpEditA.Properties.Columns(1).Visible = False
        LookUpEditA.Properties.ShowHeader = False
        LookUpEditA.Properties.PopupFormMinSize = New System.Drawing.Size(80, 60)
        LookUpEditA.Properties.DropDownRows = 4
        LookUpEditA.Properties.NullText = ""

        LookUpEditA.ItemIndex = 0
        LayoutControlItem4.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem5.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem6.AppearanceItemCaption.Font = myFontRegular
        ' Editable is switched several times below. The final assignment before End Sub leaves the
        ' grid read-only until loadAH decides otherwise.
        BandedGridView1.OptionsBehavior.Editable = False
        BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        BandedGridView1.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        BandedGridView1.OptionsBehavior.Editable = True
        BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        BandedGridView1.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        BandedGridView1.RowHeight = 32
        BandedGridView1.GroupRowHeight = 20
        BandedGridView1.Appearance.GroupRow.Font = myFontBold
        BandedGridView1.Appearance.Row.Font = myFontRegular
        BandedGridView1.Appearance.Row.Options.UseFont = True
        BandedGridView1.ColumnPanelRowHeight = 20
        BandedGridView1.Appearance.HeaderPanel.Font = myFontBold
        BandedGridView1.OptionsView.ShowGroupPanel = False
        BandedGridView1.OptionsBehavior.Editable = False
        BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        BandedGridView1.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)

        gridBand2.AppearanceHeader.Font = myFontBold
        gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Makes the gridBand2 header two rows tall so that it spans the centred N, B and A column
        ' headers.
        gridBand2.RowCount = 2
        colRB_MK_N.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colRB_MK_B.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colRB_MK_A.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        colRB_MK_N.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colRB_MK_B.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colRB_MK_A.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center


        ' The score and description columns are read-only on their own, so they stay fixed even
        ' when loadAH makes the grid editable.
        colRB_MK_N.OptionsColumn.ReadOnly = True
        colRB_MK_B.OptionsColumn.ReadOnly = True
        colRB_MK_A.OptionsColumn.ReadOnly = True
        colRisiko_PH_nicht_ausreichend.OptionsColumn.ReadOnly = True
        colRelativ_R_falscher_Darstellungen.OptionsColumn.ReadOnly = True

        'Damit die Zellen nicht editiert werden können.
        BandedGridView1.OptionsBehavior.Editable = False
    End Sub


    ''' <summary>
    ''' Loads the saved assessment for IDAH into the check boxes and lookups, refreshes the grid for
    ''' the test field, and allows grid edits only if abgeschlossen is False.
    ''' </summary>
    Public Sub loadAH(IDAH As Integer, PrueffeldID As Integer, abgeschlossen As Boolean)
        Dim cnstring As String = Settings.Default.TELTANOR_ConnectionString
        ' IDAH is passed as the @IDAH parameter instead of being inserted into the SQL text.
        Dim cnCommand As String = " Select [Risiko_PH_nicht_ausreichend]
      ,[G_RB_MK_N]
      ,[G_RB_MK_B]
      ,[G_RB_MK_A]
      ,[G_KR]
  FROM [TELTANOR].[dbo].[JAP_2_8_3_x_Inhalt_AH] where ID_AH = @IDAH"
        ' Any error in the connection, query or reading shows one message and is not raised
        ' further. The grid still loads afterwards.
        Try
            Using cn As New SqlClient.SqlConnection(cnstring)
                cn.Open()
                Using com As New SqlClient.SqlCommand(cnCommand, cn)
                    com.Parameters.Clear()
                    com.Parameters.AddWithValue("@IDAH", IDAH)

                    Dim r As SqlClient.SqlDataReader = com.ExecuteReader
                    If r.HasRows Then
                        ' If several rows match ID_AH, each one overwrites the controls, so the
                        ' last row read decides what is shown.
                        Do While r.Read()
                            ' GetInt32 throws on a NULL value, so a NULL in any of the first four
                            ' columns ends the read in the Catch block.
                            _Risiko_PH_nicht_ausreichend = r.GetInt32(0)

                            ' Adds one to each stored code to get the lookup position. For
                            ' example, a stored -1 selects position 0 and a stored 0 selects
                            ' position 1, matching the get_RB_mK functions.
                            LookUpEditN.ItemIndex = r.GetInt32(1) + 1
                            LookUpEditB.ItemIndex = r.GetInt32(2) + 1
                            LookUpEditA.ItemIndex = r.GetInt32(3) + 1

                            If Not (r.IsDBNull(4)) Then _IKS_Gesamtrisiko = r.GetInt32(4)
                            ' All five boxes are cleared first, so a stored code outside the
                            ' listed cases leaves its group empty, and the getters then return -1.
                            CheckEdit1.CheckState = CheckState.Unchecked
                            CheckEdit2.CheckState = CheckState.Unchecked

                            CheckEdit3.CheckState = CheckState.Unchecked
                            CheckEdit4.CheckState = CheckState.Unchecked
                            CheckEdit5.CheckState = CheckState.Unchecked
                            ' Checking a box here also fires its EditValueChanging handler, which
                            ' only unchecks the other boxes in the same group.
                            Select Case _Risiko_PH_nicht_ausreichend
                                Case 0
                                    CheckEdit2.CheckState = CheckState.Checked

                                Case 1
                                    CheckEdit1.CheckState = CheckState.Checked
                            End Select
                            Select Case _IKS_Gesamtrisiko
                                Case 0
                                    CheckEdit3.CheckState = CheckState.Checked

                                Case 1
                                    CheckEdit4.CheckState = CheckState.Checked
                                Case 2
                                    CheckEdit5.CheckState = CheckState.Checked

                            End Select

                        Loop
                    End If
                    r.Close()

                End Using
                cn.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen.")
        End Try
        ' The grid is filled for the logged-in user's last client and not for a client taken from
        ' the record. This runs whether or not the read above succeeded.
        lade_Risiken(frmStart.angemeldeterBenutzer.lastMandantID, PrueffeldID)
        ' This must come after lade_Risiken, because that method sets Editable to False.
        BandedGridView1.OptionsBehavior.Editable = Not abgeschlossen
    End Sub


    Private Sub ucBewertung283x_LocationChanged(sender As Object, e As EventArgs) Handles MyBase.LocationChanged
    End Sub

    ''' <summary>
    ''' CheckEdit1 and CheckEdit2 work as an exclusive pair. Checking one unchecks the other, while
    ''' unchecking one changes nothing, so both can end up empty.
    ''' </summary>
    Private Sub CheckEdit1_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit1.EditValueChanging
        If CBool(e.NewValue) Then
            CheckEdit2.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub CheckEdit2_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit2.EditValueChanging
        If CBool(e.NewValue) Then
            CheckEdit1.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' CheckEdit3 to CheckEdit5 act like radio buttons that also allow no choice. Checking any one
    ''' of them clears the other two.
    ''' </summary>
    Private Sub CheckEdit3_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit3.EditValueChanging
        If CBool(e.NewValue) Then
            CheckEdit4.CheckState = CheckState.Unchecked
            CheckEdit5.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Keeps the three-way group exclusive when CheckEdit4 is checked.
    ''' </summary>
    Private Sub CheckEdit4_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit4.EditValueChanging
        If CBool(e.NewValue) Then
            CheckEdit3.CheckState = CheckState.Unchecked
            CheckEdit5.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Keeps the three-way group exclusive when CheckEdit5 is checked.
    ''' </summary>
    Private Sub CheckEdit5_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit5.EditValueChanging
        If CBool(e.NewValue) Then
            CheckEdit3.CheckState = CheckState.Unchecked
            CheckEdit4.CheckState = CheckState.Unchecked
        End If
    End Sub
End Class
