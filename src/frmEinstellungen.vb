' Settings dialog for the local-server switch, the Word add-in switch and an older TELTANOR server
' whose data is kept in table dbo.Server. On load it shows the server names from the application
' settings and the row(s) of dbo.Server, and asks frmStart.TELTANORServer whether the local server
' can be reached. The two checkbox handlers and the path text box write to the settings or to
' dbo.Server immediately, while BtnAnmelden_Click writes the remaining values and closes the form.
' None of the UPDATE statements here has a WHERE clause, so each changes every row of dbo.Server,
' and both readers keep only the last row read.
Imports System.Data.SqlClient

Public Class frmEinstellungen
    Private ausgecheckteMandanten As Boolean = False
    ''' <summary>
    ''' Filled by getServerLocationAlt from the last row of dbo.Server; aktiv is also reset and set
    ''' by istServerLocationAltAktiv.
    ''' </summary>
    Private QSSaltName As String
    Private QSSaltServer As String
    Private Passwort As Integer = 0
    Private aktiv As Boolean

    ''' <summary>
    ''' Returns the aktiv column of the last row of dbo.Server. aktiv is reset to False first, so no
    ''' rows, or an error before the first row, gives False; an error shows a message box instead of
    ''' reaching the caller.
    ''' </summary>
    Private Function istServerLocationAltAktiv() As Boolean
        Dim strConnection As String = Settings.Default.TELTANOR_ConnectionString
        Dim Server As String
        Dim sql_select As String = "SELECT [ID]
      ,[Name]
      ,[Server]
      ,[Pass]
      ,[aktiv]
  FROM [dbo].[Server]"
        aktiv = False
        Try
            Using connection As New SqlConnection(strConnection)
                Server = connection.DataSource
                connection.Open()
                Using command As SqlCommand = New SqlCommand(sql_select, connection)
                    Dim dr As SqlDataReader = command.ExecuteReader()
                    If dr.HasRows Then
                        While dr.Read()
                            aktiv = dr.GetBoolean(4)
                        End While
                    End If
                    dr.Close()
                End Using

                connection.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen des TELTANOR-Alt-Server")
        End Try
        Return aktiv
    End Function

    ''' <summary>
    ''' Writes istAktiv into the aktiv column of every row. Errors are not caught here: inside the
    ''' Try of CheckEdit5_CheckedChanged they are logged, while in BtnAnmelden_Click they stop the
    ''' handler before My.Settings.Save and Close.
    ''' </summary>
    Private Sub setServerAktiv(istAktiv As Boolean)
        Dim strConnection As String = Settings.Default.TELTANOR_ConnectionString
        Dim Server As String

        Dim sql_Query As String = "Update [dbo].[Server] set aktiv = @1"
        Using connection As New SqlConnection(strConnection)
            Server = connection.DataSource
            connection.Open()
            Using command As SqlCommand = New SqlCommand(sql_Query, connection)
                command.Parameters.Clear()
                command.Parameters.AddWithValue("@1", istAktiv)
                command.ExecuteScalar()
            End Using
            connection.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Tries ports 23, then 22, against Serverpath, then stores Serverpath in column Server and the
    ''' port that worked in column Pass of every row.
    ''' </summary>
    Private Sub setServerLocationAlt(Serverpath As String)
        Dim strConnection As String = Settings.Default.TELTANOR_ConnectionString
        Dim conn As New SqlConnection(strConnection)
        ' i ends as the first port whose connection opened: 23 if that works, 22 if only that
        ' works, and 0 if neither does, in which case 0 is written to Pass.
        Dim i As Integer = 0
        Dim currentPort As Integer

        ' Each try replaces every "24" in the connection string with the port, then swaps the
        ' main server's DataSource (as that replace left it) for Serverpath, so Serverpath stays
        ' as typed.
        For currentPort = 23 To 22 Step -1
            Dim strIPConnection As String = strConnection.Replace("24", currentPort.ToString).Replace(conn.DataSource.Replace("24", currentPort.ToString), Serverpath)

            Using connection As New SqlConnection(strIPConnection)
                Try
                    connection.Open()
                    i = currentPort
                    connection.Close()
                    ' i was just set from currentPort, so this always leaves the loop after the
                    ' first successful Open.
                    If i > 0 Then Exit For
                Catch ex As Exception
                    ' A failed attempt is only logged, and the loop moves on to the next port.
                    My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message & "Fehler beim Verbinden zur alten Datenbank: " & ex.Message)
                End Try
                If connection.State = ConnectionState.Open Then
                    connection.Close()
                End If
            End Using
        Next

        Dim sql_Query_Server As String = "Update [dbo].[Server] set Server = @1"
        ' Unlike the probes, opening this connection is not inside a Try, so a failure here
        ' reaches the caller before either column is written.
        Using connection As New SqlConnection(strConnection)
            connection.Open()
            Using command As SqlCommand = New SqlCommand(sql_Query_Server, connection)
                command.Parameters.Clear()
                command.Parameters.AddWithValue("@1", Serverpath)
                Try
                    command.ExecuteScalar()
                Catch ex As Exception
                    My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message & "Fehler beim Update der alten Datenbank: " & ex.Message)
                End Try
            End Using

            ' Reuses the still open connection; this update runs even when the Server update above
            ' failed and was only logged.
            Dim sql_Query_Port As String = "Update [dbo].[Server] set Pass = @1"
            Using command As SqlCommand = New SqlCommand(sql_Query_Port, connection)
                command.Parameters.Clear()
                command.Parameters.AddWithValue("@1", i)
                Try
                    command.ExecuteScalar()
                Catch ex As Exception
                    My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message & "Fehler beim Update2 der alten Datenbank: " & ex.Message)
                End Try
            End Using
            connection.Close()

        End Using

    End Sub

    ''' <summary>
    ''' Reads every row of dbo.Server into the four fields, so the last row wins, and returns its
    ''' Server column. With no rows, or an error before the first row, QSSaltServer keeps its prior
    ''' value (Nothing on the first call); GetString on a NULL column throws and ends in the message
    ''' box.
    ''' </summary>
    Private Function getServerLocationAlt() As String
        Dim strConnection As String = Settings.Default.TELTANOR_ConnectionString
        Dim Server As String
        Dim sql_select As String = "SELECT [ID]
      ,[Name]
      ,[Server]
      ,[Pass]
      ,[aktiv]
  FROM [dbo].[Server]"

        Try
            Using connection As New SqlConnection(strConnection)
                Server = connection.DataSource
                connection.Open()
                Using command As SqlCommand = New SqlCommand(sql_select, connection)
                    Dim dr As SqlDataReader = command.ExecuteReader()
                    If dr.HasRows Then
                        While dr.Read()
                            QSSaltName = dr.GetString(1)
                            QSSaltServer = dr.GetString(2)
                            Passwort = dr.GetInt32(3)
                            aktiv = dr.GetBoolean(4)
                        End While
                    End If
                    dr.Close()
                End Using

                connection.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen des TELTANOR-Alt-Server")
        End Try
        Return QSSaltServer
    End Function

    ''' <summary>
    ''' A stored local-server switch is turned off and saved when frmStart reports no local
    ''' connection, so the checkbox set below shows the corrected value.
    ''' </summary>
    Private Sub frmEinstellungen_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Settings.Default.LokalerServerAktiviert Then
            If frmStart.TELTANORServer.besteht_lokaleServerVerbindung = False Then
                MsgBox("Lokaler Server kann nicht gefunden werden")
                CheckEditLokalerServerAktiviert.Text += " - Lokaler Server kann nicht gefunden werden."
                My.Settings.LokalerServerAktiviert = False
                My.Settings.Save()
            Else
                If frmStart.TELTANORServer.ausgecheckteMandantenVorhanden = True Then CheckEditLokalerServerAktiviert.Text += " - Ausgechekte Mandanten vorhanden."
            End If
        End If

        CheckEditLokalerServerAktiviert.Checked = Settings.Default.LokalerServerAktiviert
        Dim strConnection As String = Settings.Default.TELTANOR_ConnectionString
        Dim conn As New SqlConnection(strConnection)

        TextEditSever.Text = conn.DataSource
        ' The old-server path is filled before CheckEdit5 is set. If this assignment raises
        ' EditValueChanged while CheckEdit5 is already checked, that handler clears aktiv in
        ' dbo.Server, and the read on the next line would then see False.
        TextEditSever_QSSalt.Text = getServerLocationAlt()

        ' Checking CheckEdit5 from the stored flag can run CheckEdit5_CheckedChanged, which probes
        ' the old server again.
        CheckEdit5.Checked = istServerLocationAltAktiv()

        Dim strConnection_Client As String = Settings.Default.TELTANOR_Client
        Dim conn_Client As New SqlConnection(strConnection_Client)

        ' Only the DataSource part of the client connection string is shown; building the
        ' SqlConnection does not open it.
        TextEditSever_Lokal.Text = conn_Client.DataSource

        CheckEditAddIn.Checked = Settings.Default.mitWordPlugIns

        ' Hier nun die Button-Farben setzen
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor

    End Sub
    ''' <summary>
    ''' DevExpress asks this override for the form border painter; MyFormPainter is given the form
    ''' and its LookAndFeel.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function
    ''' <summary>
    ''' OK button: the local-server flag is kept only if frmStart still reports a local connection.
    ''' The old-server path is written through setServerLocationAlt, which probes the ports again,
    ''' and then the aktiv flag from CheckEdit5; if either call throws, Save and Close are skipped.
    ''' </summary>
    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        Settings.Default.mitWordPlugIns = CheckEditAddIn.Checked
        My.Settings.LokalerServerAktiviert = CheckEditLokalerServerAktiviert.Checked AndAlso frmStart.TELTANORServer.besteht_lokaleServerVerbindung
        setServerLocationAlt(TextEditSever_QSSalt.Text)
        setServerAktiv(CheckEdit5.Checked)
        My.Settings.Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel only closes the form; anything the checkbox and text box handlers already saved or
    ''' wrote to dbo.Server stays in place.
    ''' </summary>
    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each toggle saves LokalerServerAktiviert immediately. Checking the box without a local
    ''' connection leaves it checked but saves False and says so in the caption.
    ''' </summary>
    Private Sub CheckEditLokalerServerAktiviert_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditLokalerServerAktiviert.CheckedChanged
        If CheckEditLokalerServerAktiviert.CheckState = CheckState.Checked Then
            If frmStart.TELTANORServer.besteht_lokaleServerVerbindung = False Then
                CheckEditLokalerServerAktiviert.Text = "Lokaler Server aktiviert" &
                    " - Lokaler Server kann nicht gefunden werden."
                My.Settings.LokalerServerAktiviert = False
                My.Settings.Save()
            Else
                CheckEditLokalerServerAktiviert.Text = "Lokaler Server aktiviert"
                If frmStart.TELTANORServer.ausgecheckteMandantenVorhanden = True Then CheckEditLokalerServerAktiviert.Text += " - Ausgechekte Mandanten vorhanden."
                My.Settings.LokalerServerAktiviert = True
                My.Settings.Save()
            End If
        Else
            CheckEditLokalerServerAktiviert.Text = "Lokaler Server aktiviert"
            My.Settings.LokalerServerAktiviert = False
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Checking the box probes the old server at the typed path behind a wait form. On success,
    ''' aktiv is set and the path and port are stored; on failure, the box is unchecked and aktiv is
    ''' cleared. Unchecking only clears aktiv.
    ''' </summary>
    Private Sub CheckEdit5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit5.CheckedChanged
        If CheckEdit5.CheckState = CheckState.Checked Then
            SplashScreenManager1.ShowWaitForm()
            Try
                SplashScreenManager1.SetWaitFormDescription("Suche Alt TELTANOR-Server ...")
                If frmStart.TELTANORServer.besteht_AltenServerVerbindung(TextEditSever_QSSalt.Text) = False Then
                    CheckEdit5.CheckState = CheckState.Unchecked
                    CheckEdit5.Text = "Import TELTANOR alt System aktiviert" &
                        " - Alter TELTANOR Server kann nicht gefunden werden."
                    setServerAktiv(False)
                Else
                    CheckEdit5.Text = "Import TELTANOR alt System aktiviert"
                    setServerAktiv(True)
                    setServerLocationAlt(TextEditSever_QSSalt.Text)
                End If
            Catch ex As Exception
                My.Application.Log.WriteException(ex, TraceEventType.Critical, "Fehler beim Pruefen des TELTANOR-Alt-Server: " & ex.Message)
                MsgBox("Fehler beim Pruefen des TELTANOR-Alt-Server")
            Finally
                ' Closes the wait form even when the probe or the database writes throw.
                SplashScreenManager1.CloseWaitForm()
            End Try
        Else
            CheckEdit5.Text = "Import TELTANOR alt System aktiviert"
            setServerAktiv(False)
        End If
    End Sub

    ''' <summary>
    ''' Editing the path while import is on clears aktiv in dbo.Server. The checkbox is not changed,
    ''' so BtnAnmelden_Click later writes aktiv back from it.
    ''' </summary>
    Private Sub TextEditSever_QSSalt_EditValueChanged(sender As Object, e As EventArgs) Handles TextEditSever_QSSalt.EditValueChanged
        If CheckEdit5.CheckState = CheckState.Checked Then setServerAktiv(False)
    End Sub
End Class
