''' <summary>
''' Loads one AH record from the TELTANOR database as soon as it is constructed, then serves the
''' loaded values as plain read/write properties. The constructor stores the ID and year and calls
''' ladeArbeitshilfe, which runs three queries in order on one open connection. The first fills the
''' risk ratings, the BRB texts and the IT flag from the content row. The second joins that row to
''' Prueffeld for the Prüffeld ID and name, and the third concatenates the names of linked
''' Pruefungsstrategie rows. Nothing in the class writes values back, and a failed read shows a
''' message box and throws out of the constructor.
''' </summary>
Public Class JAP282X
    'Klasse für alle AH aus dem Jahresabschlussprozess 2.8.2 
    Private _IDAH As Integer
    ''' <summary>
    ''' These two names have no initializer, so they stay Nothing when their queries return no rows,
    ''' whereas the BRB texts further down start as empty strings.
    ''' </summary>
    Private _Prüffeld_Name As String
    Private _Auswirkung_auf_Prüffelder_Name As String
    Private _Prüffeld_ID As Integer
    Private _Jahr As Integer

    ''' <summary>
    ''' The six RB fields come from the columns of the same names at ordinals 4 to 9. They are
    ''' exposed through the Risikobeurteilung_* properties, where OK/MK read as Ohne/Mit Kontrollen
    ''' and N/B/A as Nachschau/Bewertung/Ausweis. They stay 0 if no content row exists.
    ''' </summary>
    Private _RB_OK_N As Integer
    Private _RB_OK_B As Integer
    Private _RB_OK_A As Integer
    Private _RB_MK_N As Integer
    Private _RB_MK_B As Integer
    Private _RB_MK_A As Integer
    Private _KR As Integer
    Private _Risiko_PH_nicht_ausreichend As Integer
    ''' <summary>
    ''' The string fields from here on start as empty strings, so a caller reading them before or
    ''' without a matching content row gets "" rather than Nothing.
    ''' </summary>
    Private _Risiko_PH_nicht_ausreichend_Begruendung As String = ""
    Private _BRB_Vollstaendigkeit As String = ""
    Private _BRB_Eintritt As String = ""
    Private _BRB_Periodenabgrenzung As String = ""
    Private _BRB_Genauigkeit As String = ""
    Private _BRB_Kontentzuordnung As String = ""
    Private _BRB_Darstellung As String = ""
    Private _BRB_Begruendung_des_Kontrollrisikos As String = ""
    Private _BRB_Begruendung_IT_Risiko As String = ""
    ''' <summary>
    ''' Stays False when no content row is found, because ladeArbeitshilfe only assigns it inside
    ''' the read loop.
    ''' </summary>
    Private _BRB_Auswirkung_auf_IT_Pruefung As Boolean
    Private _Relativ_R_falscher_Darstellungen As String = ""
    Private _Weitere_Risiken As Integer

    ''' <summary>
    ''' Holds the strategy names appended together by ladeArbeitshilfe. Setting it replaces the
    ''' text, but a later ladeArbeitshilfe call would append to whatever value it holds.
    ''' </summary>
    Public Property Auswirkung_auf_Prüffelder_Name As String
        Get
            Return _Auswirkung_auf_Prüffelder_Name
        End Get

        Set(value As String)
            _Auswirkung_auf_Prüffelder_Name = value
        End Set
    End Property

    Public Property Prüffeld_ID As Integer
        Get
            Return _Prüffeld_ID
        End Get

        Set(value As Integer)
            _Prüffeld_ID = value
        End Set
    End Property

    Public Property Prüffeld_Name As String
        Get
            Return _Prüffeld_Name
        End Get

        Set(value As String)
            _Prüffeld_Name = value
        End Set
    End Property

    Public Property Relativ_R_falscher_Darstellungen As String
        Get
            Return _Relativ_R_falscher_Darstellungen
        End Get

        Set(value As String)
            _Relativ_R_falscher_Darstellungen = value
        End Set
    End Property

    Public Property BRB_Vollstaendigkeit As String
        Get
            Return _BRB_Vollstaendigkeit
        End Get

        Set(value As String)
            _BRB_Vollstaendigkeit = value
        End Set
    End Property

    Public Property BRB_Eintritt As String
        Get
            Return _BRB_Eintritt
        End Get

        Set(value As String)
            _BRB_Eintritt = value
        End Set
    End Property

    Public Property BRB_Periodenabgrenzung As String
        Get
            Return _BRB_Periodenabgrenzung
        End Get

        Set(value As String)
            _BRB_Periodenabgrenzung = value
        End Set
    End Property

    Public Property BRB_Genauigkeit As String
        Get
            Return _BRB_Genauigkeit
        End Get

        Set(value As String)
            _BRB_Genauigkeit = value
        End Set
    End Property

    Public Property BRB_Kontentzuordnung As String
        Get
            Return _BRB_Kontentzuordnung
        End Get

        Set(value As String)
            _BRB_Kontentzuordnung = value
        End Set
    End Property

    Public Property BRB_Darstellung As String
        Get
            Return _BRB_Darstellung
        End Get

        Set(value As String)
            _BRB_Darstellung = value
        End Set
    End Property

    Public Property BRB_Begruendung_des_Kontrollrisikos As String
        Get
            Return _BRB_Begruendung_des_Kontrollrisikos
        End Get

        Set(value As String)
            _BRB_Begruendung_des_Kontrollrisikos = value
        End Set
    End Property

    Public Property BRB_Begruendung_IT_Risiko As String
        Get
            Return _BRB_Begruendung_IT_Risiko
        End Get

        Set(value As String)
            _BRB_Begruendung_IT_Risiko = value
        End Set
    End Property

    Public Property BRB_Auswirkung_auf_IT_Pruefung As Boolean
        Get
            Return _BRB_Auswirkung_auf_IT_Pruefung
        End Get

        Set(value As Boolean)
            _BRB_Auswirkung_auf_IT_Pruefung = value
        End Set
    End Property

    Public Property Risiko_PH_nicht_ausreichend As Integer
        Get
            Return _Risiko_PH_nicht_ausreichend
        End Get

        Set(value As Integer)
            _Risiko_PH_nicht_ausreichend = value
        End Set
    End Property

    Public Property Risiko_PH_nicht_ausreichend_Begruendung As String
        Get
            Return _Risiko_PH_nicht_ausreichend_Begruendung
        End Get

        Set(value As String)
            _Risiko_PH_nicht_ausreichend_Begruendung = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by _RB_OK_N, so the property name differs from the field and column name RB_OK_N; the
    ''' same pattern holds for the five properties below.
    ''' </summary>
    Public Property Risikobeurteilung_Ohne_Kontrollen_Nachschau As Integer
        Get
            Return _RB_OK_N
        End Get

        Set(value As Integer)
            _RB_OK_N = value
        End Set
    End Property
    Public Property Risikobeurteilung_Ohne_Kontrollen_Bewertung As Integer
        Get
            Return _RB_OK_B
        End Get

        Set(value As Integer)
            _RB_OK_B = value
        End Set
    End Property

    Public Property Risikobeurteilung_Ohne_Kontrollen_Ausweis As Integer
        Get
            Return _RB_OK_A
        End Get

        Set(value As Integer)
            _RB_OK_A = value
        End Set
    End Property

    Public Property Risikobeurteilung_Mit_Kontrollen_Nachschau As Integer
        Get
            Return _RB_MK_N
        End Get

        Set(value As Integer)
            _RB_MK_N = value
        End Set
    End Property

    Public Property Risikobeurteilung_Mit_Kontrollen_Bewertung As Integer
        Get
            Return _RB_MK_B
        End Get

        Set(value As Integer)
            _RB_MK_B = value
        End Set
    End Property

    Public Property Risikobeurteilung_Mit_Kontrollen_Ausweis As Integer
        Get
            Return _RB_MK_A
        End Get

        Set(value As Integer)
            _RB_MK_A = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by _KR, filled from column KR at ordinal 10.
    ''' </summary>
    Public Property Kontrollrisiko As Integer
        Get
            Return _KR
        End Get

        Set(value As Integer)
            _KR = value
        End Set
    End Property

    Public Property Weitere_Risiken As Integer
        Get
            Return _Weitere_Risiken
        End Get

        Set(value As Integer)
            _Weitere_Risiken = value
        End Set
    End Property

    ''' <summary>
    ''' Loading is synchronous: constructing opens a database connection, may show a message box and
    ''' can throw, so no half-filled instance is handed back on failure.
    ''' </summary>
    Sub New(Arbeitshilfe_ID As Integer, Jahr As Integer)
        _Jahr = Jahr
        _IDAH = Arbeitshilfe_ID
        ladeArbeitshilfe()
    End Sub

    ''' <summary>
    ''' Runs three queries one after another on the same connection. Each query closes its reader
    ''' before the next command executes, which a connection without multiple active result sets
    ''' requires.
    ''' </summary>
    Sub ladeArbeitshilfe()
        ' The connection string comes from application settings, so the target database depends on
        ' configuration rather than code.
        Dim sql_connect As String = Settings.Default.TELTANOR_ConnectionString
        Dim sql_Anweisung_INHALT As String
        ' Values are read by ordinal, so the order of this column list must match the
        ' GetInt32/GetString indexes below. Inserting a column before Weitere_Risiken, for
        ' example, would shift every later index.
        sql_Anweisung_INHALT = " Select 
