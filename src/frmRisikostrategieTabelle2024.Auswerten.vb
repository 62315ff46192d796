' Generates working papers from the rows listed in listHandle, for rows that were never evaluated
' or whose strategy choices changed. Each row's current choices are compared with the values
' stored at its last evaluation, and a search index is built from them. That index selects a node
' in the Baum table; when no paper exists yet for it, ArbeitspapierModul creates one, Word
' sections are edited, and the row's evaluation state is written back. One Word instance and one
' SQL connection are shared by all rows, and StrategieBereiche stops a search index from being
' generated twice in one run. generateall runs on the Word instance before the loop, and speichern
' runs after it when listHandle is not empty.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection

Partial Public Class frmRisikostrategieTabelle2024
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' The wait form is shown first and closed either at the normal end or in the catch block before
  ''' the exception is rethrown.
  ''' </summary>
  Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
    SplashScreenManager1.ShowWaitForm()
    'Word Objekt 
    Dim app As Word.Application
    Try
      ' Word is started through its ProgID. A failure is only logged, which leaves app Nothing so
      ' that the next statement can try again.
      app = CType(CreateObject("Word.Application"), Word.Application)
    Catch ex As System.Exception
      My.Application.Log.WriteException(ex,
                                        TraceEventType.Critical,
                                        ex.Message)
    End Try
    ' Fallback that creates the Word application from the COM class registered under the given
    ' CLSID. It runs only when CreateObject did not assign app.
    If app Is Nothing Then app = CType(System.Activator.CreateInstance(System.Runtime.InteropServices.Marshal.GetTypeFromCLSID(
                                               New Guid("000209FF-0000-0000-C000-000000000046"))), Word.Application)

    ' generateall gets the same Word instance that is used later to open and edit the generated
    ' documents.
    Call generateall(app)
    Dim baumID As Integer
    Dim Dokument_Nr As String = ""
    Dim Sortindex As String = ""
    ' A_Ausgewertet is 0 for a row that was never evaluated; otherwise it holds the ID written at
    ' the end of a previous run (NEUE_AP_ID).
    Dim A_Ausgewertet As Integer = 0
    Dim A_STD_S0 As Boolean = False
    Dim A_STD_S1 As Boolean = False
    ' Modus is passed to ArbeitspapierModul; the Baum query repeats the same value as a literal,
    ' so the two must be changed together.
    Dim Modus As String = "BILMOG_JAP"
    ' The A_STD_* values are the row's current choices from the STD_* columns, and the Alt_STD_*
    ' values are the ones stored at the last evaluation in the A_STD_* columns. For the integer
    ' fields -1 means empty.
    Dim A_STD_Nachweis As Integer
    Dim A_STD_Ausweis As Integer
    Dim A_STD_Bewertung As Integer
    Dim A_STD_IKS As Integer
    Dim Alt_STD_Nachweis As Integer
    Dim Alt_STD_Ausweis As Integer
    Dim Alt_STD_Bewertung As Integer
    Dim Alt_STD_IKS As Integer
    Dim A_STD_S0_Bool As Boolean = False
    Dim A_STD_S1_Bool As Boolean = False
    Dim Art As String = ""
    Dim Suchindex As String = ""

    ' Collects the search indexes already generated in this run, so later rows that map to the
    ' same index are skipped.
    Dim StrategieBereiche As List(Of String) = New List(Of String)
    StrategieBereiche.Clear()
    ' Committing any open cell editor or edit form first makes GetRowCellValue return what the
    ' user just entered.
    BandedGridView1.CloseEditor()
    BandedGridView1.CloseEditForm()

    ' The connection stays open for the whole loop and is reused by every lookup, count and update
    ' command.
    Using conpruef As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
      conpruef.Open()
      Dim _rowhandle As Integer
      Try
      ' Any exception not caught by the inner SQL handlers (cell conversion, Word automation,
      ' module calls) leaves the loop and reaches the Catch at the bottom.
      For Each _rowhandle In listHandle
        BandedGridView1.RefreshRow(_rowhandle)
        ' Jahr goes through its string form to Integer. A null or non-numeric cell throws here and
        ' ends the whole run through the outer Catch.
        Dim _jahr As Integer = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colJahr.FieldName)).ToString(), Integer)
        Dim _art As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colID_VORLAGE.FieldName)).ToString()
        ' Art is compared in SQL with the first three characters of Baum.Nummer, so only nodes
        ' with that prefix can match.
        Art = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colAHIndex.FieldName)).ToString()
        If IsDBNull(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colAusgewertet.FieldName))) Then
          A_Ausgewertet = 0
        Else
          A_Ausgewertet = Convert.ToInt32(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colAusgewertet.FieldName)))
        End If

        ' Boolean cells are compared with CStr(False) and CStr(True). A DBNull cell yields "" and
        ' counts as False.
        Dim _STD_S0 As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_S0.FieldName)).ToString()
        If _STD_S0 = "" Then
          A_STD_S0_Bool = False
        ElseIf _STD_S0 = CStr(False) Then
          A_STD_S0_Bool = False
        ElseIf _STD_S0 = CStr(True) Then
          A_STD_S0_Bool = True
        End If

        Dim _STD_S1 As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_S1.FieldName)).ToString()
        If _STD_S1 = "" Then
          A_STD_S1_Bool = False
        ElseIf _STD_S1 = CStr(False) Then
          A_STD_S1_Bool = False
        ElseIf _STD_S1 = CStr(True) Then
          A_STD_S1_Bool = True
        End If

        ' An empty cell becomes -1, meaning no choice. Otherwise 1 later inserts the section
        ' through Demo and 0 removes it through Lösche.
        Dim _STD_Nachweis As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_Nachweis.FieldName)).ToString()
        If _STD_Nachweis = "" Then
          A_STD_Nachweis = -1
        Else
          A_STD_Nachweis = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_Nachweis.FieldName)).ToString(), Integer)
        End If

        Dim _STD_Ausweis As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_Ausweis.FieldName)).ToString()
        If _STD_Ausweis = "" Then
          A_STD_Ausweis = -1
        Else
          A_STD_Ausweis = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_Ausweis.FieldName)).ToString(), Integer)
        End If

        Dim _STD_Bewertung As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_Bewertung.FieldName)).ToString()
        If _STD_Bewertung = "" Then
          A_STD_Bewertung = -1
        Else
          A_STD_Bewertung = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_Bewertung.FieldName)).ToString(), Integer)
        End If

        Dim _STD_IKS As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_IKS.FieldName)).ToString()
        If _STD_IKS = "" Then
          A_STD_IKS = -1
        Else
          A_STD_IKS = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colSTD_IKS.FieldName)).ToString(), Integer)
        End If

        ' From here on the stored values of the last evaluation are read, using the same
        ' conversion rules as for the current values.
        Dim _A_STD_S0 As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_S0.FieldName)).ToString()
        If _A_STD_S0 = "" Then
          A_STD_S0 = False
        ElseIf _A_STD_S0 = CStr(False) Then
          A_STD_S0 = False
        ElseIf _A_STD_S0 = CStr(True) Then
          A_STD_S0 = True
        End If

        Dim _A_STD_S1 As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_S1.FieldName)).ToString()
        If _A_STD_S1 = "" Then
          A_STD_S1 = False
        ElseIf _A_STD_S1 = CStr(False) Then
          A_STD_S1 = False
        ElseIf _A_STD_S1 = CStr(True) Then
          A_STD_S1 = True
        End If

        Dim _A_STD_Nachweis As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_Nachweis.FieldName)).ToString()
        If _A_STD_Nachweis = "" Then
          Alt_STD_Nachweis = -1
        Else
          Alt_STD_Nachweis = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_Nachweis.FieldName)).ToString(), Integer)
        End If

        Dim _A_STD_Ausweis As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_Ausweis.FieldName)).ToString()
        If _A_STD_Ausweis = "" Then
          Alt_STD_Ausweis = -1
        Else
          Alt_STD_Ausweis = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_Ausweis.FieldName)).ToString(), Integer)
        End If

        Dim _A_STD_Bewertung As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_Bewertung.FieldName)).ToString()
        If _A_STD_Bewertung = "" Then
          Alt_STD_Bewertung = -1
        Else
          Alt_STD_Bewertung = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_Bewertung.FieldName)).ToString(), Integer)
        End If

        Dim _A_STD_IKS As String = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_IKS.FieldName)).ToString()
        If _A_STD_IKS = "" Then
          Alt_STD_IKS = -1
        Else
          Alt_STD_IKS = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colA_STD_IKS.FieldName)).ToString(), Integer)
        End If
        'Unterschied prüfen
        Dim vergleich As Boolean = False
        ' A change is looked for only in rows evaluated before, and the first mismatch is enough.
        ' An integer choice of -1 never counts as a change, but both flags are always compared.
        ' Example: IKS current 1 and stored 0 gives vergleich True; IKS current -1 and stored 1
        ' does not.
        If A_Ausgewertet > 0 Then
          If A_STD_IKS <> -1 And A_STD_IKS <> Alt_STD_IKS Then
            vergleich = True
          ElseIf A_STD_Bewertung <> -1 And A_STD_Bewertung <> Alt_STD_Bewertung Then
            vergleich = True
          ElseIf A_STD_Ausweis <> -1 And A_STD_Ausweis <> Alt_STD_Ausweis Then
            vergleich = True
          ElseIf A_STD_Nachweis <> -1 And A_STD_Nachweis <> Alt_STD_Nachweis Then
            vergleich = True
          ElseIf A_STD_S0_Bool <> A_STD_S0 Then
            vergleich = True
          ElseIf A_STD_S1_Bool <> A_STD_S1 Then
            vergleich = True
          End If
        End If
        ' A row is processed when it was never evaluated or when a change was detected; every
        ' other row is skipped without any database access.
        If A_Ausgewertet = 0 Or vergleich = True Then
          Suchindex = ""
          ' S0 takes priority over S1, and S1 over any integer choice of 0 or more, which gives
          ' _S3. Example: col3 value "X", Nachweis 1 and both flags False gives "X_S3". With no
          ' flag and all choices at -1 the index stays "" and the row is skipped.
          If A_STD_S0_Bool = True Then
            Suchindex = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(col0.FieldName)).ToString() & "_S0"
          ElseIf A_STD_S1_Bool = True Then
            Suchindex = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(col1.FieldName)).ToString() & "_S1"
          ElseIf A_STD_Nachweis >= 0 Or A_STD_Ausweis >= 0 Or A_STD_Bewertung >= 0 Or A_STD_IKS >= 0 Then
            Suchindex = BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(col3.FieldName)).ToString() & "_S3"
          End If
          If Suchindex <> "" And StrategieBereiche.Contains(Suchindex) = False Then
            Dim connectionString As String = My.Settings.TELTANOR_ConnectionString
            ' Only nodes with documents (Dokumente <> 0) are considered, for the row's year,
            ' search index and Art prefix.
            Dim sql As String = "Select [Dokumente],[Sortindex],[Nummer]
  From [TELTANOR].[dbo].[Baum] Where Jahr = @1 And Modus ='BILMOG_JAP' and Suchindex = @2 and Dokumente <> 0 and left(Nummer,3) = @3"
            ' Defaults are reset for each row. If nothing matches, baumID stays 0, which prevents
            ' the count query below and so any generation.
            baumID = 0
            Sortindex = "0"
            Dokument_Nr = "0"
            Using cmd As New SqlCommand(sql, conpruef)
              With cmd
                .Parameters.Clear()
                .Parameters.Add("@1", SqlDbType.Int).Value = _jahr
                .Parameters.Add("@2", SqlDbType.NVarChar).Value = Suchindex
                .Parameters.Add("@3", SqlDbType.NVarChar).Value = Art
                Try
                  Using reader As SqlDataReader = .ExecuteReader()
                  If reader.HasRows Then
                    ' When several nodes match, the values of the last row read win. Dokumente is
                    ' read as a string and converted with CInt.
                    While reader.Read()
                      baumID = CInt(reader.GetString(0))
                      Sortindex = reader.GetString(1)
                      Dokument_Nr = reader.GetString(2)
                    End While
                  End If
                  reader.Close()
                  End Using
                Catch ex As Exception
                  ' A failed lookup is logged and shown, and the row continues with the defaults.
                  My.Application.Log.WriteException(ex,
                                        TraceEventType.Critical,
                                        ex.Message)
                  MsgBox("Fehler beim Auswerten. ", MsgBoxStyle.Critical)
                End Try
              End With
            End Using

            ' anz starts at 1, so a paper is generated only when the count query runs and returns
            ' 0. Rows picked up because of a change skip that query and therefore generate
            ' nothing.
            Dim anz As Integer = 1
            Dim geoeffnet As Boolean = False
            Dim angemeldeterBenutzer As Benutzer = frmStart.angemeldeterBenutzer
            If vergleich = False And A_Ausgewertet = 0 And baumID <> 0 Then
              sql = "select count([Document_Index]) from Arbeitshilfen where [inPapierkorb] = 0 and ID_Mandant =@1 and [Document_Index]=@2"
              Using cmd As New SqlCommand(sql, conpruef)
                With cmd
                  .Parameters.Clear()
                  .Parameters.Add("@1", SqlDbType.Int).Value = angemeldeterBenutzer.lastMandantID
                  ' The document index is built from the first three characters of Nummer, with
                  ' dots turned into underscores, then "__" and the search index. Example: Nummer
                  ' "5.1.2" and Suchindex "X_S3" give "5_1__X_S3". Substring needs at least three
                  ' characters.
                  .Parameters.Add("@2", SqlDbType.NVarChar).Value = Replace(Dokument_Nr.Substring(0, 3), ".", "_") & "__" & Suchindex
                  Try
                    ' If the count fails, anz keeps its value of 1 and the row is skipped after
                    ' the error message.
                    anz = CType(.ExecuteScalar(), Integer)
                  Catch ex As Exception
                    My.Application.Log.WriteException(ex,
                                          TraceEventType.Critical,
                                          ex.Message)
                    MsgBox("Fehler beim Auswerten. ", MsgBoxStyle.Critical)
                  End Try
                End With
              End Using
            End If

            If anz = 0 Then
              ' The module is built for the found node and the form's _BaumJahr with a fixed
              ' chapter title. It then writes the file, and everything below runs only if that
              ' file exists at DateiPfad.
              Dim _aparbeitspapierModul = New ArbeitspapierModul(Modus, baumID, angemeldeterBenutzer, _BaumJahr,
            "5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV",
            Sortindex, True)
              _aparbeitspapierModul.schreibeDateiAufFestplatte()
              If System.IO.File.Exists(_aparbeitspapierModul.DateiPfad) Then
                'Wenn Benutzer in Bearbeitung oder für Konsolidierung freigegeben?
                If angemeldeterBenutzer.MandantenModusAngemeldet And _aparbeitspapierModul.Art = "RE" Then geoeffnet = True
                If _aparbeitspapierModul.meineDateiArt = ArbeitspapierModul.DateiArt.Word Then
                  If Not _aparbeitspapierModul Is Nothing Then
                    With _aparbeitspapierModul
                      Dim Dokument As Word.Document

                      ' All optional Open arguments are passed as Missing.Value, so Word uses its
                      ' defaults.
                      Dokument = app.Documents.Open(.DateiPfad, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)

                      ' Word stays hidden while the sections are edited.
                      app.Visible = False
                      ' Each choice maps to a section label: Nachweis to III, Bewertung to IV,
                      ' Ausweis to V, IKS to II. A value of -1 leaves its section untouched.
                      If A_STD_Nachweis = 1 Then
                        Demo(Dokument, "III")
                      ElseIf A_STD_Nachweis = 0 Then
                        Lösche(Dokument, "III")
                      End If
                      If A_STD_Bewertung = 1 Then
                        Demo(Dokument, "IV")
                      ElseIf A_STD_Bewertung = 0 Then
                        Lösche(Dokument, "IV")
                      End If
                      If A_STD_Ausweis = 1 Then
                        Demo(Dokument, "V")
                      ElseIf A_STD_Ausweis = 0 Then
                        Lösche(Dokument, "V")
                      End If
                      If A_STD_IKS = 1 Then
                        Demo(Dokument, "II")
                      ElseIf A_STD_IKS = 0 Then
                        Lösche(Dokument, "II")
                      End If
                      ' The strategy block is written only when at least one of the four choices
                      ' is 1. Example: all at 0 removes four sections and skips setStrategie.
                      If A_STD_Nachweis > 0 Or A_STD_Bewertung > 0 Or A_STD_Ausweis > 0 Or A_STD_IKS > 0 Then
                        setStrategie(Dokument, "A. Auswahl der Prüfungsstrategie", "2/3", A_STD_IKS, A_STD_Nachweis, A_STD_Bewertung, A_STD_Ausweis)
                      End If
                      ' The document is saved and closed before Arbeitshilfe_speichern. Only this
                      ' Word branch adds the search index to StrategieBereiche.
                      Dokument.Save()
                      Dokument.Close()
                      _aparbeitspapierModul.Arbeitshilfe_speichern()
                      StrategieBereiche.Add(Suchindex)
                    End With
                  End If
                ElseIf _aparbeitspapierModul.meineDateiArt = ArbeitspapierModul.DateiArt.Excel Then
                  ' Excel and PDF papers are only shown in their own forms. These branches do not
                  ' edit the file or mark the search index as done.
                  Dim frmExcel As frmExcel = New frmExcel(_aparbeitspapierModul, geoeffnet)
                  frmExcel.Show()
                ElseIf _aparbeitspapierModul.meineDateiArt = ArbeitspapierModul.DateiArt.PDF Then
                  Dim fr As New frmPDF(_aparbeitspapierModul, geoeffnet, "")
                  fr.Show()
                Else
                  MsgBox("Format unbekannt. Datei kann nicht geöffnet werden.",
                        MsgBoxStyle.OkOnly)
                End If
                ' For every existing file, in every format branch, Ausgewertet is set to
                ' NEUE_AP_ID, which makes the row count as evaluated on the next run. The row is
                ' addressed by its ID_INHALT value passed as a string.
                Dim sql22 = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set Ausgewertet = @1 where ID=@2"
                Using cmd As New SqlCommand(sql22, conpruef)
                  With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@1", SqlDbType.Int).Value = _aparbeitspapierModul.NEUE_AP_ID
                    .Parameters.Add("@2", SqlDbType.NVarChar).Value = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colID_INHALT.FieldName)).ToString(), String)
                    Try
                      .ExecuteNonQuery()
                    Catch ex As Exception
                      My.Application.Log.WriteException(ex,
                                         TraceEventType.Critical,
                                         ex.Message)
                      MsgBox("Fehler beim Auswerten. ", MsgBoxStyle.Critical)
                    End Try
                  End With
                End Using
                ' The current choices are then saved as the stored values, one column per command,
                ' so the next change check compares against this run. Each failure shows a message
                ' and the remaining updates still run.
                sql22 = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_S0] = @1 where ID=@2"
                Using cmd As New SqlCommand(sql22, conpruef)
                  With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@1", SqlDbType.Int).Value = A_STD_S0_Bool
                    .Parameters.Add("@2", SqlDbType.NVarChar).Value = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colID_INHALT.FieldName)).ToString(), String)
                    Try
                      .ExecuteNonQuery()
                    Catch ex As Exception
                      MsgBox("ERROR")
                    End Try
                  End With
                End Using
                sql22 = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_S1] = @1 where ID=@2"
                Using cmd As New SqlCommand(sql22, conpruef)
                  With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@1", SqlDbType.Int).Value = A_STD_S1_Bool
                    .Parameters.Add("@2", SqlDbType.NVarChar).Value = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colID_INHALT.FieldName)).ToString(), String)
                    Try
                      .ExecuteNonQuery()
                    Catch ex As Exception
                      MsgBox("ERROR")
                    End Try
                  End With
                End Using
                sql22 = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Nachweis] = @1 where ID=@2"
                Using cmd As New SqlCommand(sql22, conpruef)
                  With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@1", SqlDbType.Int).Value = A_STD_Nachweis
                    .Parameters.Add("@2", SqlDbType.NVarChar).Value = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colID_INHALT.FieldName)).ToString(), String)
                    Try
                      .ExecuteNonQuery()
                    Catch ex As Exception
                      MsgBox("ERROR")
                    End Try
                  End With
                End Using
                sql22 = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Bewertung] = @1 where ID=@2"
                Using cmd As New SqlCommand(sql22, conpruef)
                  With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@1", SqlDbType.Int).Value = A_STD_Bewertung
                    .Parameters.Add("@2", SqlDbType.NVarChar).Value = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colID_INHALT.FieldName)).ToString(), String)
                    Try
                      .ExecuteNonQuery()
                    Catch ex As Exception
                      MsgBox("ERROR")
                    End Try
                  End With
                End Using
                sql22 = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Ausweis] = @1 where ID=@2"
                Using cmd As New SqlCommand(sql22, conpruef)
                  With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@1", SqlDbType.Int).Value = A_STD_Ausweis
                    .Parameters.Add("@2", SqlDbType.NVarChar).Value = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colID_INHALT.FieldName)).ToString(), String)
                    Try
                      .ExecuteNonQuery()
                    Catch ex As Exception
                      MsgBox("ERROR")
                    End Try
                  End With
                End Using

                sql22 = "Update [TELTANOR].[dbo].[JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_IKS] = @1 where ID=@2"
                Using cmd As New SqlCommand(sql22, conpruef)
                  With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@1", SqlDbType.Int).Value = A_STD_IKS
                    .Parameters.Add("@2", SqlDbType.NVarChar).Value = CType(BandedGridView1.GetRowCellValue(_rowhandle, BandedGridView1.Columns(colID_INHALT.FieldName)).ToString(), String)
                    Try
                      .ExecuteNonQuery()
                    Catch ex As Exception
                      MsgBox("ERROR")
                    End Try
                  End With
                End Using

              End If
            End If
          End If
        End If
      Next
      Catch
        ' On error Word is closed without saving and the wait form is closed before the exception
        ' is passed on. In this case speichern is not called.
        app.Quit(Word.WdSaveOptions.wdDoNotSaveChanges)
        SplashScreenManager1.CloseWaitForm()
        Throw
      End Try
      'Word beenden
      app.Quit()
      conpruef.Close()
      ' Ausgewertet 
      If listHandle.Count > 0 Then
        speichern()
      End If
    End Using

    ' The wait form is closed after the connection has been disposed.
    SplashScreenManager1.CloseWaitForm()
  End Sub

End Class
