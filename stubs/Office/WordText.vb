' Stand-in for Microsoft Word (a host): the text of a document story (body, header or footer) read from
' the .docx XML, with ranges, Find/Replace, tables, cells and the selection working on that text.
Imports System.Text
Imports System.Xml.Linq

Namespace Microsoft.Office.Interop.Word

    ''' <summary>
    ''' One story of a document. Its text is built from the w:t elements in document order; a paragraph
    ''' ends with vbCr, the last paragraph of a table cell with ChrW(7), and every row with ChrW(7).
    ''' Edits go into the w:t elements, so the file keeps its structure when it is saved.
    ''' </summary>
    Friend Class Textteil
        Friend Shared ReadOnly W As XNamespace = "http://schemas.openxmlformats.org/wordprocessingml/2006/main"

        Friend ReadOnly Wurzel As XElement
        Friend ReadOnly Dokument As Document
        Friend Text As String = ""
        Friend Tabellen As New List(Of TabelleInfo)
        Friend Textmarken As New Dictionary(Of String, Integer())(StringComparer.OrdinalIgnoreCase)

        Private Class Stueck
            Public T As XElement
            Public Start As Integer
            Public Absatz As XElement
        End Class
        Private _stuecke As New List(Of Stueck)
        Private _absatzmarken As New List(Of KeyValuePair(Of Integer, XElement))
        Private _sb As StringBuilder
        Private _markenStart As New Dictionary(Of String, KeyValuePair(Of String, Integer))

        Friend Sub New(wurzel As XElement, dokument As Document)
            Me.Wurzel = wurzel
            Me.Dokument = dokument
            Aufbauen()
        End Sub

        Friend Sub Aufbauen()
            _sb = New StringBuilder
            _stuecke.Clear() : _absatzmarken.Clear() : Tabellen.Clear() : Textmarken.Clear() : _markenStart.Clear()
            Durchlaufen(Wurzel, 0)
            Text = _sb.ToString
        End Sub

        Private Sub Durchlaufen(e As XElement, tiefe As Integer)
            For Each k In e.Elements()
                If k.Name = W + "p" Then
                    Absatz(k, vbCr)
                ElseIf k.Name = W + "tbl" Then
                    Tabelle(k, tiefe)
                ElseIf k.Name = W + "bookmarkStart" OrElse k.Name = W + "bookmarkEnd" Then
                    Marke(k)
                ElseIf k.Name = W + "sdt" OrElse k.Name = W + "sdtContent" OrElse k.Name = W + "customXml" Then
                    Durchlaufen(k, tiefe)
                End If
            Next
        End Sub

        Private Sub Marke(k As XElement)
            Dim id = CStr(k.Attribute(W + "id"))
            If k.Name = W + "bookmarkStart" Then
                _markenStart(id) = New KeyValuePair(Of String, Integer)(CStr(k.Attribute(W + "name")), _sb.Length)
            ElseIf id IsNot Nothing AndAlso _markenStart.ContainsKey(id) Then
                Dim s = _markenStart(id)
                If s.Key IsNot Nothing Then Textmarken(s.Key) = New Integer() {s.Value, _sb.Length}
            End If
        End Sub

        Private Sub Absatz(p As XElement, endzeichen As String)
            For Each d In p.Descendants()
                If d.Ancestors(W + "p").FirstOrDefault() IsNot p Then Continue For
                If d.Name = W + "t" Then
                    _stuecke.Add(New Stueck With {.T = d, .Start = _sb.Length, .Absatz = p})
                    _sb.Append(d.Value)
                ElseIf d.Name = W + "tab" AndAlso d.Parent.Name = W + "r" Then
                    _sb.Append(vbTab)
                ElseIf d.Name = W + "br" Then
                    _sb.Append(ChrW(11))
                ElseIf d.Name = W + "sym" Then
                    _sb.Append(ChrW(Convert.ToInt32(CStr(d.Attribute(W + "char")), 16)))
                ElseIf d.Name = W + "bookmarkStart" OrElse d.Name = W + "bookmarkEnd" Then
                    Marke(d)
                End If
            Next
            _absatzmarken.Add(New KeyValuePair(Of Integer, XElement)(_sb.Length, p))
            _sb.Append(endzeichen)
        End Sub

        Private Sub Tabelle(tbl As XElement, tiefe As Integer)
            Dim info As New TabelleInfo With {.Element = tbl, .Start = _sb.Length, .Tiefe = tiefe}
            Tabellen.Add(info)
            Dim zeile As Integer = 0
            For Each tr In tbl.Elements(W + "tr")
                zeile += 1
                Dim spalte As Integer = 0
                For Each tc In tr.Elements(W + "tc")
                    spalte += 1
                    Dim beginn = _sb.Length
                    Dim letzter = tc.Elements(W + "p").LastOrDefault()
                    For Each k In tc.Elements()
                        If k.Name = W + "p" Then
                            Absatz(k, If(k Is letzter, ChrW(7), vbCr))
                        ElseIf k.Name = W + "tbl" Then
                            Tabelle(k, tiefe + 1)
                        End If
                    Next
                    If letzter Is Nothing Then _sb.Append(ChrW(7))
                    info.Zellen.Add(New ZelleInfo With {.Zeile = tr, .Element = tc, .RowIndex = zeile, .ColumnIndex = spalte, .Start = beginn, .Ende = _sb.Length})
                Next
                _sb.Append(ChrW(7))
            Next
            info.Ende = _sb.Length
        End Sub

        ''' <summary>Replaces the text between start and ende with neu (an insertion when start = ende).</summary>
        Friend Sub Ersetzen(start As Integer, ende As Integer, neu As String)
            If neu Is Nothing Then neu = ""
            Dim betroffen = _stuecke.Where(Function(s) s.Start < ende AndAlso s.Start + s.T.Value.Length > start).ToList()
            If start < ende AndAlso betroffen.Count > 0 Then
                For i As Integer = 0 To betroffen.Count - 1
                    Dim s = betroffen(i)
                    Dim v = s.T.Value
                    Dim a = Math.Max(start, s.Start) - s.Start
                    Dim b = Math.Min(ende, s.Start + v.Length) - s.Start
                    Setzen(s.T, v.Substring(0, a) & If(i = 0, neu, "") & v.Substring(b))
                Next
            ElseIf neu.Length > 0 Then
                Dim absatz = _absatzmarken.Where(Function(m) m.Key >= start).Select(Function(m) m.Value).FirstOrDefault()
                If absatz Is Nothing AndAlso _absatzmarken.Count > 0 Then absatz = _absatzmarken.Last().Value
                Dim ziel = _stuecke.LastOrDefault(Function(s) s.Absatz Is absatz AndAlso s.Start < start AndAlso start <= s.Start + s.T.Value.Length)
                If ziel Is Nothing Then ziel = _stuecke.FirstOrDefault(Function(s) s.Absatz Is absatz AndAlso s.Start = start)
                If ziel IsNot Nothing Then
                    Setzen(ziel.T, ziel.T.Value.Insert(start - ziel.Start, neu))
                ElseIf absatz IsNot Nothing Then
                    Dim t As New XElement(W + "t", neu)
                    t.SetAttributeValue(XNamespace.Xml + "space", "preserve")
                    absatz.Add(New XElement(W + "r", t))
                Else
                    Return
                End If
            Else
                Return
            End If
            Aufbauen()
            Dokument.Saved = False
        End Sub

        Private Shared Sub Setzen(t As XElement, wert As String)
            t.Value = wert
            t.SetAttributeValue(XNamespace.Xml + "space", "preserve")
        End Sub

        Friend Sub Entfernen(e As XElement)
            e.Remove()
            Aufbauen()
            Dokument.Saved = False
        End Sub

        ''' <summary>Sets the bookmark name around start..ende (an existing one of that name is moved).</summary>
        Friend Sub MarkeSetzen(name As String, start As Integer, ende As Integer)
            Dim alle = Wurzel.Document.Root
            For Each alt In alle.Descendants(W + "bookmarkStart").Where(Function(b) String.Equals(CStr(b.Attribute(W + "name")), name, StringComparison.OrdinalIgnoreCase)).ToList()
                Dim id = CStr(alt.Attribute(W + "id"))
                alle.Descendants(W + "bookmarkEnd").Where(Function(b) CStr(b.Attribute(W + "id")) = id).Remove()
                alt.Remove()
            Next
            Aufbauen()
            Teilen(start) : Teilen(ende)
            Dim neueId = alle.Descendants(W + "bookmarkStart").Select(Function(b) CInt(CStr(b.Attribute(W + "id")))).DefaultIfEmpty(0).Max() + 1
            Dim anfang As New XElement(W + "bookmarkStart", New XAttribute(W + "id", neueId), New XAttribute(W + "name", name))
            Dim schluss As New XElement(W + "bookmarkEnd", New XAttribute(W + "id", neueId))
            Einfuegen(anfang, start, True)
            If start = ende Then anfang.AddAfterSelf(schluss) Else Aufbauen() : Einfuegen(schluss, ende, False)
            Aufbauen()
        End Sub

        ''' <summary>Puts e at a text position: before the run starting there, else after the run ending there, else at the paragraph end.</summary>
        Private Sub Einfuegen(e As XElement, pos As Integer, vorne As Boolean)
            Dim beginnt = _stuecke.FirstOrDefault(Function(s) s.Start = pos AndAlso s.T.Value.Length > 0)
            Dim endet = _stuecke.LastOrDefault(Function(s) s.Start + s.T.Value.Length = pos AndAlso s.T.Value.Length > 0)
            If vorne AndAlso beginnt IsNot Nothing Then
                beginnt.T.Parent.AddBeforeSelf(e)
            ElseIf endet IsNot Nothing Then
                endet.T.Parent.AddAfterSelf(e)
            ElseIf beginnt IsNot Nothing Then
                beginnt.T.Parent.AddBeforeSelf(e)
            Else
                Dim absatz = _absatzmarken.Where(Function(m) m.Key >= pos).Select(Function(m) m.Value).FirstOrDefault()
                If absatz IsNot Nothing Then absatz.Add(e)
            End If
        End Sub

        ''' <summary>Splits the run whose text holds pos inside it, so that a run boundary lies at pos.</summary>
        Private Sub Teilen(pos As Integer)
            Dim s = _stuecke.FirstOrDefault(Function(x) x.Start < pos AndAlso pos < x.Start + x.T.Value.Length)
            If s Is Nothing Then Return
            Dim r = s.T.Parent
            If r.Name <> W + "r" OrElse r.Elements().Count(Function(x) x.Name <> W + "rPr") <> 1 Then Return
            Dim v = s.T.Value, k = pos - s.Start
            Dim r2 As New XElement(r)
            Setzen(s.T, v.Substring(0, k))
            Setzen(r2.Element(W + "t"), v.Substring(k))
            r.AddAfterSelf(r2)
            Aufbauen()
        End Sub

        Friend Function ZelleBei(pos As Integer) As ZelleInfo
            Return Tabellen.SelectMany(Function(t) t.Zellen).Where(Function(z) z.Start <= pos AndAlso pos < z.Ende).OrderByDescending(Function(z) z.Start).FirstOrDefault()
        End Function

        Friend Function TabellenIn(start As Integer, ende As Integer) As List(Of TabelleInfo)
            Return Tabellen.Where(Function(t) t.Tiefe = 0 AndAlso If(start = ende, t.Start <= start AndAlso start < t.Ende, t.Start < ende AndAlso t.Ende > start)).ToList()
        End Function
    End Class

    Friend Class TabelleInfo
        Public Element As XElement
        Public Start, Ende, Tiefe As Integer
        Public Zellen As New List(Of ZelleInfo)
    End Class

    Friend Class ZelleInfo
        Public Zeile, Element As XElement
        Public RowIndex, ColumnIndex, Start, Ende As Integer
    End Class

    Public Class Range
        Friend Teil As Textteil
        Private _find As Find
        Public Property Start As Integer
        Public Property [End] As Integer
        ''' <summary>
        ''' Each Range gets its own ParagraphFormat, and nothing copies it back into the XML.
        ''' Setting Alignment here therefore formats no paragraph, unlike Word, where it aligns the
        ''' paragraphs of the range.
        ''' </summary>
        Public Property ParagraphFormat As New ParagraphFormat

        Friend Sub New(teil As Textteil, start As Integer, ende As Integer)
            Me.Teil = teil
            Me.Start = Math.Max(0, Math.Min(start, teil.Text.Length))
            Me.End = Math.Max(Me.Start, Math.Min(ende, teil.Text.Length))
        End Sub

        Public ReadOnly Property Document As Document
            Get
                Return Teil.Dokument
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Teil.Dokument.Application
            End Get
        End Property

        Public Property Text As String
            Get
                Dim e = Math.Min(Me.End, Teil.Text.Length)
                Return If(Start >= e, "", Teil.Text.Substring(Start, e - Start))
            End Get
            Set(value As String)
                Teil.Ersetzen(Start, Me.End, value)
                Me.End = Start + If(value, "").Length
            End Set
        End Property

        Public ReadOnly Property Find As Find
            Get
                If _find Is Nothing Then _find = New Find(Me)
                Return _find
            End Get
        End Property

        Public Function Information(Type As WdInformation) As Object
            ' Only wdWithInTable is answered. Every other WdInformation type gives Nothing in this
            ' stub, whereas Word returns a value for each of them.
            If Type = WdInformation.wdWithInTable Then Return Teil.ZelleBei(Start) IsNot Nothing
            Return Nothing
        End Function

        Public Sub Collapse(Optional Direction As Object = Nothing)
            If Direction IsNot Nothing AndAlso CInt(Direction) = WdCollapseDirection.wdCollapseEnd Then Start = Me.End Else Me.End = Start
        End Sub

        Public Sub SetRange(Start As Integer, [End] As Integer)
            Me.Start = Start
            Me.End = [End]
        End Sub

        Public Sub [Select]()
            Teil.Dokument.ActiveWindow.Selection.Setzen(Teil, Start, Me.End)
        End Sub

        Public ReadOnly Property Tables As Tables
            Get
                Return New Tables(Teil, Teil.TabellenIn(Start, Me.End))
            End Get
        End Property

        Public ReadOnly Property Cells As Cells
            Get
                Dim z = Teil.Tabellen.SelectMany(Function(t) t.Zellen).Where(Function(c) If(Start = Me.End, c.Start <= Start AndAlso Start < c.Ende, c.Start < Me.End AndAlso c.Ende > Start)).ToList()
                If Start = Me.End OrElse z.Count = 0 Then
                    Dim c = Teil.ZelleBei(Start)
                    z = If(c Is Nothing, New List(Of ZelleInfo), New List(Of ZelleInfo) From {c})
                End If
                Return New Cells(Teil, z)
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Teil, Cells.Zellen.Select(Function(c) c.Zeile).Distinct().ToList())
            End Get
        End Property

        Public Overridable Sub InsertSymbol(CharacterNumber As Integer, Optional Font As Object = Nothing, Optional Unicode As Object = Nothing, Optional Bias As Object = Nothing)
            Text = ChrW(CharacterNumber)
        End Sub

        Public Sub InsertAfter(Text As String)
            Teil.Ersetzen(Me.End, Me.End, Text)
            Me.End += Text.Length
        End Sub

        Public Sub InsertBefore(Text As String)
            Teil.Ersetzen(Start, Start, Text)
            Me.End += Text.Length
        End Sub
    End Class

    Public Class Selection
        Inherits Range

        Friend Sub New(teil As Textteil)
            MyBase.New(teil, 0, 0)
        End Sub

        Friend Sub Setzen(teil As Textteil, start As Integer, ende As Integer)
            Me.Teil = teil
            Me.Start = start
            Me.End = ende
        End Sub

        Public Function MoveRight(Optional Unit As Object = Nothing, Optional Count As Object = Nothing, Optional Extend As Object = Nothing) As Integer
            Dim n = If(Count Is Nothing, 1, CInt(Count))
            If Unit IsNot Nothing AndAlso CInt(Unit) = WdUnits.wdCell Then
                Dim bewegt = 0
                For i = 1 To n
                    Dim z = Teil.ZelleBei(Start)
                    If z Is Nothing Then Exit For
                    Dim tab = Teil.Tabellen.First(Function(t) t.Zellen.Contains(z))
                    Dim k = tab.Zellen.IndexOf(z)
                    If k + 1 >= tab.Zellen.Count Then Exit For
                    Dim naechste = tab.Zellen(k + 1)
                    Start = naechste.Start
                    Me.End = naechste.Ende - 1
                    bewegt += 1
                Next
                Return bewegt
            End If
            ' The non-cell path returns the requested count even when the move is clamped at the
            ' end of the story. Word instead returns the number of units actually moved.
            Dim ziel = Math.Min(Teil.Text.Length, If(Start < Me.End, Me.End + n - 1, Me.End + n))
            If Extend IsNot Nothing AndAlso CInt(Extend) = 1 Then Me.End = ziel Else Start = ziel : Me.End = ziel
            Return n
        End Function

        Public Sub TypeText(Text As String)
            Me.Text = Text
            Start = Me.End
        End Sub

        Public Overrides Sub InsertSymbol(CharacterNumber As Integer, Optional Font As Object = Nothing, Optional Unicode As Object = Nothing, Optional Bias As Object = Nothing)
            TypeText(ChrW(CharacterNumber))
        End Sub
    End Class

    Public Class ParagraphFormat
        Public Property Alignment As WdParagraphAlignment
    End Class

    Public Class Replacement
        Public Property Text As String = ""
        ''' <summary>
        ''' Empty in this stub, where Replacement carries no formatting to clear. In Word it clears
        ''' the formatting set for the replacement text.
        ''' </summary>
        Public Sub ClearFormatting()
        End Sub
    End Class

    ''' <summary>
    ''' Searches the text of its range. A range that is not collapsed is searched within; a collapsed one
    ''' from its position to the end of the story; after a match the next Execute goes on behind it.
    ''' On a match the range becomes the match.
    ''' </summary>
    Public Class Find
        Private ReadOnly _bereich As Range
        Private _letzterTreffer As Integer() = Nothing
        Public Property Text As String = ""
        Public Property Replacement As New Replacement
        Public Property Forward As Boolean = True
        Public Property Format As Boolean
        Public Property MatchCase As Boolean
        Public Property MatchWholeWord As Boolean
        Public Property MatchWildcards As Boolean
        Public Property MatchSoundsLike As Boolean
        Public Property MatchAllWordForms As Boolean
        Public Property Wrap As WdFindWrap = WdFindWrap.wdFindStop
        Public ReadOnly Property Found As Boolean

        Friend Sub New(bereich As Range)
            _bereich = bereich
        End Sub

        ''' <summary>
        ''' Empty in this stub, and the Format setting is never consulted by Execute. In Word it
        ''' clears the formatting criteria of the search.
        ''' </summary>
        Public Sub ClearFormatting()
        End Sub

        Private Shared Function Gegeben(o As Object) As Boolean
            Return o IsNot Nothing AndAlso Not TypeOf o Is System.Reflection.Missing
        End Function

        Public Function Execute(Optional FindText As Object = Nothing, Optional MatchCase As Object = Nothing, Optional MatchWholeWord As Object = Nothing,
                                Optional MatchWildcards As Object = Nothing, Optional MatchSoundsLike As Object = Nothing, Optional MatchAllWordForms As Object = Nothing,
                                Optional Forward As Object = Nothing, Optional Wrap As Object = Nothing, Optional Format As Object = Nothing,
                                Optional ReplaceWith As Object = Nothing, Optional Replace As Object = Nothing, Optional MatchKashida As Object = Nothing,
                                Optional MatchDiacritics As Object = Nothing, Optional MatchAlefHamza As Object = Nothing, Optional MatchControl As Object = Nothing) As Boolean
            ' MatchWildcards, MatchSoundsLike, MatchAllWordForms, Format and the Kashida,
            ' Diacritics, AlefHamza and Control arguments are ignored here. A wildcard pattern is
            ' therefore searched as literal text, unlike Word, which treats its special characters
            ' as a pattern when MatchWildcards is true.
            If Gegeben(FindText) Then Text = CStr(FindText)
            If Gegeben(MatchCase) Then Me.MatchCase = CBool(MatchCase)
            If Gegeben(MatchWholeWord) Then Me.MatchWholeWord = CBool(MatchWholeWord)
            If Gegeben(Forward) Then Me.Forward = CBool(Forward)
            ' Any Wrap value other than wdFindContinue behaves like wdFindStop in this stub. So
            ' wdFindAsk never asks the user whether to go on, as it does in Word.
            If Gegeben(Wrap) Then Me.Wrap = CType(CInt(Wrap), WdFindWrap)
            If Gegeben(ReplaceWith) Then Replacement.Text = CStr(ReplaceWith)
            Dim ersetzen = If(Gegeben(Replace), CType(CInt(Replace), WdReplace), WdReplace.wdReplaceNone)

            Dim such = Uebersetzen(Text)
            Dim neu = Uebersetzen(Replacement.Text)
            Dim teil = _bereich.Teil
            Dim von As Integer, bis As Integer
            If _letzterTreffer IsNot Nothing AndAlso _letzterTreffer(0) = _bereich.Start AndAlso _letzterTreffer(1) = _bereich.End Then
                von = _bereich.End : bis = teil.Text.Length
            ElseIf _bereich.Start < _bereich.End Then
                von = _bereich.Start : bis = _bereich.End
            Else
                von = _bereich.Start : bis = teil.Text.Length
            End If
            _Found = False
            If such.Length = 0 Then Return False

            Dim pos = Suchen(teil.Text, such, von, bis)
            If pos < 0 AndAlso Me.Wrap = WdFindWrap.wdFindContinue AndAlso von > 0 Then pos = Suchen(teil.Text, such, 0, teil.Text.Length)
            If pos < 0 Then Return False
            _Found = True
            If ersetzen = WdReplace.wdReplaceNone Then
                _bereich.SetRange(pos, pos + such.Length)
            Else
                Do
                    teil.Ersetzen(pos, pos + such.Length, neu)
                    _bereich.SetRange(pos, pos + neu.Length)
                    bis += neu.Length - such.Length
                    If ersetzen = WdReplace.wdReplaceOne Then Exit Do
                    pos = Suchen(teil.Text, such, pos + neu.Length, bis)
                Loop While pos >= 0
            End If
            _letzterTreffer = New Integer() {_bereich.Start, _bereich.End}
            Return True
        End Function

        Private Function Suchen(text As String, such As String, von As Integer, bis As Integer) As Integer
            Dim vergleich = If(MatchCase, StringComparison.Ordinal, StringComparison.CurrentCultureIgnoreCase)
            Dim treffer As Integer = -1
            Dim p = von
            While p <= bis - such.Length
                Dim i = text.IndexOf(such, p, bis - p, vergleich)
                If i < 0 Then Exit While
                If Not MatchWholeWord OrElse ((i = 0 OrElse Not Char.IsLetterOrDigit(text(i - 1))) AndAlso (i + such.Length >= text.Length OrElse Not Char.IsLetterOrDigit(text(i + such.Length)))) Then
                    treffer = i
                    If Forward Then Exit While
                End If
                p = i + 1
            End While
            Return treffer
        End Function

        ''' <summary>
        ''' Only ^p, ^t, ^l and ^^ are translated. Word's other special codes, such as ^m or ^?,
        ''' stay literal text in this stub.
        ''' </summary>
        Private Shared Function Uebersetzen(s As String) As String
            If s Is Nothing Then Return ""
            Return s.Replace("^^", ChrW(1)).Replace("^p", vbCr).Replace("^t", vbTab).Replace("^l", ChrW(11)).Replace(ChrW(1), "^")
        End Function
    End Class

    Public Class Tables
        Implements IEnumerable
        Private ReadOnly _teil As Textteil
        Private ReadOnly _liste As List(Of TabelleInfo)

        Friend Sub New(teil As Textteil, liste As List(Of TabelleInfo))
            _teil = teil
            _liste = liste
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As Table
            Get
                Return New Table(_teil, _liste(Index - 1))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _liste.Select(Function(t) New Table(_teil, t)).GetEnumerator()
        End Function
    End Class

    Public Class Table
        Private ReadOnly _teil As Textteil
        Private ReadOnly _info As TabelleInfo

        Friend Sub New(teil As Textteil, info As TabelleInfo)
            _teil = teil
            _info = info
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(_teil, _info.Start, _info.Ende)
            End Get
        End Property

        Public Function Cell(Row As Integer, Column As Integer) As Cell
            Dim z = _info.Zellen.FirstOrDefault(Function(c) c.RowIndex = Row AndAlso c.ColumnIndex = Column)
            If z Is Nothing Then Throw New System.Runtime.InteropServices.COMException("Das angeforderte Element ist nicht in der Auflistung vorhanden.")
            Return New Cell(_teil, z)
        End Function

        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(_teil, _info.Element.Elements(Textteil.W + "tr").ToList())
            End Get
        End Property

        Public Sub Delete()
            _teil.Entfernen(_info.Element)
        End Sub
    End Class

    Public Class Cell
        Private ReadOnly _teil As Textteil
        Private ReadOnly _info As ZelleInfo
        ''' <summary>
        ''' Stored only and never written to the cell's XML, unlike Word, where it sets the vertical
        ''' alignment of the cell.
        ''' </summary>
        Public Property VerticalAlignment As WdCellVerticalAlignment

        Friend Sub New(teil As Textteil, info As ZelleInfo)
            _teil = teil
            _info = info
        End Sub

        Public ReadOnly Property RowIndex As Integer
            Get
                Return _info.RowIndex
            End Get
        End Property

        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return _info.ColumnIndex
            End Get
        End Property

        ''' <summary>The cell's text without its end-of-cell mark.</summary>
        Public ReadOnly Property Range As Range
            Get
                Return New Range(_teil, _info.Start, _info.Ende - 1)
            End Get
        End Property

        Public Sub [Select]()
            Range.Select()
        End Sub
    End Class

    Public Class Cells
        Implements IEnumerable
        Private ReadOnly _teil As Textteil
        Friend ReadOnly Zellen As List(Of ZelleInfo)
        ''' <summary>
        ''' Stored only and never applied to any of the listed cells, unlike Word, where setting it
        ''' aligns every cell in the collection.
        ''' </summary>
        Public Property VerticalAlignment As WdCellVerticalAlignment

        Friend Sub New(teil As Textteil, zellen As List(Of ZelleInfo))
            _teil = teil
            Me.Zellen = zellen
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Zellen.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As Cell
            Get
                Return New Cell(_teil, Zellen(Index - 1))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Zellen.Select(Function(z) New Cell(_teil, z)).GetEnumerator()
        End Function
    End Class

    Public Class Rows
        Private ReadOnly _teil As Textteil
        Private ReadOnly _zeilen As List(Of XElement)

        Friend Sub New(teil As Textteil, zeilen As List(Of XElement))
            _teil = teil
            _zeilen = zeilen
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _zeilen.Count
            End Get
        End Property

        Public Sub Delete()
            For Each z In _zeilen
                z.Remove()
            Next
            _teil.Aufbauen()
            _teil.Dokument.Saved = False
        End Sub
    End Class

End Namespace
