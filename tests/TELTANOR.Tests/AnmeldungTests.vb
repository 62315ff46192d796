Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports TELTANOR

' Start checks, licence management, sign-in and sign-out through frmStart's ribbon, frmLogin and
' frmMandantwechseln, and the ribbon items of the signed-in workspace.
<Collection("SqlServer")>
Public Class AnmeldungTests
    ''' <summary>
    ''' Shared SQL Server fixture. Its Verbindung connection string is what Wert connects with for
    ''' the direct database checks.
    ''' </summary>
    Private ReadOnly db As SqlServerFixture

    ''' <summary>
    ''' xUnit builds a new instance for every Fact, so each test body starts after Programm.Starten
    ''' has run through Ausfuehren. Tests that need a given sign-in state set it themselves with
    ''' Abgemeldet or AngemeldetAls.
    ''' </summary>
    Public Sub New(db As SqlServerFixture)
        Me.db = db
        Ausfuehren(AddressOf Programm.Starten)
    End Sub

    ''' <summary>
    ''' Opens a fresh connection on every call and returns ExecuteScalar's first column of the first
    ''' row. That is Nothing when the query yields no row and DBNull.Value when the value is SQL
    ''' NULL. The own-practice year test relies on the Nothing case, and the licence test relies on
    ''' the DBNull case.
    ''' </summary>
    Private Function Wert(sql As String, ParamArray werte As Object()) As Object
        Using cn As New SqlConnection(db.Verbindung)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                ' Arguments bind by position with 1-based names: Wert("... @1, @2", x, y) sends x
                ' as @1 and y as @2. With no arguments the loop body never runs.
                For i = 0 To werte.Length - 1
                    cmd.Parameters.AddWithValue("@" & (i + 1), werte(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Function Sitzungen() As Integer
        ' User ID 1 is the user LoginAls picks, so the tests expect 1 while signed in and 0 after
        ' either sign-out item.
        Return CInt(Wert("select count(*) from Session where ID_User = 1"))
    End Function

    ''' <summary>Signs out through the ribbon item of the current mode when signed in.</summary>
    Private Sub Abgemeldet()
        Programm.HinterDerLizenz()
        Dim b = frmStart.angemeldeterBenutzer
        ' Returns early when there is no user object or the database shows no session for user 1.
        ' A test can therefore call this from any state, and sign-out is clicked only when there
        ' is a session to end.
        If b Is Nothing OrElse Not Benutzer.bereitsAngemeldet(1) Then Return
        ' The two modes have separate sign-out items, and EigenePraxisAngemeldet of the current
        ' user decides which one is clicked.
        If b.EigenePraxisAngemeldet Then Start.BarButtonItemAbmeldenEigenePraxis.PerformClick() Else Start.BarButtonItemAbmelden.PerformClick()
    End Sub

    ''' <summary>frmLogin answered with user admin and the password, as a user fills and presses it.</summary>
    Private Sub LoginAls(passwort As String)
        ' This answer clicks Anmelden directly inside the handler, without going through Nachher.
        ' The wrong-password test routes its answer through Nachher so that the refusal message
        ' gets answered.
        Dialoge.Enqueue(Sub(d)
                            Dim login = CType(d, frmLogin)
                            ' EditValue 1 selects the user by ID, the same ID that Sitzungen and
                            ' the lastMandantID queries read.
                            login.ComboBoxEditBenutzername.EditValue = 1
                            login.TextEditPasswort.Text = passwort
                            login.BtnAnmelden.PerformClick()
                        End Sub)
    End Sub

    ''' <summary>frmMandantwechseln answered with the client (display text "Name (Nr)", Nothing: as offered) and the year's Mandant row.</summary>
    Private Sub WechselZu(mandant As String, mandantID As Integer, Optional gesehen As List(Of String) = Nothing)
        Dialoge.Enqueue(Sub(d)
                            Dim wechsel = CType(d, frmMandantwechseln)
                            ' When mandant is Nothing the client combo keeps the value the dialog
                            ' offers. The own-practice year switch needs this because it changes
                            ' only the year row.
                            If mandant IsNot Nothing Then wechsel.ComboBoxEditMandantenName.EditValue = mandant
                            ' The Mandant row ID selects the year, because each row carries its
                            ' own Abschlussstichtag. Row 2 is Testmandant's 2024 year, as the
                            ' client-mode test's year-text check shows.
                            wechsel.CheckedComboBoxEdit1.EditValue = mandantID
                            ' Captures the caption, client text and year text, in that order,
                            ' before the click closes the dialog; callers index gesehen(0) to
                            ' gesehen(2). The restore calls pass no list, so ?. skips the capture.
                            gesehen?.AddRange({wechsel.Text, wechsel.ComboBoxEditMandantenName.Text, wechsel.CheckedComboBoxEdit1.Text})
                            wechsel.BtnAnmelden.PerformClick()
                        End Sub)
    End Sub

    ''' <summary>Runs a dialog's answer from the dialog's own message loop, so the message boxes it opens get answered too.</summary>
    Private Sub Nachher(d As Form, antwort As Action)
        ' BeginInvoke only posts antwort and returns, so the queued handler finishes at once and
        ' antwort runs later on the dialog's own thread.
        d.BeginInvoke(antwort)
    End Sub

    Private Function NeuerMandant(name As String, nr As Integer, stichtag As String, kanzlei As Boolean) As Integer
        ' Ausgelagert and Abgeschlossen are always 0. The stichtag string goes through CDate, so
        ' "2023-12-31" gives the year shown as "  -  2023" in the caption.
        Return CInt(Wert("insert into Mandant (Nr, Name, Abschlussstichtag, Kanzlei, Ausgelagert, Abgeschlossen) values (@1, @2, @3, @4, 0, 0); select cast(@@IDENTITY as int)",
                         nr, name, CDate(stichtag), kanzlei))
    End Function

    <Fact>
    Public Sub Startpruefungen_laufen_sauber_auf_der_frischen_Datenbank()
        Assert.Equal("", TELTANOR.Benutzer.DBServerCheck())
        Dim check As New TELTANOR.ServerCheck(True)
        ' Registriert and ServercheckOK are asserted only after DBUpdate has run on the same
        ' ServerCheck instance.
        check.DBUpdate()
        Assert.True(check.Registriert())
        ' DBUpdate writes the server binding that ServercheckOK compares
        Assert.True(check.ServercheckOK())
    End Sub

    <Fact>
    Public Sub Lizenzverwaltung_zeigt_die_Registriernummer_und_weist_einen_Freischaltcode_ab()
        ' Collects, in order: the serial number text, the registration key text, the registration
        ' code item's visibility, the BILMOG_JAP check state, and whether the dialog stayed open
        ' after the refusal. The array comparison after Ausfuehren depends on this order.
        Dim gesehen As New List(Of Object)
        Ausfuehren(Sub()
                       Meldungen.Clear()
                       ' Nachher is needed because SimpleButton1 brings up the refusal message
                       ' box, which has to be answered from the dialog's own loop.
                       Dialoge.Enqueue(Sub(d) Nachher(d, Sub()
                                                             Dim f = CType(d, frmLizenzverwaltung)
                                                             gesehen.AddRange({f.TextBoxSeriennummer.Text, f.TextEditRegKey.Text, f.LayoutControlItemRegistrierungscode.Visibility, f.CheckEditBILMOG_JAP.Checked})
                                                             f.txtFreischaltcode.Text = "ABCDE-12345-FGHIJ-67890"
                                                             f.SimpleButton1.PerformClick()
                                                             ' refused: the dialog stays open with the code in its box
                                                             gesehen.Add(f.Visible AndAlso f.txtFreischaltcode.Text = "ABCDE-12345-FGHIJ-67890")
                                                             f.BtnAbbrechen.PerformClick()
                                                         End Sub))
                       Start.BarButtonItemLizenzverwaltung.PerformClick()
                   End Sub)
        ' Both text boxes must show this RegNumber, which consists of three groups of four digits.
        Dim regNummer = CStr(Wert("select RegNumber from LicVersion"))
        Assert.Matches("^\d{4}-\d{4}-\d{4}$", regNummer)
        Assert.Equal(New Object() {regNummer, regNummer, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, False, True}, gesehen.ToArray())
        Assert.Contains("Der Freischaltcode ist ungültig.", Meldungen)
        ' The column is still NULL after the refusal, so the refused code never reached
        ' LicVersion.
        Assert.IsType(Of DBNull)(Wert("select Freischaltcode from LicVersion"))
    End Sub

    <Fact>
    Public Sub Anmelden_eigene_Praxis_ueber_frmLogin_und_abmelden()
        Ausfuehren(Sub()
                       ' No session may exist beforehand, so the count below moves from 0 to
                       ' exactly 1.
                       Abgemeldet()
                       Programm.Anmelden()
                       Dim b = frmStart.angemeldeterBenutzer
                       Assert.True(b.EigenePraxisAngemeldet)
                       Assert.Equal(1, Sitzungen())
                       Assert.Equal("Eigene Praxis", b.lastMandant.Name)
                       ' The caption ends with the client name, its number in parentheses, then
                       ' two spaces, a dash, two spaces and the year.
                       Assert.EndsWith("Eigene Praxis (0)  -  2024", Start.Text)
                       ' the administration items follow the user's rights
                       Assert.True(Start.BarButtonItemBenutzer.Enabled AndAlso Start.BarButtonItemMandanten.Enabled)
                       Start.BarButtonItemAbmeldenEigenePraxis.PerformClick()
                       Assert.Equal(0, Sitzungen())
                       Assert.True(Start.PanelControlStart.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Anmelden_im_Mandantenmodus_waehlt_Mandant_und_Jahr_und_abmelden()
        Dim gesehen As New List(Of String)
        Ausfuehren(Sub()
                       Abgemeldet()
                       ' Both answers are queued before the click, in the order the program opens
                       ' the dialogs: frmLogin first, then frmMandantwechseln. Queued the other
                       ' way round, the casts in the handlers would fail.
                       LoginAls("init")
                       WechselZu("Testmandant (1)", 2, gesehen)
                       Start.BarButtonItemAnmelden.PerformClick()
                       Dim b = frmStart.angemeldeterBenutzer
                       Assert.True(b.MandantenModusAngemeldet)
                       Assert.False(b.EigenePraxisAngemeldet)
                       Assert.Equal("Testmandant", b.lastMandant.Name)
                       ' The chosen row is also persisted in User.lastMandantID, not only held in
                       ' the user object.
                       Assert.Equal(2, CInt(Wert("select lastMandantID from [User] where ID = 1")))
                       Assert.Equal(1, Sitzungen())
                       Start.BarButtonItemAbmelden.PerformClick()
                       Assert.Equal(0, Sitzungen())
                   End Sub)
        Assert.Equal("MANDANT AUSWÄHLEN", gesehen(0))
        Assert.Equal("Testmandant (1)", gesehen(1))
        Assert.Contains("2024", gesehen(2))
    End Sub

    <Fact>
    Public Sub Falsches_Passwort_wird_in_frmLogin_abgewiesen()
        Ausfuehren(Sub()
                       Abgemeldet()
                       Meldungen.Clear()
                       ' Goes through Nachher because the wrong password brings up a message box.
                       ' Abbrechen then closes frmLogin.
                       Dialoge.Enqueue(Sub(d) Nachher(d, Sub()
                                                             Dim login = CType(d, frmLogin)
                                                             login.ComboBoxEditBenutzername.EditValue = 1
                                                             login.TextEditPasswort.Text = "falsch"
                                                             login.BtnAnmelden.PerformClick()
                                                             login.BtnAbbrechen.PerformClick()
                                                         End Sub))
                       Start.BarButtonItemAnmeldenEigenePraxis.PerformClick()
                       Assert.Equal(0, Sitzungen())
                       Assert.True(Start.PanelControlStart.Visible)
                   End Sub)
        ' Exactly one message: the refusal. Cancelling adds nothing.
        Assert.Equal({"Passwort nicht korrekt!"}, Meldungen)
    End Sub

    <Fact>
    Public Sub Modul_im_Ribbon_oeffnet_seinen_Baum_im_Arbeitsplatz()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       Start.BarButtonItemBILMOG_JAE.PerformClick()
                       Dim arbeitsplatz = Programm.Feld(Of ucArbeitsplatz)("AnzeigeArbeitsplatz")
                       Assert.True(Start.BarButtonItemBILMOG_JAE.Down)
                       Assert.True(arbeitsplatz.Visible)
                       Assert.Equal("BILMOG_JAE", frmStart.angemeldeterBenutzer.lastModul)
                       Dim baum = arbeitsplatz.TELTANORDataSet.Baum
                       Assert.NotEmpty(baum.Rows)
                       ' Every loaded tree row carries the module's Modus, so the tree is limited
                       ' to the chosen module.
                       Assert.All(baum.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("BILMOG_JAE", r("Modus")))
                       Assert.True(arbeitsplatz.TreeList1.Nodes.Count > 0)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Mandant_wechseln_waehlt_anderen_Mandanten_und_Jahr()
        ' A random six-character hex suffix keeps the client name unique on each run, since the
        ' inserted row is never removed.
        Dim name = "Wechsel " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim id = NeuerMandant(name, 7, "2023-12-31", False)
        Dim gesehen As New List(Of String)
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       WechselZu(name & " (7)", id, gesehen)
                       Start.BarButtonItemMandantWechseln.PerformClick()
                       Dim b = frmStart.angemeldeterBenutzer
                       ' The Finally switches back to Testmandant row 2 even when an assertion
                       ' fails, so later tests see the usual client. The check after the Try
                       ' proves that the switch back worked.
                       Try
                           Assert.Equal(id, b.lastMandantID)
                           Assert.Equal(name, b.lastMandant.Name)
                           Assert.EndsWith(name & " (7)  -  2023", Start.Text)
                           Assert.Equal(id, CInt(Wert("select lastMandantID from [User] where ID = 1")))
                       Finally
                           WechselZu("Testmandant (1)", 2)
                           Start.BarButtonItemMandantWechseln.PerformClick()
                       End Try
                       Assert.Equal(2, b.lastMandantID)
                   End Sub)
        Assert.Equal("MANDANT AUSWÄHLEN", gesehen(0))
    End Sub

    <Fact>
    Public Sub Jahr_wechseln_in_der_eigenen_Praxis()
        ' Reuses an own-practice row (Kanzlei = 1) closing 2023-12-31 and inserts one only when
        ' Wert returns Nothing. The two-argument If takes its first operand unless that operand is
        ' Nothing.
        Dim id = CInt(If(Wert("select ID from Mandant where Kanzlei = 1 and Abschlussstichtag = @1", #12/31/2023#), NeuerMandant("Eigene Praxis", 0, "2023-12-31", True)))
        Dim gesehen As New List(Of String)
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(False)
                       ' Kept so the Finally can restore the year the user had before.
                       Dim vorher = frmStart.angemeldeterBenutzer.lastMandantID
                       WechselZu(Nothing, id, gesehen)
                       Start.BarButtonItem4.PerformClick()
                       Dim b = frmStart.angemeldeterBenutzer
                       Try
                           Assert.Equal(id, b.lastMandantID)
                           Assert.EndsWith("Eigene Praxis (0)  -  2023", Start.Text)
                       Finally
                           WechselZu(Nothing, vorher)
                           Start.BarButtonItem4.PerformClick()
                       End Try
                       Assert.Equal(vorher, b.lastMandantID)
                   End Sub)
        ' Compares only the first two captured values, the caption and the client text.
        Assert.Equal({"EIGENE PRAXIS AUSWÄHLEN", "Eigene Praxis"}, gesehen.Take(2))
    End Sub

    <Fact>
    Public Sub Fernwartung_meldet_wenn_das_Programm_fehlt()
        Ausfuehren(Sub()
                       Meldungen.Clear()
                       Start.BarButtonItemFernwartung.PerformClick()
                   End Sub)
        Assert.Equal({"Fernwartung kann nicht gestartet werden!"}, Meldungen)
    End Sub
End Class

<Collection("SqlServer")>
Public Class StartTests

    ''' <summary>
    ''' Runs no Programm.Starten, so the test drives the start itself. The shared collection keeps
    ''' it from running in parallel with the other SqlServer tests.
    ''' </summary>
    Public Sub New(db As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub Start_endet_an_der_Lizenzpruefung_und_nur_die_Lizenzverwaltung_bleibt_frei()
        Ausfuehren(Sub()
                       Programm.Starten()
                       Assert.Contains("Lizenz Fehlerhaft!. Bitte Produkt neu Freischalten.", Programm.MeldungenNachDemStart)
                       ' Of the three flags after the start, only the last is set.
                       Assert.Equal({False, False, True}, Programm.FreiNachDemStart)
                   End Sub)
    End Sub
End Class
