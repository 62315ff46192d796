' Stand-in for DevExpress.Spreadsheet (workbook, worksheets, cells, ranges, defined names): loading and saving .xlsx is handed on to ClosedXML.
Imports ClosedXML.Excel

Namespace DevExpress.Spreadsheet

    Public Interface IWorkbook
        ReadOnly Property Worksheets As WorksheetCollection
        ReadOnly Property DefinedNames As DefinedNameCollection
        Function Range(reference As String) As CellRange
        Function LoadDocument(fileName As String) As Boolean
        Sub SaveDocument(fileName As String)
        Sub BeginUpdate()
        Sub EndUpdate()
        Sub Print(settings As System.Drawing.Printing.PrinterSettings)
    End Interface

    ''' <summary>A workbook kept in a ClosedXML workbook; a new one has one empty sheet.</summary>
    Public Class Workbook
        Implements IWorkbook, IDisposable

        Friend Book As XLWorkbook
        ' Told when a cell of the workbook gets a value (the control it belongs to counts itself modified).
        Friend Geaendert As Action
        ' The workbooks by their ClosedXML book, so a cell written through any range finds its workbook.
        Private Shared ReadOnly Buecher As New Runtime.CompilerServices.ConditionalWeakTable(Of IXLWorkbook, Workbook)

        Public Sub New()
            Book = New XLWorkbook()
            Book.AddWorksheet("Sheet1")
            Buecher.Add(Book, Me)
        End Sub

        Friend Shared Sub ZelleGeaendert(range As IXLRange)
            Dim wb As Workbook = Nothing
            If Buecher.TryGetValue(range.Worksheet.Workbook, wb) Then wb.Geaendert?.Invoke()
        End Sub

        Public ReadOnly Property Worksheets As WorksheetCollection Implements IWorkbook.Worksheets
            Get
                Return New WorksheetCollection(Me)
            End Get
        End Property

        Public ReadOnly Property DefinedNames As DefinedNameCollection Implements IWorkbook.DefinedNames
            Get
                Return New DefinedNameCollection(Book.DefinedNames, Nothing)
            End Get
        End Property

        ''' <summary>A defined name or a reference "Sheet!A1:B2"; without a sheet, the active sheet.</summary>
        Public Function Range(reference As String) As CellRange Implements IWorkbook.Range
            If Book.DefinedNames.Contains(reference) Then Return New CellRange(Book.DefinedName(reference).Ranges.First())
            If reference.Contains("!") Then
                Dim teile = reference.Split("!"c)
                Return New CellRange(Book.Worksheet(teile(0).Trim("'"c)).Range(teile(1)))
            End If
            Return Worksheets.ActiveWorksheet.Range(reference)
        End Function

        ''' <summary>
        ''' This always returns True here. A file that ClosedXML cannot read throws from the
        ''' XLWorkbook constructor before Book is replaced, so the old book stays loaded and
        ''' registered. In DevExpress the returned value reports whether the document was loaded.
        ''' </summary>
        Public Function LoadDocument(fileName As String) As Boolean Implements IWorkbook.LoadDocument
            Dim alt = Book
            Book = New XLWorkbook(fileName)
            Buecher.Add(Book, Me)
            alt.Dispose()
            Return True
        End Function

        Public Sub SaveDocument(fileName As String) Implements IWorkbook.SaveDocument
            Book.SaveAs(fileName)
        End Sub

        ''' <summary>
        ''' BeginUpdate and EndUpdate are empty in this stub, so nothing is batched and every cell
        ''' write through CellRange calls ZelleGeaendert at once. In DevExpress, BeginUpdate holds
        ''' back document updates until the matching EndUpdate call.
        ''' </summary>
        Public Sub BeginUpdate() Implements IWorkbook.BeginUpdate
        End Sub

        Public Sub EndUpdate() Implements IWorkbook.EndUpdate
        End Sub

        ''' <summary>No printer in the stand-in: nothing is sent.</summary>
        Public Sub Print(settings As System.Drawing.Printing.PrinterSettings) Implements IWorkbook.Print
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Book.Dispose()
        End Sub
    End Class

    Public Class WorksheetCollection
        Implements IEnumerable(Of Worksheet)
        Private ReadOnly _book As Workbook

        Friend Sub New(book As Workbook)
            _book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _book.Book.Worksheets.Count
            End Get
        End Property

        ''' <summary>Zero-based index.</summary>
        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                Return New Worksheet(_book.Book.Worksheet(index + 1))
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Worksheet
            Get
                Return New Worksheet(_book.Book.Worksheet(name))
            End Get
        End Property

        Public Property ActiveWorksheet As Worksheet
            Get
                Dim aktiv = _book.Book.Worksheets.FirstOrDefault(Function(w) w.TabActive)
                Return New Worksheet(If(aktiv, _book.Book.Worksheet(1)))
            End Get
            Set(value As Worksheet)
                For Each w In _book.Book.Worksheets
                    w.TabActive = (w.Name = value.Name)
                Next
            End Set
        End Property

        Public Function Add(Optional name As String = Nothing) As Worksheet
            Return New Worksheet(If(name Is Nothing, _book.Book.AddWorksheet(), _book.Book.AddWorksheet(name)))
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return _book.Book.Worksheets.Select(Function(w) New Worksheet(w)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Sheet As IXLWorksheet

        Friend Sub New(sheet As IXLWorksheet)
            Me.Sheet = sheet
        End Sub

        Public Property Name As String
            Get
                Return Sheet.Name
            End Get
            Set(value As String)
                Sheet.Name = value
            End Set
        End Property

        Public ReadOnly Property Cells As CellCollection
            Get
                Return New CellCollection(Sheet)
            End Get
        End Property

        ''' <summary>A1 reference, range "A1:C3" or a defined name.</summary>
        Default Public ReadOnly Property Item(reference As String) As CellRange
            Get
                Return Range(reference)
            End Get
        End Property

        Public Function Range(reference As String) As CellRange
            Dim name As IXLDefinedName = Nothing
            If Sheet.DefinedNames.TryGetValue(reference, name) OrElse Sheet.Workbook.DefinedNames.TryGetValue(reference, name) Then
                Return New CellRange(name.Ranges.First())
            End If
            Return New CellRange(Sheet.Range(reference))
        End Function

        Public ReadOnly Property DefinedNames As DefinedNameCollection
            Get
                Return New DefinedNameCollection(Sheet.DefinedNames, Sheet)
            End Get
        End Property

        Public ReadOnly Property Pictures As New PictureCollection(Me)
    End Class

    Public Class Picture
        Friend ReadOnly Bild As Drawings.IXLPicture

        Friend Sub New(bild As Drawings.IXLPicture)
            Me.Bild = bild
        End Sub

        Public Property Name As String
            Get
                Return Bild.Name
            End Get
            Set(value As String)
                Bild.Name = value
            End Set
        End Property

        Public Sub Delete()
            Bild.Delete()
        End Sub
    End Class

    Public Class PictureCollection
        Implements IEnumerable(Of Picture)
        Private ReadOnly _blatt As Worksheet

        Friend Sub New(blatt As Worksheet)
            _blatt = blatt
        End Sub

        ''' <summary>Inserts the image file with its top left corner at the range's first cell.</summary>
        Public Function AddPicture(fileName As String, range As CellRange) As Picture
            Return New Picture(_blatt.Sheet.AddPicture(fileName).MoveTo(range.XlRange.FirstCell()))
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Picture) Implements IEnumerable(Of Picture).GetEnumerator
            Return _blatt.Sheet.Pictures.Select(Function(b) New Picture(b)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>Cells by zero-based row and column, or by A1 reference.</summary>
    Public Class CellCollection
        Private ReadOnly _sheet As IXLWorksheet

        Friend Sub New(sheet As IXLWorksheet)
            _sheet = sheet
        End Sub

        Default Public ReadOnly Property Item(rowIndex As Integer, columnIndex As Integer) As Cell
            Get
                Return New Cell(_sheet.Range(rowIndex + 1, columnIndex + 1, rowIndex + 1, columnIndex + 1))
            End Get
        End Property

        Default Public ReadOnly Property Item(reference As String) As Cell
            Get
                Return New Cell(_sheet.Range(reference))
            End Get
        End Property
    End Class

    Public Class CellRange
        Friend ReadOnly XlRange As IXLRange

        Friend Sub New(range As IXLRange)
            XlRange = range
        End Sub

        Private ReadOnly Property Erste As IXLCell
            Get
                Return XlRange.FirstCell()
            End Get
        End Property

        ''' <summary>Reading gives the first cell's value; writing fills every cell of the range.</summary>
        Public Property Value As CellValue
            Get
                Return New CellValue(Erste.Value)
            End Get
            Set(value As CellValue)
                XlRange.Value = If(value Is Nothing, Blank.Value, value.Wert)
                Workbook.ZelleGeaendert(XlRange)
            End Set
        End Property

        Public Property Formula As String
            Get
                Return If(Erste.HasFormula, "=" & Erste.FormulaA1, "")
            End Get
            Set(value As String)
                XlRange.FormulaA1 = value.TrimStart("="c)
                Workbook.ZelleGeaendert(XlRange)
            End Set
        End Property

        Public ReadOnly Property DisplayText As String
            Get
                Return Erste.GetFormattedString()
            End Get
        End Property

        Public ReadOnly Property TopRowIndex As Integer
            Get
                Return XlRange.RangeAddress.FirstAddress.RowNumber - 1
            End Get
        End Property

        Public ReadOnly Property LeftColumnIndex As Integer
            Get
                Return XlRange.RangeAddress.FirstAddress.ColumnNumber - 1
            End Get
        End Property

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return New Worksheet(XlRange.Worksheet)
            End Get
        End Property

        Public Function GetReferenceA1() As String
            Return XlRange.RangeAddress.ToStringRelative()
        End Function

        Public Sub Clear()
            XlRange.Clear()
            Workbook.ZelleGeaendert(XlRange)
        End Sub
    End Class

    Public Class Cell
        Inherits CellRange

        Friend Sub New(range As IXLRange)
            MyBase.New(range)
        End Sub

        Public ReadOnly Property RowIndex As Integer
            Get
                Return TopRowIndex
            End Get
        End Property

        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return LeftColumnIndex
            End Get
        End Property
    End Class

    ''' <summary>A cell value; converts from text, numbers, dates and booleans.</summary>
    Public Class CellValue
        Friend ReadOnly Wert As XLCellValue

        Friend Sub New(wert As XLCellValue)
            Me.Wert = wert
        End Sub

        Public Shared ReadOnly Empty As New CellValue(Blank.Value)

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return Wert.IsBlank OrElse (Wert.IsText AndAlso Wert.GetText() = "")
            End Get
        End Property

        Public ReadOnly Property IsText As Boolean
            Get
                Return Wert.IsText
            End Get
        End Property

        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return Wert.IsNumber
            End Get
        End Property

        Public ReadOnly Property TextValue As String
            Get
                Return If(Wert.IsText, Wert.GetText(), Nothing)
            End Get
        End Property

        Public ReadOnly Property NumericValue As Double
            Get
                Return If(Wert.IsNumber, Wert.GetNumber(), 0)
            End Get
        End Property

        Public ReadOnly Property DateTimeValue As DateTime
            Get
                Return If(Wert.IsDateTime, Wert.GetDateTime(), If(Wert.IsNumber, DateTime.FromOADate(Wert.GetNumber()), DateTime.MinValue))
            End Get
        End Property

        Public ReadOnly Property BooleanValue As Boolean
            Get
                Return Wert.IsBoolean AndAlso Wert.GetBoolean()
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Wert.ToString()
        End Function

        Public Shared Function FromObject(value As Object) As CellValue
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Empty
            Return New CellValue(XLCellValue.FromObject(value))
        End Function

        Public Shared Widening Operator CType(value As String) As CellValue
            Return New CellValue(If(value, ""))
        End Operator

        Public Shared Widening Operator CType(value As Double) As CellValue
            Return New CellValue(value)
        End Operator

        Public Shared Widening Operator CType(value As DateTime) As CellValue
            Return New CellValue(value)
        End Operator

        Public Shared Widening Operator CType(value As Boolean) As CellValue
            Return New CellValue(value)
        End Operator
    End Class

    Public Class DefinedName
        Friend ReadOnly XlName As IXLDefinedName

        Friend Sub New(name As IXLDefinedName)
            XlName = name
        End Sub

        Public Property Name As String
            Get
                Return XlName.Name
            End Get
            Set(value As String)
                XlName.Name = value
            End Set
        End Property

        ''' <summary>The formula of the name, e.g. "=Tabelle1!$B$2".</summary>
        Public Property RefersTo As String
            Get
                Return "=" & XlName.RefersTo
            End Get
            Set(value As String)
                XlName.RefersTo = value.TrimStart("="c)
            End Set
        End Property

        Public ReadOnly Property Range As CellRange
            Get
                Return If(XlName.Ranges.Count = 0, Nothing, New CellRange(XlName.Ranges.First()))
            End Get
        End Property
    End Class

    Public Class DefinedNameCollection
        Implements IEnumerable(Of DefinedName)
        Private ReadOnly _names As IXLDefinedNames
        Private ReadOnly _sheet As IXLWorksheet

        Friend Sub New(names As IXLDefinedNames, sheet As IXLWorksheet)
            _names = names
            _sheet = sheet
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _names.Count()
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As DefinedName
            Get
                Return New DefinedName(_names.ElementAt(index))
            End Get
        End Property

        ''' <summary>Nothing where no name of that text exists.</summary>
        Public Function GetDefinedName(name As String) As DefinedName
            Dim gefunden As IXLDefinedName = Nothing
            Return If(_names.TryGetValue(name, gefunden), New DefinedName(gefunden), Nothing)
        End Function

        Public Function Contains(name As String) As Boolean
            Return _names.Contains(name)
        End Function

        ''' <summary>refersTo is a reference such as "Tabelle1!$B$2" (with or without "=").</summary>
        Public Function Add(name As String, refersTo As String) As DefinedName
            Return New DefinedName(_names.Add(name, refersTo.TrimStart("="c)))
        End Function

        Public Function Remove(name As String) As Boolean
            If Not _names.Contains(name) Then Return False
            _names.Delete(name)
            Return True
        End Function

        Public Function GetEnumerator() As IEnumerator(Of DefinedName) Implements IEnumerable(Of DefinedName).GetEnumerator
            Return _names.Select(Function(n) New DefinedName(n)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
