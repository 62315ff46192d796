' Copies checked manual documents (IND_Handbuch rows) and their linked Baum chapter rows from a
' chosen source year into the target year stored on the logged-in user. The user picks a licensed
' module and a source year in two combo boxes, and each change reloads the grid through
' reload_tabelle, which chooses one of the CheckAPINDHandbuch fill queries by the module's
' Kuerzel. CustomDrawCell colours file names by comparing IST with SOLL, and BtnUebernahme_Click
' uses the same comparison to decide whether a copy gets a fixed comment. The copy runs in one SQL
' transaction: first every document insert, collecting the new identities, then one Baum insert
' per new document, matched to its source ID by list position.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports TELTANOR.TELTANORDataSetTableAdapters
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Opened with the logged-in user; it closes itself after a finished or failed copy and on cancel.
''' </summary>
Public Class frmAssHandbuchübernahme
    Inherits XtraForm
    Private _aktuellerBenutzer As Benutzer
    ''' <summary>
    ''' Filled in Load from the licence; a combo entry is linked back to its module only by matching
    ''' Beschreibung, and the module's Kuerzel then drives the queries.
    ''' </summary>
    Private _meineFreigeschalteteModule As New List(Of TELTANORModul)

#Region "Form"
    Sub New(aktuellerBenutzer As Benutzer)
        ' Dieser Aufruf ist für den Designer erforderlich.
        _aktuellerBenutzer = aktuellerBenutzer
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub
#End Region
#Region "Events"
    ''' <summary>
    ''' Refills the grid for the selected module and source year; it returns early until both combos
    ''' have a value, so it is harmless when called while the combos are still being filled.
    ''' </summary>
    Private Sub reload_tabelle()
        If IsNothing(ComboBoxEditModul.EditValue) Then Exit Sub
        If IsNothing(ComboBoxEditJahr.EditValue) Then Exit Sub
        ' Target year of the copy, passed to every fill query together with the selected source
        ' year.
        Dim JahrHandbuch As String = frmStart.angemeldeterBenutzer.lastModulJahrHandbuch
        Dim Handbuch As String = ComboBoxEditModul.EditValue.ToString
        ' The combo holds year strings such as "2023", which VB converts implicitly to Integer
        ' here.
        Dim Jahr As Integer = ComboBoxEditJahr.EditValue

        ' Find returns the first module whose description equals the combo text, so two modules
        ' with the same description would both resolve to the first one.
        Dim qmodulNormal As TELTANORModul = _meineFreigeschalteteModule.Find(Function(p) p.Beschreibung = Handbuch)
        If qmodulNormal Is Nothing Then Exit Sub

        ' Kuerzel is upper-cased, so "ohb" matches "OHB"; for any other Kuerzel no fill runs and
        ' the grid is rebound to whatever rows the table already holds.
        Select Case qmodulNormal.Kuerzel.ToUpper
            Case "BILMOG_JAP"
                CheckAPINDHandbuchTableAdapter.FillByJAP(TELTANORDataSet.CheckAPINDHandbuch, Jahr, JahrHandbuch)
            Case "OHB"
                CheckAPINDHandbuchTableAdapter.FillByOHB(TELTANORDataSet.CheckAPINDHandbuch, Jahr, JahrHandbuch)
            Case "BILMOG_JAE"
                CheckAPINDHandbuchTableAdapter.FillByJAE(TELTANORDataSet.CheckAPINDHandbuch, Jahr, JahrHandbuch)
            Case "BILMOG_KAP"
                CheckAPINDHandbuchTableAdapter.FillByKAP(TELTANORDataSet.CheckAPINDHandbuch, Jahr, JahrHandbuch)
            Case "MABV"
                CheckAPINDHandbuchTableAdapter.FillByMABV(TELTANORDataSet.CheckAPINDHandbuch, Jahr, JahrHandbuch)

        End Select
        GridControl1.DataSource = TELTANORDataSet.CheckAPINDHandbuch
    End Sub
    ''' <summary>
    ''' Styles the form and grid, then loads modules, years and the grid in that order, because
    ''' load_Handbuecher and reload_tabelle both read the module list.
    ''' </summary>
    Private Sub frmAssJahresübernahme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim myFont As FontFamily = New FontFamily("Verdana")
        Dim myFont_10_Bold As Font = New Font(myFont, 10, FontStyle.Bold)
        Dim myFont_10_Normal As Font = New Font(myFont, 10, FontStyle.Regular)

        ComboBoxEditJahr.Font = stdFont
        ComboBoxEditModul.Font = stdFont
        ComboBoxEditJahr.Properties.AppearanceDropDown.Font = stdFont
        ComboBoxEditModul.Properties.AppearanceDropDown.Font = stdFont

        LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        LayoutControlItem4.AppearanceItemCaption.Font = stdFont
        LayoutControlItem5.AppearanceItemCaption.Font = stdFont

        BtnUebernahme.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor

        ' Right-aligns the buttons in the panel: with a panel width of 600 and button widths of
        ' 100 and 120, Abbrechen goes to 490 and Uebernahme to 490 - 120 - 20 = 350.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnUebernahme.Left = BtnAbbrechen.Left - BtnUebernahme.Width - 20

        ' Centres vertically, e.g. a panel height of 40 and a button height of 24 give Top = 8.
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnUebernahme.Top = BtnAbbrechen.Top

        GridView1.OptionsBehavior.Editable = True
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.FocusRectStyle = DrawFocusRectStyle.RowFocus

        GridView1.rowHeight = 32

        GridView1.groupRowHeight = 20
        GridView1.Appearance.GroupRow.Font = myFont_10_Bold

        GridView1.Appearance.Row.Font = myFont_10_Normal
        GridView1.Appearance.Row.Options.UseFont = True

        GridView1.ColumnPanelRowHeight = 20
        GridView1.Appearance.HeaderPanel.Font = myFont_10_Bold


        GridView1.OptionsView.ShowGroupPanel = False
        ' The grid ends up read-only; rows can still be ticked through the checkbox selection
        ' enabled below.
        GridView1.OptionsBehavior.Editable = False

        colDateiname.Width = 800

        colDocument_Index.Width = 90
        colDocument_Index.MinWidth = 90

        colIST.Width = 100


        ' The ticked rows are exactly what GetSelectedRows returns in BtnUebernahme_Click.
        GridView1.OptionsSelection.MultiSelect = True
        GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect

        ' Must run before load_Handbuecher, which builds the module combo from this list.
        _meineFreigeschalteteModule = frmStart.TELTANORLizenz.getModuleFromReg
        load_Jahre()
        load_Handbuecher()
        reload_tabelle()
    End Sub
#End Region
#Region "Function&Sub"
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function
    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Adds one entry per licensed module in list order and preselects the first, so the grid can
    ''' load without user input.
    ''' </summary>
    Private Sub load_Handbuecher()
        For Each qmodul As TELTANORModul In _meineFreigeschalteteModule
            ComboBoxEditModul.Properties.Items.Add(qmodul.Beschreibung)
        Next

        If ComboBoxEditModul.Properties.Items.Count > 0 Then
            ComboBoxEditModul.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Fills the year combo with every distinct year in Baum, newest first, and preselects the
    ''' newest.
    ''' </summary>
    Sub load_Jahre()
        ComboBoxEditJahr.Properties.Items.Clear()
        Dim ConString = My.Settings.TELTANOR_ConnectionString
        Dim myQuery As String
        myQuery = " select Distinct Jahr from Baum order by Jahr DESC"
        Try
            Using con = New SqlConnection(ConString)
                con.Open()
                Using cmd As New SqlCommand(myQuery, con)
                    Dim reader As SqlDataReader = cmd.ExecuteReader()
                    If reader.HasRows Then
                        Do While reader.Read()
                            ' Jahr is read as a 16-bit integer and stored as text.
                            ComboBoxEditJahr.Properties.Items.Add(reader.GetInt16(0).ToString)
                        Loop
                    End If
                    reader.Close()
                End Using
                con.Close()
            End Using
        Catch ex As Exception
            ' Any connection or read error only shows a message, leaving the year list empty.
            MsgBox("Fehler beim Auslesen der Jahre")
        End Try
        ComboBoxEditJahr.SelectedIndex = 0

    End Sub
#End Region

    ''' <summary>
    ''' Custom painting for two columns; every other cell, and any case below that leaves Handled
    ''' unset, keeps the grid's default drawing.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim view As GridView = TryCast(sender, GridView)
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo = CType(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo)
        If e.Column.Name = colDocument_Index.Name Then
            ' Turns underscores into dots, then double dots into a space: "1_2__3" becomes
            ' "1.2..3" and then "1.2 3".
            e.Appearance.DrawString(e.Cache, e.DisplayText.Replace("_", ".").Replace("..", " "), e.Bounds)
            ' Handled stops the grid from drawing the raw text over the replaced text.
            e.Handled = True
        ElseIf e.Column.Name = colDateiname.Name Then
            ' Both values are read as strings, so a null cell becomes "" and fails the IsNumeric
            ' checks below.
            Dim ist As String = Convert.ToString(view.GetRowCellValue(e.RowHandle, colIST))
            Dim soll As String = Convert.ToString(view.GetRowCellValue(e.RowHandle, colSOLL))

            ' An IST of exactly 18 is drawn green before the SOLL comparison; the comparison below
            ' may draw the cell again with its own colour.
            If IsNumeric(ist) Then
                If CInt(ist) = 18 Then
                    e.Appearance.ForeColor = Color.ForestGreen
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If
            End If

            ' An empty SOLL counts as 18: IST 12 with no SOLL is drawn dark red, IST 18 green.
            If soll.Length = 0 Then
                soll = 18
            End If

            If IsNumeric(ist) And IsNumeric(soll) Then
                If CInt(ist) < CInt(soll) Then
                    e.Appearance.ForeColor = Color.DarkRed
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If

                If CInt(ist) = CInt(soll) Then
                    e.Appearance.ForeColor = Color.ForestGreen
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Repeats the button placement from Load so the buttons stay right-aligned and centred after
    ''' the form is resized.
    ''' </summary>
    Private Sub frmAssJahresübernahme_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        ' The panel is forced back to 22 px on every resize, but never below the button height.
        PanelControl1.Height = Math.Max(22, BtnAbbrechen.Height)

        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnUebernahme.Left = BtnAbbrechen.Left - BtnUebernahme.Width - 20

        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnUebernahme.Top = BtnAbbrechen.Top

    End Sub

    ''' <summary>
    ''' Changing the year, including the preselection in load_Jahre, reloads the grid.
    ''' </summary>
    Private Sub ComboBoxEditJahr_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEditJahr.EditValueChanged
        reload_tabelle()
    End Sub
    ''' <summary>
    ''' Changing the module, including the preselection in load_Handbuecher, reloads the grid.
    ''' </summary>
    Private Sub ComboBoxEditModul_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEditModul.EditValueChanged
        reload_tabelle()
    End Sub
    ''' <summary>
    ''' Copies each ticked document into the target year and then its Baum rows, all or nothing, and
    ''' closes the form.
    ''' </summary>
    Private Sub BtnUebernahme_Click(sender As Object, e As EventArgs) Handles BtnUebernahme.Click
        ' Handles of the ticked rows; if none are ticked both loops below are skipped, the empty
        ' transaction commits and the completion message still appears.
        Dim selectedRowHandles As Integer() = GridView1.GetSelectedRows

        Dim listeINSERT_Statements = New List(Of String)
        Dim listeJahr = New List(Of String)
        Dim listeIDs = New List(Of Integer)
        Dim listeIDsNewHB = New List(Of Integer)
        Dim listeUserWahl = New List(Of Boolean)


        ' Target year from the user, the same value reload_tabelle passes to the fill queries.
        Dim jahrJahreswechsel As String = frmStart.angemeldeterBenutzer.lastModulJahrHandbuch
        Dim HandbuchJahreswechsel As String = frmStart.angemeldeterBenutzer.lastModulHandbuch
        If IsNothing(ComboBoxEditModul.EditValue) Then Exit Sub
        Dim Handbuch As String = ComboBoxEditModul.EditValue.ToString
        Dim Jahr As Integer = ComboBoxEditJahr.EditValue
        Dim qmodulNormal As TELTANORModul = _meineFreigeschalteteModule.Find(Function(p) p.Beschreibung = Handbuch)
        If qmodulNormal Is Nothing Then Exit Sub
        ' Upper-cased Kuerzel, used as the Modus of the Baum rows to copy.
        Dim qmodul As String = qmodulNormal.Kuerzel.ToUpper
        For Each rowhandle In selectedRowHandles
            Dim ist As String = Convert.ToString(GridView1.GetRowCellValue(rowhandle, colIST))
            Dim soll As String = Convert.ToString(GridView1.GetRowCellValue(rowhandle, colSOLL))
            ' The ID is read as a 32-bit integer.
            Dim id As String = Convert.ToInt32(GridView1.GetRowCellValue(rowhandle, colID))
            Dim neuesHB As String = ""

            ' Same test as the dark-red drawing, so the rows shown red are the ones whose copy
            ' gets the fixed comment.
            If IsNumeric(ist) And IsNumeric(soll) Then
                If CInt(ist) < CInt(soll) Then
                    neuesHB = "neue AH verfügbar"
                End If
            End If

            Dim myStringInsert As String = ""
            If neuesHB <> "" Then
                ' Copies the source row with a new Jahr, the current time as Eingespielt, the
                ' user's Kuerzel as Eingespielt von, an empty Geändert von, and the fixed text as
                ' Kommentar in place of the old comment.
                myStringInsert = String.Format("Insert into [dbo].[IND_Handbuch]
                (
                      [Daten]
                      ,[Dateiname]
                      ,[Modul]
                      ,[ausHandbuch]
                      ,[Jahr]
                      ,[Art]
                      ,[Document_Index]
                      ,[Endung]
                      ,[Eingespielt]
                      ,[VersionUp]
                      ,[VersionLo]
                      ,[Name]
                      ,[Vorgaenger]
                      ,[Eingespielt von]
                      ,[Geändert von]
                      ,[GroupCaptionName]
                      ,[Kommentar]
	                  )
                Select  [Daten]
                      ,[Dateiname]
                      ,[Modul]
                      ,[ausHandbuch]
                      ,@JahrNeu
                      ,[Art]
                      ,[Document_Index]
                      ,[Endung]
                      ,getdate()
                      ,[VersionUp]
                      ,[VersionLo]
                      ,[Name]
                      ,[Vorgaenger]
                      ,@Kuerzel
                      ,''
                      ,[GroupCaptionName]
                      ,'{0}'
                  From [dbo].[IND_Handbuch] Where ID =@ID",
                 neuesHB)
            Else
                ' Same copy, but the source row's Kommentar is kept.
                myStringInsert = "Insert into [dbo].[IND_Handbuch]
                (
                      [Daten]
                      ,[Dateiname]
                      ,[Modul]
                      ,[ausHandbuch]
                      ,[Jahr]
                      ,[Art]
                      ,[Document_Index]
                      ,[Endung]
                      ,[Eingespielt]
                      ,[VersionUp]
                      ,[VersionLo]
                      ,[Name]
                      ,[Vorgaenger]
                      ,[Eingespielt von]
                      ,[Geändert von]
                      ,[GroupCaptionName]
                      ,[Kommentar]
	                  )
                Select  [Daten]
                      ,[Dateiname]
                      ,[Modul]
                      ,[ausHandbuch]
                      ,@JahrNeu
                      ,[Art]
                      ,[Document_Index]
                      ,[Endung]
                      ,getdate()
                      ,[VersionUp]
                      ,[VersionLo]
                      ,[Name]
                      ,[Vorgaenger]
                      ,@Kuerzel
                      ,''
                      ,[GroupCaptionName]
                      ,[Kommentar]
                  From [dbo].[IND_Handbuch] Where ID =@ID"
            End If

            ' The statement and its source ID go in at the same index; the execute loop pairs them
            ' by that index.
            listeINSERT_Statements.Add(myStringInsert)
            listeIDs.Add(id)
        Next

        ' Counts executed statements and, minus one, gives the index of the matching source ID.
        Dim anzSQLAusgeführt As Integer = 0

        ' All statements run in one transaction. If one fails, the rows already inserted are
        ' rolled back in both tables.
        Using con = New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            con.Open()
            ' Every command below joins this transaction, so nothing is visible to other
            ' connections before Commit.
            Dim tran As SqlTransaction = con.BeginTransaction()

            'FIRST Table IND_Handbuch zufüllen
            Using cmd As New SqlCommand
                cmd.Connection = con
                cmd.Transaction = tran
                cmd.CommandType = CommandType.Text
                For Each strInsert In listeINSERT_Statements
                    anzSQLAusgeführt += 1
                    ' The command text is set again on each pass because the identity query
                    ' overwrites it.
                    cmd.CommandText = strInsert
                    Try
                        ' The command object is reused, so earlier parameters are cleared before
                        ' adding them again.
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ID", listeIDs(anzSQLAusgeführt - 1))
                        cmd.Parameters.AddWithValue("@JahrNeu", jahrJahreswechsel)
                        cmd.Parameters.AddWithValue("@Kuerzel", If(frmStart.angemeldeterBenutzer.Kuerzel, ""))
                        cmd.ExecuteNonQuery()
                        ' Reads the last identity created on this connection, and the new ID is
                        ' appended in the same order as listeIDs, so both lists share their
                        ' positions.
                        cmd.CommandText = "Select @@IDENTITY"
                        ' https://www.codeproject.com/Questions/333774/How-to-retrieve-the-ID-of-the-new-inserted-record
                        listeIDsNewHB.Add(CInt(cmd.ExecuteScalar()))
                    Catch ex As Exception
                        ' Rolls back all inserts so far, reports and logs the error with code
                        ' JU356, and closes the form without copying any Baum rows.
                        tran.Rollback()
                        MsgBox("Fehler bei der Jahresübernahme (Code JU356).")
                        My.Application.Log.WriteEntry("Fehler bei der Jahresübernahme (Code JU356, " & ex.Message & ")", TraceEventType.Error)
                        Me.Close()
                        Exit Sub
                    End Try
                Next
            End Using

            'NOW TABELLE BAUM Kapitel
            Dim anzBaumEinträge As Integer = 0
            ' The maximum is read for the target year and the Modus that the copied Baum rows keep
            ' from their source rows.
            Dim sqlHoleMaxIDIndex As String = "select max(ID_Index) from Baum where Jahr = @Jahr and Modus=@Modul"
            Dim maxIDindex As Integer
            Using cmd As New SqlCommand
                cmd.Connection = con
                cmd.Transaction = tran
                cmd.CommandType = CommandType.Text
                cmd.CommandText = sqlHoleMaxIDIndex
                cmd.Parameters.AddWithValue("@Jahr", jahrJahreswechsel)
                cmd.Parameters.AddWithValue("@Modul", qmodul)
                Dim maxWert As Object = cmd.ExecuteScalar
                ' With no Baum rows yet for this year and module, MAX returns NULL and numbering
                ' starts from 0.
                maxIDindex = If(IsDBNull(maxWert), 0, Convert.ToInt32(maxWert))
            End Using
            ' =========================== INSERT BAUM START ============================
            Dim sQLInsertBAUM As String = "INSERT INTO BAUM (
      [ID_Index]
      ,[SuchIndex]
      ,[Nummer]
      ,[Name]
      ,[Jahr]
      ,[Icon]
      ,[Modus]
      ,[Dokumente]
      ,[ID_Parent]
      ,[Sortindex]
      ,[ROOT_Name]
      ,[AktualisiertAm]
      ,[istSTD]
      ,[istSichtbar])
 SELECT
      @IDIndex
      ,[SuchIndex]
      ,[Nummer]
      ,[Name]
      ,@JahrNeu
      ,[Icon]
      ,[Modus]
      ,@HBID
      ,[ID_Parent]
      ,[Sortindex]
      ,[ROOT_Name]
      ,[AktualisiertAm]
      ,0
      ,[istSichtbar]
  FROM [dbo].[Baum] WHERE modus=@MODUS and Jahr = @Jahr and Dokumente = @DOKUMENTE"


            ' Runs once per new document, in the order the documents were inserted.
            For Each HBId In listeIDsNewHB
                Using cmd As New SqlCommand
                    anzBaumEinträge += 1
                    cmd.CommandText = sQLInsertBAUM
                    Try
                        cmd.Connection = con
                        cmd.Transaction = tran
                        cmd.Parameters.Clear()
                        ' New rows are numbered after the current maximum: with a maximum of 40
                        ' and three documents, they get 41, 42 and 43.
                        cmd.Parameters.AddWithValue("@IDIndex", maxIDindex + anzBaumEinträge)
                        cmd.Parameters.AddWithValue("@JahrNeu", jahrJahreswechsel)
                        ' The new document ID replaces Dokumente, linking the copied chapters to
                        ' the copied document.
                        cmd.Parameters.AddWithValue("@HBID", listeIDsNewHB.ElementAt(anzBaumEinträge - 1))
                        cmd.Parameters.AddWithValue("@MODUS", qmodul)
                        ' Source rows come from the year chosen in the combo, while the copies
                        ' receive the target year.
                        cmd.Parameters.AddWithValue("@Jahr", Jahr)
                        ' Dokumente is compared with the source document ID as text, taken from
                        ' the same position as the new ID.
                        cmd.Parameters.AddWithValue("@DOKUMENTE", listeIDs.ElementAt(anzBaumEinträge - 1).ToString)
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        ' A failure here also undoes every document inserted in the first loop.
                        tran.Rollback()
                        MsgBox("Fehler bei der Jahresübernahme (Code JU356).")
                        My.Application.Log.WriteEntry("Fehler bei der Jahresübernahme (Code JU356, " & ex.Message & ")", TraceEventType.Error)
                        Me.Close()
                        Exit Sub
                    End Try
                End Using
            Next

            ' Commits only after both loops succeed, then sets the start form's refresh flag for
            ' the manual display and closes this form.
            tran.Commit()
            con.Close()
            MsgBox("Handbuchübernahme abgeschlossen.")
            'AHAnzeigeSchließen
            frmStart.AHAnzeigeModulINDRefresh = True

            ' =========================== INSERT BAUM END ============================
            'AHAnzeigeSchließen
            Me.Close()
        End Using

    End Sub

End Class
