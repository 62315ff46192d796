Imports System.Data.SqlClient

''' <summary>
''' One handbook document ({Modul}_Handbuch row) read from an Access update file and written to SQL
''' Server; the working-paper sibling of BaumModulUpdate.
''' </summary>
Public Class ArbeitspapierModulUpdate

    ''' <summary>
    ''' Key of the document row in the Access table, written unchanged as the identity value of the
    ''' SQL Server row by SchreibeListDateieninDB.
    ''' </summary>
    Private _ID As Integer
    Private _Daten As Byte()
    Private _Dateiname As String
    Private _Modul As String
    Private _Art As String
    Private _Document_Index As String
    Private _Endung As String
    Private _VersionUp As Integer
    Private _VersionLo As Integer

    ''' <summary>
    ''' Reads the documents of the module's handbook table from the password-protected Access file
    ''' Dateiname in the update folder. After a read error, the rows read so far are returned and
    ''' mitFehler is True.
    ''' </summary>
    Public Shared Function getListDateien(ByVal Modul As String, ByRef mitFehler As Boolean, Dateiname As String) As List(Of ArbeitspapierModulUpdate)
        Dim result As New List(Of ArbeitspapierModulUpdate)
        ' The Jet 4.0 OLE DB provider opens the file Dateiname in the update folder
        ' QSSUSERpathUpdate, with the password from modFunction.PConnectionUpdate.
        Dim TELTANOR_ConStr As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & modFunction.QSSUSERpathUpdate & "\" & Dateiname & ";Jet OLEDB:Database Password=" & modFunction.PConnectionUpdate
        ' The table name comes from Modul, so Modul "OHB" reads OHB_Handbuch; the order of this
        ' column list fixes the ordinals 0 to 8 that the reader uses below.
        Dim sql As String = String.Format("SELECT [ID],[Daten],[Dateiname],[Modul],[Art],[Document_Index],[Endung],[VersionUp],[VersionLo] FROM {0}_Handbuch", Modul)
        Try
            Using q_AP As New OleDb.OleDbConnection(TELTANOR_ConStr)
                q_AP.Open()
                Using cmd As New OleDb.OleDbCommand(sql, q_AP)
                    Using reader As OleDb.OleDbDataReader = cmd.ExecuteReader
                        Do While reader.Read
                            Dim AP As New ArbeitspapierModulUpdate
                            ' GetInt32 and GetString throw on DBNull or on another column type, so
                            ' such a row ends the whole read in the Catch, and the rows read
                            ' before it are kept.
                            AP._ID = reader.GetInt32(0)
                            ' The document content is read as a byte array; a DBNull here also
                            ' fails the cast and ends the read.
                            AP._Daten = CType(reader(1), Byte())
                            AP._Dateiname = reader.GetString(2)
                            AP._Modul = reader.GetString(3)
                            AP._Art = reader.GetString(4)
                            AP._Document_Index = reader.GetString(5)
                            AP._Endung = reader.GetString(6)
                            AP._VersionUp = reader.GetInt32(7)
                            AP._VersionLo = reader.GetInt32(8)
                            result.Add(AP)
                        Loop
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' mitFehler is only ever set to True here, never reset, so a caller can run several
            ' reads with one flag and check it once afterwards.
            mitFehler = True
            My.Application.Log.WriteEntry("Fehler beim Update Handbuch (Code AM382, " & ex.Message & ")", TraceEventType.Error)
            MsgBox("Fehler Code: AM382)")
        End Try
        ' When the file cannot be opened, the list comes back empty and mitFehler is True.
        Return result
    End Function

    ''' <summary>
    ''' Replaces each document in the module's handbook table by the one from the update file,
    ''' keeping its ID. A failing row is logged and skipped, and mitFehler is set.
    ''' </summary>
    Public Shared Sub SchreibeListDateieninDB(ByVal APausModulUpdate As List(Of ArbeitspapierModulUpdate), ModulNameDB As String, ByRef mitFehler As Boolean)
        ' The target table is named by ModulNameDB, which can differ from the Modul used when
        ' reading.
        Dim sqlDelete As String = String.Format("Delete from [dbo].[{0}_Handbuch] where ID=@ID", ModulNameDB)
        ' IDENTITY_INSERT ON allows the explicit ID from the update file, and it is switched OFF
        ' in the same batch. STD is set to 1, and Eingespielt and letzteAenderung are set to the
        ' server time.
        Dim sqlInsert As String = String.Format("SET IDENTITY_INSERT [dbo].[{0}_Handbuch] ON; Insert Into [dbo].[{0}_Handbuch] ([ID],[Daten],[Dateiname],[Modul],[Art],[Document_Index],[Endung],[VersionUp],[VersionLo],[STD],[Eingespielt],[letzteAenderung]) Values (@ID,@Daten,@Dateiname,@Modul,@Art,@Document_Index,@Endung,@VersionUp,@VersionLo,1,getdate(),getdate()); SET IDENTITY_INSERT [dbo].[{0}_Handbuch] OFF", ModulNameDB)
        ' One connection serves all rows, and each row gets its own command.
        Using ConnectTELTANOR As New SqlConnection(Settings.Default.TELTANOR_ConnectionString)
            ConnectTELTANOR.Open()
            For Each AP In APausModulUpdate
                Try
                    ' The delete runs before the insert with the same ID; when the ID is not yet
                    ' in the table, the delete affects nothing and the insert simply adds the
                    ' document.
                    Using cmd As New SqlCommand(sqlDelete, ConnectTELTANOR)
                        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = AP._ID
                        cmd.ExecuteNonQuery()
                        ' The same command is reused, so the @ID parameter added for the delete
                        ' also serves the insert.
                        cmd.CommandText = sqlInsert
                        ' Image is the SQL type for the binary document data.
                        cmd.Parameters.Add("@Daten", SqlDbType.Image).Value = AP._Daten
                        cmd.Parameters.AddWithValue("@Dateiname", AP._Dateiname)
                        cmd.Parameters.AddWithValue("@Modul", AP._Modul)
                        cmd.Parameters.AddWithValue("@Art", AP._Art)
                        cmd.Parameters.AddWithValue("@Document_Index", AP._Document_Index)
                        cmd.Parameters.AddWithValue("@Endung", AP._Endung)
                        cmd.Parameters.AddWithValue("@VersionUp", AP._VersionUp)
                        cmd.Parameters.AddWithValue("@VersionLo", AP._VersionLo)
                        cmd.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                    ' Unlike the read, a write error shows no message box, and the loop goes on
                    ' with the next document.
                    mitFehler = True
                    My.Application.Log.WriteEntry("Fehler beim Update Handbuch (Code AH281, " & ex.Message & ")", TraceEventType.Error)
                End Try
            Next
        End Using
    End Sub

End Class
