' Stand-in for Microsoft Word (a host): Application, Documents and Document as TELTANOR drives them,
' early- and late-bound; CreateObject("Word.Application") finds the class through its ProgId.
Imports System.IO
Imports Microsoft.Office.Core
Imports System.Runtime.InteropServices
Imports System.Xml.Linq
Imports DocumentFormat.OpenXml.Packaging

Namespace Microsoft.Office.Interop.Word

    Public Delegate Sub ApplicationEvents4_DocumentBeforeSaveEventHandler(Doc As Document, ByRef SaveAsUI As Boolean, ByRef Cancel As Boolean)
    Public Delegate Sub ApplicationEvents4_DocumentBeforeCloseEventHandler(Doc As Document, ByRef Cancel As Boolean)

    <ProgId("Word.Application")>
    Public Class Application
        Public Event DocumentBeforeSave As ApplicationEvents4_DocumentBeforeSaveEventHandler
        Public Event DocumentBeforeClose As ApplicationEvents4_DocumentBeforeCloseEventHandler

        Public ReadOnly Property Documents As Documents
        ''' <summary>
        ''' Visible, ScreenUpdating, WindowState and DisplayAlerts are only stored; this stub shows
        ''' no window and asks nothing.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property ScreenUpdating As Boolean = True
        Public Property WindowState As WdWindowState
        Public Property DisplayAlerts As Integer
        ''' <summary>
        ''' This starts empty, where Word reports the current printer; setting it only changes what
        ''' PrintOut records.
        ''' </summary>
        Public Property ActivePrinter As String = ""
        ''' <summary>What PrintOut was asked to print: the document's full name and the printer.</summary>
        Public ReadOnly Property Gedruckt As New List(Of String)

        Public Sub New()
            Documents = New Documents(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property ActiveDocument As Document
            Get
                If Documents.Count = 0 Then Throw New COMException("Dieser Befehl ist nicht verfügbar, weil kein Dokument geöffnet ist.")
                Return Documents.Aktiv
            End Get
        End Property

        Public ReadOnly Property ActiveWindow As Window
            Get
                Return ActiveDocument.ActiveWindow
            End Get
        End Property

        Public Sub PrintOut(Optional Background As Object = Nothing, Optional Append As Object = Nothing, Optional Range As Object = Nothing, Optional OutputFileName As Object = Nothing)
            ActiveDocument.PrintOut()
        End Sub

        Public Sub Quit(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
            For Each d In Documents.Liste.ToList()
                d.Close(SaveChanges)
            Next
        End Sub

        Friend Function VorSpeichern(doc As Document) As Boolean
            Dim saveAsUI As Boolean = False, cancel As Boolean = False
            RaiseEvent DocumentBeforeSave(doc, saveAsUI, cancel)
            Return Not cancel
        End Function

        Friend Function VorSchliessen(doc As Document) As Boolean
            Dim cancel As Boolean = False
            RaiseEvent DocumentBeforeClose(doc, cancel)
            Return Not cancel
        End Function
    End Class

    Public Class Documents
        Implements IEnumerable
        Private ReadOnly _app As Application
        Friend ReadOnly Liste As New List(Of Document)

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Friend ReadOnly Property Aktiv As Document
            Get
                Return Liste.Last()
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Document
            Get
                If TypeOf Index Is String Then Return Liste.First(Function(d) String.Equals(d.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) OrElse String.Equals(d.FullName, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Return Liste(CInt(Index) - 1)
            End Get
        End Property

        ''' <summary>Opens the file (or activates it when it is already open) and makes it the active document.</summary>
        Public Function Open(FileName As Object, Optional ConfirmConversions As Object = Nothing, Optional [ReadOnly] As Object = Nothing, Optional AddToRecentFiles As Object = Nothing,
                             Optional PasswordDocument As Object = Nothing, Optional PasswordTemplate As Object = Nothing, Optional Revert As Object = Nothing,
                             Optional WritePasswordDocument As Object = Nothing, Optional WritePasswordTemplate As Object = Nothing, Optional Format As Object = Nothing,
                             Optional Encoding As Object = Nothing, Optional Visible As Object = Nothing, Optional OpenAndRepair As Object = Nothing,
                             Optional DocumentDirection As Object = Nothing, Optional NoEncodingDialog As Object = Nothing, Optional XMLTransform As Object = Nothing) As Document
            Dim name = CStr(FileName)
            Dim doc = Liste.FirstOrDefault(Function(d) String.Equals(d.FullName, name, StringComparison.OrdinalIgnoreCase))
            If doc Is Nothing Then
                doc = New Document(_app, name)
            Else
                Liste.Remove(doc)
            End If
            Liste.Add(doc)
            Return doc
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToList().GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' A document opened from a file. A .docx keeps its body, headers and footers as XML; Save/SaveAs
    ''' write the original package back with the edited parts. Other formats are kept byte for byte.
    ''' </summary>
    Public Class Document
        Public ReadOnly Property Application As Application
        Public Property FullName As String
        Public Property Saved As Boolean = True
        Public ReadOnly Property ProtectionType As WdProtectionType = WdProtectionType.wdNoProtection
        Public ReadOnly Property ActiveWindow As Window
        Public ReadOnly Property InlineShapes As New InlineShapes
        Public ReadOnly Property Fields As New Fields

        Private _inhalt As Byte()
        Private _haupt As XDocument
        Private ReadOnly _teile As New Dictionary(Of String, XDocument)
        Private _body As Textteil
        Private ReadOnly _kopfFuss As New Dictionary(Of String, Textteil)
        Private _kennwort As String
        Private _imEreignis As Boolean
        Private _geschlossen As Boolean

        Friend Sub New(app As Application, fileName As String)
            Application = app
            FullName = fileName
            Dim pfad = DateiPfad(fileName)
            If Not File.Exists(pfad) Then Throw New COMException("Die Datei konnte nicht gefunden werden: " & fileName)
            _inhalt = File.ReadAllBytes(pfad)
            If IstOpenXml() Then
                Using ms As New MemoryStream(_inhalt), wd = WordprocessingDocument.Open(ms, False)
                    Dim main = wd.MainDocumentPart
                    _haupt = Laden(main)
                    For Each p As OpenXmlPart In main.HeaderParts.Cast(Of OpenXmlPart).Concat(main.FooterParts)
                        _teile(main.GetIdOfPart(p)) = Laden(p)
                    Next
                End Using
            Else
                ' Any other format gets an empty body here, so Range, Content, Tables and
                ' Bookmarks find nothing in it, where Word shows the file's content.
                _haupt = New XDocument(New XElement(Textteil.W + "document", New XElement(Textteil.W + "body")))
            End If
            _body = New Textteil(_haupt.Root.Element(Textteil.W + "body"), Me)
            ActiveWindow = New Window(_body)
        End Sub

        Private Shared Function Laden(p As OpenXmlPart) As XDocument
            Using s = p.GetStream(FileMode.Open, FileAccess.Read)
                Return XDocument.Load(s)
            End Using
        End Function

        Private Function IstOpenXml() As Boolean
            Return {".docx", ".docm", ".dotx", ".dotm"}.Contains(System.IO.Path.GetExtension(DateiPfad(FullName)).ToLowerInvariant())
        End Function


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

        Public Function Range(Optional Start As Object = Nothing, Optional [End] As Object = Nothing) As Range
            Return New Range(_body, If(Start Is Nothing, 0, CInt(Start)), If([End] Is Nothing, _body.Text.Length, CInt([End])))
        End Function

        Public ReadOnly Property Content As Range
            Get
                Return Range()
            End Get
        End Property

        Public ReadOnly Property Tables As Tables
            Get
                Return New Tables(_body, _body.Tabellen.Where(Function(t) t.Tiefe = 0).ToList())
            End Get
        End Property

        Public ReadOnly Property Bookmarks As Bookmarks
            Get
                Return New Bookmarks({_body}.Concat(_kopfFuss.Values).ToList())
            End Get
        End Property

        Public ReadOnly Property Sections As Sections
            Get
                Dim liste = _haupt.Descendants(Textteil.W + "sectPr").Select(Function(s) New Section(Me, s)).ToList()
                Return New Sections(liste)
            End Get
        End Property

        ''' <summary>The story of a header or footer part named by its relationship id.</summary>
        Friend Function KopfFuss(id As String) As Textteil
            If id Is Nothing OrElse Not _teile.ContainsKey(id) Then Return Nothing
            If Not _kopfFuss.ContainsKey(id) Then _kopfFuss(id) = New Textteil(_teile(id).Root, Me)
            Return _kopfFuss(id)
        End Function

        Public Sub Protect(Type As WdProtectionType, Optional NoReset As Object = Nothing, Optional Password As Object = Nothing, Optional UseIRM As Object = Nothing, Optional EnforceStyleLock As Object = Nothing)
            If Type = WdProtectionType.wdNoProtection Then Return
            ' The protection is only recorded: unlike in Word, it is not written into the saved
            ' file.
            _ProtectionType = Type
            _kennwort = If(Password Is Nothing, "", CStr(Password))
        End Sub

        Public Sub Unprotect(Optional Password As Object = Nothing)
            If ProtectionType = WdProtectionType.wdNoProtection Then Return
            If Not String.IsNullOrEmpty(_kennwort) AndAlso CStr(Password) <> _kennwort Then Throw New COMException("Das Kennwort ist falsch.")
            _ProtectionType = WdProtectionType.wdNoProtection
        End Sub

        Public Sub Activate()
            Application.Documents.Liste.Remove(Me)
            Application.Documents.Liste.Add(Me)
        End Sub

        Public Sub Save()
            SaveAs2(FullName)
        End Sub

        Public Sub SaveAs(Optional FileName As Object = Nothing, Optional FileFormat As Object = Nothing, Optional LockComments As Object = Nothing, Optional Password As Object = Nothing,
                          Optional AddToRecentFiles As Object = Nothing, Optional WritePassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing,
                          Optional EmbedTrueTypeFonts As Object = Nothing, Optional SaveNativePictureFormat As Object = Nothing, Optional SaveFormsData As Object = Nothing,
                          Optional SaveAsAOCELetter As Object = Nothing)
            SaveAs2(FileName)
        End Sub

        ''' <summary>Raises DocumentBeforeSave (not again while a handler runs), then writes the file.</summary>
        Public Sub SaveAs2(Optional FileName As Object = Nothing, Optional FileFormat As Object = Nothing, Optional LockComments As Object = Nothing, Optional Password As Object = Nothing,
                           Optional AddToRecentFiles As Object = Nothing, Optional WritePassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing,
                           Optional EmbedTrueTypeFonts As Object = Nothing, Optional SaveNativePictureFormat As Object = Nothing, Optional SaveFormsData As Object = Nothing,
                           Optional SaveAsAOCELetter As Object = Nothing, Optional Encoding As Object = Nothing, Optional InsertLineBreaks As Object = Nothing,
                           Optional AllowSubstitutions As Object = Nothing, Optional LineEnding As Object = Nothing, Optional AddBiDiMarks As Object = Nothing,
                           Optional CompatibilityMode As Object = Nothing)
            Dim ziel = If(FileName Is Nothing OrElse TypeOf FileName Is System.Reflection.Missing, FullName, CStr(FileName))
            If Not _imEreignis Then
                _imEreignis = True
                Try
                    If Not Application.VorSpeichern(Me) Then Return
                Finally
                    _imEreignis = False
                End Try
            End If
            ' FileFormat is ignored, in SaveAs as well. Unlike Word, which converts (to PDF for
            ' wdFormatPDF, for example), this writes the opened file's bytes and, for a Word XML
            ' package, its edited parts, whatever the target's extension.
            Schreiben(ziel)
            FullName = ziel
            Saved = True
        End Sub

        Private Sub Schreiben(ziel As String)
            Dim pfad = DateiPfad(ziel)
            File.WriteAllBytes(pfad, _inhalt)
            If IstOpenXml() Then
                Using wd = WordprocessingDocument.Open(pfad, True)
                    Dim main = wd.MainDocumentPart
                    Ablegen(main, _haupt)
                    For Each id In _teile.Keys
                        Ablegen(main.GetPartById(id), _teile(id))
                    Next
                End Using
            End If
            _inhalt = File.ReadAllBytes(pfad)
        End Sub

        Private Shared Sub Ablegen(p As OpenXmlPart, x As XDocument)
            Using s = p.GetStream(FileMode.Create, FileAccess.Write)
                x.Save(s)
            End Using
        End Sub

        ''' <summary>Raises DocumentBeforeClose (not again while a handler runs); saves only when asked to.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
            If _geschlossen Then Return
            If Not _imEreignis Then
                _imEreignis = True
                Try
                    If Not Application.VorSchliessen(Me) Then Return
                Finally
                    _imEreignis = False
                End Try
                If _geschlossen Then Return
            End If
            ' An omitted SaveChanges and wdPromptToSaveChanges both close without saving or
            ' asking, where Word would ask about unsaved changes.
            If SaveChanges IsNot Nothing AndAlso Not TypeOf SaveChanges Is System.Reflection.Missing AndAlso CInt(SaveChanges) = WdSaveOptions.wdSaveChanges AndAlso Not Saved Then Save()
            _geschlossen = True
            Application.Documents.Liste.Remove(Me)
        End Sub

        Public Sub PrintOut(Optional Background As Object = Nothing, Optional Append As Object = Nothing, Optional Range As Object = Nothing, Optional OutputFileName As Object = Nothing)
            ' Unlike Word, nothing is printed: the request is only added to Gedruckt, and the
            ' arguments are ignored.
            Application.Gedruckt.Add(FullName & " -> " & Application.ActivePrinter)
        End Sub
    End Class

    Public Class Window
        Public ReadOnly Property Selection As Selection
        Public ReadOnly Property ActivePane As New Pane
        Public Property WindowState As WdWindowState
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' This is always 0, since this stub has no window; in Word it is the window's handle.
        ''' </summary>
        Public ReadOnly Property Hwnd As Integer

        Friend Sub New(teil As Textteil)
            Selection = New Selection(teil)
        End Sub

        Public Sub Activate()
            Selection.Document.Activate()
        End Sub
    End Class

    Public Class Pane
        Public ReadOnly Property View As New View
    End Class

    Public Class View
        Public Property ShowAll As Boolean
        Public Property Type As Integer
    End Class

    Public Class Bookmarks
        Implements IEnumerable
        Private ReadOnly _teile As List(Of Textteil)

        Friend Sub New(teile As List(Of Textteil))
            _teile = teile
        End Sub

        Private Function Alle() As List(Of Bookmark)
            Return _teile.SelectMany(Function(t) t.Textmarken.Select(Function(m) New Bookmark(m.Key, New Range(t, m.Value(0), m.Value(1))))).ToList()
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return Alle().Count
            End Get
        End Property

        Public Function Add(Name As String, Optional Range As Object = Nothing) As Bookmark
            Dim r = DirectCast(Range, Range)
            r.Teil.MarkeSetzen(Name, r.Start, r.End)
            Return New Bookmark(Name, New Range(r.Teil, r.Start, r.End))
        End Function

        Public Function Exists(Name As String) As Boolean
            Return Alle().Any(Function(b) String.Equals(b.Name, Name, StringComparison.OrdinalIgnoreCase))
        End Function

        Default Public ReadOnly Property Item(Index As Object) As Bookmark
            Get
                Dim b = If(TypeOf Index Is String, Alle().FirstOrDefault(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase)), Alle().ElementAtOrDefault(CInt(Index) - 1))
                If b Is Nothing Then Throw New COMException("Das angeforderte Element ist nicht in der Auflistung vorhanden.")
                Return b
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Alle().GetEnumerator()
        End Function
    End Class

    Public Class Bookmark
        Public ReadOnly Property Name As String
        Public ReadOnly Property Range As Range

        Friend Sub New(name As String, range As Range)
            Me.Name = name
            Me.Range = range
        End Sub
    End Class

    Public Class Sections
        Implements IEnumerable
        Private ReadOnly _liste As List(Of Section)

        Friend Sub New(liste As List(Of Section))
            _liste = liste
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As Section
            Get
                Return _liste(Index - 1)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _liste.GetEnumerator()
        End Function
    End Class

    Public Class Section
        Private ReadOnly _doc As Document
        Private ReadOnly _sectPr As XElement

        Friend Sub New(doc As Document, sectPr As XElement)
            _doc = doc
            _sectPr = sectPr
        End Sub

        Public ReadOnly Property Headers As HeadersFooters
            Get
                Return New HeadersFooters(_doc, _sectPr, "headerReference")
            End Get
        End Property

        Public ReadOnly Property Footers As HeadersFooters
            Get
                Return New HeadersFooters(_doc, _sectPr, "footerReference")
            End Get
        End Property
    End Class

    Public Class HeadersFooters
        Private ReadOnly _doc As Document
        Private ReadOnly _sectPr As XElement
        Private ReadOnly _art As String

        Friend Sub New(doc As Document, sectPr As XElement, art As String)
            _doc = doc
            _sectPr = sectPr
            _art = art
        End Sub

        Default Public ReadOnly Property Item(Index As WdHeaderFooterIndex) As HeaderFooter
            Get
                Dim typ = If(Index = WdHeaderFooterIndex.wdHeaderFooterFirstPage, "first", If(Index = WdHeaderFooterIndex.wdHeaderFooterEvenPages, "even", "default"))
                ' Word links a section with no header or footer of its own of this type to the
                ' previous section's. This stub does not follow that link, so such a section gives
                ' Exists False and a Range that throws.
                Dim r = _sectPr.Elements(Textteil.W + _art).FirstOrDefault(Function(e) CStr(e.Attribute(Textteil.W + "type")) = typ)
                Dim id = If(r Is Nothing, Nothing, CStr(r.Attribute(XName.Get("id", "http://schemas.openxmlformats.org/officeDocument/2006/relationships"))))
                Return New HeaderFooter(_doc.KopfFuss(id))
            End Get
        End Property
    End Class

    Public Class HeaderFooter
        Private ReadOnly _teil As Textteil

        Friend Sub New(teil As Textteil)
            _teil = teil
        End Sub

        Public ReadOnly Property Exists As Boolean
            Get
                Return _teil IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property Range As Range
            Get
                If _teil Is Nothing Then Throw New COMException("Die Kopf- oder Fußzeile ist nicht vorhanden.")
                Return New Range(_teil, 0, _teil.Text.Length)
            End Get
        End Property
    End Class

    ''' <summary>Field results are not computed by this stand-in; Update has nothing to recalculate.</summary>
    Public Class Fields
        Public Function Update() As Integer
            Return 0
        End Function
    End Class

    ''' <summary>Pictures added to the document; they are recorded, not written into the file.</summary>
    Public Class InlineShapes
        Implements IEnumerable
        Private ReadOnly _liste As New List(Of InlineShape)

        Public ReadOnly Property Count As Integer
            Get
                Return _liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Integer) As InlineShape
            Get
                Return _liste(Index - 1)
            End Get
        End Property

        Public Function AddPicture(FileName As String, Optional LinkToFile As Object = Nothing, Optional SaveWithDocument As Object = Nothing, Optional Range As Object = Nothing) As InlineShape
            If Not File.Exists(DateiPfad(FileName)) Then Throw New COMException("Die Datei konnte nicht gefunden werden: " & FileName)
            Dim s As New InlineShape With {.FileName = FileName, .Range = TryCast(Range, Range)}
            _liste.Add(s)
            Return s
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _liste.GetEnumerator()
        End Function
    End Class

    Public Class InlineShape
        Public Property FileName As String
        ''' <summary>Where the picture was asked to go.</summary>
        Public Property Range As Range
        ''' <summary>
        ''' Width and Height start at 0 and are only stored, where Word reports the inserted
        ''' picture's size.
        ''' </summary>
        Public Property Width As Single
        Public Property Height As Single
        Public Property LockAspectRatio As Integer
    End Class

    Public Enum WdWindowState
        wdWindowStateNormal = 0
        wdWindowStateMaximize = 1
        wdWindowStateMinimize = 2
    End Enum

    Public Enum WdProtectionType
        wdNoProtection = -1
        wdAllowOnlyRevisions = 0
        wdAllowOnlyComments = 1
        wdAllowOnlyFormFields = 2
        wdAllowOnlyReading = 3
    End Enum

    Public Enum WdInformation
        wdWithInTable = 12
    End Enum

    Public Enum WdUnits
        wdCharacter = 1
        wdWord = 2
        wdCell = 12
    End Enum

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
        wdAlignParagraphRight = 2
        wdAlignParagraphJustify = 3
    End Enum

    Public Enum WdCellVerticalAlignment
        wdCellAlignVerticalTop = 0
        wdCellAlignVerticalCenter = 1
        wdCellAlignVerticalBottom = 3
    End Enum

    Public Enum WdCollapseDirection
        wdCollapseEnd = 0
        wdCollapseStart = 1
    End Enum

    Public Enum WdReplace
        wdReplaceNone = 0
        wdReplaceOne = 1
        wdReplaceAll = 2
    End Enum

    Public Enum WdFindWrap
        wdFindStop = 0
        wdFindContinue = 1
        wdFindAsk = 2
    End Enum

    Public Enum WdSaveOptions
        wdDoNotSaveChanges = 0
        wdSaveChanges = -1
        wdPromptToSaveChanges = -2
    End Enum

    Public Enum WdHeaderFooterIndex
        wdHeaderFooterPrimary = 1
        wdHeaderFooterFirstPage = 2
        wdHeaderFooterEvenPages = 3
    End Enum

    Public Enum WdSaveFormat
        wdFormatDocument = 0
        wdFormatXMLDocument = 12
        wdFormatDocumentDefault = 16
        wdFormatPDF = 17
    End Enum

End Namespace
