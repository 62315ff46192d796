' This form copies selected working aids (rows of the Arbeitshilfen table) together with their
' dependent rows into the last client and closing date of the logged-in start-form user. Picking a
' client fills the year lookup, and picking a year fills the handbook lookup. A change of handbook
' or comparison year then reloads the grid through load_vergleich, which fills the CheckAP table
' of the shared typed dataset. The accept button first copies each checked Arbeitshilfen row and
' collects the new identity values. Four more passes then copy dependent rows from each old ID to
' its new ID, all inside one transaction. The two ID lists are paired by position, so their order
' must match the order of the checked rows.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Data.SqlClient
Imports System.Linq
Imports DevExpress.XtraEditors

Public Class frmAssJahresübernahme
    ''' <summary>
    ''' User handed in by the caller. Its BenutzerID filters the year lookup; the copy in
    ''' BtnAnmelden_Click reads frmStart.angemeldeterBenutzer instead.
    ''' </summary>
    Private _aktuellerBenutzer As Benutzer

    ''' <summary>
    ''' The field is assigned before InitializeComponent, so the year fill below and any handler
    ''' that reads BenutzerID find it set.
    ''' </summary>
    Public Sub New(aktuellerBenutzer As Benutzer)

        ' Dieser Aufruf ist für den Designer erforderlich.
        Me._aktuellerBenutzer = aktuellerBenutzer
        InitializeComponent()
        ' Loads the clients selectable for this user, filtered by the user's Kuerzel.
        Me.Mandant_WechselTableAdapter.FillbyKuerzel(Me.TELTANORDataSet.Mandant_Wechsel, aktuellerBenutzer.Kuerzel)
        If aktuellerBenutzer.lastMandant IsNot Nothing Then
            ' Preselects the last used client by a text built as name plus number in parentheses,
            ' e.g. name "A" and Nr 12 give "A (12)". The years for that client are then filled at
            ' once instead of waiting for a selection.
            Me.ComboBoxEditMandantenName.EditValue = aktuellerBenutzer.lastMandant.Name & " (" & aktuellerBenutzer.lastMandant.Nr & ")"
            ' füllen mit Jahren
            Me.Mandant_Wechseln_JahrTableAdapter.FillByUSERID_MName_MNr(
                Me.TELTANORDataSet.Mandant_Wechseln_Jahr,
                _aktuellerBenutzer.BenutzerID,
                aktuellerBenutzer.lastMandant.Name,
                CInt(aktuellerBenutzer.lastMandant.Nr))
        End If

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    ''' <summary>
    ''' Refills CheckAP for the chosen client year and comparison year. The handbook name picks one
    ''' of five fill queries, compared in upper case, so "bilmog_kap" matches BILMOG_KAP. A name
    ''' outside these five leaves CheckAP as it was, but the grid is still bound.
    ''' </summary>
    Private Sub load_vergleich(meinHandbuchDBName As String)
        ' Without a chosen handbook there is no query to pick, so nothing is reloaded.
        If Me.ComboBoxEditHandbuch.EditValue = "" Then
            Exit Sub
        End If

        ' The client-year lookup holds a numeric value that is passed on as an integer.
        Dim MandantenIDJahr As Integer = CInt(Me.ComboBoxEditMandantenNameJahr.EditValue)
        ' The comparison combo holds the year text added by load_Jahre, so "2022" becomes 2022
        ' here.
        Dim MandantenIDVERGLEICH As Integer = CInt(Me.ComboBoxEditVergleichJahr.EditValue)

        Select Case meinHandbuchDBName.ToUpper()
            Case "BILMOG_JAP"
                Me.CheckAPTableAdapter.FillByJAP(Me.TELTANORDataSet.CheckAP, MandantenIDJahr, MandantenIDVERGLEICH)

            Case "BILMOG_KAP"
                Me.CheckAPTableAdapter.FillByKAP(Me.TELTANORDataSet.CheckAP, MandantenIDJahr, MandantenIDVERGLEICH)

            Case "BILMOG_JAE"
                Me.CheckAPTableAdapter.FillByJAE(Me.TELTANORDataSet.CheckAP, MandantenIDJahr, MandantenIDVERGLEICH)

            Case "MABV"
                Me.CheckAPTableAdapter.FillByMABV(Me.TELTANORDataSet.CheckAP, MandantenIDJahr, MandantenIDVERGLEICH)

            Case "OHB"
                Me.CheckAPTableAdapter.FillByOHB(Me.TELTANORDataSet.CheckAP, MandantenIDJahr, MandantenIDVERGLEICH)
        End Select

        ' Binding after every fill makes the grid show the freshly loaded CheckAP rows.
        Me.GridControl1.DataSource = Me.CheckAPBindingSource


    End Sub

    Private Sub frmAssJahresübernahme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fontdeklaration je Font 
        Dim FontFamily As New FontFamily("Verdana")
        ' Bold header font for group rows and the column header panel; the regular font below is
        ' for data rows.
        Dim fontTextHeader As Font = New Font(FontFamily, 10, FontStyle.Bold)
        Dim fontText As Font = New Font(FontFamily, 10, FontStyle.Regular)

        ' Dropdown menu schrift
        Me.ComboBoxEditMandantenNameJahr.Font = stdFont
        Me.ComboBoxEditMandantenName.Font = stdFont
        Me.ComboBoxEditHandbuch.Font = stdFont
        Me.ComboBoxEditVergleichJahr.Font = stdFont


        Me.ComboBoxEditMandantenNameJahr.Properties.AppearanceDropDown.Font = stdFont
        Me.ComboBoxEditMandantenName.Properties.AppearanceDropDown.Font = stdFont
        Me.ComboBoxEditHandbuch.Properties.AppearanceDropDown.Font = stdFont
        Me.ComboBoxEditVergleichJahr.Properties.AppearanceDropDown.Font = stdFont

        ' layoutcontrol schrift
        Me.LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem3.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem4.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem5.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem7.AppearanceItemCaption.Font = stdFont


        ' Buttons
        Me.BtnAnmelden.Appearance.BackColor = btnOkColor
        Me.BtnAbbrechen.Appearance.BackColor = btnCancelColor

        ' Right-aligns the buttons in the bottom panel. With panel width 600 and button widths 80,
        ' Abbrechen gets Left 510 and Anmelden 410. A panel height of 40 with a button height of
        ' 30 puts both at Top 5.
        Me.BtnAbbrechen.Left = Me.PanelControl1.Width - Me.BtnAbbrechen.Width - 10
        Me.BtnAnmelden.Left = Me.BtnAbbrechen.Left - Me.BtnAnmelden.Width - 20
        Me.BtnAbbrechen.Top = (Me.PanelControl1.Height - Me.BtnAbbrechen.Height) / 2
        Me.BtnAnmelden.Top = Me.BtnAbbrechen.Top

        Me.GridView1.OptionsBehavior.Editable = True


        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False ' Schaltet alle Selektionsstyles ab
        Me.GridView1.FocusRectStyle = DrawFocusRectStyle.RowFocus
        Me.GridView1.RowHeight = 32
        Me.GridView1.GroupRowHeight = 20
        Me.GridView1.Appearance.GroupRow.Font = fontTextHeader
        Me.GridView1.Appearance.Row.Font = fontText
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 20
        Me.GridView1.Appearance.HeaderPanel.Font = fontTextHeader
        Me.GridView1.OptionsView.ShowGroupPanel = False

        ' The grid stays read-only; rows are chosen only through the checkbox column enabled at
        ' the end of this method.
        Me.GridView1.OptionsBehavior.Editable = False
        Me.colDateiname.Width = 800
        Me.colDocument_Index.Width = 80
        Me.colIST.Width = 100

        ' füllen mit Jahren
        Me.load_Jahre()

        ' # mehrere Zeilen markieren
        Me.GridView1.OptionsSelection.MultiSelect = True
        ' In CheckBoxRowSelect mode the checked rows are what GetSelectedRows returns in
        ' BtnAnmelden_Click.
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
    End Sub

    ''' <summary>
    ''' Supplies a custom painter for the form border and title area.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the year lookup for the newly chosen client and then the comparison grid.
    ''' </summary>
    Private Sub ComboBoxEditMandantenName_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEditMandantenName.EditValueChanged
        Dim e_nr As Integer
        Dim e_mandantName As String = ""

        Dim l As LookUpEdit = DirectCast(sender, LookUpEdit)

        Dim myData As DataRowView = l.GetSelectedDataRow()

        ' With no row selected, e_nr stays 0 and the name stays empty, and the year query still
        ' runs with these values.
        If myData IsNot Nothing Then
            e_nr = CInt(myData("Nr"))
            e_mandantName = CStr(myData("MandantName"))
        End If


        ' fülle dropdown mit jahren (übersicht)
        Me.Mandant_Wechseln_JahrTableAdapter.FillByUSERID_MName_MNr(
            Me.TELTANORDataSet.Mandant_Wechseln_Jahr,
            _aktuellerBenutzer.BenutzerID,
            e_mandantName,
            e_nr)

        Call load_vergleich(Me.ComboBoxEditHandbuch.EditValue)

    End Sub

    ''' <summary>
    ''' Reloads the handbook choices for the chosen client year and then the comparison grid.
    ''' </summary>
    Private Sub ComboBoxEditMandantenNameJahr_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEditMandantenNameJahr.EditValueChanged
        Dim e_id As Integer
        Dim l As LookUpEdit = DirectCast(sender, LookUpEdit)

        Dim myData As DataRowView = l.GetSelectedDataRow()

        ' With no selected row, e_id stays 0 and the handbook list is filled for ID 0.
        If myData IsNot Nothing Then
            e_id = CInt(myData("ID"))
        End If

        Me.Fachhandbuch_AuswahlTableAdapter.Fill(Me.TELTANORDataSet.Fachhandbuch_Auswahl, e_id)
        Me.load_vergleich(Me.ComboBoxEditHandbuch.EditValue)
    End Sub

    ''' <summary>
    ''' Fills the comparison-year combo with each distinct year of the Baum table, newest first, and
    ''' then selects the first entry, i.e. the newest year.
    ''' </summary>
    Sub load_Jahre()
        Dim connectionString As String = Settings.Default.TELTANOR_ConnectionString
        Dim SqlString As String = " select Distinct Jahr from Baum order by Jahr DESC"

        Try
            Using cn = New SqlConnection(connectionString)
                cn.Open()
                Using cmd As New SqlClient.SqlCommand(SqlString, cn)
                    Dim dr As SqlDataReader = cmd.ExecuteReader()
                    If dr.HasRows Then
                        While dr.Read()
                            ' The first column is read as a 16-bit integer, so the Jahr column
                            ' must come back as smallint for GetInt16 to succeed.
                            Me.ComboBoxEditVergleichJahr.Properties.Items.Add(dr.GetInt16(0).ToString())
                        End While
                    End If
                    dr.Close()
                End Using
                cn.Close()
            End Using

        Catch ex As Exception
            ' Any failure while opening or reading only shows a message; the combo keeps whatever
            ' items were added before the error.
            MsgBox("Fehler beim Auslesen des Mandanten")
        End Try

        Me.ComboBoxEditVergleichJahr.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' A new handbook and a new comparison year both change the CheckAP query, so both events
    ''' reload the grid.
    ''' </summary>
    Private Sub ComboBoxEditHandbuch_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEditHandbuch.EditValueChanged, ComboBoxEditVergleichJahr.EditValueChanged
        Call load_vergleich(Me.ComboBoxEditHandbuch.EditValue)
    End Sub

    ''' <summary>
    ''' Draws two columns by hand; all other cells keep the default drawing because e.Handled stays
    ''' False for them.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim view As GridView = TryCast(sender, GridView)
        Dim info As GridCellInfo = DirectCast(e.Cell, GridCellInfo)
        If e.Column.Name = Me.colDocument_Index.Name Then
            ' Turns underscores into dots and then each double dot into a space: "2_1__A" becomes
            ' "2.1..A" and then "2.1 A".
            e.Appearance.DrawString(e.Cache, e.DisplayText.Replace("_", ".").Replace("..", " "), e.Bounds)
            e.Handled = True

        ElseIf e.Column.Name = Me.colDateiname.Name Then

            ' Convert.ToString turns a DBNull cell into an empty string, which the length and
            ' IsNumeric checks below rely on.
            Dim colIST As String = Convert.ToString(view.GetRowCellValue(e.RowHandle, Me.colIST))
            Dim colSOLL As String = Convert.ToString(view.GetRowCellValue(e.RowHandle, Me.colSOLL))

            ' AH immer grün
            If IsNumeric(colIST) Then
                ' An IST value of 18 is drawn green whatever SOLL holds.
                If CInt(colIST) = 18 Then
                    e.Appearance.ForeColor = Color.ForestGreen
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If
            End If

            ' An empty SOLL is compared as 18.
            If colSOLL.Length = 0 Then
                colSOLL = 18
            End If

            ' Traced cases: IST 16 and SOLL 17 draw dark red; IST 17 and SOLL 17 draw green; IST
            ' 19 and SOLL 17 fall through to default drawing. IST 18 and SOLL 17 stay green from
            ' the block above.
            If IsNumeric(colIST) And IsNumeric(colSOLL) Then

                ' AH zu alt rot
                If CInt(colIST) < CInt(colSOLL) Then
                    e.Appearance.ForeColor = Color.DarkRed
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If

                If CInt(colIST) = CInt(colSOLL) Then
                    e.Appearance.ForeColor = Color.ForestGreen
                    e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                    e.Handled = True
                End If

            End If


        End If
    End Sub

    Private Sub frmAssJahresübernahme_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The panel is forced back to 22 px on every resize, but never below the button height.
        Me.PanelControl1.Height = Math.Max(22, Me.BtnAbbrechen.Height)
        ' Same placement rule as in the Load handler, reapplied to the new panel width.
        Me.BtnAbbrechen.Left = Me.PanelControl1.Width - Me.BtnAbbrechen.Width - 10
        Me.BtnAnmelden.Left = Me.BtnAbbrechen.Left - Me.BtnAnmelden.Width - 20
        Me.BtnAbbrechen.Top = (Me.PanelControl1.Height - Me.BtnAbbrechen.Height) / 2
        Me.BtnAnmelden.Top = Me.BtnAbbrechen.Top
    End Sub


    ''' <summary>
    ''' Copies each checked row in four steps. First the Arbeitshilfen row is copied and its new ID
    ''' is read back. Then the risk rows, the content rows, the table rows and the effect rows of
    ''' the old ID are copied to the new ID. Everything shares one connection and transaction and is
    ''' committed only after the last pass.
    ''' </summary>
    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' ArbeitshilfenID, ID_User, ID_Mandant, Abschlussjahr

        Dim selRows As Integer() = Me.GridView1.GetSelectedRows
        Dim insert_queries As New List(Of String)
        Dim insert_queries_part2 As New List(Of String)
        ' New Arbeitshilfen IDs in insert order. Index i pairs each one with the source ID at the
        ' same position in the list below.
        Dim neueSequentielleArbeitshilfenID As New List(Of Integer)
        ' Source Arbeitshilfen IDs of the checked rows, in the same order as insert_queries.
        Dim neueSequentielleArbeitshilfenID_AnzahlAusgabeTabelle As New List(Of Integer)
        Dim autocommit As New List(Of Boolean)
        ' Copies one Arbeitshilfen row by ID {4}. It sets user {0}, client {1}, closing year {2}
        ' and Kommentar {3}, and resets the release, review and QS fields to NULL. It also writes
        ' gesperrt as 'False', Logo 0 and prozent 33.
        Dim insert_query_1 As String = "
