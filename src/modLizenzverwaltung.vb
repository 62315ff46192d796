Imports System.Data.SqlClient

''' <summary>
''' The licence of this installation: the registration number and the stored Freischaltcode in
''' LicVersion. Whether a code is valid for the registration number is decided by the licence check
''' (Lizenz.Lizenzpruefung), not here.
''' </summary>
Public Module modLizenzverwaltung

    Public Class Lizenzdaten
        Public Name As String = ""
        Public regNumber As String = ""
        Public Freischaltcode As String = ""
    End Class

    Public meineLizenz As New Lizenzdaten

    ''' <summary>
    ''' Reads the stored licence. nurGeladene = True checks the licence already read, False reads
    ''' LicVersion again (e.g. after the licence was reset).
    ''' </summary>
    Public Function versionCheck(ByVal nurGeladene As Boolean) As Boolean
        If Not nurGeladene Then leseLizenz()
        If meineLizenz.Freischaltcode.Length = 0 Then Return False
        Return Lizenz.Lizenzpruefung.istGueltig(meineLizenz.regNumber, meineLizenz.Freischaltcode)
    End Function

    ''' <summary>
    ''' Stores the Freischaltcode with the licensee if the licence check accepts it for this
    ''' installation's registration number.
    ''' </summary>
    Public Function softwareRegistrieren(ByVal Freischaltcode As String, Optional ByVal Lizenznehmer As String = "") As Boolean
        If Lizenznehmer.Length = 0 Then Lizenznehmer = meineLizenz.Name
        If Not Lizenz.Lizenzpruefung.istGueltig(getRegKey(), Freischaltcode) Then
            MsgBox("Der Freischaltcode ist ungültig.", MsgBoxStyle.Critical)
            Return False
        End If
        Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            conn.Open()
            Using cmd As New SqlCommand("Update LicVersion set Freischaltcode = @1, LizenzNehmer = @2 where RegNumber = @3", conn)
                cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = Freischaltcode
                cmd.Parameters.Add("@2", SqlDbType.NVarChar).Value = Lizenznehmer
                cmd.Parameters.Add("@3", SqlDbType.NVarChar).Value = meineLizenz.regNumber
                cmd.ExecuteNonQuery()
            End Using
        End Using
        leseLizenz()
        Return True
    End Function

    ''' <summary>
    ''' The registration number of this installation, e.g. "1234-5678-9012". It is made from the
    ''' creation date of the database, so a reset of the licence keeps the number, and is stored in
    ''' LicVersion.
    ''' </summary>
    Public Function getRegKey() As String
        leseLizenz()
        If meineLizenz.regNumber.Length > 1 Then Return meineLizenz.regNumber
        Try
            Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                conn.Open()
                Dim erstellt As Date
                Using cmd As New SqlCommand("SELECT create_date FROM sys.databases where Name = 'TELTANOR'", conn)
                    erstellt = Convert.ToDateTime(cmd.ExecuteScalar)
                End Using
                Dim zahl As Long = Convert.ToInt64(CalculateMD5(erstellt.ToString("dd.MM.yyyy HH:mm:ss") & "TELTANOR").Substring(0, 15), 16) Mod 1000000000000L
                Using cmd As New SqlCommand("Insert into LicVersion (RegNumber) Values (@1)", conn)
                    cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = zahl.ToString("0000-0000-0000")
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, "Registriernummer")
        End Try
        leseLizenz()
        Return meineLizenz.regNumber
    End Function

    Private Sub leseLizenz()
        meineLizenz.regNumber = ""
        meineLizenz.Freischaltcode = ""
        Try
            Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("select top 1 RegNumber, Freischaltcode, LizenzNehmer from LicVersion", conn)
                    Using dr As SqlDataReader = cmd.ExecuteReader
                        If dr.Read Then
                            If Not dr.IsDBNull(0) Then meineLizenz.regNumber = dr.GetString(0)
                            If Not dr.IsDBNull(1) Then meineLizenz.Freischaltcode = dr.GetString(1)
                            If Not dr.IsDBNull(2) Then meineLizenz.Name = dr.GetString(2)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, "LicVersion")
        End Try
    End Sub

End Module
