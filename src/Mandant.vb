''' <summary>
''' Loads one client row by ID from the Mandant table into private fields as soon as an instance is
''' constructed, and exposes number, name and closing date through string properties. The
''' constructor calls ladeMandant, which reads the columns by position and copies each non-null
''' value into its field. A missing row leaves Name as Nothing, and so does any error, because the
''' Catch clears it. Callers can therefore check Name for Nothing to detect that no client was
''' loaded.
''' </summary>
Public Class Mandant
    Private _Id As Integer
    ''' <summary>
    ''' Stored as Integer but exposed by Nr as String, so VB converts on every get and set: "42" is
    ''' stored as 42, and a non-numeric string makes the setter throw.
    ''' </summary>
    Private _Nr As Integer
    Private _Name As String
    Private _Rechtsform As String
    Private _Kapitalorientiert As Boolean
    Private _Branche As String
    Private _Sitz As String
    Private _GegruendetAm As DateTime
    Private _Adresse_str As String
    Private _Adresse_plz_ort As String
    ''' <summary>
    ''' Stays at the Date default unless the column holds a value, so the getter then yields
    ''' "01.01.0001".
    ''' </summary>
    Private _Abschlussstichtag As Date
    Private _Groesse As String
    Private _Siegel As Boolean
    Private _Notizen As String
    Private _Auftragserweiterung As String
    Private _Rechnungslegungsnorm As String
    Private _Ausgelagert As Boolean
    Private _Kanzlei As Boolean
    Private _Logo As Image
    Private _Abgeschlossen As Boolean
    Private _AusgelagertAm As DateTime
    Private _AbgeschlossenAm As DateTime
    Private _AbgeschlossenVon As String
    Private _AusgelagertVon As String
#Region "Datenfelder"
    Private _Kommentar As String
#End Region

    ''' <summary>
    ''' Loading happens inside the constructor, so an unknown ID still produces an object, with Name
    ''' left Nothing.
    ''' </summary>
    Public Sub New(MandantID As Integer)
        ladeMandant(MandantID)
    End Sub
    Public Property Nr As String
        Get
            Return _Nr
        End Get
        Set(value As String)
            _Nr = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property

    ''' <summary>
    ''' The getter formats as day.month.year, e.g. 31 December 2023 becomes "31.12.2023". The setter
    ''' converts the string to Date using the current culture, and throws if the string cannot be
    ''' parsed.
    ''' </summary>
    Public Property Abschlussstichtag As String
        Get
            Return _Abschlussstichtag.ToString("dd.MM.yyyy")
        End Get
        Set(value As String)
            _Abschlussstichtag = value
        End Set
    End Property
    ''' <summary>
    ''' Fields are only overwritten for non-null columns. Calling this again for another ID keeps
    ''' earlier values wherever the new row has NULL.
    ''' </summary>
    Public Sub ladeMandant(MandantID As Integer)
        Dim cs As String = My.Settings.TELTANOR_ConnectionString
        ' The order of this column list fixes the ordinals used in the reads below. Inserting or
        ' reordering a column shifts every index after it.
        Dim stmt As String = "SELECT [Nr]
                                          ,[Name]
                                          ,[Rechtsform]
                                          ,[Kapitalorientiert]
                                          ,[Branche]
                                          ,[Sitz]
                                          ,[GegruendetAm]
                                          ,[Adresse_str]
                                          ,[Adresse_plz_ort]
                                          ,[Abschlussstichtag]
                                          ,[Groesse]
                                          ,[Siegel]
                                          ,[Notizen]
                                          ,[Auftragserweiterung]
                                          ,[Rechnungslegungsnorm]
                                          ,[Ausgelagert]
                                          ,[Kanzlei]
                                          ,[Logo]
                                          ,[Abgeschlossen]
                                          ,[AusgelagertAm]
                                          ,[AbgeschlossenAm]
                                          ,[AbgeschlossenVon]
                                          ,[AusgelagertVon]
                                          ,[Kommentar]
                                      FROM [TELTANOR].[dbo].[Mandant] where ID = @ID"
        ' Any failure, whether connecting, reading or a type mismatch, ends up in the Catch. The
        ' name is then cleared, so the caller treats the load as no client.
        Try
            Using con As New SqlClient.SqlConnection(cs)
                con.Open()
                Using cmd As New SqlClient.SqlCommand(stmt, con)
                    cmd.Parameters.Clear()
                    ' The ID is passed as a typed parameter rather than concatenated into the SQL
                    ' text.
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = MandantID
                    Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
                    ' If several rows match, each pass of the loop overwrites the fields, so the
                    ' last row wins.
                    If reader.HasRows Then
                        While reader.Read()
                            ' The Int32 is turned into text and then converted back into the
                            ' Integer field.
                            _Nr = reader.GetInt32(0).ToString
                            ' Name is read without a null check, so a NULL name throws here and
                            ' ends in the Catch.
                            _Name = reader.GetString(1)
                            If Not reader.IsDBNull(2) Then _Rechtsform = reader.GetString(2)
                            If Not reader.IsDBNull(3) Then _Kapitalorientiert = reader.GetBoolean(3)
                            If Not reader.IsDBNull(4) Then _Branche = reader.GetString(4)
                            If Not reader.IsDBNull(5) Then _Sitz = reader.GetString(5)
                            If Not reader.IsDBNull(6) Then _GegruendetAm = reader.GetDateTime(6)
                            If Not reader.IsDBNull(7) Then _Adresse_str = reader.GetString(7)
                            If Not reader.IsDBNull(8) Then _Adresse_plz_ort = reader.GetString(8)
                            If Not reader.IsDBNull(9) Then _Abschlussstichtag = reader.GetDateTime(9)
                            If Not reader.IsDBNull(10) Then _Groesse = reader.GetString(10)
                            If Not reader.IsDBNull(11) Then _Siegel = reader.GetBoolean(11)
                            If Not reader.IsDBNull(12) Then _Notizen = reader.GetString(12)
                            If Not reader.IsDBNull(13) Then _Auftragserweiterung = reader.GetString(13)
                            If Not reader.IsDBNull(14) Then _Rechnungslegungsnorm = reader.GetString(14)
                            If Not reader.IsDBNull(15) Then _Ausgelagert = reader.GetBoolean(15)
                            If Not reader.IsDBNull(16) Then _Kanzlei = reader.GetBoolean(16)
                            If Not reader.IsDBNull(18) Then _Abgeschlossen = reader.GetBoolean(18)
                            If Not reader.IsDBNull(19) Then _AusgelagertAm = reader.GetDateTime(19)
                            If Not reader.IsDBNull(20) Then _AbgeschlossenAm = reader.GetDateTime(20)
                            If Not reader.IsDBNull(21) Then _AbgeschlossenVon = reader.GetString(21)
                            If Not reader.IsDBNull(22) Then _AusgelagertVon = reader.GetString(22)
                            If Not reader.IsDBNull(23) Then _Kommentar = reader.GetString(23)
                        End While
                    End If
                    ' The reader is closed before the connection is disposed, which frees the
                    ' connection for Close.
                    reader.Close()
                End Using
                con.Close()
            End Using
        Catch ce As Exception
            _Name = Nothing
            ' The modal box blocks until the user dismisses it, so the constructor does not return
            ' before then.
            MsgBox("Fehler beim Auslesen des Mandanten")

        End Try
    End Sub
End Class
