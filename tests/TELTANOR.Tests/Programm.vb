Imports System.Reflection
Imports System.Windows.Forms
Imports TELTANOR

''' <summary>
''' Starts the program as it starts itself (frmStart's Load runs the start checks, which end at the licence
''' check), then goes on behind that check with the steps DBCheckStart takes after a licence that passes,
''' and signs in through frmLogin and frmMandantwechseln as a user does.
''' </summary>
Public Module Programm

    Public ReadOnly Property Start As frmStart
        Get
            Return Global.TELTANOR.My.MyProject.Forms.frmStart
        End Get
    End Property

    ''' <summary>Anmelden, Anmelden (eigene Praxis) and Lizenzverwaltung enabled right after the start checks.</summary>
    Public FreiNachDemStart As Boolean()
    ''' <summary>The messages the start checks showed (tests may clear Meldungen).</summary>
    Public MeldungenNachDemStart As List(Of String)

    ''' <summary>Shows frmStart (on the UI thread) and lets its start checks run; the licence message is answered.</summary>
    Public Sub Starten()
        If Start.Visible Then Return
        Start.Show()
        Warten(3000)
        FreiNachDemStart = {Start.BarButtonItemAnmelden.Enabled, Start.BarButtonItemAnmeldenEigenePraxis.Enabled, Start.BarButtonItemLizenzverwaltung.Enabled}
        MeldungenNachDemStart = Meldungen.ToList()
    End Sub

    ''' <summary>What DBCheckStart does once versionCheck has passed (the licence stand-in never lets it pass).</summary>
    Public Sub HinterDerLizenz()
        Starten()
        Dim f = Start
        If Feld(Of Object)("AnzeigeArbeitsplatz") IsNot Nothing Then Return
        f.BarButtonItemAnmelden.Enabled = True
        f.BarButtonItemAnmeldenEigenePraxis.Enabled = True
        If Not frmStart.TELTANORServer.ServercheckOK() Then Throw New InvalidOperationException("ServercheckOK")
        SetzeFeld("AnzeigeArbeitsplatz", New ucArbeitsplatz)
        SetzeFeld("AnzeigePapierkorb", New ucPapierkorb)
        SetzeFeld("AnzeigeMandantenListe", New ucMandantenliste)
        SetzeFeld("AnzeigeBenutzerListe", New ucBenutzerliste)
        SetzeFeld("AnzeigeRollenListe", New ucRollenliste)
        SetzeFeld("AnzeigeHandbuch", New ucHandbuch)
        SetzeFeld("AnzeigeArbeitsplatzHandbuch", New ucArbeitsplatzHandbuch)
        SetzeFeld("AnzeigeEigenePraxisListe", New ucEigenePraxisListe)
        f.test = New DBBaumUpdate
        f.BarButtonItemAnmelden.Enabled = True
        f.BarButtonItemLizenzverwaltung.Enabled = True
    End Sub

    ''' <summary>Signs in through the ribbon, frmLogin (user, password, Anmelden) and frmMandantwechseln (first entry of each list).</summary>
    Public Sub Anmelden(Optional mandantenModus As Boolean = False, Optional passwort As String = "init")
        HinterDerLizenz()
        Dialoge.Enqueue(Sub(d)
                            Dim login = CType(d, frmLogin)
                            login.ComboBoxEditBenutzername.EditValue = 1
                            login.TextEditPasswort.Text = passwort
                            login.BtnAnmelden.PerformClick()
                        End Sub)
        Dialoge.Enqueue(Sub(d)
                            Dim wechsel = CType(d, frmMandantwechseln)
                            ' the seeded client (tests add clients of their own), or the first practice row
                            If mandantenModus Then wechsel.ComboBoxEditMandantenName.EditValue = "Testmandant (1)" Else wechsel.ComboBoxEditMandantenName.ItemIndex = 0
                            wechsel.CheckedComboBoxEdit1.ItemIndex = 0
                            wechsel.BtnAnmelden.PerformClick()
                        End Sub)
        If mandantenModus Then Start.BarButtonItemAnmelden.PerformClick() Else Start.BarButtonItemAnmeldenEigenePraxis.PerformClick()
    End Sub

    ''' <summary>Signed in as admin in the given mode: signs out through the ribbon first when signed in in the other one.</summary>
    Public Sub AngemeldetAls(mandantenModus As Boolean)
        Dim b = frmStart.angemeldeterBenutzer
        If b IsNot Nothing AndAlso Benutzer.bereitsAngemeldet(b.BenutzerID) Then
            If b.EigenePraxisAngemeldet = Not mandantenModus Then Return
            Start.BarButtonItemAbmelden.PerformClick()
        End If
        Anmelden(mandantenModus)
    End Sub

    Public Function Feld(Of T)(name As String) As T
        Return CType(GetType(frmStart).GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Start), T)
    End Function

    Private Sub SetzeFeld(name As String, wert As Object)
        GetType(frmStart).GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).SetValue(Start, wert)
    End Sub

End Module
