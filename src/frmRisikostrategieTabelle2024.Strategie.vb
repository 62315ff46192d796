' Marks a risk-strategy table inside an open Word document through Word interop. setStrategie
' first scans the whole document for a search word to find which table holds it. It then edits
' that table in two passes driven by the same four ratings. The first pass, anchored at an IKS
' cell, ticks each cell whose rating is 0. The second, anchored at the strategy text, writes an X,
' then ticks with an S2 prefix for rating 1 and an S3 prefix for rating 2. All edits go through
' the window's Selection, stepped cell by cell, so results depend on the table's exact cell
' layout.
Imports TELTANOR.funktionen
Imports Microsoft.Office.Interop


Partial Public Class frmRisikostrategieTabelle2024
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Ratings outside 0 to 2 leave their cells untouched. Example: with IKS=1, N=2, B=0 and A=0,
    ''' the IKS pass ticks the B and A cells; the strategy pass writes "S2 " plus a tick in the IKS
    ''' cell after the X, and "S3 " plus a tick in the N cell of the later block. The document needs
    ''' an active window, because that window's Selection makes every edit.
    ''' </summary>
    Sub setStrategie(ByRef myWord As Word.Document,
                         suchString As String,
                         strStrategie As String,
                         bewertung_IKS As Integer,
                         bewertung_N As Integer,
                         bewertung_B As Integer,
                         bewertung_A As Integer)

        ' Holds the 1-based index of the table last found to contain suchString. It stays Nothing
        ' until a match inside a table is seen, and the check before the IKS pass relies on that.
        Dim curtable As Object

        ' Screen redraw is switched off only around the first document-wide search and switched
        ' back on before any cell is edited.
        With myWord.Application
            .ScreenUpdating = False
        End With

        With myWord.Range

            ' Whole-word, case-insensitive, plain-text search; on success Find redefines the outer
            ' Range to the matched text, which the loop below then inspects.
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

            ' Visits every match in document order, so curtable ends as the index of the last
            ' table containing suchString; matches outside tables are skipped.
            While .Find.Found = True

                If .Information(Word.WdInformation.wdWithInTable) = True Then
                    ' A range from the document start to the end of the table holding the match
                    ' counts that table and every table before it, which gives its index. A match
                    ' in the third table yields 3, used later as myWord.Tables(3).
                    With myWord.Range(0, .Tables(1).Range.End)
                        curtable = .Tables.Count
                    End With
                End If

                ' Collapsing to the end of the match makes the next Execute continue after it, so
                ' the same hit is not found again and the loop can end.
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                With .Find

                    .Execute()

                End With

            End While

        End With

        With myWord.Application
            .ScreenUpdating = True
        End With



        ' No match inside any table means there is no table to edit, so the method returns before
        ' touching any cell.
        If curtable Is Nothing Then Exit Sub
        With myWord.Tables(curtable).Range

            ' Looks for the word IKS in the chosen table; without it the method exits, so the
            ' strategy pass below never runs either.
            With .Find
                .ClearFormatting()
                .Replacement.ClearFormatting()
                .Text = "IKS"
                .Forward = True
                .Format = False
                .MatchCase = False
                .MatchWholeWord = True
                .MatchWildcards = False
                .MatchSoundsLike = False
                .MatchAllWordForms = False
                .Execute()
            End With

            If .Find.Found = True Then
                ' Searches for the text 0, not as a whole word, on the same Range object, which
                ' the IKS match has just narrowed to that word.
                With .Find
                    .ClearFormatting()
                    .Replacement.ClearFormatting()
                    .Text = "0"
                    .Forward = True
                    .Format = False
                    .MatchCase = False
                    .MatchWholeWord = False
                    .MatchWildcards = False
                    .MatchSoundsLike = False
                    .MatchAllWordForms = False
                    .Execute()
                End With

                ' Runs at most once because of the Exit While at its end, so only the first 0
                ' match is acted on.
                While .Find.Found = True

                    ' Selects the whole cell holding the matched 0 by its row and column index.
                    ' Every later step moves this selection with MoveRight by cell, which wraps to
                    ' the next row at a row end.
                    myWord.Tables(curtable).Cell(.Cells.Item(1).RowIndex, .Cells.Item(1).ColumnIndex).Select()
                    myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)
                    myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)

                    If myWord.ActiveWindow.Selection.Text = "" Then

                    End If

                    ' The cell two to the right of the 0 is centred, then the selection steps on
                    ' to the cell for the IKS rating.
                    myWord.ActiveWindow.Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
                    myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)

                    ' Each of the four rating cells in turn gets symbol 9745 in Source Sans Pro as
                    ' a Unicode character when its rating is 0. The move to the next cell happens
                    ' whether or not a cell is marked, so the column order IKS, N, B, A stays
                    ' fixed.
                    If bewertung_IKS = 0 Then
                        myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                        myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)

                    End If


                    myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)

                    If bewertung_N = 0 Then
                        myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                        myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)

                    End If

                    myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)

                    If bewertung_B = 0 Then
                        myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                        myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)

                    End If


                    myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)

                    If bewertung_A = 0 Then

                        myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                        myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)

                    End If

                    Exit While

                End While

            Else
                Exit Sub
            End If
        End With

        ' Repeats the document-wide search to set curtable again. curtable is not cleared first,
        ' so if no table match were found it would keep the earlier index.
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


            While .Find.Found = True

                If .Information(Word.WdInformation.wdWithInTable) = True Then
                    With myWord.Range(0, .Tables(1).Range.End)
                        curtable = .Tables.Count
                    End With
                End If

                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                With .Find

                    .Execute()

                End With

            End While

        End With


        With myWord.Tables(curtable).Range

            With .Find
                .ClearFormatting()
                .Replacement.ClearFormatting()
                ' strStrategie is matched as a substring with whole-word matching off, so the
                ' first hit anywhere in the table decides which row is marked.
                .Text = strStrategie
                .Forward = True
                .Format = False
                .MatchCase = False
                .MatchWholeWord = False
                .MatchWildcards = False
                .MatchSoundsLike = False
                .MatchAllWordForms = False
                .Execute()
            End With

            While .Find.Found = True


                ' From the cell containing the strategy text, three cell moves reach the cell that
                ' gets a centred X.
                myWord.Tables(curtable).Cell(.Cells.Item(1).RowIndex, .Cells.Item(1).ColumnIndex).Select()
                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)
                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)
                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)


                myWord.ActiveWindow.Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
                myWord.ActiveWindow.Selection.TypeText("X")
                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell) 'Wechsel zu IKS

                ' Rating 1 writes S2, a space and the tick into this column; any other value
                ' leaves the cell as it is.
                If bewertung_IKS = 1 Then
                    myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                    myWord.ActiveWindow.Selection.TypeText("S2" & " ")
                    myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)
                End If

                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell) 'Wechsel zu Niederschwellig

                If bewertung_N = 1 Then
                    myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                    myWord.ActiveWindow.Selection.TypeText("S2" & " ")
                    myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)
                End If

                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell) 'Wechsel zu Breite

                If bewertung_B = 1 Then
                    myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                    myWord.ActiveWindow.Selection.TypeText("S2" & " ")
                    myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)
                End If


                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell) 'Wechsel zu Alle
                If bewertung_A = 1 Then
                    myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                    myWord.ActiveWindow.Selection.TypeText("S2" & " ")
                    myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)
                End If


                ' Four cell moves from the last rating column, wrapping at the row end, reach the
                ' cell used for an IKS rating of 2. Adding or removing columns shifts every mark
                ' made after this point.
                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell) 'Wechsel zu Risikostrategieempfehlung
                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)
                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)
                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell)


                ' Rating 2 writes S3, a space and the tick, in the same column order IKS, N, B, A
                ' as the S2 block.
                If bewertung_IKS = 2 Then
                    myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                    myWord.ActiveWindow.Selection.TypeText("S3" & " ")

                    myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)
                End If


                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell) 'Wechsel zu Bewertung Niederschwellig


                If bewertung_N = 2 Then
                    myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                    myWord.ActiveWindow.Selection.TypeText("S3" & " ")

                    myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)
                End If


                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell) 'Wechsel zu Bewertung Breite

                If bewertung_B = 2 Then
                    myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                    myWord.ActiveWindow.Selection.TypeText("S3" & " ")

                    myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)
                End If


                myWord.ActiveWindow.Selection.MoveRight(Unit:=Word.WdUnits.wdCell) 'Wechsel zu Bewertung Alle Positionen

                If bewertung_A = 2 Then
                    myWord.ActiveWindow.Selection.Cells.VerticalAlignment = Word.WdCellVerticalAlignment.wdCellAlignVerticalCenter
                    myWord.ActiveWindow.Selection.TypeText("S3" & " ")

                    myWord.ActiveWindow.Selection.InsertSymbol(9745, "Source Sans Pro", True)
                End If




                ' Only the first strategy match is processed.
                Exit While

            End While



        End With


    End Sub


End Class
