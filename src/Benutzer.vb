Imports System.Data.SqlClient
Imports System.Security.Cryptography
''' <summary>
''' Holds one user's identity, rights and session state, and reads and writes them directly in SQL
''' Server. Each database method opens its own connection from
''' My.Settings.TELTANOR_ConnectionString, except lade_Rechte. The usual sequence is ladeBenutzer to
''' check the password and fill the fields, then repeated UpdateLastCheck and checkBenutzer calls
''' against the Session table, and finally abmelden. The Shared methods work on a user ID passed in
''' and need no instance.
''' </summary>
Public Class Benutzer

    Private _boolIstAdministrator As             Boolean
    Private _intBenutzerID As             Integer 'neu Integer statt Long
    Private _boolIstAngemeldet As             Boolean
    Private _strVorname As             String
    Private _strNachname As             String
    Private _kuerzel As             String
    Private _dateLastlogin As             Date
    Private _boolAlleMandanten As             Boolean
    Private _strClientCode As             String
    Private _strEMail As             String = ""
    Private _strKommentar As             String = ""
    Private _datePassGeandertAm As             Date
    ''' <summary>
    ''' Set True by ladeBenutzer once a matching user row was read, and set back to False there if
    ''' the rights cannot be loaded; istAngemeldet exposes it.
    ''' </summary>
    Private _istAngemeldet As Boolean = False
    ''' <summary>
    ''' Like the other rights flags it stays False until lade_Rechte sets it from the user's
    ''' profiles, so hatBerechtigung reports no right before a successful ladeBenutzer.
    ''' </summary>
    Private _BenutzerVerwalten As             Boolean
    Private _MandantenVerwalten As             Boolean
    Private _RollenVerwalten As             Boolean
    Private _HandbuecherVerwalten As             Boolean
    Private _Fertig_Kopfdaten_setzen As             Boolean
    Private _Durchgesehen_Kopfdaten_setzen As             Boolean
    Private _Qualitaetssicherung_Kopfdaten_setzen As             Boolean
    Private _Datumswerte_Kopfdaten_aendern As             Boolean
    Private _AH_sperren As             Boolean
    Private _Zugang_Eigene_Praxis As             Boolean
    Private _Zugang_Einstellungen As             Boolean
    Private _stdLogoId As Integer = 0
    Private _AHUebernahmeAltSystem As Boolean
    Private _TCMSInhaltverwalten As Boolean
    Private _TCMSBoardbearbeiten As Boolean
    Private _Arbeitshilfebearbeiten As Boolean
    Private _ArbeitshilfeZuordnen As Boolean
    Private _Serverkonfigurieren As Boolean
    Private _DashboardAnsicht As Boolean
    Private _hatDokumenteZumBearbeiten As Boolean
    Private _hatDokumenteZumKontrollieren As Boolean
    ''' <summary>
    ''' An eighteen-digit string made in ladeBenutzer from two naechsteSessionZahl values. Together
    ''' with the user ID it selects this client's row in Session for UpdateLastCheck and the
    ''' instance abmelden.
    ''' </summary>
    Private _SessionID As String
    ''' <summary>
    ''' Local clock time from Now, not server time; it is written after the Session insert and in
    ''' UpdateLastCheck.
    ''' </summary>
    Private _dateLastcheck As Date
    Private _TCMSBoardVerwalten As Boolean
    ''' <summary>
    ''' Starts empty so that lade_Profilnamen puts no separator before the first name.
    ''' </summary>
    Private _Profilnamen As String = ""

    ''' <summary>
    ''' Mirrors the lastMandantID column: ladeBenutzer reads it and lade_Mandant writes it back.
    ''' </summary>
    Private _lastMandantID As Integer = 0
    Private _lastMandant As Mandant

    ''' <summary>
    ''' Leaves the object logged out with ID 0; values from the database only arrive through
    ''' ladeBenutzer.
    ''' </summary>
    Public Sub New()
        _intBenutzerID = 0
        _boolIstAdministrator = False
        _boolIstAngemeldet = False
        _strVorname = ""
        _strNachname = ""
    End Sub

    Private _lastModul As String
    ''' <summary>
    ''' Every assignment immediately writes the value to [User].lastBAUMModul for the row of
    ''' _intBenutzerID, so it needs the ID set by ladeBenutzer first. ladeBenutzer fills _lastModul
    ''' directly, so loading does not trigger a write.
    ''' </summary>
    Public Property lastModul As String
        Set(value As String)
            _lastModul = value
            Dim strConnection As String
            strConnection = My.Settings.TELTANOR_ConnectionString
            Dim strInsert As String
            strInsert = ("Update [User] set [lastBAUMModul]=@LMDB where ID=@ID")
            ' Open runs outside the Try, so a connection failure propagates to the caller. A
            ' failing update only shows the B460 message, and the new value is still kept in
            ' memory.
            Using connection As New SqlConnection(strConnection)
                connection.Open()
                Using cmd As New SqlCommand(strInsert, connection)
                    Try
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _intBenutzerID
                        cmd.Parameters.Add("@LMDB", SqlDbType.NVarChar).Value = _lastModul
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("Fehler (B460) beim Speichern")
                    End Try
                End Using
                connection.Close()
            End Using
        End Set
        Get
            Return _lastModul
        End Get
    End Property
    Private _lastModulJahr As String
    ''' <summary>
    ''' Follows the same rules as lastModul but writes the lastBAUMJahr column; every assignment
    ''' costs one database round trip.
    ''' </summary>
    Public Property lastModulJahr As String
        Set(value As String)
            _lastModulJahr = value
            Dim strConnection As String
            strConnection = My.Settings.TELTANOR_ConnectionString
            Dim strInsert As String
            strInsert = ("Update [User] set [lastBAUMJahr]=@LMDB where ID=@ID")
            Using connection As New SqlConnection(strConnection)
                connection.Open()
                Using cmd As New SqlCommand(strInsert, connection)
                    Try
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _intBenutzerID
                        cmd.Parameters.Add("@LMDB", SqlDbType.NVarChar).Value = _lastModulJahr
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("Fehler (B460) beim Speichern")
                    End Try
                End Using
                connection.Close()
            End Using
        End Set
        Get
            Return _lastModulJahr
        End Get
    End Property

    ''' <summary>Module and year last shown in the handbook view.</summary>
    Public Property lastModulHandbuch As String
    Public Property lastModulJahrHandbuch As String

    ''' <summary>
    ''' Changes memory only. lade_Mandant is the path that also builds the Mandant and persists its
    ''' ID.
    ''' </summary>
    Public Property lastMandant As Mandant
        Get
            Return _lastMandant
        End Get
        Set(value As Mandant)
            _lastMandant = value
        End Set
    End Property
    ''' <summary>
    ''' The setter does not touch the database; the column is written only by
    ''' speichere_LastMandant_ID.
    ''' </summary>
    Public Property lastMandantID As Integer
        Get
            Return _lastMandantID
        End Get
        Set(value As Integer)
            _lastMandantID = value
        End Set
    End Property

    Public Property StdLogoID As Integer
        Get
            Return _stdLogoId
        End Get
        Set(value As Integer)
            _stdLogoId = value
        End Set
    End Property
    Public Property EigenePraxisAngemeldet As Boolean = False
    Public Property MandantenModusAngemeldet As Boolean = False
    Private _connection As SqlConnection
#Region "Eigenschaften"
    ''' <summary>
    ''' Setting this only changes the local timestamp; the Session table's checkdate is refreshed by
    ''' UpdateLastCheck.
    ''' </summary>
    Public Property LastCheck As Date
        Get
            Return _dateLastcheck
        End Get
        Set(value As Date)
            _dateLastcheck = value
        End Set
    End Property
    Public Property hatDokumenteZumKontrollieren As Boolean
        Get
            Return _hatDokumenteZumKontrollieren
        End Get
        Set(value As Boolean)
            _hatDokumenteZumKontrollieren = value
        End Set
    End Property
    Public Property hatDokumenteZumBearbeiten As Boolean
        Get
            Return _hatDokumenteZumBearbeiten
        End Get
        Set(value As Boolean)
            _hatDokumenteZumBearbeiten = value
        End Set
    End Property
    ''' <summary>
    ''' Changing this makes UpdateLastCheck and the instance abmelden target a different Session
    ''' row.
    ''' </summary>
    Public Property SessionID As String
        Get
            Return _SessionID
        End Get
        Set(value As String)
            _SessionID = value
        End Set
    End Property
    Public Property ProfilName As String
        Get
            Return _Profilnamen
        End Get
        Set(value As String)
            _Profilnamen = value
        End Set
    End Property

    Public Property istAngemeldet As Boolean
        Get
            Return _istAngemeldet
        End Get
        Set(value As Boolean)
            _istAngemeldet = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this does not log the user in, but every instance query and update uses this value
    ''' as its user key.
    ''' </summary>
    Public Property BenutzerID As Integer 'Long
        Get
            Return _intBenutzerID
        End Get
        Set(value As Integer)
            _intBenutzerID = value
        End Set
    End Property

    Public Property Kuerzel() As String
        Get
            Return _kuerzel
        End Get
        Set(value As String)
            _kuerzel = value
        End Set
    End Property
    Public Property BenutzerVorName() As String
        Get
            Return _strVorname
        End Get
        Set(value As String)
            _strVorname = value
        End Set
    End Property
    Public Property BenutzerName() As String
        Get
            Return _strNachname
        End Get
        Set(value As String)
            _strNachname = value
        End Set
    End Property
    Public Property istAdministrator() As Boolean
        Get
            Return _boolIstAdministrator
        End Get
        Set(value As Boolean)
            _boolIstAdministrator = value
        End Set
    End Property
    Public Structure typBerechtigung
        Public Id As Long
        Public Rolle As String
        Public Ausfuehren As Boolean
    End Structure
    ''' <summary>
    ''' hatBerechtigung switches on these numeric values; any other integer cast to this type falls
    ''' into its Case Else and yields False.
    ''' </summary>
    Public Enum enumBerechtigungsOptionen
        brkBenutzerVerwalten = 1
        brkMandantenVerwalten = 2
        brkRollenVerwalten = 3
        brkKopfdatenSetzenFertig = 4
        brkKopfdatenSetzenDurchgesehen = 5
        brkKopfdatenSetzenQS = 6
        brkDatumswerteSetzen = 7
        brkAHSperren = 8
        brkZugangEigenePraxis = 9
        brkHandbuecherVerwalten = 10
        brkZugangEinstellungen = 11
        brkAHUebernehmenAltsystem = 12 'bei TELTANOR wird das AH system aus dem alten TELTANOR übernommen
    End Enum

    ''' <summary>
    '''  gibt zurück ob eine eine bestimme Berechtigung gesetzt ist
    ''' </summary>
    ''' <param name="myoption"></param>
    ''' <returns></returns>
    Public Function hatBerechtigung(myoption As enumBerechtigungsOptionen) As Boolean

        ' Starts as False so that an option without a matching case reports no right.
        Dim boolRet As Boolean = False


        ' Example: hatBerechtigung(brkAHSperren) returns _AH_sperren, which lade_Rechte set from
        ' column 8 of its query.
        Select Case myoption
            Case enumBerechtigungsOptionen.brkBenutzerVerwalten
                boolRet = _BenutzerVerwalten

            Case enumBerechtigungsOptionen.brkMandantenVerwalten
                boolRet = _MandantenVerwalten

            Case enumBerechtigungsOptionen.brkRollenVerwalten
                boolRet = _RollenVerwalten

            Case enumBerechtigungsOptionen.brkKopfdatenSetzenFertig
                boolRet = _Fertig_Kopfdaten_setzen

            Case enumBerechtigungsOptionen.brkKopfdatenSetzenDurchgesehen
                boolRet = _Durchgesehen_Kopfdaten_setzen

            Case enumBerechtigungsOptionen.brkKopfdatenSetzenQS
                boolRet = _Qualitaetssicherung_Kopfdaten_setzen

            Case enumBerechtigungsOptionen.brkDatumswerteSetzen
                boolRet = _Datumswerte_Kopfdaten_aendern

            Case enumBerechtigungsOptionen.brkAHSperren
                boolRet = _AH_sperren

            Case enumBerechtigungsOptionen.brkZugangEigenePraxis
                boolRet = _Zugang_Eigene_Praxis
            Case enumBerechtigungsOptionen.brkHandbuecherVerwalten
                boolRet = _HandbuecherVerwalten

            Case enumBerechtigungsOptionen.brkZugangEinstellungen
                boolRet = _Zugang_Einstellungen

            Case enumBerechtigungsOptionen.brkAHUebernehmenAltsystem
                boolRet = _AHUebernahmeAltSystem

            Case Else
                boolRet = False
        End Select
        Return boolRet
    End Function

