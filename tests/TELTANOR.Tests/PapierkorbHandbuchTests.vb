Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports TELTANOR

' Recycle bin, individual handbook, "Aktualität prüfen", year take-over and "Liste drucken" through
' frmStart's ribbon and popup items and the views' own handlers, signed in as admin on the seeded client.
<Collection("SqlServer")>
Public Class PapierkorbHandbuchTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>
    ''' The workspace view, read through Feld on every access, so each use sees what the named field
    ''' holds after the latest ribbon click.
    ''' </summary>
    Private Shared ReadOnly Property AP As ucArbeitsplatz
        Get
            Return Feld(Of ucArbeitsplatz)("AnzeigeArbeitsplatz")
        End Get
    End Property

    ''' <summary>
    ''' The recycle-bin view, looked up anew on each access like AP.
    ''' </summary>
    Private Shared ReadOnly Property Korb As ucPapierkorb
        Get
            Return Feld(Of ucPapierkorb)("AnzeigePapierkorb")
        End Get
    End Property

    Private Shared ReadOnly Property HB As ucArbeitsplatzHandbuch
        Get
            Return Feld(Of ucArbeitsplatzHandbuch)("AnzeigeArbeitsplatzHandbuch")
        End Get
    End Property


#Region "Maus"
    ''' <summary>
    ''' Calls a protected Control event method by name, such as OnMouseDown, so the control's
    ''' handlers run as for a real mouse event. A misspelt name makes GetMethod return Nothing and
    ''' Invoke throw.
    ''' </summary>
    Private Shared Sub Ereignis(c As Control, methode As String, e As EventArgs)
        GetType(Control).GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>A right click on the tree's line of the node with that name.</summary>
    Friend Shared Sub RechtsklickAufKnoten(liste As TreeList, name As String)
        ' The shown tree is the TreeList's first child control. Each TreeNode carries its
        ' TreeListNode in Tag, and that node's Name column is compared.
        Dim baum = CType(liste.Controls(0), TreeView)
        ' Depth-first search: a node's own name is checked before its children, so the first match
        ' in display order wins. Nothing is returned when no node matches.
        Dim finden As Func(Of TreeNodeCollection, TreeNode) = Function(ns)
                                                                  For Each t As TreeNode In ns
                                                                      If CStr(CType(t.Tag, TreeListNode).GetValue("Name")) = name Then Return t
                                                                      Dim k = finden(t.Nodes)
                                                                      If k IsNot Nothing Then Return k
                                                                  Next
                                                                  Return Nothing
                                                              End Function
        ' Everything is expanded first so a nested node is laid out and has real Bounds.
        liste.ExpandAll()
        ' When no node has that name, finden returns Nothing and reading Bounds throws, which
        ' fails the test.
        Dim r = finden(baum.Nodes).Bounds
        ' Worked example: node bounds (40,60,120,18) give the click point (40+60, 60+9) =
        ' (100,69), the middle of the node's line.
        Dim m As New MouseEventArgs(MouseButtons.Right, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        ' Down and up are sent with the same arguments, as a real click delivers them. The view's
        ' own handler reacts and opens the popup.
        Ereignis(baum, "OnMouseDown", m)
        Ereignis(baum, "OnMouseUp", m)
    End Sub

    ''' <summary>A right click on the grid's row of the paper with that ID: the view opens frmStart's popup for it.</summary>
    Private Shared Sub RechtsklickAufZeile(grid As DevExpress.XtraGrid.GridControl, view As DevExpress.XtraGrid.Views.Grid.GridView, id As Integer)
        ' The grid's first child control is driven as a DataGridView, row by row in the view's row
        ' order.
        Dim g = CType(grid.Controls(0), DataGridView)
        ' The view's row index for the paper. First throws if the ID is not listed.
        Dim h = Enumerable.Range(0, view.RowCount).First(Function(x) CInt(view.GetRowCellValue(x, "ID")) = id)
        ' Scrolled into view first, because GetRowDisplayRectangle is empty for a row that is not
        ' displayed.
        g.FirstDisplayedScrollingRowIndex = h
        Dim r = g.GetRowDisplayRectangle(h, True)
        ' The point is 20 pixels in from the row's left edge, in the first cell, at the row's
        ' vertical middle.
        Dim m As New MouseEventArgs(MouseButtons.Right, 1, r.X + 20, r.Y + r.Height \ 2, 0)
        Ereignis(g, "OnMouseDown", m)
        Ereignis(g, "OnMouseUp", m)
    End Sub
