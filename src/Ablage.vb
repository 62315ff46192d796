Imports System.IO

Public Class Ablage

    Private _Dateiname As String = String.Empty
    Private _Dateipfad As String = String.Empty

    Private _Datei_ID As Integer = Nothing
    Private _Daten As IO.Stream
    Private _geöffnetVon As String = String.Empty
    Private _hatSchreibschutz As Boolean = True
    Private _Anzeigename As String = String.Empty
    Private _ID_Arbeitshilfen As Integer = Nothing
    Private _Endung As String = String.Empty

    Public Property DateiEndung() As String
        Get
            Return _Endung
        End Get
        Set(value As String)
            _Endung = value
        End Set
    End Property

    Public Property Dateiname() As String
        Get
            Return _Dateiname
        End Get
        Set(value As String)
            _Dateiname = value
        End Set
    End Property

    Public Property Dateipfad() As String
        Get
            Return _Dateipfad
        End Get
        Set(value As String)
            _Dateipfad = value
        End Set
    End Property

    Public Property hatSchreibschutz As Boolean
        Get
            Return _hatSchreibschutz
        End Get
        Set(value As Boolean)
            _hatSchreibschutz = value
        End Set
    End Property

    ''' <summary>
    ''' The constructor loads the file right away.
    ''' </summary>
    Public Sub New(ByVal Datei_ID As Integer,
                   ByVal geöffnetVon As String,
                   ByVal hatSchreibschutz As Boolean)

        ' The fields must be set before ladeDateiinfos runs, because the query reads _Datei_ID as
        ' its @ID parameter and the read-only flag is kept as passed in.
        _Datei_ID = Datei_ID
        _geöffnetVon = geöffnetVon
        _hatSchreibschutz = hatSchreibschutz
        ladeDateiinfos()

    End Sub

    ''' <summary>
    ''' This copies the temporary file that ladeDateiinfos wrote to myPath, so it depends on the
    ''' constructor having loaded a row and set _Dateipfad.
    ''' </summary>
    Public Sub speichereArbeitshilfe(ByVal myPath As String)

        FileCopy(_Dateipfad, myPath)

    End Sub

    Private Sub ladeDateiinfos()

        Dim myFN As IO.FileStream
        Dim myBW As IO.BinaryWriter
        ' Daten is read in chunks of maxsize bytes, and buffer holds exactly one chunk.
        Dim maxsize As Int32 = 100
        Dim buffer(maxsize - 1) As [Byte]
        Dim retval As Int64, startIndex As Int64 = 0
        Dim Dateiname As String = ""
        ' The random prefix keeps temp files with the same stored name apart.
        Dim zufall As String = String_Random(8, 8, "", "", 2, True)

        Dim TELTANORConnectionString = My.Settings.TELTANOR_ConnectionString
        Dim sSQLquery As String = ""

        sSQLquery = " Select [Dateiname],[Daten] from [dbo].[Arbeitshilfen_Ablage] where ID=@ID"


        Try
            Using con As New SqlClient.SqlConnection(TELTANORConnectionString)
                Using CMD As New SqlClient.SqlCommand(sSQLquery, con)

                    con.Open()

                    CMD.Parameters.Clear()
                    CMD.Parameters.Add("@ID", SqlDbType.Int).Value = _Datei_ID

                    ' SequentialAccess streams each row, so the columns must be read in order:
                    ' Dateiname (0) before Daten (1), and Daten only through GetBytes.
                    Dim reader As SqlClient.SqlDataReader = CMD.ExecuteReader(CommandBehavior.SequentialAccess)

                    ' Each returned row writes its own temporary file, and the name fields keep
                    ' the values of the last row read.
                    Do While reader.Read()

                        ' The stored name passes through RemoveInvalidChars before it is used as
                        ' the display name, as the source of the extension and as part of the file
                        ' path.
                        Dateiname = RemoveInvalidChars(reader.GetString(0))
                        _Dateiname = Dateiname
                        ' GetExtension includes the dot, for example ".pdf", and gives an empty
                        ' string when there is no extension.
                        _Endung = System.IO.Path.GetExtension(Dateiname)

                        myFN = New FileStream(QSSUSERpathTemp & "\" & zufall & "_" & Dateiname, FileMode.OpenOrCreate, FileAccess.Write)
                        myBW = New BinaryWriter(myFN)
                        Try

                        startIndex = 0
                        ' For a 250-byte value, the reads return 100 at offset 0 and 100 at offset
                        ' 100, and the loop writes both. The read at offset 200 returns 50, which
                        ' ends the loop.
                        retval = reader.GetBytes(1, startIndex, buffer, 0, maxsize)

                        Do While retval = maxsize
                            ' Writing the whole buffer is correct here only because the last read
                            ' filled it completely.
                            myBW.Write(buffer)
                            myBW.Flush()
                            startIndex += maxsize
                            retval = reader.GetBytes(1, startIndex, buffer, 0, maxsize)
                        Loop

                        ' This writes the final partial chunk, such as the 50 bytes in the example
                        ' above. When the length is an exact multiple of 100 or Daten is empty,
                        ' retval is 0 and nothing is written.
                        myBW.Write(buffer, 0, CInt(retval))
                        myBW.Flush()
                        Finally
                            ' The Finally block closes the writer and the stream even if GetBytes
                            ' throws, so the temporary file is not left open.
                            myBW.Close()
                            myFN.Close()
                        End Try

                    Loop

                    ' If no row matched, Dateiname is still empty, so this path ends in the random
                    ' prefix and an underscore, and no file was written under that name.
                    _Dateipfad = QSSUSERpathTemp & "\" & zufall & "_" & Dateiname

                    ' Exit Sub inside Using still disposes the command and the connection.
                    If Dateiname.Length = 0 Then
                        Exit Sub
                    End If

                    ' This line is reached only when the last row had a non-empty name.
                    con.Close()

                End Using
            End Using
        Catch ex As Exception
            ' Errors are not passed to the caller, so after a failure the properties keep their
            ' previous values.
            MsgBox("Fehler beim Einlesen (Code AL114). Fehler Beschreibung: " & Err.Description)
        End Try
    End Sub

End Class