#End Region

    ''' <summary>
    ''' Removes every LicBenutzer row of this user, whichever client created it.
    ''' </summary>
    Public Sub userAusloggenLizenz()
        ' When the connection string contains this marker, no licence rows are written or removed.
        If My.Settings.TELTANOR_ConnectionString.Contains("\MYQSS2_local;") Then Exit Sub
        Try
            Dim sql1 As String = "Delete from LicBenutzer where Benutzer = @Benutzer"
            Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
            Using con As New SqlConnection(strConnection)
                con.Open()
                Using cmd As New SqlCommand(sql1, con)
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Benutzer", _intBenutzerID)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using
        Catch ex As Exception
            ' Any failure ends in this message only, and the caller is not told.
            MsgBox("Fehler LogOut Lic.")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes before inserting, so when both statements succeed the user has exactly one
    ''' LicBenutzer row. Both Login and aktiv get the server's getDate(), and ClientName gets the
    ''' local machine name.
    ''' </summary>
    Public Sub userEinloggenLizenz()
        If My.Settings.TELTANOR_ConnectionString.Contains("\MYQSS2_local;") Then Exit Sub
        Try
            Dim sql1 As String = "Delete from LicBenutzer where Benutzer = @Benutzer"
            Dim sql2 As String = "Insert into LicBenutzer (Benutzer,Login,aktiv,ClientName) values (@Benutzer,getDate(),getDate(),@ClientName)"
            Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
            Using con As New SqlConnection(strConnection)
                con.Open()
                Using cmd As New SqlCommand(sql1, con)
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Benutzer", _intBenutzerID)
                    cmd.ExecuteNonQuery()
                End Using

                Using cmd As New SqlCommand(sql2, con)
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Benutzer", _intBenutzerID)
                    cmd.Parameters.AddWithValue("@ClientName", Environment.MachineName)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler LogIn Lic.")
        End Try

    End Sub
    ''' <summary>
    ''' wird in login_form aufgerufen, abfrage on schon ein User eingeloggt ist
    ''' </summary>
    ''' <param name="BenutzerID"></param>
    ''' <returns></returns>
    Public Shared Function bereitsAngemeldet(ByVal BenutzerID As Integer) As Boolean
        ' Counts Session rows for the ID regardless of session ID, so a still-registered session
        ' from any client makes the result True.
        Dim count As Integer
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
        Dim strAbfrage As String

        strAbfrage = "select count(ID_User) from Session where ID_User=@1"
        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using cmd As New SqlCommand(strAbfrage, connection)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = BenutzerID
                ' COUNT always returns one row, so ExecuteScalar yields 0 rather than Nothing when
                ' the user has no session.
                count = CInt(cmd.ExecuteScalar)
            End Using
            connection.Close()
        End Using
        If count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' wird in login form aufgerufen und prüft ob schon inaktive user eingeloggt sind > dann löschen diese einträge
    ''' </summary>
    Public Shared Sub loescheInaktiveBenutzer()
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString

        Dim strDelete As String
        ' Removes sessions whose checkdate lags server time by more than 10 minute boundaries.
        ' Example: a checkdate of 12:00:30 is still kept at 12:10:59 (DATEDIFF is 10) and deleted
        ' from 12:11:00 on (11). A client therefore has to call UpdateLastCheck more often than
        ' that to keep its row.
        strDelete = "delete from Session where DATEDIFF( MINUTE , checkdate,GETDATE()) > 10"
        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using cmd As New SqlCommand(strDelete, connection)
                cmd.ExecuteNonQuery()
            End Using
            connection.Close()
        End Using
    End Sub
    ''' <summary>
    ''' wird in login_form aufgerufen, wenn Benutzer nicht ordungsgemäß ausgeloggt wird, diese funktion
    ''' löscht ihn aus der session tabelle
    ''' </summary>
    ''' <param name="BenutzerID"></param>
    Public Shared Sub checkBenutzer_Login_delete(ByVal BenutzerID As Integer)
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString

        Dim strDelete As String
        ' Unlike abmelden, this removes every Session row of the user, whatever its session ID.
        strDelete = "delete from Session where ID_User = @1"
        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using cmd As New SqlCommand(strDelete, connection)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = BenutzerID
                cmd.ExecuteNonQuery()
            End Using
            connection.Close()
        End Using
    End Sub

    Public Shared Function DBServerCheck() As String
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
        ' Opening the connection is the whole test: an empty string means success, otherwise the
        ' exception message is returned. Callers therefore check for an empty result.
        Dim myDB As New SqlConnection(strConnection)

        Try
            myDB.Open()
        Catch ex As Exception
            ' The Return still runs the Finally block, so the connection object is closed on both
            ' paths.
            Return ex.Message
        Finally
            myDB.Close()
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' wird vom pollingtimer aufgerufen und prüft kontinuierlich ob der Benutzer immer noch angemeldet ist
    ''' </summary>
    ''' <returns></returns>
    Public Function checkBenutzer() As Boolean
        Dim count As Integer
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
        Dim strAbfrage As String

        ' Returns False once the user's rows are gone, for example after loescheInaktiveBenutzer
        ' or checkBenutzer_Login_delete. It does not compare the session ID, so another session of
        ' the same user also counts as logged in.
        strAbfrage = "select count(id_user) from Session where id_user=@1"

        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using cmd As New SqlCommand(strAbfrage, connection)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = _intBenutzerID
                count = CInt(cmd.ExecuteScalar)
            End Using
            connection.Close()
        End Using
        If count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' wird beim Schließen des Programms aufgerufen um das löschen aus der Session tabelle zu erzwingen
    ''' </summary>
    ''' <param name="meineID"></param>
    ''' <param name="meineSessionID"></param>
    Public Shared Sub abmelden(ByVal meineID As Integer, ByVal meineSessionID As String)
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
        Dim strDelete As String

        ' Both user ID and session ID must match, so other sessions of the same user stay. This
        ' Shared form serves callers that only have the two values, not an instance.
        strDelete = "delete from Session where id_user=@1 and id_Session=@2 "
        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using cmd As New SqlCommand(strDelete, connection)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = meineID
                cmd.Parameters.Add("@2", SqlDbType.NVarChar).Value = meineSessionID
                cmd.ExecuteNonQuery()
            End Using
            connection.Close()
        End Using
    End Sub
    Public Sub abmelden()
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
        Dim strDelete As String

        ' Instance form of the call above; it uses this object's ID and session ID.
        strDelete = "delete from Session where id_User=@1 and id_Session=@2 "
        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using cmd As New SqlCommand(strDelete, connection)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = _intBenutzerID
                cmd.Parameters.Add("@2", SqlDbType.NVarChar).Value = _SessionID
                cmd.ExecuteNonQuery()
            End Using
            connection.Close()
        End Using
    End Sub


    ''' <summary>
    ''' sql statement um Profilnamen aus UserProfile auszulesen
    ''' </summary>
    ''' <param name="mydr"></param>
    Public Shared Sub ladeBenutzerNamen(ByRef mydr As SqlDataReader)
        Dim strConnect As String
        Dim dt As New DataTable
        strConnect = My.Settings.TELTANOR_ConnectionString


        ' The connection is not wrapped in Using because it has to stay open after return.
        ' CommandBehavior.CloseConnection closes it when the caller closes mydr, so the caller
        ' owns the reader.
        Dim dbcon As New SqlConnection(strConnect)
            Using dbcmd As New SqlCommand("Select name, profil_id from UserProfile order by name", dbcon)

                dbcon.Open()
                mydr = dbcmd.ExecuteReader(CommandBehavior.CloseConnection)
            End Using


    End Sub
    ''' <summary>
    ''' laufende uberwachung ob user online bzw. bartib aktiviert ist
    ''' </summary>
    Public Sub UpdateLastCheck()
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
        Dim strUpdate As String
        ' Sets checkdate to server time for this exact session, which keeps the row inside
        ' loescheInaktiveBenutzer's 10-minute window.
        strUpdate = "Update Session set checkdate=getDate() where id_user=@1 and id_Session=@2"
        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using cmd As New SqlCommand(strUpdate, connection)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = _intBenutzerID
                cmd.Parameters.Add("@2", SqlDbType.NVarChar).Value = _SessionID
                ' Assigned before ExecuteNonQuery, so the local timestamp changes even when the
                ' update then throws.
                _dateLastcheck = Now
                cmd.ExecuteNonQuery()
            End Using
            connection.Close()
        End Using
    End Sub

#Region "Daten aus DB auslesen"
    ''' <summary>
    '''  Daten des Benutzers anhand Passwort und ID aus der Datenbank auslesen
    ''' </summary>
    ''' <param name="ID">User ID</param>
    ''' <param name="Passwort">Klartext Passwort</param>
    ''' <returns>Feherinformationen, falls nicht erfolgreich</returns>
    Public Function ladeBenutzer(ByVal ID As Integer, ByVal Passwort As String) As String
        ' One generator serves both halves of the session ID built below.
        Dim rand As RandomNumberGenerator = RandomNumberGenerator.Create()
        ' The password is passed through CalculateMD5 and the result is compared as text with the
        ' stored Passwort column, so the clear text never goes into the query.
        Dim strPasswort_Hashed As String = CalculateMD5(Passwort)
        Dim strConnectionstring As String = My.Settings.TELTANOR_ConnectionString

        ' ID and password hash must both match. An unknown ID and a wrong password both give no
        ' rows and the same "Passwort nicht korrekt!" result.
        Dim strSQl As String = "Select [Vorname],[Nachname],[kuerzel],[lastlogin],[Email],[Kommentar],[PassGeandertAm],[alleMandanten],[ClientCode],[lastMandantID],[lastBAUMModul],[lastBAUMJahr] from dbo.[User] where ID=@ID and Passwort=@Passwort"
        Try
            Using conn As New SqlConnection(strConnectionstring)
                conn.Open()
                Using cmd As New SqlCommand(strSQl, conn)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = ID
                    cmd.Parameters.Add("@Passwort", SqlDbType.NVarChar).Value = strPasswort_Hashed
                    Dim myDR1 As SqlDataReader
                    myDR1 = cmd.ExecuteReader()
                    If myDR1.HasRows Then
                        Do While myDR1.Read
                            ' Example: parts 434567890 and 100000007 give "434567890100000007".
                            ' Each part has nine digits, so the ID is always eighteen characters
                            ' long.
                            _SessionID = naechsteSessionZahl(rand).ToString + naechsteSessionZahl(rand).ToString
                            _intBenutzerID = ID
                            ' Columns 0–2 and the alleMandanten flag at 7 are read without a null
                            ' check. A NULL there throws, and the outer Catch turns it into the
                            ' B491 message.
                            _strVorname = myDR1.GetString(0)
                            _strNachname = myDR1.GetString(1)
                            _kuerzel = myDR1.GetString(2)
                            If myDR1.IsDBNull(3) = False Then _dateLastlogin = myDR1.GetDateTime(3)
                            If myDR1.IsDBNull(4) = False Then _strEMail = myDR1.GetString(4)
                            If myDR1.IsDBNull(5) = False Then _strKommentar = myDR1.GetString(5)
                            If myDR1.IsDBNull(6) = False Then _datePassGeandertAm = myDR1.GetDateTime(6)
                            _boolAlleMandanten = myDR1.GetBoolean(7)
                            ' A NULL ClientCode becomes an empty string, so later string use of it
                            ' does not meet Nothing.
                            If myDR1.IsDBNull(8) Then
                                _strClientCode = ""
                            Else
                                _strClientCode = myDR1.GetString(8)
                            End If
                            If myDR1.IsDBNull(9) = False Then _lastMandantID = myDR1.GetInt32(9)
                            ' Assigns the backing fields rather than the lastModul properties, so
                            ' loading does not write the same values back.
                            If myDR1.IsDBNull(10) = False Then _lastModul = myDR1.GetString(10)
                            If myDR1.IsDBNull(11) = False Then _lastModulJahr = myDR1.GetString(11)
                        Loop
                        _istAngemeldet = True
                    Else
                        ' Returns before _istAngemeldet is set and before any Session row or
                        ' lastlogin change is written.
                        Return "Passwort nicht korrekt!"


                    End If
                    myDR1.Close()
                End Using 'cmd
                Dim strR1 As String
                ' Rights are loaded before the lastlogin update and the Session insert. A user
                ' whose rights cannot be read therefore leaves no session behind and keeps the old
                ' lastlogin.
                strR1 = lade_Rechte()
                If strR1.Length > 0 Then
                    _istAngemeldet = False
                    Return strR1 & vbNewLine & "Benutzer hat kein Profil."
                End If
                ' The database stamp uses server time, while _dateLastlogin below is set from the
                ' local clock.
                strSQl = "Update [User] set lastlogin=getdate() where ID=@ID"
                Using cmd As New SqlCommand(strSQl, conn)
                    Try
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = ID
                        cmd.ExecuteNonQuery() 'gibt anzahl der verarbeiteten stammdaten zurueck, falls ID vorhanden, sonst 0
                    Catch ex As Exception
                        MsgBox("Fehler (B460) beim Speichern")
                    End Try
                End Using 'cmd

                ' logindate and checkdate start at the same server time. bereitsAngemeldet and
                ' checkBenutzer count this row and UpdateLastCheck keeps it alive. If the insert
                ' fails, only B603 is shown and the login still returns success.
                strSQl = "Insert into Session ([Id_User],[ID_Session],[logindate],[checkdate],[ClientName]) Values (@1,@2,getdate(),getdate(),@3)"
                Using cmd As New SqlCommand(strSQl, conn)
                    Try
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@1", SqlDbType.Int).Value = ID
                        cmd.Parameters.Add("@2", SqlDbType.NVarChar).Value = _SessionID
                        cmd.Parameters.Add("@3", SqlDbType.NVarChar).Value = Environment.MachineName

                        cmd.ExecuteNonQuery()
                        _dateLastcheck = Now
                    Catch ex As Exception
                        MsgBox("Fehler Code: B603")
                    End Try
                End Using 'cmd
                conn.Close()
                _dateLastlogin = Now()
            End Using 'conn
            ' Runs after the connection is closed. On failure it shows a message and ends the
            ' application instead of returning an error string.
            lade_Profilnamen()

        Catch ex As Exception
            Return "Fehler (B491) beim Anmelden. Prüfen Sie die Serververbindung"
        End Try
        ' An empty string signals a successful login to the caller.
        Return ""
    End Function

    ''' <summary>
    ''' liefert eine neunstellige Zufallszahl für die Session-ID
    ''' </summary>
    Private Shared Function naechsteSessionZahl(ByVal rng As RandomNumberGenerator) As Integer
        ' A bound of 3 gives four bytes, which is exactly the size of one UInt32.
        Dim bytes(3) As Byte
        rng.GetBytes(bytes)
        ' Example: if the bytes read as 1234567890, the modulus gives 334567890 and adding
        ' 100000000 gives 434567890. The result always lies between 100000000 and 999999999 and
        ' fits an Integer.
        Return CInt(100000000 + (BitConverter.ToUInt32(bytes, 0) Mod 900000000UI))
    End Function

