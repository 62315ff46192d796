' Working papers: opening handbook and client papers in Word, Excel and the PDF viewer, saving them
' back, export and print, attachments, through the workspace's own handlers.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports ClosedXML.Excel
Imports DocumentFormat.OpenXml.Packaging
Imports TELTANOR
Imports W = DocumentFormat.OpenXml.Wordprocessing

<Collection("SqlServer")>
Public Class ArbeitspapierTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

#Region "Hilfen"
    Private Shared ReadOnly Property Arbeitsplatz As ucArbeitsplatz
        Get
            ' Looked up anew on each access, so it always returns the workspace of the current
            ' start, never one cached from an earlier test.
            Return Feld(Of ucArbeitsplatz)("AnzeigeArbeitsplatz")
        End Get
    End Property

    Private Shared ReadOnly Property Mandant As String
        Get
            ' Needs a signed-in user with a client, as after ArbeitsplatzOeffnen or AngemeldetAls.
            Return frmStart.angemeldeterBenutzer.lastMandant.Name
        End Get
    End Property

    Private Shared ReadOnly Property MandantID As Integer
        Get
            Return frmStart.angemeldeterBenutzer.lastMandantID
        End Get
    End Property

    ''' <summary>Signed in on the client, the audit module (BILMOG_JAP) open in the workspace.</summary>
    Private Shared Sub ArbeitsplatzOeffnen()
        AngemeldetAls(True)
        Start.BarButtonItemBILMOG_JAP.PerformClick()
        Warten(300)
    End Sub

    Private Function LetzteArbeitshilfe() As Integer
        ' ISNULL turns the empty table's NULL into 0. Tests take this value before an action and
        ' then look for IDs above it.
        Return db.Wert(Of Integer)("SELECT ISNULL(MAX(ID), 0) FROM Arbeitshilfen")
    End Function

    ''' <summary>Waits (pumping messages) until a paper newer than nachID is stored for the client.</summary>
    Private Function NeueArbeitshilfe(nachID As Integer) As Integer
        ' Polls up to 100 times with Warten(100) between tries, counting only rows of the current
        ' client. Returning 0 on timeout lets the caller's Assert.NotEqual(0, ...) fail instead of
        ' the test waiting forever.
        For i = 1 To 100
            Dim id = db.Wert(Of Integer)("SELECT ISNULL(MAX(ID), 0) FROM Arbeitshilfen WHERE ID > @p0 AND ID_Mandant = @p1", nachID, MandantID)
            If id > 0 Then Return id
            Warten(100)
        Next
        Return 0
    End Function

    Private Function Daten(id As Integer) As Byte()
        ' Read fresh on every call, so polling loops see a write-back as soon as it is stored.
        Return db.Wert(Of Byte())("SELECT Daten FROM Arbeitshilfen WHERE ID = @p0", id)
    End Function

    ''' <summary>A Word paper whose header holds the bookmarks Kopfdaten_setzen_Word fills.</summary>
    Private Shared Function WordMitKopf(text As String) As Byte()
        Using ms As New MemoryStream
            Using wd = WordprocessingDocument.Create(ms, DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
                ' The first paragraph wraps the placeholder "Mandant" in the bookmark
                ' TELTANORMandant, whose range text the tests expect to become the client name.
                ' The second paragraph carries the given text.
                wd.AddMainDocumentPart().Document = New W.Document(New W.Body(
                    New W.Paragraph(New W.BookmarkStart With {.Name = "TELTANORMandant", .Id = "1"}, New W.Run(New W.Text("Mandant")), New W.BookmarkEnd With {.Id = "1"}),
                    New W.Paragraph(New W.Run(New W.Text(text)))))
            End Using
            ' Taken only after the WordprocessingDocument is disposed, because the package is
            ' written into the stream when it closes.
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function WordText(inhalt As Byte()) As String
        Using ms As New MemoryStream(inhalt), wd = WordprocessingDocument.Open(ms, False)
            ' InnerText joins all text runs without separators. A paper built with "Exportiert"
            ' whose bookmark became client name X therefore reads "XExportiert".
            Return wd.MainDocumentPart.Document.Body.InnerText
        End Using
    End Function

    ''' <summary>An Excel paper with the defined name TELTANORMandant at B1.</summary>
    Private Shared Function ExcelMitKopf() As Byte()
        Using wb As New XLWorkbook, ms As New MemoryStream
            Dim blatt = wb.AddWorksheet("AP")
            blatt.Cell("A1").Value = "Mandant:"
            ' A1 holds only a label and B1 stays empty, so a filled B1 proves that the program
            ' wrote through the defined name.
            wb.DefinedNames.Add("TELTANORMandant", blatt.Range("B1"))
            wb.SaveAs(ms)
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function ExcelZelle(inhalt As Byte(), zelle As String) As String
        Using ms As New MemoryStream(inhalt), wb As New XLWorkbook(ms)
            ' Always reads the first worksheet and returns the cell's value as text.
            Return wb.Worksheet(1).Cell(zelle).GetString()
        End Using
    End Function

    ''' <summary>Double-clicks the tree node shown with the given name, with the mouse over it.</summary>
    Friend Shared Sub KnotenDoppelklick(name As String, Optional liste As DevExpress.XtraTreeList.TreeList = Nothing)
        ' Uses the given tree list, or by default the workspace's TreeList1. Its first child
        ' TreeView is the control whose nodes and double-click are driven.
        Dim baum = If(liste, Arbeitsplatz.TreeList1)
        Dim tv = baum.Controls.OfType(Of TreeView).First()
        ' Expanding first lets EnsureVisible and Bounds work for leaves that sit under collapsed
        ' folders.
        tv.ExpandAll()
        ' Only leaves match, and EndsWith skips the number prefix of the shown text: "2.2
        ' Prüfungsbericht Vorlage" matches "Prüfungsbericht Vorlage". First throws when no leaf
        ' matches.
        Dim knoten = Alle(tv.Nodes).First(Function(n) n.Nodes.Count = 0 AndAlso n.Text.EndsWith(name))
        tv.SelectedNode = knoten
        knoten.EnsureVisible()
        ' Places the cursor 5 pixels into the node at half its height, because the double-click is
        ' raised with EventArgs.Empty and carries no position.
        Cursor.Position = tv.PointToScreen(New Drawing.Point(knoten.Bounds.X + 5, knoten.Bounds.Y + knoten.Bounds.Height \ 2))
        Warten(100)
        ' OnDoubleClick is protected, so it is reached through reflection on Control.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tv, {EventArgs.Empty})
    End Sub

    Private Shared Function Alle(knoten As TreeNodeCollection) As IEnumerable(Of TreeNode)
        ' Pre-order, depth-first: every node comes before its descendants.
        Return knoten.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(Alle(n.Nodes)))
    End Function

    Private Shared Function Offen(Of T As Form)() As T
        ' Returns the most recently opened form of that type, or Nothing when none is open.
        Return Application.OpenForms.OfType(Of T).LastOrDefault()
    End Function

    ''' <summary>A paper of the client with the columns the program fills when it takes a handbook paper over (Daten Nothing: a report).</summary>
    Private Function Mandantenpapier(inhalt As Byte(), endung As String, index As String, name As String) As Integer
        ' Every row gets module BILMOG_JAP, Art AH, year 2024, user 1 and the current client. A
        ' Nothing inhalt is stored as DBNull, which the PDF export test uses for a report.
        Return db.Wert(Of Integer)("INSERT INTO Arbeitshilfen (Daten, Dateiname, Modul, Art, Document_Index, Endung, GueltigAb, GueltigBis, Eingespielt, VersionUp, VersionLo, AbschlussJahr, ID_User, ID_Mandant, letzteAenderung, Logo, gesperrt, inPapierkorb, letzteAenderungVon, ausHandbuch, letzteAenderung_AH, GroupCaptionName, SortIndex, Erstelltvon, ErstelltAm, prozent) " &
                               "VALUES (@p0, @p1, 'BILMOG_JAP', 'AH', @p2, @p3, '2024-01-01', '2099-12-31', GETDATE(), 1, 0, '2024', 1, @p4, GETDATE(), 0, 0, 0, 'admin', '2024', GETDATE(), 'Test', '9999', 'admin', GETDATE(), 0); SELECT SCOPE_IDENTITY()",
                               If(inhalt, CObj(DBNull.Value)), name, index, endung, MandantID)
    End Function

    Friend Shared Function Zeile(id As Integer) As Integer
        Dim ap = Arbeitsplatz
        ' Reloads the grid first, so a row inserted after the workspace opened has a handle. The
        ' loop maps the ID to its handle and throws, naming the ID, when the row is missing.
        ap.anzeigeLaden()
        For h = 0 To ap.GridView1.RowCount - 1
            If Convert.ToInt32(ap.GridView1.GetRowCellValue(h, "ID")) = id Then Return h
        Next
        Throw New InvalidOperationException("Zeile fehlt: " & id)
    End Function

    ''' <summary>Mouse on the grid at the middle of the row (GridMouseUp with the right button: right click).</summary>
    Friend Shared Sub Maus(methode As String, zeilenHandle As Integer, Optional taste As MouseButtons = MouseButtons.Left)
        Dim view = Arbeitsplatz.GridView1
        Dim alle = BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public
        ' ShownGrid, reached by reflection, returns the DataGridView behind the view, which is
        ' needed for scrolling and hit tests.
        Dim dgv = CType(view.GetType().GetMethod("ShownGrid", alle).Invoke(view, Nothing), DataGridView)
        dgv.FirstDisplayedScrollingRowIndex = zeilenHandle
        Dim r = dgv.GetCellDisplayRectangle(1, zeilenHandle, False)
        ' Scrolled near the end, Mono's grid gives the rectangle as if unscrolled: the row is looked for by its own hit test.
        Dim y = Enumerable.Range(0, dgv.Height).First(Function(p) dgv.HitTest(r.X + 3, p).RowIndex = zeilenHandle)
        ' Raises the named handler with a two-click MouseEventArgs at X + 3, two pixels below the
        ' first y whose hit test lands on the row. Enumerable.First throws when the row is nowhere
        ' on screen.
        view.GetType().GetMethod(methode, alle).Invoke(view, {New MouseEventArgs(taste, 2, r.X + 3, y + 2, 0)})
    End Sub

    Private Shared Sub Rechtsklick(zeilenHandle As Integer)
        ' The popup item clicked next acts on the row this right click marks.
        Maus("GridMouseUp", zeilenHandle, MouseButtons.Right)
    End Sub
    Private Shared Function Knoepfe(c As Control) As IEnumerable(Of Button)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) If(TypeOf x Is Button, {CType(x, Button)}, Knoepfe(x)))
    End Function

    ''' <summary>Answers Mono's save dialog behind XtraSaveFileDialog1 as a user: file name typed, Save clicked.</summary>
    Private Shared Sub Speichern(ziel As String)
        Dim alle = BindingFlags.NonPublic Or BindingFlags.Instance
        ' Mono's dialog starts on the desktop folder and refuses to save while that is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        ' XtraSaveFileDialog keeps the platform FileDialog in its private field dlg, whose name
        ' box and Save button are private fields as well.
        Dim dlg = CType(GetType(DevExpress.XtraEditors.XtraSaveFileDialog).GetField("dlg", alle).GetValue(Arbeitsplatz.XtraSaveFileDialog1), FileDialog)
        CType(GetType(FileDialog).GetField("fileNameComboBox", alle).GetValue(dlg), ComboBox).Text = ziel
        ' Called from a queued dialog answer, so the dialog is showing when Save is clicked.
        CType(GetType(FileDialog).GetField("openSaveButton", alle).GetValue(dlg), Button).PerformClick()
    End Sub