[ID]
,[ID_AH]
,[ID_MANDANT]
,[Abschlussjahr]
,[RB_OK_N]
,[RB_OK_B]
,[RB_OK_A]
,[RB_MK_N]
,[RB_MK_B]
,[RB_MK_A]
,[KR]
,[Risiko_PH_nicht_ausreichend]
,[Risiko_PH_nicht_ausreichend_Begruendung]
,[BRB_Vollstaendigkeit],[BRB_Eintritt],[BRB_Periodenabgrenzung],[BRB_Genauigkeit],[BRB_Kontentzuordnung],[BRB_Darstellung],[BRB_Begruendung_des_Kontrollrisikos]
,[Relativ_R_falscher_Darstellungen]
,[Weitere_Risiken]
,[BRB_Begruendung_IT_Risiko]
,[BRB_Auswirkung_auf_IT_Pruefung]
  FROM [TELTANOR].[dbo].[JAP_2_8_2_x_Inhalt_AH] where ID_AH = @ID_AH"

        Try
            Using conn As New SqlClient.SqlConnection(sql_connect)
                conn.Open()


                Using comm As New SqlClient.SqlCommand(sql_Anweisung_INHALT, conn)
                    ' The ID is passed as a typed parameter instead of being concatenated into the
                    ' SQL text.
                    comm.Parameters.Add("@ID_AH", SqlDbType.Int).Value = _IDAH
                    Dim reader2 As SqlClient.SqlDataReader = comm.ExecuteReader()
                    If reader2.HasRows Then
                        ' Each row overwrites all fields, so if several content rows share the
                        ' ID_AH, the last one read wins.
                        Do While reader2.Read
                            ' Ordinals 0 to 3 (ID, ID_AH, ID_MANDANT, Abschlussjahr) are selected
                            ' but not stored.
                            _RB_OK_N = reader2.GetInt32(4)
                            _RB_OK_B = reader2.GetInt32(5)
                            _RB_OK_A = reader2.GetInt32(6)
                            _RB_MK_N = reader2.GetInt32(7)
                            _RB_MK_B = reader2.GetInt32(8)
                            _RB_MK_A = reader2.GetInt32(9)
                            _KR = reader2.GetInt32(10)
                            _Risiko_PH_nicht_ausreichend = reader2.GetInt32(11)
                            ' GetString and GetInt32 throw on a NULL column value, which ends up
                            ' in the Catch below, so every read column must be non-NULL for the
                            ' load to succeed.
                            _Risiko_PH_nicht_ausreichend_Begruendung = reader2.GetString(12)
                            _BRB_Vollstaendigkeit = reader2.GetString(13)
                            _BRB_Eintritt = reader2.GetString(14)
                            _BRB_Periodenabgrenzung = reader2.GetString(15)
                            _BRB_Genauigkeit = reader2.GetString(16)
                            _BRB_Kontentzuordnung = reader2.GetString(17)
                            _BRB_Darstellung = reader2.GetString(18)
                            _BRB_Begruendung_des_Kontrollrisikos = reader2.GetString(19)
                            _Relativ_R_falscher_Darstellungen = reader2.GetString(20)
                            _Weitere_Risiken = reader2.GetInt32(21)
                            _BRB_Begruendung_IT_Risiko = reader2.GetString(22)
                            _BRB_Auswirkung_auf_IT_Pruefung = reader2.GetBoolean(23)

                        Loop

                    End If
                    ' Must close before the next command runs on this connection; a second open
                    ' reader on the same connection would fail.
                    reader2.Close()
                End Using

                ' Joins the content row to Prueffeld through ID_Prueffeld; only rows with a
                ' matching Prueffeld entry are returned.
                sql_Anweisung_INHALT = "Select [ID_Prueffeld],b.Name As PName  From [TELTANOR].[dbo].[JAP_2_8_2_x_Inhalt_AH] a, [TELTANOR].[dbo].Prueffeld  b  where a.[ID_AH] = @ID_AH And a.ID_Prueffeld = b.ID"
                Using comm As New SqlClient.SqlCommand(sql_Anweisung_INHALT, conn)
                    comm.Parameters.Clear()
                    comm.Parameters.Add("@ID_AH", SqlDbType.Int).Value = _IDAH
                    Dim reader3 As SqlClient.SqlDataReader = comm.ExecuteReader()
                    If reader3.HasRows Then
                        Do While reader3.Read
                            ' Last row wins here too. With no row, the ID stays 0 and the name
                            ' stays Nothing.
                            _Prüffeld_ID = reader3.GetInt32(0)
                            _Prüffeld_Name = reader3.GetString(1)

                        Loop

                    End If
                    reader3.Close()
                End Using

                ' Fetches the strategy names linked to this AH, sorted by Reihenfolge2 so the
                ' concatenation below follows that order.
                sql_Anweisung_INHALT = "Select a.[ID_Pruefungsstrategie],a.[ID_AH],b.Name
        From [TELTANOR].[dbo].[JAP_2_8_2_x_Auswirkungen_auf_AH] a, [JAP_Pruefungsstrategie] b where ID_AH = @ID_AH and a.ID_Pruefungsstrategie = b.ID order by b.Reihenfolge2"
                Using comm As New SqlClient.SqlCommand(sql_Anweisung_INHALT, conn)
                    comm.Parameters.Clear()
                    comm.Parameters.Add("@ID_AH", SqlDbType.Int).Value = _IDAH
                    Dim reader4 As SqlClient.SqlDataReader = comm.ExecuteReader()
                    If reader4.HasRows Then
                        Do While reader4.Read
                            ' Names are appended with no separator, for example "A" then "B" gives
                            ' "AB". VB string concatenation treats the initial Nothing as empty,
                            ' and the field is not reset first, so a repeated call appends to the
                            ' earlier result.
                            _Auswirkung_auf_Prüffelder_Name = _Auswirkung_auf_Prüffelder_Name + reader4.GetString(2)
                        Loop

                    End If
                    reader4.Close()
                End Using

                ' The enclosing Using would also dispose the connection if any query threw before
                ' this point.
                conn.Close()
            End Using


        Catch ex As Exception
            ' The exception is rethrown after the message, so the constructor does not return an
            ' object holding only whatever was read before the failure.
            MsgBox("Fehler beim Auslesen.")
            Throw
        End Try

    End Sub

End Class
