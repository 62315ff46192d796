' Finds a search term in a Word document and, if any hit lies inside a table, takes the last such
' table by its index. It then deletes every row of that table that contains an "X". Each deletion
' restarts the search on a fresh range of the table, until no "X" remains or the table itself
' disappears.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Spreadsheet
Imports DevExpress.Pdf
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.API
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils.Layout
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class frmRisikostrategieTabelle2024
    Inherits System.Windows.Forms.Form

#Region "SC Demo"
    Public Sub Demo(ByRef myWord As Microsoft.Office.Interop.Word.Document, ByVal suchString As String)


        'Bildschirmaktualisierung deaktivieren
        myWord.Application.ScreenUpdating = False

        Dim Bereich As Microsoft.Office.Interop.Word.Range
        Bereich = myWord.Range
        ' Whole-word, case-insensitive search over the whole document; Execute marks the first hit
        ' in Bereich itself.
        With Bereich.Find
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
        Dim I As Object = Nothing

        Do While Bereich.Find.Found
            'belegte Tabellen zählen
            If Bereich.Information(Microsoft.Office.Interop.Word.WdInformation.wdWithInTable) = True Then
                ' Counting tables from document start to this table's end gives its 1-based index:
                ' a hit in the third table yields 3. A later hit in a table overwrites an earlier
                ' one.
                I = myWord.Range(Start:=0, End:=Bereich.Tables(1).Range.End).Tables.Count
            End If
            ' Collapsing past the hit lets the next Execute continue behind it instead of finding
            ' the same text again.
            Bereich.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
            Bereich.Find.Execute()
        Loop
        'Objektvariablen freigeben
        Bereich = Nothing
        'Bildschirmaktualisierung aktivieren
        myWord.Application.ScreenUpdating = True

        Do While I IsNot Nothing

            Dim findRange As Microsoft.Office.Interop.Word.Range = myWord.Tables(I).Range

            With findRange.Find
                .ClearFormatting()
                .Replacement.ClearFormatting()
                ' Without whole-word matching, an x or X inside any word also removes its row.
                .Text = "X"
                .Replacement.Text = ""
                .Forward = True
                .Format = False
                .MatchCase = False
                .MatchWholeWord = False
                .MatchWildcards = False
                .MatchSoundsLike = False
                .MatchAllWordForms = False
                .Execute()
            End With

            While findRange.Find.Found
                myWord.Tables(I).Cell(findRange.Cells(1).RowIndex, findRange.Cells(1).ColumnIndex).Select()
                Dim tabellenAnzahl As Integer = myWord.Tables.Count
                myWord.ActiveWindow.Selection.Rows().Delete()
                'Tabelle wurde mit der letzten Zeile entfernt
                If myWord.Tables.Count < tabellenAnzahl Then Exit Do
                ' Continue Do restarts the outer loop, so the shrunken table is searched again
                ' from its start.
                Continue Do
            End While

            findRange = Nothing
            ' Reached once the table holds no "X".
            Exit Do
        Loop

    End Sub

#End Region

End Class
