' Stand-in for Microsoft Excel (a host): Application, Workbooks, Workbook, Worksheet, Range, defined names
' and pictures as TELTANOR drives them; cells, names and pictures live in the .xlsx through ClosedXML.
' CreateObject("Excel.Application") finds the class through its ProgId.
Imports System.IO
Imports Microsoft.Office.Core
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As Workbooks
        ''' <summary>
        ''' Visible, ScreenUpdating and DisplayAlerts are only stored here; unlike in Excel they
        ''' change nothing, since this stub shows no window and asks nothing.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property ScreenUpdating As Boolean = True
        Public Property DisplayAlerts As Boolean = True
        ''' <summary>The range or picture selected last (Goto, Select).</summary>
        Public Property Selection As Object
        ''' <summary>What PrintOut was asked to print.</summary>
        Public ReadOnly Property Gedruckt As New List(Of String)

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return Workbooks.Liste.LastOrDefault()
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return ActiveWorkbook?.ActiveSheet
            End Get
        End Property

        ''' <summary>Selects the range a defined name (or an address on the active sheet) stands for; an unknown name throws.</summary>
        Public Sub [Goto](Optional Reference As Object = Nothing, Optional Scroll As Object = Nothing)
            Dim wb = ActiveWorkbook
            If wb Is Nothing Then Throw New COMException("Keine Arbeitsmappe geöffnet.")
            Dim r = wb.NamedRange(CStr(Reference))
            If r Is Nothing Then r = wb.ActiveSheet.Range(CStr(Reference))
            wb.AktivesBlatt = r.Worksheet.Blatt
            r.Select()
        End Sub

        Public Sub Quit()
            ' Unlike Excel, which asks about unsaved workbooks while DisplayAlerts is on, this
            ' closes every open workbook without saving.
            For Each wb In Workbooks.Liste.ToList()
                wb.Close(False)
            Next
        End Sub
    End Class

    Public Class Workbooks
        Implements IEnumerable
        Private ReadOnly _app As Application
        Friend ReadOnly Liste As New List(Of Workbook)

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                ' An unknown name throws InvalidOperationException from First, and an index out of
                ' range throws ArgumentOutOfRangeException, where Excel raises a COM error.
                If TypeOf Index Is String Then Return Liste.First(Function(w) String.Equals(w.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return Liste(CInt(Index) - 1)
            End Get
        End Property

        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing, Optional Format As Object = Nothing,
                             Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing, Optional IgnoreReadOnlyRecommended As Object = Nothing,
                             Optional Origin As Object = Nothing, Optional Delimiter As Object = Nothing, Optional Editable As Object = Nothing, Optional Notify As Object = Nothing,
                             Optional Converter As Object = Nothing, Optional AddToMru As Object = Nothing, Optional Local As Object = Nothing, Optional CorruptLoad As Object = Nothing) As Workbook
            Dim wb = Liste.FirstOrDefault(Function(w) String.Equals(w.FullName, Filename, StringComparison.OrdinalIgnoreCase))
            If wb Is Nothing Then wb = New Workbook(_app, Filename) Else Liste.Remove(wb)
            Liste.Add(wb)
            Return wb
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Application As Application
        Public Property FullName As String
        Public Property Saved As Boolean = True
        Public Property CheckCompatibility As Boolean = True
        Friend ReadOnly Mappe As XLWorkbook
        Friend AktivesBlatt As IXLWorksheet

        Friend Sub New(app As Application, fileName As String)
            Application = app
            FullName = fileName
            Dim pfad = DateiPfad(fileName)
            If Not File.Exists(pfad) Then Throw New COMException("Die Datei konnte nicht gefunden werden: " & fileName)
            Mappe = New XLWorkbook(pfad)
            AktivesBlatt = If(Mappe.Worksheets.FirstOrDefault(Function(w) w.TabActive), Mappe.Worksheet(1))
        End Sub


        Public ReadOnly Property Name As String
            Get
                Return DateiName(FullName)
            End Get
        End Property

        Public ReadOnly Property Path As String
            Get
                Return Ordner(FullName)
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return New Worksheet(Me, AktivesBlatt)
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property

        Public ReadOnly Property Names As Names
            Get
                Return New Names(Me)
            End Get
        End Property

        Friend Function NamedRange(name As String) As Range
            Dim n As IXLDefinedName = Nothing
            If Not Mappe.DefinedNames.TryGetValue(name, n) Then
                For Each ws In Mappe.Worksheets
                    If ws.DefinedNames.TryGetValue(name, n) Then Exit For
                Next
            End If
            If n Is Nothing Then Return Nothing
            Dim r = n.Ranges.FirstOrDefault()
            If r Is Nothing Then Return Nothing
            Return New Range(New Worksheet(Me, r.Worksheet), r)
        End Function

        Public Sub Save()
            Mappe.SaveAs(DateiPfad(FullName))
            Saved = True
        End Sub

        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing,
                          Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing, Optional AccessMode As Object = Nothing,
                          Optional ConflictResolution As Object = Nothing, Optional AddToMru As Object = Nothing, Optional TextCodepage As Object = Nothing,
                          Optional TextVisualLayout As Object = Nothing, Optional Local As Object = Nothing)
            ' FileFormat, Password and the other arguments are ignored: unlike Excel, ClosedXML
            ' always writes an .xlsx package, whatever format or extension is asked for.
            FullName = CStr(Filename)
            Save()
        End Sub

        ''' <summary>Saves only when asked to (Excel would prompt the user otherwise).</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso Not TypeOf SaveChanges Is System.Reflection.Missing AndAlso CBool(SaveChanges) Then
                If Filename IsNot Nothing AndAlso Not TypeOf Filename Is System.Reflection.Missing Then FullName = CStr(Filename)
                Save()
            End If
            Application.Workbooks.Liste.Remove(Me)
            Mappe.Dispose()
        End Sub

        Public Sub PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing, Optional Preview As Object = Nothing,
                            Optional ActivePrinter As Object = Nothing)
            ' Unlike Excel, nothing is printed: the request is only added to Gedruckt, and From,
            ' To, Copies and Preview are ignored.
            Application.Gedruckt.Add(FullName & " -> " & CStr(ActivePrinter))
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable
        Private ReadOnly _wb As Workbook

        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _wb.Mappe.Worksheets.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                Return New Worksheet(_wb, If(TypeOf Index Is String, _wb.Mappe.Worksheet(CStr(Index)), _wb.Mappe.Worksheet(CInt(Index))))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _wb.Mappe.Worksheets.Select(Function(w) New Worksheet(_wb, w)).GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Mappe As Workbook
        Friend ReadOnly Blatt As IXLWorksheet

        Friend Sub New(wb As Workbook, blatt As IXLWorksheet)
            Mappe = wb
            Me.Blatt = blatt
        End Sub

        Public Property Name As String
            Get
                Return Blatt.Name
            End Get
            Set(value As String)
                Blatt.Name = value
                Mappe.Saved = False
            End Set
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Mappe.Application
            End Get
        End Property

        ''' <summary>A defined name of the workbook or an address such as "B2" or "A1:C3".</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim adresse = If(TypeOf Cell1 Is Range, DirectCast(Cell1, Range).Address, CStr(Cell1))
                If Cell2 IsNot Nothing Then adresse &= ":" & If(TypeOf Cell2 Is Range, DirectCast(Cell2, Range).Address, CStr(Cell2))
                If Cell2 Is Nothing Then
                    Dim r = Mappe.NamedRange(adresse)
                    If r IsNot Nothing Then Return r
                End If
                Return New Range(Me, Blatt.Range(adresse))
            End Get
        End Property

        Public ReadOnly Property Cells(RowIndex As Integer, ColumnIndex As Integer) As Range
            Get
                Return New Range(Me, Blatt.Cell(RowIndex, ColumnIndex).AsRange())
            End Get
        End Property

        Public Function Pictures(Optional Index As Object = Nothing) As Object
            Dim p As New Pictures(Me)
            If Index Is Nothing Then Return p
            Return p.Item(Index)
        End Function

        Public ReadOnly Property Shapes As Pictures
            Get
                Return New Pictures(Me)
            End Get
        End Property

        Public Sub Activate()
            Mappe.AktivesBlatt = Blatt
        End Sub
    End Class

    Public Class Range
        Implements IEnumerable
        Public ReadOnly Property Worksheet As Worksheet
        Friend ReadOnly Bereich As IXLRange

        Friend Sub New(ws As Worksheet, bereich As IXLRange)
            Worksheet = ws
            Me.Bereich = bereich
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Worksheet.Application
            End Get
        End Property

        ''' <summary>One cell gives its value; several give a 1-based two-dimensional array. Setting writes every cell.</summary>
        Public Property Value As Object
            Get
                If Bereich.Cells().Count() = 1 Then Return Wert(Bereich.FirstCell())
                ' Unlike Excel, whose array has lower bound 1, this array is 0-based with one row
                ' and one column to spare. Row 0 and column 0 stay Nothing so that indexes from 1
                ' match Excel's: for B2:C3, a(1,1) is B2 and a(2,2) is C3.
                Dim a(Bereich.RowCount(), Bereich.ColumnCount()) As Object
                For Each c In Bereich.Cells()
                    a(c.Address.RowNumber - Bereich.RangeAddress.FirstAddress.RowNumber + 1, c.Address.ColumnNumber - Bereich.RangeAddress.FirstAddress.ColumnNumber + 1) = Wert(c)
                Next
                Return a
            End Get
            Set(value As Object)
                For Each c In Bereich.Cells()
                    ' The whole value goes into each cell; an array is not spread over the cells
                    ' as Excel does.
                    If value Is Nothing OrElse TypeOf value Is DBNull Then c.Clear(XLClearOptions.Contents) Else c.Value = XLCellValue.FromObject(value)
                Next
                Worksheet.Mappe.Saved = False
            End Set
        End Property

        Public Property Value2 As Object
            Get
                ' This is the same as Value here, so dates come back as Date, where Excel's Value2
                ' gives them as serial numbers.
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                ' This gives only the first cell's text, where Excel gives Null for several cells
                ' whose texts differ.
                Return Bereich.FirstCell().GetFormattedString()
            End Get
        End Property

        Private Shared Function Wert(c As IXLCell) As Object
            Dim v = c.Value
            If v.IsBlank Then Return Nothing
            If v.IsBoolean Then Return v.GetBoolean()
            If v.IsNumber Then Return v.GetNumber()
            If v.IsDateTime Then Return v.GetDateTime()
            If v.IsTimeSpan Then Return v.GetTimeSpan()
            Return v.ToString()
        End Function

        Public ReadOnly Property Address(Optional RowAbsolute As Object = Nothing, Optional ColumnAbsolute As Object = Nothing) As String
            Get
                ' RowAbsolute and ColumnAbsolute are ignored: the address is always absolute, such
                ' as $B$2, where Excel makes each part relative whose argument is False.
                Return If(Bereich.Cells().Count() = 1, Bereich.RangeAddress.FirstAddress.ToStringFixed(), Bereich.RangeAddress.ToStringFixed())
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return Bereich.RangeAddress.FirstAddress.RowNumber
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return Bereich.RangeAddress.FirstAddress.ColumnNumber
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Bereich.Cells().Count()
            End Get
        End Property

        ''' <summary>Width in points: 7 pixels per character of column width, 0.75 points per pixel.</summary>
        Public ReadOnly Property Width As Double
            Get
                Return Enumerable.Range(Column, Bereich.ColumnCount()).Sum(Function(c) Worksheet.Blatt.Column(c).Width) * 7 * 0.75
            End Get
        End Property

        ''' <summary>The first cell whose text contains What (case ignored), or Nothing.</summary>
        Public Function Find(What As Object, Optional After As Object = Nothing, Optional LookIn As Object = Nothing, Optional LookAt As Object = Nothing,
                             Optional SearchOrder As Object = Nothing, Optional SearchDirection As Object = Nothing, Optional MatchCase As Object = Nothing) As Range
            Dim such = CStr(What)
            ' After, LookIn, LookAt, SearchOrder, SearchDirection and MatchCase are ignored, where
            ' Excel honours them. The search runs in cell order from the first cell, matches any
            ' part of the text and ignores case.
            Dim c = Bereich.Cells().FirstOrDefault(Function(z) z.GetFormattedString().IndexOf(such, StringComparison.CurrentCultureIgnoreCase) >= 0)
            Return If(c Is Nothing, Nothing, New Range(Worksheet, c.AsRange()))
        End Function

        Public Sub [Select]()
            Worksheet.Activate()
            Application.Selection = Me
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Bereich.Cells().Select(Function(c) New Range(Worksheet, c.AsRange())).GetEnumerator()
        End Function
    End Class

    Public Class Names
        Implements IEnumerable
        Private ReadOnly _wb As Workbook

        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub

        Private Function Alle() As List(Of Name)
            Return _wb.Mappe.DefinedNames.Concat(_wb.Mappe.Worksheets.SelectMany(Function(w) w.DefinedNames)).Select(Function(n) New Name(_wb, n.Name)).ToList()
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Alle().Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Name
            Get
                Dim n = If(TypeOf Index Is String, Alle().FirstOrDefault(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase)), Alle().ElementAtOrDefault(CInt(Index) - 1))
                If n Is Nothing Then Throw New COMException("Der Name ist nicht vorhanden.")
                Return n
            End Get
        End Property

        Public Function Add(Name As String, RefersTo As Object) As Name
            _wb.Mappe.DefinedNames.Add(Name, CStr(RefersTo).TrimStart("="c))
            _wb.Saved = False
            Return New Name(_wb, Name)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Alle().GetEnumerator()
        End Function
    End Class

    Public Class Name
        Private ReadOnly _wb As Workbook
        Public ReadOnly Property Name As String

        Friend Sub New(wb As Workbook, name As String)
            _wb = wb
            Me.Name = name
        End Sub

        Public ReadOnly Property RefersToRange As Range
            Get
                Return _wb.NamedRange(Name)
            End Get
        End Property
    End Class

    ''' <summary>The pictures of a sheet (Pictures and Shapes alike).</summary>
    Public Class Pictures
        Implements IEnumerable
        Private ReadOnly _ws As Worksheet

        Friend Sub New(ws As Worksheet)
            _ws = ws
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _ws.Blatt.Pictures.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Picture
            Get
                Dim p = If(TypeOf Index Is String, _ws.Blatt.Pictures.Picture(CStr(Index)), _ws.Blatt.Pictures.ElementAt(CInt(Index) - 1))
                Return New Picture(_ws, p)
            End Get
        End Property

        Public Function Insert(Filename As String, Optional Converter As Object = Nothing) As Picture
            Dim p = _ws.Blatt.AddPicture(DateiPfad(Filename))
            Dim sel = TryCast(_ws.Application.Selection, Range)
            If sel IsNot Nothing AndAlso sel.Worksheet.Blatt Is _ws.Blatt Then
                Dim z = sel.Bereich.FirstCell().Address
                p.MoveTo(CInt(Enumerable.Range(1, z.ColumnNumber - 1).Sum(Function(c) _ws.Blatt.Column(c).Width) * 7), CInt(Enumerable.Range(1, z.RowNumber - 1).Sum(Function(r) _ws.Blatt.Row(r).Height) / 0.75))
            End If
            _ws.Mappe.Saved = False
            Return New Picture(_ws, p)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _ws.Blatt.Pictures.Select(Function(p) New Picture(_ws, p)).GetEnumerator()
        End Function
    End Class

    ''' <summary>A picture on a sheet; positions and sizes in points (ClosedXML keeps pixels).</summary>
    Public Class Picture
        Private ReadOnly _ws As Worksheet
        Private ReadOnly _bild As Global.ClosedXML.Excel.Drawings.IXLPicture

        Friend Sub New(ws As Worksheet, bild As Global.ClosedXML.Excel.Drawings.IXLPicture)
            _ws = ws
            _bild = bild
        End Sub

        Public Property Name As String
            Get
                Return _bild.Name
            End Get
            Set(value As String)
                _bild.Name = value
                _ws.Mappe.Saved = False
            End Set
        End Property

        Public Property Left As Double
            Get
                Return _bild.Left * 0.75
            End Get
            Set(value As Double)
                _bild.Placement = Global.ClosedXML.Excel.Drawings.XLPicturePlacement.FreeFloating
                _bild.Left = CInt(value / 0.75)
                _ws.Mappe.Saved = False
            End Set
        End Property

        Public Property Width As Double
            Get
                Return _bild.Width * 0.75
            End Get
            Set(value As Double)
                _bild.Width = CInt(value / 0.75)
                _ws.Mappe.Saved = False
            End Set
        End Property

        Public Sub [Select]()
            _ws.Application.Selection = Me
        End Sub

        Public Sub Delete()
            _bild.Delete()
            _ws.Mappe.Saved = False
        End Sub
    End Class

End Namespace
