Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports ClosedXML.Excel
Imports TELTANOR

' Individual handbook papers: added under a folder or made from a standard paper in the handbook
' tree ("Handbuch individualisieren"), opened from the tree or the list, changed and saved; the JAE handbook's
' indexes carry two leading characters the program strips when it shows them.
<Collection("SqlServer")>
Public Class HandbuchINDTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    Private Shared ReadOnly Property HB As ucArbeitsplatzHandbuch
        Get
            Return Feld(Of ucArbeitsplatzHandbuch)("AnzeigeArbeitsplatzHandbuch")
        End Get
    End Property

    ''' <summary>
    ''' Builds an xlsx in memory with one sheet "AP" whose cell A1 holds the text, to serve as the
    ''' content of a paper to import. ToArray copies the bytes out before Using disposes the stream.
    ''' </summary>
    Private Shared Function Mappe(text As String) As Byte()
        Using wb As New XLWorkbook, ms As New MemoryStream
            wb.AddWorksheet("AP").Cell("A1").Value = text
            wb.SaveAs(ms)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>Cell A1 of the individual paper as stored.</summary>
    Private Function A1(id As Integer) As String
        Using ms As New MemoryStream(CType(db.Wert("select Daten from IND_Handbuch where ID=@p0", id), Byte())), wb As New XLWorkbook(ms)
            Return wb.Worksheet(1).Cell("A1").GetString()
        End Using
    End Function

    ''' <summary>The shown workbook's A1 changed and the form closed, as a user edits and closes it.</summary>
    Private Shared Sub AendernUndSchliessen(formular As frmExcel, text As String)
        ' The change goes into the control's document, not into the stored bytes. The later check
        ' through A1 can only pass if closing the form writes the workbook back to its
        ' IND_Handbuch row.
        formular.SpreadsheetControl1.Document.Worksheets(0).Cells("A1").Value = text
        formular.Close()
    End Sub

    ''' <summary>The handbook opened through its ribbon item and a paper added under the folder through the tree popup's "Arbeitspapier importieren" (frmHandbuchAPNeu).</summary>
    Private Function PapierUnterOrdner(handbuch As DevExpress.XtraBars.BarButtonItem, ordner As String, name As String, endung As String, inhalt As Byte()) As Integer
        AngemeldetAls(True)
        handbuch.PerformClick()
        ' A fresh GUID-named folder on each call keeps the file name equal to name plus extension.
        ' Two calls with the same name then never share a file.
        Dim pfad = Path.Combine(Path.GetTempPath(), "teltanor-ind-" & Guid.NewGuid().ToString("N"), name & endung)
        Directory.CreateDirectory(Path.GetDirectoryName(pfad))
        File.WriteAllBytes(pfad, inhalt)
        ' The right click on the folder's node comes first, so the popup command below acts under
        ' that folder.
        PapierkorbHandbuchTests.RechtsklickAufKnoten(HB.TreeList1, ordner)
        ' The handler is queued before the click because frmHandbuchAPNeu opens modally. The click
        ' does not return until the answering timer has handed the dialog this handler.
        Dialoge.Enqueue(Sub(f)
                            Dim d = CType(f, frmHandbuchAPNeu)
                            d.TextEditPath.Text = pfad
                            d.TextEditFileName.Text = name
                            d.BtnAnmelden.PerformClick()
                        End Sub)
        Start.BarButtonItem46.PerformClick()
        ' max(ID) takes the newest row with that file name, so rows with the same name left by
        ' earlier tests do not matter.
        Return CInt(db.Wert("select max(ID) from IND_Handbuch where Dateiname=@p0", name))
    End Function

    <Fact>
    Public Sub JAE_Papier_unter_einem_Ordner_oeffnet_aus_dem_Baum_und_die_Aenderung_wird_gespeichert()
        Ausfuehren(Sub()
                       Dim id = PapierUnterOrdner(Start.BarButtonItemVerwaltungJAE, "Risikobeurteilung", "Eigene Planung", ".xlsx", Mappe("Vorlage"))
                       ' The paper is filed under the folder at 7.2. IND_Handbuch stores its index
                       ' with underscores ("7_2"), while the tree row stores it with dots and a
                       ' trailing dot ("7.2.").
                       Assert.Equal("7_2", CStr(db.Wert("select Document_Index from IND_Handbuch where ID=@p0", id)))
                       Assert.Equal("7.2.|7.2.", CStr(db.Wert("select SuchIndex + '|' + Nummer from Baum where Dokumente=@p0 and Modus='BILMOG_JAE' and istSTD=0", id)))
                       ArbeitspapierTests.KnotenDoppelklick("Eigene Planung", HB.TreeList1)
                       Dim formular = Application.OpenForms.OfType(Of frmExcel).Last()
                       ' Worked example of the stripped index: "7_2" without its first two
                       ' characters "7_" leaves "2", so the caption is "2 Eigene Planung".
                       Assert.Equal("2 Eigene Planung", formular.Text)
                       AendernUndSchliessen(formular, "geändert")
                       Assert.Equal("geändert", A1(id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub JAE_Papier_aus_einem_Handbuchpapier_oeffnet_aus_der_Liste_und_die_Aenderung_wird_gespeichert()
        Ausfuehren(Sub()
                       AngemeldetAls(True)
                       Start.BarButtonItemVerwaltungJAE.PerformClick()
                       ' the standard paper opened from the tree and changed: saving makes it an individual paper
                       ArbeitspapierTests.KnotenDoppelklick("Wesentlichkeit", HB.TreeList1)
                       ' OpenForms lists forms in the order they were opened, so Last is the form
                       ' the double click just opened.
                       Dim vorlage = Application.OpenForms.OfType(Of frmExcel).Last()
                       Assert.Equal("2.1 Wesentlichkeit", vorlage.Text)
                       AendernUndSchliessen(vorlage, "eigene Fassung")
                       ' Saving created a new individual row whose ID the test cannot know
                       ' beforehand, so it is found by module and file name.
                       Dim id = CInt(db.Wert("select max(ID) from IND_Handbuch where Modul='BILMOG_JAE' and Dateiname=N'Wesentlichkeit'"))
                       ' "7_2_1" loses its leading "7_" and becomes "2_1", shown as "2.1" in the
                       ' caption checked above.
                       Assert.Equal("7_2_1", CStr(db.Wert("select Document_Index from IND_Handbuch where ID=@p0", id)))
                       Assert.Equal("eigene Fassung", A1(id))
                       ' the handbook shown anew lists it; a double click on its row opens it
                       Start.BarButtonItemVerwaltungJAE.PerformClick()
                       Dim view = HB.GridView1
                       Dim g = CType(HB.GridControl1.Controls(0), DataGridView)
                       ' Finds the index of the grid row whose ID column equals id. First throws
                       ' if the row is missing, which fails the test.
                       Dim h = Enumerable.Range(0, view.RowCount).First(Function(x) CInt(view.GetRowCellValue(x, "ID")) = id)
                       ' The row is scrolled into view first. GetRowDisplayRectangle returns an
                       ' empty rectangle for a row that is not displayed.
                       g.FirstDisplayedScrollingRowIndex = h
                       Dim r = g.GetRowDisplayRectangle(h, True)
                       ' OnMouseDoubleClick is protected, so it is invoked through reflection. The
                       ' left double click lands 20 pixels into the row and at its vertical
                       ' middle.
                       GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New MouseEventArgs(MouseButtons.Left, 2, r.X + 20, r.Y + r.Height \ 2, 0)})
                       Dim eigen = Application.OpenForms.OfType(Of frmExcel).Last()
                       Assert.Equal("2.1 Wesentlichkeit", eigen.Text)
                       AendernUndSchliessen(eigen, "zweite Fassung")
                       Assert.Equal("zweite Fassung", A1(id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Individuelles_PDF_aus_dem_Baum_zeigt_seine_Datei_in_frmPDF()
        Ausfuehren(Sub()
                       ' The bytes start with a PDF header, and the file is added under the KAP
                       ' handbook instead of JAE. Its caption "1 Eigenes PDF" therefore shows a
                       ' different index form.
                       PapierUnterOrdner(Start.BarButtonItemVerwaltungKAP, "Auftragsannahme und Planung", "Eigenes PDF", ".pdf", Text.Encoding.ASCII.GetBytes("%PDF-1.4 Eigenes PDF"))
                       ArbeitspapierTests.KnotenDoppelklick("Eigenes PDF", HB.TreeList1)
                       Dim formular = Application.OpenForms.OfType(Of frmPDF).Last()
                       Assert.Equal("1 Eigenes PDF", formular.Text)
                       ' Only the start of the viewer's text is checked: the paper's name followed
                       ' by "_(".
                       Assert.StartsWith("Eigenes PDF_(", formular.AxCoPDFXCview1.Controls(0).Text)
                       formular.Close()
                   End Sub)
    End Sub

End Class
