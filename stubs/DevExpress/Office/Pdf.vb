' Stand-in for DevExpress.Pdf (PdfDocumentProcessor, PdfPrinterSettings): keeps the file it loads and saves it back; printing is a plain stand-in.
Imports System.Drawing.Printing
Imports System.IO

Namespace DevExpress.Pdf

    Public Class PdfPrinterSettings
        Public ReadOnly Property Settings As New PrinterSettings
    End Class

    Public Class PdfDocumentProcessor
        Implements IDisposable

        Private _inhalt As Byte()

        Public Sub LoadDocument(fileName As String)
            _inhalt = File.ReadAllBytes(fileName)
        End Sub

        Public Sub SaveDocument(fileName As String)
            If _inhalt Is Nothing Then Throw New InvalidOperationException("No document loaded.")
            File.WriteAllBytes(fileName, _inhalt)
        End Sub

        ''' <summary>No printer in the stand-in: checks that a document is loaded and sends nothing.</summary>
        Public Sub Print(settings As PdfPrinterSettings)
            If _inhalt Is Nothing Then Throw New InvalidOperationException("No document loaded.")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _inhalt = Nothing
        End Sub
    End Class

End Namespace