#End Region
#Region "Daten in DB speichern"


    Public Sub lade_Mandant(ByVal MandantID As Integer)
        ' The Mandant is built before anything is saved, so if its constructor throws, neither
        ' field nor database changes.
        Dim m As New Mandant(MandantID)
        _lastMandant = m
        ' Writes under _intBenutzerID before the in-memory ID is set. Because errors there only
        ' show a message, _lastMandantID is updated even when saving failed.
        speichere_LastMandant_ID(MandantID)
        _lastMandantID = MandantID

    End Sub
    ''' <summary>
    ''' Schreibt den letzten bearbeiteten Mandanten in die DB
    ''' </summary>
    ''' <param name="MandantID"></param>
    Private Sub speichere_LastMandant_ID(ByVal MandantID As Integer)
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
        Dim strInsert As String
        ' Affects only the current user's row; with ID 0 it targets whichever row has ID 0.
        strInsert = "Update [User] set lastMandantID=@LMID where ID=@ID"
        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using cmd As New SqlCommand(strInsert, connection)
                Try
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _intBenutzerID
                    cmd.Parameters.Add("@LMID", SqlDbType.Int).Value = MandantID
                    cmd.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler (B460) beim Speichern")
                End Try
            End Using 'cmd
            connection.Close()
        End Using 'conn
    End Sub


