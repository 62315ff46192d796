Imports System.IO
Imports TELTANOR

''' <summary>The update-service stand-in (stubs/Update) on a free port, serving the update files of a fresh folder.</summary>
Public Class UpdateDienst
    Implements IDisposable

    Public ReadOnly Ordner As String = Path.Combine(Path.GetTempPath(), "teltanor-updates-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Adresse As String
    Private ReadOnly prozess As Process

    Public Sub New()
        Directory.CreateDirectory(Ordner)
        Dim port = SqlServerStandIn.FreierPort()
        prozess = SqlServerStandIn.Starten("Update", $"{port} ""{Ordner}""", port)
        Adresse = $"http://127.0.0.1:{port}/anmeldung_update.aspx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not prozess.HasExited Then prozess.Kill()
            prozess.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        Directory.Delete(Ordner, True)
    End Sub
End Class

' "Online Update" refuses at the licence check; behind it, LeseUpdate asks the update service at the address of
' the setting UpdateAdresse with the request the handler builds and reads its list of updates.
<Collection("SqlServer")>
Public Class OnlineUpdateTests
    Implements IClassFixture(Of UpdateDienst)

    Private ReadOnly dienst As UpdateDienst

    Public Sub New(db As SqlServerFixture, dienst As UpdateDienst)
        Me.dienst = dienst
    End Sub

    ''' <summary>Runs aktion on the UI thread with the setting pointing at adresse, and puts the setting back.</summary>
    Private Shared Sub MitAdresse(adresse As String, aktion As Action)
        Ausfuehren(Sub()
                       Programm.HinterDerLizenz()
                       Dim vorher = TELTANOR.My.Settings.Default.UpdateAdresse
                       TELTANOR.My.Settings.Default.UpdateAdresse = adresse
                       Meldungen.Clear()
                       Try
                           aktion()
                       Finally
                           TELTANOR.My.Settings.Default.UpdateAdresse = vorher
                       End Try
                   End Sub)
    End Sub

    ''' <summary>The request the handler builds for channel 0 and program 5.</summary>
    Private Shared Function Updates(Optional regNumber As String = Nothing) As List(Of String)
        Dim strRequest = TELTANOR.My.Settings.Default.UpdateAdresse & "?K_ID=" & If(regNumber, modLizenzverwaltung.meineLizenz.regNumber) & "&K_Client=0&QS=5"
        Return Start.LeseUpdate(strRequest)
    End Function

    ''' <summary>An address on this machine where nothing listens.</summary>
    Private Shared Function Niemand() As String
        Return $"http://127.0.0.1:{SqlServerStandIn.FreierPort()}/anmeldung_update.aspx"
    End Function

    <Fact>
    Public Sub Online_Update_fragt_den_Dienst_erst_nach_der_Lizenzpruefung()
        ' Past the check the request would go to the address and report "Server nicht erreichbar.".
        MitAdresse(Niemand(), Sub() Start.BarButtonItemOnlineUpdate.PerformClick())
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub Online_Update_liest_die_Updates_aus_dem_Ordner_des_Dienstes()
        MitAdresse(dienst.Adresse,
                   Sub()
                       Assert.Empty(Updates())
                       Directory.CreateDirectory(Path.Combine(dienst.Ordner, "12"))
                       File.WriteAllText(Path.Combine(dienst.Ordner, "12", "a.sql"), "select 1")
                       File.WriteAllText(Path.Combine(dienst.Ordner, "b"), "")
                       Try
                           Assert.Equal({"12/a.sql", "b"}, Updates())
                       Finally
                           Directory.Delete(Path.Combine(dienst.Ordner, "12"), True)
                           File.Delete(Path.Combine(dienst.Ordner, "b"))
                       End Try
                   End Sub)
        Assert.Empty(Meldungen)
    End Sub

    <Fact>
    Public Sub Online_Update_meldet_fehlenden_Supportanspruch_und_einen_Server_der_nicht_antwortet()
        Dim ohneKID As List(Of String) = New List(Of String), ohneServer As List(Of String) = New List(Of String)
        MitAdresse(dienst.Adresse, Sub() ohneKID = Updates(""))
        Assert.Null(ohneKID)
        Assert.Single(Meldungen)
        Assert.EndsWith(" - Kein Supportanspruch gefunden", Meldungen(0))
        MitAdresse(Niemand(), Sub() ohneServer = Updates())
        Assert.Null(ohneServer)
        Assert.Single(Meldungen)
        Assert.EndsWith(" - Server nicht erreichbar.", Meldungen(0))
    End Sub

End Class
