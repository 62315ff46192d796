' Jobs that rest on how the DevExpress controls behave: a role's members in the checked combo, expanding
' the workspace tree, rows ticked in the year take-over.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports TELTANOR

<Collection("SqlServer")>
Public Class DevExpressVerhaltenTests
    ''' <summary>
    ''' Collection fixture for direct reads and writes against the test database.
    ''' </summary>
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>A client paper of the open module, as the program stores one it takes over from the handbook.</summary>
    Private Function Mandantenpapier(inhalt As Byte(), endung As String, name As String) As Integer
        ' SCOPE_IDENTITY returns the ID of this insert alone. The client comes from the signed-in
        ' user's last client, so the helper is only called after sign-in.
        Return CInt(db.Wert("INSERT INTO Arbeitshilfen (Daten, Dateiname, Modul, Art, Document_Index, Endung, GueltigAb, GueltigBis, Eingespielt, VersionUp, VersionLo, AbschlussJahr, ID_User, ID_Mandant, letzteAenderung, Logo, gesperrt, inPapierkorb, letzteAenderungVon, ausHandbuch, letzteAenderung_AH, GroupCaptionName, SortIndex, Erstelltvon, ErstelltAm, prozent) " &
                            "VALUES (@p0, @p1, 'BILMOG_JAP', 'AH', '3_9', @p2, '2024-01-01', '2099-12-31', GETDATE(), 1, 0, '2024', 1, @p3, GETDATE(), 0, 0, 0, 'admin', '2024', GETDATE(), 'Test', '9999', 'admin', GETDATE(), 0); SELECT CAST(SCOPE_IDENTITY() AS int)",
                            inhalt, name, endung, frmStart.angemeldeterBenutzer.lastMandantID))
    End Function

    <Fact>
    Public Sub Rolle_behaelt_ihre_Mitglieder_beim_Bearbeiten_und_ein_neues_Mitglied_meldet_sich_an()
        Ausfuehren(Sub()
                       ' Signed in with False here, unlike the client-mode tests.
                       Programm.AngemeldetAls(False)
                       ' The password is stored as the MD5 of "rolle1", the plain text that
                       ' ladeBenutzer gets later.
                       Dim neu = CInt(db.Wert("INSERT INTO [User] (Vorname, Nachname, kuerzel, Passwort, Email, Kommentar, ClientCode, PassGeandertAm, alleMandanten, lastMandantID, lastBAUMModul, lastBAUMJahr) " &
                                              "VALUES (N'Rita', N'Rolle', N'rro', @p0, N'', N'', N'-1', GETDATE(), 1, 1, N'BILMOG_JAP', N'2024'); SELECT CAST(@@IDENTITY AS int)", CalculateMD5("rolle1")))
                       Start.BarButtonItemRolle.PerformClick()
                       ' a new role, the two users ticked in the drop-down "Mitglieder"
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmRolle)
                                           d.TextEdit1.Text = "Team"
                                           For Each item In d.ComboBoxEditBenutzer.Properties.Items
                                               ' Only the items whose Value is 1 or the new user's
                                               ' ID are ticked, so the role starts with exactly two
                                               ' members.
                                               If {1, neu}.Contains(CInt(item.Value)) Then item.CheckState = CheckState.Checked
                                           Next
                                           d.BtnAnmelden.PerformClick()
                                       End Sub)
                       Start.BarButtonItemRolleNeu.PerformClick()
                       Dim id = CInt(db.Wert("select profil_id from UserProfile where name='Team'"))
                       Dim mitglieder = "select count(*) from UserProfilMembers where profil_id=@p0"
                       ' Exactly two member rows are written for the new role.
                       Assert.Equal(2, CInt(db.Wert(mitglieder, id)))

                       ' the role's rights changed: its members stay
                       Dim liste = Feld(Of ucRollenliste)("AnzeigeRollenListe")
                       Dim view = liste.BandedGridView1
                       Dim h = Enumerable.Range(0, view.RowCount).First(Function(i) CInt(view.GetRowCellValue(i, "profil_id")) = id)
                       ' The view's RowClick delegate is read from its private field and invoked
                       ' for the role's row, as a left click would.
                       Dim klick = CType(GetType(GridView).GetField("RowClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(view), [Delegate])
                       klick.DynamicInvoke(view, New RowClickEventArgs(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), New ViewInfo.GridHitInfo With {.RowHandle = h, .InRow = True}))
                       Dim angehakt As String = Nothing
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmRolle)
                                           ' The ticked items are recorded as the edit dialog
                                           ' opens, to prove the members are loaded into the
                                           ' checked combo.
                                           angehakt = String.Join(",", d.ComboBoxEditBenutzer.Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) CStr(i.Value)))
                                           d.CheckEditF.Checked = True
                                           d.CheckEditE.Checked = True
                                           d.BtnAnmelden.PerformClick()
                                       End Sub)
                       Start.BarButtonItem39.PerformClick()
                       ' The order "1," then the new ID follows the combo's item order.
                       Assert.Equal("1," & neu, angehakt)
                       Assert.True(CBool(db.Wert("select K_Fertig from UserProfile where profil_id=@p0", id)))
                       ' Saving the changed rights leaves the member count at two.
                       Assert.Equal(2, CInt(db.Wert(mitglieder, id)))

                       ' the new member signs in with the sign-in frmLogin runs (admin stays signed in: documents other
                       ' tests left open would keep the program from signing out)
                       Dim mitglied As New TELTANOR.Benutzer
                       ' An empty string from ladeBenutzer means the sign-in succeeded.
                       Assert.Equal("", mitglied.ladeBenutzer(neu, "rolle1"))
                       Assert.True(mitglied.hatBerechtigung(TELTANOR.Benutzer.enumBerechtigungsOptionen.brkZugangEinstellungen))
                       mitglied.abmelden()
                   End Sub)
    End Sub

    <Fact>
    Public Sub Alle_Prozesse_oeffnen_klappt_die_obersten_Prozesse_auf()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       Start.BarButtonItemBILMOG_JAP.PerformClick()
                       Dim baum = Feld(Of ucArbeitsplatz)("AnzeigeArbeitsplatz").TreeList1
                       ' Top-level nodes with children are captured before the clicks, so the same
                       ' node objects are checked after each item.
                       Dim oberste = baum.Nodes.Where(Function(n) n.Nodes.Count > 0).ToList()
                       Assert.NotEmpty(oberste)
                       ' BarButtonItem48 collapses these nodes and BarButtonItem49 expands them
                       ' again.
                       Start.BarButtonItem48.PerformClick()
                       Assert.All(oberste, Sub(n) Assert.False(n.Expanded))
                       Start.BarButtonItem49.PerformClick()
                       Assert.All(oberste, Sub(n) Assert.True(n.Expanded))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Jahresuebernahme_ohne_Haken_kopiert_nichts()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       ' One client paper exists, so the take-over grid has rows to offer.
                       Mandantenpapier(New Byte() {1}, "pdf", "Nicht angehakt")
                       Dim vorher = CInt(db.Wert("select count(*) from Arbeitshilfen"))
                       Dim zeilen = 0
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmAssJahresübernahme)
                                           d.ComboBoxEditMandantenName.EditValue = "Testmandant (1)"
                                           d.ComboBoxEditMandantenNameJahr.ItemIndex = 0
                                           d.ComboBoxEditHandbuch.EditValue = "BILMOG_JAP"
                                           ' The row count is taken before confirming; no row is
                                           ' ticked.
                                           zeilen = d.GridView1.RowCount
                                           d.BtnAnmelden.PerformClick()
                                       End Sub)
                       Start.BarButtonItemAssJahresübernahme.PerformClick()
                       Assert.NotEqual(0, zeilen)
                       ' Confirming with nothing ticked leaves the number of papers unchanged.
                       Assert.Equal(vorher, CInt(db.Wert("select count(*) from Arbeitshilfen")))
                   End Sub)
    End Sub

End Class