insert into [Arbeitshilfen](
	[Daten]
      ,[Dateiname]
      ,[Modul]
      ,[Art]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,[ID_User]
      ,[ID_Mandant]
      ,[AbschlussJahr]
      ,[letzteAenderung]
      ,[FreigabeAM]
      ,[FreigabeVon]
      ,[DurchgesehenAm]
      ,[DurchgesehenVon]
      ,[QSAm]
      ,[QSVon]
      ,[Logo]
      ,[Erstelltvon]
      ,[ErstelltAm]
      ,[gesperrt]
      ,[gesperrtVon]
      ,[gesperrtAm]
      ,[Kommentar]
      ,[inPapierkorb]
      ,[letzteAenderungVon]
      ,[ausHandbuch]
      ,[aktiv]
      ,[Zusatz]
      ,[CheckSumme]
      ,[AHgesperrtAm]
      ,[AHgesperrtVon]
      ,[letzteAenderung_AH]
      ,[prozent]
      ,[GroupCaptionName]
      ,[SortIndex])
	  select 
	  	[Daten]
      ,[Dateiname]
      ,[Modul]
      ,[Art]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,{0}
      ,{1}
      ,'{2}'
      ,NULL
      ,NULL
      ,NULL
      ,NULL
      ,NULL
      ,NULL
      ,NULL
      ,0
      ,[Erstelltvon]
      ,[ErstelltAm]
      ,'False'
      ,NULL
      ,NULL
      ,'{3}'
      ,[inPapierkorb]
      ,Null
      ,[ausHandbuch]
      ,Null
      ,[Zusatz]
      ,[CheckSumme]
      ,NULL
      ,NULL
      ,NULL
      ,33
      ,[GroupCaptionName]
      ,[SortIndex]
  FROM [TELTANOR].[dbo].[Arbeitshilfen] where ID = {4}"

        ' Copies the risk rows of source ID {2} to new ID {1} under client {0}, keeping Id_Risiken
        ' and the eleven numbered columns.
        Dim insert_query_2 As String = " insert into [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Risiken_Tabelle_AH](
      [Id_Mandant]
      ,[Id_Risiken]
      ,[Id_AH]
      ,[Beschreibung]
      ,[PrueffeldFehlerrisiken]
      ,[1]
      ,[2]
      ,[3]
      ,[4]
      ,[5]
      ,[6]
      ,[7]
      ,[8]
      ,[9]
      ,[10]
      ,[11]
      ,[ID_AH_Ausgewertet])
	  Select
       {0}
      ,[Id_Risiken]
      ,{1}
      ,[Beschreibung]
      ,[PrueffeldFehlerrisiken]
      ,[1]
      ,[2]
      ,[3]
      ,[4]
      ,[5]
      ,[6]
      ,[7]
      ,[8]
      ,[9]
      ,[10]
      ,[11]
      ,[ID_AH_Ausgewertet]
  From [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Risiken_Tabelle_AH] Where ID_AH ={2}"

        ' Copies the content rows of source ID {3} to new ID {0} with client {1} and closing year
        ' {2}.
        Dim insert_query_2_1 As String = " insert into [TELTANOR].[dbo].[JAP_2_8_2_x_Inhalt_AH](
      [ID_AH]
      ,[ID_MANDANT]
      ,[Abschlussjahr]
      ,[RB_OK_N]
      ,[RB_OK_B]
      ,[RB_OK_A]
      ,[RB_MK_N]
      ,[RB_MK_B]
      ,[RB_MK_A]
      ,[KR]
      ,[Risiko_PH_nicht_ausreichend]
      ,[Risiko_PH_nicht_ausreichend_Begruendung]
      ,[BRB_Vollstaendigkeit]
      ,[BRB_Eintritt]
      ,[BRB_Periodenabgrenzung]
      ,[BRB_Genauigkeit]
      ,[BRB_Kontentzuordnung]
      ,[BRB_Darstellung]
      ,[BRB_Begruendung_des_Kontrollrisikos]
      ,[Relativ_R_falscher_Darstellungen]
      ,[Weitere_Risiken]
      ,[BRB_Auswirkung_auf_IT_Pruefung]
      ,[BRB_Begruendung_IT_Risiko]
      ,[ID_Prueffeld])