#End Region

    ''' <summary>A paper of the client imported into the JAP workspace through the tree popup's "Arbeitshilfe importieren".</summary>
    Private Function PapierImportieren(name As String) As Integer
        Programm.AngemeldetAls(True)
        Start.BarButtonItemBILMOG_JAP.PerformClick()
        ' A small text file that starts with a PDF header, named after the paper.
        Dim pfad = Datei(name & ".pdf", "%PDF-1.4 " & name)
        ' The folder node is right-clicked before the import command, so the paper is filed under
        ' it.
        RechtsklickAufKnoten(AP.TreeList1, "Auftragsannahme und Planung")
        Dialoge.Enqueue(Sub(f)
                            Dim d = CType(f, frmImportAH)
                            d.TextEditPath.Text = pfad
                            d.TextEditFileName.Text = name
                            d.BtnAnmelden.PerformClick()
                        End Sub)
        ' BarButtonItem57 is the popup's import command. It returns once the queued handler has
        ' closed frmImportAH.
        Start.BarButtonItem57.PerformClick()
        ' Limited to the signed-in user's current client. max(ID) takes the newest import of that
        ' name, since names may repeat across tests.
        Return CInt(db.Wert("select max(ID) from Arbeitshilfen where Dateiname=@p0 and ID_Mandant=@p1", name, frmStart.angemeldeterBenutzer.lastMandantID))
    End Function

    Private Shared Function Datei(name As String, inhalt As String) As String
        ' A fresh GUID-named folder per call lets the file keep the plain name, and same-named
        ' files never clash.
        Dim ordner = Path.Combine(Path.GetTempPath(), "teltanor-pk-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Dim pfad = Path.Combine(ordner, name)
        File.WriteAllText(pfad, inhalt)
        Return pfad
    End Function

    ''' <summary>The paper moved to the recycle bin through the workspace popup's "Arbeitspapier löschen", the bin shown.</summary>
    Private Sub InDenPapierkorb(id As Integer)
        ' Selects the paper's row through the right click, which the delete command then acts on.
        RechtsklickAufZeile(AP.GridControlArbeitshilfe, AP.GridView1, id)
        ' The OK answer is queued for the confirmation message box that the delete command shows.
        Antworten.Enqueue(DialogResult.OK)
        Start.BarButtonItemAPDel.PerformClick()
        ' The recycle bin is shown last, so Korb's grid holds the moved row for the caller.
        Start.BarButtonItemPapierkorb.PerformClick()
    End Sub

