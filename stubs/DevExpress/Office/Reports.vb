' Stand-in for DevExpress.XtraReports (XtraReport, bands, XR controls, expression bindings, parameters, print and design tools): a report renders the text of its labels, their bound values and its parameters as lines; no layout engine.
Imports System.ComponentModel
Imports System.Data
Imports System.Globalization
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.Parameters

    Public Class Parameter
        Inherits Component
        Public Property Name As String
        Public Property Description As String
        Public Property Type As Type = GetType(String)
        Public Property Visible As Boolean = True
        ''' <summary>The value as the designer stores it, used while Value is not set.</summary>
        Public Property ValueInfo As String

        Private _value As Object
        Public Property Value As Object
            Get
                If _value Is Nothing AndAlso ValueInfo IsNot Nothing Then Return Convert.ChangeType(ValueInfo, Type, CultureInfo.InvariantCulture)
                Return _value
            End Get
            Set(value As Object)
                _value = value
            End Set
        End Property
    End Class

    Public Class ParameterCollection
        Inherits List(Of Parameter)

        ''' <summary>Nothing where the report has no parameter of that name.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Find(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum BandKind
        TopMargin
        ReportHeader
        PageHeader
        GroupHeader
        Detail
        GroupFooter
        ReportFooter
        PageFooter
        BottomMargin
    End Enum

    Public Enum LineDirection
        Horizontal
        Vertical
        Slant
        BackSlant
    End Enum

    Public Enum VerticalAnchorStyles
        None
        Top
        Bottom
        Both
    End Enum

    Public Enum XRColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum ImageSizeMode
        Normal
        StretchImage
        AutoSize
        ZoomImage
    End Enum

    Public Class StylePriority
        Public Property UseTextAlignment As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseBorders As Boolean = True
    End Class

    ''' <summary>Binds a property (here "Text") to an expression such as "[Field]" or "?Parameter".</summary>
    Public Class ExpressionBinding
        Public Property EventName As String
        Public Property PropertyName As String
        Public Property Expression As String

        Public Sub New(eventName As String, propertyName As String, expression As String)
            Me.EventName = eventName
            Me.PropertyName = propertyName
            Me.Expression = expression
        End Sub
    End Class

    Public Class XRControl
        Inherits Component
        Public Property Name As String
        Public Property Text As String = ""
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Borders As BorderSide
        Public Property BorderWidth As Single
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property LocationFloat As PointFloat
        Public Property SizeF As SizeF
        Public Property HeightF As Single
        Public Property WidthF As Single
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property CanGrow As Boolean = True
        Public Property Visible As Boolean = True
        Public Property KeepTogether As Boolean
        Public Property AnchorVertical As VerticalAnchorStyles
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property ExpressionBindings As New List(Of ExpressionBinding)
        Public ReadOnly Property Controls As New List(Of XRControl)
    End Class

    Public Class XRLabel
        Inherits XRControl
        ''' <summary>A value the program sets; shown where no expression is bound.</summary>
        Public Property Value As Object
    End Class

    Public Class XRLine
        Inherits XRControl
        Public Property LineDirection As LineDirection
        Public Property LineWidth As Single = 1
    End Class

    Public Class XRPageInfo
        Inherits XRControl
    End Class

    Public Class XRPictureBox
        Inherits XRControl
        Public Property Image As Image
        Public Property Sizing As ImageSizeMode
    End Class

    Public Class XRCrossBandControl
        Inherits XRControl
        Public Property StartBand As Band
        Public Property EndBand As Band
        Public Property StartPointFloat As PointFloat
        Public Property EndPointFloat As PointFloat
    End Class

    Public Class XRCrossBandLine
        Inherits XRCrossBandControl
    End Class

    Public Class XRCrossBandBox
        Inherits XRCrossBandControl
    End Class

    Public Class GroupField
        Public Property FieldName As String
        Public Property SortOrder As XRColumnSortOrder

        Public Sub New(fieldName As String, sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName
            Me.SortOrder = sortOrder
        End Sub
    End Class

    Public MustInherit Class Band
        Inherits XRControl
        Public MustOverride ReadOnly Property Kind As BandKind

        Friend Shared Function Neu(kind As BandKind) As Band
            Select Case kind
                Case BandKind.TopMargin : Return New TopMarginBand
                Case BandKind.ReportHeader : Return New ReportHeaderBand
                Case BandKind.PageHeader : Return New PageHeaderBand
                Case BandKind.GroupHeader : Return New GroupHeaderBand
                Case BandKind.Detail : Return New DetailBand
                Case BandKind.GroupFooter : Return New GroupFooterBand
                Case BandKind.ReportFooter : Return New ReportFooterBand
                Case BandKind.PageFooter : Return New PageFooterBand
                Case Else : Return New BottomMarginBand
            End Select
        End Function
    End Class

    Public Class TopMarginBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.TopMargin
    End Class
    Public Class BottomMarginBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.BottomMargin
    End Class
    Public Class ReportHeaderBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportHeader
    End Class
    Public Class ReportFooterBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportFooter
    End Class
    Public Class PageHeaderBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageHeader
    End Class
    Public Class PageFooterBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageFooter
    End Class
    Public Class DetailBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.Detail
    End Class
    Public Class GroupFooterBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.GroupFooter
    End Class
    Public Class GroupHeaderBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.GroupHeader
        Public ReadOnly Property GroupFields As New List(Of GroupField)
    End Class

    Public Class BandCollection
        Inherits List(Of Band)

        ''' <summary>Nothing where the report has no band of that kind.</summary>
        Default Public Overloads ReadOnly Property Item(kind As BandKind) As Band
            Get
                Return Find(Function(b) b.Kind = kind)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A report: its bands' labels are rendered as lines of text, the detail band once a data row (grouped by the
    ''' group header's fields), with "[Field]" taken from the row and "?Name" from the parameters.
    ''' </summary>
    Public Class XtraReport
        Inherits XRControl
        Implements ISupportInitialize

        Public ReadOnly Property Bands As New BandCollection
        Public ReadOnly Property Parameters As New ParameterCollection
        Public ReadOnly Property ComponentStorage As New List(Of IComponent)
        Public ReadOnly Property CrossBandControls As New List(Of XRCrossBandControl)
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property Landscape As Boolean
        Public Property Margins As New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Public Property PageHeight As Integer = 1100
        Public Property PageWidth As Integer = 850
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Public Property Version As String
        Public Property RequestParameters As Boolean = True

        ''' <summary>The rendered lines; made by CreateDocument.</summary>
        Private _zeilen As List(Of String)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub CreateDocument()
            Dim z As New List(Of String)
            Dim zeilen = Datenzeilen()
            Dim ersteZeile = zeilen.FirstOrDefault()
            For Each k In {BandKind.TopMargin, BandKind.ReportHeader, BandKind.PageHeader}
                Zeichne(Bands(k), ersteZeile, z)
            Next
            Dim kopf = TryCast(Bands(BandKind.GroupHeader), GroupHeaderBand)
            Dim felder = If(kopf Is Nothing, New List(Of GroupField), kopf.GroupFields)
            Dim letzte As String = Nothing
            For Each r In zeilen
                Dim schluessel = String.Join(vbTab, felder.Select(Function(f) Convert.ToString(Feld(r, f.FieldName))))
                If felder.Count > 0 AndAlso schluessel <> letzte Then
                    If letzte IsNot Nothing Then Zeichne(Bands(BandKind.GroupFooter), r, z)
                    Zeichne(kopf, r, z)
                    letzte = schluessel
                End If
                Zeichne(Bands(BandKind.Detail), r, z)
            Next
            If letzte IsNot Nothing Then Zeichne(Bands(BandKind.GroupFooter), zeilen.Last(), z)
            For Each k In {BandKind.ReportFooter, BandKind.PageFooter, BandKind.BottomMargin}
                Zeichne(Bands(k), ersteZeile, z)
            Next
            _zeilen = z
        End Sub

        Private Function Zeilen() As List(Of String)
            If _zeilen Is Nothing Then CreateDocument()
            Return _zeilen
        End Function

        Public Sub ExportToPdf(path As String)
            Textausgabe.SchreibePdf(Zeilen(), path)
        End Sub

        Public Sub ShowPreview()
            Textausgabe.Zeige(Zeilen(), False)
        End Sub

        Public Sub ShowPreviewDialog()
            Textausgabe.Zeige(Zeilen(), True)
        End Sub

        ''' <summary>The rows of the data source (an SqlDataSource is filled with the report's parameters), sorted by the group fields.</summary>
        Private Function Datenzeilen() As List(Of DataRow)
            Dim tabelle As DataTable = Nothing
            Dim quelle = DataSource
            If TypeOf quelle Is DataAccess.Sql.SqlDataSource Then
                Dim sql = CType(quelle, DataAccess.Sql.SqlDataSource)
                sql.FillMit(Function(n) Parameters(n)?.Value)
                quelle = sql.Daten
            End If
            If TypeOf quelle Is DataSet Then
                Dim ds = CType(quelle, DataSet)
                tabelle = If(Not String.IsNullOrEmpty(DataMember) AndAlso ds.Tables.Contains(DataMember), ds.Tables(DataMember), If(ds.Tables.Count > 0, ds.Tables(0), Nothing))
            ElseIf TypeOf quelle Is DataTable Then
                tabelle = CType(quelle, DataTable)
            ElseIf TypeOf quelle Is DataView Then
                tabelle = CType(quelle, DataView).ToTable()
            End If
            If tabelle Is Nothing Then Return New List(Of DataRow) From {Nothing}
            Dim kopf = TryCast(Bands(BandKind.GroupHeader), GroupHeaderBand)
            Dim sicht As New DataView(tabelle)
            If kopf IsNot Nothing Then
                sicht.Sort = String.Join(", ", kopf.GroupFields.Where(Function(f) tabelle.Columns.Contains(f.FieldName) AndAlso f.SortOrder <> XRColumnSortOrder.None).
                                         Select(Function(f) "[" & f.FieldName & "]" & If(f.SortOrder = XRColumnSortOrder.Descending, " DESC", "")))
            End If
            Return sicht.Cast(Of DataRowView).Select(Function(v) v.Row).ToList()
        End Function

        Private Shared Function Feld(r As DataRow, name As String) As Object
            If r Is Nothing OrElse Not r.Table.Columns.Contains(name) OrElse r.IsNull(name) Then Return Nothing
            Return r(name)
        End Function

        Private Sub Zeichne(band As Band, r As DataRow, z As List(Of String))
            If band Is Nothing OrElse Not band.Visible Then Return
            Dim texte As New List(Of String)
            For Each c In band.Controls.Where(Function(x) x.Visible).OrderBy(Function(x) x.LocationFloat.Y).ThenBy(Function(x) x.LocationFloat.X)
                Dim b = c.ExpressionBindings.FirstOrDefault(Function(x) x.PropertyName = "Text")
                Dim text As String
                If b IsNot Nothing Then
                    text = Convert.ToString(New Ausdruck(b.Expression, Function(n) Feld(r, n), Function(n) Parameters(n)?.Value).Wert())
                ElseIf TypeOf c Is XRLabel AndAlso CType(c, XRLabel).Value IsNot Nothing Then
                    text = Convert.ToString(CType(c, XRLabel).Value)
                Else
                    text = c.Text
                End If
                If Not String.IsNullOrWhiteSpace(text) Then texte.Add(text.Trim())
            Next
            If texte.Count > 0 Then z.Add(String.Join("  ", texte))
        End Sub

        ''' <summary>Loads bands, labels and parameters from a file written by SaveLayoutToXml.</summary>
        Public Sub LoadLayoutFromXml(fileName As String)
            Dim x = XElement.Load(fileName)
            Bands.Clear()
            Parameters.Clear()
            DataMember = If(x.@DataMember, DataMember)
            For Each p In x.Elements("Parameter")
                Parameters.Add(New Parameter With {.Name = p.@Name, .Description = p.@Description, .ValueInfo = p.@Value})
            Next
            For Each b In x.Elements("Band")
                Dim neu = Band.Neu(CType([Enum].Parse(GetType(BandKind), b.@Kind), BandKind))
                For Each c In b.Elements("Label")
                    Dim l As New XRLabel With {.Name = c.@Name, .Text = c.@Text, .LocationFloat = New PointFloat(CSng(Val(c.@X)), CSng(Val(c.@Y)))}
                    If c.@Expression IsNot Nothing Then l.ExpressionBindings.Add(New ExpressionBinding("BeforePrint", "Text", c.@Expression))
                    neu.Controls.Add(l)
                Next
                Bands.Add(neu)
            Next
        End Sub

        Public Sub SaveLayoutToXml(fileName As String)
            Dim x = <Report DataMember=<%= DataMember %>>
                        <%= From p In Parameters Select <Parameter Name=<%= p.Name %> Description=<%= p.Description %> Value=<%= Convert.ToString(p.Value, CultureInfo.InvariantCulture) %>/> %>
                        <%= From b In Bands Select <Band Kind=<%= b.Kind.ToString() %>>
                                                       <%= From c In b.Controls.OfType(Of XRLabel)() Select
                                                           <Label Name=<%= c.Name %> Text=<%= c.Text %> X=<%= c.LocationFloat.X.ToString(CultureInfo.InvariantCulture) %> Y=<%= c.LocationFloat.Y.ToString(CultureInfo.InvariantCulture) %>
                                                               Expression=<%= c.ExpressionBindings.FirstOrDefault(Function(e) e.PropertyName = "Text")?.Expression %>/> %>
                                                   </Band> %>
                    </Report>
            x.Save(fileName)
        End Sub
    End Class

    ''' <summary>Shows, prints or previews a report.</summary>
    Public Class ReportPrintTool
        Private ReadOnly _report As XtraReport

        Public Sub New(report As XtraReport)
            _report = report
        End Sub

        Public Sub ShowPreview()
            _report.ShowPreview()
        End Sub

        Public Sub ShowPreviewDialog()
            _report.ShowPreviewDialog()
        End Sub

        ''' <summary>No printer in the stand-in: the document is made, nothing is sent.</summary>
        Public Sub Print(Optional printerName As String = Nothing)
            _report.CreateDocument()
        End Sub
    End Class

    ''' <summary>The report designer; the stand-in shows the rendered report instead.</summary>
    Public Class ReportDesignTool
        Implements IDisposable
        Private ReadOnly _report As XtraReport

        Public Sub New(report As XtraReport)
            _report = report
        End Sub

        Public Sub ShowRibbonDesignerDialog()
            _report.ShowPreviewDialog()
        End Sub

        Public Sub ShowDesignerDialog()
            _report.ShowPreviewDialog()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' The expressions the bindings use: [Field], ?Parameter, 'text', numbers, = &lt;&gt; &lt; &gt; &lt;= &gt;= + and or not,
    ''' Iif, IsNull, IsNullOrEmpty, FormatString, Replace, Now, Today.
    ''' </summary>
    Friend Class Ausdruck
        Private ReadOnly _t As String
        Private _p As Integer
        Private ReadOnly _feld As Func(Of String, Object)
        Private ReadOnly _param As Func(Of String, Object)

        Friend Sub New(text As String, feld As Func(Of String, Object), param As Func(Of String, Object))
            _t = text.Trim()
            _feld = feld
            _param = param
        End Sub

        Friend Function Wert() As Object
            _p = 0
            Return Oder()
        End Function

        Private Sub Leer()
            While _p < _t.Length AndAlso Char.IsWhiteSpace(_t(_p))
                _p += 1
            End While
        End Sub

        Private Function Nimm(s As String) As Boolean
            Leer()
            If String.Compare(_t, _p, s, 0, s.Length, StringComparison.OrdinalIgnoreCase) <> 0 Then Return False
            If Char.IsLetter(s(0)) AndAlso _p + s.Length < _t.Length AndAlso Char.IsLetterOrDigit(_t(_p + s.Length)) Then Return False
            _p += s.Length
            Return True
        End Function

        Private Function Oder() As Object
            Dim a = Und()
            While Nimm("or")
                Dim b = Und()
                a = CBool(a) OrElse CBool(b)
            End While
            Return a
        End Function

        Private Function Und() As Object
            Dim a = Vergleich()
            While Nimm("and")
                Dim b = Vergleich()
                a = CBool(a) AndAlso CBool(b)
            End While
            Return a
        End Function

        Private Function Vergleich() As Object
            Dim a = Summe()
            For Each op In {"<>", "<=", ">=", "==", "=", "<", ">"}
                If Nimm(op) Then
                    Dim b = Summe()
                    Dim c As Integer
                    If IsNumeric(a) AndAlso IsNumeric(b) Then
                        c = CDbl(a).CompareTo(CDbl(b))
                    Else
                        c = String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.Ordinal)
                    End If
                    Select Case op
                        Case "<>" : Return c <> 0
                        Case "<=" : Return c <= 0
                        Case ">=" : Return c >= 0
                        Case "<" : Return c < 0
                        Case ">" : Return c > 0
                        Case Else : Return c = 0
                    End Select
                End If
            Next
            Return a
        End Function

        Private Function Summe() As Object
            Dim a = Einzeln()
            While Nimm("+")
                Dim b = Einzeln()
                a = If(IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String, CDbl(a) + CDbl(b), CObj(Convert.ToString(a) & Convert.ToString(b)))
            End While
            Return a
        End Function

        Private Function Einzeln() As Object
            Leer()
            If Nimm("(") Then
                Dim v = Oder()
                Nimm(")")
                Return v
            End If
            If Nimm("not") Then Return Not CBool(Einzeln())
            Dim c = _t(_p)
            If c = "["c Then
                Dim ende = _t.IndexOf("]"c, _p)
                Dim name = _t.Substring(_p + 1, ende - _p - 1)
                _p = ende + 1
                Return _feld(name)
            End If
            If c = "'"c Then
                Dim sb As New Text.StringBuilder
                _p += 1
                While _p < _t.Length
                    If _t(_p) = "'"c Then
                        If _p + 1 < _t.Length AndAlso _t(_p + 1) = "'"c Then
                            sb.Append("'"c) : _p += 2 : Continue While
                        End If
                        _p += 1 : Exit While
                    End If
                    sb.Append(_t(_p)) : _p += 1
                End While
                Return sb.ToString()
            End If
            Dim start = If(c = "?"c, _p + 1, _p)
            _p = start
            While _p < _t.Length AndAlso (Char.IsLetterOrDigit(_t(_p)) OrElse _t(_p) = "_"c OrElse _t(_p) = "."c)
                _p += 1
            End While
            Dim wort = _t.Substring(start, _p - start)
            If c = "?"c Then Return _param(wort)
            If wort.Length > 0 AndAlso Char.IsDigit(wort(0)) Then Return Double.Parse(wort, CultureInfo.InvariantCulture)
            Dim args As New List(Of Object)
            If Nimm("(") Then
                If Not Nimm(")") Then
                    Do
                        args.Add(Oder())
                    Loop While Nimm(",")
                    Nimm(")")
                End If
            End If
            Select Case wort.ToLowerInvariant()
                Case "true" : Return True
                Case "false" : Return False
                Case "iif"
                    For i = 0 To args.Count - 2 Step 2
                        If CBool(args(i)) Then Return args(i + 1)
                    Next
                    Return args.Last()
                Case "isnull" : Return If(args.Count = 2, If(args(0), args(1)), CObj(args(0) Is Nothing))
                Case "isnullorempty" : Return String.IsNullOrEmpty(Convert.ToString(args(0)))
                Case "formatstring" : Return String.Format(CultureInfo.CurrentCulture, Convert.ToString(args(0)), args.Skip(1).ToArray())
                Case "replace" : Return Convert.ToString(args(0)).Replace(Convert.ToString(args(1)), Convert.ToString(args(2)))
                Case "now" : Return DateTime.Now
                Case "today" : Return DateTime.Today
            End Select
            Throw New FormatException("Unknown function in expression: " & _t)
        End Function
    End Class

End Namespace