#End Region

    <Fact>
    Public Sub Handbuchpapier_Word_oeffnet_aus_dem_Baum_und_landet_mit_Kopfdaten_in_den_Arbeitshilfen()
        ' Before the start, handbook row 1_1 is given a Word paper with the bookmark, so opening
        ' it shows whether the client name gets filled in.
        db.Wert(Of Object)("UPDATE BILMOG_JAP_Handbuch SET Daten = @p0 WHERE Document_Index = '1_1'", WordMitKopf("Vorlage"))
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       Dim vorher = LetzteArbeitshilfe()
                       ' The new Arbeitshilfen row is later found by comparing IDs with vorher.
                       KnotenDoppelklick("Auftragsannahme")
                       Dim doc = Start.objWindowsWord.ActiveDocument
                       Assert.Equal(Mandant, doc.Bookmarks("TELTANORMandant").Range.Text)
                       doc.Content.InsertAfter(" geändert")
                       ' Queued before Save because saving brings up frmWordSave, and BtnSpeichern
                       ' confirms the store.
                       Dialoge.Enqueue(Sub(f) CType(f, frmWordSave).BtnSpeichern.PerformClick())
                       doc.Save()
                       Dim neu = NeueArbeitshilfe(vorher)
                       Assert.NotEqual(0, neu)
                       Dim text = WordText(Daten(neu))
                       Assert.Contains(Mandant, text)
                       Assert.Contains("geändert", text)
                       ' Closed only after the stored bytes have been checked.
                       doc.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Handbuchpapier_Excel_oeffnet_in_frmExcel_und_landet_mit_Kopfdaten_in_den_Arbeitshilfen()
        ' Handbook row 2_1 receives an Excel paper whose B1 is expected to take the client name.
        db.Wert(Of Object)("UPDATE BILMOG_JAP_Handbuch SET Daten = @p0 WHERE Document_Index = '2_1'", ExcelMitKopf())
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       Dim vorher = LetzteArbeitshilfe()
                       KnotenDoppelklick("Wesentlichkeit")
                       Dim formular = Offen(Of frmExcel)()
                       Assert.NotNull(formular)
                       Dim blatt = formular.SpreadsheetControl1.Document.Worksheets(0)
                       blatt.Cells("A2").Value = "Wesentlichkeit 1000"
                       ' Closing frmExcel is what stores the workbook as a new client row.
                       formular.Close()
                       Dim neu = NeueArbeitshilfe(vorher)
                       Assert.NotEqual(0, neu)
                       Assert.Equal(Mandant, ExcelZelle(Daten(neu), "B1"))
                       Assert.Equal("Wesentlichkeit 1000", ExcelZelle(Daten(neu), "A2"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Handbuchpapier_PDF_oeffnet_in_frmPDF_und_ungeaendert_wird_nichts_gespeichert()
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       Dim vorher = LetzteArbeitshilfe()
                       KnotenDoppelklick("Prüfungsbericht Vorlage")
                       Dim formular = Offen(Of frmPDF)()
                       Assert.NotNull(formular)
                       Assert.Equal("2.2 Prüfungsbericht Vorlage", formular.Text)
                       formular.Close()
                       ' No row of any client is added, because the PDF was left unchanged.
                       Assert.Equal(0, db.Wert(Of Integer)("SELECT COUNT(*) FROM Arbeitshilfen WHERE ID > @p0", vorher))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Aktennotiz_1_7_8_bietet_beim_Speichern_die_Ordner_ihres_Handbuchjahres()
        ' Adds a visible 2025 folder node for BILMOG_JAP, with 9001 as its ID_Index.
        db.Wert("INSERT INTO Baum (ID_Index, ID_Parent, SuchIndex, Nummer, Name, Jahr, Icon, Modus, Dokumente, Sortindex, ROOT_Name, istSTD, istSichtbar) VALUES (9001, 0, '1.', '1.', 'Ordner 2025', 2025, 0, 'BILMOG_JAP', '0', '0001', 'Handbuch', 1, 1)")
        ' Copies row 1_1 as a handbook paper with index 1_7_8 and returns the new handbook ID.
        Dim id = db.Wert(Of Integer)("INSERT INTO BILMOG_JAP_Handbuch (Daten, Dateiname, Modul, Art, Document_Index, Endung, name, STD, GueltigAb, GueltigBis, Eingespielt, letzteAenderung, VersionUp, VersionLo, Logo, Vorgaenger) " &
                                     "SELECT Daten, 'Aktennotiz', Modul, 'AH', '1_7_8', Endung, 'Aktennotiz', 1, GueltigAb, GueltigBis, GETDATE(), GETDATE(), 1, 0, 0, 0 FROM BILMOG_JAP_Handbuch WHERE Document_Index = '1_1'; SELECT SCOPE_IDENTITY()")
        Try
            Ausfuehren(Sub()
                           AngemeldetAls(True)
                           ' Built for that handbook row with year "2025"; the form's Baum table
                           ' must then hold only the 2025 folder.
                           Using f As New frmWordSave(New ArbeitspapierModul("BILMOG_JAP", id, frmStart.angemeldeterBenutzer, "2025", True))
                               f.Show()
                               Assert.Equal({"Ordner 2025"}, f.TELTANORDataSet.Baum.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Name"))))
                           End Using
                       End Sub)
        Finally
            ' Runs even when the test fails, so no 2025 folder and no 1_7_8 copy remain for later
            ' tests.
            db.Wert("DELETE FROM Baum WHERE Jahr = 2025; DELETE FROM BILMOG_JAP_Handbuch WHERE ID = @p0", id)
        End Try
    End Sub

    <Fact>
    Public Sub Mandantenpapier_Word_wird_geaendert_und_ueber_DocumentBeforeSave_zurueckgespeichert()
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       Dim id = Mandantenpapier(WordMitKopf("Mandantenpapier"), "docx", "3_1", "Bericht Word")
                       ' Double-clicking the paper's grid row opens it in Word.
                       Maus("GridMouseDoubleClick", Zeile(id))
                       Dim doc = Start.objWindowsWord.ActiveDocument
                       Assert.Equal(Mandant, doc.Bookmarks("TELTANORMandant").Range.Text)
                       doc.Content.InsertAfter(" Prüfung erledigt")
                       Dialoge.Enqueue(Sub(f) CType(f, frmWordSave).BtnSpeichern.PerformClick())
                       doc.Save()
                       ' Polls up to 50 times, because the write-back may land after Save returns.
                       ' The assertion below then fails with the stored text.
                       For i = 1 To 50
                           If WordText(Daten(id)).Contains("Prüfung erledigt") Then Exit For
                           Warten(100)
                       Next
                       Assert.Contains("Prüfung erledigt", WordText(Daten(id)))
                       doc.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Mandantenpapier_Excel_wird_in_frmExcel_geaendert_und_beim_Schliessen_zurueckgespeichert()
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       Dim id = Mandantenpapier(ExcelMitKopf(), "xlsx", "3_2", "Bericht Excel")
                       Maus("GridMouseDoubleClick", Zeile(id))
                       Dim formular = Offen(Of frmExcel)()
                       ' the size of its resources, not the 300 x 300 of a form without one
                       Assert.Equal(New Drawing.Size(1024, 768), formular.ClientSize)
                       formular.SpreadsheetControl1.Document.Worksheets(0).Cells("A3").Value = "Saldo 42"
                       formular.Close()
                       ' Read right after Close without polling, so the write-back has to finish
                       ' during Close.
                       Assert.Equal("Saldo 42", ExcelZelle(Daten(id), "A3"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Mandantenpapier_PDF_wird_in_frmPDF_beim_Schliessen_zurueckgespeichert_wenn_die_Datei_sich_aenderte()
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       ' Reuses the PDF bytes of handbook row 2_2 as the client paper.
                       Dim pdf = db.Wert(Of Byte())("SELECT Daten FROM BILMOG_JAP_Handbuch WHERE Document_Index = '2_2'")
                       Dim id = Mandantenpapier(pdf, "pdf", "3_3", "Bericht PDF")
                       Maus("GridMouseDoubleClick", Zeile(id))
                       Dim formular = Offen(Of frmPDF)()
                       ' The viewer stand-in edits nothing: the user's change is written into the file it shows.
                       Dim ap = CType(GetType(frmPDF).GetField("_meinArbeitspapier", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(formular), Arbeitspapier)
                       ' Appends a line starting with %, which PDF treats as a comment. The file
                       ' stays a valid PDF but no longer matches the stored bytes.
                       Dim geaendert = pdf.Concat(Text.Encoding.ASCII.GetBytes("% Kommentar" & vbLf)).ToArray()
                       File.WriteAllBytes(ap.DateiPfad, geaendert)
                       ' Moves the write time a minute ahead, so it is later than when the form
                       ' opened the file.
                       File.SetLastWriteTime(ap.DateiPfad, Date.Now.AddMinutes(1))
                       formular.Close()
                       Assert.Equal(geaendert, Daten(id))
                       ' the save reads a copy of the file and leaves none behind
                       Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(ap.DateiPfad), "*_" & Path.GetFileName(ap.DateiPfad)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Export_eines_282x_Berichts_als_PDF()
        Dim ziel = Path.Combine(Path.GetTempPath(), "ap_bericht_" & Guid.NewGuid().ToString("N") & ".pdf")
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       ' Stored with no Daten. The export must still produce a PDF that contains
                       ' "Vorraete".
                       Dim id = Mandantenpapier(Nothing, "pdf", "2_8_2_1", "Vorraete")
                       Rechtsklick(Zeile(id))
                       ' Queued before the click, because the export item brings up the save
                       ' dialog.
                       Dialoge.Enqueue(Sub(f) Speichern(ziel))
                       Start.BarButtonItemAPExport.PerformClick()
                   End Sub)
        ' Decoded as ASCII only to check the %PDF header and a plain-text occurrence of the
        ' paper's name.
        Dim inhalt = Text.Encoding.ASCII.GetString(File.ReadAllBytes(ziel))
        Assert.StartsWith("%PDF", inhalt)
        Assert.Contains("Vorraete", inhalt)
    End Sub

    <Fact>
    Public Sub Drucken_eines_Papiers_ueber_das_Popup()
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       ' Cleared after the workspace opens, so only messages from printing count.
                       Meldungen.Clear()
                       Dim id = Mandantenpapier(ExcelMitKopf(), "xlsx", "3_5", "Druck Excel")
                       Rechtsklick(Zeile(id))
                       Start.BarButtonItemAPPrint.PerformClick()
                       Warten(200)
                       Assert.Empty(Meldungen)
                       ' Printing an Excel paper must leave no frmExcel open.
                       Assert.Empty(Application.OpenForms.OfType(Of frmExcel))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Auswahl_exportieren_schreibt_jedes_Papier_in_den_Ordner()
        Dim ordner = Path.Combine(Path.GetTempPath(), "ap_auswahl_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Dim name = ""
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       ' Captured inside Ausfuehren, because Mandant needs the signed-in user
                       ' while the assertion runs afterwards.
                       name = Mandant
                       Dim a = Mandantenpapier(WordMitKopf("Erstes"), "docx", "4_1", "Auswahl Word")
                       Dim b = Mandantenpapier(ExcelMitKopf(), "xlsx", "4_2", "Auswahl Excel")
                       Dim ha = Zeile(a), hb = Zeile(b)
                       Dim view = Arbeitsplatz.GridView1
                       ' Both rows are selected by hand and the right click goes to the second;
                       ' the export must then write every selected paper.
                       view.ClearSelection()
                       view.SelectRow(ha)
                       view.SelectRow(hb)
                       Rechtsklick(hb)
                       Arbeitsplatz.XtraFolderBrowserDialog1.SelectedPath = ordner
                       ' The folder dialog is answered with OK only; the path comes from
                       ' SelectedPath, set above.
                       Dialoge.Enqueue(Sub(f) f.DialogResult = DialogResult.OK)
                       Start.BarButtonItem43.PerformClick()
                   End Sub)
        Dim dateien = Directory.GetFiles(ordner).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d).ToArray()
        ' File names are the index with dots, then the name and extension: "4_1" with "Auswahl
        ' Word" becomes "4.1 Auswahl Word.docx".
        Assert.Equal({"4.1 Auswahl Word.docx", "4.2 Auswahl Excel.xlsx"}, dateien)
        Assert.Equal(name, ExcelZelle(File.ReadAllBytes(Path.Combine(ordner, "4.2 Auswahl Excel.xlsx")), "B1"))
    End Sub

    ''' <summary>The Excel host stand-in with the program's own header code.</summary>
    <Fact>
    Public Sub Kopfdaten_setzen_Excel_schreibt_den_Kopf_in_die_Arbeitsmappe_im_Excel_Stand_in()
        Dim datei = Path.Combine(Path.GetTempPath(), "ap_kopf_" & Guid.NewGuid().ToString("N") & ".xlsx")
        File.WriteAllBytes(datei, ExcelMitKopf())
        Dim name = ""
        Ausfuehren(Sub()
                       AngemeldetAls(True)
                       name = Mandant
                       Dim id = Mandantenpapier(ExcelMitKopf(), "xlsx", "6_1", "Kopf Excel")
                       ' An Arbeitspapier for the new row's ID, passed as text, together with the
                       ' signed-in user.
                       Dim ap As New Arbeitspapier(id.ToString, frmStart.angemeldeterBenutzer)
                       ' Late-bound CreateObject; the workbook is typed to the interop interface
                       ' that Kopfdaten_setzen_Excel takes.
                       Dim excel = CreateObject("Excel.Application")
                       Dim mappe As Microsoft.Office.Interop.Excel.Workbook = excel.Workbooks.Open(datei)
                       ap.Kopfdaten_setzen_Excel(mappe)
                       ' Saved and closed inside Ausfuehren, so the file can be read afterwards.
                       mappe.Save()
                       mappe.Close()
                   End Sub)
        Assert.Equal(name, ExcelZelle(File.ReadAllBytes(datei), "B1"))
    End Sub

    <Fact>
    Public Sub Export_eines_Word_Papiers_ueber_das_Popup_mit_Kopfdaten()
        Dim ziel = Path.Combine(Path.GetTempPath(), "ap_export_" & Guid.NewGuid().ToString("N") & ".docx")
        Dim name = ""
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       name = Mandant
                       Dim id = Mandantenpapier(WordMitKopf("Exportiert"), "docx", "7_1", "Export Word")
                       Rechtsklick(Zeile(id))
                       Dialoge.Enqueue(Sub(f) Speichern(ziel))
                       Start.BarButtonItemAPExport.PerformClick()
                   End Sub)
        ' The bookmark placeholder became the client name, which WordText joins directly to
        ' "Exportiert".
        Assert.Equal(name & "Exportiert", WordText(File.ReadAllBytes(ziel)))
    End Sub

    <Fact>
    Public Sub Anhang_Word_oeffnet_ueber_das_Anhang_Popup_in_frmWord()
        Dim ordner = Path.Combine(Path.GetTempPath(), "ap_anhang_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        ' A folder of its own keeps the attachment name unique and lets the copy with the "_"
        ' prefix be matched.
        Dim anhang = Path.Combine(ordner, "Anlage Bericht.docx")
        File.WriteAllBytes(anhang, WordMitKopf("Inhalt der Anlage"))
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       Dim id = Mandantenpapier(WordMitKopf("Mit Anlage"), "docx", "7_2", "Mit Anlage")
                       ' dragged from the desktop onto the paper's row
                       Dim dgv = CType(Arbeitsplatz.GridControlArbeitshilfe.Controls(0), DataGridView)
                       Dim h = Zeile(id)
                       dgv.FirstDisplayedScrollingRowIndex = h
                       Dim r = dgv.GetRowDisplayRectangle(h, True)
                       Dim s = dgv.PointToScreen(New Drawing.Point(r.X + 20, r.Y + r.Height \ 2))
                       ' DragEventArgs take screen coordinates, hence PointToScreen on a point 20
                       ' pixels into the row at half its height. FileDrop carries the attachment
                       ' path.
                       Dim ziehen As New DragEventArgs(New DataObject(DataFormats.FileDrop, {anhang}), 0, s.X, s.Y, DragDropEffects.All, DragDropEffects.None)
                       ' Enter, over and drop are raised in the order a real drag raises them, so
                       ' each handler sees the state the previous one left.
                       For Each m In {"OnDragEnter", "OnDragOver", "OnDragDrop"}
                           GetType(Control).GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dgv, {ziehen})
                       Next
                       ' the grid stand-in shows no detail rows: the attachment's right click is raised as the grid reports it
                       Dim detail = CType(Arbeitsplatz.GridView1.GetDetailView(Zeile(id), 0), DevExpress.XtraGrid.Views.Grid.GridView)
                       Dim treffer As New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo With {.RowHandle = 0, .InRow = True, .InRowCell = True}
                       For Each ereignis In {"RowClick", "PopupMenuShowing"}
                           Dim e As EventArgs = If(ereignis = "RowClick", New DevExpress.XtraGrid.Views.Grid.RowClickEventArgs(New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0), treffer),
                                                   New DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs(treffer, DevExpress.XtraGrid.Views.Grid.GridMenuType.Row, Drawing.Point.Empty))
                           ' Each event's delegate is read from the view's private backing field
                           ' and invoked with the detail view as sender: row click first, then the
                           ' popup menu.
                           CType(GetType(DevExpress.XtraGrid.Views.Grid.GridView).GetField(ereignis & "Event", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(detail), [Delegate]).DynamicInvoke(detail, e)
                       Next
                       Start.BarButtonItemAnhangOpen.PerformClick()
                       Dim formular = Offen(Of frmWord)()
                       Assert.True(formular IsNot Nothing AndAlso formular.Visible)
                       ' The caption marks the attachment as read-only.
                       Assert.Equal("Anlage Bericht.docx (Schreibgeschützt)", formular.Text)
                       Dim word = CType(GetType(frmWord).GetField("_wordApp", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(formular), Microsoft.Office.Interop.Word.Application)
                       Dim doc = word.Documents(1)
                       ' Word holds a copy whose name puts "_" before the attachment's name.
                       Assert.EndsWith("_Anlage Bericht.docx", doc.FullName)
                       Assert.Contains("Inhalt der Anlage", doc.Content.Text)
                       ' the form shows the document, at frmExcel's size
                       Assert.Contains("Inhalt der Anlage", formular.MemoEditDokument.Text)
                       Assert.Equal(New Drawing.Size(1024, 768), formular.ClientSize)
                       formular.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Auswahl_drucken_ueber_den_Druckdialog()
        Ausfuehren(Sub()
                       ArbeitsplatzOeffnen()
                       Dim pdf = db.Wert(Of Byte())("SELECT Daten FROM BILMOG_JAP_Handbuch WHERE Document_Index = '2_2'")
                       ' One paper of each kind: Word, Excel and PDF.
                       Dim ids = {Mandantenpapier(WordMitKopf("Druck"), "docx", "7_3", "Auswahldruck Word"), Mandantenpapier(ExcelMitKopf(), "xlsx", "7_4", "Auswahldruck Excel"), Mandantenpapier(pdf, "pdf", "7_5", "Auswahldruck PDF")}
                       Dim zeilen = ids.Select(Function(id) Zeile(id)).ToArray()
                       Dim view = Arbeitsplatz.GridView1
                       view.ClearSelection()
                       For Each h In zeilen
                           view.SelectRow(h)
                       Next
                       ' Right-clicks the PDF row while all three rows are selected.
                       Rechtsklick(zeilen(2))
                       Meldungen.Clear()
                       Dim drucker As String = Nothing
                       ' Mono's print dialog opens without an installed printer as well; OK is clicked
                       Dialoge.Enqueue(Sub(f)
                                           ' The caption is kept to assert afterwards that the
                                           ' print dialog was the one answered.
                                           drucker = f.Text
                                           CType(f.AcceptButton, Button).PerformClick()
                                       End Sub)
                       Start.BarButtonItem42.PerformClick()
                       Assert.Equal("Print", drucker)
                       Assert.Empty(Meldungen)
                       Assert.Empty(Application.OpenForms.OfType(Of frmExcel))
                       ' the Excel paper is printed with its header; the Word paper's file and printed copy are removed
                       Assert.Equal(Mandant, ExcelZelle(File.ReadAllBytes(Directory.GetFiles(modFunction.QSSUSERpathTemp, "Auswahldruck Excel.xlsx", SearchOption.AllDirectories).OrderBy(Function(d) File.GetLastWriteTime(d)).Last()), "B1"))
                       Assert.Empty(Directory.GetFiles(modFunction.QSSUSERpathTemp, "*Auswahldruck Word*", SearchOption.AllDirectories))
                   End Sub)
    End Sub

End Class