select 
      {0}
      ,{1}
      ,'{2}'
      ,[RB_OK_N]
      ,[RB_OK_B]
      ,[RB_OK_A]
      ,[RB_MK_N]
      ,[RB_MK_B]
      ,[RB_MK_A]
      ,[KR]
      ,[Risiko_PH_nicht_ausreichend]
      ,[Risiko_PH_nicht_ausreichend_Begruendung]
      ,[BRB_Vollstaendigkeit]
      ,[BRB_Eintritt]
      ,[BRB_Periodenabgrenzung]
      ,[BRB_Genauigkeit]
      ,[BRB_Kontentzuordnung]
      ,[BRB_Darstellung]
      ,[BRB_Begruendung_des_Kontrollrisikos]
      ,[Relativ_R_falscher_Darstellungen]
      ,[Weitere_Risiken]
      ,[BRB_Auswirkung_auf_IT_Pruefung]
      ,[BRB_Begruendung_IT_Risiko]
      ,[ID_Prueffeld]
  From [TELTANOR].[dbo].[JAP_2_8_2_x_Inhalt_AH] where ID_AH={3}"


        ' Copies the table rows of source ID {2} to new ID {1} under client {0}, keeping ID_Format
        ' and the assertion columns.
        Dim insert_query_2_2 As String = "Insert into [TELTANOR].[dbo].[JAP_2_8_2_x_Tabelle_AH](
      [Id_Mandant]
      ,[ID_Format]
      ,[Id_AH]
      ,[Nachweis_Vollstaendig]
      ,[Nachweis_Eintritt]
      ,[Nachweis_Periodenabgrenzung]
      ,[Bewertung_Genauigkeit]
      ,[Ausweis_Kontenzuordnung]
      ,[Ausweis_Darstellung])
