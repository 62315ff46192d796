''' <summary>
''' Word counterpart of frmExcel: opens a working paper in its own Word, fills the header data and
''' prints it or saves it to its file (DateiPfad), or shows an attachment: its text in the form, Word
''' holding the document while the form is open. Nothing is saved back to the database here.
''' </summary>
Public Class frmWord
    Inherits DevExpress.XtraEditors.XtraForm

    Dim _wordApp As Microsoft.Office.Interop.Word.Application
    Dim _Dokument As Microsoft.Office.Interop.Word.Document
    ''' <summary>The attachment's text as Word holds it (paragraphs end with a carriage return there).</summary>
    Friend WithEvents MemoEditDokument As New DevExpress.XtraEditors.MemoEdit With {.Dock = DockStyle.Fill}

    Public Sub New(ByVal meineAblage As Ablage)
        Me.Text = meineAblage.Dateiname & IIf(meineAblage.hatSchreibschutz, " (Schreibgeschützt)", "")
        ' As frmExcel: its size, maximized where a window manager does it.
        Me.ClientSize = New Size(1024, 768)
        Me.WindowState = FormWindowState.Maximized
        WordÖffnen(meineAblage.Dateipfad, meineAblage.hatSchreibschutz)
        MemoEditDokument.Text = _Dokument.Content.Text.Replace(vbCr, vbCrLf)
        MemoEditDokument.Properties.ReadOnly = True
        Controls.Add(MemoEditDokument)
        _wordApp.Visible = True
    End Sub

    ''' <summary>As in frmPDF, schreibgeschützt and MandantenName are not used.</summary>
    Public Sub New(ByVal meinArbeitspapier As Arbeitspapier, ByVal schreibgeschützt As Boolean, ByVal MandantenName As String)
        Me.Text = meinArbeitspapier.Document_Index & " " & meinArbeitspapier.Dateiname
        WordÖffnen(meinArbeitspapier.DateiPfad, False)
        meinArbeitspapier.Kopfdaten_setzen_Word(_Dokument)
    End Sub

    Private Sub WordÖffnen(DateiPfad As String, nurLesen As Boolean)
        Try
            _wordApp = CreateObject("Word.Application")
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message)
        End Try
        If _wordApp Is Nothing Then _wordApp = New Microsoft.Office.Interop.Word.Application
        _Dokument = _wordApp.Documents.Open(DateiPfad, ReadOnly:=nurLesen)
    End Sub

    ''' <summary>Prints the paper with its header data on the default printer.</summary>
    Public Sub druckeAP()
        _Dokument.PrintOut()
    End Sub

    ''' <summary>Saves the paper with its header data to its file.</summary>
    Public Sub SaveDocument()
        _Dokument.Save()
    End Sub

    ''' <summary>Quits this form's Word without saving, also when the form was never shown.</summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If _wordApp IsNot Nothing Then _wordApp.Quit(False)
            _wordApp = Nothing
        Catch ex As Exception
        End Try
        MyBase.Dispose(disposing)
    End Sub

End Class
