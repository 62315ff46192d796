Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports TELTANOR

' What a user keeps and sees: the settings saved through frmEinstellungen, the captions of the layout forms and
' the option pages of the ribbon, through the program's own handlers, signed in as admin.
<Collection("SqlServer")>
Public Class OberflaecheEinstellungenTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>Clicks a dialog's button once the answering timer has returned, so message boxes it opens get answered too.</summary>
    Private Shared Sub Klick(b As Control)
        ' The posted click runs after the current dialog handler and timer tick have returned. A
        ' message box that the click opens is then picked up by a later tick instead of waiting
        ' inside the running one. The cast fails for a control that is not a Button.
        b.BeginInvoke(Sub() CType(b, Button).PerformClick())
    End Sub

    <Fact>
    Public Sub Gespeicherte_Einstellungen_gelten_nach_dem_Neuladen()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(False)
                       ' These are the program's own saved settings, so every change made here
                       ' outlasts the test unless the Finally block puts it back.
                       Dim einstellungen = TELTANOR.My.Settings.Default
                       ' The stored add-in flag is inverted so that, after the reload, the test
                       ' sees a real change whatever value it started with.
                       Dim addIns = Not einstellungen.mitWordPlugIns
                       Dim adresse = einstellungen.UpdateAdresse
                       ' The test database's host is written into the local-server box. Afterwards
                       ' the Server table must hold exactly this value.
                       Dim server = New SqlConnectionStringBuilder(db.Verbindung).DataSource
                       ' The program's server check is kept here so the Finally block can restore
                       ' it.
                       Dim vorher = frmStart.TELTANORServer
                       ' the local server: the program's own database answers as one
                       einstellungen.TELTANOR_Client = db.Verbindung
                       frmStart.TELTANORServer = New ServerCheck(True)
                       Try
                           Dialoge.Enqueue(Sub(f)
                                               Dim d = CType(f, frmEinstellungen)
                                               d.CheckEditAddIn.Checked = addIns
                                               d.CheckEditLokalerServerAktiviert.Checked = True
                                               d.TextEditSever_QSSalt.Text = server
                                               d.CheckEdit5.Checked = True
                                               Klick(d.BtnAnmelden)
                                           End Sub)
                           ' Opens frmEinstellungen modally. The queued handler fills the fields
                           ' and posts the click on its button.
                           Start.BarButtonItemEinstellungen.PerformClick()
                           Assert.Equal({True, True}, {frmStart.TELTANORServer.aktiv, Start.BarButtonItemImportAltsystem.Enabled})
                           ' Reload drops the in-memory values and reads the saved ones again. The
                           ' asserts after it therefore only see what saving wrote.
                           einstellungen.Reload()
                           Assert.Equal({addIns, True}, {einstellungen.mitWordPlugIns, einstellungen.LokalerServerAktiviert})
                           ' The dialog does not touch the update address, and it must come
                           ' through save and reload unchanged.
                           Assert.Equal(adresse, einstellungen.UpdateAdresse)
                           Assert.Equal(db.Verbindung, einstellungen.TELTANOR_Client)
                           Assert.Equal(server, db.Wert("select Server from Server"))
                           Assert.True(CBool(db.Wert("select aktiv from Server")))
                       Finally
                           ' Reload also dropped the test's connection to its database.
                           einstellungen("TELTANOR_ConnectionString") = db.Verbindung
                           frmStart.TELTANORServer = vorher
                           einstellungen.TELTANOR_Client = ""
                           einstellungen.LokalerServerAktiviert = False
                           ' The restored values are saved so the next test's Reload does not
                           ' bring back the local server or the test's client connection.
                           einstellungen.Save()
                           ' The Server row is switched off again so later tests start without an
                           ' active local server.
                           db.Wert("update Server set aktiv=0")
                       End Try
                   End Sub)
    End Sub

    ''' <summary>The captions of a layout's label items that a user cannot read: outside the layout or under one of its controls.</summary>
    Private Shared Function Verdeckt(layout As LayoutControl) As IEnumerable(Of String)
        Return layout.Items.OfType(Of SimpleLabelItem)().Where(
            Function(i)
                ' The caption's height comes from the item's own font when UseFont is set,
                ' otherwise from the layout's font.
                Dim hoehe = If(i.AppearanceItemCaption.Options.UseFont, i.AppearanceItemCaption.Font, layout.Font).Height
                ' Worked example: an item at (10,40) with size 200x30 and a font height of 14
                ' gives a line at Y = 40 + (30-14)\2 = 48, 14 high. That is the text line centred
                ' in the item.
                Dim zeile As New Rectangle(i.Location.X, i.Location.Y + (i.Size.Height - hoehe) \ 2, i.Size.Width, hoehe)
                ' Not Contains catches text that is partly outside the client area. Any visible
                ' control whose bounds intersect the line catches text that lies under a control.
                Return Not layout.ClientRectangle.Contains(zeile) OrElse
                    layout.Controls.Cast(Of Control)().Any(Function(c) c.Visible AndAlso c.Bounds.IntersectsWith(zeile))
            End Function).Select(Function(i) i.Text).ToList()
    End Function

    <Fact>
    Public Sub Informationen_und_Rolle_zeigen_jede_Beschriftung()
        ' Both lists are filled on the UI thread inside the handlers and checked only after
        ' Ausfuehren has returned.
        Dim texte As New List(Of String)
        Dim unlesbar As New List(Of String)
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(False)
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmInfo)
                                           ' All item texts are collected, including the database
                                           ' version line that is asserted after the run.
                                           texte.AddRange(d.LayoutControl1.Items.Select(Function(i) i.Text))
                                           unlesbar.AddRange(Verdeckt(d.LayoutControl1))
                                           ' Closing the dialog lets its modal call return, so the
                                           ' next ribbon click can run.
                                           d.Close()
                                       End Sub)
                       Start.BarButtonItemInformationen.PerformClick()
                       Start.BarButtonItemRolle.PerformClick()
                       ' The frmRolle handler is queued only after the Rolle item has been
                       ' clicked, so only the dialog that RolleNeu opens consumes it.
                       Dialoge.Enqueue(Sub(f)
                                           Dim d = CType(f, frmRolle)
                                           unlesbar.AddRange(Verdeckt(d.LayoutControl1))
                                           d.Close()
                                       End Sub)
                       Start.BarButtonItemRolleNeu.PerformClick()
                   End Sub)
        Assert.Contains("Datenbank Versionsnummer: 18.0.26", texte)
        Assert.Empty(unlesbar)
    End Sub

    ''' <summary>The items on the ribbon page that is open.</summary>
    Private Shared Function GewaehlteSeite() As List(Of BarItem)
        ' Only the start form's direct child controls are searched. Single throws if there is no
        ' ribbon or more than one.
        Return Start.Controls.OfType(Of DevExpress.XtraBars.Ribbon.RibbonControl)().Single().SelectedPage.Groups.
            SelectMany(Function(g) g.ItemLinks).Select(Function(l) l.Item).ToList()
    End Function

    <Fact>
    Public Sub Verwaltung_zeigt_die_Seite_ihrer_Befehle_und_Logo_verwalten_oeffnet_die_Liste()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(False)
                       ' Each management command must switch the ribbon to a page that holds its
                       ' matching "anlegen" item.
                       For Each befehl In {(Start.BarButtonItemBenutzer, "Benutzer anlegen"), (Start.BarButtonItemMandanten, "Mandant anlegen"), (Start.BarButtonItemRolle, "Rolle anlegen")}
                           befehl.Item1.PerformClick()
                           Assert.Contains(befehl.Item2, GewaehlteSeite().Select(Function(i) i.Caption))
                       Next
                       Start.BarButtonItemVerwaltungEigenePraxis.PerformClick()
                       ' Single fails when the caption is missing from the open page or appears on
                       ' it more than once.
                       Dim logo = GewaehlteSeite().Single(Function(i) i.Caption = "Logo verwalten")
                       Dim geoeffnet As Form = Nothing
                       ' The handler records the opened form and closes it at once, so only its
                       ' type is checked.
                       Dialoge.Enqueue(Sub(f)
                                           geoeffnet = f
                                           f.Close()
                                       End Sub)
                       logo.PerformClick()
                       Assert.IsType(Of frmLogoVerwaltenListe)(geoeffnet)
                   End Sub)
    End Sub

End Class
