Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports TELTANOR

''' <summary>A second SQL Server stand-in with a fresh database: the local server of a check-out, or the old system.</summary>
Public Class ZweiterSqlServer
    Inherits SqlServerStandIn

    ' Its port holds "24": the old-system connection string has every "24" replaced by the Pass value
    ' (ServerCheck.ladeQSSaltServerDaten), and the old server's address must stay as typed.
    Public Sub New()
        ' The base constructor gets "24", which per the comment above goes into this server's
        ' port.
        MyBase.New("24")
    End Sub
End Class

' Check-out to a local server, the import from the old system, and the audit-strategy table 3.4.2, through
' the program's own handlers.
<Collection("SqlServer")>
Public Class VerwaltungServerTests
    Implements IClassFixture(Of ZweiterSqlServer)

    ''' <summary>
    ''' The collection's main database, where the program works.
    ''' </summary>
    Private ReadOnly db As SqlServerFixture
    ''' <summary>
    ''' A second server with a fresh database per class fixture, used as the local check-out server
    ''' or as the old system.
    ''' </summary>
    Private ReadOnly zweiter As ZweiterSqlServer

    Public Sub New(db As SqlServerFixture, zweiter As ZweiterSqlServer)
        Me.db = db
        Me.zweiter = zweiter
    End Sub


    ''' <summary>Clicks a dialog's button once the answering timer has returned, so message boxes it opens get answered too.</summary>
    Private Shared Sub Klick(b As Control, Optional danach As Action = Nothing)
        ' BeginInvoke posts the click to the UI message loop, so it runs after the current dialog
        ' handler has returned. danach runs right after PerformClick in the same posted call, for
        ' example to close a dialog that stays open. The CType fails for a control that is not a
        ' Button.
        b.BeginInvoke(Sub()
                          CType(b, Button).PerformClick()
                          danach?.Invoke()
                      End Sub)
    End Sub

    ''' <summary>The settings dialog as a user fills it; the answer runs on the open dialog.</summary>
    Private Shared Sub Einstellungen(eingeben As Action(Of frmEinstellungen))
        ' Queued before the menu click that opens frmEinstellungen. The fields are filled in this
        ' handler, and the OK click follows later through the posted Klick.
        Dialoge.Enqueue(Sub(f)
                            Dim d = CType(f, frmEinstellungen)
                            eingeben(d)
                            Klick(d.BtnAnmelden)
                        End Sub)
        Start.BarButtonItemEinstellungen.PerformClick()
    End Sub

    ''' <summary>A port where a program answers that is no SQL Server: it closes every connection at once (a closed port lets the client wait for its timeout).</summary>
    Private Shared Function KeinSqlServer() As TcpListener
        ' Port 0 lets the system pick a free port. Any port whose number contains "24" is given
        ' back and another one is taken, because the old-system connection string has every "24"
        ' replaced; for example 50241 is dropped and 50317 kept.
        Dim l As TcpListener
        Do
            l = New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            If Not Port(l).ToString().Contains("24") Then Exit Do
            l.Stop()
        Loop
        ' Declared as Nothing first so that the lambda can capture the variable and hand itself to
        ' the next BeginAcceptTcpClient call.
        Dim annehmen As AsyncCallback = Nothing
        annehmen = Sub(ar)
                       Try
                           ' Each accepted connection is closed at once, and the next accept is
                           ' started, so every connection attempt is refused right away.
                           l.EndAcceptTcpClient(ar).Close()
                           l.BeginAcceptTcpClient(annehmen, Nothing)
                       Catch ex As Exception When TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is SocketException
                       End Try
                   End Sub
        l.BeginAcceptTcpClient(annehmen, Nothing)
        Return l
    End Function

    Private Shared Function Port(l As TcpListener) As Integer
        Return CType(l.LocalEndpoint, IPEndPoint).Port
    End Function

#Region "Check-Out"
    ''' <summary>
    ''' The local server named in the settings (TELTANOR_Client), read as the program reads it at its start;
    ''' the server check of the running program is put back afterwards.
    ''' </summary>
    Private Sub MitLokalemServer(client As String, aktion As Action)
        ' The running program's server check is saved here and put back in Finally, even when an
        ' assertion inside aktion fails.
        Dim vorher = frmStart.TELTANORServer
        Dim einstellungen = TELTANOR.My.Settings.Default
        einstellungen.TELTANOR_Client = client
        Try
            ' A new ServerCheck is built after TELTANOR_Client is set, so it reads the local
            ' server from the changed settings.
            frmStart.TELTANORServer = New ServerCheck(True)
            aktion()
        Finally
            frmStart.TELTANORServer = vorher
            ' The settings are cleared and saved, so later tests start without a local server and
            ' with it switched off.
            einstellungen.TELTANOR_Client = ""
            einstellungen.LokalerServerAktiviert = False
            einstellungen.Save()
        End Try
    End Sub

    <Fact>
    Public Sub Mandanten_Check_Out_kopiert_den_Baum_auf_den_lokalen_Server()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       ' BAUM is emptied on the second server so that the row count compared below
                       ' comes only from the check-out.
                       zweiter.Wert("delete from BAUM")
                       MitLokalemServer(zweiter.Verbindung,
                                        Sub()
                                            Meldungen.Clear()
                                            ' The local server is switched on through the settings
                                            ' dialog, and the assertion shows the setting was
                                            ' stored.
                                            Einstellungen(Sub(d) d.CheckEditLokalerServerAktiviert.Checked = True)
                                            Assert.True(TELTANOR.My.Settings.Default.LokalerServerAktiviert)
                                            Dim zeilen = 0
                                            Dialoge.Enqueue(Sub(f)
                                                                Dim d = CType(f, frmCheckout)
                                                                zeilen = d.GridView1.RowCount
                                                                ' The dialog is closed after its OK click, since the
                                                                ' assertions run only once the check-out dialog is
                                                                ' gone.
                                                                Klick(d.BtnAnmelden, AddressOf d.Close)
                                                            End Sub)
                                            Start.BarButtonItemCheckOut.PerformClick()
                                            ' Not a single message may appear during the
                                            ' check-out.
                                            Assert.Empty(Meldungen)
                                            Assert.NotEqual(0, zeilen)
                                        End Sub)
                       Dim baum = "select count(*) from BAUM b where b.Modus=@p0 and b.Nummer=@p1 and b.Name=@p2 and b.Jahr=2024"
                       ' Equal row counts on both servers show the whole tree was copied.
                       Assert.Equal(CInt(db.Wert("select count(*) from BAUM")), CInt(zweiter.Wert("select count(*) from BAUM")))
                       ' One known node of the 2024 tree must exist exactly once on the local
                       ' server.
                       Assert.Equal(1, CInt(zweiter.Wert(baum, "BILMOG_JAP", "2.1.", "Wesentlichkeit")))
                   End Sub)
    End Sub

    <Fact>
    Public Sub Lokaler_Server_der_nicht_antwortet_wird_ausgeschaltet()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       ' A listener that accepts and drops connections, so the program gets a fast
                       ' connection failure instead of waiting for a timeout.
                       Dim keiner = KeinSqlServer()
                       ' The connection string points at that listener; its port contains no "24".
                       MitLokalemServer($"Data Source=127.0.0.1,{Port(keiner)};Initial Catalog=TELTANOR;User ID=sa;Password=sa",
                                        Sub()
                                            ' The setting is switched on directly, so the settings
                                            ' handler meets an active local server that does not
                                            ' answer.
                                            TELTANOR.My.Settings.Default.LokalerServerAktiviert = True
                                            Meldungen.Clear()
                                            Dim angehakt = True
                                            Dialoge.Enqueue(Sub(f)
                                                                Dim d = CType(f, frmEinstellungen)
                                                                angehakt = d.CheckEditLokalerServerAktiviert.Checked
                                                                Klick(d.BtnAbbrechen)
                                                            End Sub)
                                            Start.BarButtonItemEinstellungen.PerformClick()
                                            ' Opening the settings gives exactly this one message.
                                            Assert.Equal({"Lokaler Server kann nicht gefunden werden"}, Meldungen)
                                            ' The dialog shows the check box already cleared.
                                            Assert.False(angehakt)
                                            ' The stored setting is switched off as well.
                                            Assert.False(TELTANOR.My.Settings.Default.LokalerServerAktiviert)
                                            ' ticked and saved while it does not answer, it stays off
                                            Einstellungen(Sub(d) d.CheckEditLokalerServerAktiviert.Checked = True)
                                            ' Ticking the box again and saving still leaves the
                                            ' setting off.
                                            Assert.False(TELTANOR.My.Settings.Default.LokalerServerAktiviert)
                                        End Sub)
                       ' Stopping the listener ends its accept chain through the caught
                       ' exceptions.
                       keiner.Stop()
                   End Sub)
    End Sub
#End Region

#Region "Import aus dem Altsystem"
    ''' <summary>The Server row as it was, put back after a test that names another old server.</summary>
    Private Sub MitAltemServer(aktion As Action)
        ' The current Server column is kept so that Finally can write it back.
        Dim server = db.Wert("select Server from Server")
        Try
            aktion()
        Finally
            ' The saved server is written back with aktiv=0, and the program's server check
            ' reloads it so that frmStart.TELTANORServer matches the table again.
            db.Wert("update Server set Server=@p0, aktiv=0", server)
            frmStart.TELTANORServer.ladeQSSaltServerDaten()
        End Try
    End Sub

    <Fact>
    Public Sub Import_aus_dem_Altsystem_uebernimmt_ein_Arbeitspapier()
        ' The old system: a client with one closing date and one paper.
        Dim name = "Altmandant " & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The next free Nr on the old system, which the import dialog later selects.
        Dim nr = CInt(zweiter.Wert("select isnull(max(Nr),0)+1 from Mandant"))
        ' scope_identity in the same batch returns the new client's ID.
        Dim altID = CInt(zweiter.Wert("insert into Mandant (Nr, Name, Abschlussstichtag, Kanzlei, Ausgelagert) values (@p0, @p1, '2023-12-31', 0, 0); select cast(scope_identity() as int)", nr, name))
        ' The old client is linked to user ID 1 in UserMdt.
        zweiter.Wert("insert into UserMdt (ID_Mandant, ID_User) values (@p0, 1)", altID)
        ' Plain UTF-8 bytes, compared byte for byte with the imported Daten.
        Dim daten = Text.Encoding.UTF8.GetBytes("Papier aus dem Altsystem")
        ' The file name carries the unique client name, so the imported row is found by Dateiname
        ' alone.
        Dim papier = "Altpapier " & name
        zweiter.Wert("insert into Arbeitshilfen (Daten, Dateiname, Modul, Art, Document_Index, Endung, GueltigAb, GueltigBis, Eingespielt, VersionUp, VersionLo, ID_Mandant, AbschlussJahr, Logo, gesperrt, inPapierkorb, GroupCaptionName, ausHandbuch, Kommentar) " &
                  "values (@p0, @p1, 'BILMOG_JAP', 'AH', '1_1', 'docx', '2023-01-01', '2023-12-31', '2023-01-02', 1, 0, @p2, '31.12.2023', 0, 0, 0, '1. Auftragsannahme und Planung', '2023', 'aus dem Altsystem')", daten, papier, altID)
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       Dim mandant = frmStart.angemeldeterBenutzer.lastMandantID
                       MitAltemServer(Sub()
                                          Meldungen.Clear()
                                          Einstellungen(Sub(d)
                                                            ' The second server's address is typed as the old
                                                            ' server, and CheckEdit5 is ticked. The import
                                                            ' button's Enabled state, asserted next, shows this
                                                            ' took effect.
                                                            d.TextEditSever_QSSalt.Text = zweiter.Adresse
                                                            d.CheckEdit5.Checked = True
                                                        End Sub)
                                          Assert.True(Start.BarButtonItemImportAltsystem.Enabled)
                                          Dim zeilen = 0
                                          Dialoge.Enqueue(Sub(f)
                                                              Dim d = CType(f, frmAssImportTELTANOR_ALT)
                                                              ' The client is chosen by Nr and the closing by
                                                              ' altID, and the grid then lists that closing's
                                                              ' papers, so exactly one row is expected.
                                                              d.ComboBoxEdit1.EditValue = nr
                                                              d.ComboBoxEdit11.EditValue = altID
                                                              zeilen = d.GridView1.DataRowCount
                                                              ' The first row is selected so that BtnAnmelden
                                                              ' imports that paper.
                                                              d.GridView1.SelectRow(0)
                                                              Klick(d.BtnAnmelden)
                                                          End Sub)
                                          Start.BarButtonItemImportAltsystem.PerformClick()
                                          Assert.Equal(1, zeilen)
                                          Assert.Empty(Meldungen)
                                      End Sub)
                       ' The imported paper is searched on the main database by file name and the
                       ' signed-in client.
                       Using c As New SqlConnection(db.Verbindung), cmd As New SqlCommand("select Daten, Modul, Document_Index, Kommentar, Erstelltvon, inPapierkorb from Arbeitshilfen where Dateiname=@p0 and ID_Mandant=@p1", c)
                           cmd.Parameters.AddWithValue("@p0", papier)
                           cmd.Parameters.AddWithValue("@p1", mandant)
                           c.Open()
                           Using r = cmd.ExecuteReader()
                               Assert.True(r.Read())
                               Assert.Equal(daten, CType(r(0), Byte()))
                               ' Module, index and comment are carried over, and Erstelltvon is
                               ' set to "admin".
                               Assert.Equal({"BILMOG_JAP", "1_1", "aus dem Altsystem", "admin"}, {r(1), r(2), r(3), r(4)})
                               Assert.False(CBool(r(5)))
                               ' A second row would mean the paper was imported twice.
                               Assert.False(r.Read())
                           End Using
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub Alter_Server_der_nicht_antwortet_wird_nicht_aktiviert()
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       Dim keiner = KeinSqlServer()
                       MitAltemServer(Sub()
                                          Dim angehakt = True
                                          Einstellungen(Sub(d)
                                                            ' The listener that answers without being a SQL
                                                            ' Server is typed as the old server.
                                                            d.TextEditSever_QSSalt.Text = "127.0.0.1," & Port(keiner)
                                                            d.CheckEdit5.Checked = True
                                                            ' Read right after ticking: the value is already
                                                            ' False, because ticking checks the server and
                                                            ' clears the box when it does not answer.
                                                            angehakt = d.CheckEdit5.Checked
                                                        End Sub)
                                          Assert.False(angehakt)
                                          ' Neither the Server row nor the program's server check
                                          ' may be left active.
                                          Assert.False(CBool(db.Wert("select aktiv from Server")))
                                          Assert.False(frmStart.TELTANORServer.aktiv)
                                      End Sub)
                       keiner.Stop()
                   End Sub)
    End Sub
#End Region

End Class