#Region "Papierkorb"
    <Fact>
    Public Sub Arbeitspapier_in_den_Papierkorb_verschieben()
        Ausfuehren(Sub()
                       Dim id = PapierImportieren("Korb verschieben")
                       ' Messages from the import are cleared, so the check below sees the delete
                       ' confirmation and nothing older.
                       Meldungen.Clear()
                       RechtsklickAufZeile(AP.GridControlArbeitshilfe, AP.GridView1, id)
                       Antworten.Enqueue(DialogResult.OK)
                       Start.BarButtonItemAPDel.PerformClick()
                       ' The text is the one the answering timer read from the message box before
                       ' answering it with OK.
                       Assert.Contains("Wollen Sie wirklich das Arbeitspapier: Korb verschieben in den Papierkorb verschieben?", Meldungen)
                       Assert.True(CBool(db.Wert("select inPapierkorb from Arbeitshilfen where ID=@p0", id)))
                       Start.BarButtonItemPapierkorb.PerformClick()
                       ' Searches the bin's rows by index for one whose ID column equals id.
                       Assert.Contains(Enumerable.Range(0, Korb.GridView1.RowCount), Function(h) CInt(Korb.GridView1.GetRowCellValue(h, "ID")) = id)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Arbeitspapier_aus_dem_Papierkorb_wiederherstellen()
        Ausfuehren(Sub()
                       Dim id = PapierImportieren("Korb wiederherstellen")
                       InDenPapierkorb(id)
                       RechtsklickAufZeile(Korb.GridControl1, Korb.GridView1, id)
                       ' No answer is queued here. A message box that restoring opened would get
                       ' its first button.
                       Start.BarButtonItemAPRe.PerformClick()
                       Assert.False(CBool(db.Wert("select inPapierkorb from Arbeitshilfen where ID=@p0", id)))
                       Assert.DoesNotContain(Enumerable.Range(0, Korb.GridView1.RowCount), Function(h) CInt(Korb.GridView1.GetRowCellValue(h, "ID")) = id)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Arbeitspapier_endgueltig_loeschen()
        Ausfuehren(Sub()
                       Dim id = PapierImportieren("Korb löschen")
                       InDenPapierkorb(id)
                       RechtsklickAufZeile(Korb.GridControl1, Korb.GridView1, id)
                       Antworten.Enqueue(DialogResult.OK)
                       ' Final deletion removes the row itself, not just its bin flag, so the
                       ' count by ID must be 0.
                       Start.BarButtonItemAPDelete.PerformClick()
                       Assert.Equal(0, CInt(db.Wert("select count(*) from Arbeitshilfen where ID=@p0", id)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Abbrechen_laesst_das_Arbeitspapier_im_Papierkorb()
        Ausfuehren(Sub()
                       Dim id = PapierImportieren("Korb behalten")
                       InDenPapierkorb(id)
                       RechtsklickAufZeile(Korb.GridControl1, Korb.GridView1, id)
                       ' With Cancel as the answer nothing is deleted, and the bin flag stays set.
                       Antworten.Enqueue(DialogResult.Cancel)
                       Start.BarButtonItemAPDelete.PerformClick()
                       Assert.True(CBool(db.Wert("select inPapierkorb from Arbeitshilfen where ID=@p0", id)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Auswahl_im_Papierkorb_endgueltig_loeschen()
        Ausfuehren(Sub()
                       Dim id1 = PapierImportieren("Korb Auswahl 1")
                       Dim id2 = PapierImportieren("Korb Auswahl 2")
                       InDenPapierkorb(id1)
                       ' InDenPapierkorb right-clicks the workspace grid, which the bin replaced
                       ' after the first call. The workspace is shown again before the second
                       ' paper is moved.
                       Start.BarButtonItemArbeitsplatz.PerformClick()
                       InDenPapierkorb(id2)
                       Dim v = Korb.GridView1
                       ' Both rows are selected before the right click, because BarButtonItem44 is
                       ' expected to delete the whole selection: both IDs must be gone afterwards.
                       v.ClearSelection()
                       For Each h In Enumerable.Range(0, v.RowCount).Where(Function(x) {id1, id2}.Contains(CInt(v.GetRowCellValue(x, "ID"))))
                           v.SelectRow(h)
                       Next
                       RechtsklickAufZeile(Korb.GridControl1, v, id2)
                       Antworten.Enqueue(DialogResult.OK)
                       Start.BarButtonItem44.PerformClick()
                       Assert.Equal(0, CInt(db.Wert("select count(*) from Arbeitshilfen where ID in (@p0, @p1)", id1, id2)))
                   End Sub)
    End Sub
#End Region

#Region "Individuelles Handbuch"
    ''' <summary>The KAP handbook opened through the ribbon's "Handbuch individualisieren" item.</summary>
    Private Shared Sub HandbuchKAP()
        Programm.AngemeldetAls(True)
        Start.BarButtonItemVerwaltungKAP.PerformClick()
    End Sub

    ''' <summary>An individual paper added under the folder through the tree popup's "Arbeitspapier importieren" (frmHandbuchAPNeu).</summary>
    Private Function HandbuchPapierNeu(name As String) As Integer
        HandbuchKAP()
        Dim pfad = Datei(name & ".pdf", "%PDF-1.4 " & name)
        ' Both the KAP and the JAE tests file new papers under a folder named "Risikobeurteilung".
        RechtsklickAufKnoten(HB.TreeList1, "Risikobeurteilung")
        Dialoge.Enqueue(Sub(f)
                            Dim d = CType(f, frmHandbuchAPNeu)
                            d.TextEditPath.Text = pfad
                            d.TextEditFileName.Text = name
                            ' Index 0 picks the first entry of the kind list. The stored extension
                            ' is checked by the add test.
                            d.ComboBoxEditArt.SelectedIndex = 0
                            d.BtnAnmelden.PerformClick()
                        End Sub)
        Start.BarButtonItem46.PerformClick()
        ' The module filter keeps rows of the same name in other handbooks out of the result.
        Return CInt(db.Wert("select max(ID) from IND_Handbuch where Dateiname=@p0 and Modul='BILMOG_KAP'", name))
    End Function

    <Fact>
    Public Sub Handbuch_laedt_Baum_und_individuelle_Papiere_fuer_Modul_und_Jahr()
        Ausfuehren(Sub()
                       HandbuchKAP()
                       Assert.True(HB.Visible)
                       ' The handbook opens on the year 2024, and the counts below are taken for
                       ' that year.
                       Assert.Equal("2024", HB.ComboBoxEditJahr.Text)
                       ' The dataset's row counts must equal the database's for this module and
                       ' year, so the view loaded exactly that year's rows of both tables.
                       Assert.Equal(CInt(db.Wert("select count(*) from Baum where Modus='BILMOG_KAP' and Jahr=2024")), HB.TELTANORDataSet.Baum.Rows.Count)
                       Assert.Equal(CInt(db.Wert("select count(*) from IND_Handbuch where Modul='BILMOG_KAP' and Jahr=2024")), HB.TELTANORDataSet.IND_Handbuch.Rows.Count)
                       Assert.Equal("Konzernabschlussprüfung", CStr(HB.TreeList1.Nodes(0).GetValue("Name")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Handbuch_Arbeitspapier_hinzufuegen()
        Ausfuehren(Sub()
                       Dim id = HandbuchPapierNeu("Eigene Checkliste")
                       Assert.True(id > 0)
                       ' A file named ".pdf" is stored with its extension as "PDF".
                       Assert.Equal("PDF", CStr(db.Wert("select Endung from IND_Handbuch where ID=@p0", id)))
                       ' The tree row of an individual paper has istSTD=0 and refers to the paper
                       ' through its ID in Dokumente.
                       Assert.Equal("Eigene Checkliste", CStr(db.Wert("select Name from Baum where Dokumente=@p0 and Modus='BILMOG_KAP' and istSTD=0", id)))
                       Assert.Contains(Enumerable.Range(0, HB.GridView1.RowCount), Function(h) CInt(HB.GridView1.GetRowCellValue(h, "ID")) = id)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Handbuch_Arbeitspapier_umbenennen()
        Ausfuehren(Sub()
                       Dim id = HandbuchPapierNeu("Alter Name")
                       RechtsklickAufZeile(HB.GridControl1, HB.GridView1, id)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmUmbenennenINDAP)
                                           d.texteditDateiname.Text = "Neuer Name"
                                           d.BtnAnmelden.PerformClick()
                                       End Sub)
                       ' BarButtonItem27 opens frmUmbenennenINDAP for the paper whose row was
                       ' right-clicked.
                       Start.BarButtonItem27.PerformClick()
                       Assert.Equal("Neuer Name", CStr(db.Wert("select Dateiname from IND_Handbuch where ID=@p0", id)))
                       ' Renaming changes both the paper row and its tree entry.
                       Assert.Equal("Neuer Name", CStr(db.Wert("select Name from Baum where Dokumente=@p0 and Modus='BILMOG_KAP' and istSTD=0", id)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Handbuch_Arbeitspapier_loeschen()
        Ausfuehren(Sub()
                       Dim id = HandbuchPapierNeu("Weg damit")
                       RechtsklickAufZeile(HB.GridControl1, HB.GridView1, id)
                       Antworten.Enqueue(DialogResult.OK)
                       Start.BarButtonItemAPINDDel.PerformClick()
                       Assert.Equal(0, CInt(db.Wert("select count(*) from IND_Handbuch where ID=@p0", id)))
                       ' Deleting also removes the tree entry, so no row under the handbook points
                       ' to the ID any more.
                       Assert.Equal(0, CInt(db.Wert("select count(*) from Baum where Dokumente=@p0 and Modus='BILMOG_KAP' and istSTD=0", id)))
                       Assert.DoesNotContain(Enumerable.Range(0, HB.GridView1.RowCount), Function(h) CInt(HB.GridView1.GetRowCellValue(h, "ID")) = id)
                   End Sub)
    End Sub
#End Region

#Region "Aktualität, Jahresübernahme, Liste"
    <Fact>
    Public Sub Aktualitaet_pruefen_vergleicht_die_Papiere_des_Mandanten_mit_dem_Handbuch()
        Ausfuehren(Sub()
                       Dim id = PapierImportieren("Aktualität")
                       RechtsklickAufZeile(AP.GridControlArbeitshilfe, AP.GridView1, id)
                       Dim zeile As DataRow = Nothing
                       Dialoge.Enqueue(Sub(f)
                                           ' The comparison's rows are read from the dialog's own
                                           ' dataset while the dialog is still open.
                                           Dim vergleich = CType(f, frmCheckAPAktuell).UcVergleichJHandbuchJAP1
                                           ' FirstOrDefault leaves zeile as Nothing when the paper
                                           ' is missing, so the NotNull assert outside the handler
                                           ' reports the failure.
                                           zeile = vergleich.TELTANORDataSet.CheckAP.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) CInt(r("ID")) = id)
                                           ' Cancelling closes the dialog without acting on the
                                           ' comparison.
                                           CType(f, frmCheckAPAktuell).BtnAbbrechen.PerformClick()
                                       End Sub)
                       Start.BarButtonItemAktu.PerformClick()
                       Assert.NotNull(zeile)
                       Assert.Equal("Aktualität", CStr(zeile("Dateiname")))
                       ' An imported paper (WI) has no counterpart in the handbook: no SOLL version.
                       Assert.Equal(0, CInt(zeile("IST")))
                       Assert.True(zeile.IsNull("SOLL"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Jahresuebernahme_kopiert_die_gewaehlten_Papiere_zum_Mandanten()
        Ausfuehren(Sub()
                       Dim id = PapierImportieren("Übernahme")
                       ' the paper stands for the handbook's 1.1, which the tree of 2024 holds and that of 2023 does not
                       db.Wert("update Arbeitshilfen set Document_Index='1_1', Art='AH' where ID=@p0", id)
                       ' A single 2023 root row gives the comparison a 2023 tree that lacks 1.1.
                       ' It is deleted again after the dialog.
                       db.Wert("insert into Baum (ID_Index, ID_Parent, SuchIndex, Nummer, Name, Jahr, Icon, Modus, Dokumente, Sortindex, ROOT_Name, istSTD, istSichtbar) values (1, 0, '', '', 'Jahresabschlussprüfung', 2023, 0, 'BILMOG_JAP', '0', '0000', 'Handbuch', 1, 1)")
                       Meldungen.Clear()
                       ' Starts True, so the assert False only passes if the handler ran and found
                       ' no row for the paper.
                       Dim mit2023 = True
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmAssJahresübernahme)
                                           d.ComboBoxEditMandantenName.ItemIndex = 0
                                           d.ComboBoxEditMandantenNameJahr.ItemIndex = 0
                                           d.ComboBoxEditHandbuch.EditValue = "BILMOG_JAP"
                                           ' Choosing 2023 reloads CheckAP against that year's
                                           ' tree, where 1.1 is missing, so the paper's row is
                                           ' absent.
                                           d.ComboBoxEditVergleichJahr.EditValue = "2023"
                                           mit2023 = d.TELTANORDataSet.CheckAP.Rows.Cast(Of DataRow).Any(Function(r) CInt(r("ID")) = id)
                                           ' Switched back to 2024, whose tree holds 1.1, so the
                                           ' paper's row can be selected for the take-over.
                                           d.ComboBoxEditVergleichJahr.EditValue = "2024"
                                           Dim v = d.GridView1
                                           v.ClearSelection()
                                           v.SelectRow(Enumerable.Range(0, v.RowCount).First(Function(h) CInt(v.GetRowCellValue(h, "ID")) = id))
                                           d.BtnAnmelden.PerformClick()
                                       End Sub)
                       Start.BarButtonItemAssJahresübernahme.PerformClick()
                       ' The 2023 row is removed before the asserts, so a failing assert does not
                       ' leave it for other tests.
                       db.Wert("delete from Baum where Jahr=2023")
                       Assert.False(mit2023)
                       Assert.Contains("Jahresübernahme abgeschlossen.", Meldungen)
                       ' The original and its copy: two rows with that name for the client,
                       ' neither in the bin.
                       Assert.Equal(2, CInt(db.Wert("select count(*) from Arbeitshilfen where Dateiname=N'Übernahme' and ID_Mandant=@p0 and inPapierkorb=0", frmStart.angemeldeterBenutzer.lastMandantID)))
                       ' The newest row of that name is the copy, and its prozent value must be
                       ' 33.
                       Assert.Equal(33, CInt(db.Wert("select prozent from Arbeitshilfen where ID=(select max(ID) from Arbeitshilfen where Dateiname=N'Übernahme')")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Liste_drucken_fuellt_den_Bericht_aus_der_Datenbank()
        Ausfuehren(Sub()
                       PapierImportieren("Liste gedruckt")
                       Dim vorschau As String = Nothing
                       Dialoge.Enqueue(Sub(f)
                                           ' The preview form's first TextBox holds the report's
                                           ' text, which is read before the form is closed.
                                           vorschau = f.Controls.OfType(Of TextBox).First().Text
                                           f.Close()
                                       End Sub)
                       Start.BarButtonItemDruckeListe.PerformClick()
                       Assert.Contains("Liste gedruckt", vorschau)
                       Assert.Contains(frmStart.angemeldeterBenutzer.lastMandant.Name, vorschau)
                       Dim pdf = Path.Combine(Path.GetTempPath(), "teltanor-liste-" & Guid.NewGuid().ToString("N") & ".pdf")
                       ' A new report instance exported to PDF must also contain the paper's name,
                       ' read straight from the file's bytes as text.
                       Dim bericht As New XtraReportAHListe
                       bericht.ExportToPdf(pdf)
                       Assert.Contains("Liste gedruckt", Text.Encoding.GetEncoding(28591).GetString(File.ReadAllBytes(pdf)))
                   End Sub)
    End Sub
#End Region

End Class
