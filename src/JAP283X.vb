''' <summary>
''' Loads the stored risk-assessment values held under one work aid ID (`Arbeitshilfe_ID`), plus the
''' name of one audit field, from the database and exposes them through read-write properties. The
''' constructor stores the IDs and immediately calls ladeArbeitshilfe. That method opens one
''' connection and runs three queries in a fixed order: the content row keyed by the work aid ID,
''' the audit field name keyed by the field ID, and the ordered list of linked strategy names. The
''' properties only read or write their backing fields, and nothing in this class writes back to the
''' database.
''' </summary>
Class JAP283X

    Private _IDAH As Integer
    Private _Prüffeld_Name As String
    Private _Auswirkung_auf_Prüffelder_Name As String ' Enthält alle Namen 
    Private _Prüffeld_ID As Integer
    Private _Jahr As Integer


    Private _RB_OK_N As Integer
    Private _RB_OK_B As Integer
    Private _RB_OK_A As Integer

    ''' <summary>
    ''' These strings start as "", so reading them before a load, or after a NULL column, gives an
    ''' empty string; _Prüffeld_Name and _Auswirkung_auf_Prüffelder_Name have no initializer and
    ''' stay Nothing until a row supplies a value.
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
    Private _BRB_Auswirkung_auf_IT_Pruefung As Boolean
    Private _Relativ_R_falscher_Darstellungen As String = ""
    Private _Weitere_Risiken As Integer

    Private _G_Risiko_PH_nicht_ausreichend As Integer
    Private _G_RB_MK_N As Integer 'Gesamt 
    Private _G_RB_MK_B As Integer
    Private _G_RB_MK_A As Integer


    ''' <summary>
    ''' Filled from column G_KR (ordinal 9) and exposed under the different name GKSRisiko.
    ''' </summary>
    Private _GKR As Integer



    Public Property GKSRisiko As Integer
        Get
            Return _GKR
        End Get
        Set(value As Integer)
            _GKR = value
        End Set
    End Property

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

    ''' <summary>
    ''' Backed by _G_Risiko_PH_nicht_ausreichend, which the load takes from column
    ''' Risiko_PH_nicht_ausreichend (ordinal 5).
    ''' </summary>
    Public Property Gesamt_Risiko_PH_nicht_ausreichend As Integer
        Get
            Return _G_Risiko_PH_nicht_ausreichend
        End Get
        Set(value As Integer)
            _G_Risiko_PH_nicht_ausreichend = value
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
    ''' This and the next two properties map to columns G_RB_MK_N, G_RB_MK_B and G_RB_MK_A (ordinals
    ''' 6 to 8), matched by the N, B and A suffixes.
    ''' </summary>
    Public Property Risikobeurteilung_Mit_Kontrollen_Nachweis As Integer
        Get
            Return _G_RB_MK_N
        End Get
        Set(value As Integer)
            _G_RB_MK_N = value
        End Set
    End Property

    Public Property Risikobeurteilung_Mit_Kontrollen_Bewertung As Integer
        Get
            Return _G_RB_MK_B
        End Get
        Set(value As Integer)
            _G_RB_MK_B = value
        End Set
    End Property

    Public Property Risikobeurteilung_Mit_Kontrollen_Ausweis As Integer
        Get
            Return _G_RB_MK_A
        End Get
        Set(value As Integer)
            _G_RB_MK_A = value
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
    ''' Queries the database before returning. A failed load shows a message box and then
    ''' rethrows the exception, so no partly filled instance reaches the caller.
    ''' </summary>
    Public Sub New(Arbeitshilfe_ID As Integer, Jahr As Integer, Prüffeld_ID As Integer)
        ' The IDs must be stored before ladeArbeitshilfe runs, because its queries read _IDAH and
        ' _Prüffeld_ID as parameter values.
        _Jahr = Jahr
        _IDAH = Arbeitshilfe_ID
        _Prüffeld_ID = Prüffeld_ID
        ladeArbeitshilfe()

    End Sub

    ''' <summary>
    ''' Public, so it can run again on an existing instance; the scalar fields are then overwritten,
    ''' but the strategy names are appended to the text already held.
    ''' </summary>
    Public Sub ladeArbeitshilfe()

        Dim Verbindung = My.Settings.TELTANOR_ConnectionString
        Dim sql = " Select
        [ID]
      ,[ID_AH]
      ,[ID_MANDANT]
      ,[Beschreibung]
      ,[Abschlussjahr]
      ,[Risiko_PH_nicht_ausreichend]
      ,[G_RB_MK_N]
      ,[G_RB_MK_B]
      ,[G_RB_MK_A]
      ,[G_KR]
  FROM [TELTANOR].[dbo].[JAP_2_8_3_x_Inhalt_AH] where ID_AH = @ID_AH"

        Try
            Using conSQL As New SqlClient.SqlConnection(Verbindung)
                conSQL.Open()
                Using cmdSQL As New SqlClient.SqlCommand(sql, conSQL)
                    cmdSQL.Parameters.Add("@ID_AH", SqlDbType.Int).Value = _IDAH
                    Dim drSQL As SqlClient.SqlDataReader
                    drSQL = cmdSQL.ExecuteReader
                    ' When no row matches ID_AH, every field keeps its current value, which on a
                    ' new instance means 0 for the numbers and "" for the description text.
                    If drSQL.HasRows Then
                        ' If several rows share the same ID_AH, each Read overwrites the fields,
                        ' so the last row returned wins; without ORDER BY that row is not fixed.
                        Do While drSQL.Read
                            ' Columns are read by position, so the order of the select list must
                            ' stay as written; only ordinal 3 (Beschreibung) is checked for NULL,
                            ' and it is stored as the relative-risk text.
                            If Not drSQL.IsDBNull(3) Then
                                _Relativ_R_falscher_Darstellungen = drSQL.GetString(3)
                            End If
                            ' GetInt32 throws on a NULL value, which leads to the Catch block, its
                            ' message and the rethrow.
                            _G_Risiko_PH_nicht_ausreichend = (drSQL.GetInt32(5))
                            _G_RB_MK_N = drSQL.GetInt32(6)
                            _G_RB_MK_B = drSQL.GetInt32(7)
                            _G_RB_MK_A = drSQL.GetInt32(8)
                            _GKR = drSQL.GetInt32(9)
                        Loop
                    End If
                    ' The reader must be closed before the next command runs, since a connection
                    ' allows one open reader at a time by default.
                    drSQL.Close()
                End Using

                sql = "select [Name]
                    FROM [TELTANOR].[dbo].[Prueffeld] Where ID=@ID"
                Using cmdSQL As New SqlClient.SqlCommand(sql, conSQL)
                    cmdSQL.Parameters.Clear()
                    cmdSQL.Parameters.Add("@ID", SqlDbType.Int).Value = _Prüffeld_ID
                    Dim drSQL As SqlClient.SqlDataReader
                    drSQL = cmdSQL.ExecuteReader
                    If drSQL.HasRows Then
                        Do While drSQL.Read
                            ' An unknown field ID leaves _Prüffeld_Name unchanged, which is
                            ' Nothing on a fresh instance.
                            _Prüffeld_Name = drSQL.GetString(0)
                        Loop
                    End If
                    drSQL.Close()
                End Using

                ' The comma join pairs each assignment row with its strategy through
                ' ID_Pruefungsstrategie = b.ID, and Reihenfolge2 fixes the order in which the
                ' names are listed.
                sql = "Select a.[ID_Pruefungsstrategie],a.[ID_AH],b.Name
        From [TELTANOR].[dbo].[JAP_2_8_3_x_Auswirkungen_auf_AH] a, [JAP_Pruefungsstrategie] b where ID_AH = @ID_AH and a.ID_Pruefungsstrategie = b.ID order by b.Reihenfolge2"


                Using cmdSQL As New SqlClient.SqlCommand(sql, conSQL)
                    cmdSQL.Parameters.Clear()
                    cmdSQL.Parameters.Add("@ID_AH", SqlDbType.Int).Value = _IDAH
                    Dim drSQL As SqlClient.SqlDataReader
                    drSQL = cmdSQL.ExecuteReader
                    If drSQL.HasRows Then
                        Do While drSQL.Read
                            ' Each name is stripped of surrounding spaces and followed by a line
                            ' break, so rows "Stichprobe " and "Analyse" give "Stichprobe", line
                            ' break, "Analyse", line break; a non-empty result always ends with a
                            ' line break.
                            _Auswirkung_auf_Prüffelder_Name += drSQL.GetString(2).Trim(" "c) + vbNewLine

                        Loop
                    End If
                    drSQL.Close()
                End Using

                ' The explicit Close runs only on success; on an exception the Using block still
                ' disposes the connection.
                conSQL.Close()
            End Using


        Catch ex As Exception
            ' Every failure ends here, including connection errors; after the message the
            ' exception is passed on to the caller.
            MsgBox("Fehler beim Auslesen.")
            Throw
        End Try
    End Sub

End Class