Select 
      {0}
      ,[ID_Format]
      ,{1}
      ,[Nachweis_Vollstaendig]
      ,[Nachweis_Eintritt]
      ,[Nachweis_Periodenabgrenzung]
      ,[Bewertung_Genauigkeit]
      ,[Ausweis_Kontenzuordnung]
      ,[Ausweis_Darstellung]
  From [TELTANOR].[dbo].[JAP_2_8_2_x_Tabelle_AH] where ID_AH={2}"

        ' Copies each Pruefungsstrategie link of source ID {1} to new ID {0}.
        Dim insert_query_3 As String = " insert into  [TELTANOR].[dbo].[JAP_2_8_2_x_Auswirkungen_auf_AH](
                            [ID_Pruefungsstrategie]
      ,[ID_AH])
select
[ID_Pruefungsstrategie]
      ,{0}
  From [TELTANOR].[dbo].[JAP_2_8_2_x_Auswirkungen_auf_AH] where ID_AH={1}"

        ' zu kopierende Daten aus der AH-Tabelle je ausgewählter Satz ermitteln 

        For Each sr As Integer In selRows
            Dim colIST As String = Convert.ToString(Me.GridView1.GetRowCellValue(sr, Me.colIST))
            Dim colSOLL As String = Convert.ToString(Me.GridView1.GetRowCellValue(sr, Me.colSOLL))
            Dim Unterschiedsstring As String = ""

            ' When the installed version IST is below SOLL, the copy's Kommentar says that a newer
            ' aid exists; IST 16 and SOLL 17 give "neue AH verfügbar", other cases leave it empty.
            If IsNumeric(colIST) And IsNumeric(colSOLL) Then
                If CInt(colIST) < CInt(colSOLL) Then
                    Unterschiedsstring = "neue AH verfügbar"
                End If
            End If

            ' Target user, client and closing date come from frmStart.angemeldeterBenutzer, not
            ' from the form's lookups or _aktuellerBenutzer.
            insert_queries.Add(String.Format(insert_query_1, frmStart.angemeldeterBenutzer.BenutzerID, frmStart.angemeldeterBenutzer.lastMandantID, frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag,
                                                             Unterschiedsstring, GridView1.GetRowCellValue(sr, colID).ToString()))
            ' Adding the source ID right after its query keeps both lists in the same order.
            neueSequentielleArbeitshilfenID_AnzahlAusgabeTabelle.Add(CInt(Me.GridView1.GetRowCellValue(sr, colID)))

        Next

        Dim i As Integer

        Using conn As New SqlConnection(Settings.Default.TELTANOR_ConnectionString)
            conn.Open()
            ' One transaction covers all five passes, so a later failure also undoes the
            ' Arbeitshilfen copies made earlier.
            Dim tran As SqlTransaction = conn.BeginTransaction()

            Using cmd1 As New SqlCommand()
                cmd1.Connection = conn
                cmd1.Transaction = tran
                cmd1.CommandType = CommandType.Text
                ' All statements run in one transaction. On a failure it is rolled back and the
                ' form closes, so no copy is left half done.
                For Each insert_query As String In insert_queries
                    cmd1.CommandText = insert_query
                    Try
                        cmd1.ExecuteNonQuery()
                        ' Reads the identity value produced by the insert just run on this
                        ' connection and transaction; that value becomes the new ID for the
                        ' dependent rows.
                        cmd1.CommandText = "Select @@IDENTITY"
                        Dim value = cmd1.ExecuteScalar()
                        neueSequentielleArbeitshilfenID.Add(CInt(value))

                    Catch ex As Exception
                        MsgBox("Fehler bei der Jahresübernahme (Code JU356).")
                        My.Application.Log.WriteEntry("Fehler bei der Jahresübernahme (Code JU356, " & ex.Message & ")", TraceEventType.Error)
                        ' Exit Sub leaves the Using blocks, which disposes the command and the
                        ' connection after the rollback.
                        tran.Rollback()
                        Me.Close()
                        Exit Sub
                    End Try
                Next
            End Using

            ' eintragen 1
            i = 0
            ' Each pass walks the new IDs with i in step. With sources 101 and 205 copied to 900
            ' and 901, the rows of 101 go to 900 and those of 205 go to 901.
            For Each item In neueSequentielleArbeitshilfenID
                Using cmd As New SqlCommand()
                    ' Client {0}, new ID {1}, source ID {2} match the placeholders of
                    ' insert_query_2.
                    cmd.CommandText = String.Format(insert_query_2,
                                                    frmStart.angemeldeterBenutzer.lastMandantID,
                                                    item,
                                                    neueSequentielleArbeitshilfenID_AnzahlAusgabeTabelle(i))
                    i += 1

                    Try
                        cmd.Connection = conn
                        cmd.Transaction = tran
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler bei der Jahresübernahme (Code JU356).")
                        My.Application.Log.WriteEntry("Fehler bei der Jahresübernahme (Code JU356, " & ex.Message & ")", TraceEventType.Error)
                        tran.Rollback()
                        Me.Close()
                        Exit Sub
                    End Try
                End Using
            Next


            ' eintragen 2
            i = 0
            For Each item In neueSequentielleArbeitshilfenID
                Using cmd As New SqlCommand()
                    ' Argument order differs from the other passes: new ID, client, closing date,
                    ' source ID.
                    cmd.CommandText = String.Format(insert_query_2_1, item, frmStart.angemeldeterBenutzer.lastMandantID, frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag, neueSequentielleArbeitshilfenID_AnzahlAusgabeTabelle(i))
                    i += 1

                    Try
                        cmd.Connection = conn
                        cmd.Transaction = tran
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler bei der Jahresübernahme (Code JU356).")
                        My.Application.Log.WriteEntry("Fehler bei der Jahresübernahme (Code JU356, " & ex.Message & ")", TraceEventType.Error)
                        tran.Rollback()
                        Me.Close()
                        Exit Sub
                    End Try
                End Using
            Next

            ' eintragen 3
            i = 0
            For Each item In neueSequentielleArbeitshilfenID
                Using cmd As New SqlCommand()
                    ' Client {0}, new ID {1}, source ID {2} match the placeholders of
                    ' insert_query_2_2.
                    cmd.CommandText = String.Format(insert_query_2_2, frmStart.angemeldeterBenutzer.lastMandantID, item, neueSequentielleArbeitshilfenID_AnzahlAusgabeTabelle(i))
                    i += 1

                    Try
                        cmd.Connection = conn
                        cmd.Transaction = tran
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler bei der Jahresübernahme (Code JU356).")
                        My.Application.Log.WriteEntry("Fehler bei der Jahresübernahme (Code JU356, " & ex.Message & ")", TraceEventType.Error)
                        tran.Rollback()
                        Me.Close()
                        Exit Sub
                    End Try
                End Using
            Next

            ' eintragen 4
            i = 0
            For Each item In neueSequentielleArbeitshilfenID
                Using cmd As New SqlCommand()
                    ' Only the new ID and the source ID are needed, since the effect links carry
                    ' no client column.
                    cmd.CommandText = String.Format(insert_query_3, item, neueSequentielleArbeitshilfenID_AnzahlAusgabeTabelle(i))
                    i += 1

                    Try
                        cmd.Connection = conn
                        cmd.Transaction = tran
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler bei der Jahresübernahme (Code JU356).")
                        My.Application.Log.WriteEntry("Fehler bei der Jahresübernahme (Code JU356, " & ex.Message & ")", TraceEventType.Error)
                        tran.Rollback()
                        Me.Close()
                        Exit Sub
                    End Try
                End Using
            Next

            ' Committed only after all four dependent passes succeeded for every new ID.
            tran.Commit()
            conn.Close()

            ' done
            MsgBox("Jahresübernahme abgeschlossen.")
            ' Set so the start form knows that its list of aids has to be reloaded.
            frmStart.AHAnzeigeRefresh = True
            Me.Close()
        End Using

    End Sub
End Class
