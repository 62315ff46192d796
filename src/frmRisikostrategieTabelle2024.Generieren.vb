' Generates working-paper documents for rows of the strategy grid that carry a strategy flag or
' position choice and are not yet evaluated. For each candidate row it reads two strategy flags
' and four section positions, builds a template key, and looks up the template in the Baum table.
' It then checks whether a non-deleted Arbeitshilfe with a derived index already exists for the
' current client. If none exists, it writes the template file to disk and edits Word files by
' keeping or removing sections; Excel and PDF files are opened in their own forms instead. Finally
' it writes the new working-paper ID and the choices used back to the row, so later runs can
' compare against them. All SQL work shares one connection, and the Word application comes from
' the caller.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.Office.Interop
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraReports.Parameters
Imports System.IO
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSpreadsheet.Commands
Imports AxPDFXCviewAxLib
Imports DevExpress.Office.Utils
Imports System.Security.Permissions
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.DataAccess.Sql
Imports CrystalDecisions.Shared
Imports DevExpress.Office.Model
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Expressions.ExpressionOperators
Imports MsWord = Microsoft.Office.Interop.Word

Partial Public Class frmRisikostrategieTabelle2024
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works through the grid and generates documents row by row. AppWord2 must be a running Word
    ''' instance; it is passed ByRef but never reassigned here, and each document opened in it is
    ''' closed again before the next row.
    ''' </summary>
    Private Sub generateall(ByRef AppWord2 As MsWord.Application)

        Dim ID_vorlage As Integer
        Dim doku_verweis As String = ""
        Dim dokuname As String = ""
        ' Ausgewertet from the row: 0 means not yet evaluated, while a larger value is the
        ' working-paper ID written back at the end of a successful pass.
        Dim ausgewertet As Integer = 0


        Dim StrategieS0 As Boolean = False
        Dim StrategieS1 As Boolean = False
        Dim ID_STD As String = ""
        Dim AHIndex As String = ""
        ' Passed to ArbeitspapierModul; it has the same text as the Modus constant used in the
        ' template query.
        Dim modul As String = "BILMOG_JAP"
        Dim Suchindex As String
        Dim neugenerieren As Boolean = False
        Dim A_StrategieS0 As Boolean = False
        Dim A_StrategieS1 As Boolean = False
        ' These A_ values are the choices stored the last time the row was generated; positions
        ' use -1 for an empty cell, just like nPos to iPos.
        Dim A_nachweisA, A_ausweisA, A_bewertungA, A_iksA As Integer


        ' Template keys already generated in this call, so that a second row mapping to the same
        ' key does not produce another Word document.
        Dim arraySTDs As New List(Of String)
        arraySTDs.Clear()
        ' Commits any pending cell edit so the values read below include what the user just typed.
        BandedGridView1.CloseEditor()
        BandedGridView1.CloseEditForm()

        ' Row handles of the candidates. A row qualifies when S0, S1 or the Nachweis/Nachkontrolle
        ' cell is non-empty and Ausgewertet reads exactly "0"; a DBNull Ausgewertet turns into ""
        ' and is left out.
        Dim listeZeilen As New List(Of Integer)
        listeZeilen.Clear()
        For z As Integer = 0 To BandedGridView1.DataRowCount - 1
            If (BandedGridView1.GetRowCellValue(z, colSTD_S0.FieldName).ToString <> "" Or BandedGridView1.GetRowCellValue(z, colSTD_S1.FieldName).ToString <> "" Or BandedGridView1.GetRowCellValue(z, colNachweis_NachKontrolle).ToString <> "") Then
                If BandedGridView1.GetRowCellValue(z, (colAusgewertet).FieldName).ToString = "0" Then listeZeilen.Add(z)
            End If

        Next


        ' One connection serves every query and update in the loop. Each reader is disposed before
        ' the next command runs, because a SqlConnection normally allows only one open reader at a
        ' time.
        Using connection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            connection.Open()
            For Each Zeile As Integer In listeZeilen
                BandedGridView1.RefreshRow(Zeile)
                ' jahr and AHIndex become parameters of the template lookup, where AHIndex must
                ' equal the first three characters of Nummer.
                Dim jahr As Integer = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colJahr).FieldName)).ToString)
                Suchindex = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colID_VORLAGE).FieldName)).ToString
                AHIndex = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colAHIndex).FieldName)).ToString
                ' Reset for each row so a key from the previous row cannot carry over; if it is
                ' still empty after key selection, the row is skipped.
                ID_STD = ""

                ' Position values: -1 for an empty cell, otherwise the cell's integer. Only 1 and
                ' 0 change the Word document below.
                Dim nPos As Integer = -1
                Dim aPos As Integer = -1
                Dim bPos As Integer = -1
                Dim iPos As Integer = -1

                ' A DBNull Ausgewertet is treated as 0, i.e. not yet evaluated.
                If IsDBNull(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colAusgewertet).FieldName))) Then
                    ausgewertet = 0
                Else
                    ausgewertet = Convert.ToInt32(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colAusgewertet).FieldName)))
                End If


                ' The strategy cells are matched as text against "", CStr(False) and CStr(True);
                ' only the True text sets the flag.
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_S0).FieldName)).ToString
                    Case ""
                        StrategieS0 = False
                    Case CStr(False)
                        StrategieS0 = False
                    Case CStr(True)
                        StrategieS0 = True

                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_S1).FieldName)).ToString
                    Case ""
                        StrategieS1 = False
                    Case CStr(False)
                        StrategieS1 = False
                    Case CStr(True)
                        StrategieS1 = True
                End Select
                ' An empty cell gives -1; otherwise the text goes through CInt, so "1" gives 1 and
                ' non-numeric text throws.
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_Nachweis).FieldName)).ToString
                    Case ""
                        nPos = -1
                    Case Else
                        nPos = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_Nachweis).FieldName)).ToString)
                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_Ausweis).FieldName)).ToString
                    Case ""
                        aPos = -1
                    Case Else
                        aPos = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_Ausweis).FieldName)).ToString)
                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_Bewertung).FieldName)).ToString
                    Case ""
                        bPos = -1
                    Case Else
                        bPos = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_Bewertung).FieldName)).ToString)
                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_IKS).FieldName)).ToString
                    Case ""
                        iPos = -1
                    Case Else
                        iPos = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colSTD_IKS).FieldName)).ToString)
                End Select


                ' The stored A_ columns are parsed the same way as the current values, so the two
                ' sets can be compared one to one.
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_S0).FieldName)).ToString
                    Case ""
                        A_StrategieS0 = False
                    Case CStr(False)
                        A_StrategieS0 = False
                    Case CStr(True)
                        A_StrategieS0 = True

                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_S1).FieldName)).ToString
                    Case ""
                        A_StrategieS1 = False
                    Case CStr(False)
                        A_StrategieS1 = False
                    Case CStr(True)
                        A_StrategieS1 = True
                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_Nachweis).FieldName)).ToString
                    Case ""
                        A_nachweisA = -1
                    Case Else
                        A_nachweisA = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_Nachweis).FieldName)).ToString)
                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_Ausweis).FieldName)).ToString
                    Case ""
                        A_ausweisA = -1
                    Case Else
                        A_ausweisA = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_Ausweis).FieldName)).ToString)
                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_Bewertung).FieldName)).ToString
                    Case ""
                        A_bewertungA = -1
                    Case Else
                        A_bewertungA = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_Bewertung).FieldName)).ToString)
                End Select
                Select Case BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_IKS).FieldName)).ToString
                    Case ""
                        A_iksA = -1
                    Case Else
                        A_iksA = CInt(BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colA_STD_IKS).FieldName)).ToString)
                End Select

                ' Change detection only applies to rows whose refreshed Ausgewertet is above zero.
                ' A position of -1 never counts as a change, whatever is stored; the flags are
                ' compared directly. Example: iPos 1 with A_iksA 0 sets neugenerieren, and one
                ' difference is enough, so the remaining checks are skipped.
                neugenerieren = False
                If ausgewertet > 0 Then
                    If (iPos <> -1 And iPos <> A_iksA) Then
                        neugenerieren = True
                    ElseIf (bPos <> -1 And bPos <> A_bewertungA) Then
                        neugenerieren = True
                    ElseIf (aPos <> -1 And aPos <> A_ausweisA) Then
                        neugenerieren = True
                    ElseIf (nPos <> -1 And nPos <> A_nachweisA) Then
                        neugenerieren = True
                    ElseIf (StrategieS0 <> A_StrategieS0) Then
                        neugenerieren = True
                    ElseIf (StrategieS1 <> A_StrategieS1) Then
                        neugenerieren = True
                    End If

                End If
                ' Proceeds for rows never evaluated or for evaluated rows whose choices differ
                ' from the stored ones.
                If ausgewertet = 0 Or neugenerieren = True Then

                    ' Key selection has a fixed priority: S0, then S1, then any position of 0 or
                    ' above, which yields the col3 value with "_S3". Example: S0 False, S1 True
                    ' and col1 "B12" give "B12_S1". With no flag and all positions -1, the key
                    ' stays "".
                    If StrategieS0 = True Then ID_STD = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((col0).FieldName)).ToString & "_" & "S0" Else If StrategieS1 = True Then ID_STD = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((col1).FieldName)).ToString & "_" & "S1" Else If nPos >= 0 Or aPos >= 0 Or bPos >= 0 Or iPos >= 0 Then ID_STD = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((col3).FieldName)).ToString & "_" & "S3"

                    ' Skips an empty key and keys already generated earlier in this call.
                    If ID_STD <> "" And arraySTDs.Contains(ID_STD) = False Then

                        Const Modus As String = "BILMOG_JAP"

                        Dim connectionstring As String = My.Settings.TELTANOR_ConnectionString

                        ' Finds tree nodes with a document for the year, the module text, the key
                        ' and the three-character prefix. Only Modus is concatenated into the
                        ' text, from the constant above; the other values are parameters.
                        Dim sqlstring As String = "Select [Dokumente],[Sortindex],[Nummer]
  From [TELTANOR].[dbo].[Baum] Where Jahr = @1 And Modus ='" & Modus & "' and Suchindex = @2 and Dokumente <> 0" & " and left(Nummer,3) = @3"

                        ' These defaults remain when no row matches or the query fails. ID_vorlage
                        ' 0 then skips the existence check, so exportAH stays 1 and nothing is
                        ' generated.
                        ID_vorlage = 0
                        doku_verweis = "0"
                        dokuname = "0"

                        Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                            command.Parameters.Clear()
                            command.Parameters.Add("@1", SqlDbType.Int).Value = jahr
                            command.Parameters.Add("@2", SqlDbType.NVarChar).Value = ID_STD
                            command.Parameters.Add("@3", SqlDbType.NVarChar).Value = AHIndex
                            Try
                                ' When several rows match, each Read overwrites the values, so the
                                ' last row read wins. Dokumente comes back as a string and is
                                ' converted with CInt; Sortindex becomes doku_verweis and Nummer
                                ' becomes dokuname.
                                Using Reader As SqlDataReader = command.ExecuteReader
                                If Reader.HasRows Then
                                    While Reader.Read
                                        ID_vorlage = CInt(Reader.GetString(0))
                                        doku_verweis = Reader.GetString(1)
                                        dokuname = Reader.GetString(2)
                                    End While
                                End If
                                End Using
                            Catch ex As Exception
                                ' On failure a message is shown and the row continues with the
                                ' defaults set above.
                                MsgBox("ERROR")
                            End Try
                        End Using


                        ' Starts at 1 so generation happens only when the count query below
                        ' actually runs and returns 0.
                        Dim exportAH As Integer = 1


                        Dim istNurZugriff As Boolean = False

                        ' The logged-in user supplies lastMandantID for the count query and the
                        ' client-mode flag checked below.
                        Dim angemeldeterBenutzer = frmStart.angemeldeterBenutzer



                        ' The existence check runs only for never-evaluated rows with a template
                        ' found. A row flagged by change detection keeps exportAH at 1 and skips
                        ' the generation block.
                        If neugenerieren = False And ausgewertet = 0 And ID_vorlage <> 0 Then
                            sqlstring = "select count([Document_Index]) from Arbeitshilfen where [inPapierkorb] = 0 and ID_Mandant =@1 and [Document_Index]=@2"
                            Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                                command.Parameters.Clear()
                                command.Parameters.Add("@1", SqlDbType.Int).Value = angemeldeterBenutzer.lastMandantID
                                ' Document_Index example: dokuname "4.2.1" gives "4.2", then
                                ' "4_2"; with ID_STD "K7_S3" the result is "4_2__K7_S3". dokuname
                                ' needs at least three characters here, or Substring throws.
                                command.Parameters.Add("@2", SqlDbType.NVarChar).Value = Replace(dokuname.Substring(0, 3), ".", "_") & "__" & ID_STD
                                Try
                                    ' The count of matching non-deleted entries; if the query
                                    ' fails, exportAH keeps its value of 1.
                                    exportAH = CInt(command.ExecuteScalar)
                                Catch ex As Exception
                                    MsgBox("ERROR")
                                End Try
                            End Using
                        End If



                        ' Generates only when no Arbeitshilfe with that index is outside the
                        ' Papierkorb for the client.
                        If exportAH = 0 Then


                            Dim Oberpunkt = "5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV"
                            ' The year passed here is the form's _BaumJahr, not the row's jahr;
                            ' doku_verweis carries the Sortindex read from the tree.
                            Dim arbeitspapier As New ArbeitspapierModul(modul, ID_vorlage, angemeldeterBenutzer, _BaumJahr, Oberpunkt, doku_verweis, True)


                            ' The file must be on disk before anything below runs. If it does not
                            ' appear, the row is not updated and keeps its Ausgewertet value for
                            ' the next run.
                            arbeitspapier.schreibeDateiAufFestplatte()



                            If IO.File.Exists(arbeitspapier.DateiPfad) Then
                                ' The read-only flag is only handed to the Excel and PDF forms;
                                ' the Word path ignores it.
                                If angemeldeterBenutzer.MandantenModusAngemeldet And arbeitspapier.Art = "RE" Then
                                    istNurZugriff = True
                                End If
                                If arbeitspapier.meineDateiArt = ArbeitspapierModul.DateiArt.Word Then

                                    Dim arbeitspapier_doc As MsWord.Document

                                    If arbeitspapier IsNot Nothing Then

                                        ' The document is opened in the caller's Word instance.
                                        arbeitspapier_doc = AppWord2.Documents.Open(arbeitspapier.DateiPfad)

                                        ' Each position maps to one section: Nachweis to "III",
                                        ' Bewertung to "IV", Ausweis to "V" and IKS to "II". A
                                        ' value of 1 calls Demo, 0 calls Lösche and -1 leaves the
                                        ' section unchanged.
                                        If nPos = 1 Then
                                            Demo(arbeitspapier_doc, "III")
                                        ElseIf nPos = 0 Then
                                            Lösche(arbeitspapier_doc, "III")
                                        End If

                                        If bPos = 1 Then
                                            Demo(arbeitspapier_doc, "IV")
                                        ElseIf bPos = 0 Then
                                            Lösche(arbeitspapier_doc, "IV")
                                        End If

                                        If aPos = 1 Then
                                            Demo(arbeitspapier_doc, "V")
                                        ElseIf aPos = 0 Then
                                            Lösche(arbeitspapier_doc, "V")
                                        End If

                                        If iPos = 1 Then
                                            Demo(arbeitspapier_doc, "II")
                                        ElseIf iPos = 0 Then
                                            Lösche(arbeitspapier_doc, "II")
                                        End If

                                        ' setStrategie runs only when at least one position is 1
                                        ' or higher, and it receives all four values, including
                                        ' any -1 ones.
                                        If nPos > 0 Or bPos > 0 Or aPos > 0 Or iPos > 0 Then
                                            setStrategie(arbeitspapier_doc, "A. Auswahl der Prüfungsstrategie", "2/3", iPos, nPos, bPos, aPos)
                                        End If

                                        ' Saved before Arbeitshilfe_speichern so the section edits
                                        ' are on disk when that call runs.
                                        arbeitspapier_doc.Save()

                                        arbeitspapier.Arbeitshilfe_speichern()

                                        ' The key is recorded only on the Word path, after saving
                                        ' succeeded.
                                        arraySTDs.Add(ID_STD)


                                        ' Close(False) closes without saving again, since Save
                                        ' already ran.
                                        arbeitspapier_doc.Close(False)


                                    End If
                                Else
                                    ' Excel and PDF files are not edited. They open in non-modal
                                    ' forms, so the loop continues while they are shown, and their
                                    ' key is not added to arraySTDs.
                                    If arbeitspapier.meineDateiArt = ArbeitspapierModul.DateiArt.Excel Then
                                        Dim myDokuForm24 As New frmExcel(arbeitspapier, istNurZugriff)
                                        myDokuForm24.Show()
                                    Else
                                        If arbeitspapier.meineDateiArt = ArbeitspapierModul.DateiArt.PDF Then
                                            Dim myDokuForm24 As New frmPDF(arbeitspapier, istNurZugriff, "")
                                            myDokuForm24.Show()
                                        Else
                                            ' Unknown formats only show a message; the write-back
                                            ' below still runs for the row.
                                            MsgBox("Format unbekannt. Datei kann nicht geöffnet werden.")
                                        End If
                                    End If
                                End If

                                ' The write-back runs for every file that exists, whatever its
                                ' format. Ausgewertet becomes the new working-paper ID, and then
                                ' the current flags and positions go into the A_ columns for the
                                ' next comparison. Each update is a separate command with its own
                                ' Try, so one failure does not stop the others. The row ID is sent
                                ' as text.
                                sqlstring = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set Ausgewertet = @1 where ID=@2"
                                Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                                    command.Parameters.Clear()
                                    command.Parameters.Add("@1", SqlDbType.Int).Value = arbeitspapier.NEUE_AP_ID
                                    command.Parameters.Add("@2", SqlDbType.NVarChar).Value = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colID_INHALT).FieldName)).ToString
                                    Try
                                        command.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MsgBox("ERROR")
                                    End Try
                                End Using
#Disable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".
                                ' The Boolean flag is stored through an Int parameter, and the
                                ' same happens for S1 below.
                                sqlstring = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_S0] = @1 where ID=@2"
#Enable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".
                                Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                                    command.Parameters.Clear()
                                    command.Parameters.Add("@1", SqlDbType.Int).Value = StrategieS0
                                    command.Parameters.Add("@2", SqlDbType.NVarChar).Value = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colID_INHALT).FieldName)).ToString
                                    Try
                                        command.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MsgBox("ERROR")
                                    End Try
                                End Using
#Disable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".
                                sqlstring = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_S1] = @1 where ID=@2"
#Enable Warning BC42016 ' Konvertierung von "Boolean" in "Integer".
                                Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                                    command.Parameters.Clear()
                                    command.Parameters.Add("@1", SqlDbType.Int).Value = StrategieS1
                                    command.Parameters.Add("@2", SqlDbType.NVarChar).Value = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colID_INHALT).FieldName)).ToString
                                    Try
                                        command.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MsgBox("ERROR")
                                    End Try
                                End Using
                                ' Empty positions are stored as -1, matching how the A_ columns
                                ' are parsed on the next run.
                                sqlstring = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Nachweis] = @1 where ID=@2"
                                Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                                    command.Parameters.Clear()
                                    command.Parameters.Add("@1", SqlDbType.Int).Value = nPos
                                    command.Parameters.Add("@2", SqlDbType.NVarChar).Value = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colID_INHALT).FieldName)).ToString
                                    Try
                                        command.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MsgBox("ERROR")
                                    End Try
                                End Using
                                sqlstring = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Bewertung] = @1 where ID=@2"
                                Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                                    command.Parameters.Clear()
                                    command.Parameters.Add("@1", SqlDbType.Int).Value = bPos
                                    command.Parameters.Add("@2", SqlDbType.NVarChar).Value = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colID_INHALT).FieldName)).ToString
                                    Try
                                        command.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MsgBox("ERROR")
                                    End Try
                                End Using
                                sqlstring = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Ausweis] = @1 where ID=@2"
                                Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                                    command.Parameters.Clear()
                                    command.Parameters.Add("@1", SqlDbType.Int).Value = aPos
                                    command.Parameters.Add("@2", SqlDbType.NVarChar).Value = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colID_INHALT).FieldName)).ToString
                                    Try
                                        command.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MsgBox("ERROR")
                                    End Try
                                End Using
                                sqlstring = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_IKS] = @1 where ID=@2"
                                Using command As SqlCommand = New SqlCommand(sqlstring, connection)
                                    command.Parameters.Clear()
                                    command.Parameters.Add("@1", SqlDbType.Int).Value = iPos
                                    command.Parameters.Add("@2", SqlDbType.NVarChar).Value = BandedGridView1.GetRowCellValue(Zeile, BandedGridView1.Columns((colID_INHALT).FieldName)).ToString
                                    Try
                                        command.ExecuteNonQuery()
                                    Catch ex As Exception
                                        MsgBox("ERROR")
                                    End Try
                                End Using
                            End If
                        End If
                    End If

                End If
            Next

            ' Closed explicitly; the Using block would dispose the connection anyway.
            connection.Close()
        End Using


    End Sub


End Class
