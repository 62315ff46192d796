Imports System.Data.SqlClient

Public Class ServerCheck

    ''' <summary>
    ''' One Arbeitshilfen row as read by setSortIndexArbeitspapiere, with fields in the order of its
    ''' SELECT: ID, Document_Index, Modul, ID_Mandant, aushandbuch and Dateiname. saushandbuch is
    ''' set to an empty string when the column is NULL; the other string fields are read with
    ''' GetString and so need non-NULL values.
    ''' </summary>
    Private Structure GCData
        Dim sID As Integer
        Dim sDocument_Index As String
        Dim sModul As String
        Dim sID_Mandant As Integer
        Dim saushandbuch As String
        Dim sDateiname As String
    End Structure

    ''' <summary>
    ''' Chooses which string getAktuelleSerververbindung hands out: False gives the server string,
    ''' True the client string. besteht_lokaleServerVerbindung sets it, and the
    ''' ausgecheckteMandantenVorhanden property reads and writes it directly, so either can switch
    ''' the answer.
    ''' </summary>
    Private _ausgecheckteMandanten As Boolean
    ''' <summary>
    ''' Working connection string for the version read, the migrations run by UpdateTable_DBVersion,
    ''' the check value and Registriert. It is assigned only in the constructor, so later changes
    ''' through ConnectionStringServer or ConnectionStringClient do not reach it.
    ''' </summary>
    Private _strConnectionstring As String = String.Empty
    ''' <summary>
    ''' Filled by get_istDatenbankVersion and also writable through AktuelleServerVersion, so it
    ''' holds whichever of the two ran last.
    ''' </summary>
    Private _meineAktuelleServerVersion As String
    ''' <summary>
    ''' Starts as the same settings string as the server connection and changes only when
    ''' ladeQSSaltServerDaten, getServer or this setter overwrite the field.
    ''' </summary>
    Public Property ConnectionStringServerAltSystem As String
        Get
            Return _strConnectionStringServerAlt
        End Get
        Set(ByVal value As String)
            _strConnectionStringServerAlt = value
        End Set
    End Property

    ''' <summary>
    ''' Field initializers run before the constructor body, so the constructor can already copy
    ''' _strConnectionStringServer or _strConnectionStringClient into _strConnectionstring.
    ''' </summary>
    Private _strConnectionStringServer As String = My.Settings.TELTANOR_ConnectionString
    Private _strConnectionStringClient As String = My.Settings.TELTANOR_Client
    Private _strConnectionStringServerAlt As String = My.Settings.TELTANOR_ConnectionString

    Public Property ConnectionStringClient As String
        Get
            Return _strConnectionStringClient
        End Get
        Set(ByVal value As String)
            _strConnectionStringClient = value
        End Set
    End Property

    Public Property ConnectionStringServer As String
        Get
            Return _strConnectionStringServer
        End Get
        Set(ByVal value As String)
            _strConnectionStringServer = value
        End Set
    End Property

    Public Property AktuelleServerVersion As String
        Get
            Return _meineAktuelleServerVersion
        End Get
        Set(ByVal value As String)
            _meineAktuelleServerVersion = value
        End Set
    End Property

    ''' <summary>
    ''' On a fresh object the flag is False and the server string comes back; the client string is
    ''' returned only after besteht_lokaleServerVerbindung or the ausgecheckteMandantenVorhanden
    ''' setter has set the flag.
    ''' </summary>
    Public Function getAktuelleSerververbindung() As String
        If Not _ausgecheckteMandanten Then
            Return _strConnectionStringServer
        Else
            Return _strConnectionStringClient
        End If
    End Function

    ''' <summary>
    ''' Set by ladeQSSaltServerDaten from the aktiv column of the last Server row it reads;
    ''' getServer reads the same table but leaves this field alone.
    ''' </summary>
    Private _aktiv As Boolean
    Public Property aktiv As Boolean
        Get
            Return _aktiv
        End Get
        Set(ByVal value As Boolean)
            _aktiv = value
        End Set
    End Property

    Public Property ausgecheckteMandantenVorhanden As Boolean
        Get
            Return _ausgecheckteMandanten
        End Get
        Set(ByVal value As Boolean)
            _ausgecheckteMandanten = value
        End Set
    End Property

    ''' <summary>
    ''' These three are filled from the Server table by ladeQSSaltServerDaten and getServer;
    ''' _QSSaltServer and _Passwort then go into the old-server connection string. _Passwort stays 0
    ''' until a row is read or getServer's probe succeeds.
    ''' </summary>
    Private _QSSaltName As String
    Private _QSSaltServer As String
    Private _Passwort As Integer

    ''' <summary>
    ''' istServerVerbindung picks the working connection string for the object's whole life. The
    ''' version read that follows opens a connection at once; if that fails the error is swallowed
    ''' and the version becomes "0".
    ''' </summary>
    Public Sub New(istServerVerbindung As Boolean)

        If istServerVerbindung Then
            _strConnectionstring = _strConnectionStringServer
        Else
            _strConnectionstring = _strConnectionStringClient
        End If

        get_istDatenbankVersion()
    End Sub

    ''' <summary>
    ''' Tries the server connection string with every "24" replaced by 23, then 22, and its
    ''' DataSource replaced by ServerNameAlt. It returns True on the first one that opens. conTest
    ''' is never opened; it only supplies the DataSource.
    ''' </summary>
    Public Function besteht_AltenServerVerbindung(ServerNameAlt As String) As Boolean
        Dim conTest As New SqlConnection(_strConnectionStringServer)
        Dim myServerConnectionAlt As String
        Dim bestehtAltenServerVerbindung As Boolean = False
        Dim AltPW As Integer = 23
        Dim sql As String

        ' AltPW takes 23 and then 22, so at most two connection attempts are made. For example,
        ' with a DataSource of HOST24 and ServerNameAlt ALT, the first pass turns every "24" into
        ' "23", so the DataSource text reads HOST23, and that text is then replaced by ALT.
        Do While AltPW >= 22

            ' Replace("24", ...) acts on every occurrence of "24" in the string, the DataSource
            ' included, so it runs before ServerNameAlt is put in.
            myServerConnectionAlt = _strConnectionStringServer.Replace("24", AltPW.ToString).Replace(conTest.DataSource.Replace("24", AltPW.ToString), ServerNameAlt)
            sql = "select count(ID) from Mandant"
            Using cn As New SqlConnection(myServerConnectionAlt)

                Try
                    cn.Open()
                    bestehtAltenServerVerbindung = True
                    cn.Close()
                    ' Exit Do leaves the loop from inside the Using, which still disposes cn, and
                    ' skips the decrement, so the function returns True for the first value whose
                    ' connection opened.
                    If bestehtAltenServerVerbindung Then Exit Do
                Catch ex As Exception
                    ' A failed attempt is only logged; the loop goes on with the next value, and
                    ' the function returns False when both attempts fail.
                    My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message & "Fehler beim Verbinden zum Alt-Server: " & ex.Message)

                End Try

                If cn.State = ConnectionState.Open Then cn.Close()

            End Using
            AltPW = AltPW - 1
        Loop

        Return bestehtAltenServerVerbindung
    End Function
    Public Function besteht_lokaleServerVerbindung() As Boolean

        ' A client string containing MYQSS2 is not tried at all: the flag is cleared and the
        ' result is False without opening any connection.
        If _strConnectionStringClient.Contains("MYQSS2") Then
            _ausgecheckteMandanten = False
            Return False
        End If
        Dim strConnectionString = _strConnectionStringClient
        Dim sql = "select count(ID) from Mandant"
        Using cn As New SqlConnection(strConnectionString)

            Try
                cn.Open()
                Using cmd As New SqlCommand(sql, cn)
                    ' The return value says only whether the client database could be opened and
                    ' queried; the flag says whether it holds any Mandant rows. With zero rows the
                    ' result is True and the flag keeps whatever value it had before.
                    If CInt(cmd.ExecuteScalar) > 0 Then
                        _ausgecheckteMandanten = True
                    End If

                End Using
            Catch ex As Exception
                ' Any failure, whether opening or querying, returns False and leaves the flag as
                ' it was.
                Return False
            End Try

            If cn.State = ConnectionState.Open Then cn.Close()

        End Using
        Return True
    End Function
    Private Function get_istDatenbankVersion() As String
        Dim sql = "select Version from Datenbank"
        ' version stays "0" when the connection or the query fails, so a database that cannot be
        ' reached reads as older than every version block in DBUpdate.
        Dim version = "0"
        Try
            Using cn As New SqlConnection(_strConnectionstring)
                cn.Open()
                Using cmd As New SqlCommand(sql, cn)
                    cmd.CommandText = sql
                    version = Convert.ToString(cmd.ExecuteScalar)

                End Using
                If cn.State = ConnectionState.Open Then cn.Close()
            End Using

        Catch ex As Exception

        End Try
        ' Convert.ToString turns a missing row or a NULL Version into an empty string, which is
        ' reported as "1.0.0"; the result is also stored in the field so AktuelleServerVersion
        ' matches the return value.
        _meineAktuelleServerVersion = IIf(version = "", "1.0.0", version)
        Return _meineAktuelleServerVersion
    End Function

    Private Sub UpdateTable_DBVersion(mySQLQUerylist As List(Of String))

        Dim sql As String
        sql = String.Empty
        Try

            ' All statements share one connection and one command, so session settings such as SET
            ' IDENTITY_INSERT given in one statement stay in force for the statements after it.
            ' They run in list order with no transaction: the first failing statement ends the
            ' loop, the ones before it stay applied, the ones after it never run, and the error is
            ' only shown in a message box, so the caller carries on as if the whole list had run.
            Using cn As New SqlConnection(_strConnectionstring)
                cn.Open()
                Using cmd As New SqlCommand(sql, cn)

                    For Each Items In mySQLQUerylist
                        sql = Items
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                    Next

                End Using
                If cn.State = ConnectionState.Open Then cn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Function FormatVersionString(isDBVersion As String) As String

        ' Each dot-separated part is padded to three digits and the parts are joined, then CInt
        ' drops the leading zeros. For example "18.0.1" gives "018" & "000" & "001" = "018000001"
        ' and then "18000001", "18.0.10" gives "18000010", "1.0.0" gives "1000000" and "0" gives
        ' "0". A part that CInt cannot read throws.
        Dim vers As String() = isDBVersion.Split(".")
        Dim Ergebnis As String
        For Each item In vers
            Ergebnis = Ergebnis & CInt(item).ToString("000")
        Next

        Return CInt(Ergebnis).ToString
    End Function

    Public Sub DBUpdate()
        ' Written before any migration runs; on an older database Datenbank or its ServerCheck
        ' column may not exist yet, the error is swallowed inside setMD5Server, and the 18.0.2
        ' block writes the value again after the 18.0.1 blocks have rebuilt the table.
        setMD5Server()

        Dim liste As New List(Of String)
        ' istDBVersion is read once here and never re-read, so every block below whose version is
        ' above the starting one runs, in ascending order, within this single call; starting from
        ' "18.0.22", for example, the blocks 18.0.23 to 18.0.26 run. The results of
        ' FormatVersionString are compared as strings; each 18.x.y value here gives eight digits,
        ' so those comparisons follow numeric order.
        _meineAktuelleServerVersion = get_istDatenbankVersion()
        Dim istDBVersion As String = _meineAktuelleServerVersion
        Dim neueVersion As String = ""
        Try


            ' The first two blocks both test against 18.0.1, so a database older than that runs
            ' both of them, one after the other.
            neueVersion = "18.0.1"

            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then

                'Hier werden die einzelnen SQL-Befehle zusammengestellt.
                'ACHTUNG: Es muss immer der Dokumentindex der DB verwendet werden!
                liste.Add("IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Session') BEGIN CREATE TABLE [dbo].[Session]( [ID_Session] [nvarchar](250) NOT NULL, [ID_User] [int] NOT NULL, [logindate] [datetime] NOT NULL, [checkdate] [datetime] NOT NULL, [ClientName] [nvarchar](256) NOT NULL ) ON [PRIMARY] END")

                ' Drops a Datenbank table that still has a Lizensanzahl column so that the next
                ' statement recreates it with the Lizenzanzahl layout; a table without that column
                ' is kept as it is.
                liste.Add("IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='Datenbank' AND COLUMN_NAME = 'Lizensanzahl') BEGIN DROP TABLE Datenbank END")

                liste.Add("IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'Datenbank') BEGIN CREATE TABLE [dbo].[Datenbank]([ID] [int] IDENTITY(1,1) NOT NULL,[Version] [nchar](10) NOT NULL,[Eingespieltam] [datetime] NOT NULL,[EingespieltVon] [nvarchar](50) NULL,[Lizenzanzahl] [int] NULL,[ClientCode] [nvarchar](100) NULL,[Server] [bit] NOT NULL) ON [PRIMARY] END")

                ' Datenbank is emptied and given exactly one row with version '0'; every later
                ' "Update Datenbank set Version" has no WHERE clause and relies on that single
                ' row. The version becomes 18.0.1 only through the last statement of this list, so
                ' if a statement in between fails the row stays at '0', which reads as older than
                ' every block on the next run.
                liste.Add("delete from Datenbank")
                liste.Add("INSERT INTO Datenbank([Version], [Eingespieltam], [EingespieltVon], [Lizenzanzahl], [ClientCode], [Server]) Values ('0',GETDATE(),'updater',1,'-1',1 )")

                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'User' and COLUMN_NAME ='lastMandantID') " _
                            & " BEGIN alter table [TELTANOR].[dbo].[User] add lastMandantID int default (0) END")

                ' Every user row is set to lastMandantID 1, whether the column was just added with
                ' its default of 0 or already existed.
                liste.Add("update [TELTANOR].[dbo].[User] set lastMandantID = 1")

                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Arbeitshilfen' and COLUMN_NAME ='SortIndex') " _
                             & " BEGIN ALTER TABLE [dbo].[Arbeitshilfen] ADD [SortIndex] [nvarchar](500) END")

                'Neue Spalte Benutzereinstellung bis Release 17 hartkodiert

                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'User' and COLUMN_NAME ='lastBAUMModul') " _
                             & " BEGIN ALTER TABLE [dbo].[User] ADD [lastBAUMModul] [nvarchar](50) END")

                ' Like the year update below, this sets the same value for every user, whether the
                ' column was just added or already existed.
                liste.Add(" Update [dbo].[User] set [lastBAUMModul] = 'BILMOG_JAP'")

                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'User' and COLUMN_NAME ='lastBAUMJahr') " _
                             & " BEGIN ALTER TABLE [dbo].[User] ADD [lastBAUMJahr] [nvarchar](50) END")

                liste.Add("Update [dbo].[User] set [lastBAUMJahr] = '2024'")

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")

                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                ' This sets the version on frmStart.TELTANORServer. That may be a different object from
                ' this one, whose own _meineAktuelleServerVersion is left at the starting value.
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion
            End If


            'Update auf Version 18.0.1 für ältere Datenbanken Release 17
            neueVersion = "18.0.1"

            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then

                liste.Clear()
                'Hier werden die einzelnen SQL-Befehle zusammengestellt.
                'ACHTUNG: Es muss immer der Dokumentindex der DB verwendet werden!
                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Datenbank' and COLUMN_NAME = 'Erstellt_am') BEGIN ALter Table [Datenbank]  ADD [Erstellt_am] datetime END")

                ' Adds the ServerCheck column that setMD5Server writes and ServercheckOK reads;
                ' until it exists the write at the start of DBUpdate has no column to fill.
                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Datenbank' and COLUMN_NAME = 'ServerCheck') BEGIN ALter Table [Datenbank]  ADD [ServerCheck] nvarchar(50) END")

                ' Tied to a database named TELTANOR, like the [TELTANOR].[dbo] names and the sys.databases
                ' lookups in this class.
                liste.Add("Update [Datenbank] set [Erstellt_am] = (SELECT create_date FROM sys.databases where Name = 'TELTANOR')")

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")

                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.2"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then

                liste.Clear()

                ' Runs after both 18.0.1 blocks, so the single Datenbank row and its ServerCheck
                ' column exist and the check value lands in the recreated row. The call opens its
                ' own connection, separate from the list run below.
                setMD5Server()
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")

                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.3"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then
                Dim upd As New DBBaumUpdate


                liste.Clear()

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")

                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.4"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then

                Dim upd As New DBBaumUpdate

                liste.Clear()
                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'LicVersion' and COLUMN_NAME = 'LizenzNehmer') BEGIN ALter Table [LicVersion] ADD [LizenzNehmer] nvarchar(200) END")
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")

                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If


            neueVersion = "18.0.5"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then

                Dim upd As New DBBaumUpdate

                liste.Clear()
                ' Strips trailing spaces from the stored file names in each of these tables; RTRIM
                ' leaves leading spaces untouched.
                liste.Add("Update BILMOG_KAP_Handbuch set dateiname = RTRIM(dateiname)")
                liste.Add("Update BILMOG_JAP_Handbuch set dateiname = RTRIM(dateiname)")
                liste.Add("Update BILMOG_JAE_Handbuch set dateiname = RTRIM(dateiname)")
                liste.Add("Update MaBV_Handbuch set dateiname = RTRIM(dateiname)")
                liste.Add("Update OHB_Handbuch set dateiname = RTRIM(dateiname)")
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")

                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.10"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then
                Dim upd As New DBBaumUpdate

                liste.Clear()
                ' The rows are read through the settings connection string, while the updates
                ' built from them run through _strConnectionstring; the two are the same string
                ' when the object was built with istServerVerbindung True.
                Dim myServerDBConnection As String = My.Settings.TELTANOR_ConnectionString
                Dim myServerDBConnectionSQL = "Select [Document_Index],[ID],[Dateiname] from Arbeitshilfen"
                Try
                    Using cn As New SqlConnection(myServerDBConnection)
                        cn.Open()
                        Using cmd As New SqlCommand(myServerDBConnectionSQL, cn)
                            Dim myReader = cmd.ExecuteReader()
                            If myReader.HasRows Then
                                Do While myReader.Read
                                    ' One update per row, keyed by ID; the SortIndex text gets its
                                    ' single quotes doubled so it can sit inside the SQL literal.
                                    ' GetString and GetInt32 throw on NULL columns, which sends
                                    ' control to the Catch below with the rows read so far already
                                    ' in the list.
                                    liste.Add($"Update Arbeitshilfen set Sortindex = '{FormatReihenfolge(myReader.GetString(0), myReader.GetString(2)).Replace("'", "''")}' Where ID ={myReader.GetInt32(1)}")
                                Loop
                            End If
                        End Using
                    End Using

                Catch ex As Exception

                    ' After a read error the message is shown and the block still goes on: the
                    ' updates collected so far and the version update added below are run.
                    MsgBox(ex.Message.ToString)

                End Try


                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.13"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()

                ' The version update sits before the Baum rename in this list, so if the rename
                ' fails the version has already moved to 18.0.13 and the block is not run again on
                ' a later call.
                liste.Add("Update [BILMOG_KAP_Handbuch] set Art = 'AH' where id =153131")
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                liste.Add("Update Baum set Name = 'Unrichtigkeiten und Verstöße' where Modus='BILMOG_KAP' and Jahr = 2024 and Icon = 0 and ID_index = 46")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.14"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()

                liste.Add("Update Arbeitshilfen set Modul = UPPER(Modul)")
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.15"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()

                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'JAP_Pruefungsstrategie_Tabelle_AH' and COLUMN_NAME ='A_STD_S0') " _
                                  & " BEGIN ALTER TABLE [JAP_Pruefungsstrategie_Tabelle_AH] ADD 
                                                    [A_STD_S0] [bit] NULL, 
                                                    [A_STD_S1] [bit] NULL,
                                                    [A_STD_Nachweis] [Int] NULL,
                                                    [A_STD_Bewertung] [Int] NULL,
                                                    [A_STD_Ausweis] [Int] NULL,
                                                    [A_STD_IKS] [Int] NULL
                    END")

                ' The new A_ columns are created nullable and filled from the matching STD_
                ' columns only on rows where Ausgewertet is not 0; the other rows keep NULL.
                liste.Add($"UPDATE [JAP_Pruefungsstrategie_Tabelle_AH] Set  [A_STD_S0]=[STD_S0], [A_STD_S1] = [STD_S1], [A_STD_Nachweis] = [STD_Nachweis], [A_STD_Bewertung] = [STD_Bewertung], [A_STD_Ausweis] = [STD_Ausweis], [A_STD_IKS] = [STD_IKS] where Ausgewertet <> 0")

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.16"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()

                ' Each CREATE TABLE is guarded by a lookup in INFORMATION_SCHEMA.COLUMNS on the
                ' table name alone, which finds any column of that table and so works as a
                ' table-exists test.
                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'JAP_2_8_3_x_Inhalt_AH') BEGIN " _
                          & "CREATE TABLE [dbo].[JAP_2_8_3_x_Inhalt_AH](
	                                                [ID] [int] IDENTITY(1,1) NOT NULL,
	                                                [ID_AH] [int] NOT NULL,
	                                                [ID_MANDANT] [int] NOT NULL,
	                                                [Beschreibung]  [nvarchar](max) NULL,
	                                                [Abschlussjahr] [nvarchar](50) NOT NULL,
	                                                [RB_MK_N] [int] NOT NULL,
	                                                [RB_MK_B] [int] NOT NULL,
	                                                [RB_MK_A] [int] NOT NULL,
	                                                [Risiko_PH_nicht_ausreichend] [int] NOT NULL,
	                                                [G_RB_MK_N] [int] NOT NULL,
	                                                [G_RB_MK_B] [int] NOT NULL,
	                                                [G_RB_MK_A] [int] NOT NULL,
                                                ) ON [PRIMARY] 
 END")

                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'JAP_2_8_3_x_Auswirkungen_auf_AH') BEGIN " _
                          & "CREATE TABLE [dbo].[JAP_2_8_3_x_Auswirkungen_auf_AH](
	                                                [ID] [int] IDENTITY(1,1) NOT NULL,
	                                                [ID_Pruefungsstrategie] [int] NOT NULL,
	                                                [ID_AH] [int] NOT NULL
                                                ) ON [PRIMARY] 
 End")

                liste.Add($"Update Datenbank Set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.17"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()

                ' Copies Handbuch row 105278 to the fixed ID 50001 with Document_Index
                ' '5_2__L_S0'; the next two statements do the same from 105279 to 50002 and from
                ' 105281 to 50003. Each turns IDENTITY_INSERT off again at its end, which must
                ' happen before Baum can switch it on, because SQL Server allows it on for only
                ' one table per session.
                liste.Add("SET IDENTITY_INSERT [BILMOG_JAP_Handbuch] ON
                         insert into [TELTANOR].[dbo].[BILMOG_JAP_Handbuch] (
                           [ID]
                              ,[Daten]
                              ,[Dateiname]
                              ,[Modul]
                              ,[Art]
                              ,[STD]
                              ,[Document_Index]
                              ,[Endung]
                              ,[GueltigAb]
                              ,[GueltigBis]
                              ,[Eingespielt]
                              ,[VersionUp]
                              ,[VersionLo]
                              ,[name]
                              ,[letzteAenderung]
                              ,[Logo]
                              ,[Vorgaenger]
                          )
                          select 
                             50001
                              ,[Daten]
                              ,[Dateiname]
                              ,[Modul]
                              ,[Art]
                              ,[STD]
                              ,'5_2__L_S0'
                              ,[Endung]
                              ,[GueltigAb]
                              ,[GueltigBis]
                              ,[Eingespielt]
                              ,[VersionUp]
                              ,[VersionLo]
                              ,[name]
                              ,[letzteAenderung]
                              ,[Logo]
                              ,[Vorgaenger]
	                          from [TELTANOR].[dbo].[BILMOG_JAP_Handbuch] where ID = 105278
                         SET IDENTITY_INSERT [BILMOG_JAP_Handbuch] OFF")

                liste.Add("SET IDENTITY_INSERT [BILMOG_JAP_Handbuch] ON
                         insert into [TELTANOR].[dbo].[BILMOG_JAP_Handbuch] (
                           [ID]
                              ,[Daten]
                              ,[Dateiname]
                              ,[Modul]
                              ,[Art]
                              ,[STD]
                              ,[Document_Index]
                              ,[Endung]
                              ,[GueltigAb]
                              ,[GueltigBis]
                              ,[Eingespielt]
                              ,[VersionUp]
                              ,[VersionLo]
                              ,[name]
                              ,[letzteAenderung]
                              ,[Logo]
                              ,[Vorgaenger]
                          )
                          select 
                             50002
                              ,[Daten]
                              ,[Dateiname]
                              ,[Modul]
                              ,[Art]
                              ,[STD]
                              ,'5_2__L_S1'
                              ,[Endung]
                              ,[GueltigAb]
                              ,[GueltigBis]
                              ,[Eingespielt]
                              ,[VersionUp]
                              ,[VersionLo]
                              ,[name]
                              ,[letzteAenderung]
                              ,[Logo]
                              ,[Vorgaenger]
	                          from [TELTANOR].[dbo].[BILMOG_JAP_Handbuch] where ID = 105279
                         SET IDENTITY_INSERT [BILMOG_JAP_Handbuch] OFF")

                liste.Add("SET IDENTITY_INSERT [BILMOG_JAP_Handbuch] ON
                         insert into [TELTANOR].[dbo].[BILMOG_JAP_Handbuch] (
                           [ID]
                              ,[Daten]
                              ,[Dateiname]
                              ,[Modul]
                              ,[Art]
                              ,[STD]
                              ,[Document_Index]
                              ,[Endung]
                              ,[GueltigAb]
                              ,[GueltigBis]
                              ,[Eingespielt]
                              ,[VersionUp]
                              ,[VersionLo]
                              ,[name]
                              ,[letzteAenderung]
                              ,[Logo]
                              ,[Vorgaenger]
                          )
                          select 
                             50003
                              ,[Daten]
                              ,[Dateiname]
                              ,[Modul]
                              ,[Art]
                              ,[STD]
                              ,'5_2__L_S3'
                              ,[Endung]
                              ,[GueltigAb]
                              ,[GueltigBis]
                              ,[Eingespielt]
                              ,[VersionUp]
                              ,[VersionLo]
                              ,[name]
                              ,[letzteAenderung]
                              ,[Logo]
                              ,[Vorgaenger]
	                          from [TELTANOR].[dbo].[BILMOG_JAP_Handbuch] where ID = 105281
	                          SET IDENTITY_INSERT [BILMOG_JAP_Handbuch] OFF")

                ' Sent as its own statement; it stays on for the Baum inserts that follow because
                ' UpdateTable_DBVersion runs the whole list on one connection.
                liste.Add("SET IDENTITY_INSERT Baum ON")

                ' Rows 500 to 506 form a small tree: 500 hangs under 1520, the strategy nodes 501,
                ' 503 and 505 hang under 500, and the leaves 502, 504 and 506 hang under them and
                ' point through Dokumente to the Handbuch rows 50001, 50002 and 50003 copied
                ' above.
                liste.Add("INSERT INTO Baum
                      (
                      [ID],[ID_Index],[ID_Parent],[SuchIndex],[Nummer],[Name],[Jahr],[Icon],[Modus],[Dokumente],[Sortindex],[ROOT_Name],[AktualisiertAm],[istSTD],[istSichtbar]
                      )
                      VALUES
                      (
                      500,500,1520,'0','5.2.27.','Latente Steuern',2024,0,'BILMOG_JAP',0,'0005.0002.0027...Latente Steuern','5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV', GETDATE(),1,1
                      )")

                liste.Add("INSERT INTO Baum
                      (
                      [ID],[ID_Index],[ID_Parent],[SuchIndex],[Nummer],[Name],[Jahr],[Icon],[Modus],[Dokumente],[Sortindex],[ROOT_Name],[AktualisiertAm],[istSTD],[istSichtbar]
                      )
                      VALUES
                      (
                      501,501,500,'L_S0','5.2.27.1.','Prüfungsstrategie - 0',2024,0,'BILMOG_JAP',0,'0005.0002.0027.0001...Prüfungsstrategie - 0','5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV', GETDATE(),1,1
                      )")

                liste.Add("INSERT INTO Baum
                      (
                      [ID],[ID_Index],[ID_Parent],[SuchIndex],[Nummer],[Name],[Jahr],[Icon],[Modus],[Dokumente],[Sortindex],[ROOT_Name],[AktualisiertAm],[istSTD],[istSichtbar]
                      )
                      VALUES
                      (
                      502,502,501,'L_S0','5.2.27.1.','Latente Steuern',2024,2,'BILMOG_JAP',50001,'0005.0002.0027.0001...Prüfungsstrategie - 0','5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV', GETDATE(),1,1
                      )")

                liste.Add("INSERT INTO Baum
                      (
                      [ID],[ID_Index],[ID_Parent],[SuchIndex],[Nummer],[Name],[Jahr],[Icon],[Modus],[Dokumente],[Sortindex],[ROOT_Name],[AktualisiertAm],[istSTD],[istSichtbar]
                      )
                      VALUES
                      (
                      503,503,500,'L_S1','5.2.27.2.','Prüfungsstrategie - 1',2024,0,'BILMOG_JAP',0,'0005.0002.0027.0002...Prüfungsstrategie - 1','5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV', GETDATE(),1,1
                      )")

                liste.Add("INSERT INTO Baum
                      (
                      [ID],[ID_Index],[ID_Parent],[SuchIndex],[Nummer],[Name],[Jahr],[Icon],[Modus],[Dokumente],[Sortindex],[ROOT_Name],[AktualisiertAm],[istSTD],[istSichtbar]
                      )
                      VALUES
                      (
                      504,504,503,'L_S1','5.2.27.2.','Latente Steuern',2024,2,'BILMOG_JAP',50002,'0005.0002.0027.0002...Prüfungsstrategie - 1','5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV', GETDATE(),1,1
                      )")

                liste.Add("INSERT INTO Baum
                        (
                        [ID],[ID_Index],[ID_Parent],[SuchIndex],[Nummer],[Name],[Jahr],[Icon],[Modus],[Dokumente],[Sortindex],[ROOT_Name],[AktualisiertAm],[istSTD],[istSichtbar]
                        )
                        VALUES
                        (
                        505,505,500,'L_S3','5.2.27.3.','Prüfungsstrategie - 2/3',2024,0,'BILMOG_JAP',0,'0005.0002.0027.0004...Prüfungsstrategie - 3','5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV', GETDATE(),1,1
                        )")

                liste.Add("INSERT INTO Baum
                      (
                      [ID],[ID_Index],[ID_Parent],[SuchIndex],[Nummer],[Name],[Jahr],[Icon],[Modus],[Dokumente],[Sortindex],[ROOT_Name],[AktualisiertAm],[istSTD],[istSichtbar]
                      )
                      VALUES
                      (
                      506,506,505,'L_S3','5.2.27.3.','Latente Steuern',2024,2,'BILMOG_JAP',50003,'0005.0002.0027.0004...Prüfungsstrategie - 3','5. - Reaktionen auf beurteilte Risiken / Kontrollrisiken / Aussagebezogene Prüfungshandlungen Bilanz / GuV', GETDATE(),1,1
                      )")

                liste.Add("SET IDENTITY_INSERT Baum OFF")

                ' Sets nurS0S1 on three fixed strategy rows; 18.0.18 clears it on row 86, and
                ' 18.0.21 deletes row 1142 and inserts it again with nurS0S1 = 1.
                liste.Add("update [TELTANOR].[dbo].[JAP_Pruefungsstrategie] set nurS0S1 = 1 where ID in (40,49,1142)")
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.18"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()
                liste.Add("update [TELTANOR].[dbo].[JAP_Pruefungsstrategie] set nurS0S1 = 0 where id = 86 and Jahr = 2024")

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.19"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()

                ' Row 141 becomes P.D.; the second statement matches by AHIndex and the exact name
                ' 'D Latente Steuern', so every 2024 row with that name becomes P.E.
                liste.Add("Update [JAP_Pruefungsstrategie] set Nummer = 'P.D.', AHIndex ='5.2',Reihenfolge2 = 77, Name ='D   Passive Rechnungsabgrenzungsposten', [Format]=1  where ID = 141 and Jahr = 2024")
                liste.Add("Update [JAP_Pruefungsstrategie] set Nummer = 'P.E.', AHIndex ='5.2',Reihenfolge2 = 79, Name ='E   Passive latente Steuern' where AHIndex = '5.2' and Name='D Latente Steuern' and Jahr = 2024")
                liste.Add("Update [JAP_Pruefungsstrategie] set Name ='D   Aktive latente Steuern' where ID = 49 and Jahr = 2024")

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If


            neueVersion = "18.0.20"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()

                ' These six statements set Icon on non-standard tree rows whose document is found
                ' in IND_Handbuch, choosing the value by file extension (DOC/DOCX or XLS/XLSX) and
                ' by Art (AH, RE or WI). The outer filter matches on Dokumente values alone, so
                ' every non-standard row sharing such a Dokumente value is changed.
                liste.Add(" update  [TELTANOR].[dbo].[Baum] set icon =8 where istStd = 0 And Dokumente <> 0 And Dokumente in (SELECT Dokumente
  From [TELTANOR].[dbo].[Baum] a, [IND_Handbuch] b Where a.istStd = 0 And a.Dokumente <> 0 And a.Dokumente = b.ID And Endung In ('DOC','DOCX') and Art='AH')")
                liste.Add("update  [TELTANOR].[dbo].[Baum] set icon =7 where  istStd = 0 And Dokumente <> 0 And Dokumente in (SELECT Dokumente
  From [TELTANOR].[dbo].[Baum] a, [IND_Handbuch] b Where a.istStd = 0 And a.Dokumente <> 0 And a.Dokumente = b.ID And Endung In ('DOC','DOCX') and Art='RE')")
                liste.Add("update  [TELTANOR].[dbo].[Baum] set icon =13 where  istStd = 0 And Dokumente <> 0 And Dokumente in (SELECT Dokumente
  From [TELTANOR].[dbo].[Baum] a, [IND_Handbuch] b Where a.istStd = 0 And a.Dokumente <> 0 And a.Dokumente = b.ID And Endung In ('DOC','DOCX') and Art='WI')")
                liste.Add(" update  [TELTANOR].[dbo].[Baum] set icon =10 where  istStd = 0 And Dokumente <> 0 And Dokumente in (SELECT Dokumente
  From [TELTANOR].[dbo].[Baum] a, [IND_Handbuch] b Where a.istStd = 0 And a.Dokumente <> 0 And a.Dokumente = b.ID And Endung In ('XLS','XLSX') and Art='AH')")
                liste.Add("update  [TELTANOR].[dbo].[Baum] set icon =9 where  istStd = 0 And Dokumente <> 0 And Dokumente in (SELECT Dokumente
  From [TELTANOR].[dbo].[Baum] a, [IND_Handbuch] b Where a.istStd = 0 And a.Dokumente <> 0 And a.Dokumente = b.ID And Endung In ('XLS','XLSX') and Art='RE')")
                liste.Add(" update  [TELTANOR].[dbo].[Baum] set icon =12 where istStd = 0 And Dokumente <> 0 And Dokumente in (SELECT Dokumente
  From [TELTANOR].[dbo].[Baum] a, [IND_Handbuch] b Where a.istStd = 0 And a.Dokumente <> 0 And a.Dokumente = b.ID And Endung In ('XLS','XLSX') and Art='WI')")


                ' Copies strategy row 124 to the fixed ID 150 with AHIndex '5.4', both sort fields
                ' set to 230 and Nummer NULL, keeping the other columns of row 124.
                liste.Add("set identity_insert [JAP_Pruefungsstrategie] ON
                              insert into [JAP_Pruefungsstrategie] (
                               [ID]
                                  ,[Nummer]
                                  ,[Reihenfolge]
                                  ,[AHIndex]
                                  ,[Name]
                                  ,[0]
                                  ,[1]
                                  ,[2]
                                  ,[3]
                                  ,[nurS0S1]
                                  ,[Postenwesentlichkeit]
                                  ,[Gesamtrisiko]
                                  ,[Format]
                                  ,[Reihenfolge2]
                                  ,[Jahr]
                                  ,[Gruppe]
                              )
                              select   
                                   150
                                  ,NULL
                                  ,230
                                  ,'5.4'
                                  ,[Name]
                                  ,[0]
                                  ,[1]
                                  ,[2]
                                  ,[3]
                                  ,[nurS0S1]
                                  ,[Postenwesentlichkeit]
                                  ,[Gesamtrisiko]
                                  ,[Format]
                                  ,230
                                  ,[Jahr]
                                  ,[Gruppe] 
	                              from [JAP_Pruefungsstrategie] where ID =124
	                                set identity_insert [JAP_Pruefungsstrategie] OFF")

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.21"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                liste.Clear()

                ' Row 1142 is deleted and inserted again with fixed values instead of being
                ' updated, so every listed column, Gruppe included as NULL, ends up with exactly
                ' the values given here.
                liste.Add("delete from [JAP_Pruefungsstrategie] where ID = 1142")

                liste.Add("set IDENTITY_INSERT [JAP_Pruefungsstrategie] ON
  insert into  [JAP_Pruefungsstrategie]
  (
  [ID]
      ,[Nummer]
      ,[Reihenfolge]
      ,[AHIndex]
      ,[Name]
      ,[0]
      ,[1]
      ,[2]
      ,[3]
      ,[nurS0S1]
      ,[Postenwesentlichkeit]
      ,[Gesamtrisiko]
      ,[Format]
      ,[Reihenfolge2]
      ,[Jahr]
 ,[Gruppe]
  )
  Values
  (
  1142
  ,'P.E.'
  ,77,'5.2','E   Passive latente Steuern','L','L','L','L',1,1,1,1,79,2024,NULL )
  
  set IDENTITY_INSERT [JAP_Pruefungsstrategie] OFF")

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.22"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then
                ' myCN is only used to read the DataSource from the settings string; it is never
                ' opened.
                Dim myServerDBConnection As String = My.Settings.TELTANOR_ConnectionString
                Dim myCN As New SqlConnection(myServerDBConnection)

                liste.Clear()
                liste.Add("IF Not EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Server') BEGIN CREATE TABLE [dbo].[Server](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Name] [nvarchar](50) NULL,
	[Server] [nvarchar](255) NULL,
	[Pass] [int],
	[aktiv] [bit] NOT NULL,

) ON [PRIMARY]
 End")

                ' The new Server row points at the settings DataSource with MYQSS2 changed to
                ' MYQSS and single quotes doubled, and starts with Pass 1 and aktiv 0; getServer,
                ' called after this list has run, overwrites Pass and aktiv when one of its
                ' connection attempts succeeds.
                liste.Add("INSERT INTO [dbo].[Server] (
	[Name],
	[Server],
	[Pass],
	[aktiv]
)
Values
(
'TELTANOR',
'" &
myCN.DataSource.Replace("MYQSS2", "MYQSS").Replace("'", "''") &
"',
1,
0
)")

                liste.Add("IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='UserProfile' AND COLUMN_NAME = 'AH_Uebernahme_altSystem') BEGIN alter table [TELTANOR].[dbo].[UserProfile] add  AH_Uebernahme_altSystem bit NULL END")
                ' Every profile is reset to 0 first and then only profil_id 1 gets 1, regardless
                ' of the values held before.
                liste.Add("update [UserProfile] set [AH_Uebernahme_altSystem] = 0")
                liste.Add("update [UserProfile] set [AH_Uebernahme_altSystem] = 1 where profil_id   = 1")

                liste.Add($"Update Datenbank set Version = '{neueVersion}'")

                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                ' Called after UpdateTable_DBVersion so that the Server table and its row exist
                ' when getServer reads them.
                getServer()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.23"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then


                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                setSortIndexArbeitspapiere()
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.24"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then

                ' UpdateFixDB2024_mit_Fehler returns True when something went wrong, so the Not
                ' branch is the success path. On failure the version is not written and Exit Sub
                ' skips every later block; the next call to DBUpdate starts again at this block.
                If Not UpdateFixDB2024_mit_Fehler("TELTANOR2024_Fix24.mde") Then
                    liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                    UpdateTable_DBVersion(liste)
                    liste.Clear()
                    frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

                Else
                    Dim msg As String = "Fehler beim Update: " & neueVersion & ". Bitte wenden Sie sich am Support"
                    MsgBox(msg)
                    Exit Sub
                End If

            End If

            neueVersion = "18.0.25"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then
                liste.Clear()
                ' liste now refers to the list returned by UpdateReorderSortIndex_mit_Fehler; the
                ' version update is appended to it and the whole returned list runs as one batch,
                ' after which Clear empties that same list.
                liste = UpdateReorderSortIndex_mit_Fehler()
                liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                'Das Update wird bei lokalen Datenbank ausgeführt und hochgeschrieben
                UpdateTable_DBVersion(liste)
                liste.Clear()
                frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

            End If

            neueVersion = "18.0.26"
            'Prüfung, ob Datenbank älter ist, als die neue Anzuziegende Version
            If FormatVersionString(istDBVersion) < FormatVersionString(neueVersion) Then
                ' Copies Handbuch row 179085 to the fixed ID 179086 with a new Dateiname and
                ' Document_Index '2_8_4_1'; the third Baum row below points to it through
                ' Dokumente.
                liste.Add("
            SET IDENTITY_INSERT [BILMOG_JAP_Handbuch] ON
            INSERT INTO [dbo].[BILMOG_JAP_Handbuch]
            (
                   [ID]
                  ,[Daten]
                  ,[Dateiname]
                  ,[Modul]
                  ,[Art]
                  ,[STD]
                  ,[Document_Index]
                  ,[Endung]
                  ,[GueltigAb]
                  ,[GueltigBis]
                  ,[Eingespielt]
                  ,[VersionUp]
                  ,[VersionLo]
                  ,[name]
                  ,[letzteAenderung]
                  ,[Logo]
                  ,[Vorgaenger]
            )
            SELECT 179086
                  ,[Daten]
                  ,'Risiken auf der Abschlussebene und Begründung'
                  ,[Modul]
                  ,[Art]
                  ,[STD]
                  ,'2_8_4_1'
                  ,[Endung]
                  ,[GueltigAb]
                  ,[GueltigBis]
                  ,[Eingespielt]
                  ,[VersionUp]
                  ,[VersionLo]
                  ,[name]
                  ,[letzteAenderung]
                  ,[Logo]
                  ,[Vorgaenger]
              FROM [dbo].[BILMOG_JAP_Handbuch] where ID = 179085
              SET IDENTITY_INSERT [BILMOG_JAP_Handbuch] OFF
            ")
                ' This insert runs on its own before UpdateFixDB2024_mit_Fehler, so it is applied
                ' even when that step reports an error and the method exits without raising the
                ' version.
                UpdateTable_DBVersion(liste)
                liste.Clear()

                If Not UpdateFixDB2024_mit_Fehler("TELTANOR2024_Fix24_2.mde") Then
                    ' ID is left to the identity column here; the ID_Parent values 9001 and 9002
                    ' in the next two rows equal the ID_Index values of the row before each, and
                    ' the third row's Dokumente is the Handbuch ID 179086 inserted above.
                    liste.Add("Insert INTO [TELTANOR].[dbo].[Baum](
                  [ID_Index]
                  ,[SuchIndex]
                  ,[Nummer]
                  ,[Name]
                  ,[Jahr]
                  ,[Icon]
                  ,[Modus]
                  ,[Dokumente]
                  ,[ID_Parent]
                  ,[Sortindex]
                  ,[ROOT_Name]
                  ,[AktualisiertAm]
                  ,[istSTD]
                  ,[istSichtbar]
            	  )
            	  VALUES
            	  (
            	  9001
            	  ,'2.8.4.'
            	  ,'2.8.4.'
            	  ,'Risiken auf der Abschlussebene und Begründung'
            	  ,2024
            	  ,0
            	  ,'BILMOG_JAP'
            	  ,0
            	  ,1471
            	  ,'0002.0008.0004...Risiken auf der Abschlussebene und Begründung'
            	  ,'2. - Risikoidentifizierung und -beurteilung'
            	  ,getdate()
            	  ,1
            	  ,1
            	  )")

                    liste.Add("Insert INTO [TELTANOR].[dbo].[Baum](
                  [ID_Index]
                  ,[SuchIndex]
                  ,[Nummer]
                  ,[Name]
                  ,[Jahr]
                  ,[Icon]
                  ,[Modus]
                  ,[Dokumente]
                  ,[ID_Parent]
                  ,[Sortindex]
                  ,[ROOT_Name]
                  ,[AktualisiertAm]
                  ,[istSTD]
                  ,[istSichtbar]
            	  )
            	  VALUES
            	  (
            	  9002
            	  ,'2.8.4.1.'
            	  ,'2.8.4.1.'
            	  ,'Risiken auf der Abschlussebene und Begründung'
            	  ,2024
            	  ,0
            	  ,'BILMOG_JAP'
            	  ,0
            	  ,9001
            	  ,'0002.0008.0004.0001..Risiken auf der Abschlussebene und Begründung'
            	  ,'2. - Risikoidentifizierung und -beurteilung'
            	  ,getdate()
            	  ,1
            	  ,1
            	  )")

                    liste.Add("Insert INTO [TELTANOR].[dbo].[Baum](
                  [ID_Index]
                  ,[SuchIndex]
                  ,[Nummer]
                  ,[Name]
                  ,[Jahr]
                  ,[Icon]
                  ,[Modus]
                  ,[Dokumente]
                  ,[ID_Parent]
                  ,[Sortindex]
                  ,[ROOT_Name]
                  ,[AktualisiertAm]
                  ,[istSTD]
                  ,[istSichtbar]
            	  )
            	  VALUES
            	  (
            	  9003
            	  ,'2.8.4.1.'
            	  ,'2.8.4.1.'
            	  ,'Wird von AH 2.8.1.1. erstellt'
            	  ,2024
            	  ,2
            	  ,'BILMOG_JAP'
            	  ,179086
            	  ,9002
            	  ,'0002.0008.0004.0001..Risiken auf der Abschlussebene und Begründung'
            	  ,'2. - Risikoidentifizierung und -beurteilung'
            	  ,getdate()
            	  ,1
            	  ,1
            	  )")

                    liste.Add($"Update Datenbank set Version = '{neueVersion}'")
                    UpdateTable_DBVersion(liste)
                    liste.Clear()
                    frmStart.TELTANORServer.AktuelleServerVersion = neueVersion

                Else
                    Dim msg As String = "Fehler beim Update: " & neueVersion & ". Bitte wenden Sie sich am Support"
                    MsgBox(msg)
                    Exit Sub
                End If


            End If



        Catch ex As Exception
            ' Any exception that escapes a block ends up here: the later blocks are skipped,
            ' neueVersion still names the block that was running, and version updates already
            ' written by earlier blocks stay in place.
            My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message & "Fehler beim Update der Datenbank Version: " & neueVersion & ". Bitte wenden Sie sich an den Support.")
            MsgBox("Fehler beim Update der Datenbank Version: " & neueVersion & ". Bitte wenden Sie sich an den Support.")
        End Try


    End Sub
    Private Function UpdateReorderSortIndex_mit_Fehler() As List(Of String)
        Return Arbeitspapier.getListDateien
    End Function
    Private Function UpdateFixDB2024_mit_Fehler(Dateiname As String) As Boolean
        ' mitFehler starts False and is passed to both calls; the result is True exactly when it
        ' is True after SchreibeListDateieninDB, and DBUpdate reads True as a failed update.
        Dim mitFehler As Boolean = False

        Dim myListeArbeitspapiere As List(Of ArbeitspapierModulUpdate) = ArbeitspapierModulUpdate.getListDateien("BILMOG_JAP", mitFehler, Dateiname)

        ArbeitspapierModulUpdate.SchreibeListDateieninDB(myListeArbeitspapiere, "BILMOG_JAP", mitFehler)
        If mitFehler Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Writes a checksum of the TELTANOR database's creation time into Datenbank.ServerCheck, for
    ''' ServercheckOK to compare. Any error is swallowed.
    ''' </summary>
    Private Sub setMD5Server()
        Dim sql = "SELECT create_date FROM sys.databases where Name = 'TELTANOR'"
        Try
            Using cn As New SqlConnection(_strConnectionstring)
                cn.Open()
                Dim data As DateTime
                Using cmd As New SqlCommand(sql, cn)
                    cmd.CommandText = sql
                    data = Convert.ToDateTime(cmd.ExecuteScalar)

                End Using
                ' The update has no WHERE clause, so the value goes into ServerCheck on every
                ' Datenbank row; DBUpdate keeps that table at a single row.
                sql = "Update Datenbank set ServerCheck = @1"
                Using cmd As New SqlCommand(sql, cn)
                    cmd.CommandText = sql
                    cmd.Parameters.Clear()
                    ' ServercheckOK builds the same text from the same creation time, so the
                    ' format string and suffix must stay identical in both methods. hh is the
                    ' 12-hour field and ':' in a custom format is the current culture's time
                    ' separator, so both methods must run under matching cultures for the values
                    ' to agree.
                    cmd.Parameters.AddWithValue("@1", CalculateMD5(data.ToString("dd.MM.yyyy hh:mm:ss") & "hllWlt"))
                    cmd.ExecuteNonQuery()

                End Using


                If cn.State = ConnectionState.Open Then cn.Close()

            End Using

        Catch
        End Try
    End Sub

    Public Function Registriert() As Boolean
        Dim result As Boolean
        Dim sql = "SELECT Count(*) FROM Mandant"
        Try
            Dim dbCount As Integer
            Using cn As New SqlConnection(_strConnectionstring)
                cn.Open()
                Using cmd As New SqlCommand(sql, cn)
                    cmd.CommandText = sql
                    dbCount = Convert.ToInt32(cmd.ExecuteScalar)
                End Using
            End Using
            ' True only when Mandant has at least one row; a failed connection or query shows a
            ' message and returns False, the default value of result.
            If dbCount > 0 Then
                result = True
            Else
                result = False
            End If
        Catch
            MsgBox("Fehler bei der Registrierung (Code: 3)")

        End Try

        Return result
    End Function

    'Server-Versionshandling
    Public Sub ladeQSSaltServerDaten()
        ' Uses the settings connection string, not _strConnectionstring, so it always reads the
        ' Server table of the database named in the settings, whichever connection the object was
        ' built for.
        Dim strConnectionString As String = My.Settings.TELTANOR_ConnectionString
        Dim aktuellerServer As String
        Dim sqlGetServer As String =
            "SELECT [ID]
      ,[Name]
      ,[Server]
      ,[Pass]
      ,[aktiv]
  FROM [dbo].[Server]"

        Try
            Using cn As New SqlConnection(strConnectionString)
                ' DataSource is parsed from the connection string before Open, so aktuellerServer
                ' is known even when opening fails and the string rewrite below can still run.
                aktuellerServer = cn.DataSource
                cn.Open()

                Using cmd As New SqlCommand(sqlGetServer, cn)

                    Dim lese = cmd.ExecuteReader()

                    If lese.HasRows Then
                        ' Each row overwrites the fields, so with several Server rows the last one
                        ' read wins, and with no rows they keep their earlier values. A NULL Name
                        ' or Server makes GetString throw, which ends in the message below.
                        Do While lese.Read()
                            _QSSaltName = lese.GetString(1)
                            _QSSaltServer = lese.GetString(2)
                            _Passwort = lese.GetInt32(3)
                            _aktiv = lese.GetBoolean(4)
                        Loop
                    End If

                    lese.Close()

                End Using

                cn.Close()

            End Using

        Catch
            MsgBox("Fehler beim Auslesen des TELTANOR-Alt-Server")

        End Try

        ' This builds the old-system connection string by swapping every "24" for the stored Pass
        ' value, then the DataSource for the stored server.
        _strConnectionStringServerAlt = strConnectionString.Replace("24", _Passwort.ToString).Replace(aktuellerServer.Replace("24", _Passwort.ToString), _QSSaltServer)

    End Sub

    Public Sub setSortIndexArbeitspapiere()

        Dim strConnectionString As String = My.Settings.TELTANOR_ConnectionString
        Dim soll As New List(Of GCData)
        Dim sql As String
        ' Blanking SortIndex on every row first makes the select below return all rows, so every
        ' row's sort index is rebuilt, not only the empty ones.
        Dim sqlUpdate = "Update Arbeitshilfen SET SortIndex=''"
        Dim sqlgetData = "SELECT ID, [Document_Index], Modul, ID_Mandant,aushandbuch,Dateiname From Arbeitshilfen WHERE SortIndex is Null or SortIndex=''"

        Try
            Using cn As New SqlConnection(strConnectionString)
                cn.Open()
                Using cmd As New SqlCommand(sqlUpdate, cn)
                    cmd.ExecuteScalar()
                End Using

                Using cmd As New SqlCommand(sqlgetData, cn)
                    cmd.Parameters.Clear()
                    Dim lese = cmd.ExecuteReader()
                    If lese.HasRows Then
                        ' GetString and GetInt32 throw on NULL, except for aushandbuch, which is
                        ' checked; a throw ends the read with a message, but the rows already
                        ' collected in soll are still updated below.
                        Do While lese.Read()
                            Dim myIst As New GCData
                            myIst.sID = lese.GetInt32(0)
                            myIst.sDocument_Index = lese.GetString(1)
                            myIst.sModul = lese.GetString(2)
                            myIst.sID_Mandant = lese.GetInt32(3)
                            If Not lese.IsDBNull(4) Then
                                myIst.saushandbuch = lese.GetString(4)
                            Else
                                myIst.saushandbuch = ""
                            End If

                            myIst.sDateiname = lese.GetString(5)

                            soll.Add(myIst)
                        Loop
                    End If

                    lese.Close()
                End Using
                cn.Close()

            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen des Mandanten ()")
        End Try


        ' This second pass is outside the Try, so an error here goes to the caller; when called
        ' from DBUpdate it reaches that method's outer Catch.
        Using cn As New SqlConnection(strConnectionString)
            cn.Open()
            For Each items In soll
                sql = "Update Arbeitshilfen set SortIndex=@SORTINDEX WHERE ID =@ID"
                Dim cmd As New SqlCommand(sql, cn)

                cmd = New SqlCommand(sql, cn)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@ID", SqlDbType.Int).Value = items.sID
                ' The new value is the padded index from getSortIndex followed directly by the
                ' file name; for Document_Index "2_8_4_1" it starts with
                ' "002.008.004.001.000.000.000." and Dateiname follows.
                cmd.Parameters.Add("@SORTINDEX", SqlDbType.NVarChar).Value = getSortIndex(items.sDocument_Index) & items.sDateiname
                cmd.ExecuteNonQuery()
            Next
            cn.Close()

        End Using
    End Sub

    Private Function getSortIndex(meinIndex As String) As String
        ' Splits on underscores, writes each part as a three-digit group with a trailing dot, then
        ' pads with "000." up to seven groups. For "5_2__L_S0" the five parts 5, 2, "", L and S0
        ' give 005., 002., 000., 000. and 000., since Val reads the last three as 0, and the loop
        ' below adds two more 000. groups.
        Dim sIndex() As String = meinIndex.Split("_"c)
        Dim count As Integer = sIndex.Count
        Dim myStringVal As String = ""
        For Each itemsIndex In sIndex
            meinIndex = itemsIndex
            ' Val reads only a leading number, so a part made of text counts as 0; replacing it
            ' with 0 keeps CDbl from failing on it.
            If Val(meinIndex) = 0 Then
                meinIndex = 0
            End If
            Try
                myStringVal &= CDbl(meinIndex).ToString("000") & "."
            Catch ex As Exception
                ' A part that Val reads as nonzero but CDbl cannot convert, such as "3a", clears
                ' everything built so far, and the loop carries on with the next part.
                myStringVal = ""
            End Try

        Next

        ' Runs 7 - count times: four parts give three padding groups, seven give none, and with
        ' more than seven parts the loop body never runs, so the result keeps more than seven
        ' groups.
        For index = 0 To 6 - count
            myStringVal = myStringVal & "000."
        Next

        Return myStringVal

    End Function


    ''' <summary>
    ''' Reads the stored old server from the Server table like ladeQSSaltServerDaten, without the
    ''' aktiv column, then probes the rewritten connection string with 23, 22 and 21 in place of
    ''' every "24". The first value that opens is kept in _Passwort, used for
    ''' _strConnectionStringServerAlt and written back to the table with aktiv = 1.
    ''' </summary>
    Public Sub getServer()

        Dim strConnectionString As String = My.Settings.TELTANOR_ConnectionString
        Dim aktuellerServer As String
        Dim sqlGetServer As String =
            "SELECT [ID]
      ,[Name]
      ,[Server]
      ,[Pass]
      ,[aktiv]
  FROM [dbo].[Server]"

        Try
            Using cn As New SqlConnection(strConnectionString)
                aktuellerServer = cn.DataSource
                cn.Open()

                Using cmd As New SqlCommand(sqlGetServer, cn)

                    Dim lese = cmd.ExecuteReader()

                    If lese.HasRows Then
                        Do While lese.Read()
                            _QSSaltName = lese.GetString(1)
                            _QSSaltServer = lese.GetString(2)
                            _Passwort = lese.GetInt32(3)
                        Loop
                    End If

                    lese.Close()

                End Using

                cn.Close()

            End Using

        Catch
            MsgBox("Fehler beim Auslesen des TELTANOR-Alt-Server")

        End Try

        Dim connected As Boolean = False
        ' Three values are tried here, one more than besteht_AltenServerVerbindung tries; when
        ' none opens, nothing is written, _strConnectionStringServerAlt is left unchanged and
        ' _Passwort keeps the value read from the table.
        For PW = 23 To 21 Step -1

            Try
                Using cn As New SqlConnection(strConnectionString.Replace("24", PW.ToString).Replace(aktuellerServer.Replace("24", PW.ToString), _QSSaltServer))
                    cn.Open()
                    connected = True
                    _Passwort = PW
                    cn.Close()

                End Using
            Catch ex As Exception

            End Try
            If connected Then Exit For
        Next

        If connected Then

            Try
                ' The update has no WHERE clause, so every Server row receives this Pass and aktiv
                ' = 1.
                Dim sqlSetServer As String = "Update Server set Pass = @Pass, aktiv = 1"
                Using cn As New SqlConnection(strConnectionString)

                    _strConnectionStringServerAlt = strConnectionString.Replace("24", _Passwort.ToString).Replace(aktuellerServer.Replace("24", _Passwort.ToString), _QSSaltServer)

                    cn.Open()

                    Using cmd As New SqlCommand(sqlSetServer, cn)
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@Pass", _Passwort)
                        cmd.ExecuteNonQuery()
                    End Using
                    cn.Close()
                End Using
            Catch ex As Exception
                MsgBox("Fehler Passwort TELTANOR setzen.")

            End Try
        End If

    End Sub


    Public Function ServercheckOK() As Boolean

        Dim sql = "SELECT create_date FROM sys.databases where Name = 'TELTANOR'"
        Try
            Dim data As DateTime
            Dim myServercheck As String
            Using cn As New SqlConnection(_strConnectionstring)
                cn.Open()


                Using cmd As New SqlCommand(sql, cn)
                    cmd.CommandText = sql
                    data = Convert.ToDateTime(cmd.ExecuteScalar)

                End Using

                sql = "select ServerCheck from Datenbank"

                Using cmd As New SqlCommand(sql, cn)
                    cmd.CommandText = sql
                    ' ExecuteScalar returns Nothing when Datenbank has no row, so ToString throws
                    ' and the Catch returns False; a NULL ServerCheck becomes an empty string and
                    ' fails the comparison below.
                    myServercheck = cmd.ExecuteScalar.ToString

                End Using

                If cn.State = ConnectionState.Open Then cn.Close()

            End Using

            ' Recomputes the value setMD5Server stored from the same creation time, format and
            ' suffix; a changed creation date, as when the database has been recreated, gives a
            ' different value and the check returns False.
            If CalculateMD5(data.ToString("dd.MM.yyyy hh:mm:ss") & "hllWlt") <> myServercheck Then
                Return False
            End If
        Catch
            ' Any error, including a missing Datenbank table or ServerCheck column, counts as a
            ' failed check.
            Return False
        End Try

        Return True
    End Function

End Class
