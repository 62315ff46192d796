' Stand-in for the PDF-XChange viewer ActiveX control (a host): it holds the files the program opens, shows
' their names and copies a file where the program asks it to save one. No page is rendered.
Imports System.ComponentModel
Imports System.IO

Namespace AxPDFXCviewAxLib

    Public Class AxCoPDFXCview
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _anzeige As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly _dokumente As New List(Of String)
        Private ReadOnly _eigenschaften As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public Property OcxState As AxHost.State
        Public ReadOnly Property DevInfo As String

        Public Sub New()
            Controls.Add(_anzeige)
        End Sub

        ''' <summary>Kept only; this stand-in has no developer licence of its own to check.</summary>
        Public Sub SetDevInfo(key As String, code As Object)
            _DevInfo = key
        End Sub

        Public Sub SetProperty(name As String, value As Object, Optional flags As Object = Nothing)
            _eigenschaften(name) = value
        End Sub

        Public Function GetProperty(name As String, Optional flags As Object = Nothing) As Object
            Return If(_eigenschaften.ContainsKey(name), _eigenschaften(name), Nothing)
        End Function

        ''' <summary>Opens the file (it must exist) and hands back its document number.</summary>
        Public Sub OpenDocument(fileName As String, password As String, ByRef docID As Integer, Optional flags As Integer = 0)
            Dim datei = Pfad(fileName)
            If Not File.Exists(datei) Then Throw New FileNotFoundException("Das Dokument konnte nicht geöffnet werden.", fileName)
            _dokumente.Add(datei)
            docID = _dokumente.Count - 1
            _anzeige.Text = String.Join(vbCrLf, _dokumente.Where(Function(d) d IsNot Nothing).Select(Function(d) Path.GetFileName(d)))
        End Sub

        ''' <summary>True when the last opened file is write-protected on disk.</summary>
        Public ReadOnly Property [ReadOnly] As Boolean
            Get
                Dim d = _dokumente.LastOrDefault(Function(x) x IsNot Nothing)
                Return d IsNot Nothing AndAlso New FileInfo(d).IsReadOnly
            End Get
        End Property

        Public Sub SaveDocument(docID As Integer, fileName As String, Optional flags As Integer = 0)
            Dim ziel = Pfad(fileName)
            If Not String.Equals(Path.GetFullPath(ziel), Path.GetFullPath(_dokumente(docID))) Then File.Copy(_dokumente(docID), ziel, True)
        End Sub

        Public Sub CloseDocument(docID As Integer, Optional flags As Integer = 0)
            _dokumente(docID) = Nothing
            _anzeige.Text = String.Join(vbCrLf, _dokumente.Where(Function(d) d IsNot Nothing).Select(Function(d) Path.GetFileName(d)))
        End Sub

        Public Sub CloseAllDocuments(Optional flags As Integer = 0)
            _dokumente.Clear()
            _anzeige.Text = ""
        End Sub

        Private Shared Function Pfad(name As String) As String
            Return name.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The viewer control of the simpler library; it behaves like AxCoPDFXCview.</summary>
    Public Class AxPDFXCview
        Inherits AxCoPDFXCview
    End Class

End Namespace
