' Builds the Crystal Reports document for a work paper. generateCRV chooses an SQL query from the
' paper's module, index and handbook year, then passes it to ladeReport with a template file name
' and fills the report's positional parameters. ladeReport runs the query against the database
' named in the application settings, loads the .rpt template from the Reports folder under the
' startup path and binds the first result table to it. Only the BILMOG_JAP module with index 3_4_2
' produces a report, and the paper's ID and year are concatenated into the query text as literals.
' Mandant name and Abschlussstichtag come from the logged-in user's last mandant on frmStart, so
' that form's state must be set before generateCRV is called.
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Module modCR

    Public Sub generiereSQL(ByRef meineArbeitshilfe As Arbeitspapier)

    End Sub

    ''' <summary>
    ''' Returns a report bound to the rows of ReportSQL, or throws. The query runs first and the
    ''' template file is checked only afterwards, so a missing file still costs one database round
    ''' trip. Any exception, including the file-not-found one, is rethrown by the Catch block, and
    ''' the ReportDocument created at the top is then not handed to the caller.
    ''' </summary>
    Public Function ladeReport(strReportName As String, ReportSQL As String) As ReportDocument


        ' Declared before the Try so the Return after End Try can reach it.
        Dim rpt As New Crystaldecisions.CrystalReports.Engine.ReportDocument
        Try

            ' The connection string comes from the application settings, so every report query
            ' runs against that one database.
            Dim strC As String = My.Settings.TELTANOR_ConnectionString
            ' The Using block disposes the connection as soon as the data sits in the DataSet. The
            ' report is bound to the in-memory table rather than the live connection, so closing
            ' it here does not affect later viewing or printing.
            Using con As New SqlClient.SqlConnection(strC)
                con.Open()


                ' ReportSQL is passed as finished command text with no parameters, so whatever the
                ' caller concatenated into it is executed as it stands.
                Dim da As New SqlDataAdapter(ReportSQL, con)
                Dim ds As New DataSet
                ' The result set goes into a fresh DataSet as a table named TEST. Because the
                ' DataSet starts empty, Tables(0) below is that table. The adapter leaves the
                ' already opened connection open until the Using block ends.
                da.Fill(ds, "TEST")

                ' Templates are looked up beside the executable. For strReportName Jap342_2015.rpt
                ' the path becomes the startup folder followed by \Reports\Jap342_2015.rpt.
                Dim strReport As String = Application.StartupPath & "\Reports\" & strReportName
                ' The German message puts the full path on a second line so the user can see which
                ' file is missing.
                If Not System.IO.File.Exists(strReport) Then Throw New Exception("Report konnte nicht gefunden werden:" & vbCrLf & strReport)
                rpt.Load(strReport)
                ' Only the first table is bound, so its column names must match the fields the
                ' template reads. That is why every query in generateCRV aliases its columns to
                ' the same names.
                rpt.SetDataSource(ds.Tables(0))
            End Using
        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace for the caller.
            Throw
        End Try
        ' Reached only when no exception occurred, so the report is loaded and bound at this
        ' point.
        Return rpt
    End Function

    ''' <summary>
    ''' Builds the report for one work paper. Author and date for the sign-off fields come from the
    ''' latest change if present, otherwise from creation. The module and index select the query
    ''' family, the handbook year selects the query shape and the template, and positional
    ''' parameters 0 to 7 are filled afterwards. For any module other than BILMOG_JAP or any index
    ''' other than 3_4_2, rpt is never assigned and Nothing is returned.
    ''' </summary>
    Public Function generateCRV(meineArbeitshilfe As Arbeitspapier) As ReportDocument
        Dim worksheetDemo As Boolean = False
        Dim ErstelltAm As String
        Dim ErstelltVon As String

        Dim rptDocumentReportFile As String = meineArbeitshilfe.ReportFile
        Dim rptDocumentModul As String = meineArbeitshilfe.Modul
        Dim rptDocumentAusHandbuch As Integer = meineArbeitshilfe.ausHandbuch
        Dim rptDocumentIndexDB As String = meineArbeitshilfe.Document_IndexDB
        ' ID and mandant ID become strings because they are spliced into SQL text and compared
        ' further down.
        Dim rptDocumentID As String = meineArbeitshilfe.ID.ToString
        Dim rptDocumentIDMandant As String = meineArbeitshilfe.ID_Mandant.ToString
        Dim pieceSQL As String

        ' A VB date literal holding only a time means midnight on the first day of year 1, the
        ' value of an unset Date, so this tests whether the date was ever filled. The chosen Date
        ' is converted to a string in the current culture's format. If neither date is set, the
        ' text 00:00:00 is shown.
        If meineArbeitshilfe.letzteAenderung <> #12:00:00 AM# Then
            ErstelltAm = meineArbeitshilfe.letzteAenderung
        ElseIf meineArbeitshilfe.ErstelltAm <> #12:00:00 AM# Then
            ErstelltAm = meineArbeitshilfe.ErstelltAm
        Else
            ErstelltAm = "00:00:00"
        End If
        ' Same priority for the name: last editor first, then creator, otherwise an empty string,
        ' so the report never receives Nothing here.
        If Not meineArbeitshilfe.letzteAenderungVon Is Nothing Then
            ErstelltVon = meineArbeitshilfe.letzteAenderungVon
        ElseIf Not meineArbeitshilfe.Erstelltvon Is Nothing Then
            ErstelltVon = meineArbeitshilfe.Erstelltvon
        Else
            ErstelltVon = ""
        End If

        ' Without a handbook year the current calendar year is used. That year then decides the
        ' query and the template below, so any year after 2014 picks the newest layout.
        If meineArbeitshilfe.ausHandbuch Is Nothing Then rptDocumentAusHandbuch = Now.Year

        Dim rpt As Crystaldecisions.CrystalReports.Engine.ReportDocument
        ' The comparison ignores case because both sides are upper-cased; for example, Modul
        ' bilmog_jap still matches.
        Select Case UCase(rptDocumentModul)
            Case "BILMOG_JAP"
                ' Within BILMOG_JAP only index 3_4_2 is handled, and no Case Else exists at either
                ' level.
                Select Case UCase(rptDocumentIndexDB)
                    Case "3_4_2"
                        If worksheetDemo = True Then
                            If rptDocumentAusHandbuch > 2014 Then
                                pieceSQL = " (SELECT  FRN,FRB,FRA,N,B,A,"
                                pieceSQL = pieceSQL & "d.Krit_PZiele as PZiele, " & _
                                " d.Krit_PZiele_Anp as PZieleAnp, f.[0] as Bilanz_0, " & _
                                "f.[1] as Bilanz_1, f.[2] as Bilanz_2, f.[3] as Bilanz_3, " & _
                                " d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz], d.[Id_AH], d.[Betrag], " & _
                                "d.[Prozent], d.[Postenwesentlichkeit]  AS JAP_5_Postenwesetlichkeit, " & _
                                "d.[Risikoanalyse], [d].[Gesamtrisiko] AS [JAP_5_Gesamtrisiko], d.[Pruefungsstrategie], " & _
                                " d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer, " & _
                                "f.[Reihenfolge2] as  Reihenfolge, " & _
                                "  f.[AHIndex] as AHIndex,  f.[Name] as Name, " & _
                                "f.[Prueffeld] as  Prueffeld, " & _
                                "f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit, " & _
                                " [f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] as Format " & _
                                "FROM BilMoG_JAP_Bilanz f " & _
                                "Left JOIN (select FRN,FRB,FRA,N,B,A,h.Krit_PZiele,h.Krit_PZiele_Anp, " & _
                                " ID_Bilanz, h.Prozent, h.Risikoanalyse, h.Pruefungsstrategie, h.Bemerkung," & _
                                "h.Ausgewertet,h.ID_Mandant,h.Id_AH,h.Betrag,h.Gesamtrisiko, " & _
                                " h.Postenwesentlichkeit from BilMoG_JAP_Bilanz e, " & _
                                "BilMoG_JAP_Bilanz_Auswertung h where e.Jahr = " & rptDocumentAusHandbuch &
                                " and e.id = h.id_Bilanz and  h.ID_AH = " & rptDocumentID & ") "

                                pieceSQL = pieceSQL & " as d ON f.id = d.ID_Bilanz where f.Jahr = " & rptDocumentAusHandbuch &
                                " and f.id not in (select b.id_Bilanz  from BilMoG_JAP_Bilanz a, " & _
                                    "BilMoG_JAP_Bilanz_Auswertung b where a.ID =  b.id_Bilanz " & _
                                    "and b.ID_AH = " & rptDocumentID & ") ) Union " & _
                                   "(SELECT FRN,FRB,FRA,N,B,A,d.Krit_PZiele as PZiele, d.Krit_PZiele_Anp as PZieleAnp, " & _
                                    " f.[0] as Bilanz_0, f.[1] as Bilanz_1, f.[2] as Bilanz_2, f.[3]  as Bilanz_3," & _
                                    "d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz], d.[Id_AH], d.[Betrag], d.[Prozent], d.[Postenwesentlichkeit] AS JAP_5_Postenwesetlichkeit, " & _
                                    " d.[Risikoanalyse], d.[Gesamtrisiko] AS JAP_5_Gesamtrisiko, d.[Pruefungsstrategie], d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer, " & _
                                    " f.[Reihenfolge2] as  Reihenfolge, " & _
                                    " f.[AHIndex] as AHIndex,  f.[Name] as Name, " & _
                                    "f.[Prueffeld] as  Prueffeld, f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit, " & _
                                    " [f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] as Format from BilMoG_JAP_Bilanz f, " & _
                                    "BilMoG_JAP_Bilanz_Auswertung d where f.id = d.id_Bilanz and d.ID_AH = " & rptDocumentID & " and f.Jahr = " & rptDocumentAusHandbuch & ") " & _
                                "order by Reihenfolge "
                            ElseIf rptDocumentAusHandbuch > 2012 Then
                                pieceSQL = "SELECT     d_1.Krit_PZiele AS PZiele, d_1.Krit_PZiele_Anp AS PZieleAnp, f.[0] AS Bilanz_0, " & _
           "f.[1] AS Bilanz_1, f.[2] AS Bilanz_2, f.[3] AS Bilanz_3, " & _
           "           d_1.Id_Mandant AS ID_MANDANT, d_1.ID_Bilanz, d_1.Id_AH, d_1.Betrag, d_1.Prozent, d_1.Postenwesentlichkeit AS JAP_5_Postenwesetlichkeit, " & _
           "          d_1.Risikoanalyse, d_1.Gesamtrisiko AS JAP_5_Gesamtrisiko, d_1.Pruefungsstrategie, d_1.Bemerkung, d_1.Ausgewertet, f.ID AS Bilanz_ID, f.Nummer, " & _
           "          f.Reihenfolge2 as Reihenfolge, f.AHIndex, f.Name AS Name, f.Prueffeld, f.Postenwesentlichkeit AS Bilanz_Postenwesentlichkeit, " & _
           "           f.Gesamtrisiko AS Bilanz_Gesamtrisiko, f.Format" & _
" FROM         BilMoG_JAP_Bilanz AS f LEFT OUTER JOIN" & _
" (SELECT     h.Krit_PZiele, h.Krit_PZiele_Anp, h.Id_Bilanz, h.Prozent, h.Risikoanalyse, h.Pruefungsstrategie, h.Bemerkung, h.Ausgewertet, " & _
"                        h.ID_MANDANT , h.Id_AH, h.Betrag, h.Gesamtrisiko, h.Postenwesentlichkeit   " & _
"FROM          BilMoG_JAP_Bilanz AS e INNER JOIN" & _
"                    BilMoG_JAP_Bilanz_Auswertung AS h ON e.id = h.Id_Bilanz  " & _
"WHERE       (h.Id_AH = " & rptDocumentID & ")) AS d_1 ON f.id = d_1.Id_Bilanz  " & _
"WHERE     (f.id NOT IN" & _
" (SELECT     b.Id_Bilanz  " & _
"FROM          BilMoG_JAP_Bilanz AS a INNER JOIN" & _
"                         BilMoG_JAP_Bilanz_Auswertung AS b ON a.id = b.Id_Bilanz  " & _
"WHERE       (b.Id_AH = " & rptDocumentID & "))) " & _
"Union " & _
"SELECT     d.Krit_PZiele AS PZiele, d.Krit_PZiele_Anp AS PZieleAnp, f.[0] AS Bilanz_0, f.[1] AS Bilanz_1, f.[2] AS Bilanz_2, f.[3] AS Bilanz_3, " & _
"                     d.Id_Mandant AS ID_MANDANT, d.Id_Bilanz, d.Id_AH, d.Betrag, d.Prozent, d.Postenwesentlichkeit AS JAP_5_Postenwesetlichkeit, d.Risikoanalyse, " & _
"                     d.Gesamtrisiko AS JAP_5_Gesamtrisiko, d.Pruefungsstrategie, d.Bemerkung, d.Ausgewertet, f.ID AS Bilanz_ID, f.Nummer, f.Reihenfolge2 as Reihenfolge, f.AHIndex, " & _
"                     f.Name AS Name, f.Prueffeld, f.Postenwesentlichkeit AS Bilanz_Postenwesentlichkeit, f.Gesamtrisiko AS Bilanz_Gesamtrisiko, f.Format " & _
"FROM         BilMoG_JAP_Bilanz AS f INNER JOIN " & _
"                     BilMoG_JAP_Bilanz_Auswertung AS d ON f.id = d.Id_Bilanz " & _
"Where (d.Id_AH = " & rptDocumentID & " and f.Jahr = " & rptDocumentAusHandbuch & ") " & _
"ORDER BY Reihenfolge"

                            Else
                                pieceSQL = "SELECT     d_1.Krit_PZiele AS PZiele, d_1.Krit_PZiele_Anp AS PZieleAnp, f.[0] AS Bilanz_0, " & _
           "f.[1] AS Bilanz_1, f.[2] AS Bilanz_2, f.[3] AS Bilanz_3, " & _
           "           d_1.Id_Mandant AS ID_MANDANT, d_1.ID_Bilanz, d_1.Id_AH, d_1.Betrag, d_1.Prozent, d_1.Postenwesentlichkeit AS JAP_5_Postenwesetlichkeit, " & _
           "          d_1.Risikoanalyse, d_1.Gesamtrisiko AS JAP_5_Gesamtrisiko, d_1.Pruefungsstrategie, d_1.Bemerkung, d_1.Ausgewertet, f.ID AS Bilanz_ID, f.Nummer, " & _
           "          f.Reihenfolge2 as Reihenfolge, f.AHIndex, f.Name AS Name, f.Prueffeld, f.Postenwesentlichkeit AS Bilanz_Postenwesentlichkeit, " & _
           "           f.Gesamtrisiko AS Bilanz_Gesamtrisiko, f.Format" & _
" FROM         BilMoG_JAP_Bilanz AS f LEFT OUTER JOIN" & _
" (SELECT     h.Krit_PZiele, h.Krit_PZiele_Anp, h.Id_Bilanz, h.Prozent, h.Risikoanalyse, h.Pruefungsstrategie, h.Bemerkung, h.Ausgewertet, " & _
"                        h.ID_MANDANT , h.Id_AH, h.Betrag, h.Gesamtrisiko, h.Postenwesentlichkeit   " & _
"FROM          BilMoG_JAP_Bilanz AS e INNER JOIN" & _
"                    BilMoG_JAP_Bilanz_Auswertung AS h ON e.Reihenfolge2 = h.Id_Bilanz  " & _
"WHERE       (h.Id_AH = " & rptDocumentID & ")) AS d_1 ON f.Reihenfolge2 = d_1.Id_Bilanz  " & _
"WHERE     (f.Reihenfolge2 NOT IN" & _
" (SELECT     b.Id_Bilanz  " & _
"FROM          BilMoG_JAP_Bilanz AS a INNER JOIN" & _
"                         BilMoG_JAP_Bilanz_Auswertung AS b ON a.Reihenfolge2 = b.Id_Bilanz  " & _
"WHERE       (b.Id_AH = " & rptDocumentID & "))) " & _
"Union " & _
"SELECT     d.Krit_PZiele AS PZiele, d.Krit_PZiele_Anp AS PZieleAnp, f.[0] AS Bilanz_0, f.[1] AS Bilanz_1, f.[2] AS Bilanz_2, f.[3] AS Bilanz_3, " & _
"                     d.Id_Mandant AS ID_MANDANT, d.Id_Bilanz, d.Id_AH, d.Betrag, d.Prozent, d.Postenwesentlichkeit AS JAP_5_Postenwesetlichkeit, d.Risikoanalyse, " & _
"                     d.Gesamtrisiko AS JAP_5_Gesamtrisiko, d.Pruefungsstrategie, d.Bemerkung, d.Ausgewertet, f.ID AS Bilanz_ID, f.Nummer, f.Reihenfolge2 as Reihenfolge, f.AHIndex, " & _
"                     f.Name AS Name, f.Prueffeld, f.Postenwesentlichkeit AS Bilanz_Postenwesentlichkeit, f.Gesamtrisiko AS Bilanz_Gesamtrisiko, f.Format " & _
"FROM         BilMoG_JAP_Bilanz AS f INNER JOIN " & _
"                     BilMoG_JAP_Bilanz_Auswertung AS d ON f.Reihenfolge2 = d.Id_Bilanz " & _
"Where (d.Id_AH = " & rptDocumentID & ") " & _
"ORDER BY Reihenfolge"
                            End If
                        Else
                            ' The handbook year picks one of five query shapes: above 2014, 2013
                            ' to 2014, exactly 2012, exactly 2011, and everything else, which
                            ' includes 2010 and earlier. Each shape returns balance items together
                            ' with this work paper's evaluation columns where an evaluation
                            ' exists, and empty columns where it doesn't.
                            If rptDocumentAusHandbuch > 2014 Then
                                ' Query for years after 2014, built as a UNION of two halves. The
                                ' first half takes every balance item of the year that has no
                                ' evaluation row for this work paper; the second takes every item
                                ' of the year that has one, joined to that evaluation. For year
                                ' 2016 and work paper 57, the text contains Jahr = 2016 and ID_AH
                                ' = 57 in both halves. Only this shape selects the columns FRN,
                                ' FRB, FRA, N, B and A, and it is paired with the 2015 template
                                ' below.
                                pieceSQL = " (SELECT  FRN,FRB,FRA,N,B,A,"
                                pieceSQL = pieceSQL & "d.Krit_PZiele as PZiele, " & _
                                " d.Krit_PZiele_Anp as PZieleAnp, f.[0] as Bilanz_0, " & _
                                "f.[1] as Bilanz_1, f.[2] as Bilanz_2, f.[3] as Bilanz_3, " & _
                                " d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz], d.[Id_AH], d.[Betrag], " & _
                                "d.[Prozent], d.[Postenwesentlichkeit]  AS JAP_5_Postenwesetlichkeit, " & _
                                "d.[Risikoanalyse], [d].[Gesamtrisiko] AS [JAP_5_Gesamtrisiko], d.[Pruefungsstrategie], " & _
                                " d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer, " & _
                                "f.[Reihenfolge2] as  Reihenfolge, " & _
                                "  f.[AHIndex] as AHIndex,  f.[Name] as Name, " & _
                                "f.[Prueffeld] as  Prueffeld, " & _
                                "f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit, " & _
                                " [f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] as Format " & _
                                "FROM BilMoG_JAP_Bilanz f " & _
                                "Left JOIN (select FRN,FRB,FRA,N,B,A,h.Krit_PZiele,h.Krit_PZiele_Anp, " & _
                                " ID_Bilanz, h.Prozent, h.Risikoanalyse, h.Pruefungsstrategie, h.Bemerkung," & _
                                "h.Ausgewertet,h.ID_Mandant,h.Id_AH,h.Betrag,h.Gesamtrisiko, " & _
                                " h.Postenwesentlichkeit from BilMoG_JAP_Bilanz e, " & _
                                "BilMoG_JAP_Bilanz_Auswertung h where e.Jahr = " & rptDocumentAusHandbuch &
                                " and e.id = h.id_Bilanz and  h.ID_AH = " & rptDocumentID & ") "

                                ' The NOT IN removes every item that has an evaluation for this
                                ' work paper, so the left-joined d columns come out empty in the
                                ' first half; those items reappear with their data in the second
                                ' half. UNION, unlike UNION ALL, also merges rows that match in
                                ' every column. The final ORDER BY sorts on the alias Reihenfolge,
                                ' which is f.Reihenfolge2.
                                pieceSQL = pieceSQL & " as d ON f.id = d.ID_Bilanz where f.Jahr = " & rptDocumentAusHandbuch &
                                " and f.id not in (select b.id_Bilanz  from BilMoG_JAP_Bilanz a, " & _
                                    "BilMoG_JAP_Bilanz_Auswertung b where a.ID =  b.id_Bilanz " & _
                                    "and b.ID_AH = " & rptDocumentID & ") ) Union " & _
                                   "(SELECT FRN,FRB,FRA,N,B,A,d.Krit_PZiele as PZiele, d.Krit_PZiele_Anp as PZieleAnp, " & _
                                    " f.[0] as Bilanz_0, f.[1] as Bilanz_1, f.[2] as Bilanz_2, f.[3]  as Bilanz_3," & _
                                    "d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz], d.[Id_AH], d.[Betrag], d.[Prozent], d.[Postenwesentlichkeit] AS JAP_5_Postenwesetlichkeit, " & _
                                    " d.[Risikoanalyse], d.[Gesamtrisiko] AS JAP_5_Gesamtrisiko, d.[Pruefungsstrategie], d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer, " & _
                                    " f.[Reihenfolge2] as  Reihenfolge, " & _
                                    " f.[AHIndex] as AHIndex,  f.[Name] as Name, " & _
                                    "f.[Prueffeld] as  Prueffeld, f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit, " & _
                                    " [f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] as Format from BilMoG_JAP_Bilanz f, " & _
                                    "BilMoG_JAP_Bilanz_Auswertung d where f.id = d.id_Bilanz and d.ID_AH = " & rptDocumentID & " and f.Jahr = " & rptDocumentAusHandbuch & ") " & _
                                "order by Reihenfolge "
                            ElseIf rptDocumentAusHandbuch > 2012 Then
                                ' Query for 2013 and 2014. It is the same two-half UNION keyed on
                                ' f.id and filtered by Jahr, but without the FRN to A columns, and
                                ' it is paired with the 2010 template.
                                pieceSQL = " (SELECT  d.Krit_PZiele as PZiele, " & _
                                " d.Krit_PZiele_Anp as PZieleAnp, f.[0] as Bilanz_0, " & _
                                "f.[1] as Bilanz_1, f.[2] as Bilanz_2, f.[3] as Bilanz_3, " & _
                                " d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz], d.[Id_AH], d.[Betrag], " & _
                                "d.[Prozent], d.[Postenwesentlichkeit]  AS JAP_5_Postenwesetlichkeit, " & _
                                "d.[Risikoanalyse], [d].[Gesamtrisiko] AS [JAP_5_Gesamtrisiko], d.[Pruefungsstrategie], " & _
                                " d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer, " & _
                                "f.[Reihenfolge2] as  Reihenfolge, " & _
                                "  f.[AHIndex] as AHIndex,  f.[Name] as Name, " & _
                                "f.[Prueffeld] as  Prueffeld, " & _
                                "f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit, " & _
                                " [f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] as Format " & _
                                "FROM BilMoG_JAP_Bilanz f " & _
                                "Left JOIN (select h.Krit_PZiele,h.Krit_PZiele_Anp, " & _
                                " ID_Bilanz, h.Prozent, h.Risikoanalyse, h.Pruefungsstrategie, h.Bemerkung," & _
                                "h.Ausgewertet,h.ID_Mandant,h.Id_AH,h.Betrag,h.Gesamtrisiko, " & _
                                " h.Postenwesentlichkeit from BilMoG_JAP_Bilanz e, " & _
                                "BilMoG_JAP_Bilanz_Auswertung h where e.Jahr = " & rptDocumentAusHandbuch &
                                " and e.id = h.id_Bilanz and  h.ID_AH = " & rptDocumentID & ") "

                                ' Both halves must list the same columns in the same order for the
                                ' UNION to combine them. Items without an evaluation for this work
                                ' paper come from the first half, and items with one come from the
                                ' second.
                                pieceSQL = pieceSQL & " as d ON f.id = d.ID_Bilanz where f.Jahr = " & rptDocumentAusHandbuch &
                                " and f.id not in (select b.id_Bilanz  from BilMoG_JAP_Bilanz a, " & _
                                    "BilMoG_JAP_Bilanz_Auswertung b where a.ID =  b.id_Bilanz " & _
                                    "and b.ID_AH = " & rptDocumentID & ") ) Union " & _
                                   "(SELECT d.Krit_PZiele as PZiele, d.Krit_PZiele_Anp as PZieleAnp, " & _
                                    " f.[0] as Bilanz_0, f.[1] as Bilanz_1, f.[2] as Bilanz_2, f.[3]  as Bilanz_3," & _
                                    "d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz], d.[Id_AH], d.[Betrag], d.[Prozent], d.[Postenwesentlichkeit] AS JAP_5_Postenwesetlichkeit, " & _
                                    " d.[Risikoanalyse], d.[Gesamtrisiko] AS JAP_5_Gesamtrisiko, d.[Pruefungsstrategie], d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer, " & _
                                    " f.[Reihenfolge2] as  Reihenfolge, " & _
                                    " f.[AHIndex] as AHIndex,  f.[Name] as Name, " & _
                                    "f.[Prueffeld] as  Prueffeld, f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit, " & _
                                    " [f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] as Format from BilMoG_JAP_Bilanz f, " & _
                                    "BilMoG_JAP_Bilanz_Auswertung d where f.id = d.id_Bilanz and d.ID_AH = " & rptDocumentID & " and f.Jahr = " & rptDocumentAusHandbuch & ") " & _
                                "order by Reihenfolge "
                            ElseIf rptDocumentAusHandbuch = 2012 Then
                                ' Query for 2012, keyed on f.Reihenfolge2 instead of f.id. The
                                ' year of the balance items is not taken from
                                ' rptDocumentAusHandbuch; the SQL reads it from the ausHandbuch
                                ' column of arbeitshilfen for this work paper's ID. This part
                                ' left-joins the work paper's evaluations to that year's items, so
                                ' evaluations without a matching item are kept too.
                                pieceSQL = "select * from (select d.Krit_PZiele as PZiele,d.Krit_PZiele_Anp as PZieleAnp," & _
                                    "f.[0] as Bilanz_0, " & _
                                    "f.[1] as Bilanz_1,f.[2] as Bilanz_2, f.[3] as Bilanz_3,d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz]," & _
                                    "d.[Id_AH], d.[Betrag], d.[Prozent], d.[Postenwesentlichkeit]  AS JAP_5_Postenwesetlichkeit," & _
                                    "d.[Risikoanalyse], [d].[Gesamtrisiko] AS [JAP_5_Gesamtrisiko], d.[Pruefungsstrategie]," & _
                                    "d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer," & _
                                    "f.[Reihenfolge2]as Reihenfolge2,  " & _
                                    " f.[AHIndex] as AHIndex,  f.[Name] as Name," & _
                                    "f.[Prueffeld] as  Prueffeld, " & _
                                    "f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit," & _
                                    "[f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] " & _
                                    "from (select * from Bilmog_JAP_Bilanz_Auswertung where ID_AH = " & rptDocumentID & ") " & _
                                    "d left join (select * from BilMoG_JAP_Bilanz where Jahr = " & _
                                    "(select ausHandbuch from arbeitshilfen where iD = " & rptDocumentID & ")) " & _
                                    "f ON Reihenfolge2 = ID_Bilanz"
                                ' The second part right-joins the same tables, so it also keeps
                                ' items without an evaluation, and the UNION covers both cases.
                                ' The union is wrapped as derived table m so the combined rows can
                                ' be sorted by m.reihenfolge2. Unlike most shapes, this one
                                ' exposes the sort column as Reihenfolge2, not Reihenfolge.
                                pieceSQL = pieceSQL & " Union select d.Krit_PZiele as PZiele,d.Krit_PZiele_Anp as PZieleAnp," & _
                                    "f.[0] as Bilanz_0, " & _
                                    "f.[1] as Bilanz_1,f.[2] as Bilanz_2, f.[3] as Bilanz_3,d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz]," & _
                                    "d.[Id_AH], d.[Betrag], d.[Prozent], d.[Postenwesentlichkeit]  AS JAP_5_Postenwesetlichkeit," & _
                                    "d.[Risikoanalyse], [d].[Gesamtrisiko] AS [JAP_5_Gesamtrisiko], d.[Pruefungsstrategie]," & _
                                    "d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer," & _
                                    "f.[Reihenfolge2]as Reihenfolge2,  " & _
                                    " f.[AHIndex] as AHIndex,  f.[Name] as Name," & _
                                    "f.[Prueffeld] as  Prueffeld, " & _
                                    "f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit," & _
                                    "[f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] " & _
                                    "from (select * from Bilmog_JAP_Bilanz_Auswertung where ID_AH = " & rptDocumentID & ") " & _
                                    "d right join (select * from BilMoG_JAP_Bilanz where Jahr = " & _
                                    "(select ausHandbuch from arbeitshilfen where iD = " & rptDocumentID & ")) " & _
                                    "f ON Reihenfolge2 = ID_Bilanz ) m order by m.reihenfolge2"
                            ElseIf rptDocumentAusHandbuch = 2011 Then
                                ' Query for 2011. It is the same left-join and right-join union as
                                ' for 2012, but the join condition compares Reihenfolge with
                                ' ID_Bilanz instead of Reihenfolge2, while the output and the sort
                                ' still use Reihenfolge2.
                                pieceSQL = "select * from (select d.Krit_PZiele as PZiele,d.Krit_PZiele_Anp as PZieleAnp," & _
                                    "f.[0] as Bilanz_0, " & _
                                    "f.[1] as Bilanz_1,f.[2] as Bilanz_2, f.[3] as Bilanz_3,d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz]," & _
                                    "d.[Id_AH], d.[Betrag], d.[Prozent], d.[Postenwesentlichkeit]  AS JAP_5_Postenwesetlichkeit," & _
                                    "d.[Risikoanalyse], [d].[Gesamtrisiko] AS [JAP_5_Gesamtrisiko], d.[Pruefungsstrategie]," & _
                                    "d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer," & _
                                    "f.[Reihenfolge2]as Reihenfolge2,  " & _
                                    " f.[AHIndex] as AHIndex,  f.[Name] as Name," & _
                                    "f.[Prueffeld] as  Prueffeld, " & _
                                    "f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit," & _
                                    "[f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] " & _
                                    "from (select * from Bilmog_JAP_Bilanz_Auswertung where ID_AH = " & rptDocumentID & ") " & _
                                    "d left join (select * from BilMoG_JAP_Bilanz where Jahr = " & _
                                    "(select ausHandbuch from arbeitshilfen where iD = " & rptDocumentID & ")) " & _
                                    "f ON Reihenfolge = ID_Bilanz"
                                ' Right-join half for 2011; it mirrors the one for 2012 apart from
                                ' the join column.
                                pieceSQL = pieceSQL & " Union select d.Krit_PZiele as PZiele,d.Krit_PZiele_Anp as PZieleAnp," & _
                                    "f.[0] as Bilanz_0, " & _
                                    "f.[1] as Bilanz_1,f.[2] as Bilanz_2, f.[3] as Bilanz_3,d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz]," & _
                                    "d.[Id_AH], d.[Betrag], d.[Prozent], d.[Postenwesentlichkeit]  AS JAP_5_Postenwesetlichkeit," & _
                                    "d.[Risikoanalyse], [d].[Gesamtrisiko] AS [JAP_5_Gesamtrisiko], d.[Pruefungsstrategie]," & _
                                    "d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer," & _
                                    "f.[Reihenfolge2]as Reihenfolge2,  " & _
                                    " f.[AHIndex] as AHIndex,  f.[Name] as Name," & _
                                    "f.[Prueffeld] as  Prueffeld, " & _
                                    "f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit," & _
                                    "[f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] " & _
                                    "from (select * from Bilmog_JAP_Bilanz_Auswertung where ID_AH = " & rptDocumentID & ") " & _
                                    "d right join (select * from BilMoG_JAP_Bilanz where Jahr = " & _
                                    "(select ausHandbuch from arbeitshilfen where iD = " & rptDocumentID & ")) " & _
                                    "f ON Reihenfolge = ID_Bilanz ) m order by m.reihenfolge2"
                            Else
                                ' Query for 2010, earlier years and any other value such as 0: the
                                ' two-half UNION keyed on f.Reihenfolge2 = ID_Bilanz. The first
                                ' half has no Jahr condition, so it draws items without an
                                ' evaluation from every year in the table; only the second half
                                ' restricts f.Jahr.
                                pieceSQL = " (SELECT  d.Krit_PZiele as PZiele, " & _
                                " d.Krit_PZiele_Anp as PZieleAnp, f.[0] as Bilanz_0, " & _
                                "f.[1] as Bilanz_1, f.[2] as Bilanz_2, f.[3] as Bilanz_3, " & _
                                " d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz], d.[Id_AH], d.[Betrag], " & _
                                "d.[Prozent], d.[Postenwesentlichkeit]  AS JAP_5_Postenwesetlichkeit, " & _
                                "d.[Risikoanalyse], [d].[Gesamtrisiko] AS [JAP_5_Gesamtrisiko], d.[Pruefungsstrategie], " & _
                                " d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer, " & _
                                "f.[Reihenfolge2]as Reihenfolge, " & _
                                "  f.[AHIndex] as AHIndex,  f.[Name] as Name, " & _
                                "f.[Prueffeld] as  Prueffeld, " & _
                                "f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit, " & _
                                " [f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] as Format " & _
                                "FROM BilMoG_JAP_Bilanz f " & _
                                "Left JOIN (select h.Krit_PZiele,h.Krit_PZiele_Anp, " & _
                                " ID_Bilanz, h.Prozent, h.Risikoanalyse, h.Pruefungsstrategie, h.Bemerkung," & _
                                "h.Ausgewertet,h.ID_Mandant,h.Id_AH,h.Betrag,h.Gesamtrisiko, " & _
                                " h.Postenwesentlichkeit from BilMoG_JAP_Bilanz e, " & _
                                "BilMoG_JAP_Bilanz_Auswertung h where e.Reihenfolge2 = h.id_Bilanz and  h.ID_AH = " & rptDocumentID & ") "

                                ' Items whose Reihenfolge2 has an evaluation for this work paper
                                ' are left out of the first half and supplied, with their
                                ' evaluation, by the second.
                                pieceSQL = pieceSQL & " as d ON f.Reihenfolge2 = d.ID_Bilanz where f.Reihenfolge2 not in (select b.id_Bilanz  from BilMoG_JAP_Bilanz a, " & _
                                    "BilMoG_JAP_Bilanz_Auswertung b where a.Reihenfolge2 =  b.id_Bilanz " & _
                                    "and b.ID_AH = " & rptDocumentID & ") ) Union " & _
                                   "(SELECT d.Krit_PZiele as PZiele, d.Krit_PZiele_Anp as PZieleAnp, " & _
                                    " f.[0] as Bilanz_0, f.[1] as Bilanz_1, f.[2] as Bilanz_2, f.[3]  as Bilanz_3," & _
                                    "d.[ID_Mandant] as ID_MANDANT, d.[ID_Bilanz], d.[Id_AH], d.[Betrag], d.[Prozent], d.[Postenwesentlichkeit] AS JAP_5_Postenwesetlichkeit, " & _
                                    " d.[Risikoanalyse], d.[Gesamtrisiko] AS JAP_5_Gesamtrisiko, d.[Pruefungsstrategie], d.[Bemerkung], d.[Ausgewertet], f.ID AS Bilanz_ID, f.[Nummer] as Nummer, " & _
                                    " f.[Reihenfolge2] as  Reihenfolge, " & _
                                    " f.[AHIndex] as AHIndex,  f.[Name] as Name, " & _
                                    "f.[Prueffeld] as  Prueffeld, f.[Postenwesentlichkeit] AS Bilanz_Postenwesentlichkeit, " & _
                                    " [f].[Gesamtrisiko] AS [Bilanz_Gesamtrisiko], f.[Format] as Format from BilMoG_JAP_Bilanz f, " & _
                                    "BilMoG_JAP_Bilanz_Auswertung d where f.Reihenfolge2 = d.id_Bilanz and d.ID_AH = " & rptDocumentID & " and f.Jahr = " & rptDocumentAusHandbuch & ") " & _
                                "order by Reihenfolge"
                            End If

                        End If
                        ' Years above 2014 use the 2015 template and all other years use the 2010
                        ' one; for example, 2015 gives Jap342_2015.rpt and 2014 gives
                        ' Jap342_2010.rpt. This is the same boundary as the query shape that
                        ' carries the FRN to A columns.
                        If rptDocumentAusHandbuch > 2014 Then
                            rpt = ladeReport("Jap342_2015.rpt", pieceSQL)
                        Else
                            rpt = ladeReport("Jap342_2010.rpt", pieceSQL)
                        End If


                        ' rptDocumentIDMandant is a string compared numerically with -1.
                        ' Parameters 0 to 6 are set only for work papers whose mandant ID is not
                        ' -1; otherwise they are left unset here.
                        If rptDocumentIDMandant <> -1 Then
                            ' Parameters are addressed by position, so their order must match the
                            ' parameter list of the .rpt file. Name and Abschlussstichtag come
                            ' from the logged-in user's last mandant on frmStart, not from the
                            ' work paper.
                            rpt.SetParameterValue(0, frmStart.angemeldeterBenutzer.lastMandant.Name)

                            rpt.SetParameterValue(1, frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                            ' Parameters 2 to 6 first get neutral values, so each one has a value
                            ' even when the optional sign-offs below are missing. Parameter 2 is
                            ' overwritten right afterwards.
                            rpt.SetParameterValue(2, "")
                            rpt.SetParameterValue(3, "")
                            rpt.SetParameterValue(4, "")
                            rpt.SetParameterValue(5, "C:\")
                            rpt.SetParameterValue(6, 0)

                            ' Author and date of the last change, or of creation, go on two lines
                            ' within one parameter.
                            rpt.SetParameterValue(2, ErstelltVon & vbCrLf & ErstelltAm)
                            ' The review and quality-check sign-offs are set only when a name is
                            ' present. DurchgesehenVon and QSVon must not be Nothing here, because
                            ' their Length is read. Without a name, the parameter keeps the empty
                            ' string set above.
                            If meineArbeitshilfe.DurchgesehenVon.Length > 0 Then
                                rpt.SetParameterValue(3, meineArbeitshilfe.DurchgesehenVon & vbCrLf & meineArbeitshilfe.DurchgesehenAm)
                            End If
                            If meineArbeitshilfe.QSVon.Length > 0 Then
                                rpt.SetParameterValue(4, meineArbeitshilfe.QSVon & vbCrLf & meineArbeitshilfe.QSAm)
                            End If
                            If rpt.ParameterFields.Count > 5 Then
                            End If

                        End If

                        ' Landscape orientation is applied whichever of the two templates was
                        ' loaded.
                        rpt.PrintOptions.PaperOrientation = Crystaldecisions.Shared.PaperOrientation.Landscape

                        ' Index 7 is set only when the template has more than seven parameters, so
                        ' a shorter parameter list is never addressed past its end.
                        If rpt.ParameterFields.Count > 7 Then
                            ' The integer year is matched against string cases, which VB converts
                            ' for the comparison. For example, 2013 gives 11.11.2011 and 2011
                            ' gives 14.12.2009. Every year from 2015 on, and any unlisted year
                            ' such as 2009, gets 22.04.2014.
                            Select Case rptDocumentAusHandbuch
                                Case "2010", "2011"
                                    rpt.SetParameterValue(7, "14.12.2009")
                                Case "2012", "2013", "2014"
                                    rpt.SetParameterValue(7, "11.11.2011")
                                Case "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022"
                                    rpt.SetParameterValue(7, "22.04.2014")
                                Case Else
                                    rpt.SetParameterValue(7, "22.04.2014")
                            End Select

                        End If
                End Select


        End Select

        ' Nothing is returned when no module or index branch matched, so callers need to check for
        ' it before using the report.
        Return rpt


    End Function


End Module