#End Region
    Private Sub lade_Profilnamen()
        Dim strConnection As String = My.Settings.TELTANOR_ConnectionString
        ' Joins the user with the user's profile memberships and profile names; a user in no
        ' profile leaves the name list unchanged.
        Dim strSQL As String = "select a.name from dbo.[User] b, UserProfile a,  UserProfilMembers c where b.Id  =  c.user_id and c.profil_id = a.profil_id and b.id = @ID"
        Try
            Using connection As New SqlConnection(strConnection)
                connection.Open()
                Using cmd As New SqlCommand(strSQL, connection)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _intBenutzerID
                    Dim myDR1 As SqlDataReader
                    myDR1 = cmd.ExecuteReader
                    If myDR1.HasRows Then
                        Do While myDR1.Read
                            ' Example: profiles "Admin" and "Leser" produce "Admin, Leser".
                            If _Profilnamen.Length > 0 Then _Profilnamen &= ", "
                            _Profilnamen &= myDR1.GetString(0)
                        Loop
                    End If
                    myDR1.Close()
                End Using
                connection.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen des Profils." & vbCrLf & "Programm wird geschlossen. Bitte wenden Sie sich an den Support.")
            ' A failure here ends the whole program rather than continuing without a profile name.
            Application.Exit()
        End Try

    End Sub
    ''' <summary>
    ''' Werte auslesen, die aus Profil-Tabellen kommen
    ''' </summary>
    ''' <returns> Error statement</returns>
    Private Function lade_Rechte() As String
        ' Uses the connection string from frmStart.TELTANORServer.getAktuelleSerververbindung, not
        ' My.Settings like the rest of the class.
        Dim strConnection As String = frmStart.TELTANORServer.getAktuelleSerververbindung()

        Dim strSQL As String
        ' MAX over all of the user's profiles grants a right if any profile grants it. Example:
        ' profiles with AH_sperren 0 and 1 give 1, so the right is True. With no membership rows,
        ' the aggregate still returns one row of NULLs; GetInt32 then throws, and ladeBenutzer
        ' reports the resulting error as "kein Profil".
        strSQL = "Select  max(Convert( Integer, [V_Benutzer]))
      ,max( convert(integer, [V_Mandanten]))
      ,max( convert(integer, [V_Rollen]))
      ,max( convert(integer, [V_Handbücher]))
      ,max( convert(integer, [K_Fertig]))
      ,max( convert(integer, [K_Durchgesehen]))
      ,max( convert(integer, [K_Qualitaetssicherung]))
      ,max( convert(integer, [K_DatumswerteAendern]))
      ,max( convert(integer, [AH_sperren]))
      ,max( convert(integer, [Zugang_Eigene_Praxis]))
    ,max( convert(integer, [AH_Uebernahme_altSystem])) 
      ,max( convert(integer, [Zugang_Einstellungen]))
  From [dbo].[UserProfile] a , [dbo].[userprofilmembers] b  WHERE a.profil_id = b.profil_id and b.user_id=@ID"
        Try
            Using connection As New SqlConnection(strConnection)
                connection.Open()
                Using cmd As New SqlCommand(strSQL, connection)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _intBenutzerID
                    Dim myDR1 As SqlDataReader
                    myDR1 = cmd.ExecuteReader()
                    If myDR1.HasRows Then
                        Do While myDR1.Read
                            ' The column order follows the SELECT, not the enum numbers;
                            ' AH_Uebernahme_altSystem is column 10 and Zugang_Einstellungen column
                            ' 11. CBool maps 0 to False and 1 to True.
                            _BenutzerVerwalten = CBool(myDR1.GetInt32(0))
                            _MandantenVerwalten = CBool(myDR1.GetInt32(1))
                            _RollenVerwalten = CBool(myDR1.GetInt32(2))
                            _HandbuecherVerwalten = CBool(myDR1.GetInt32(3))
                            _Fertig_Kopfdaten_setzen = CBool(myDR1.GetInt32(4))
                            _Durchgesehen_Kopfdaten_setzen = CBool(myDR1.GetInt32(5))
                            _Qualitaetssicherung_Kopfdaten_setzen = CBool(myDR1.GetInt32(6))
                            _Datumswerte_Kopfdaten_aendern = CBool(myDR1.GetInt32(7))
                            _AH_sperren = CBool(myDR1.GetInt32(8))
                            _Zugang_Eigene_Praxis = CBool(myDR1.GetInt32(9))
                            _AHUebernahmeAltSystem = CBool(myDR1.GetInt32(10))
                            _Zugang_Einstellungen = CBool(myDR1.GetInt32(11))
                        Loop
                    End If
                    myDR1.Close()
                End Using
                connection.Close()
            End Using
            Return ""
        Catch ex As Exception
            ' Any read or conversion error ends up here. ladeBenutzer treats any non-empty result
            ' as a failed login.
            Return "Fehler beim Auslesen der Benutzerrolle"
        End Try

    End Function

End Class
