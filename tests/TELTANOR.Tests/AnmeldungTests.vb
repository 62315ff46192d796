' Start checks and sign-in through the program's own classes against the SQL Server stand-in.
<Collection("SqlServer")>
Public Class AnmeldungTests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
        Ausfuehren(AddressOf Programm.Starten)
    End Sub

    <Fact>
    Public Sub Startpruefungen_laufen_sauber_auf_der_frischen_Datenbank()
        Assert.Equal("", TELTANOR.Benutzer.DBServerCheck())
        Dim check As New TELTANOR.ServerCheck(True)
        check.DBUpdate()
        Assert.True(check.Registriert())
        ' DBUpdate writes the server binding that ServercheckOK compares
        Assert.True(check.ServercheckOK())
    End Sub

    <Fact>
    Public Sub Admin_meldet_sich_mit_init_an_und_bekommt_alle_Rechte()
        Dim admin As New TELTANOR.Benutzer
        Assert.Equal("", admin.ladeBenutzer(1, "init"))
        Assert.True(admin.hatBerechtigung(TELTANOR.Benutzer.enumBerechtigungsOptionen.brkBenutzerVerwalten))
        Assert.True(TELTANOR.Benutzer.bereitsAngemeldet(1))
        admin.abmelden()
        Assert.False(TELTANOR.Benutzer.bereitsAngemeldet(1))
    End Sub

    <Fact>
    Public Sub Falsches_Passwort_wird_abgewiesen()
        Dim admin As New TELTANOR.Benutzer
        Assert.Equal("Passwort nicht korrekt!", admin.ladeBenutzer(1, "falsch"))
    End Sub
End Class

<Collection("SqlServer")>
Public Class StartTests

    Public Sub New(db As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub Start_endet_an_der_Lizenzpruefung_und_nur_die_Lizenzverwaltung_bleibt_frei()
        Ausfuehren(Sub()
                       Programm.Starten()
                       Assert.Contains("Lizenz Fehlerhaft!. Bitte Produkt neu Freischalten.", Meldungen)
                       Assert.Equal({False, False, True}, Programm.FreiNachDemStart)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Anmelden_eigene_Praxis_und_abmelden()
        Ausfuehren(Sub()
                       Programm.Anmelden()
                       Assert.True(frmStart.angemeldeterBenutzer.istAngemeldet)
                       Assert.True(frmStart.angemeldeterBenutzer.EigenePraxisAngemeldet)
                   End Sub)
    End Sub
End Class
