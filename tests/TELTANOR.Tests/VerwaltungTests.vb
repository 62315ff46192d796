Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports TELTANOR

' Administration jobs (users, clients, roles, own practice, logos, settings, check-out, import) through the
' program's own handlers, signed in as admin.
<Collection("SqlServer")>
Public Class VerwaltungTests
    ''' <summary>
    ''' The collection's database, queried to check what the dialogs stored.
    ''' </summary>
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub


    ''' <summary>A left click on the row whose field holds the value, as the grid reports it to the view.</summary>
    Private Shared Sub ZeileKlicken(view As GridView, feld As String, wert As Object)
        ' The row is matched on both values as strings, so an Integer ID matches the grid's Id
        ' cell. Shared Equals also handles Nothing. First throws if no row matches.
        Dim h = Enumerable.Range(0, view.RowCount).First(Function(i) Equals(CStr(view.GetRowCellValue(i, feld)), CStr(wert)))
        ' The selection is cleared first, so afterwards only the clicked row is focused and
        ' selected.
        view.ClearSelection()
        view.FocusedRowHandle = h
        view.SelectRow(h)
        ' The private RowClickEvent field holds the handlers attached to RowClick. It is Nothing
        ' when no handler is attached, and then the call fails. DynamicInvoke calls the handlers
        ' the program attached.
        Dim ereignis = CType(GetType(GridView).GetField("RowClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(view), [Delegate])
        ' The hit info puts a single left click inside the row with this handle, as the grid
        ' reports a real click.
        ereignis.DynamicInvoke(view, New DevExpress.XtraGrid.Views.Grid.RowClickEventArgs(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0),
                               New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo With {.RowHandle = h, .InRow = True}))
    End Sub

    ''' <summary>Clicks a dialog's button once the answering timer has returned, so message boxes it opens get answered too.</summary>
    Private Shared Sub Klick(b As Control, Optional danach As Action = Nothing)
        b.BeginInvoke(Sub()
                          CType(b, Button).PerformClick()
                          danach?.Invoke()
                      End Sub)
    End Sub

    ''' <summary>A right click on the row whose field holds the value: the view opens its popup menu, which is closed again.</summary>
    Private Shared Sub Rechtsklick(view As GridView, feld As String, wert As Object, menu As DevExpress.XtraBars.PopupMenu)
        Dim h = Enumerable.Range(0, view.RowCount).First(Function(i) Equals(CStr(view.GetRowCellValue(i, feld)), CStr(wert)))
        ' The PopupMenuShowing handlers are called the same way, with a row hit of type
        ' GridMenuType.Row, so the program prepares its menu for that row.
        Dim ereignis = CType(GetType(GridView).GetField("PopupMenuShowingEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(view), [Delegate])
        ereignis.DynamicInvoke(view, New PopupMenuShowingEventArgs(New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo With {.RowHandle = h, .InRow = True}, GridMenuType.Row, Point.Empty))
        ' The menu is hidden straight away; the caller then clicks the wanted bar item directly.
        menu.HidePopup()
    End Sub

    Private Shared Function Steuerelemente(c As Control) As IEnumerable(Of Control)
        ' Each child is followed by all its descendants, so nested controls of the file dialog are
        ' searched too.
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Steuerelemente(k)))
    End Function

    ''' <summary>Answers the file dialog as a user does: the path typed into its file name box, then Open.</summary>
    Private Shared Sub DateiWaehlen(f As Form, pfad As String)
        ' The file name box is taken as a plain ComboBox with DropDown style. The exact type test
        ' leaves out controls derived from ComboBox.
        Dim name = Steuerelemente(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
        name.Text = pfad
        ' The Open button is found by its text with the mnemonic ampersand removed, and its click
        ' is posted through Klick.
        Klick(Steuerelemente(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open"))
    End Sub

#Region "Benutzer"
    Private Sub BenutzerVerwaltung()
        Programm.AngemeldetAls(False)
        Start.BarButtonItemBenutzer.PerformClick()
    End Sub

    <Fact>
    Public Sub Benutzer_anlegen_bearbeiten_Passwort_setzen_und_loeschen()
        Ausfuehren(Sub()
                       BenutzerVerwaltung()
                       ' The user list control is read from the start form's field by name; its
                       ' grid is used for the row clicks.
                       Dim liste = Feld(Of ucBenutzerliste)("AnzeigeBenutzerListe")
                       Meldungen.Clear()
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmBenutzer)
                                           d.TextEditVorname.Text = "Erika"
                                           d.TextEditNachname.Text = "Muster"
                                           d.TextEditKuerzel.Text = "emu"
                                           d.TextEditPasswort.Text = "geheim"
                                           Klick(d.BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItem29.PerformClick()
                       Assert.Empty(Meldungen)
                       ' The new user is found by the short name entered in the dialog.
                       Dim id = CInt(db.Wert("select ID from [User] where kuerzel='emu'"))
                       ' The stored password must equal the MD5 of the typed one, as CalculateMD5
                       ' computes it.
                       Assert.Equal(CalculateMD5("geheim"), db.Wert("select Passwort from [User] where ID=@p0", id))

                       ' The row click tells the list which user the next menu item works on; it
                       ' is repeated before each item.
                       ZeileKlicken(liste.GridView1, "kuerzel", "emu")
                       Dim vorname = ""
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmBenutzer)
                                           vorname = d.TextEditVorname.Text
                                           d.TextEditEmail.Text = "erika@example.org"
                                           Klick(d.BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItem31.PerformClick()
                       ' The edit dialog must open loaded with the clicked user's first name.
                       Assert.Equal("Erika", vorname)
                       Assert.Equal("erika@example.org", db.Wert("select Email from [User] where ID=@p0", id))

                       ZeileKlicken(liste.GridView1, "kuerzel", "emu")
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmPasswortAendern)
                                           d.TextEditPasswort1.Text = "neu123"
                                           d.TextEditPasswort2.Text = "neu123"
                                           Klick(d.BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItem33.PerformClick()
                       Assert.Equal(CalculateMD5("neu123"), db.Wert("select Passwort from [User] where ID=@p0", id))
                       ' A successful change is confirmed by this message.
                       Assert.Contains("Passwort erfolgreich geändert!", Meldungen)

                       ZeileKlicken(liste.GridView1, "kuerzel", "emu")
                       ' OK is queued as the answer to the delete confirmation before the delete
                       ' item is clicked.
                       Antworten.Enqueue(DialogResult.OK)
                       Start.BarButtonItem32.PerformClick()
                       ' The user row must be gone from the database.
                       Assert.Equal(0, CInt(db.Wert("select count(*) from [User] where ID=@p0", id)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Benutzer_ohne_Kuerzel_wird_nicht_angelegt()
        Ausfuehren(Sub()
                       BenutzerVerwaltung()
                       Dim vorher = CInt(db.Wert("select count(*) from [User]"))
                       Meldungen.Clear()
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmBenutzer)
                                           d.TextEditNachname.Text = "Ohnekürzel"
                                           d.TextEditPasswort.Text = "geheim"
                                           ' The dialog is closed after the click because the
                                           ' failed check leaves it open.
                                           Klick(d.BtnAnmelden, AddressOf d.Close)
                                       End Sub)
                       Start.BarButtonItem29.PerformClick()
                       Assert.Contains("Bitte ein Kürzel eingeben.", Meldungen)
                       ' The unchanged count shows no user was written.
                       Assert.Equal(vorher, CInt(db.Wert("select count(*) from [User]")))
                   End Sub)
    End Sub
#End Region

#Region "Mandanten"
    Private Sub MandantenVerwaltung()
        Programm.AngemeldetAls(False)
        Start.BarButtonItemMandanten.PerformClick()
    End Sub

    <Fact>
    Public Sub Mandant_anlegen_bearbeiten_neuer_Auftrag_und_loeschen()
        Ausfuehren(Sub()
                       MandantenVerwaltung()
                       Dim liste = Feld(Of ucMandantenliste)("AnzeigeMandantenListe")
                       Meldungen.Clear()
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmMandanten)
                                           d.TextEditNr.Text = "4711"
                                           d.TextEditName.Text = "Verwaltungstest GmbH"
                                           d.DateEditAbschlussstichtag.EditValue = New Date(2024, 12, 31)
                                           Klick(d.BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItemCustomerNew.PerformClick()
                       Assert.Empty(Meldungen)
                       ' The client is found by its unique name to get its ID.
                       Dim id = CInt(db.Wert("select ID from Mandant where Name='Verwaltungstest GmbH'"))
                       ' Creating a client links it to user ID 1 in UserMdt.
                       Assert.Equal(1, CInt(db.Wert("select count(*) from UserMdt where Id_Mandant=@p0 and Id_User=1", id)))

                       ' The row is matched on Id with ZeileKlicken, which compares the values as
                       ' strings.
                       ZeileKlicken(liste.GridView1, "Id", id)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmMandanten)
                                           d.TextEditSitz.Text = "Musterstadt"
                                           Klick(d.BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItem36.PerformClick()
                       Assert.Empty(Meldungen)
                       Assert.Equal("Musterstadt", db.Wert("select Sitz from Mandant where ID=@p0", id))

                       ZeileKlicken(liste.GridView1, "Id", id)
                       ' The new-order dialog is accepted without changes.
                       Dialoge.Enqueue(Sub(f) Klick(CType(f, frmNeuAuftrag).BtnAnmelden))
                       Start.BarButtonItem35.PerformClick()
                       ' max(ID) picks the copy created for the new order.
                       Dim neu = CInt(db.Wert("select max(ID) from Mandant where Name='Verwaltungstest GmbH'"))
                       ' The new order's closing date is a year later: from 31.12.2024 to
                       ' 31.12.2025. The Sitz value is carried over from the edited client.
                       Assert.Equal(New Date(2025, 12, 31), CDate(db.Wert("select Abschlussstichtag from Mandant where ID=@p0", neu)))
                       Assert.Equal("Musterstadt", db.Wert("select Sitz from Mandant where ID=@p0", neu))
                       Assert.Equal(1, CInt(db.Wert("select count(*) from UserMdt where Id_Mandant=@p0 and Id_User=1", neu)))
                       Assert.Empty(Meldungen)

                       ' Both the original client and its copy are deleted, each confirmed with
                       ' OK.
                       For Each m In {id, neu}
                           ZeileKlicken(liste.GridView1, "Id", m)
                           Antworten.Enqueue(DialogResult.OK)
                           Start.BarButtonItem37.PerformClick()
                       Next
                       Assert.Equal(0, CInt(db.Wert("select count(*) from Mandant where Name='Verwaltungstest GmbH'")))
                       ' Deleting a client removes its UserMdt links as well.
                       Assert.Equal(0, CInt(db.Wert("select count(*) from UserMdt where Id_Mandant in (@p0,@p1)", id, neu)))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Mandant_ohne_Namen_wird_nicht_angelegt()
        Ausfuehren(Sub()
                       MandantenVerwaltung()
                       Dim vorher = CInt(db.Wert("select count(*) from Mandant"))
                       Meldungen.Clear()
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmMandanten)
                                           d.DateEditAbschlussstichtag.EditValue = New Date(2024, 12, 31)
                                           ' The dialog is closed after the click because the
                                           ' failed check keeps it open.
                                           Klick(d.BtnAnmelden, AddressOf d.Close)
                                       End Sub)
                       Start.BarButtonItemCustomerNew.PerformClick()
                       Assert.Contains("Bitte einen Namen eingeben.", Meldungen)
                       Assert.Equal(vorher, CInt(db.Wert("select count(*) from Mandant")))
                   End Sub)
    End Sub
#End Region

#Region "Rollen"
    <Fact>
    Public Sub Rolle_anlegen_bearbeiten_und_loeschen()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(False)
                       Start.BarButtonItemRolle.PerformClick()
                       Dim liste = Feld(Of ucRollenliste)("AnzeigeRollenListe")
                       Meldungen.Clear()
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmRolle)
                                           d.TextEdit1.Text = "Prüfer"
                                           ' CheckEditF is stored as K_Fertig, as the assertion
                                           ' below shows.
                                           d.CheckEditF.Checked = True
                                           Klick(d.BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItemRolleNeu.PerformClick()
                       Dim id = CInt(db.Wert("select profil_id from UserProfile where name='Prüfer'"))
                       ' The role is found by name, and its K_Fertig flag must be set.
                       Assert.True(CBool(db.Wert("select K_Fertig from UserProfile where profil_id=@p0", id)))

                       ZeileKlicken(liste.BandedGridView1, "profil_id", id)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmRolle)
                                           ' CheckEditD is stored as K_Durchgesehen.
                                           d.CheckEditD.Checked = True
                                           Klick(d.BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItem39.PerformClick()
                       Assert.True(CBool(db.Wert("select K_Durchgesehen from UserProfile where profil_id=@p0", id)))

                       ZeileKlicken(liste.BandedGridView1, "profil_id", id)
                       Antworten.Enqueue(DialogResult.OK)
                       Start.BarButtonItem40.PerformClick()
                       Assert.Equal(0, CInt(db.Wert("select count(*) from UserProfile where profil_id=@p0", id)))
                       ' The delete confirmation text is the only message allowed.
                       Assert.Empty(Meldungen.Where(Function(m) Not m.Contains("wirklich gelöscht")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Rolle_ohne_Namen_wird_nicht_gespeichert()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(False)
                       Start.BarButtonItemRolle.PerformClick()
                       Dim vorher = CInt(db.Wert("select count(*) from UserProfile"))
                       Dim fehler = ""
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmRolle)
                                           ' ErrorText is read in danach, right after the click
                                           ' and before the dialog is closed.
                                           Klick(d.BtnAnmelden, Sub()
                                                                    fehler = d.TextEdit1.ErrorText
                                                                    d.Close()
                                                                End Sub)
                                       End Sub)
                       Start.BarButtonItemRolleNeu.PerformClick()
                       ' An empty name sets this error text on the name field, and no role is
                       ' written.
                       Assert.Equal("Falsche Länge!", fehler)
                       Assert.Equal(vorher, CInt(db.Wert("select count(*) from UserProfile")))
                   End Sub)
    End Sub
#End Region

#Region "Eigene Praxis"
    Private Function EigenePraxisListe() As ucEigenePraxisListe
        Programm.AngemeldetAls(False)
        Start.BarButtonItemVerwaltungEigenePraxis.PerformClick()
        Return Feld(Of ucEigenePraxisListe)("AnzeigeEigenePraxisListe")
    End Function

    <Fact>
    Public Sub Eigene_Praxis_bearbeiten_und_neues_Jahr_anlegen()
        Ausfuehren(Sub()
                       Dim liste = EigenePraxisListe()
                       Meldungen.Clear()
                       ' Id 1 is the own practice's row in the Mandant table; the right click
                       ' makes it the row the menu items act on.
                       Rechtsklick(liste.GridView1, "Id", 1, Start.PopupMenuVerwaltungEigenePraxisListe)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmEigenePraxis)
                                           d.TextEditAdresse_str.Text = "Praxisweg 2"
                                           Klick(d.BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItemVerwaltungEPBearbeiten.PerformClick()
                       ' The changed street is checked directly in the Mandant row with ID 1.
                       Assert.Equal("Praxisweg 2", db.Wert("select Adresse_str from Mandant where ID=1"))

                       Rechtsklick(liste.GridView1, "Id", 1, Start.PopupMenuVerwaltungEigenePraxisListe)
                       Dim titel = ""
                       Dialoge.Enqueue(Sub(f)
                                           titel = f.Text
                                           Klick(CType(f, frmNeuAuftrag).BtnAnmelden)
                                       End Sub)
                       Start.BarButtonItemNewYear.PerformClick()
                       ' The dialog opens with the new-year title.
                       Assert.Equal("NEUES JAHR ANLEGEN", titel)
                       ' The highest ID among the practice rows (Kanzlei=1) is the new year, so it
                       ' must differ from 1.
                       Dim neu = CInt(db.Wert("select max(ID) from Mandant where Kanzlei=1"))
                       Assert.NotEqual(1, neu)
                       ' The new year's closing date is 31.12.2025.
                       Assert.Equal(New Date(2025, 12, 31), CDate(db.Wert("select Abschlussstichtag from Mandant where ID=@p0", neu)))
                       Assert.Empty(Meldungen)
                       ' The new year is taken out again, so signing in still finds the seeded practice first.
                       db.Wert("delete from UserMdt where Id_Mandant=@p0", neu)
                       db.Wert("delete from Mandant where ID=@p0", neu)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Eigene_Praxis_ohne_Namen_wird_nicht_gespeichert()
        Ausfuehren(Sub()
                       Dim liste = EigenePraxisListe()
                       Meldungen.Clear()
                       Rechtsklick(liste.GridView1, "Id", 1, Start.PopupMenuVerwaltungEigenePraxisListe)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmEigenePraxis)
                                           ' The name is cleared to trigger the check.
                                           d.TextEditName.Text = ""
                                           Klick(d.BtnAnmelden, AddressOf d.Close)
                                       End Sub)
                       Start.BarButtonItemVerwaltungEPBearbeiten.PerformClick()
                       Assert.Contains("Bitte einen Namen eingeben.", Meldungen)
                       ' The stored name stays unchanged.
                       Assert.Equal("Eigene Praxis", db.Wert("select Name from Mandant where ID=1"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Logo_hinzufuegen_als_Standard_setzen_und_loeschen()
        ' A unique file in the temp folder; its name without extension becomes the Logoname that
        ' is searched for.
        Dim bild = IO.Path.Combine(IO.Path.GetTempPath(), "Praxislogo" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".jpg")
        ' A 40 by 20 bitmap in one colour, saved as JPEG.
        Using b As New Bitmap(40, 20)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.SteelBlue)
            End Using
            b.Save(bild, Imaging.ImageFormat.Jpeg)
        End Using
        ' 96 dpi in the JFIF header, as image programs write it (libgdiplus leaves the density 0).
        Dim bytes = IO.File.ReadAllBytes(bild)
        ' ASCII decoding maps each byte to one character, so the string index is the byte offset
        ' of the "JFIF\0" identifier.
        Dim jfif = System.Text.Encoding.ASCII.GetString(bytes).IndexOf("JFIF" & ChrW(0))
        ' In the JFIF header, offset 7 after the identifier is the density unit, where 1 means
        ' dots per inch. The X and Y densities are 16-bit big-endian at offsets 8–9 and 10–11.
        ' Writing the low bytes at offsets 9 and 11 gives 96, because the high bytes stay 0.
        bytes(jfif + 7) = 1
        bytes(jfif + 9) = 96
        bytes(jfif + 11) = 96
        IO.File.WriteAllBytes(bild, bytes)
        Dim name = IO.Path.GetFileNameWithoutExtension(bild)
        Ausfuehren(Sub()
                       EigenePraxisListe()
                       Meldungen.Clear()
                       Dim id = 0
                       Dim istStandard = False
                       Dialoge.Enqueue(Sub(f)
                                           Dim l = CType(f, frmLogoVerwaltenListe)
                                           ' The steps are posted to the open logo list's message
                                           ' loop so they run while it is shown. Any exception is
                                           ' collected in Meldungen, and BarButtonItem3 runs after
                                           ' the Try whether or not a step failed.
                                           l.BeginInvoke(Sub()
                                                             Try
                                                             ' The logo dialog's handler is queued before
                                                             ' BarButtonItem1 opens it.
                                                             Dialoge.Enqueue(Sub(d)
                                                                                 Dim lv = CType(d, frmLogoVerwalten)
                                                                                 ' The file dialog's handler is queued inside the
                                                                                 ' logo dialog's handler, before SimpleButton1 opens
                                                                                 ' the file dialog.
                                                                                 Dialoge.Enqueue(Sub(datei) DateiWaehlen(datei, bild))
                                                                                 ' SimpleButton1 opens the file dialog first, and
                                                                                 ' BtnAnmelden is clicked only after that.
                                                                                 Klick(lv.SimpleButton1, Sub() Klick(lv.BtnAnmelden))
                                                                             End Sub)
                                                             l.BarButtonItem1.PerformClick()
                                                             ' The newest logo with this name is the one just
                                                             ' added.
                                                             id = CInt(db.Wert("select max(ID) from Logo where Logoname=@p0", name))
                                                             ' A right click before each item makes this logo the
                                                             ' row it acts on: BarButtonItem5 sets the standard
                                                             ' logo and BarButtonItem4 deletes it.
                                                             Rechtsklick(l.GridView1, "ID", id, l.PopupMenu1)
                                                             l.BarButtonItem5.PerformClick()
                                                             istStandard = CBool(db.Wert("select STD from Logo where ID=@p0", id))
                                                             Rechtsklick(l.GridView1, "ID", id, l.PopupMenu1)
                                                             l.BarButtonItem4.PerformClick()
                                                             Catch ex As Exception
                                                                 Meldungen.Add(ex.ToString())
                                                             End Try
                                                             l.BarButtonItem3.PerformClick()
                                                         End Sub)
                                       End Sub)
                       Start.BarButtonItemLogo.PerformClick()
                       Assert.Empty(Meldungen)
                       Assert.NotEqual(0, id)
                       Assert.True(istStandard)
                       ' After the delete the row stays in the table with deleted set.
                       Assert.True(CBool(db.Wert("select deleted from Logo where ID=@p0", id)))
                       ' The stored logo bytes must equal the patched file exactly.
                       Assert.True(CType(db.Wert("select Logo from Logo where ID=@p0", id), Byte()).SequenceEqual(IO.File.ReadAllBytes(bild)))
                   End Sub)
        ' The temp file is deleted only after all the assertions have passed.
        IO.File.Delete(bild)
    End Sub
#End Region

End Class
