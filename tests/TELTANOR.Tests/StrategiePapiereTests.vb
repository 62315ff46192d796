' The client papers of the audit-strategy forms (2.8.1.1, 2.8.2.x, 2.8.3.x, 2.8.5, 3.4.2): written without a file,
' opened from the workspace grid in their forms, through the forms' own buttons and dialogs.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports TELTANOR

''' <summary>
''' The SqlServer collection gives every test of this class the same database fixture, and xUnit
''' runs the tests of one collection one after another, not in parallel.
''' </summary>
<Collection("SqlServer")>
Public Class StrategiePapiereTests
    ''' <summary>
    ''' The database that the assertions query once the UI steps have run.
    ''' </summary>
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>The client's newest paper with this index, not in the recycle bin.</summary>
    Private Function Papier(index As String) As Integer
        ' MAX(ID) picks the newest matching paper, and ISNULL turns "no row" into 0, which is why
        ' the tests check for Assert.NotEqual(0, ...). The client is the signed-in user's last
        ' client, so this must run after AngemeldetAls.
        Return db.Wert(Of Integer)("SELECT ISNULL(MAX(ID), 0) FROM Arbeitshilfen WHERE ID_Mandant = @p0 AND Document_Index = @p1 AND inPapierkorb = 0", frmStart.angemeldeterBenutzer.lastMandantID, index)
    End Function

    ''' <summary>Double-clicks the paper's row in the workspace grid; its form answers with the handler given.</summary>
    Private Shared Sub Oeffnen(id As Integer, formular As Action(Of Form))
        ' The form handler is queued before the double-click, because the double-click is what
        ' opens the paper's form.
        Dialoge.Enqueue(formular)
        ArbeitspapierTests.Maus("GridMouseDoubleClick", ArbeitspapierTests.Zeile(id))
    End Sub

    Private Shared Sub Klick(c As Control)
        ' OnClick is protected on Control, so it is invoked through reflection. It raises the
        ' control's Click event the way a user's click does, and the form's Click handlers run
        ' with it.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Risiken_2811_mit_zwei_Risiken_und_ihre_Papiere_2821_2831_285_in_ihren_Formularen()
        ' These values are filled inside the UI action and asserted only after Ausfuehren has
        ' returned.
        Dim p2821 = 0, p2831 = 0, p285 = 0, zeilen285 = 0, titel2821 = ""
        Ausfuehren(Sub()
                       AngemeldetAls(True)
                       Meldungen.Clear()
                       Start.BarButtonItemBILMOG_JAP.PerformClick()
                       Warten(300)
                       ' 2.8.1.1 from the tree: two risks, one of the audit field AV (column 1), one of Vorräte (column 2)
                       Dialoge.Enqueue(Sub(f)
                                           Dim risiken = CType(f, frmRisikostrategieRisiken)
                                           Dim v = risiken.BandedGridView2
                                           ' Row handles 0 and 1 become the two risks. Row 0 is
                                           ' ticked through RepositoryItemCheckEdit1 and row 1
                                           ' through RepositoryItemCheckEdit2, which are the AV
                                           ' and Vorräte columns named in the comment above.
                                           For Each z In {0, 1}
                                               ' The row is focused first so that the changing
                                               ' handler raised below acts on this row.
                                               v.FocusedRowHandle = z
                                               v.SetRowCellValue(z, "Beschreibung", "Risiko " & (z + 1))
                                               Dim spalte = If(z = 0, risiken.RepositoryItemCheckEdit1, risiken.RepositoryItemCheckEdit2)
                                               ' Raising EditValueChanging from DBNull to True runs
                                               ' the form's own handler for ticking the cell. The
                                               ' cell value itself is not written here.
                                               spalte.RaiseEditValueChanging(risiken.GridControl2, New ChangingEventArgs(DBNull.Value, True))
                                           Next
                                           risiken.BarButtonItemSpeichern.PerformClick()
                                           risiken.Close()
                                       End Sub)
                       ' The risks dialog was queued above because this double-click opens it.
                       ' Saving the two risks there creates the 2_8_2_1 and 2_8_2_2 papers that
                       ' are looked up next.
                       ArbeitspapierTests.KnotenDoppelklick("Risiken")
                       p2821 = Papier("2_8_2_1")
                       ' There is one 2.8.2.x paper per risk, so both indexes must exist after the
                       ' save.
                       Assert.NotEqual(0, Papier("2_8_2_2"))
                       ' 2.8.2.1 opens in frm2821: the assessment with Sachanlagen affected and a 2.8.3.x paper asked for, saved
                       Oeffnen(p2821, Sub(f)
                                          Dim bewertung = CType(f, frm2821)
                                          ' The title is kept and later asserted to be "AV", the
                                          ' audit field of the first risk.
                                          titel2821 = bewertung.Text
                                          bewertung.UcBewertungRisiko1.MemoEdit1.Text = "Anlagen ohne Nachweis"
                                          Klick(bewertung.UcBewertungRisiko1.CheckEdit1)
                                          ' Only a visible check box captioned "Sachanlagen" is
                                          ' clicked. First throws when there is none, which fails
                                          ' the test.
                                          Klick(bewertung.UcauswirkungJA1.LayoutControl1.Controls.OfType(Of DevExpress.XtraEditors.CheckEdit).First(Function(c) c.Visible AndAlso c.Text = "Sachanlagen"))
                                          ' BarButtonItem1 saves the assessment. Both the stored
                                          ' text asserted at the end and the 2_8_3_1 paper read
                                          ' next depend on this save.
                                          bewertung.BarButtonItem1.PerformClick()
                                          bewertung.Close()
                                      End Sub)
                       p2831 = Papier("2_8_3_1")
                       ' ticking only "ja" on 2.8.2.2 is a change too: closing asks first
                       Oeffnen(Papier("2_8_2_2"), Sub(f)
                                                      ' One click on CheckEdit11 counts as a change, so
                                                      ' Close asks before closing. That question is what
                                                      ' the assertion finds in Meldungen.
                                                      Klick(CType(f, frm2821).UcBewertungRisiko1.CheckEdit11)
                                                      f.Close()
                                                  End Sub)
                       Assert.Contains("Formular wurde geändert, ohne Speichern schließen?", Meldungen)
                       ' 2.8.3.1 opens in frm2831, a risk is added through frmRisikoHinzufügen
                       Oeffnen(p2831, Sub(f)
                                          Dim aussage = CType(f, frm2831)
                                          ' The add-risk dialog's handler is queued inside the
                                          ' frm2831 handler, before BarButtonItem1 opens that
                                          ' dialog.
                                          Dialoge.Enqueue(Sub(d)
                                                              Dim neu = CType(d, frmRisikoHinzufügen)
                                                              neu.MemoEditBeschreibung.Text = "Bewertung der Anlagen"
                                                              neu.BtnAnmelden.PerformClick()
                                                          End Sub)
                                          ' The same button opens frmRisikoHinzufügen here,
                                          ' whereas in frm2821 it saves.
                                          aussage.BarButtonItem1.PerformClick()
                                          aussage.Close()
                                      End Sub)
                       ' 2.8.5 opens in frm285 with the assessed 2.8.2.x papers
                       p285 = Papier("2_8_5")
                       Oeffnen(p285, Sub(f)
                                         ' DataRowCount counts only data rows; the assertion
                                         ' expects at least one for the assessed papers.
                                         zeilen285 = CType(f, frm285).GridView1.DataRowCount
                                         f.Close()
                                     End Sub)
                   End Sub)
        Assert.Equal("AV", titel2821)
        ' The memo text typed into the assessment must be stored for paper p2821, which shows the
        ' save reached the database.
        Assert.Equal("Anlagen ohne Nachweis", db.Wert(Of String)("SELECT Relativ_R_falscher_Darstellungen FROM JAP_2_8_2_x_Inhalt_AH WHERE ID_AH = @p0", p2821))
        Assert.NotEqual(0, p2831)
        ' Exactly one row with that description means the add-risk dialog stored the risk once.
        Assert.Equal(1, db.Wert(Of Integer)("SELECT COUNT(*) FROM JAP_2_8_3_x_Inhalt_AH WHERE ID_AH = @p0 AND Beschreibung = N'Bewertung der Anlagen'", p2831))
        Assert.NotEqual(0, p285)
        Assert.True(zeilen285 >= 1, "2.8.5 rows: " & zeilen285)
        ' Unexpected dialogs, dialogs left open and error messages all fail the test, even when
        ' every database assertion passed.
        Assert.DoesNotContain(Meldungen, Function(m) m.StartsWith("unerwarteter Dialog") OrElse m.StartsWith("Dialog blieb offen") OrElse m.Contains("Fehler") OrElse m = "ERROR")
    End Sub

    <Fact>
    Public Sub Pruefungsstrategie_342_des_Mandanten_oeffnet_mit_ihren_Werten()
        ' gespeichert is read right after the first save and wieder after the paper is reopened,
        ' so both must be True for the value to survive.
        Dim gespeichert As Object = Nothing, wieder As Object = Nothing
        Ausfuehren(Sub()
                       AngemeldetAls(True)
                       Start.BarButtonItemBILMOG_JAP.PerformClick()
                       Warten(300)
                       ' from the tree: S0 of "Vorräte" ticked and saved
                       Dialoge.Enqueue(Sub(f)
                                           ' The table form opens from the tree node double-click
                                           ' below, so its handler has to be queued first.
                                           Dim tabelle = CType(f, frmRisikostrategieTabelle2024)
                                           Dim v = tabelle.BandedGridView1
                                           ' The Vorräte row is found by its Name cell; First
                                           ' throws if the row is missing.
                                           Dim z = Enumerable.Range(0, v.DataRowCount).First(Function(i) CStr(v.GetRowCellValue(i, "Name")) = "Vorräte")
                                           v.FocusedRowHandle = z
                                           v.FocusedColumn = tabelle.colSTD_S0
                                           ' The changing event from False to True lets the form's
                                           ' handler react as it does to a tick, and
                                           ' SetRowCellValue then writes the value itself.
                                           tabelle.RepositoryItemCheckEdit1.RaiseEditValueChanging(tabelle.GridControl1, New ChangingEventArgs(False, True))
                                           v.SetRowCellValue(z, tabelle.colSTD_S0, True)
                                           tabelle.BarButtonItem1.PerformClick()
                                           ' Read after BarButtonItem1 has saved, so the value
                                           ' reflects the grid after saving.
                                           gespeichert = v.GetRowCellValue(z, "STD_S0")
                                           tabelle.BarButtonItemclose.PerformClick()
                                       End Sub)
                       ArbeitspapierTests.KnotenDoppelklick("Prüfungsstrategie")
                       ' the client's paper from the grid: the table with the saved value; then S3 with the
                       ' Nachweis approach rated 1 instead, saved and evaluated: the Vorräte S3 paper, marked
                       Oeffnen(Papier("3_4_2"), Sub(f)
                                                    Dim tabelle = CType(f, frmRisikostrategieTabelle2024)
                                                    Dim v = tabelle.BandedGridView1
                                                    ' The row is searched again because this is the grid
                                                    ' of a newly opened form.
                                                    Dim z = Enumerable.Range(0, v.DataRowCount).First(Function(i) CStr(v.GetRowCellValue(i, "Name")) = "Vorräte")
                                                    wieder = v.GetRowCellValue(z, "STD_S0")
                                                    v.FocusedRowHandle = z
                                                    v.FocusedColumn = tabelle.colSTD_Nachweis
                                                    ' Same pattern as the tick above, this time on the
                                                    ' lookup column for the Nachweis approach: the
                                                    ' changing event first, then the cell set to the
                                                    ' rating 1.
                                                    tabelle.RepositoryItemLookUpEdit3.RaiseEditValueChanging(tabelle.GridControl1, New ChangingEventArgs(-1, 1))
                                                    v.SetRowCellValue(z, tabelle.colSTD_Nachweis, 1)
                                                    tabelle.BarButtonItem1.PerformClick()
                                                    ' After BarButtonItem1 saves, BarButtonItem2 runs
                                                    ' the evaluation that writes the Vorräte S3 paper
                                                    ' read below.
                                                    tabelle.BarButtonItem2.PerformClick()
                                                    tabelle.BarButtonItemclose.PerformClick()
                                                End Sub)
                   End Sub)
        Assert.Equal(True, gespeichert)
        Assert.Equal(True, wieder)
        ' This takes the newest 5_2__VO_S3 paper of any client; its Daten column holds the Word
        ' document bytes.
        Dim s3 = db.Wert(Of Byte())("SELECT Daten FROM Arbeitshilfen WHERE ID = (SELECT MAX(ID) FROM Arbeitshilfen WHERE Document_Index = '5_2__VO_S3')")
        ' The Open XML SDK opens the bytes read-only from memory. InnerText joins the text of all
        ' runs, so the marking is found even when split across runs.
        Using ms As New IO.MemoryStream(s3), wd = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(ms, False)
            Assert.Contains("Strategie 2/3X", wd.MainDocumentPart.Document.Body.InnerText)
        End Using
    End Sub

End Class
