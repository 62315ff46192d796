''' <summary>
''' Loads one working paper into fields and a content stream, writes it to disk for editing, and
''' stores it in Arbeitshilfen. The constructor reads from a module handbook table or from
''' IND_Handbuch. schreibeDateiAufFestplatte() writes the stream to a temp file and records its path
''' in _DateiPfad, and the save methods read that file back to insert or update a row. The first
''' insert stores the new ID in _intArbeitshilfeID and _NEUE_AP_ID, and later saves update that row.
''' The grid save routines save the paper first, then write one side-table row per grid line and
''' create follow-up papers under fixed indexes, unless one already exists for the Mandant and
''' Abschlussjahr.
''' </summary>
Public Class ArbeitspapierModul
    Private _ID As Integer
    ''' <summary>
    ''' Document content. The loaders take it from the Daten column with GetStream, and
    ''' schreibeCopyDateiInDataField replaces it with a MemoryStream. Every writer returns without
    ''' writing when it is Nothing or has length 0.
    ''' </summary>
    Private _Daten As IO.Stream
    Private _Dateiname As String
    ''' <summary>
    ''' The setter stores the value as given and only the getter uppercases. Code inside the class
    ''' that reads _Modul directly sees the stored case, and reading through the property before a
    ''' value is set throws on Nothing.
    ''' </summary>
    Public Property Modul As String
        Set(value As String)
            _Modul = value
        End Set
        Get
            Return _Modul.ToUpper
        End Get
    End Property
    ''' <summary>
    ''' First set by the constructor from ModulDBName, which ladeDatei uses to build the handbook
    ''' table name. Both handbook loaders then replace it with the uppercased Modul column, while
    ''' the Arbeitshilfen loader keeps the column's case.
    ''' </summary>
    Private _Modul As String
    Private _Art As String
    Private _STD As Boolean ' für std. arbeitspapiere
    ''' <summary>
    ''' Display form of the index, derived from _Document_IndexDB by the loaders. Underscores become
    ''' dots and a resulting double dot becomes a space; for JAE and BILMOG_JAE the first two
    ''' characters are also dropped.
    ''' </summary>
    Private _Document_Index As String
    ''' <summary>
    ''' Index as stored in the database, with underscores. Saves write this form back as
    ''' Document_Index, FormatReihenfolge receives it for the SortIndex, and generate342 counts
    ''' existing rows by it.
    ''' </summary>
    Private _Document_IndexDB As String
    ''' <summary>
    ''' Extension without the dot, as stored in Endung. The loaders map it to _meineDateiArt, and
    ''' the disk writers append it to the file name after a dot.
    ''' </summary>
    Private _Endung As String
    ''' <summary>
    ''' GueltigAb and GueltigBis keep the Date default when the column is NULL. They are copied
    ''' unchanged into the inserts and the update.
    ''' </summary>
    Private _GueltigAb As Date
    Private _GueltigBis As Date
    Private _Eingespielt As Date
    ''' <summary>
    ''' VersionUp and VersionLo come from the loaded row and are copied into every row the class
    ''' inserts.
    ''' </summary>
    Private _VersionUp As Integer
    Private _VersionLo As Integer
    Private _Name As String
    ''' <summary>
    ''' The handbook loaders set it to the opening user's StdLogoID. The Arbeitshilfen loader takes
    ''' the Logo column and then looks up _Logoname by it.
    ''' </summary>
    Private _LogoID As Integer
    Private _Vorgaenger As Integer
    ''' <summary>
    ''' Set by the constructor. True loads from the module's own handbook table through ladeDatei;
    ''' False loads from IND_Handbuch through ladeDateiausIND.
    ''' </summary>
    Private _istStd As Boolean
    ''' <summary>
    ''' Set by every loader from _Endung. DOC or DOCX gives Word, XLS or XLSX gives Excel, PDF gives
    ''' PDF, and any other extension gives Sonstiges.
    ''' </summary>
    Private _meineDateiArt As DateiArt
    Private _erstelltAm As Date
    Private _erstelltvon As String
    ''' <summary>
    ''' Full path of the file written for editing, set by schreibeDateiAufFestplatte() and
    ''' schreibeCopyDateiInDataField. The save methods copy the file it names, and Pfad and
    ''' Datei_ext are cut from it.
    ''' </summary>
    Private _DateiPfad As String
    ''' <summary>
    ''' Polled by WordStart every 30 seconds. setzeIndex2841 declares a local of the same name, so
    ''' that method never assigns this field.
    ''' </summary>
    Private _myArbeitspapier As Arbeitspapier
    Private _myArbeitspapierModul As ArbeitspapierModul
    ''' <summary>
    ''' The field initialiser only binds the thread to WordStart; nothing runs until Start is called
    ''' on it.
    ''' </summary>
    Private neuerthread As New Threading.Thread(AddressOf WordStart)
    ''' <summary>
    ''' Holds the Date default until a save method sets it to Now. Kopfdaten tests for that default
    ''' to choose between the last-change line and the creation line.
    ''' </summary>
    Private _LetzteAenderungAM As Date
    ''' <summary>
    ''' Kuerzel of the opening user, set by the constructor. The save methods copy it into
    ''' _LetzteAenderungVON and write it as letzteAenderungVon; the inserts also write it as
    ''' Erstelltvon.
    ''' </summary>
    Private _geöffnetVon As String
    ''' <summary>
    ''' Starts as an empty string, so the inserts can pass it as a parameter value when no Kommentar
    ''' column was read.
    ''' </summary>
    Private _Kommentar As String = ""
    Private _LetzteAenderungVON As String
    ''' <summary>
    ''' True when the loaded paper has no content: either a NULL Daten column in the Arbeitshilfen
    ''' loader or a zero-length stream in the handbook loaders. The save methods then neither read a
    ''' file nor write the Daten column.
    ''' </summary>
    Private _istReport As Boolean = False
    ''' <summary>
    ''' Must be set before a loader runs, because the handbook loaders read its StdLogoID. The save
    ''' methods take BenutzerID, lastMandantID and lastMandant.Abschlussstichtag from it.
    ''' </summary>
    Private _geöffnetVonBenutzer As Benutzer
    Private _ausHandbuchJahr As String
    Private _WiederauflageAM As Date
    Private _WiederaufnahmeDurch As String = ""
    Private _Anzeigename As String = ""
    Private _Treeview_ParentID As Integer
    Private _ExternName As String = ""
    Private _ExternAnsprechpartner As String = ""
    Private _AHStatus As DateiStatus = DateiStatus.geschlossen
    Private _intArbeitshilfeID As Integer = 0
    Private _intArbeitshilfeTCMSID As Integer = 0
    Private _Index As String = ""
    Private _istFreigegeben As Boolean = False
    Private _warFreigegeben As Boolean = False
    Private _ParentIDRef As Integer = 0
    Private _ausHistorieLaden As Boolean = False
    Private _ausTCMSAHLaden As Boolean = False
    Private _ID_Original As Integer = 0
    Private _SollzeitenEingehalten As Boolean = False
    Private _Prozess As String = ""
    Private _InBenutzung As Boolean = False
    Private _dateLastcheck As Date
    Private _KontrolleVon As String = ""
    Private _KontrolleAM As Date
    ''' <summary>
    ''' The reviewer and QS names start as empty strings because every insert and the update call
    ''' .Length on them. That length decides whether the matching date is written or set to NULL.
    ''' </summary>
    Private _DurchgesehenVon As String = ""
    Private _DurchgesehenAM As Date
    Private _QSVon As String = ""
    Private _QSAM As Date
    ''' <summary>
    ''' Comes from the constructor's Rootname. SaveDocinDB_Arbeitshilfen and the update write it as
    ''' GroupCaptionName.
    ''' </summary>
    Private _GroupCaptionName As String
    Private _Sortindex As String
    ''' <summary>
    ''' Written as prozent by the update and by both non-generated inserts. The Arbeitshilfen loader
    ''' reads it, using 0 for NULL.
    ''' </summary>
    Private _prozent As Integer
    Private _zusatz As String
    Private _letzteAenderung_AH As String
    Private _Logoname As String
    Private _letzteAenderung As String
    Private _inPapierkorb As Boolean
    Private _ID_User As Integer
    Private _ID_Mandant As Integer
    Private _gesperrtVon As Integer
    Private _gesperrtAm As Date
    Private _gesperrt As Boolean
    Private _FreigabeVon As String
    Private _FreigabeAm As Date
    Private _Checksumme As String
    Private _aktiv As String
    Private _AHgesperrtVon As String
    Private _AhgesperrtAm As Date
    Private _AbschlussJahr As String
    Private _gridview As ucArbeitsplatz
    ''' <summary>
    ''' Stays 0 until an insert sets it together with _intArbeitshilfeID. Arbeitshilfe_speichern and
    ''' Arbeitshilfe_speichern_unter update when it is above 0 and insert otherwise.
    ''' </summary>
    Private _NEUE_AP_ID As Integer = 0
    ''' <summary>
    ''' Public setter: a value above 0 makes the next Arbeitshilfe_speichern call update the row
    ''' named by _intArbeitshilfeID instead of inserting a new one.
    ''' </summary>
    Public Property NEUE_AP_ID As Integer
        Get
            Return _NEUE_AP_ID
        End Get
        Set(value As Integer)
            _NEUE_AP_ID = value
        End Set
    End Property
    Public Property LogoID As Integer
        Get
            Return _LogoID
        End Get
        Set(value As Integer)
            _LogoID = value
        End Set
    End Property
    Public Property AHGridView As ucArbeitsplatz
        Get
            Return _gridview
        End Get
        Set(value As ucArbeitsplatz)
            _gridview = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes _prozent; a value set here is written as the prozent column by the next save.
    ''' </summary>
    Public Property ProzentBearbeitet As Integer
        Get
            Return _prozent
        End Get
        Set(value As Integer)
            _prozent = value
        End Set
    End Property
    ''' <summary>
    ''' The getter uppercases while the setter stores the value as given. The class's own queries
    ''' read the field directly and so pass the stored case. A Nothing field throws on read.
    ''' </summary>
    Public Property Document_IndexDB As String
        Get
            Return _Document_IndexDB.ToUpper
        End Get
        Set(value As String)
            _Document_IndexDB = value
        End Set
    End Property
    Public Property Art As String
        Get
            Return _Art
        End Get
        Set(value As String)
            _Art = value
        End Set
    End Property
    Public Property Document_Index As String
        Get
            Return _Document_Index
        End Get
        Set(value As String)
            _Document_Index = value
        End Set
    End Property
    Public Property Dateiname As String
        Get
            Return _Dateiname
        End Get
        Set(value As String)
            _Dateiname = value
        End Set
    End Property
    Public Property DateiPfad As String
        Get
            Return _DateiPfad
        End Get
        Set(value As String)
            _DateiPfad = value
        End Set
    End Property

    ''' <summary>
    ''' Folder and extension (without the dot) of DateiPfad. Pfad &amp; "\" &amp; Dateiname &amp; "." &amp;
    ''' Datei_ext is the name Word gives the open paper; frmStart finds the paper by it.
    ''' </summary>
    Public ReadOnly Property Pfad As String
        Get
            ' InStrRev returns the 1-based position of the last backslash, and Left keeps
            ' everything before it. For C:\t\a.docx the position is 5, so the result is C:\t. With
            ' no backslash, Math.Max turns -1 into 0 and the result is empty.
            Return Left(_DateiPfad, Math.Max(0, InStrRev(_DateiPfad, "\") - 1))
        End Get
    End Property

    Public ReadOnly Property Datei_ext As String
        Get
            ' Mid starts one character past the last dot. For C:\t\a.docx the dot is at 7, so the
            ' result is docx. With no dot, InStrRev gives 0, Mid starts at 1 and the whole path is
            ' returned.
            Return Mid(_DateiPfad, InStrRev(_DateiPfad, ".") + 1)
        End Get
    End Property

    ''' <summary>
    ''' No setter. Only the constructor and the Arbeitshilfen loader, which reads the ausHandbuch
    ''' column, assign the field.
    ''' </summary>
    Public ReadOnly Property ausHandbuchJahr As String
        Get
            Return _ausHandbuchJahr
        End Get
    End Property

    ''' <summary>Header data of this paper in Word, as Arbeitspapier.Kopfdaten_setzen_Word.</summary>
    Public Sub Kopfdaten_setzen_Word(ByRef oWord As Microsoft.Office.Interop.Word.Document)
        ' Delegates to the shared Arbeitspapier.Kopfdaten_Word, passing this paper's logo and the
        ' header values built by Kopfdaten.
        Arbeitspapier.Kopfdaten_Word(oWord, _LogoID, Kopfdaten())
    End Sub

    ''' <summary>
    ''' Builds three header lines with Arbeitspapier.Kopfzeile and hands them to
    ''' Arbeitspapier.Kopfdaten. The first line uses the last change when _LetzteAenderungAM differs
    ''' from the Date default (the comparison with Nothing), and the creator otherwise. So once any
    ''' of the three save methods has run, the header names the person who saved. The other two
    ''' lines come from the reviewer and QS fields.
    ''' </summary>
    Friend Function Kopfdaten() As Dictionary(Of String, String)
        Return Arbeitspapier.Kopfdaten(If(_LetzteAenderungAM = Nothing, Arbeitspapier.Kopfzeile(_erstelltvon, _erstelltAm), Arbeitspapier.Kopfzeile(_LetzteAenderungVON, _LetzteAenderungAM)), Arbeitspapier.Kopfzeile(_DurchgesehenVon, _DurchgesehenAM), Arbeitspapier.Kopfzeile(_QSVon, _QSAM))
    End Function
    ''' <summary>
    ''' Chosen by the loaders from Endung. The values are 1 to 3 and 9, not a continuous range.
    ''' </summary>
    Public Enum DateiArt
        Word = 1
        Excel = 2
        PDF = 3
        Sonstiges = 9
    End Enum
    ''' <summary>
    ''' _AHStatus starts at geschlossen.
    ''' </summary>
    Public Enum DateiStatus
        gespeichert = 0
        geändert = 1
        geschlossen = 2
        geöffnet = 3
    End Enum


    Public Property meineDateiArt As DateiArt
        Get
            Return _meineDateiArt
        End Get
        Set(value As DateiArt)
            _meineDateiArt = value
        End Set
    End Property
    ''' <summary>
    ''' erstelltvon and erstelltam start as the opening user and the construction time. The
    ''' Arbeitshilfen loader overwrites both, but only when ErstelltAm is not NULL.
    ''' </summary>
    Public Property erstelltvon As String
        Get
            Return _erstelltvon
        End Get
        Set(value As String)
            _erstelltvon = value
        End Set
    End Property
    Public Property erstelltam As DateTime
        Get
            Return _erstelltAm
        End Get
        Set(value As DateTime)
            _erstelltAm = value
        End Set
    End Property
    ''' <summary>
    ''' Fills the fields from the Arbeitshilfen row whose ID is _ID, then looks up the logo name on
    ''' the same connection. The reads use column ordinals, so they must follow the SELECT list
    ''' exactly; inserting a column into the list shifts every later ordinal. Any exception ends the
    ''' load with the CAP514 message. Fields read before the failure keep their new values and the
    ''' rest keep their old ones.
    ''' </summary>
    Private Sub ladeDateiausArbeitshilfen()
        Dim mySQLConnectionString As String = My.Settings.TELTANOR_ConnectionString
        Dim mySQLQuery As String = "SELECT [ID]
                                          ,[Daten]
                                          ,[Dateiname]
                                          ,[Modul]
                                          ,[Art]
                                          ,[Document_Index]
                                          ,[Endung]
                                          ,[GueltigAb]
                                          ,[GueltigBis]
                                          ,[Eingespielt]
                                          ,[VersionUp]
                                          ,[VersionLo]
                                          ,[ID_User]
                                          ,[ID_Mandant]
                                          ,[AbschlussJahr]
                                          ,[letzteAenderung]
                                          ,[FreigabeAM]
                                          ,[FreigabeVon]
                                          ,[DurchgesehenAm]
                                          ,[DurchgesehenVon]
                                          ,[QSAm]
                                          ,[QSVon]
                                          ,[Logo]
                                          ,[Erstelltvon]
                                          ,[ErstelltAm]
                                          ,[gesperrt]
                                          ,[gesperrtVon]
                                          ,[gesperrtAm]
                                          ,[Kommentar]
                                          ,[letzteAenderungVon]
                                          ,[inPapierkorb]
                                          ,[Zusatz]
                                          ,[CheckSumme]
                                          ,[aktiv]
                                          ,[AHgesperrtAm]
                                          ,[AHgesperrtVon]
                                          ,[ausHandbuch]
                                          ,[letzteAenderung_AH]
                                          ,[prozent]
                                          ,[GroupCaptionName]
                                          ,[Sortindex]
                                      FROM [dbo].[Arbeitshilfen] WHERE [ID]=@ID"

        Try
            Using mySQLConnection As New SqlClient.SqlConnection(mySQLConnectionString)
                mySQLConnection.Open()
                Using mySQLCommand As New SqlClient.SqlCommand(mySQLQuery, mySQLConnection)
                    mySQLCommand.Parameters.Clear()
                    ' Typed Int parameter; _ID holds the value given to the constructor or set by
                    ' a caller.
                    mySQLCommand.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    Dim reader As SqlClient.SqlDataReader = mySQLCommand.ExecuteReader()
                    If reader.HasRows Then
                        ' The key is ID, so at most one row is expected. If several rows came
                        ' back, the fields would hold the values of the last row read.
                        Do While reader.Read
                            _ID = reader.GetInt32(0)
                            ' A NULL content column marks the paper as a report, so the save
                            ' methods later leave Daten out.
                            If reader.IsDBNull(1) Then _istReport = True
                            _Daten = reader.GetStream(1)
                            ' The name goes through RemoveInvalidChars here because the disk
                            ' writers build the file name from it.
                            _Dateiname = RemoveInvalidChars(reader.GetString(2))
                            _Modul = reader.GetString(3)
                            _Art = reader.GetString(4)
                            _Document_IndexDB = reader.GetString(5)
                            _Endung = reader.GetString(6)
                            ' Nullable dates are assigned only when present. A NULL leaves the
                            ' field at its current value, usually the Date default.
                            If reader.IsDBNull(7) = False Then _GueltigAb = reader.GetDateTime(7)
                            If reader.IsDBNull(8) = False Then _GueltigBis = reader.GetDateTime(8)
                            If reader.IsDBNull(9) = False Then _Eingespielt = reader.GetDateTime(9)
                            _VersionUp = reader.GetInt32(10)
                            _VersionLo = reader.GetInt32(11)
                            _ID_User = reader.GetInt32(12)
                            _ID_Mandant = reader.GetInt32(13)
                            _AbschlussJahr = reader.GetString(14)
                            ' letzteAenderung is a String field, so VB's implicit conversion turns
                            ' the DateTime into text.
                            If Not reader.IsDBNull(15) Then _letzteAenderung = reader.GetDateTime(15)
                            ' In each name/date pair the date column decides. When the date is
                            ' NULL, neither the date nor the name is read, so the name keeps its
                            ' initial value ("" for the reviewer and QS names).
                            If Not reader.IsDBNull(16) Then
                                _FreigabeAm = reader.GetDateTime(16)
                                _FreigabeVon = reader.GetString(17)
                            End If
                            If Not reader.IsDBNull(18) Then
                                _DurchgesehenAM = reader.GetDateTime(18)
                                _DurchgesehenVon = reader.GetString(19)
                            End If
                            If Not reader.IsDBNull(20) Then
                                _QSAM = reader.GetDateTime(20)
                                _QSVon = reader.GetString(21)
                            End If
                            ' Columns read without an IsDBNull test, such as Logo here, must not
                            ' be NULL. A NULL raises an exception, the outer Catch shows CAP514,
                            ' and the fields after this one are not filled.
                            _LogoID = reader.GetInt32(22)
                            ' The test is on ErstelltAm (ordinal 24) although Erstelltvon (ordinal
                            ' 23) is read first. The same date-first test guards gesperrtVon by
                            ' gesperrtAm below.
                            If Not reader.IsDBNull(24) Then
                                _erstelltvon = reader.GetString(23)
                                _erstelltAm = reader.GetDateTime(24)
                            End If

                            ' gesperrt and inPapierkorb are read as non-nullable bit columns.
                            _gesperrt = reader.GetBoolean(25)
                            If Not reader.IsDBNull(27) Then
                                _gesperrtVon = reader.GetString(26)
                                _gesperrtAm = reader.GetDateTime(27)
                            End If
                            ' Kommentar keeps its initial empty string when the column is NULL.
                            If Not reader.IsDBNull(28) Then _Kommentar = reader.GetString(28)
                            If Not reader.IsDBNull(29) Then _LetzteAenderungVON = reader.GetString(29)
                            _inPapierkorb = reader.GetBoolean(30)
                            If Not reader.IsDBNull(31) Then _zusatz = reader.GetString(31)
                            If Not reader.IsDBNull(32) Then _Checksumme = reader.GetString(32)
                            If Not reader.IsDBNull(33) Then _aktiv = reader.GetDateTime(33)
                            If Not reader.IsDBNull(34) Then
                                _AhgesperrtAm = reader.GetDateTime(34)
                                _AHgesperrtVon = reader.GetString(35)
                            End If
                            ' ausHandbuch is read without a null test and replaces the year that
                            ' was given to the constructor.
                            _ausHandbuchJahr = reader.GetString(36)
                            If Not reader.IsDBNull(37) Then _letzteAenderung_AH = reader.GetDateTime(37)
                            ' Reset before the optional read, so a NULL prozent gives 0 rather
                            ' than a value left over from an earlier load.
                            _prozent = 0
                            If Not reader.IsDBNull(38) Then _prozent = reader.GetInt32(38)

                            ' Overwrites the Rootname and Sortindex given to the constructor with
                            ' the stored values.
                            _GroupCaptionName = reader.GetString(39)
                            _Sortindex = reader.GetString(40)


                            ' Example: Document_Index 1_2_3 becomes 1.2.3. For JAE or BILMOG_JAE,
                            ' Right then keeps the last length − 2 = 3 characters, giving 2.3. For
                            ' other modules, 3_4__5 becomes 3.4..5 and then 3.4 5.
                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Microsoft.VisualBasic.Right(_Document_IndexDB.Replace("_", "."), _Document_IndexDB.Length - 2).Replace("..", " ")
                            Else
                                _Document_Index = _Document_IndexDB.Replace("_", ".").Replace("..", " ")
                            End If
                            ' The extension is compared in upper case, so Docx and DOCX both
                            ' select Word.
                            Select Case _Endung.ToUpper
                                Case "DOC", "DOCX"
                                    _meineDateiArt = DateiArt.Word
                                Case "XLS", "XLSX"
                                    _meineDateiArt = DateiArt.Excel
                                Case "PDF"
                                    _meineDateiArt = DateiArt.PDF
                                Case Else
                                    _meineDateiArt = DateiArt.Sonstiges
                            End Select
                        Loop
                    End If
                    ' The reader must be closed before the logo command runs on the same
                    ' connection, because a connection without multiple active result sets allows
                    ' only one open reader.
                    reader.Close()
                End Using
                If IsNumeric(_LogoID) Then
                    ' ExecuteScalar returns Nothing when no Logo row matches, which leaves
                    ' _Logoname as Nothing.
                    mySQLQuery = "select Logoname from Logo where ID=@ID"
                    Using mySQLCommand As New SqlClient.SqlCommand(mySQLQuery, mySQLConnection)
                        mySQLCommand.Parameters.Clear()
                        mySQLCommand.Parameters.Add("@ID", SqlDbType.Int).Value = _LogoID
                        _Logoname = mySQLCommand.ExecuteScalar
                    End Using
                End If
                mySQLConnection.Close()
            End Using

        Catch ex As Exception
            ' Only a fixed message is shown; the exception text is neither displayed nor logged.
            MsgBox("Fehler beim Lesen des AP (CAP514)")
        End Try
    End Sub
    ''' <summary>
    ''' Records the opening user as creator with the current time, stores the group caption and sort
    ''' index, and then loads the paper. _geöffnetVonBenutzer must be assigned before the loader is
    ''' called, because both loaders read its StdLogoID. The user object must not be Nothing, since
    ''' its Kuerzel is read on the first line.
    ''' </summary>
    Sub New(ModulDBName As String, DokID As Integer, geöffnetVonBenutzer As Benutzer, ausHandbuchJahr As String, Rootname As String, Sortindex As String, istStd As Boolean)
        _Modul = ModulDBName
        _ID = DokID
        _erstelltvon = geöffnetVonBenutzer.Kuerzel
        _erstelltAm = Now
        _geöffnetVon = geöffnetVonBenutzer.Kuerzel
        _geöffnetVonBenutzer = geöffnetVonBenutzer
        _ausHandbuchJahr = ausHandbuchJahr
        _GroupCaptionName = Rootname
        _Sortindex = Sortindex
        _istStd = istStd
        ' istStd decides the source table: True reads [Modul_Handbuch] through ladeDatei, and
        ' False reads IND_Handbuch.
        If _istStd = True Then
            ladeDatei()
        Else
            ladeDateiausIND()
        End If
    End Sub
    ''' <summary>Loads a handbook document without group caption and sort index (handbook export).</summary>
    Sub New(ModulDBName As String, DokID As Integer, geöffnetVonBenutzer As Benutzer, ausHandbuchJahr As String, istStd As Boolean)
        ' Passes an empty group caption and sort index. The handbook loaders set neither field, so
        ' both stay empty.
        Me.New(ModulDBName, DokID, geöffnetVonBenutzer, ausHandbuchJahr, "", "", istStd)
    End Sub
    ''' <summary>
    ''' Creates at most one paper with the next free index 2_8_4_n for the Mandant, and only when
    ''' the risk row has no paper yet. It probes n = 1 to 30 in order, counting non-deleted rows for
    ''' each index, and takes the first n with no row. Example: with 2_8_4_1 and 2_8_4_2 present, n
    ''' = 3 is the first count of 0, so generateAH2841 receives 2_8_4_3.
    ''' </summary>
    Private Sub generateRisiken284x(id_ausgewertet As Integer, RisikoBeschreibung As String, ID As Integer, ID_Mandant As Integer)
        Dim myCount As Integer = 0
        Dim maxCount As Integer = 0
        Dim formatedcount As String
        ' A non-zero id_ausgewertet means the risk row already has a linked paper, and the method
        ' does nothing.
        If id_ausgewertet = 0 Then
            formatedcount = String.Format("select count(ID) from Arbeitshilfen where ID_Mandant = {0} and [inPapierkorb] = 0 and Document_index like '2_8_4_%'", ID_Mandant)
            Using myconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
                myconn.Open()
                Using mycmd As New SqlClient.SqlCommand
                    mycmd.Connection = myconn
                    mycmd.CommandType = CommandType.Text
                    Try
                        ' If every n from 1 to 30 is taken, the loop ends with myCount above 0 and
                        ' the check after the loop creates nothing.
                        For index = 1 To 30
                            ' Both placeholders are integers, so only digits enter the SQL text
                            ' there. In LIKE, each underscore matches any single character.
                            formatedcount = String.Format("select count(ID) from Arbeitshilfen where ID_Mandant = {0} and [inPapierkorb] = 0 and Document_index like '2_8_4_{1}'", ID_Mandant, index)
                            mycmd.CommandText = formatedcount
                            myCount = mycmd.ExecuteScalar
                            ' maxCount records the first free n. Exit For stops the probing, so
                            ' later gaps are not considered.
                            If myCount = 0 Then
                                maxCount = index
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        myCount = -1
                        MsgBox("Fehler beim Generieren von 2.8.4.x (Code AH3645y).")
                        My.Application.Log.WriteEntry("Fehler beim generieren von 2.8.4.x  (Code AH3645y, " & ex.Message & ")", TraceEventType.Error)
                    End Try
                End Using
                ' Only a free slot leaves myCount at 0. A failed count sets myCount to -1, so no
                ' paper is created.
                If myCount = 0 Then
                    generateAH2841(RisikoBeschreibung, String.Format("2_8_4_{0}", maxCount), ID)
                End If
                myconn.Close()
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Inserts a new Arbeitshilfen row built from this paper's fields but owned by the logged-in
    ''' user. It then copies in the content of the highest 2_8_4_1 version from BILMOG_JAP_Handbuch,
    ''' links the risk row to the new paper, and finally stamps the index into the document with
    ''' setzeIndex2841. All three statements share one Try, so a failure stops the remaining steps
    ''' and shows AH284x.
    ''' </summary>
    Private Sub generateAH2841(Dateiname As String, myIndex As String, ID As Integer)
        Dim myCount As Integer = 0
        ' Owner, Mandant, Abschlussstichtag, logo and creator come from
        ' frmStart.angemeldeterBenutzer, not from _geöffnetVonBenutzer.
        Dim myBenutzer As Benutzer = frmStart.angemeldeterBenutzer
        Dim neuerAGD As String = "Risiken auf der Abschlussebene und Begründung  - " & Dateiname
        ' The stored name is capped at 2000 characters. The fixed prefix stays, and Left cuts the
        ' end of the risk description.
        If neuerAGD.Length > 2000 Then neuerAGD = Left(neuerAGD, 2000)
        Dim myQuery As String = "INSERT INTO [dbo].[Arbeitshilfen]
           (
           [Dateiname]
           ,[Modul]
           ,[Art]
           ,[Document_Index]
           ,[Endung]
           ,[GueltigAb]
           ,[GueltigBis]
           ,[Eingespielt]
           ,[VersionUp]
           ,[VersionLo]
           ,[ID_User]
           ,[ID_Mandant]
           ,[AbschlussJahr]
           ,[letzteAenderung]
           ,[DurchgesehenAm]
           ,[DurchgesehenVon]
           ,[QSAm]
           ,[QSVon]
           ,[Logo]
           ,[Erstelltvon]
           ,[ErstelltAm]
           ,[gesperrt]
           ,[gesperrtVon]
           ,[gesperrtAm]
           ,[Kommentar]
           ,[inPapierkorb]
           ,[letzteAenderungVon]
           ,[ausHandbuch]
           ,[aktiv]
           ,[Zusatz]
           ,[CheckSumme]
           ,[AHgesperrtAm]
           ,[AHgesperrtVon]
           ,[letzteAenderung_AH]
           ,[prozent]
           ,[GroupCaptionName]
           ,[SortIndex]
        )VALUES(
       @Dateiname
      ,@Modul
      ,@Art
      ,@Document_Index
      ,@Endung
      ,@GueltigAb
      ,@GueltigBis
      ,@Eingespielt
      ,@VersionUp
      ,@VersionLo
      ,@ID_User
      ,@ID_Mandant
      ,@AbschlussJahr
      ,@letzteAenderung
      ,@DurchgesehenAm
      ,@DurchgesehenVon
      ,@QSAm
      ,@QSVon
      ,@Logo
      ,@Erstelltvon
      ,@ErstelltAm
      ,@gesperrt
      ,@gesperrtVon
      ,@gesperrtAm
      ,@Kommentar
      ,@inPapierkorb
      ,@letzteAenderungVon
      ,@ausHandbuch
      ,@aktiv
      ,@Zusatz
      ,@CheckSumme
      ,@AHgesperrtAm
      ,@AHgesperrtVon
      ,@letzteAenderung_AH
      ,@prozent
      ,@GroupCaptionName
      ,@SortIndex
)"
        Using myconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myconn.Open()
            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = myQuery
                mycmd.Parameters.AddWithValue("@Dateiname", neuerAGD)
                mycmd.Parameters.AddWithValue("@Modul", _Modul)
                mycmd.Parameters.AddWithValue("@Art", _Art)
                mycmd.Parameters.AddWithValue("@Document_Index", myIndex)
                mycmd.Parameters.AddWithValue("@Endung", _Endung)
                mycmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                mycmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                mycmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                mycmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                mycmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                mycmd.Parameters.AddWithValue("@ID_User", myBenutzer.BenutzerID)
                mycmd.Parameters.AddWithValue("@ID_Mandant", myBenutzer.lastMandantID)
                mycmd.Parameters.AddWithValue("@AbschlussJahr", myBenutzer.lastMandant.Abschlussstichtag)
                mycmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                ' DurchgesehenAm and QSAm are written only when the matching name is non-empty;
                ' otherwise the date goes in as NULL. The same rule is repeated in every insert
                ' and in the update.
                If _DurchgesehenVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAM)
                End If
                mycmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@QSAm", _QSAM)
                End If
                mycmd.Parameters.AddWithValue("@QSVon", _QSVon)
                mycmd.Parameters.AddWithValue("@Logo", myBenutzer.StdLogoID)
                mycmd.Parameters.AddWithValue("@Erstelltvon", myBenutzer.Kuerzel)
                mycmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                mycmd.Parameters.AddWithValue("@gesperrt", 0)
                mycmd.Parameters.AddWithValue("@gesperrtVon", "")
                mycmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                mycmd.Parameters.AddWithValue("@inPapierkorb", 0)
                mycmd.Parameters.AddWithValue("@letzteAenderungvon", myBenutzer.Kuerzel)
                mycmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                mycmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                mycmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                mycmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                mycmd.Parameters.AddWithValue("@prozent", 33)
                ' Generated 2.8.4.x papers always get this group caption and start at prozent 33,
                ' whatever this paper's own values are.
                mycmd.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")
                ' The sort index is computed from the new index and the raw risk description, not
                ' from the prefixed name.
                mycmd.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(myIndex, Dateiname))
                Try
                    mycmd.ExecuteNonQuery()
                    ' Read on the same open connection, because @@IDENTITY returns the last
                    ' identity value generated in that session.
                    mycmd.CommandText = "Select @@IDENTITY"
                    ' ExecuteScalar returns the identity as an object, which VB converts to
                    ' Integer on assignment. From here on, myCount holds the new row's ID.
                    myCount = mycmd.ExecuteScalar()

                    ' The subquery selects the content at the highest VersionUp of 2_8_4_1. It
                    ' must return exactly one row there; otherwise SQL Server raises an error and
                    ' the Catch reports AH284x. With no matching handbook row, Daten becomes NULL.
                    mycmd.CommandText = "Update [dbo].[Arbeitshilfen] set Daten = (select daten from  BILMOG_JAP_Handbuch where Document_Index = '2_8_4_1' and VersionUp = (select max(VersionUp) from BILMOG_JAP_Handbuch where Document_Index = '2_8_4_1')) where ID = @ID"
                    ' The insert's parameters are cleared before each follow-up statement, so only
                    ' the parameters that statement names are sent.
                    mycmd.Parameters.Clear()
                    mycmd.Parameters.AddWithValue("@ID", myCount)
                    mycmd.ExecuteNonQuery()

                    ' Marks the risk row with the new paper's ID in ID_AH_Ausgewertet. The row is
                    ' found by Id_Risiken (the ID of the grid row) and ID_AH (this paper).
                    mycmd.CommandText = "Update [dbo].[JAP_Pruefungsstrategie_Risiken_Tabelle_AH] set [ID_AH_Ausgewertet] = @ID_AUSGEWERTET Where [Id_Risiken]=@ID and ID_AH=@ID_AH"
                    mycmd.Parameters.Clear()
                    mycmd.Parameters.AddWithValue("@ID_AUSGEWERTET", myCount)
                    mycmd.Parameters.AddWithValue("@ID", ID)
                    mycmd.Parameters.AddWithValue("@ID_AH", _intArbeitshilfeID)
                    mycmd.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern von 2.8.4.x (Code AH284x).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern von 2.8.4.x (Code AH284x, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            myconn.Close()
        End Using
        ' Runs after the connection is released, and only when an ID was obtained. If the insert
        ' failed, myCount is still 0 at this point.
        If myCount > 0 Then setzeIndex2841(myIndex, myCount)

    End Sub
    ''' <summary>
    ''' Stamps a new index into a stored paper. It writes the paper's file with
    ''' Arbeitspapier.schreibeDatei, opens it in a separate Word instance, and lets
    ''' Arbeitspapier.ChangeIndexAP apply the index. It then saves and quits Word, writes the file
    ''' back to Arbeitshilfen, and deletes it.
    ''' </summary>
    Public Sub setzeIndex2841(My_New_Index As String, ID_AH As Integer)
        Dim myWordApp As Microsoft.Office.Interop.Word.Application
        ' myWordApp is a fresh local, so this block always runs and each call starts its own Word
        ' instance.
        If myWordApp Is Nothing Then
            Try
                ' Late-bound creation through the Word.Application ProgID. A failure is logged as
                ' critical, and the next line tries the interop constructor instead.
                myWordApp = CreateObject("Word.Application")
            Catch ex As Exception
                My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message)

            End Try
            ' Runs only when CreateObject failed. If this also throws, the exception leaves the
            ' method before any paper is loaded.
            If myWordApp Is Nothing Then myWordApp = New Microsoft.Office.Interop.Word.Application
        End If


        ' Local variable that shadows the field of the same name, so WordStart's polling is not
        ' affected by this paper.
        Dim _myArbeitspapier As New Arbeitspapier(ID_AH, frmStart.angemeldeterBenutzer)
        Try
            ' schreibeDatei must run first because it provides the DateiPfad that Word opens.
            _myArbeitspapier.schreibeDatei()

            ' Word makes the opened file the ActiveDocument used on the next two lines.
            myWordApp.Documents.Open(_myArbeitspapier.DateiPfad)
            ' Underscores become dots and a trailing dot is appended, so 2_8_4_3 is passed as the
            ' text 2.8.4.3. with the dot at the end.
            Arbeitspapier.ChangeIndexAP(My_New_Index.Replace("_", ".") & ".", myWordApp.ActiveDocument)
            myWordApp.ActiveDocument.Save()
        Finally
            myWordApp.Quit(False)
        End Try

        ' Runs after Word has quit, so the saved file is closed when its bytes are stored. The
        ' local file is removed afterwards.
        _myArbeitspapier.SaveDocinDB_Arbeitshilfen()
        _myArbeitspapier.löscheDatei()

    End Sub
    ''' <summary>
    ''' Loads the paper from IND_Handbuch by _ID. That table has only Eingespielt as a date, so this
    ''' one column (ordinal 7) supplies GueltigAb, Eingespielt and GueltigBis (Eingespielt plus 100
    ''' years). Its nullness also gates the two version reads. Any exception ends the load with the
    ''' AM921 message, which includes the exception text.
    ''' </summary>
    Private Sub ladeDateiausIND()
        Dim mySQLConnectionString As String = My.Settings.TELTANOR_ConnectionString
        Dim mySQLQuery As String = "SELECT [ID],
	                                    [Daten],
	                                    [Dateiname],
	                                    [Modul],
	                                    [Art],
	                                    [Document_Index],
	                                    [Endung],
	                                    [Eingespielt],
	                                    [VersionUp],
	                                    [VersionLo],
	                                    [Name],
	                                    [Vorgaenger]
                                      FROM [dbo].[IND_Handbuch] Where ID=@ID"
        Try
            Using mySQLConnection As New SqlClient.SqlConnection(mySQLConnectionString)
                mySQLConnection.Open()
                Using mySQLCommand As New SqlClient.SqlCommand(mySQLQuery, mySQLConnection)
                    mySQLCommand.Parameters.Clear()
                    mySQLCommand.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    Dim reader As SqlClient.SqlDataReader = mySQLCommand.ExecuteReader()
                    If reader.HasRows Then
                        Do While reader.Read
                            _ID = reader.GetInt32(0)
                            _Daten = reader.GetStream(1)
                            _Dateiname = RemoveInvalidChars(reader.GetString(2))
                            ' Replaces the constructor's module name with the stored one in upper
                            ' case.
                            _Modul = reader.GetString(3).ToUpper
                            _Art = reader.GetString(4)
                            ' _STD is fixed to False for IND papers; only ladeDatei reads it from
                            ' the row.
                            _STD = False
                            _Document_IndexDB = reader.GetString(5)
                            _Endung = reader.GetString(6)
                            If reader.IsDBNull(7) = False Then _GueltigAb = reader.GetDateTime(7)
                            ' GueltigBis is derived rather than stored: it is the Eingespielt
                            ' value plus 100 years.
                            If reader.IsDBNull(7) = False Then _GueltigBis = reader.GetDateTime(7).AddYears(100)
                            If reader.IsDBNull(7) = False Then _Eingespielt = reader.GetDateTime(7)
                            ' When Eingespielt is NULL, the versions are not read either, so both
                            ' keep their current values.
                            If reader.IsDBNull(7) = False Then _VersionUp = reader.GetInt32(8)
                            If reader.IsDBNull(7) = False Then _VersionLo = reader.GetInt32(9)
                            _Name = reader.GetString(10)
                            ' The logo is not stored in IND_Handbuch, so it is taken from the
                            ' opening user. This is why the constructor sets _geöffnetVonBenutzer
                            ' before calling the loader.
                            _LogoID = _geöffnetVonBenutzer.StdLogoID
                            If reader.IsDBNull(11) = False Then _Vorgaenger = reader.GetInt32(11)

                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Microsoft.VisualBasic.Right(_Document_IndexDB.Replace("_", "."), _Document_IndexDB.Length - 2).Replace("..", " ")
                            Else
                                _Document_Index = _Document_IndexDB.Replace("_", ".").Replace("..", " ")
                            End If
                            Select Case _Endung.ToUpper
                                Case "DOC", "DOCX"
                                    _meineDateiArt = DateiArt.Word
                                Case "XLS", "XLSX"
                                    _meineDateiArt = DateiArt.Excel
                                Case "PDF"
                                    _meineDateiArt = DateiArt.PDF
                                Case Else
                                    _meineDateiArt = DateiArt.Sonstiges
                            End Select
                            ' A zero-length stream marks a report; unlike the Arbeitshilfen
                            ' loader, this loader does not test for NULL.
                            If _Daten.Length = 0 Then _istReport = True
                        Loop
                    End If
                    reader.Close()
                End Using
                mySQLConnection.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler Code: AM921" & " (" & ex.Message & ")", MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the paper by _ID from the handbook table of the module given to the constructor. Any
    ''' exception ends the load with the AM1015 message, which includes the exception text.
    ''' </summary>
    Private Sub ladeDatei()
        Dim mySQLConnectionString As String = My.Settings.TELTANOR_ConnectionString
        ' The table name is formatted into the SQL text because identifiers cannot be parameters.
        ' Doubling ] keeps the bracketed name closed, so Modul BILMOG_JAP gives
        ' [dbo].[BILMOG_JAP_Handbuch].
        Dim mySQLQuery As String = String.Format("SELECT [ID],
	                                    [Daten],
	                                    [Dateiname],
	                                    [Modul],
	                                    [Art],
	                                    [STD],
	                                    [Document_Index],
	                                    [Endung],
	                                    [GueltigAb],
	                                    [GueltigBis],
	                                    [Eingespielt],
	                                    [VersionUp],
	                                    [VersionLo],
	                                    [Name],
	                                    [Logo],
	                                    [Vorgaenger]
                                      FROM [dbo].[{0}_Handbuch] Where ID=@ID", _Modul.Replace("]", "]]"))
        Try
            Using mySQLConnection As New SqlClient.SqlConnection(mySQLConnectionString)
                mySQLConnection.Open()
                Using mySQLCommand As New SqlClient.SqlCommand(mySQLQuery, mySQLConnection)
                    mySQLCommand.Parameters.Clear()
                    mySQLCommand.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    Dim reader As SqlClient.SqlDataReader = mySQLCommand.ExecuteReader()
                    If reader.HasRows Then
                        Do While reader.Read
                            _ID = reader.GetInt32(0)
                            _Daten = reader.GetStream(1)
                            _Dateiname = RemoveInvalidChars(reader.GetString(2))
                            ' Replaces the module name with the stored one in upper case. The
                            ' table name above was already built from the constructor's value.
                            _Modul = reader.GetString(3).ToUpper
                            _Art = reader.GetString(4)
                            ' The standard flag is read only here; the IND loader sets it to
                            ' False.
                            _STD = reader.GetBoolean(5)
                            _Document_IndexDB = reader.GetString(6)
                            _Endung = reader.GetString(7)

                            If reader.IsDBNull(8) = False Then _GueltigAb = reader.GetDateTime(8)
                            If reader.IsDBNull(9) = False Then _GueltigBis = reader.GetDateTime(9)
                            If reader.IsDBNull(10) = False Then _Eingespielt = reader.GetDateTime(10)
                            ' Unlike in the Arbeitshilfen loader, the version numbers are nullable
                            ' here and keep their current values when NULL.
                            If reader.IsDBNull(11) = False Then _VersionUp = reader.GetInt32(11)
                            If reader.IsDBNull(12) = False Then _VersionLo = reader.GetInt32(12)
                            ' Name is read without a null test, so it must not be NULL.
                            _Name = reader.GetString(13)
                            ' The Logo column (ordinal 14) is selected but not read; the opening
                            ' user's StdLogoID is used instead.
                            _LogoID = _geöffnetVonBenutzer.StdLogoID
                            If reader.IsDBNull(15) = False Then _Vorgaenger = reader.GetInt32(15)

                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Microsoft.VisualBasic.Right(_Document_IndexDB.Replace("_", "."), _Document_IndexDB.Length - 2).Replace("..", " ")
                            Else
                                _Document_Index = _Document_IndexDB.Replace("_", ".").Replace("..", " ")
                            End If
                            Select Case _Endung.ToUpper
                                Case "DOC", "DOCX"
                                    _meineDateiArt = DateiArt.Word
                                Case "XLS", "XLSX"
                                    _meineDateiArt = DateiArt.Excel
                                Case "PDF"
                                    _meineDateiArt = DateiArt.PDF
                                Case Else
                                    _meineDateiArt = DateiArt.Sonstiges
                            End Select
                            ' A zero-length stream marks a report, as in the IND loader.
                            If _Daten.Length = 0 Then _istReport = True
                        Loop
                    End If
                    reader.Close()
                End Using
                mySQLConnection.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler Code: AM1015" & " (" & ex.Message & ")", MsgBoxStyle.OkOnly)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads _Daten from the file QSSUSERpathTemp\Dateiname.Endung, a path without the random
    ''' subfolder. The content is copied into a new MemoryStream and rewound, so later readers start
    ''' at the first byte. The method does nothing while _Daten is empty, so it only refreshes
    ''' content that was already loaded.
    ''' </summary>
    Sub schreibeCopyDateiInDataField()
        If _Daten Is Nothing OrElse _Daten.Length = 0 Then
            Exit Sub
        End If
        Dim name As String = _Dateiname & "." & _Endung
        ' _DateiPfad now points to this fixed location, built from the name and extension.
        _DateiPfad = QSSUSERpathTemp & "\" & name
        ' FileMode.Open requires the file to exist; a missing file throws to the caller. The
        ' reading stream is closed once the copy is done.
        Dim myFileStream As New System.IO.FileStream(_DateiPfad, IO.FileMode.Open, IO.FileAccess.Read)
        ' The file's bytes replace the previous content entirely.
        _Daten = New IO.MemoryStream()
        myFileStream.CopyTo(_Daten)
        _Daten.Position = 0
        myFileStream.Close()
    End Sub
    ''' <summary>Writes the document as Dateiname.Endung into the folder Ordner.</summary>
    Sub schreibeDateiAufFestplatte(Ordner As String)
        ' No file is created for empty content, which is how reports with length 0 are handled.
        If _Daten Is Nothing OrElse _Daten.Length = 0 Then
            Exit Sub
        End If
        ' Rewinds when possible, so the whole content is copied even if the stream was read
        ' before. A non-seekable stream is copied from its current position.
        If _Daten.CanSeek Then _Daten.Position = 0
        ' FileMode.Create replaces an existing file of the same name. Unlike the parameterless
        ' overload, this one does not set _DateiPfad.
        Using myFileStream As New System.IO.FileStream(Ordner & "\" & RemoveInvalidChars(_Dateiname) & "." & _Endung, IO.FileMode.Create, IO.FileAccess.Write)
            _Daten.CopyTo(myFileStream)
        End Using
    End Sub
    ''' <summary>
    ''' Writes the content into a new random subfolder of QSSUSERpathTemp and records the path in
    ''' _DateiPfad, which the save methods later read back. When the content is empty, it returns
    ''' without writing and leaves _DateiPfad unchanged.
    ''' </summary>
    Sub schreibeDateiAufFestplatte()
        If _Daten Is Nothing OrElse _Daten.Length = 0 Then
            Exit Sub
        End If
        Dim name As String
        ' A random folder keeps several copies of the same paper apart in the temp folder.
        ' "Bericht" with Endung "docx" gives a name like "k3j2h1g0.p9o\Bericht.docx", which Word
        ' reports as Pfad\Dateiname.Datei_ext. Removing CR first turns CR LF into a bare LF, and
        ' the last Replace strips that.
        name = System.IO.Path.GetRandomFileName
        ' CreateDirectory must come before the file stream, because FileStream does not create
        ' folders.
        System.IO.Directory.CreateDirectory(QSSUSERpathTemp & "\" & name)
        name &= "\" & Replace(Replace(Replace(_Dateiname, vbCr, ""), vbCrLf, ""), vbLf, "") & "." & _Endung

        ' From here on, Pfad, Datei_ext and the save methods work with this path.
        _DateiPfad = QSSUSERpathTemp & "\" & name
        ' Any file already at this path is deleted, so OpenOrCreate below starts with an empty
        ' file and no old bytes remain past the new end.
        If System.IO.File.Exists(_DateiPfad) = True Then
            System.IO.File.Delete(_DateiPfad)
        End If
        Dim myFileStream As New System.IO.FileStream(_DateiPfad, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
        ' The stream is rewound first, so the whole document is written.
        If _Daten.CanSeek Then _Daten.Position = 0
        _Daten.CopyTo(myFileStream)
        myFileStream.Close()
    End Sub
    ''' <summary>
    ''' Saves the paper first so _intArbeitshilfeID holds a real ID, then writes one row per
    ''' selected grid line through saveJAP342_2022. Each cell is read as text. An empty cell keeps
    ''' the default (-1 for the integer fields, False for the flags), and a non-empty cell goes
    ''' through VB's implicit conversion, so True/False and digits are expected. A value that does
    ''' not convert throws out of the method, and rows saved before it stay saved.
    ''' </summary>
    Sub Arbeitshilfe_speichern_342_2022(Zeilen As List(Of Integer), view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Updates when the paper already has an Arbeitshilfen row and inserts otherwise; the
        ' insert sets _intArbeitshilfeID for the rows below.
        If _intArbeitshilfeID > 0 Then
            UpdateDocinDB_Arbeitshilfen()
        Else
            SaveDocinDB_Arbeitshilfen()
        End If
        Dim ID_Vorlage As Integer 'Bilanzposition
        Dim Betrag As String
        Dim Prozent As String
        Dim PHdokumentiert_Nein As Boolean
        Dim PHdokumentiert_JA As Boolean
        Dim Bemerkung As String = String.Empty
        Dim Ausgewertet As Integer
        Dim Nachweis_NachKontrolle As Integer
        Dim Bewertung_NachKontrolle As Integer
        Dim Ausweis_NachKontrolle As Integer
        Dim IKS_NachKontrolle As Integer
        Dim STD_S0 As Boolean
        Dim STD_S1 As Boolean
        Dim STD_Nachweis As Integer
        Dim STD_Bewertung As Integer
        Dim STD_Ausweis As Integer
        Dim STD_IKS As Integer
        Dim Anpassung_Nachweis As Boolean
        Dim Anpassung_Bewertung As Boolean
        Dim Anpassung_Ausweis As Boolean
        Dim Anpassung_IKS As Boolean


        Using myconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myconn.Open()
            ' Every field is reset at the start of each row, so an empty cell never inherits the
            ' previous row's value.
            For Each rownum In Zeilen
                PHdokumentiert_Nein = False
                PHdokumentiert_JA = False
                Nachweis_NachKontrolle = -1
                Bewertung_NachKontrolle = -1
                Ausweis_NachKontrolle = -1
                IKS_NachKontrolle = -1
                STD_S0 = False
                STD_S1 = False
                STD_Nachweis = -1
                STD_Bewertung = -1
                STD_Ausweis = -1
                STD_IKS = -1
                ' The cell text is converted to Integer on assignment.
                ID_Vorlage = view.GetRowCellValue(rownum, "ID_VORLAGE").ToString
                Betrag = view.GetRowCellValue(rownum, "Betrag").ToString
                Prozent = view.GetRowCellValue(rownum, "Prozent").ToString
                Anpassung_Nachweis = False
                Anpassung_Bewertung = False
                Anpassung_Ausweis = False
                Anpassung_IKS = False
                Ausgewertet = 0
                ' If treats a non-zero length as True, so each value is converted only when its
                ' cell has text.
                If view.GetRowCellValue(rownum, "PHdokumentiert_Nein").ToString.Length Then PHdokumentiert_Nein = view.GetRowCellValue(rownum, "PHdokumentiert_Nein").ToString
                If view.GetRowCellValue(rownum, "Nachweis_NachKontrolle").ToString.Length Then Nachweis_NachKontrolle = view.GetRowCellValue(rownum, "Nachweis_NachKontrolle").ToString
                If view.GetRowCellValue(rownum, "Bewertung_NachKontrolle").ToString.Length Then Bewertung_NachKontrolle = view.GetRowCellValue(rownum, "Bewertung_NachKontrolle").ToString
                If view.GetRowCellValue(rownum, "Ausweis_NachKontrolle").ToString.Length Then Ausweis_NachKontrolle = view.GetRowCellValue(rownum, "Ausweis_NachKontrolle").ToString
                If view.GetRowCellValue(rownum, "IKS_NachKontrolle").ToString.Length Then IKS_NachKontrolle = view.GetRowCellValue(rownum, "IKS_NachKontrolle").ToString
                If view.GetRowCellValue(rownum, "STD_S0").ToString.Length Then STD_S0 = view.GetRowCellValue(rownum, "STD_S0").ToString
                If view.GetRowCellValue(rownum, "STD_S1").ToString.Length Then STD_S1 = view.GetRowCellValue(rownum, "STD_S1").ToString
                If view.GetRowCellValue(rownum, "STD_Nachweis").ToString.Length Then STD_Nachweis = view.GetRowCellValue(rownum, "STD_Nachweis").ToString
                If view.GetRowCellValue(rownum, "STD_Bewertung").ToString.Length Then STD_Bewertung = view.GetRowCellValue(rownum, "STD_Bewertung").ToString
                If view.GetRowCellValue(rownum, "STD_Ausweis").ToString.Length Then STD_Ausweis = view.GetRowCellValue(rownum, "STD_Ausweis").ToString
                If view.GetRowCellValue(rownum, "STD_IKS").ToString.Length Then STD_IKS = view.GetRowCellValue(rownum, "STD_IKS").ToString
                If view.GetRowCellValue(rownum, "Anpassung_Nachweis").ToString.Length Then Anpassung_Nachweis = view.GetRowCellValue(rownum, "Anpassung_Nachweis").ToString
                If view.GetRowCellValue(rownum, "Anpassung_Bewertung").ToString.Length Then Anpassung_Bewertung = view.GetRowCellValue(rownum, "Anpassung_Bewertung").ToString
                If view.GetRowCellValue(rownum, "Anpassung_Ausweis").ToString.Length Then Anpassung_Ausweis = view.GetRowCellValue(rownum, "Anpassung_Ausweis").ToString
                If view.GetRowCellValue(rownum, "Anpassung_IKS").ToString.Length Then Anpassung_IKS = view.GetRowCellValue(rownum, "Anpassung_IKS").ToString
                If view.GetRowCellValue(rownum, "Ausgewertet").ToString.Length Then Ausgewertet = view.GetRowCellValue(rownum, "Ausgewertet").ToString
                If view.GetRowCellValue(rownum, "PHdokumentiert_Ja").ToString.Length Then PHdokumentiert_JA = view.GetRowCellValue(rownum, "PHdokumentiert_Ja").ToString
                ' Bemerkung is taken as text even when it is empty.
                Bemerkung = view.GetRowCellValue(rownum, "Bemerkung").ToString
                ' The Mandant comes from the opening user, and the paper link is the ID obtained
                ' by the save above.
                saveJAP342_2022(_geöffnetVonBenutzer.lastMandantID, ID_Vorlage, _intArbeitshilfeID, Betrag, Prozent, PHdokumentiert_Nein, Nachweis_NachKontrolle, Bewertung_NachKontrolle, Ausweis_NachKontrolle, IKS_NachKontrolle, STD_S0, STD_S1, STD_Nachweis, STD_Bewertung, STD_Ausweis, STD_IKS, Anpassung_Nachweis, Anpassung_Bewertung, Anpassung_Ausweis, Anpassung_IKS, Ausgewertet, PHdokumentiert_JA, Bemerkung)
            Next
            myconn.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Saves the paper, then handles each selected grid line. It reads the eleven numbered flags,
    ''' PrueffeldFehlerrisiken and ID_AH_Ausgewertet, and replaces the risk row through
    ''' saveRisiken2811. It creates a 2_8_2_n paper for each set flag (and 2_8_5 if any flag is
    ''' set), and a 2_8_4_n paper when PrueffeldFehlerrisiken is set and no paper is linked yet. The
    ''' risk row must be saved before the 2_8_4_n step: generateAH2841 links the new paper by
    ''' updating that row, and a later saveRisiken2811 would delete the link.
    ''' </summary>
    Sub Arbeitshilfe_speichern_2811(Zeilen As List(Of Integer), view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim int_1 As Boolean = False
        Dim int_2 As Boolean
        Dim int_3 As Boolean
        Dim int_4 As Boolean
        Dim int_5 As Boolean
        Dim int_6 As Boolean
        Dim int_7 As Boolean
        Dim int_8 As Boolean
        Dim int_9 As Boolean
        Dim int_10 As Boolean
        Dim int_11 As Boolean
        Dim PrueffeldFehlerrisiken As Boolean
        Dim myRisiko As String
        Dim Id_Risiko As Integer
        Dim ID_Vorlage As Integer
        Dim Bemerkung As String = String.Empty
        Dim ID_AH_Ausgewertet As Integer
        ' The insert assigns _intArbeitshilfeID, which every risk row below stores as Id_AH.
        If _intArbeitshilfeID > 0 Then
            UpdateDocinDB_Arbeitshilfen()
        Else
            SaveDocinDB_Arbeitshilfen()
        End If
        Using myconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myconn.Open()
            ' All values are reset per row, so empty cells fall back to False or 0.
            For Each rownum In Zeilen
                int_1 = False
                int_2 = False
                int_3 = False
                int_4 = False
                int_5 = False
                int_6 = False
                int_7 = False
                int_8 = False
                int_9 = False
                int_10 = False
                int_11 = False
                PrueffeldFehlerrisiken = False
                myRisiko = ""
                Id_Risiko = 0
                ID_AH_Ausgewertet = 0
                ' ID_VORLAGE supplies both Id_Risiko, stored as Id_Risiken, and ID_Vorlage, which
                ' generateRisiken284x receives as the risk ID to link.
                Id_Risiko = view.GetRowCellValue(rownum, "ID_VORLAGE").ToString
                myRisiko = view.GetRowCellValue(rownum, "Beschreibung").ToString
                ID_Vorlage = view.GetRowCellValue(rownum, "ID_VORLAGE").ToString
                myRisiko = view.GetRowCellValue(rownum, "Beschreibung").ToString
                ' Grid columns are addressed by name. An empty cell leaves the flag False;
                ' otherwise the text is converted implicitly, so it must read True or False.
                If view.GetRowCellValue(rownum, "PrueffeldFehlerrisiken").ToString <> "" Then
                    PrueffeldFehlerrisiken = view.GetRowCellValue(rownum, "PrueffeldFehlerrisiken").ToString
                End If
                If view.GetRowCellValue(rownum, "1").ToString <> "" Then
                    int_1 = view.GetRowCellValue(rownum, "1").ToString
                End If
                If view.GetRowCellValue(rownum, "2").ToString <> "" Then
                    int_2 = view.GetRowCellValue(rownum, "2").ToString
                End If
                If view.GetRowCellValue(rownum, "3").ToString <> "" Then
                    int_3 = view.GetRowCellValue(rownum, "3").ToString
                End If
                If view.GetRowCellValue(rownum, "4").ToString <> "" Then
                    int_4 = view.GetRowCellValue(rownum, "4").ToString
                End If
                If view.GetRowCellValue(rownum, "5").ToString <> "" Then
                    int_5 = view.GetRowCellValue(rownum, "5").ToString
                End If
                If view.GetRowCellValue(rownum, "6").ToString <> "" Then
                    int_6 = view.GetRowCellValue(rownum, "6").ToString
                End If
                If view.GetRowCellValue(rownum, "7").ToString <> "" Then
                    int_7 = view.GetRowCellValue(rownum, "7").ToString
                End If
                If view.GetRowCellValue(rownum, "8").ToString <> "" Then
                    int_8 = view.GetRowCellValue(rownum, "8").ToString
                End If
                If view.GetRowCellValue(rownum, "9").ToString <> "" Then
                    int_9 = view.GetRowCellValue(rownum, "9").ToString
                End If
                If view.GetRowCellValue(rownum, "10").ToString <> "" Then
                    int_10 = view.GetRowCellValue(rownum, "10").ToString
                End If
                If view.GetRowCellValue(rownum, "11").ToString <> "" Then
                    int_11 = view.GetRowCellValue(rownum, "11").ToString
                End If
                If view.GetRowCellValue(rownum, "ID_AH_Ausgewertet").ToString <> "" Then
                    ' A non-empty cell here means a paper may already be linked. The value is
                    ' stored back with the risk row and, when non-zero, prevents the 2_8_4_n step.
                    ID_AH_Ausgewertet = view.GetRowCellValue(rownum, "ID_AH_Ausgewertet").ToString
                End If
                ' Replaces the stored risk row with the grid values, including the grid's
                ' ID_AH_Ausgewertet.
                saveRisiken2811(_geöffnetVonBenutzer.lastMandantID, Id_Risiko, _intArbeitshilfeID, myRisiko, PrueffeldFehlerrisiken, int_1, int_2, int_3, int_4, int_5, int_6, int_7, int_8, int_9, int_10, int_11, ID_AH_Ausgewertet)
                ' Called for every row. generateAH2811 and generateAH285 skip indexes that already
                ' exist for the Mandant and Abschlussjahr, so repeated saves create each paper
                ' only once per year.
                generateRisiken2811(int_1, int_2, int_3, int_4, int_5, int_6, int_7, int_8, int_9, int_10, int_11, view)
                ' frmStart.angemeldeterBenutzer supplies the Mandant for the free-slot search,
                ' while the risk row above was saved with the opening user's Mandant.
                If PrueffeldFehlerrisiken = True And ID_AH_Ausgewertet = 0 Then generateRisiken284x(ID_AH_Ausgewertet, myRisiko, ID_Vorlage, frmStart.angemeldeterBenutzer.lastMandantID)
            Next
            myconn.Close()
        End Using
    End Sub


    ''' <summary>
    ''' On a connection the caller has opened, creates one Arbeitshilfen copy of this paper under
    ''' its own Document_IndexDB for the Mandant and Abschlussjahr of angemeldeterBenutzer, unless
    ''' such a row already exists. The copy gets fixed Modul, Art and Endung, validity from now for
    ''' 100 years, Logo 0, and the content of _Daten.
    ''' </summary>
    Sub generate342(myoconn As SqlClient.SqlConnection, angemeldeterBenutzer As Benutzer)
        Dim formatedsqlcount As String = "select count(ID) from Arbeitshilfen where Document_index = @Document_Index and ID_Mandant=@ID_Mandant and Abschlussjahr=@Abschlussjahr"
        Dim myCount As Integer
        Dim formatedString As String = ""
        ' The command is disposed at the end of this Using block. The connection stays open for
        ' the insert below and remains the caller's to close.
        Using mycmd As New SqlClient.SqlCommand
            mycmd.Connection = myoconn
            mycmd.CommandType = CommandType.Text
            mycmd.CommandText = formatedsqlcount
            mycmd.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
            mycmd.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
            mycmd.Parameters.AddWithValue("@Abschlussjahr", angemeldeterBenutzer.lastMandant.Abschlussstichtag)
            Try
                myCount = mycmd.ExecuteScalar
            Catch ex As Exception
                MsgBox("Fehler beim Löschen (Code AH342).")
                My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645y, " & ex.Message & ")", TraceEventType.Error)
            End Try
        End Using
        ' Only a count of 0 leads to the insert, so a second call for the same index, Mandant and
        ' year adds nothing.
        If myCount = 0 Then
            formatedString = " insert into [Arbeitshilfen](
        [Dateiname]
      ,[Daten]
      ,[Modul]
      ,[Art]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,[ID_User]
      ,[ID_Mandant]
      ,[AbschlussJahr]
      ,[letzteAenderung]
      ,[DurchgesehenAm]
      ,[DurchgesehenVon]
      ,[QSAm]
      ,[QSVon]
      ,[Logo]
      ,[Erstelltvon]
      ,[ErstelltAm]
      ,[gesperrt]
      ,[gesperrtVon]
      ,[gesperrtAm]
      ,[Kommentar]
      ,[inPapierkorb]
      ,[letzteAenderungVon]
      ,[ausHandbuch]
      ,[aktiv]
      ,[Zusatz]
      ,[CheckSumme]
      ,[AHgesperrtAm]
      ,[AHgesperrtVon]
      ,[letzteAenderung_AH]
      ,[prozent]
      ,[GroupCaptionName]
      ,[SortIndex]
        )VALUES(
       @Dateiname
      ,@Daten
      ,@Modul
      ,@Art
      ,@Document_Index
      ,@Endung
      ,@GueltigAb
      ,@GueltigBis
      ,@Eingespielt
      ,@VersionUp
      ,@VersionLo
      ,@ID_User
      ,@ID_Mandant
      ,@AbschlussJahr
      ,@letzteAenderung
      ,@DurchgesehenAm
      ,@DurchgesehenVon
      ,@QSAm
      ,@QSVon
      ,@Logo
      ,@Erstelltvon
      ,@ErstelltAm
      ,@gesperrt
      ,@gesperrtVon
      ,@gesperrtAm
      ,@Kommentar
      ,@inPapierkorb
      ,@letzteAenderungVon
      ,@ausHandbuch
      ,@aktiv
      ,@Zusatz
      ,@CheckSumme
      ,@AHgesperrtAm
      ,@AHgesperrtVon
      ,@letzteAenderung_AH
      ,@prozent
      ,@GroupCaptionName
      ,@SortIndex
)"

            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = formatedString
                mycmd.Parameters.AddWithValue("@Dateiname", _Dateiname)
                ' The stream is passed as the value of an Image parameter sized by its length, so
                ' _Daten must not be Nothing here.
                mycmd.Parameters.Add("@Daten", SqlDbType.Image, _Daten.Length).Value = _Daten
                ' Modul, Art and Endung are fixed values here, not this paper's fields.
                mycmd.Parameters.AddWithValue("@Modul", "BILMOG_JAP")
                mycmd.Parameters.AddWithValue("@Art", "AH")
                mycmd.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                mycmd.Parameters.AddWithValue("@Endung", "DOCX")
                mycmd.Parameters.AddWithValue("@GueltigAb", Date.Now)
                ' Validity starts now and runs for 100 years.
                mycmd.Parameters.AddWithValue("@GueltigBis", Date.Now.AddYears(100))
                mycmd.Parameters.AddWithValue("@Eingespielt", Date.Now)
                mycmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                mycmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                mycmd.Parameters.AddWithValue("@ID_User", angemeldeterBenutzer.BenutzerID)
                mycmd.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
                mycmd.Parameters.AddWithValue("@AbschlussJahr", angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                mycmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAM)
                End If
                mycmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@QSAm", _QSAM)
                End If
                mycmd.Parameters.AddWithValue("@QSVon", _QSVon)
                mycmd.Parameters.AddWithValue("@Logo", 0)
                mycmd.Parameters.AddWithValue("@Erstelltvon", angemeldeterBenutzer.Kuerzel)
                mycmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                mycmd.Parameters.AddWithValue("@gesperrt", 0)
                mycmd.Parameters.AddWithValue("@gesperrtVon", "")
                mycmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                mycmd.Parameters.AddWithValue("@inPapierkorb", 0)
                mycmd.Parameters.AddWithValue("@letzteAenderungvon", angemeldeterBenutzer.Kuerzel)
                mycmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                mycmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                mycmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                mycmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                mycmd.Parameters.AddWithValue("@prozent", 33)
                mycmd.Parameters.AddWithValue("@GroupCaptionName", "3. - Reaktionen auf beurteilte Risiken, Planung")
                ' The sort index is a fixed prefix followed by the file name, not a value from
                ' FormatReihenfolge.
                mycmd.Parameters.AddWithValue("@SortIndex", "0003.0004.0002..." & _Dateiname)
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
        End If
    End Sub
    ''' <summary>
    ''' On the caller's open connection, creates the paper 2_8_2_newdocument_ID for the Mandant and
    ''' Abschlussjahr of angemeldeterBenutzer, unless one exists. Apart from index, name, owner,
    ''' dates and sort index, the fields are copied from this paper. Errors show a message and are
    ''' not logged.
    ''' </summary>
    Private Sub generateAH2811(myoconn As SqlClient.SqlConnection, newdocument_ID As String, Dateiname As String, angemeldeterBenutzer As Benutzer)
        Dim formatedsqlcount As String = "select count(ID) from Arbeitshilfen where Document_index = @Document_Index and ID_Mandant=@ID_Mandant and Abschlussjahr=@Abschlussjahr"
        Dim myCount As Integer
        Dim formatedString As String = ""
        Using mycmd As New SqlClient.SqlCommand
            mycmd.Connection = myoconn
            mycmd.CommandType = CommandType.Text
            mycmd.CommandText = formatedsqlcount
            ' The index is checked exactly as the insert below writes it, which keeps the insert
            ' to once per Mandant and year.
            mycmd.Parameters.AddWithValue("@Document_Index", "2_8_2_" & newdocument_ID)
            mycmd.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
            mycmd.Parameters.AddWithValue("@Abschlussjahr", angemeldeterBenutzer.lastMandant.Abschlussstichtag)
            Try
                myCount = mycmd.ExecuteScalar
            Catch ex As Exception
                MsgBox("Fehler beim Löschen (Code AH3645y).")
            End Try
        End Using
        ' Inserts only when no paper with this index exists yet for the Mandant and year.
        If myCount = 0 Then
            formatedString = " insert into [Arbeitshilfen](
        [Dateiname]
      ,[Modul]
      ,[Art]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,[ID_User]
      ,[ID_Mandant]
      ,[AbschlussJahr]
      ,[letzteAenderung]
      ,[DurchgesehenAm]
      ,[DurchgesehenVon]
      ,[QSAm]
      ,[QSVon]
      ,[Logo]
      ,[Erstelltvon]
      ,[ErstelltAm]
      ,[gesperrt]
      ,[gesperrtVon]
      ,[gesperrtAm]
      ,[Kommentar]
      ,[inPapierkorb]
      ,[letzteAenderungVon]
      ,[ausHandbuch]
      ,[aktiv]
      ,[Zusatz]
      ,[CheckSumme]
      ,[AHgesperrtAm]
      ,[AHgesperrtVon]
      ,[letzteAenderung_AH]
      ,[prozent]
      ,[GroupCaptionName]
      ,[SortIndex]
        )VALUES(
       @Dateiname
      ,@Modul
      ,@Art
      ,@Document_Index
      ,@Endung
      ,@GueltigAb
      ,@GueltigBis
      ,@Eingespielt
      ,@VersionUp
      ,@VersionLo
      ,@ID_User
      ,@ID_Mandant
      ,@AbschlussJahr
      ,@letzteAenderung
      ,@DurchgesehenAm
      ,@DurchgesehenVon
      ,@QSAm
      ,@QSVon
      ,@Logo
      ,@Erstelltvon
      ,@ErstelltAm
      ,@gesperrt
      ,@gesperrtVon
      ,@gesperrtAm
      ,@Kommentar
      ,@inPapierkorb
      ,@letzteAenderungVon
      ,@ausHandbuch
      ,@aktiv
      ,@Zusatz
      ,@CheckSumme
      ,@AHgesperrtAm
      ,@AHgesperrtVon
      ,@letzteAenderung_AH
      ,@prozent
      ,@GroupCaptionName
      ,@SortIndex
)"

            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = formatedString
                mycmd.Parameters.AddWithValue("@Dateiname", Dateiname)
                mycmd.Parameters.AddWithValue("@Modul", _Modul)
                mycmd.Parameters.AddWithValue("@Art", _Art)
                ' Same index text as in the count above: 2_8_2_ followed by the flag number, for
                ' example 2_8_2_7.
                mycmd.Parameters.AddWithValue("@Document_Index", String.Format("2_8_2_{0}", newdocument_ID))
                mycmd.Parameters.AddWithValue("@Endung", _Endung)
                mycmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                mycmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                mycmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                mycmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                mycmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                mycmd.Parameters.AddWithValue("@ID_User", angemeldeterBenutzer.BenutzerID)
                mycmd.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
                mycmd.Parameters.AddWithValue("@AbschlussJahr", angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                mycmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAM)
                End If
                mycmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@QSAm", _QSAM)
                End If
                mycmd.Parameters.AddWithValue("@QSVon", _QSVon)
                mycmd.Parameters.AddWithValue("@Logo", 0)
                mycmd.Parameters.AddWithValue("@Erstelltvon", angemeldeterBenutzer.Kuerzel)
                mycmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                mycmd.Parameters.AddWithValue("@gesperrt", 0)
                mycmd.Parameters.AddWithValue("@gesperrtVon", "")
                mycmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                mycmd.Parameters.AddWithValue("@inPapierkorb", 0)
                mycmd.Parameters.AddWithValue("@letzteAenderungvon", angemeldeterBenutzer.Kuerzel)
                mycmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                mycmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                mycmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                mycmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                mycmd.Parameters.AddWithValue("@prozent", 33)
                mycmd.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")
                ' newdocument_ID is formatted as two digits after a fixed prefix: 7 gives
                ' 0002.0008.0002.0007.. and 11 gives the same prefix followed by 0011... CInt
                ' requires the ID to be numeric.
                mycmd.Parameters.AddWithValue("@SortIndex", String.Format("0002.0008.0002.00{0}..", CInt(newdocument_ID).ToString("D2")))
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                End Try
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Creates the single 2_8_5 paper for the Mandant and Abschlussjahr of angemeldeterBenutzer,
    ''' unless one exists. The count uses angemeldeterBenutzer while the insert uses
    ''' _geöffnetVonBenutzer. generateRisiken2811 passes _geöffnetVonBenutzer, so in that call both
    ''' refer to the same user.
    ''' </summary>
    Private Sub generateAH285(myoconn As SqlClient.SqlConnection, Dateiname As String, angemeldeterBenutzer As Benutzer)
        ' The index is a literal, so this check matches exactly the value the insert writes.
        Dim formatedsqlcount As String = "select count(ID) from Arbeitshilfen where Document_index ='2_8_5' and ID_Mandant=@ID_Mandant and AbschlussJahr=@Abschlussstichtag"
        Dim myCount As Integer
        Dim formatedString As String = ""
        Using mycmd As New SqlClient.SqlCommand
            mycmd.Connection = myoconn
            mycmd.CommandType = CommandType.Text
            mycmd.CommandText = formatedsqlcount
            mycmd.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
            mycmd.Parameters.AddWithValue("@Abschlussstichtag", angemeldeterBenutzer.lastMandant.Abschlussstichtag)
            Try
                myCount = mycmd.ExecuteScalar
            Catch ex As Exception
                MsgBox("Fehler beim Auslesen von 2.8.5 (Code AH285y).")
            End Try
        End Using
        If myCount = 0 Then
            formatedString = " insert into [Arbeitshilfen](
        [Dateiname]
      ,[Modul]
      ,[Art]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,[ID_User]
      ,[ID_Mandant]
      ,[AbschlussJahr]
      ,[letzteAenderung]
      ,[DurchgesehenAm]
      ,[DurchgesehenVon]
      ,[QSAm]
      ,[QSVon]
      ,[Logo]
      ,[Erstelltvon]
      ,[ErstelltAm]
      ,[gesperrt]
      ,[gesperrtVon]
      ,[gesperrtAm]
      ,[Kommentar]
      ,[inPapierkorb]
      ,[letzteAenderungVon]
      ,[ausHandbuch]
      ,[aktiv]
      ,[Zusatz]
      ,[CheckSumme]
      ,[AHgesperrtAm]
      ,[AHgesperrtVon]
      ,[letzteAenderung_AH]
      ,[prozent]
      ,[GroupCaptionName]
      ,[SortIndex]
        )VALUES(
       @Dateiname
      ,@Modul
      ,@Art
      ,@Document_Index
      ,@Endung
      ,@GueltigAb
      ,@GueltigBis
      ,@Eingespielt
      ,@VersionUp
      ,@VersionLo
      ,@ID_User
      ,@ID_Mandant
      ,@AbschlussJahr
      ,@letzteAenderung
      ,@DurchgesehenAm
      ,@DurchgesehenVon
      ,@QSAm
      ,@QSVon
      ,@Logo
      ,@Erstelltvon
      ,@ErstelltAm
      ,@gesperrt
      ,@gesperrtVon
      ,@gesperrtAm
      ,@Kommentar
      ,@inPapierkorb
      ,@letzteAenderungVon
      ,@ausHandbuch
      ,@aktiv
      ,@Zusatz
      ,@CheckSumme
      ,@AHgesperrtAm
      ,@AHgesperrtVon
      ,@letzteAenderung_AH
      ,@prozent
      ,@GroupCaptionName
      ,@SortIndex
)"

            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = formatedString
                mycmd.Parameters.AddWithValue("@Dateiname", Dateiname)
                mycmd.Parameters.AddWithValue("@Modul", _Modul)
                mycmd.Parameters.AddWithValue("@Art", _Art)
                mycmd.Parameters.AddWithValue("@Document_Index", "2_8_5")
                mycmd.Parameters.AddWithValue("@Endung", _Endung)
                mycmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                mycmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                mycmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                mycmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                mycmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                ' Owner and creator come from the opening user.
                mycmd.Parameters.AddWithValue("@ID_User", _geöffnetVonBenutzer.BenutzerID)
                mycmd.Parameters.AddWithValue("@ID_Mandant", _geöffnetVonBenutzer.lastMandantID)
                mycmd.Parameters.AddWithValue("@AbschlussJahr", _geöffnetVonBenutzer.lastMandant.Abschlussstichtag)
                mycmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAM)
                End If
                mycmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@QSAm", _QSAM)
                End If
                mycmd.Parameters.AddWithValue("@QSVon", _QSVon)
                mycmd.Parameters.AddWithValue("@Logo", 0)
                mycmd.Parameters.AddWithValue("@Erstelltvon", _geöffnetVonBenutzer.Kuerzel)
                mycmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                mycmd.Parameters.AddWithValue("@gesperrt", 0)
                mycmd.Parameters.AddWithValue("@gesperrtVon", "")
                mycmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                mycmd.Parameters.AddWithValue("@inPapierkorb", 0)
                mycmd.Parameters.AddWithValue("@letzteAenderungvon", _geöffnetVonBenutzer.Kuerzel)
                mycmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                mycmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                mycmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                mycmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                mycmd.Parameters.AddWithValue("@prozent", 33)
                mycmd.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")
                ' The sort index is fixed, since only one 2_8_5 paper per Mandant and year is
                ' created.
                mycmd.Parameters.AddWithValue("@SortIndex", "0002.0008.0005.000..")
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern von 2.8.5 (Code AH285).")
                End Try
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Reads the caption of the Ausgewertet column, strips CR LF, and converts the rest with CInt.
    ''' </summary>
    Private Sub generateRisiken284x(view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim IDAH284x As Integer = 0
        ' CInt throws unless the caption is numeric once the line breaks are removed; a caption of
        ' 1 and 2 split by a line break gives 12.
        IDAH284x = CInt(view.Columns.ColumnByFieldName("Ausgewertet").Caption.Replace(vbCrLf, ""))


    End Sub
    ''' <summary>
    ''' For each set flag n, creates 2_8_2_n named after the caption of grid column n. If any flag
    ''' is set, it also creates 2_8_5, named after the caption of column 11.
    ''' </summary>
    Private Sub generateRisiken2811(int_1 As Boolean, int_2 As Boolean, int_3 As Boolean, int_4 As Boolean, int_5 As Boolean, int_6 As Boolean, int_7 As Boolean, int_8 As Boolean, int_9 As Boolean, int_10 As Boolean, int_11 As Boolean, view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' A fresh connection per grid row; all generate calls for the row run on it, and it closes
        ' when the Using block ends.
        Using myoconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myoconn.Open()
            ' Captions are cleaned before use as file names by removing CR LF and hyphens: Ab-, a
            ' line break and cd give Abcd.
            If int_1 = True Then generateAH2811(myoconn, "1", view.Columns.ColumnByFieldName("1").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_2 = True Then generateAH2811(myoconn, "2", view.Columns.ColumnByFieldName("2").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_3 = True Then generateAH2811(myoconn, "3", view.Columns.ColumnByFieldName("3").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_4 = True Then generateAH2811(myoconn, "4", view.Columns.ColumnByFieldName("4").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_5 = True Then generateAH2811(myoconn, "5", view.Columns.ColumnByFieldName("5").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_6 = True Then generateAH2811(myoconn, "6", view.Columns.ColumnByFieldName("6").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_7 = True Then generateAH2811(myoconn, "7", view.Columns.ColumnByFieldName("7").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_8 = True Then generateAH2811(myoconn, "8", view.Columns.ColumnByFieldName("8").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_9 = True Then generateAH2811(myoconn, "9", view.Columns.ColumnByFieldName("9").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_10 = True Then generateAH2811(myoconn, "10", view.Columns.ColumnByFieldName("10").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            If int_11 = True Then generateAH2811(myoconn, "11", view.Columns.ColumnByFieldName("11").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            ' Or does not short-circuit, so all eleven flags are evaluated; one True is enough for
            ' the 2_8_5 call.
            If int_1 Or int_2 Or int_3 Or int_4 Or int_5 Or int_6 Or int_7 Or int_8 Or int_9 Or int_10 Or int_11 Then _
                generateAH285(myoconn, view.Columns.ColumnByFieldName("11").Caption.Replace(vbCrLf, "").Replace("-", ""), _geöffnetVonBenutzer)
            myoconn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Replaces the row of one Bilanz position for one paper: it deletes by ID_BILANZ and id_AH,
    ''' then inserts the given values with Id_Mandant. Each statement has its own command and Try,
    ''' so a failure shows a message and the next step still runs.
    ''' </summary>
    Private Sub saveJAP342_2022(ID_Mandant As Integer, ID_Vorlage As Integer, ID_AH As Integer, Betrag As String, Prozent As String, PHdokumentiert_Nein As Boolean, Nachweis_NachKontrolle As Integer, Bewertung_NachKontrolle As Integer, Ausweis_NachKontrolle As Integer, IKS_NachKontrolle As Integer, STD_S0 As Boolean, STD_S1 As Boolean, STD_Nachweis As Integer, STD_Bewertung As Integer, STD_Ausweis As Integer, STD_IKS As Integer, Anpassung_Nachweis As Boolean, Anpassung_Bewertung As Boolean, Anpassung_Ausweis As Boolean, Anpassung_IKS As Boolean, Ausgewertet As Integer, PHdokumentiert_JA As Boolean, Bemerkung As String)
        ' Filled with String.Format; both values are Integers, so only digits reach the SQL text.
        Dim formatedSQL_343_delete As String = "delete from [JAP_Pruefungsstrategie_Tabelle_AH] where ID_BILANZ ={0} and id_AH ={1}"
        Dim mySQL_342 As String = " insert into [JAP_Pruefungsstrategie_Tabelle_AH] (
      [Id_Mandant]
      ,[Id_Bilanz]
      ,[Id_AH]
      ,[Betrag]
      ,[Prozent]
      ,[PHdokumentiert_JA]
      ,[Nachweis_NachKontrolle]
      ,[Bewertung_NachKontrolle]
      ,[Ausweis_NachKontrolle]
      ,[IKS_NachKontrolle]
      ,[STD_S0]
      ,[STD_S1]
      ,[STD_Nachweis]
      ,[STD_Bewertung]
      ,[STD_Ausweis]
      ,[STD_IKS]
      ,[Anpassung_Nachweis]
      ,[Anpassung_Bewertung]
      ,[Anpassung_Ausweis]
      ,[Anpassung_IKS]
      ,[Ausgewertet]
      ,[Bemerkung]
      ,[PHdokumentiert_Nein]
  )VALUES(
      @Id_Mandant
      ,@Id_Bilanz
      ,@Id_AH
      ,@Betrag
      ,@Prozent
      ,@PHdokumentiert_JA
      ,@Nachweis_NachKontrolle
      ,@Bewertung_NachKontrolle
      ,@Ausweis_NachKontrolle
      ,@IKS_NachKontrolle
      ,@STD_S0
      ,@STD_S1
      ,@STD_Nachweis
      ,@STD_Bewertung
      ,@STD_Ausweis
      ,@STD_IKS
      ,@Anpassung_Nachweis
      ,@Anpassung_Bewertung
      ,@Anpassung_Ausweis
      ,@Anpassung_IKS
      ,@Ausgewertet
      ,@Bemerkung
      ,@PHdokumentiert_Nein
)"
        Using myoconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myoconn.Open()
            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = String.Format(formatedSQL_343_delete, ID_Vorlage, ID_AH)
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3645z).")
                End Try
            End Using
            ' A new command object is used for the insert, so no parameters or text from the
            ' delete carry over.
            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = mySQL_342
                mycmd.Parameters.AddWithValue("@ID_Mandant", ID_Mandant)
                mycmd.Parameters.AddWithValue("@Id_Bilanz", ID_Vorlage)
                mycmd.Parameters.AddWithValue("@Id_AH", ID_AH)
                mycmd.Parameters.AddWithValue("@Betrag", Betrag)
                mycmd.Parameters.AddWithValue("@Prozent", Prozent)
                mycmd.Parameters.AddWithValue("@PHdokumentiert_JA", PHdokumentiert_JA)
                mycmd.Parameters.AddWithValue("@Nachweis_NachKontrolle", Nachweis_NachKontrolle)
                mycmd.Parameters.AddWithValue("@Bewertung_NachKontrolle", Bewertung_NachKontrolle)
                mycmd.Parameters.AddWithValue("@Ausweis_NachKontrolle", Ausweis_NachKontrolle)
                mycmd.Parameters.AddWithValue("@IKS_NachKontrolle", IKS_NachKontrolle)
                mycmd.Parameters.AddWithValue("@STD_S0", STD_S0)
                mycmd.Parameters.AddWithValue("@STD_S1", STD_S1)
                mycmd.Parameters.AddWithValue("@STD_Nachweis", STD_Nachweis)
                mycmd.Parameters.AddWithValue("@STD_Bewertung", STD_Bewertung)
                mycmd.Parameters.AddWithValue("@STD_Ausweis", STD_Ausweis)
                mycmd.Parameters.AddWithValue("@STD_IKS", STD_IKS)
                mycmd.Parameters.AddWithValue("@Anpassung_Nachweis", Anpassung_Nachweis)
                mycmd.Parameters.AddWithValue("@Anpassung_Bewertung", Anpassung_Bewertung)
                mycmd.Parameters.AddWithValue("@Anpassung_Ausweis", Anpassung_Ausweis)
                mycmd.Parameters.AddWithValue("@Anpassung_IKS", Anpassung_IKS)
                mycmd.Parameters.AddWithValue("@Ausgewertet", Ausgewertet)
                mycmd.Parameters.AddWithValue("@Bemerkung", Bemerkung)
                mycmd.Parameters.AddWithValue("@PHdokumentiert_Nein", PHdokumentiert_Nein)
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3645z).")
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Replaces the risk row for Id_Risiken and Id_AH: deletes it, then inserts it again. The
    ''' numbered columns are bracketed because names that start with a digit must be quoted in T-SQL.
    ''' </summary>
    Private Sub saveRisiken2811(ID_Mandant As Integer, Id_Risiken As Integer, Id_AH As Integer, Beschreibung As String, PrueffeldFehlerrisiken As Boolean, int_1 As Boolean, int_2 As Boolean, int_3 As Boolean, int_4 As Boolean, int_5 As Boolean, int_6 As Boolean, int_7 As Boolean, int_8 As Boolean, int_9 As Boolean, int_10 As Boolean, int_11 As Boolean, ID_AH_Ausgewertet As Integer)
        Dim mySQL_2811 As String = " insert into [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] (
      [Id_Mandant]
      ,[Id_Risiken]
      ,[Id_AH]
      ,[Beschreibung]
      ,[PrueffeldFehlerrisiken]
      ,[1]
      ,[2]
      ,[3]
      ,[4]
      ,[5]
      ,[6]
      ,[7]
      ,[8]
      ,[9]
      ,[10]
      ,[11]
      ,[ID_AH_Ausgewertet]
  )VALUES(
      @Id_Mandant
      ,@Id_Risiken
      ,@Id_AH
      ,@Beschreibung
      ,@PrueffeldFehlerrisiken
      ,@1
      ,@2
      ,@3
      ,@4
      ,@5
      ,@6
      ,@7
      ,@8
      ,@9
      ,@10
      ,@11
      ,@ID_AH_Ausgewertet
)"
        Using myoconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myoconn.Open()
            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                ' Deletes by risk and paper only, not by Mandant, before the same pair is inserted
                ' again.
                mycmd.CommandText = "delete from [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] where [Id_Risiken]=@Id_Risiken and [Id_AH]=@Id_AH"
                mycmd.Parameters.AddWithValue("@Id_Risiken", Id_Risiken)
                mycmd.Parameters.AddWithValue("@Id_AH", Id_AH)
                Try
                    ' A failed delete is reported, and the insert below still runs.
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3645).")
                End Try
            End Using
            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = mySQL_2811
                mycmd.Parameters.AddWithValue("@ID_Mandant", ID_Mandant)
                mycmd.Parameters.AddWithValue("@Id_Risiken", Id_Risiken)
                mycmd.Parameters.AddWithValue("@Id_AH", Id_AH)
                mycmd.Parameters.AddWithValue("@Beschreibung", Beschreibung)
                mycmd.Parameters.AddWithValue("@PrueffeldFehlerrisiken", PrueffeldFehlerrisiken)
                ' The numbered parameters @1 to @11 carry int_1 to int_11 into the columns [1] to
                ' [11] in the same order.
                mycmd.Parameters.AddWithValue("@1", int_1)
                mycmd.Parameters.AddWithValue("@2", int_2)
                mycmd.Parameters.AddWithValue("@3", int_3)
                mycmd.Parameters.AddWithValue("@4", int_4)
                mycmd.Parameters.AddWithValue("@5", int_5)
                mycmd.Parameters.AddWithValue("@6", int_6)
                mycmd.Parameters.AddWithValue("@7", int_7)
                mycmd.Parameters.AddWithValue("@8", int_8)
                mycmd.Parameters.AddWithValue("@9", int_9)
                mycmd.Parameters.AddWithValue("@10", int_10)
                mycmd.Parameters.AddWithValue("@11", int_11)
                mycmd.Parameters.AddWithValue("@ID_AH_Ausgewertet", ID_AH_Ausgewertet)
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3645).")
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Rewrites the whole Arbeitshilfen row _intArbeitshilfeID from the fields. For non-report
    ''' papers the content is read from a copy of the file at _DateiPfad; for reports Daten is left
    ''' untouched. Before writing, the last change is set to the opening user and the current time.
    ''' </summary>
    Private Sub UpdateDocinDB_Arbeitshilfen()
        Dim mo_Daten As Byte()
        Dim myEndung As String
        ' Reports skip the file step entirely; mo_Daten and myEndung stay unassigned and are not
        ' used.
        If _istReport Then
        Else
            ' The extension and file name of the edited file determine the name of the temporary
            ' copy.
            Dim FileExtension As String = IO.Path.GetExtension(_DateiPfad)
            Dim FileName As String = IO.Path.GetFileName(_DateiPfad)
            ' The copy sits next to the original under a random prefix with the same extension:
            ' C:\t\Bericht.docx is copied to C:\t\k3j2h1g0.p9o_Bericht.docx.
            Dim TempFileName As String = IO.Path.ChangeExtension(IO.Path.GetRandomFileName & "_" & FileName, FileExtension)
            Dim TempPath As String = _DateiPfad.Replace(FileName, TempFileName)
            ' CopyFile throws if the file at _DateiPfad is missing or if the copy already exists.
            My.Computer.FileSystem.CopyFile(_DateiPfad, TempPath)
            ' Ends without saving when the copy cannot be found; Or evaluates both sides.
            If Not System.IO.File.Exists(TempPath) Or _DateiPfad.Length < 1 Then Exit Sub
            mo_Daten = GetFile(TempPath)
            myEndung = IO.Path.GetExtension(TempPath)
            ' The copy is deleted as soon as its bytes are in memory.
            System.IO.File.Delete(TempPath)
        End If

        ' Set before the database write; Kopfdaten reads these two fields for its first header
        ' line.
        _LetzteAenderungVON = _geöffnetVon
        _LetzteAenderungAM = Now
        Dim FreigabeVon As String = "TELTANOR"
        Dim FreigabeAm As Integer = 2
        Dim mySQLQuery As String = String.Empty
        Using myoconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myoconn.Open()
            mySQLQuery = " Update [Arbeitshilfen] set [Dateiname]=@Dateiname,"
            ' The SET list includes Daten only for non-reports, matching the parameter added
            ' below.
            If _istReport = False Then mySQLQuery += "[Daten]=@Daten,"
            mySQLQuery += "[Modul]=@Modul,
      [Art]=@Art,
      [Document_Index]=@Document_Index,
      [Endung]=@Endung,
      [GueltigAb]=@GueltigAb,
      [GueltigBis]=@GueltigBis,
      [Eingespielt]=@Eingespielt,
      [VersionUp]=@VersionUp,
      [VersionLo]=@VersionLo,
      [ID_User]=@ID_User,
      [ID_Mandant]=@ID_Mandant,
      [AbschlussJahr]=@AbschlussJahr,
      [letzteAenderung]=@letzteAenderung,
      [DurchgesehenAm]=@DurchgesehenAm,
      [DurchgesehenVon]=@DurchgesehenVon,
      [QSAm]=@QSAm,
      [QSVon]=@QSVon,
      [Logo]=[Logo],
      [Erstelltvon]=[Erstelltvon],
      [ErstelltAm]=[ErstelltAm],
      [gesperrt]=@gesperrt,
      [gesperrtVon]=@gesperrtVon,
      [gesperrtAm]=@gesperrtAm,
      [Kommentar]=@Kommentar,
      [inPapierkorb]=@inPapierkorb,
      [letzteAenderungVon]=@letzteAenderungVon,
      [ausHandbuch]=@ausHandbuch,
      [aktiv]=@aktiv,
      [Zusatz]=@Zusatz,
      [CheckSumme]=@CheckSumme,
      [AHgesperrtAm]=@AHgesperrtAm,
      [AHgesperrtVon]=@AHgesperrtVon,
      [letzteAenderung_AH]=@letzteAenderung_AH,
      [prozent]=@prozent,
      [GroupCaptionName]=@GroupCaptionName,
      [SortIndex]=@SortIndex where ID = @IDAH
       "
            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = mySQLQuery
                ' The row is chosen by _intArbeitshilfeID; with 0, no row matches and nothing is
                ' updated.
                mycmd.Parameters.AddWithValue("@IDAH", _intArbeitshilfeID)
                ' Same condition as in the SQL text, so the parameter exists exactly when the
                ' statement refers to it.
                If _istReport = False Then mycmd.Parameters.Add("@Daten", SqlDbType.Image, mo_Daten.Length).Value = mo_Daten
                mycmd.Parameters.AddWithValue("@Dateiname", _Dateiname)
                mycmd.Parameters.AddWithValue("@Modul", _Modul)
                mycmd.Parameters.AddWithValue("@Art", _Art)
                mycmd.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                mycmd.Parameters.AddWithValue("@Endung", _Endung)
                mycmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                mycmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                mycmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                mycmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                mycmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                mycmd.Parameters.AddWithValue("@ID_User", _geöffnetVonBenutzer.BenutzerID)
                mycmd.Parameters.AddWithValue("@ID_Mandant", _geöffnetVonBenutzer.lastMandantID)
                mycmd.Parameters.AddWithValue("@AbschlussJahr", _geöffnetVonBenutzer.lastMandant.Abschlussstichtag)
                ' letzteAenderung and letzteAenderung_AH are stamped with the time of this update.
                mycmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAM)
                End If
                mycmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@QSAm", _QSAM)
                End If
                mycmd.Parameters.AddWithValue("@QSVon", _QSVon)
                ' The update keeps the stored Logo, creator and creation time. These three
                ' parameters are not referenced by the statement.
                mycmd.Parameters.AddWithValue("@Logo", 0)
                mycmd.Parameters.AddWithValue("@Erstelltvon", _geöffnetVon)
                mycmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                ' Every update writes these fixed values, replacing whatever the row held:
                ' gesperrt 0 with empty gesperrtVon and NULL gesperrtAm, inPapierkorb 0, aktiv,
                ' Zusatz and CheckSumme NULL, AHgesperrtAm NULL and AHgesperrtVon empty.
                mycmd.Parameters.AddWithValue("@gesperrt", 0)
                mycmd.Parameters.AddWithValue("@gesperrtVon", "")
                mycmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                mycmd.Parameters.AddWithValue("@inPapierkorb", 0)
                mycmd.Parameters.AddWithValue("@letzteAenderungvon", _geöffnetVon)
                mycmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                mycmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                mycmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                mycmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                ' prozent is written from the field, so a value set through ProzentBearbeitet is
                ' stored here.
                mycmd.Parameters.AddWithValue("@prozent", _prozent)
                mycmd.Parameters.AddWithValue("@GroupCaptionName", _GroupCaptionName)
                ' The sort index is recomputed from the current index and name on every update.
                mycmd.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(_Document_IndexDB, _Dateiname))
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                End Try
            End Using


        End Using
    End Sub

    ''' <summary>
    ''' Makes the same insert-or-update decision as Arbeitshilfe_speichern. For the first save,
    ''' however, it uses the insert variant that writes an empty group caption and then derives
    ''' captions from BAUM.
    ''' </summary>
    Sub Arbeitshilfe_speichern_unter()
        If _NEUE_AP_ID > 0 Then
            UpdateDocinDB_Arbeitshilfen()
        Else
            SaveDocinDB_Arbeitshilfen_speichern_unter()
        End If
    End Sub
    ''' <summary>
    ''' The first call inserts and sets _NEUE_AP_ID; every later call updates the same row.
    ''' </summary>
    Sub Arbeitshilfe_speichern()
        If _NEUE_AP_ID > 0 Then
            UpdateDocinDB_Arbeitshilfen()
        Else
            SaveDocinDB_Arbeitshilfen()
        End If


    End Sub
    ''' <summary>
    ''' Inserts this paper as a new Arbeitshilfen row with an empty group caption and stores the new
    ''' ID in _intArbeitshilfeID and _NEUE_AP_ID. It then deletes the temporary copy and fills in
    ''' group captions for the logged-in user's Mandant through setGROUPCAPTION_Name.
    ''' </summary>
    Private Sub SaveDocinDB_Arbeitshilfen_speichern_unter()
        Dim mo_Daten As Byte()
        Dim myEndung As String
        Dim TempPath As String = ""
        If _istReport Then
        Else
            Dim FileExtension As String = IO.Path.GetExtension(_DateiPfad)
            Dim FileName As String = IO.Path.GetFileName(_DateiPfad)
            Dim TempFileName As String = IO.Path.ChangeExtension(IO.Path.GetRandomFileName & "_" & FileName, FileExtension)
            ' Kept outside the If so the Finally below can delete the copy; for reports it stays
            ' empty and the delete is skipped.
            TempPath = _DateiPfad.Replace(FileName, TempFileName)
            My.Computer.FileSystem.CopyFile(_DateiPfad, TempPath)
            If Not System.IO.File.Exists(TempPath) Or _DateiPfad.Length < 1 Then Exit Sub
            mo_Daten = GetFile(TempPath)
            myEndung = IO.Path.GetExtension(TempPath)
        End If

        _LetzteAenderungVON = _geöffnetVon
        _LetzteAenderungAM = Now
        Dim FreigabeVon As String = "TELTANOR"
        Dim FreigabeAm As Integer = 2
        Dim mySQLQuery As String = String.Empty
        Using myoconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myoconn.Open()

            ' The column list and the VALUES list are built in parallel. Daten and @Daten must be
            ' added under the same condition, or the counts no longer match.
            mySQLQuery = " insert into [Arbeitshilfen]("
            If _istReport = False Then mySQLQuery += "     [Daten],"
            mySQLQuery += "[Dateiname]
      ,[Modul]
      ,[Art]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,[ID_User]
      ,[ID_Mandant]
      ,[AbschlussJahr]
      ,[letzteAenderung]
      ,[DurchgesehenAm]
      ,[DurchgesehenVon]
      ,[QSAm]
      ,[QSVon]
      ,[Logo]
      ,[Erstelltvon]
      ,[ErstelltAm]
      ,[gesperrt]
      ,[gesperrtVon]
      ,[gesperrtAm]
      ,[Kommentar]
      ,[inPapierkorb]
      ,[letzteAenderungVon]
      ,[ausHandbuch]
      ,[aktiv]
      ,[Zusatz]
      ,[CheckSumme]
      ,[AHgesperrtAm]
      ,[AHgesperrtVon]
      ,[letzteAenderung_AH]
      ,[prozent]
      ,[GroupCaptionName]
      ,[SortIndex]
        )VALUES("
            ' Paired with the Daten column added to the list above.
            If _istReport = False Then mySQLQuery += "@Daten,"
            mySQLQuery += "@Dateiname
      ,@Modul
      ,@Art
      ,@Document_Index
      ,@Endung
      ,@GueltigAb
      ,@GueltigBis
      ,@Eingespielt
      ,@VersionUp
      ,@VersionLo
      ,@ID_User
      ,@ID_Mandant
      ,@AbschlussJahr
      ,@letzteAenderung
      ,@DurchgesehenAm
      ,@DurchgesehenVon
      ,@QSAm
      ,@QSVon
      ,@Logo
      ,@Erstelltvon
      ,@ErstelltAm
      ,@gesperrt
      ,@gesperrtVon
      ,@gesperrtAm
      ,@Kommentar
      ,@inPapierkorb
      ,@letzteAenderungVon
      ,@ausHandbuch
      ,@aktiv
      ,@Zusatz
      ,@CheckSumme
      ,@AHgesperrtAm
      ,@AHgesperrtVon
      ,@letzteAenderung_AH
      ,@prozent
      ,@GroupCaptionName
      ,@SortIndex
)"
            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = mySQLQuery
                ' The content goes in as an Image parameter sized to the bytes read from the copy.
                If _istReport = False Then mycmd.Parameters.Add("@Daten", SqlDbType.Image, mo_Daten.Length).Value = mo_Daten
                mycmd.Parameters.AddWithValue("@Dateiname", _Dateiname)
                mycmd.Parameters.AddWithValue("@Modul", _Modul)
                mycmd.Parameters.AddWithValue("@Art", _Art)
                mycmd.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                mycmd.Parameters.AddWithValue("@Endung", _Endung)
                mycmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                mycmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                mycmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                mycmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                mycmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                mycmd.Parameters.AddWithValue("@ID_User", _geöffnetVonBenutzer.BenutzerID)
                mycmd.Parameters.AddWithValue("@ID_Mandant", _geöffnetVonBenutzer.lastMandantID)
                mycmd.Parameters.AddWithValue("@AbschlussJahr", _geöffnetVonBenutzer.lastMandant.Abschlussstichtag)
                mycmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAM)
                End If
                mycmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@QSAm", _QSAM)
                End If
                mycmd.Parameters.AddWithValue("@QSVon", _QSVon)
                ' The inserts take the logo from the opening user's StdLogoID; the update keeps
                ' the stored one.
                mycmd.Parameters.AddWithValue("@Logo", _geöffnetVonBenutzer.StdLogoID)
                mycmd.Parameters.AddWithValue("@Erstelltvon", _geöffnetVon)
                mycmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                mycmd.Parameters.AddWithValue("@gesperrt", 0)
                mycmd.Parameters.AddWithValue("@gesperrtVon", "")
                mycmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                mycmd.Parameters.AddWithValue("@inPapierkorb", 0)
                mycmd.Parameters.AddWithValue("@letzteAenderungvon", _geöffnetVon)
                mycmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                mycmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                mycmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                mycmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                mycmd.Parameters.AddWithValue("@prozent", _prozent)
                ' Written empty, which makes this row one of those setGROUPCAPTION_Name selects
                ' because of its NULL or empty caption.
                mycmd.Parameters.AddWithValue("@GroupCaptionName", "")
                mycmd.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(_Document_IndexDB, _Dateiname))
                Try
                    mycmd.ExecuteNonQuery()
                    mycmd.CommandText = "Select @@IDENTITY"
                    ' @@IDENTITY is read on the same connection right after the insert; the object
                    ' is converted to Integer on assignment.
                    _intArbeitshilfeID = mycmd.ExecuteScalar
                    _NEUE_AP_ID = _intArbeitshilfeID
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                Finally
                    ' Finally removes the temporary copy whether or not the insert succeeded.
                    If _istReport = False Then System.IO.File.Delete(TempPath)
                End Try
            End Using
        End Using
        ' Runs after the connection is closed, and also after a failed insert. The Mandant comes
        ' from frmStart.angemeldeterBenutzer, and the year argument is a fixed value.
        setGROUPCAPTION_Name(frmStart.angemeldeterBenutzer.lastMandantID, 2024)
    End Sub

    ''' <summary>
    ''' Gives every Arbeitshilfen row of a Mandant that has no group caption a caption from the BAUM
    ''' table. A first pass reads those rows into a list and closes its connection. A second
    ''' connection then runs one lookup and one UPDATE per row, setting the caption through a
    ''' subquery so no value has to be read into .NET.
    ''' </summary>
    Private Sub setGROUPCAPTION_Name(myIDMandant As String, myJahr As String)
        Dim myGroup2 As String
        Dim myGroup As String
        Dim myGroup3 As String
        Dim mySQLConnectionString As String = My.Settings.TELTANOR_ConnectionString
        Dim mylist As New List(Of GCData)
        ' Selects rows whose GroupCaptionName is NULL or empty, across all years of the Mandant.
        Dim mySQLQuery As String = "SELECT ID, [Document_Index], Modul, ID_Mandant,aushandbuch,Dateiname From Arbeitshilfen WHERE ID_Mandant=@ID AND (GroupCaptionName is Null or GroupCaptionName='')"
        Try
            Using mySQLConnection As New SqlClient.SqlConnection(mySQLConnectionString)
                mySQLConnection.Open()
                Using mySQLCommand As New SqlClient.SqlCommand(mySQLQuery, mySQLConnection)
                    mySQLCommand.Parameters.Clear()
                    mySQLCommand.Parameters.Add("@ID", SqlDbType.Int).Value = myIDMandant
                    Dim reader As SqlClient.SqlDataReader = mySQLCommand.ExecuteReader()
                    If reader.HasRows Then
                        Dim mynewdata As GCData
                        ' Rows are buffered in GCData so the reader is closed before any update
                        ' runs.
                        Do While reader.Read
                            mynewdata = New GCData
                            mynewdata.sID = reader.GetInt32(0)
                            mynewdata.sDocument_Index = reader.GetString(1)
                            mynewdata.sModul = reader.GetString(2)
                            mynewdata.sID_Mandant = reader.GetInt32(3)
                            ' A NULL ausHandbuch is stored as an empty string.
                            If Not reader.IsDBNull(4) Then mynewdata.saushandbuch = reader.GetString(4) Else mynewdata.saushandbuch = ""
                            mynewdata.sDateiname = reader.GetString(5)
                            mylist.Add(mynewdata)
                        Loop
                    End If
                    reader.Close()
                End Using
                mySQLConnection.Close()
            End Using


        Catch ex As Exception
            MsgBox("Fehler Code: UPSGCN585")
        End Try
        Dim myCount As Double
        Dim myMaincount As Integer
        Using myconn2 As New SqlClient.SqlConnection(mySQLConnectionString)
            myconn2.Open()
            myCount = 0
            ' One lookup per buffered row, all on myconn2.
            For Each myGC In mylist
                myCount = myCount + 1

                If myGC.saushandbuch.Length = 0 Then myGC.saushandbuch = myJahr
                'check IF MuliSonderOP exists
                If myGC.sDocument_Index.IndexOf("__") > 0 Then
                    ' Indexes with a double underscore after the first character use parts 3 and 4
                    ' of the split as the BAUM SuchIndex: 1_2__4_5 splits into 1, 2, empty, 4 and
                    ' 5, giving 4_5.
                    myGroup = myGC.sDocument_Index.Split("_").GetValue(3)
                    myGroup += "_" & myGC.sDocument_Index.Split("_").GetValue(4)
                    ' Values placed in SQL literals have their single quotes doubled. top 1 with
                    ' order by Jahr desc takes the caption of the newest year.
                    myGroup2 = "select top 1 [ROOT_Name] from BAUM where [SuchIndex]='" & myGroup.Replace("'", "''") & "' and MODUS = '" & myGC.sModul.Replace("'", "''") & "' order By Jahr desc"
                Else
                    ' Other indexes are matched on Nummer in dotted form with a trailing dot
                    ' (2_8_5 becomes 2.8.5.) and on MODUS equal to the paper's Modul. This first
                    ' query only counts the matches.
                    myGroup2 = "select top 1 count([ROOT_Name]) from BAUM where [Nummer] = '" & myGC.sDocument_Index.Replace("_", ".").Replace("'", "''") & ".' and MODUS = '" & myGC.sModul.Replace("'", "''") & "'"
                    Dim myCom As New SqlClient.SqlCommand(myGroup2, myconn2)
                    Try
                        myMaincount = myCom.ExecuteScalar
                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                    End Try
                    ' If there is a match under the paper's own Modul, the caption subquery uses
                    ' that Modul; otherwise the lookup is retried under BILMOG_ followed by the
                    ' Modul.
                    If myMaincount > 0 Then
                        myGroup2 = "select top 1 [ROOT_Name] from BAUM where [Nummer] = '" & myGC.sDocument_Index.Replace("_", ".").Replace("'", "''") & ".' and MODUS = '" & myGC.sModul.Replace("'", "''") & "' order By Jahr desc"
                    Else
                        ' Fallback count under BILMOG_ followed by the Modul.
                        myGroup2 = "select top 1 count([ROOT_Name]) from BAUM where [Nummer] = '" & myGC.sDocument_Index.Replace("_", ".").Replace("'", "''") & ".' and MODUS = 'BILMOG_" & myGC.sModul.Replace("'", "''") & "'"
                        myCom = New SqlClient.SqlCommand(myGroup2, myconn2)
                        Try
                            myGroup3 = CInt(myCom.ExecuteScalar)
                        Catch ex As Exception
                            Console.WriteLine(ex.Message)
                        End Try
                        If CInt(myGroup3) > 0 Then
                            ' Caption subquery for the BILMOG_ Modul, newest Jahr first. The text
                            ' in myGroup2 is what the UPDATE below embeds.
                            myGroup2 = "select top 1 [ROOT_Name] from BAUM where [Nummer] = '" & myGC.sDocument_Index.Replace("_", ".").Replace("'", "''") & ".' and MODUS = 'BILMOG_" & myGC.sModul.Replace("'", "''") & "' order By Jahr desc"
                            myCom = New SqlClient.SqlCommand(myGroup2, myconn2)
                            Try
                                myGroup3 = CInt(myCom.ExecuteScalar)
                            Catch ex As Exception
                                Console.WriteLine(ex.Message)
                            End Try
                        Else
                            ' An empty text means there is no BAUM entry under either Modul, and
                            ' the row keeps its empty caption.
                            myGroup2 = ""
                        End If
                    End If
                End If

                Dim mymyCommand As New SqlClient.SqlCommand(myGroup2, myconn2)
                ' Only a non-empty subquery leads to an update.
                If myGroup2.Length > 0 Then
                    ' The select is embedded as a scalar subquery. top 1 guarantees at most one
                    ' value, and when BAUM has no matching row the caption is set to NULL.
                    myGroup2 = String.Format("Update Arbeitshilfen set GroupCaptionName = ({0}) WHERE ID =@ID", myGroup2)
                    mymyCommand = New SqlClient.SqlCommand(myGroup2, myconn2)
                    mymyCommand.Parameters.Clear()
                    ' The row is addressed by the ID read in the first pass.
                    mymyCommand.Parameters.Add("@ID", SqlDbType.Int).Value = myGC.sID
                    mymyCommand.ExecuteNonQuery()
                End If
            Next
            myconn2.Close()

        End Using
    End Sub
    ''' <summary>
    ''' Turns an underscore index into dot-separated three-digit groups, padded to seven groups:
    ''' 2_8_5 gives 002.008.005. followed by four 000. groups. With more than seven parts, the
    ''' padding loop does not run and all parts are kept.
    ''' </summary>
    Private Function getSortIndex(meinIndex As String) As String
        Dim mySplit As String() = meinIndex.Split("_")
        Dim Ebenen As Integer = mySplit.Count
        Dim Formated As String = ""
        ' The loop reuses the parameter as its variable; the original string is no longer needed
        ' once it has been split.
        For Each meinIndex In mySplit
            ' A part that Val reads as 0 becomes 0 and is written as 000; this covers an empty
            ' part from a double underscore or text without leading digits. Any other part must
            ' convert with CDbl.
            If Val(meinIndex) = 0 Then meinIndex = 0
            ' The format 000 pads to three digits (5 gives 005) but does not shorten larger
            ' numbers (1234 stays 1234).
            Formated = Formated & CDbl(meinIndex).ToString("000") & "."
        Next
        ' The loop runs from 6 − Ebenen down to 0, that is 7 − Ebenen times, so the total is seven
        ' groups; for three parts it adds four.
        Dim myAdd As Integer = 6 - Ebenen
        For index = myAdd To 0 Step -1
            Formated = Formated & "000."
        Next
        Return Formated
    End Function
    ''' <summary>
    ''' One buffered row from the first pass of setGROUPCAPTION_Name.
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
    ''' Inserts this paper as a new Arbeitshilfen row with the group caption given to the
    ''' constructor. For non-reports the content comes from a temporary copy of the file at
    ''' _DateiPfad, which the Finally deletes. On success the new ID goes into _intArbeitshilfeID
    ''' and _NEUE_AP_ID, so the next Arbeitshilfe_speichern updates this row.
    ''' </summary>
    Private Sub SaveDocinDB_Arbeitshilfen()
        Dim mo_Daten As Byte()
        Dim myEndung As String
        Dim TempPath As String = ""
        If _istReport Then
        Else
            Dim FileExtension As String = IO.Path.GetExtension(_DateiPfad)
            Dim FileName As String = IO.Path.GetFileName(_DateiPfad)
            Dim TempFileName As String = IO.Path.ChangeExtension(IO.Path.GetRandomFileName & "_" & FileName, FileExtension)
            ' Kept outside the If so the Finally can delete the copy.
            TempPath = _DateiPfad.Replace(FileName, TempFileName)
            My.Computer.FileSystem.CopyFile(_DateiPfad, TempPath)
            ' Returns without inserting when the copy is missing; in that case there is no file to
            ' delete.
            If Not System.IO.File.Exists(TempPath) Or _DateiPfad.Length < 1 Then Exit Sub
            mo_Daten = GetFile(TempPath)
            myEndung = IO.Path.GetExtension(TempPath)
        End If

        _LetzteAenderungVON = _geöffnetVon
        _LetzteAenderungAM = Now
        Dim FreigabeVon As String = "TELTANOR"
        Dim FreigabeAm As Integer = 2
        Dim mySQLQuery As String = String.Empty
        Using myoconn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myoconn.Open()

            mySQLQuery = " insert into [Arbeitshilfen]("
            ' Daten leads the column list only for non-reports; @Daten is added under the same
            ' condition below.
            If _istReport = False Then mySQLQuery += "     [Daten],"
            mySQLQuery += "[Dateiname]
      ,[Modul]
      ,[Art]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,[ID_User]
      ,[ID_Mandant]
      ,[AbschlussJahr]
      ,[letzteAenderung]
      ,[DurchgesehenAm]
      ,[DurchgesehenVon]
      ,[QSAm]
      ,[QSVon]
      ,[Logo]
      ,[Erstelltvon]
      ,[ErstelltAm]
      ,[gesperrt]
      ,[gesperrtVon]
      ,[gesperrtAm]
      ,[Kommentar]
      ,[inPapierkorb]
      ,[letzteAenderungVon]
      ,[ausHandbuch]
      ,[aktiv]
      ,[Zusatz]
      ,[CheckSumme]
      ,[AHgesperrtAm]
      ,[AHgesperrtVon]
      ,[letzteAenderung_AH]
      ,[prozent]
      ,[GroupCaptionName]
      ,[SortIndex]
        )VALUES("
            If _istReport = False Then mySQLQuery += "@Daten,"
            mySQLQuery += "@Dateiname
      ,@Modul
      ,@Art
      ,@Document_Index
      ,@Endung
      ,@GueltigAb
      ,@GueltigBis
      ,@Eingespielt
      ,@VersionUp
      ,@VersionLo
      ,@ID_User
      ,@ID_Mandant
      ,@AbschlussJahr
      ,@letzteAenderung
      ,@DurchgesehenAm
      ,@DurchgesehenVon
      ,@QSAm
      ,@QSVon
      ,@Logo
      ,@Erstelltvon
      ,@ErstelltAm
      ,@gesperrt
      ,@gesperrtVon
      ,@gesperrtAm
      ,@Kommentar
      ,@inPapierkorb
      ,@letzteAenderungVon
      ,@ausHandbuch
      ,@aktiv
      ,@Zusatz
      ,@CheckSumme
      ,@AHgesperrtAm
      ,@AHgesperrtVon
      ,@letzteAenderung_AH
      ,@prozent
      ,@GroupCaptionName
      ,@SortIndex
)"
            Using mycmd As New SqlClient.SqlCommand
                mycmd.Connection = myoconn
                mycmd.CommandType = CommandType.Text
                mycmd.CommandText = mySQLQuery
                If _istReport = False Then mycmd.Parameters.Add("@Daten", SqlDbType.Image, mo_Daten.Length).Value = mo_Daten
                mycmd.Parameters.AddWithValue("@Dateiname", _Dateiname)
                mycmd.Parameters.AddWithValue("@Modul", _Modul)
                mycmd.Parameters.AddWithValue("@Art", _Art)
                mycmd.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                mycmd.Parameters.AddWithValue("@Endung", _Endung)
                mycmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                mycmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                mycmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                mycmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                mycmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                mycmd.Parameters.AddWithValue("@ID_User", _geöffnetVonBenutzer.BenutzerID)
                mycmd.Parameters.AddWithValue("@ID_Mandant", _geöffnetVonBenutzer.lastMandantID)
                mycmd.Parameters.AddWithValue("@AbschlussJahr", _geöffnetVonBenutzer.lastMandant.Abschlussstichtag)
                mycmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAM)
                End If
                mycmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    mycmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    mycmd.Parameters.AddWithValue("@QSAm", _QSAM)
                End If
                mycmd.Parameters.AddWithValue("@QSVon", _QSVon)
                ' Erstelltvon and letzteAenderungVon both get the opening user's Kuerzel; ID_User,
                ' Mandant and Abschlussjahr come from the same user object.
                mycmd.Parameters.AddWithValue("@Logo", _geöffnetVonBenutzer.StdLogoID)
                mycmd.Parameters.AddWithValue("@Erstelltvon", _geöffnetVon)
                mycmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                mycmd.Parameters.AddWithValue("@gesperrt", 0)
                mycmd.Parameters.AddWithValue("@gesperrtVon", "")
                mycmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                mycmd.Parameters.AddWithValue("@inPapierkorb", 0)
                mycmd.Parameters.AddWithValue("@letzteAenderungvon", _geöffnetVon)
                mycmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                mycmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                mycmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                mycmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                mycmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                mycmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                mycmd.Parameters.AddWithValue("@prozent", _prozent)
                ' Unlike the speichern_unter variant, the caption comes from the constructor's
                ' Rootname.
                mycmd.Parameters.AddWithValue("@GroupCaptionName", _GroupCaptionName)
                mycmd.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(_Document_IndexDB, _Dateiname))
                Try
                    mycmd.ExecuteNonQuery()
                    mycmd.CommandText = "Select @@IDENTITY"
                    ' If the insert fails, the Catch shows AH3205 and both ID fields keep their
                    ' previous values.
                    _intArbeitshilfeID = mycmd.ExecuteScalar
                    _NEUE_AP_ID = _intArbeitshilfeID
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                Finally
                    ' The temporary copy is removed whether or not the insert succeeded.
                    If _istReport = False Then System.IO.File.Delete(TempPath)
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Body of neuerthread. Every 30 seconds, while _myArbeitspapier is set and in use, it calls
    ''' UpdateLastCheck when the minutes component of the time since Lastcheck is above 8. The loop
    ''' has no exit condition.
    ''' </summary>
    Private Sub WordStart()
        Do
            ' Sleeps 30000 milliseconds, that is 30 seconds, before each check.
            Threading.Thread.Sleep(30000)
            If Not _myArbeitspapier Is Nothing Then
                If _myArbeitspapier.InBenutzung Then
                    ' Minutes is the minutes component (0 to 59) of the elapsed TimeSpan; 9
                    ' minutes 30 seconds gives 9, which triggers the update.
                    If (Now - _myArbeitspapier.Lastcheck).Minutes > 8 Then
                        _myArbeitspapier.UpdateLastCheck()
                    End If
                End If
            End If
        Loop
    End Sub
End Class
