Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraTreeList.Nodes
Imports TELTANOR

' The client workspace (ucArbeitsplatz) through frmStart's ribbon and popup items and the view's own
' handlers, signed in as admin in client mode on the seeded client.
<Collection("SqlServer")>
Public Class ArbeitsplatzTests
    ''' <summary>
    ''' Collection fixture that xUnit injects for the "SqlServer" collection; the tests seed, read
    ''' and clean up the database through it while driving the UI.
    ''' </summary>
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    Private Shared ReadOnly Property AP As ucArbeitsplatz
        Get
            ' The view is read from the form field on every access and not cached, so after a
            ' sign-out, a module switch or a year change the tests reach whatever workspace view
            ' is current.
            Return Feld(Of ucArbeitsplatz)("AnzeigeArbeitsplatz")
        End Get
    End Property


    ''' <summary>Signed in on the client, the JAP module opened through its ribbon button.</summary>
    Private Shared Sub ImModulJAP()
        ' Sign-in must come first: only then does the JAP ribbon button open the module in the
        ' view that AP reads.
        Programm.AngemeldetAls(True)
        Start.BarButtonItemBILMOG_JAP.PerformClick()
        ' Expanding everything makes nodes below the top level show on screen, so Punkt gets a
        ' real rectangle for them. Knoten walks collapsed nodes anyway.
        AP.TreeList1.ExpandAll()
    End Sub

#Region "Maus"
    Private Shared Sub Ereignis(c As Control, methode As String, e As EventArgs)
        ' Invokes Control's protected On… method by reflection, so the control's subscribed
        ' handlers run as if Windows had delivered the event. A misspelt name makes GetMethod
        ' return Nothing, and Invoke then throws NullReferenceException.
        GetType(Control).GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Function Knoten(name As String) As TreeListNode
        ' Flattens the whole tree depth-first, parent before children, regardless of expansion.
        Dim alle As New List(Of TreeListNode)
        ' The lambda calls itself through the captured variable, which is already assigned by the
        ' time the outer call runs it.
        Dim sammeln As Action(Of TreeListNodes) = Sub(ns)
                                                      For Each n As TreeListNode In ns
                                                          alle.Add(n)
                                                          sammeln(n.Nodes)
                                                      Next
                                                  End Sub
        sammeln(AP.TreeList1.Nodes)
        ' With duplicate names the first node in pre-order wins. First throws
        ' InvalidOperationException if no node carries the name.
        Return alle.First(Function(n) CStr(n.GetValue("Name")) = name)
    End Function

    ''' <summary>The middle of the node's line in the tree, in the tree's coordinates.</summary>
    Private Shared Function Punkt(knoten As TreeListNode) As Drawing.Point
        ' The TreeList's first child control is a WinForms TreeView whose TreeNodes hold their
        ' TreeListNode in Tag. That Tag is how a node maps to screen geometry.
        Dim baum = CType(AP.TreeList1.Controls(0), TreeView)
        Dim finden As Func(Of TreeNodeCollection, TreeNode) = Function(ns)
                                                                  For Each t As TreeNode In ns
                                                                      ' The match is by reference (Is), not by name, so
                                                                      ' the exact node returned by Knoten is required.
                                                                      If t.Tag Is knoten Then Return t
                                                                      Dim k = finden(t.Nodes)
                                                                      If k IsNot Nothing Then Return k
                                                                  Next
                                                                  Return Nothing
                                                              End Function
        ' If no TreeNode carries the node, finden returns Nothing and reading Bounds throws
        ' NullReferenceException.
        Dim r = finden(baum.Nodes).Bounds
        ' Integer centre of the node's bounds. For example, X=40, Y=18, Width=90, Height=16 gives
        ' (40+45, 18+8) = (85, 26).
        Return New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2)
    End Function

    Private Shared Sub RechtsklickAufKnoten(name As String)
        Dim p = Punkt(Knoten(name))
        Dim baum = AP.TreeList1.Controls(0)
        ' Down and then up with the right button, both on the inner TreeView, as a real click
        ' delivers them. This selects the node for the popup items that act on it.
        Ereignis(baum, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, p.X, p.Y, 0))
        Ereignis(baum, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, p.X, p.Y, 0))
    End Sub

    Private Shared Function Zeile(id As Integer) As Integer
        ' Scans row handles 0 to RowCount−1 for the paper's ID. First throws if the grid has not
        ' yet loaded the paper, which is why PapierImportieren reloads the view before returning.
        Return Enumerable.Range(0, AP.GridView1.RowCount).First(Function(h) CInt(AP.GridView1.GetRowCellValue(h, "ID")) = id)
    End Function

    Private Shared Function ZeilenPunkt(id As Integer) As Drawing.Point
        ' The grid control's first child is a DataGridView, and its row geometry gives the click
        ' point.
        Dim g = CType(AP.GridControlArbeitshilfe.Controls(0), DataGridView)
        Dim h = Zeile(id)
        ' Scrolling the row to the top first makes it displayed. GetRowDisplayRectangle returns an
        ' empty rectangle for a row that is not displayed, and the point would then miss the row.
        g.FirstDisplayedScrollingRowIndex = h
        Dim r = g.GetRowDisplayRectangle(h, True)
        ' 20 pixels in from the row's left edge, at its vertical middle. A row at X=0, Y=44,
        ' Height=22 gives (20, 55).
        Return New Drawing.Point(r.X + 20, r.Y + r.Height \ 2)
    End Function

    ''' <summary>A right click on the paper's row: the view opens frmStart's popup for it.</summary>
    Private Shared Sub RechtsklickAufPapier(id As Integer)
        Dim g = AP.GridControlArbeitshilfe.Controls(0)
        Dim p = ZeilenPunkt(id)
        Ereignis(g, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, p.X, p.Y, 0))
        Ereignis(g, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, p.X, p.Y, 0))
    End Sub

    ''' <summary>Files dragged from the desktop and dropped on a control at a point of it.</summary>
    Private Shared Sub DateienFallenLassen(ziel As Control, p As Drawing.Point, ParamArray dateien() As String)
        ' The FileDrop format with an array of full paths is what a drag from the desktop
        ' supplies.
        Dim daten As New DataObject(DataFormats.FileDrop, dateien)
        ' DragEventArgs carries screen coordinates, so the control-relative point is converted
        ' first.
        Dim s = ziel.PointToScreen(p)
        ' No keys or buttons are held (key state 0), all effects are allowed and the effect starts
        ' as None. The target's own handlers must set Effect for the drop to count.
        Dim e As New DragEventArgs(daten, 0, s.X, s.Y, DragDropEffects.All, DragDropEffects.None)
        ' Enter, Over and Drop are raised in the order of a real drag. They share one args object,
        ' so an Effect set on enter or over is still there on drop.
        Ereignis(ziel, "OnDragEnter", e)
        Ereignis(ziel, "OnDragOver", e)
        Ereignis(ziel, "OnDragDrop", e)
    End Sub

    Private Shared Function AlleControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(AlleControls(k)))
    End Function

    ''' <summary>Answers the save file dialog as a user: types the full path into the file name box and saves.</summary>
    Private Shared Sub SpeichernUnter(f As Form, pfad As String)
        Dim alle = BindingFlags.NonPublic Or BindingFlags.Instance
        ' Reads the WinForms FileDialog kept in the private field "dlg" of the view's
        ' XtraSaveFileDialog1; the form passed in is not used for this.
        Dim dlg = CType(GetType(DevExpress.XtraEditors.XtraSaveFileDialog).GetField("dlg", alle).GetValue(AP.XtraSaveFileDialog1), FileDialog)
        ' Typing the full path into the file name box and clicking the save button makes the
        ' dialog close with that file name.
        CType(GetType(FileDialog).GetField("fileNameComboBox", alle).GetValue(dlg), ComboBox).Text = pfad
        CType(GetType(FileDialog).GetField("openSaveButton", alle).GetValue(dlg), Button).PerformClick()
    End Sub

    ''' <summary>Raises one of the grid view's events as the grid does for a mouse action on a row.</summary>
    Private Shared Sub ViewEreignis(view As DevExpress.XtraGrid.Views.Grid.GridView, ereignis As String, e As EventArgs)
        ' GridView keeps each event's delegate in a private field named after the event plus
        ' "Event". DynamicInvoke calls every subscribed handler with (view, e). With no subscriber
        ' the field is Nothing, and the call throws.
        Dim d = CType(GetType(DevExpress.XtraGrid.Views.Grid.GridView).GetField(ereignis & "Event", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(view), [Delegate])
        d.DynamicInvoke(view, e)
    End Sub
#End Region

    Private Shared Function Datei(name As String, inhalt As String) As String
        ' A fresh folder per file (the GUID in "N" format has no hyphens) keeps runs from
        ' colliding. It also lets tests check that the folder holds nothing but that file
        ' afterwards.
        Dim ordner = Path.Combine(Path.GetTempPath(), "teltanor-ap-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Dim pfad = Path.Combine(ordner, name)
        ' WriteAllText writes UTF-8 without a byte order mark, so the stored bytes decode back to
        ' exactly the written text.
        File.WriteAllText(pfad, inhalt)
        Return pfad
    End Function

    ''' <summary>A paper of the client imported through the tree popup's "Arbeitshilfe importieren" (frmImportAH).</summary>
    Private Function PapierImportieren(name As String, Optional ordner As String = "Auftragsannahme und Planung") As Integer
        ' The content starts like a PDF and ends with the name, so each imported paper's bytes
        ' differ.
        Dim pfad = Datei(name & ".pdf", "%PDF-1.4 " & name)
        ' The folder node is right-clicked first, so the import item acts on that folder.
        RechtsklickAufKnoten(ordner)
        ' The handler is queued before the click that opens frmImportAH; it fills in path and name
        ' and confirms inside the modal call.
        Dialoge.Enqueue(Sub(f)
                            Dim d = CType(f, frmImportAH)
                            d.TextEditPath.Text = pfad
                            d.TextEditFileName.Text = name
                            d.BtnAnmelden.PerformClick()
                        End Sub)
        Start.BarButtonItem57.PerformClick()
        ' max(ID) takes the newest paper with this name in client 2, so a name imported again by
        ' another test still yields the row just created.
        Dim id = CInt(db.Wert("select max(ID) from Arbeitshilfen where Dateiname=@p0 and ID_Mandant=2", name))
        ' Reloading puts the new row into the grid before callers look it up with Zeile.
        AP.anzeigeLaden()
        Return id
    End Function

    <Fact>
    Public Sub Baum_und_Liste_laden_fuer_Modul_und_Jahr_und_Jahreswechsel_laedt_neu()
        ' Seeds a 2023 root and one child in the JAP module. The year list then offers 2023, and
        ' the 2023 tree loads exactly these two rows.
        db.Wert("insert into Baum (ID_Index, ID_Parent, SuchIndex, Nummer, Name, Jahr, Icon, Modus, Dokumente, Sortindex, ROOT_Name, istSTD, istSichtbar) values " &
             "(1, 0, '0', '', 'Jahresabschlussprüfung 2023', 2023, 0, 'BILMOG_JAP', '0', '0000', 'Handbuch Jahresabschlussprüfung', 1, 1), " &
             "(2, 1, '0', '1.', 'Planung 2023', 2023, 0, 'BILMOG_JAP', '0', '0001', 'Handbuch Jahresabschlussprüfung', 1, 1)")
        ' The Finally block removes the 2023 nodes even when an assertion fails, so later tests
        ' see the default year only.
        Try
            Ausfuehren(Sub()
                           ' signed in anew, so that the year list holds 2023
                           If frmStart.angemeldeterBenutzer IsNot Nothing AndAlso frmStart.angemeldeterBenutzer.istAngemeldet Then Start.BarButtonItemAbmelden.PerformClick()
                           ImModulJAP()
                           Assert.Equal("BILMOG_JAP", frmStart.angemeldeterBenutzer.lastModul)
                           ' Without a selected year the view opens on 2024.
                           Assert.Equal("2024", AP.ComboBoxEditJahr.Text)
                           ' The dataset holds every 2024 node of the module, as the count from
                           ' the database shows.
                           Assert.Equal(CInt(db.Wert("select count(*) from Baum where Modus='BILMOG_JAP' and Jahr=2024")), AP.TELTANORDataSet.Baum.Rows.Count)
                           Assert.Equal("Jahresabschlussprüfung", CStr(AP.TreeList1.Nodes(0).GetValue("Name")))
                           Dim id = PapierImportieren("Liste laden")
                           Assert.Equal("Liste laden", CStr(AP.GridView1.GetRowCellValue(Zeile(id), "Dateiname")))

                           ' Setting SelectedIndex fires the year change, and the tree is reloaded
                           ' with the single 2023 root.
                           AP.ComboBoxEditJahr.SelectedIndex = AP.ComboBoxEditJahr.Properties.Items.IndexOf("2023")
                           Assert.Equal({"Jahresabschlussprüfung 2023"}, AP.TreeList1.Nodes.Select(Function(n) CStr(n.GetValue("Name"))).ToArray())
                           Assert.Equal(2, AP.TELTANORDataSet.Baum.Rows.Count)
                           ' Switching back reloads the 2024 tree, so the change works in both
                           ' directions.
                           AP.ComboBoxEditJahr.SelectedIndex = AP.ComboBoxEditJahr.Properties.Items.IndexOf("2024")
                           Assert.Equal("Jahresabschlussprüfung", CStr(AP.TreeList1.Nodes(0).GetValue("Name")))
                       End Sub)
        Finally
            db.Wert("delete from Baum where Jahr=2023 and Modus='BILMOG_JAP'")
        End Try
    End Sub

    <Fact>
    Public Sub Arbeitshilfe_importieren_ueber_frmImportAH()
        Ausfuehren(Sub()
                       ImModulJAP()
                       ' Clearing first leaves only the messages of this import for the exact
                       ' comparison below.
                       Meldungen.Clear()
                       Dim id = PapierImportieren("Importiertes Papier")
                       Assert.Equal({"Datei erfolgreich importiert!"}, Meldungen)
                       Using c As New SqlConnection(db.Verbindung), cmd As New SqlCommand("select Art, Modul, Document_Index, Endung, GroupCaptionName, inPapierkorb, Daten from Arbeitshilfen where ID=@p0", c)
                           cmd.Parameters.AddWithValue("@p0", id)
                           c.Open()
                           Using r = cmd.ExecuteReader()
                               r.Read()
                               ' The first five selected columns are compared as strings in select
                               ' order; inPapierkorb and Daten are checked separately.
                               Assert.Equal({"WI", "BILMOG_JAP", "1", "PDF", "Handbuch Jahresabschlussprüfung"}, Enumerable.Range(0, 5).Select(Function(i) r.GetString(i)).ToArray())
                               Assert.False(r.GetBoolean(5))
                               ' Daten holds the file's bytes unchanged: Datei wrote them as
                               ' UTF-8, and decoding them here gives back the same text.
                               Assert.Equal("%PDF-1.4 Importiertes Papier", System.Text.Encoding.UTF8.GetString(CType(r(6), Byte())))
                           End Using
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub Datei_auf_den_Baum_gezogen_wird_als_WI_importiert()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Meldungen.Clear()
                       Dim pfad = Datei("Gezogene Vorlage.docx", "Word")
                       Dim baum = AP.TreeList1.Controls(0)
                       ' Dropping on "Risikobeurteilung" rather than the default folder gives a
                       ' different Document_Index ("2") from the one an import gives.
                       DateienFallenLassen(baum, Punkt(Knoten("Risikobeurteilung")), pfad)
                       ' the tree's drag-and-drop behaviour asks "Copy?" afterwards as well
                       Assert.Equal("Datei erfolgreich importiert!", Meldungen(0))
                       ' The columns are concatenated in SQL, so a single value checks type,
                       ' index, extension and module at once.
                       Assert.Equal("WI|2|DOCX|BILMOG_JAP", CStr(db.Wert("select Art + '|' + Document_Index + '|' + Endung + '|' + Modul from Arbeitshilfen where Dateiname='Gezogene Vorlage' and ID_Mandant=2")))
                       ' the temporary copy beside the file is gone again
                       Assert.Equal({pfad}, Directory.GetFiles(Path.GetDirectoryName(pfad)))
                       ' The grid is checked only after the pause. Assert.Contains scans every row
                       ' handle for the dropped file's name.
                       Warten(1500)
                       Assert.Contains(Enumerable.Range(0, AP.GridView1.RowCount), Function(h) CStr(AP.GridView1.GetRowCellValue(h, "Dateiname")) = "Gezogene Vorlage")
                   End Sub)
    End Sub

    <Fact>
    Public Sub Nicht_unterstuetztes_Dateiformat_wird_nicht_importiert()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Meldungen.Clear()
                       Dim pfad = Datei("Notiz.txt", "Text")
                       DateienFallenLassen(AP.TreeList1.Controls(0), Punkt(Knoten("Risikobeurteilung")), pfad)
                       ' A .txt file on the tree is rejected with this message first.
                       Assert.Equal("Dateiformat wird nicht unterstützt.", Meldungen(0))
                       Assert.Equal(0, CInt(db.Wert("select count(*) from Arbeitshilfen where Dateiname='Notiz'")))
                       ' No row is written and the source folder is left exactly as created.
                       Assert.Equal({pfad}, Directory.GetFiles(Path.GetDirectoryName(pfad)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Arbeitspapier_umbenennen()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim id = PapierImportieren("Alter Name")
                       ' Cleared after the import, so the import's own message does not count; a
                       ' successful rename shows none.
                       Meldungen.Clear()
                       ' The popup item acts on the right-clicked row, so the click comes before
                       ' the ribbon item.
                       RechtsklickAufPapier(id)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmUmbenennen)
                                           Assert.Equal("Alter Name", d.texteditDateiname.Text)
                                           d.texteditDateiname.Text = "Neuer Name"
                                           d.BtnAnmelden.PerformClick()
                                       End Sub)
                       Start.BarButtonItemRename.PerformClick()
                       Assert.Empty(Meldungen)
                       Assert.Equal("Neuer Name", db.Wert("select Dateiname from Arbeitshilfen where ID=@p0", id))
                       ' The grid is updated without an explicit reload.
                       Assert.Equal("Neuer Name", AP.GridView1.GetRowCellValue(Zeile(id), "Dateiname"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Leerer_Dateiname_wird_abgewiesen()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim id = PapierImportieren("Bleibt")
                       Meldungen.Clear()
                       RechtsklickAufPapier(id)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmUmbenennen)
                                           d.texteditDateiname.Text = ""
                                           d.BtnAnmelden.PerformClick()
                                           ' The empty name is refused and the dialog stays open,
                                           ' so Cancel is clicked to end the modal call.
                                           d.BtnAbbrechen.PerformClick()
                                       End Sub)
                       Start.BarButtonItemRename.PerformClick()
                       Assert.Equal({"Kein regulärer Dateiname. Bitte überprüfen Sie die verwendeten Zeichen."}, Meldungen)
                       ' The stored name keeps its old value after the refusal.
                       Assert.Equal("Bleibt", db.Wert("select Dateiname from Arbeitshilfen where ID=@p0", id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Kommentar_bearbeiten()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim id = PapierImportieren("Mit Kommentar")
                       ' a paper without a comment opens the editor too
                       db.Wert("update Arbeitshilfen set Kommentar=NULL where ID=@p0", id)
                       ' Reloaded, so the grid row also has no comment before the editor opens.
                       AP.anzeigeLaden()
                       RechtsklickAufPapier(id)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmKommentarEdit)
                                           d.memoKommentar.Text = "Bitte noch prüfen"
                                           d.BtnAnmelden.PerformClick()
                                       End Sub)
                       ' The new comment reaches both the database and the grid row.
                       Start.BarButtonItem47.PerformClick()
                       Assert.Equal("Bitte noch prüfen", db.Wert("select Kommentar from Arbeitshilfen where ID=@p0", id))
                       Assert.Equal("Bitte noch prüfen", AP.GridView1.GetRowCellValue(Zeile(id), "Kommentar"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Kopfdaten_Freigabe_Durchsicht_QS_fuer_ein_Papier()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim id = PapierImportieren("Kopfdaten einzeln")
                       Meldungen.Clear()
                       RechtsklickAufPapier(id)
                       ' Each item acts on the right-clicked paper, so the right click is repeated
                       ' before every item. Release comes first, since review needs a released
                       ' paper.
                       Start.BarButtonItemAPF.PerformClick()
                       RechtsklickAufPapier(id)
                       Start.BarButtonItemAPD.PerformClick()
                       RechtsklickAufPapier(id)
                       Start.BarButtonItemAPQ.PerformClick()
                       Assert.Empty(Meldungen)
                       ' The WHERE clause also requires all three dates to be set. prozent reads
                       ' 100 once the paper has passed through the three steps.
                       Assert.Equal("admin|admin|admin|100", db.Wert("select FreigabeVon + '|' + DurchgesehenVon + '|' + QSVon + '|' + cast(prozent as varchar) from Arbeitshilfen where ID=@p0 and FreigabeAM is not null and DurchgesehenAm is not null and QSAm is not null", id))
                       Dim h = Zeile(id)
                       ' The grid's F, D and Q columns turn true for the row.
                       Assert.Equal({True, True, True}, {"F", "D", "Q"}.Select(Function(f) CBool(AP.GridView1.GetRowCellValue(h, f))).ToArray())
                   End Sub)
    End Sub

    <Fact>
    Public Sub Durchsicht_nur_nach_Freigabe()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim id = PapierImportieren("Nicht freigegeben")
                       Meldungen.Clear()
                       RechtsklickAufPapier(id)
                       ' Review without release is refused with the message below.
                       Start.BarButtonItemAPD.PerformClick()
                       Assert.Equal({"Durchsicht kann nur bei fertiggestellten Arbeitspapieren gesetzt werden."}, Meldungen)
                       ' DurchgesehenVon still reads as an empty string.
                       Assert.Equal("", db.Wert("select DurchgesehenVon from Arbeitshilfen where ID=@p0", id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Kopfdaten_Freigabe_Durchsicht_QS_fuer_mehrere_Papiere()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim ids = {PapierImportieren("Auswahl eins"), PapierImportieren("Auswahl zwei")}
                       Meldungen.Clear()
                       ' For each of the three items, the selection is cleared and both rows are
                       ' selected again; the right click on the first row then opens the popup.
                       ' Both papers must end up with all three entries.
                       For Each item In {Start.BarButtonItem52, Start.BarButtonItem53, Start.BarButtonItem54}
                           AP.GridView1.ClearSelection()
                           For Each id In ids
                               AP.GridView1.SelectRow(Zeile(id))
                           Next
                           RechtsklickAufPapier(ids(0))
                           item.PerformClick()
                       Next
                       Assert.Empty(Meldungen)
                       For Each id In ids
                           Assert.Equal("admin|admin|admin", db.Wert("select FreigabeVon + '|' + DurchgesehenVon + '|' + QSVon from Arbeitshilfen where ID=@p0", id))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub Datumswerte_aendern()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim id = PapierImportieren("Mit Datum")
                       RechtsklickAufPapier(id)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmSetzeDatum)
                                           ' The buttons are clicked before each date is set. The
                                           ' expected row shows release and review by admin with
                                           ' these dates.
                                           d.SimpleButton3.PerformClick()
                                           d.DateEditFreigegeben.EditValue = New Date(2024, 3, 15)
                                           d.SimpleButton4.PerformClick()
                                           d.DateEditDurchgesehen.EditValue = New Date(2024, 3, 20)
                                           d.BtnAnmelden.PerformClick()
                                       End Sub)
                       Start.BarButtonItem30.PerformClick()
                       ' Style 104 formats a date as dd.mm.yyyy, so 15 March 2024 reads
                       ' "15.03.2024". QS stays empty with QSAm NULL, and prozent reads 100.
                       Assert.Equal("admin|15.03.2024|admin|20.03.2024||100", db.Wert("select FreigabeVon + '|' + convert(varchar, FreigabeAM, 104) + '|' + DurchgesehenVon + '|' + convert(varchar, DurchgesehenAm, 104) + '|' + QSVon + '|' + cast(prozent as varchar) from Arbeitshilfen where ID=@p0 and QSAm is null", id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub QS_ohne_Freigabe_wird_abgewiesen()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim id = PapierImportieren("QS ohne Freigabe")
                       Meldungen.Clear()
                       RechtsklickAufPapier(id)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmSetzeDatum)
                                           d.SimpleButton2.PerformClick()
                                           d.SimpleButton1.PerformClick()
                                           d.BtnAnmelden.PerformClick()
                                           ' Confirming is refused with the message, so Cancel
                                           ' closes the dialog.
                                           d.BtnAbbrechen.PerformClick()
                                       End Sub)
                       Start.BarButtonItem30.PerformClick()
                       Assert.Equal({"QS ohne Freigabe nicht möglich!"}, Meldungen)
                       ' QSVon still reads as an empty string after the refusal.
                       Assert.Equal("", db.Wert("select QSVon from Arbeitshilfen where ID=@p0", id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Anhang_per_Drag_and_Drop_anfuegen_exportieren_und_loeschen()
        Ausfuehren(Sub()
                       ImModulJAP()
                       Dim id = PapierImportieren("Mit Anhang")
                       Dim anhang = Datei("Anlage.txt", "Inhalt der Anlage")
                       Meldungen.Clear()
                       ' Dropping a file on a paper's row stores it as an attachment of that
                       ' paper, with no message.
                       DateienFallenLassen(AP.GridControlArbeitshilfe.Controls(0), ZeilenPunkt(id), anhang)
                       Assert.Empty(Meldungen)
                       Assert.Equal("Anlage.txt", db.Wert("select Anzeigename from Arbeitshilfen_Ablage where ID_Arbeitshilfen=@p0", id))

                       ' the grid stand-in shows no detail rows: the attachment row is clicked and its popup opened as the grid reports it
                       Dim detail = CType(AP.GridView1.GetDetailView(Zeile(id), 0), DevExpress.XtraGrid.Views.Grid.GridView)
                       ' Exactly one attachment row is expected, at handle 0.
                       Assert.Equal(1, detail.RowCount)
                       ' The hit info places the click inside row 0's cell, which is the row the
                       ' handlers read.
                       Dim treffer As New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo With {.RowHandle = 0, .InRow = True, .InRowCell = True}
                       ' RowClick comes before PopupMenuShowing, in the order the grid raises them
                       ' for a right click, so the attachment is current when the menu items run.
                       ViewEreignis(detail, "RowClick", New DevExpress.XtraGrid.Views.Grid.RowClickEventArgs(New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0), treffer))
                       ViewEreignis(detail, "PopupMenuShowing", New DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs(treffer, DevExpress.XtraGrid.Views.Grid.GridMenuType.Row, Drawing.Point.Empty))
                       Dim ziel = Path.Combine(Path.GetDirectoryName(anhang), "Export.txt")
                       ' The save dialog's answer is queued before the export item opens it.
                       Dialoge.Enqueue(Sub(f) SpeichernUnter(f, ziel))
                       Start.BarButtonItemAExp.PerformClick()
                       ' Any messages shown are joined into the failure text, so a failed export
                       ' shows why.
                       Assert.True(File.Exists(ziel), String.Join(" | ", Meldungen))
                       Assert.Equal("Inhalt der Anlage", File.ReadAllText(ziel))

                       ' Yes is queued as the answer to the delete confirmation, whose question
                       ' text then appears in Meldungen.
                       Antworten.Enqueue(DialogResult.Yes)
                       Start.BarButtonItemAnhangDelete.PerformClick()
                       Assert.Equal({"Wollen Sie wirklich die Datei: Anlage.txt wirklich löschen?"}, Meldungen)
                       Assert.Equal(0, CInt(db.Wert("select count(*) from Arbeitshilfen_Ablage where ID_Arbeitshilfen=@p0", id)))
                   End Sub)
    End Sub

End Class
