Imports System.Drawing.Printing

''' <summary>
''' Shows one Excel working paper in SpreadsheetControl1. Each constructor loads the paper's file
''' (DateiPfad) and fills the header data; on close a changed file is saved back through the
''' paper's own Arbeitshilfe_speichern, as frmPDF does.
''' </summary>
Public Class frmExcel
    Dim _DateiPfad As String
    Dim _LogoID As Integer
    Dim _Kopfdaten As Dictionary(Of String, String)
    ''' <summary>Arbeitshilfe_speichern of the paper shown.</summary>
    Dim _speichern As Action
    Dim _nurLesen As Boolean
    ''' <summary>Set after loading and after Kopfdatensetzen_save; compared in FormClosed.</summary>
    Dim dateLastModifiedStart As Date

    Public Sub New(ByVal meinArbeitspapier As Arbeitspapier, ByVal nurLesen As Boolean, ByVal Mandant_Name As String, Optional ByVal Zusatz As String = "")
        Me.New(meinArbeitspapier.DateiPfad, meinArbeitspapier.LogoID, meinArbeitspapier.Kopfdaten(), AddressOf meinArbeitspapier.Arbeitshilfe_speichern, nurLesen, meinArbeitspapier.Document_Index & " " & meinArbeitspapier.Dateiname)
    End Sub

    Public Sub New(ByVal meinArbeitspapierausModul As ArbeitspapierModul, ByVal nurLesen As Boolean)
        Me.New(meinArbeitspapierausModul.DateiPfad, meinArbeitspapierausModul.LogoID, meinArbeitspapierausModul.Kopfdaten(), AddressOf meinArbeitspapierausModul.Arbeitshilfe_speichern, nurLesen, meinArbeitspapierausModul.Document_Index & " " & meinArbeitspapierausModul.Dateiname)
    End Sub

    Public Sub New(ByVal meinArbeitspapierausModulIND As ArbeitspapierModulIND, ByVal nurLesen As Boolean)
        Me.New(meinArbeitspapierausModulIND.DateiPfad, meinArbeitspapierausModulIND.LogoID, meinArbeitspapierausModulIND.Kopfdaten(), AddressOf meinArbeitspapierausModulIND.Arbeitshilfe_speichern, nurLesen, meinArbeitspapierausModulIND.Document_Index & " " & meinArbeitspapierausModulIND.Dateiname)
    End Sub

    Public Sub New(ByVal meinArbeitspapierausModulHandbuchIND As ArbeitspapierModulHandbuchIND, ByVal nurLesen As Boolean)
        Me.New(meinArbeitspapierausModulHandbuchIND.DateiPfad, meinArbeitspapierausModulHandbuchIND.LogoID, meinArbeitspapierausModulHandbuchIND.Kopfdaten(), AddressOf meinArbeitspapierausModulHandbuchIND.Arbeitshilfe_speichern, nurLesen, meinArbeitspapierausModulHandbuchIND.Document_Index & " " & meinArbeitspapierausModulHandbuchIND.Dateiname)
    End Sub

    Private Sub New(DateiPfad As String, LogoID As Integer, Kopfdaten As Dictionary(Of String, String), speichern As Action, nurLesen As Boolean, Titel As String)
        _DateiPfad = DateiPfad
        _LogoID = LogoID
        _Kopfdaten = Kopfdaten
        _speichern = speichern
        _nurLesen = nurLesen

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        SpreadsheetControl1.LoadDocument(_DateiPfad)
        Kopfdatensetzen()
        ' As in Excel, filling the header alone does not count as a change.
        SpreadsheetControl1.Modified = False
        SpreadsheetControl1.ReadOnly = nurLesen
        Me.Text = Titel & IIf(nurLesen, " (Schreibgeschützt)", "")
        dateLastModifiedStart = New IO.FileInfo(_DateiPfad).LastWriteTime
    End Sub

    ''' <summary>
    ''' Fills the header through the workbook's names, as Arbeitspapier.Kopfdaten_setzen_Excel does
    ''' in Excel. A name the workbook lacks skips only that field. The logo replaces the pictures
    ''' named "Logo" at TELTANORLogo.
    ''' </summary>
    Private Sub Kopfdatensetzen()
        For Each Feld In _Kopfdaten
            Dim Name = SpreadsheetControl1.Document.DefinedNames.GetDefinedName(Feld.Key)
            If Name IsNot Nothing Then Name.Range.Value = Feld.Value
        Next
        Dim Logo As String = QSSUSERpathLogo & "\" & _LogoID.ToString & ".jpg"
        Dim LogoName = SpreadsheetControl1.Document.DefinedNames.GetDefinedName("TELTANORLogo")
        If LogoName IsNot Nothing AndAlso System.IO.File.Exists(Logo) Then
            Dim Blatt = LogoName.Range.Worksheet
            For Each Bild In Blatt.Pictures.Where(Function(p) p.Name = "Logo").ToList()
                Bild.Delete()
            Next
            Blatt.Pictures.AddPicture(Logo, LogoName.Range).Name = "Logo"
        End If
    End Sub

    ''' <summary>Writes the header data and saves the file; the paper itself stays unchanged.</summary>
    Public Sub Kopfdatensetzen_save()
        Kopfdatensetzen()
        SpreadsheetControl1.SaveDocument(_DateiPfad)
        SpreadsheetControl1.Modified = False
        dateLastModifiedStart = New IO.FileInfo(_DateiPfad).LastWriteTime
    End Sub

    ''' <summary>Prints the workbook, without settings on the default printer.</summary>
    Public Sub DruckeAP(Optional ByVal Druckeinstellungen As PrinterSettings = Nothing)
        SpreadsheetControl1.Document.Print(If(Druckeinstellungen, New PrinterSettings))
    End Sub

    ''' <summary>
    ''' A changed workbook is saved to its file, and a file that changed since loading goes back
    ''' to the database. A read-only paper is never saved.
    ''' </summary>
    Private Sub frmExcel_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If _nurLesen = True Then Exit Sub
        Try
            If SpreadsheetControl1.Modified Then SpreadsheetControl1.SaveDocument(_DateiPfad)
            If New IO.FileInfo(_DateiPfad).LastWriteTime <> dateLastModifiedStart Then _speichern()
        Catch ex As Exception
            MsgBox("Fehler beim Speichern (" & ex.Message & ")")
        End Try
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
