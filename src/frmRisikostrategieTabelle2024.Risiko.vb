' Tints grid cells according to flags in their row, and edits Word documents through interop. The
' RowCellStyle handler colours non-empty cells mint cream by several independent rules, any of
' which can apply. setzeRisiko and Lösche share the same Find loop: screen updating is switched
' off, each hit that lies inside a table triggers an action, and the range then collapses past the
' hit and searches again until nothing more is found. setzeRisiko inserts a symbol at each such
' hit. Lösche records which table held the last hit and deletes that table after the loop.
Imports DevExpress.Spreadsheet
Imports Microsoft.Office.Interop

Partial Public Class frmRisikostrategieTabelle2024
    Inherits Form

    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles BandedGridView1.RowCellStyle
        ' For the listed columns, a non-empty cell is tinted when the row's Gesamtrisiko_VORLAGE
        ' value converts to False; an empty (Nothing) flag also converts to False and so tints.
        If e.Column.FieldName = colPHdokumentiertNein.FieldName Or e.Column.FieldName = colPHdokumentiert.FieldName Or e.Column.FieldName = colNachweis_NachKontrolle.FieldName Or e.Column.FieldName = colBewertung_NachKontrolle.FieldName Or e.Column.FieldName = colAusweis_NachKontrolle.FieldName Or e.Column.FieldName = colIKS_NachKontrolle.FieldName Or e.Column.FieldName = colSTD_S0.FieldName Or e.Column.FieldName = colSTD_S1.FieldName Or e.Column.FieldName = colSTD_Ausweis.FieldName Or e.Column.FieldName = colSTD_Bewertung.FieldName Or e.Column.FieldName = colSTD_IKS.FieldName Or e.Column.FieldName = colSTD_Nachweis.FieldName Or e.Column.FieldName = colAnpassung_Ausweis.FieldName Or e.Column.FieldName = colAnpassung_Bewertung.FieldName Or e.Column.FieldName = colAnpassung_IKS.FieldName Or e.Column.FieldName = colAnpassung_Nachweis.FieldName Or e.Column.FieldName = colBetrag.FieldName Or e.Column.FieldName = colProzent.FieldName Then
            If Not CBool(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(colGesamtrisiko_VORLAGE.FieldName))) Then
                If e.CellValue IsNot Nothing Then
                    e.Appearance.BackColor = Color.MintCream
                End If
            End If
        End If

        ' The four STD columns are also tinted when the row's nurS0S1 flag is true; a cell
        ' matching both rules gets the same colour.
        If e.Column.FieldName = colSTD_Nachweis.FieldName Or e.Column.FieldName = colSTD_Bewertung.FieldName Or e.Column.FieldName = colSTD_Ausweis.FieldName Or e.Column.FieldName = colSTD_IKS.FieldName Then
            If CBool(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(colnurS0S1.FieldName))) Then
                If e.CellValue IsNot Nothing Then
                    e.Appearance.BackColor = Color.MintCream
                End If
            End If
        End If

        If e.Column.FieldName = colSTD_S0.FieldName Then
            ' Compared with the text "0", so a row whose col0 value is "0" tints its STD_S0 cell.
            If BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(col0.FieldName)) = "0" Then
                If e.CellValue IsNot Nothing Then
                    e.Appearance.BackColor = Color.MintCream
                End If
            End If
        End If

        If e.Column.FieldName = colSTD_S1.FieldName Then
            ' Same rule as above, using col1 for the STD_S1 cell.
            If BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(col1.FieldName)) = "0" Then
                If e.CellValue IsNot Nothing Then
                    e.Appearance.BackColor = Color.MintCream
                End If
            End If
        End If
    End Sub


    Public Sub setzeRisiko(ByRef myWord As Word.Document, IKS_S3 As Boolean, N_S3 As Boolean, B_S3 As Boolean, A_S3 As Boolean)
        myWord.Application.ScreenUpdating = False
        ' The whole-document range is reused for every search: each successful Execute moves it
        ' onto the found text.
        With myWord.Range
            With .Find
                .ClearFormatting()
                .Replacement.ClearFormatting()
                .Text = "S3 " & ChrW(61568)
                .Replacement.Text = ""
                .Forward = True
                .Format = False
                .MatchCase = False
                .MatchWholeWord = True
                .MatchWildcards = False
                .MatchSoundsLike = False
                .MatchAllWordForms = False
                .Execute()
            End With
            ' Found reflects the most recent Execute, so the loop ends after the first search that
            ' finds nothing.
            While .Find.Found
                ' Hits outside tables are skipped and receive no symbol.
                If .Information(Word.WdInformation.wdWithInTable) = True Then
                    .InsertSymbol(9745, "Source Sans Pro", True)

                End If

                '' positioniert die Range hinter das gefundene Element
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                ' After collapsing to the end of the hit, the next search starts behind it, so the
                ' same hit is not found again.
                .Find.Execute()
            End While
        End With
        myWord.Application.ScreenUpdating = True
    End Sub


    Public Sub Lösche(ByRef myWord As Word.Document, suchString As String)
        myWord.Application.ScreenUpdating = False
        Dim Cell As Object

        With myWord.Range
            With .Find

                .ClearFormatting()
                .Replacement.ClearFormatting()
                .Text = suchString
                .Replacement.Text = ""
                .Forward = True
                .Format = False
                .MatchCase = False
                .MatchWholeWord = True
                .MatchWildcards = False
                .MatchSoundsLike = False
                .MatchAllWordForms = False
                .Execute()
            End With

            While .Find.Found
                If .Information(Word.WdInformation.wdWithInTable) = True Then
                    ' The range runs from the document start to the end of the table holding the
                    ' hit, so its table count is that table's 1-based index; a hit in the third
                    ' table gives Cell = 3.
                    With myWord.Range(Start:=0, End:=.Tables(1).Range.End)

                        Cell = .Tables.Count
                    End With
                End If

                '' positioniert die Range hinter das gefundene Element
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                .Find.Execute()
            End While
        End With

        myWord.Application.ScreenUpdating = True
        ' Cell stays Nothing when no hit was inside a table, so nothing is deleted; with several
        ' such hits only the last table's index remains.
        If Cell IsNot Nothing Then
            myWord.Tables(Cell).Delete()
        End If
    End Sub

End Class
