' Loads one handbook document and its binary content from SQL Server, writes it to the user's temp
' folder for editing, and saves the edited file back. Each constructor fills the fields in one of
' two ways: through ladeDateiausIND, which also reads the matching Baum tree node, or through
' ladeDatei for standard papers. The write methods then set _DateiPfad, which the path properties
' and both save routines read. Arbeitshilfe_speichern either updates the IND_Handbuch row named by
' _NEUE_AP_ID or inserts a new row together with its Baum node. Load failures are shown in a
' message box and swallowed, as are failures of the main save statements.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Public Class ArbeitspapierModulIND

    ''' <summary>
    ''' Key of the document row to load; both load routines overwrite it with the ID column they
    ''' read back.
    ''' </summary>
    Private _ID As Integer
    ''' <summary>
    ''' Document content: a reader stream after a load, or a MemoryStream after
    ''' schreibeCopyDateiInDataField; a length of zero marks the paper as a report.
    ''' </summary>
    Private _Daten As Stream
    Private _Dateiname As String
    Private _Modul As String
    Private _Art As String
    Private _STD As Boolean
    ''' <summary>
    ''' Display form of the index, derived from _Document_IndexDB by the load routines, with
    ''' underscores turned into dots.
    ''' </summary>
    Private _Document_Index As String
    Private _Document_IndexDB As String
    Private _Endung As String
    Private _GueltigAb As DateTime
    Private _GueltigBis As DateTime
    Private _Eingespielt As DateTime
    Private _VersionUp As Integer
    Private _VersionLo As Integer
    Private _Name As String
    Private _LogoID As Integer
    Private _Vorgaenger As Integer
    ''' <summary>
    ''' Set by the second constructor: True loads through ladeDatei from the module's own handbook
    ''' table, False loads from IND_Handbuch.
    ''' </summary>
    Private _istStd As Boolean
    Private _meineDateiArt As DateiArt
    Private _erstelltAm As DateTime
    Private _erstelltvon As String
    ''' <summary>
    ''' Full path of the working copy on disk; the write methods set it, and Pfad, Datei_ext,
    ''' Arbeitshilfe and both save routines read it.
    ''' </summary>
    Private _DateiPfad As String
    Private _myArbeitspapier As Arbeitspapier
    Private _myArbeitspapierModul As ArbeitspapierModul
    ''' <summary>
    ''' Handle to worker thread
    ''' </summary>
    Dim neuerthread As Thread = New Thread(AddressOf WordStart)

    ''' <summary>
    ''' Polls every 30 seconds for as long as the thread runs; while the linked paper is marked in
    ''' use, it renews the paper's last-check time once the gap since the previous check exceeds 8
    ''' in TimeSpan.Minutes.
    ''' </summary>
    Private Sub WordStart()
        Do
            Thread.Sleep(30000)
            If Not _myArbeitspapier Is Nothing Then
                If _myArbeitspapier.InBenutzung Then
                    If (Now - _myArbeitspapier.Lastcheck).Minutes > 8 Then
                        _myArbeitspapier.UpdateLastCheck()
                    End If
                End If
            End If
        Loop
    End Sub
    ''' <summary>
    ''' File kind chosen from the extension in the load routines; any extension not listed maps to
    ''' Sonstiges (9).
    ''' </summary>
    Public Enum DateiArt
        Word = 1
        Excel = 2
        PDF = 3
        Sonstiges = 9
    End Enum

    Public Enum DateiStatus
        gespeichert = 0
        geändert = 1
        geschlossen = 2
        geöffnet = 3
    End Enum

    Property LogoID As Integer
        Get
            Return _LogoID
        End Get
        Set(value As Integer)
            _LogoID = value
        End Set
    End Property

    Property AHGridView As ucArbeitsplatzHandbuch
        Get
            Return _gridview
        End Get
        Set(value As ucArbeitsplatzHandbuch)
            _gridview = value
        End Set
    End Property

    Property ProzentBearbeitet As Integer
        Get
            Return _prozent
        End Get
        Set(value As Integer)
            _prozent = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored index upper-cased, so it may only be read after a load or the setter has
    ''' filled the field; the setter stores the value unchanged.
    ''' </summary>
    Property Document_IndexDB As String
        Get
            Return _Document_IndexDB.ToUpper
        End Get
        Set(value As String)
            _Document_IndexDB = value
        End Set
    End Property

    Property Art As String
        Get
            Return _Art
        End Get
        Set(value As String)
            _Art = value
        End Set
    End Property

    Property Document_Index As String
        Get
            Return _Document_Index
        End Get
        Set(value As String)
            _Document_Index = value
        End Set
    End Property

    Property Dateiname As String
        Get
            Return _Dateiname
        End Get
        Set(value As String)
            _Dateiname = value
        End Set
    End Property

    Property DateiPfad As String
        Get
            Return _DateiPfad
        End Get
        Set(value As String)
            _DateiPfad = value
        End Set
    End Property

    ''' <summary>
    ''' Folder and extension (without the dot) of DateiPfad. Pfad &amp; "\" &amp; Arbeitshilfe &amp; "." &amp;
    ''' Datei_ext is the name Word gives the open paper; frmStart finds the paper by it.
    ''' </summary>
    Public ReadOnly Property Pfad As String
        Get
            ' Text before the last backslash: "C:\Temp\Bilanz.docx" gives "C:\Temp" (backslash at
            ' position 8, Left 7); with no backslash InStrRev is 0, Max keeps the length at 0, and
            ' the result is "".
            Return Left(_DateiPfad, Math.Max(0, InStrRev(_DateiPfad, "\") - 1))
        End Get
    End Property

    Public ReadOnly Property Datei_ext As String
        Get
            ' Text after the last dot: "C:\Temp\Bilanz.docx" gives "docx"; with no dot InStrRev is
            ' 0, Mid starts at 1, and the whole path is returned.
            Return Mid(_DateiPfad, InStrRev(_DateiPfad, ".") + 1)
        End Get
    End Property

    ''' <summary>File name of DateiPfad without folder and extension.</summary>
    Public ReadOnly Property Arbeitshilfe As String
        Get
            ' First cuts at the last dot, then drops everything up to the last backslash:
            ' "C:\Temp\Bilanz.docx" gives "C:\Temp\Bilanz", then "Bilanz". For a file written by
            ' schreibeDatei the random part stays in: "Bilanz_(a1b2c3d4.e5f)".
            Return Mid(Left(_DateiPfad, Math.Max(0, InStrRev(_DateiPfad, ".") - 1)), InStrRev(_DateiPfad, "\") + 1)
        End Get
    End Property

    ''' <summary>Header data of this paper in Word, as Arbeitspapier.Kopfdaten_setzen_Word.</summary>
    Public Sub Kopfdaten_setzen_Word(ByRef oWord As Microsoft.Office.Interop.Word.Document)
        ' The logo is _LogoID, which both load routines set to the opening user's StdLogoID.
        Arbeitspapier.Kopfdaten_Word(oWord, _LogoID, Kopfdaten())
    End Sub

    Friend Function Kopfdaten() As Dictionary(Of String, String)
        ' While _LetzteAenderungAM holds the default DateTime (compared with Nothing), the first
        ' header line shows the creator and creation time; otherwise it shows the last change. The
        ' review and QS lines follow as the second and third arguments.
        Return Arbeitspapier.Kopfdaten(If(_LetzteAenderungAM = Nothing, Arbeitspapier.Kopfzeile(_erstelltvon, _erstelltAm), Arbeitspapier.Kopfzeile(_LetzteAenderungVON, _LetzteAenderungAM)), Arbeitspapier.Kopfzeile(_DurchgesehenVon, _DurchgesehenAM), Arbeitspapier.Kopfzeile(_QSVon, _QSAM))
    End Function

    Property meineDateiArt As DateiArt
        Get
            Return _meineDateiArt
        End Get
        Set(value As DateiArt)
            _meineDateiArt = value
        End Set
    End Property

    Property erstelltvon As String
        Get
            Return _erstelltvon
        End Get
        Set(value As String)
            _erstelltvon = value
        End Set
    End Property

    Property erstelltam As DateTime
        Get
            Return _erstelltAm
        End Get
        Set(value As DateTime)
            _erstelltAm = value
        End Set
    End Property

    Private _LetzteAenderungAM As DateTime

    Private _geöffnetVon As String
    Private _Kommentar As String = ""
    Private _LetzteAenderungVON As String
    Private _istReport As Boolean = False
    Private _geöffnetVonBenutzer As Benutzer
    Private _ausHandbuchJahr As String
    Private _WiederauflageAM As DateTime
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
    Private _dateLastcheck As DateTime
    Private _KontrolleVon As String = ""
    Private _KontrolleAM As DateTime
    Private _DurchgesehenVon As String = ""
    Private _DurchgesehenAM As DateTime
    Private _QSVon As String = ""
    Private _QSAM As DateTime
    Private _GroupCaptionName As String
    Private _Sortindex As String
    Private _prozent As Integer
    Private _zusatz As String
    Private _letzteAenderung_AH As String
    Private _Logoname As String
    Private _letzteAenderung As String
    Private _inPapierkorb As Boolean

    ''' <summary>
    ''' Laden Sie ein IND Arbeitshilfen Dokument
    ''' </summary>
    ''' <param name="ModulDBName">Angabe des Moduls</param>
    ''' <param name="DokID">ID des Dokuments</param>
    ''' <param name="geöffnetVonBenutzer">Angabe des anmeldenden Benutzers</param>
    ''' <param name="ausHandbuchJahr">Angabe des Jahres des Handbuchs,</param>
    Public Sub New(ModulDBName As String, DokID As Integer, geöffnetVonBenutzer As Benutzer, ausHandbuchJahr As String)
        ' _NEUE_AP_ID starts at DokID, so a later Arbeitshilfe_speichern updates this same
        ' IND_Handbuch row instead of inserting a new one.
        _Modul = ModulDBName
        _ID = DokID
        _NEUE_AP_ID = DokID
        ' geöffnetVonBenutzer must not be Nothing: its Kuerzel is read here and its StdLogoID
        ' during the load. The opening user and the current time also become the creator data
        ' shown by Kopfdaten.
        _erstelltvon = geöffnetVonBenutzer.Kuerzel
        _erstelltAm = Now
        _geöffnetVon = geöffnetVonBenutzer.Kuerzel
        _geöffnetVonBenutzer = geöffnetVonBenutzer
        _ausHandbuchJahr = ausHandbuchJahr
        _GroupCaptionName = ""
        _Sortindex = ""
        _istStd = False
        ladeDateiausIND()
    End Sub

    ''' <summary>
    ''' Laden Sie ein IND Arbeitshilfen Dokument
    ''' </summary>
    Public Sub New(ModulDBName As String, DokID As Integer, geöffnetVonBenutzer As Benutzer, ausHandbuchJahr As String, Rootname As String, Sortindex As String, istStd As Boolean, Dateiname As String, Nummer As String, Suchindex As String, Parent_ID As Integer)
        ' Leaves _NEUE_AP_ID at 0, so the first Arbeitshilfe_speichern inserts a new IND_Handbuch
        ' row and Baum node; only a successful insert switches later saves to updates.
        _Modul = ModulDBName
        _ID = DokID
        _erstelltvon = geöffnetVonBenutzer.Kuerzel
        _erstelltAm = Now
        _geöffnetVon = geöffnetVonBenutzer.Kuerzel
        _geöffnetVonBenutzer = geöffnetVonBenutzer
        _ausHandbuchJahr = ausHandbuchJahr
        ' The tree values given here feed SaveDocinDB_INDArbeitshilfen. ladeDateiausIND replaces
        ' _suchindex, _nummer and _Sortindex when it finds a Baum row, and both load routines
        ' replace _Name.
        _GroupCaptionName = Rootname
        _Sortindex = Sortindex
        _istStd = istStd
        _Name = Dateiname
        _nummer = Nummer
        _suchindex = Suchindex
        _Parent_ID = Parent_ID

        ' ladeDatei reads from the table named after the module and leaves the tree values above
        ' untouched.
        If _istStd Then
            ladeDatei()
        Else
            ladeDateiausIND()
        End If

    End Sub

    ''' <summary>
    ''' Both branches copy the file at _DateiPfad, so that path must name an existing file, set by a
    ''' write method or by the DateiPfad property.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern()
        '######################## AH Speichern

        If _NEUE_AP_ID > 0 Then
            UpdateDocinDB_INDArbeitshilfen()
        Else
            SaveDocinDB_INDArbeitshilfen()
        End If

    End Sub

    Private _ID_User As Integer
    Private _ID_Mandant As Integer
    Private _gesperrtVon As Integer
    Private _gesperrtAm As DateTime
    Private _gesperrt As Boolean
    Private _FreigabeVon As String
    Private _FreigabeAm As DateTime
    Private _Checksumme As String
    Private _aktiv As String
    Private _AHgesperrtVon As String
    Private _AhgesperrtAm As DateTime
    Private _AbschlussJahr As String
    Private _gridview As ucArbeitsplatzHandbuch
    ''' <summary>
    ''' IND_Handbuch row that saves update; 0 means the next save inserts a new row.
    ''' </summary>
    Private _NEUE_AP_ID As Integer = 0

    ''' <summary>
    ''' Replaces only the content of an existing row: it copies the working file, reads the copy's
    ''' bytes into an UPDATE of Daten, the import user and time, and the changing user, then deletes
    ''' the copy. Name, index and tree node stay as they are.
    ''' </summary>
    Private Sub UpdateDocinDB_INDArbeitshilfen()
        Dim strSQLstring As String
        Dim _DataStream() As Byte

        Dim _FileName As String
        Dim pathmyNEU As String
        Dim _extension As String = Path.GetExtension(_DateiPfad)
        Dim _dateinameDB As String = Path.GetFileName(_DateiPfad)
        ' Unique sibling name: "Bilanz.docx" with random "x1y2z3w4.abc" becomes
        ' "x1y2z3w4.abc_Bilanz.docx"; ChangeExtension restores ".docx" as the final extension.
        Dim DateinameEindeutig As String = Path.ChangeExtension(Path.GetRandomFileName + "_" + _dateinameDB, _extension)
        pathmyNEU = _DateiPfad.Replace(_dateinameDB, DateinameEindeutig)

        ' If _DateiPfad does not exist, CopyFile throws here and nothing is written to the
        ' database.
        My.Computer.FileSystem.CopyFile(_DateiPfad, pathmyNEU)

        If File.Exists(pathmyNEU) And _DateiPfad.Length >= 1 Then
            ' The bytes are read from the copy, not from _DateiPfad itself.
            _DataStream = GetFile(pathmyNEU)
            _FileName = Path.GetExtension(pathmyNEU)

            strSQLstring = "UPDATE IND_HANDBUCH set Daten=@Daten, [Eingespielt von]=@Eingespieltvon,[Eingespielt]=@Eingespielt,[Geändert von]=@Geaendertvon where ID=@ID"

            Using cnnTELTANOR As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                cnnTELTANOR.Open()
                Using cmdTELTANOR As New SqlCommand()
                    cmdTELTANOR.Connection = cnnTELTANOR
                    cmdTELTANOR.CommandType = CommandType.Text
                    cmdTELTANOR.CommandText = strSQLstring
                    ' An Image parameter sized to the byte count carries the whole file in one
                    ' value.
                    cmdTELTANOR.Parameters.Add("@Daten", SqlDbType.Image, _DataStream.Length).Value = _DataStream
                    cmdTELTANOR.Parameters.AddWithValue("@ID", _NEUE_AP_ID)
                    cmdTELTANOR.Parameters.AddWithValue("@Eingespieltvon", _geöffnetVonBenutzer.Kuerzel)
                    cmdTELTANOR.Parameters.AddWithValue("@Eingespielt", Now)
                    cmdTELTANOR.Parameters.AddWithValue("@Geaendertvon", _geöffnetVonBenutzer.Kuerzel)
                    ' Errors from the update are shown and logged, and execution still
                    ' goes on to delete the copy.
                    Try
                        cmdTELTANOR.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern von IND AP.")
                        My.Application.Log.WriteEntry("Fehler beim Speichern von IND AP (" & ex.Message & ")", TraceEventType.Error)
                    End Try

                End Using
                cnnTELTANOR.Close()
            End Using
            ' The copy is removed after the update attempt, whether the update succeeded or its
            ' error was caught.
            File.Delete(pathmyNEU)
        End If
    End Sub

    ''' <summary>
    ''' Inserts the working file as a new IND_Handbuch row, reads back its identity, then adds a
    ''' Baum node that points at it with the next free ID_Index for the year and module. The copy of
    ''' the file is deleted at the end, or earlier if the first insert fails.
    ''' </summary>
    Private Sub SaveDocinDB_INDArbeitshilfen()
        Dim _DataStreamAH() As Byte

        Dim ID_neu As Integer
        ' These locals shadow the fields of the same names; _ID becomes a string here.
        Dim _Art As String = Me._Art
        Dim _Pfad As String = _DateiPfad
        Dim _Document_Index As String = Me._Document_Index
        Dim _Rootname As String = _GroupCaptionName
        Dim _ID As String = Me._ID
        Dim _Sortindex As String = Me._Sortindex
        Dim _Modul As String = Me._Modul
        Dim _Icon As Integer
        ' Extension without the dot, upper-cased: ".docx" gives "DOCX". This value is stored as
        ' Endung and drives the icon choice.
        Dim _Endung As String = Path.GetExtension(_Pfad).TrimStart(New [Char]() {"."c}).ToUpper
        Dim _Jahr As String = _ausHandbuchJahr

        ' Stored index form: ".4.1.2." is trimmed to "4.1.2" and becomes "4_1_2", the form the
        ' load routines turn back into dots.
        Dim Suffix_SuchIndex As String = _Document_Index.Trim(".".ToCharArray).Replace(".", "_")

        Dim _FileAH As String
        Dim pathAHNEU As String
        Dim _extensionAH As String = Path.GetExtension(_DateiPfad)
        Dim _dateinameAH As String = Path.GetFileName(_DateiPfad)
        Dim DateinameEindeutigAH As String = Path.ChangeExtension(Path.GetRandomFileName + "_" + _dateinameAH, _extensionAH)
        pathAHNEU = _DateiPfad.Replace(_dateinameAH, DateinameEindeutigAH)

        My.Computer.FileSystem.CopyFile(_DateiPfad, pathAHNEU)

        If File.Exists(pathAHNEU) And _DateiPfad.Length >= 1 Then
            _DataStreamAH = GetFile(pathAHNEU)
            _FileAH = Path.GetExtension(pathAHNEU)

            ' AH and RE use separate icon numbers per file kind, WI always uses 7, and any other
            ' Art leaves _Icon at 0. Contains lets "docx" or "xlsm" match as well.
            Select Case _Art
                Case "AH"
                    _Art = "AH"
                    If _Endung.ToLower.Contains("doc") Then
                        _Icon = 2
                    ElseIf _Endung.ToLower.Contains("xls") Then
                        _Icon = 4
                    ElseIf _Endung.ToLower.Contains("pdf") Then
                        _Icon = 6
                    Else
                        _Icon = 7
                    End If

                Case "RE"
                    _Art = "RE"
                    If _Endung.ToLower.Contains("doc") Then
                        _Icon = 1
                    ElseIf _Endung.ToLower.Contains("xls") Then
                        _Icon = 3
                    ElseIf _Endung.ToLower.Contains("pdf") Then
                        _Icon = 5
                    Else
                        _Icon = 7
                    End If
                Case "WI"
                    _Art = "WI"
                    _Icon = 7
            End Select

            ' Select @@IDENTITY returns the identity of the row just inserted, which ExecuteScalar
            ' hands back as the new ID.
            Dim strSQLstringADRESSE As String = " INSERT INTO [dbo].[IND_Handbuch]
           ([Dateiname]
           ,[Daten]
           ,[Modul]
           ,[Jahr]
           ,[Art]
           ,[Document_Index]
           ,[Endung]
           ,[Eingespielt]
           ,[Eingespielt von]
           ,[VersionUp]
           ,[VersionLo]
           ,[Name]
           ,[Vorgaenger]
           ,[GroupCaptionName])
     VALUES
           (@Dateiname
           ,@Daten
           ,@Modul
           ,@Jahr
           ,@Art
           ,@Document_Index
           ,@Endung
           ,@Eingespielt
           ,@Eingespieltvon
           ,@VersionUp
           ,@VersionLo
           ,@Name
           ,@Vorgaenger
           ,@GroupCaptionName);Select @@IDENTITY"

            Using cnnTELTANOR As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                cnnTELTANOR.Open()
                Using cmdTELTANOR As New SqlCommand()
                    cmdTELTANOR.Connection = cnnTELTANOR
                    cmdTELTANOR.CommandType = CommandType.Text
                    cmdTELTANOR.CommandText = strSQLstringADRESSE

                    'Neues IND Handbuch anfügen
                    cmdTELTANOR.Parameters.Add("@Daten", SqlDbType.Image, _DataStreamAH.Length).Value = _DataStreamAH
                    ' _Dateiname fills both Dateiname and Name, and Vorgaenger is 0 for a new
                    ' paper.
                    cmdTELTANOR.Parameters.AddWithValue("@Dateiname", _Dateiname)
                    cmdTELTANOR.Parameters.AddWithValue("@Modul", _Modul)
                    cmdTELTANOR.Parameters.AddWithValue("@Jahr", _Jahr)
                    cmdTELTANOR.Parameters.AddWithValue("@Art", _Art)
                    cmdTELTANOR.Parameters.AddWithValue("@Document_Index", Suffix_SuchIndex)
                    cmdTELTANOR.Parameters.AddWithValue("@Endung", _Endung)
                    cmdTELTANOR.Parameters.AddWithValue("@Eingespielt", DateTime.Now)
                    ' The import user comes from frmStart.angemeldeterBenutzer, not from the
                    ' opening user that the update path uses.
                    cmdTELTANOR.Parameters.AddWithValue("@Eingespieltvon", frmStart.angemeldeterBenutzer.Kuerzel)
                    cmdTELTANOR.Parameters.AddWithValue("@VersionUp", _VersionUp)
                    cmdTELTANOR.Parameters.AddWithValue("@VersionLo", _VersionLo)
                    cmdTELTANOR.Parameters.AddWithValue("@Name", _Dateiname)
                    cmdTELTANOR.Parameters.AddWithValue("@Vorgaenger", 0)
                    cmdTELTANOR.Parameters.AddWithValue("@GroupCaptionName", _Rootname)
                    Try
                        ' CInt converts the numeric identity. _NEUE_AP_ID is set here, before the
                        ' Baum node exists.
                        ID_neu = CInt(cmdTELTANOR.ExecuteScalar)
                        _NEUE_AP_ID = ID_neu
                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern von IND AP (Code AH285).")
                        My.Application.Log.WriteEntry("Fehler beim Speichern von IND AP (Code AH285, " & ex.Message & ")", TraceEventType.Error)
                        ' On failure the copy is deleted and the method leaves before any Baum
                        ' work; _NEUE_AP_ID stays 0, so the next save tries the insert again.
                        File.Delete(pathAHNEU)
                        Exit Sub
                    End Try

                End Using


                Dim strSQLstringBaum As String


                Dim _Indexnummer As Integer

                ' Next ID_Index within the same year and module: a current maximum of 41 gives 42,
                ' and with no rows isnull yields 0, so the result is 1.
                strSQLstringBaum = "select isnull(max(ID_Index),0)+1 from Baum where Jahr = @Jahr and Modus=@Modul"
                Using cmdTELTANOR As New SqlCommand()
                    cmdTELTANOR.Connection = cnnTELTANOR
                    cmdTELTANOR.CommandType = CommandType.Text
                    cmdTELTANOR.CommandText = strSQLstringBaum
                    cmdTELTANOR.Parameters.AddWithValue("@Jahr", _Jahr)
                    cmdTELTANOR.Parameters.AddWithValue("@Modul", _Modul)
                    _Indexnummer = Convert.ToInt32(cmdTELTANOR.ExecuteScalar)
                End Using


                Dim strSQLstringAHBAUM As String = " INSERT INTO [dbo].[Baum]
           ([ID_Index]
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
           ,[istSichtbar])
     VALUES
           (@ID_Index
           ,@SuchIndex
           ,@Nummer
           ,@Name
           ,@Jahr
           ,@Icon
           ,@Modus
           ,@Dokumente
           ,@ID_Parent
           ,@Sortindex
           ,@ROOT_Name
           ,@AktualisiertAm
           ,@istSTD
           ,@istSichtbar)"

                Using cmdTELTANOR As New SqlCommand()
                    cmdTELTANOR.Connection = cnnTELTANOR
                    cmdTELTANOR.CommandType = CommandType.Text
                    cmdTELTANOR.CommandText = strSQLstringAHBAUM

                    cmdTELTANOR.Parameters.AddWithValue("@ID_Index", _Indexnummer)
                    cmdTELTANOR.Parameters.AddWithValue("@SuchIndex", _suchindex)
                    cmdTELTANOR.Parameters.AddWithValue("@Nummer", _nummer)
                    cmdTELTANOR.Parameters.AddWithValue("@Name", _Dateiname)
                    cmdTELTANOR.Parameters.AddWithValue("@Jahr", _ausHandbuchJahr)
                    cmdTELTANOR.Parameters.AddWithValue("@Icon", _Icon)
                    cmdTELTANOR.Parameters.AddWithValue("@Modus", Me._Modul)
                    ' Dokumente links the node to the new IND_Handbuch row; ladeDateiausIND finds
                    ' the node through this column.
                    cmdTELTANOR.Parameters.AddWithValue("@Dokumente", ID_neu)
                    cmdTELTANOR.Parameters.AddWithValue("@ID_Parent", _Parent_ID)
                    ' The sort key is the prefix followed by the name: Sortindex "03" and
                    ' Dateiname "Bilanz" give "03Bilanz".
                    cmdTELTANOR.Parameters.AddWithValue("@Sortindex", _Sortindex + _Dateiname)
                    cmdTELTANOR.Parameters.AddWithValue("@ROOT_Name", _Rootname)
                    cmdTELTANOR.Parameters.AddWithValue("@AktualisiertAm", DateTime.Now)
                    ' New nodes are stored as non-standard (istSTD 0) and start visible.
                    cmdTELTANOR.Parameters.AddWithValue("@istSTD", 0)
                    cmdTELTANOR.Parameters.AddWithValue("@istSichtbar", 1)

                    Try
                        cmdTELTANOR.ExecuteNonQuery()
                    Catch ex As Exception
                        ' A failure here leaves the IND_Handbuch row and _NEUE_AP_ID in place, so
                        ' later saves take the update path and do not add the node again.
                        MsgBox("Fehler beim Speichern (Code AH285).")
                        My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH285, " & ex.Message & ")", TraceEventType.Error)
                    End Try
                End Using
                cnnTELTANOR.Close()
            End Using

            File.Delete(pathAHNEU)
        End If

    End Sub

    ''' <summary>
    ''' Writes _Daten to a fresh file in QSSUSERpathTemp and makes it the current _DateiPfad;
    ''' Dateiname "Bilanz" and Endung "docx" give "Bilanz_(a1b2c3d4.e5f).docx". Unlike
    ''' schreibeDateiAufFestplatte it has no empty check, so _Daten must be set.
    ''' </summary>
    Public Sub schreibeDatei()
        Dim _tempDateiname As String
        _tempDateiname = _Dateiname & "_(" & Path.GetRandomFileName & ")." & _Endung
        _DateiPfad = QSSUSERpathTemp & "\" & _tempDateiname

        ' Any leftover file of the same name is removed first, because OpenOrCreate would
        ' otherwise keep that file's tail beyond the new length.
        If File.Exists(_DateiPfad) Then File.Delete(_DateiPfad)

        Dim fs As New FileStream(_DateiPfad, FileMode.OpenOrCreate, FileAccess.Write)
        ' Rewinds the stream so the copy starts at the first byte even if the stream was read
        ' before.
        _Daten.Position = 0
        _Daten.CopyTo(fs)
        fs.Close()
    End Sub


    Private _suchindex As String
    Private _nummer As String
    Private _ROOT_Name As String
    Private _Parent_ID As Integer

    ''' <summary>
    ''' Fills the fields from the IND_Handbuch row with key _ID, then reads the Baum node that
    ''' points at this document in the handbook year and module.
    ''' </summary>
    Private Sub ladeDateiausIND()
        Dim constr As String = My.Settings.TELTANOR_ConnectionString
        Dim sql = "SELECT [ID],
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
            Using Cnn As New SqlConnection(constr)
                Cnn.Open()

                Using cmd As New SqlCommand(sql, Cnn)
                    cmd.Parameters.Clear()
                    ' Each returned row overwrites the fields, so with several rows the last one
                    ' wins; with none, the fields keep their constructor values.
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    Dim DataReader As SqlDataReader = cmd.ExecuteReader
                    If DataReader.HasRows Then
                        Do While DataReader.Read
                            _ID = DataReader.GetInt32(0)
                            _Daten = DataReader.GetStream(1)
                            _Dateiname = RemoveInvalidChars(DataReader.GetString(2))
                            _Modul = DataReader.GetString(3).ToUpper
                            _Art = DataReader.GetString(4)
                            _STD = False
                            _Document_IndexDB = DataReader.GetString(5)
                            _Endung = DataReader.GetString(6)
                            ' The query selects no validity columns, so the Eingespielt column
                            ' (index 7) feeds _GueltigAb, _Eingespielt and, 100 years later,
                            ' _GueltigBis.
                            If Not DataReader.IsDBNull(7) Then
                                _GueltigAb = DataReader.GetDateTime(7)
                            End If
                            If Not DataReader.IsDBNull(7) Then
                                _GueltigBis = DataReader.GetDateTime(7).AddYears(100)
                            End If
                            If Not DataReader.IsDBNull(7) Then
                                _Eingespielt = DataReader.GetDateTime(7)
                            End If
                            If Not DataReader.IsDBNull(8) Then
                                _VersionUp = DataReader.GetInt32(8)
                            End If
                            If Not DataReader.IsDBNull(9) Then
                                _VersionLo = DataReader.GetInt32(9)
                            End If
                            ' Daten, Dateiname, Modul, Art, Document_Index, Endung and Name are
                            ' read without a NULL check; a NULL in any of them throws and lands in
                            ' the catch below.
                            _Name = DataReader.GetString(10)
                            ' The logo is the opening user's default, not a stored value.
                            _LogoID = _geöffnetVonBenutzer.StdLogoID
                            If Not DataReader.IsDBNull(11) Then
                                _Vorgaenger = DataReader.GetInt32(11)
                            End If

                            ' For JAE modules the first two characters are dropped after
                            ' converting underscores: "A_4_1" becomes "A.4.1", and Right with
                            ' length 3 gives "4.1".
                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Right(_Document_IndexDB.Replace("_", "."), _Document_IndexDB.Length - 2).Replace("..", " ")
                            Else
                                ' Underscores become dots and double dots become a space: "4_1__2"
                                ' becomes "4.1..2", then "4.1 2".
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
                            ' A row with empty Daten is treated as a report.
                            If _Daten.Length = 0 Then
                                _istReport = True
                            End If

                        Loop
                    End If

                    DataReader.Close()
                End Using


                ' The node found here replaces the tree values given to the constructor, with the
                ' last row winning; _Modul has already been upper-cased from the database by this
                ' point.
                Dim sql2 = "Select ID, ID_Index, SuchIndex, Nummer, Name, Jahr, Icon, Modus, Dokumente, ID_Parent, Sortindex, ROOT_Name, AktualisiertAm, istSTD, istSichtbar
            from Baum where Dokumente=@ID and Jahr =@Jahr and Modus=@Modus"

                Using cmd As New SqlCommand(sql2, Cnn)
                    cmd.Parameters.Clear()
                    ' All three parameters are sent as NVarChar, including the integer ID.
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = _ID
                    cmd.Parameters.Add("@Jahr", SqlDbType.NVarChar).Value = _ausHandbuchJahr
                    cmd.Parameters.Add("@Modus", SqlDbType.NVarChar).Value = _Modul
                    Dim DataReader2 As SqlDataReader = cmd.ExecuteReader
                    If DataReader2.HasRows Then
                        Do While DataReader2.Read
                            _suchindex = DataReader2.GetString(2)
                            _nummer = DataReader2.GetString(3)
                            _ROOT_Name = DataReader2.GetString(11)
                            _Sortindex = DataReader2.GetString(10)

                        Loop
                    End If

                End Using

                Cnn.Close()
            End Using

        Catch ex As Exception
            ' A failure in either query only shows this code; nothing is logged or rethrown, and
            ' the fields read so far keep their values.
            MsgBox("Fehler Code: AM1058")

        End Try

    End Sub

    ''' <summary>
    ''' Loads a standard paper the same way as ladeDateiausIND, except that the table name is built
    ''' from _Modul ("JAE" reads [dbo].[JAE_Handbuch]), STD and the validity dates come from their
    ''' own columns, and no Baum node is read.
    ''' </summary>
    Private Sub ladeDatei()
        Dim constr As String = My.Settings.TELTANOR_ConnectionString
        Dim sql As String = String.Format("SELECT [ID],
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
                                      FROM [dbo].[{0}_Handbuch] Where ID=@ID", _Modul)
        Try
            Using Cnn As New SqlConnection(constr)
                Cnn.Open()

                Using cmd As New SqlCommand(sql, Cnn)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    Dim DataReader As SqlDataReader = cmd.ExecuteReader
                    If DataReader.HasRows Then
                        Do While DataReader.Read
                            _ID = DataReader.GetInt32(0)
                            _Daten = DataReader.GetStream(1)
                            _Dateiname = RemoveInvalidChars(DataReader.GetString(2))
                            _Modul = DataReader.GetString(3).ToUpper
                            _Art = DataReader.GetString(4)
                            _STD = DataReader.GetBoolean(5)
                            _Document_IndexDB = DataReader.GetString(6)
                            _Endung = DataReader.GetString(7)
                            If Not DataReader.IsDBNull(8) Then
                                _GueltigAb = DataReader.GetDateTime(8)
                            End If
                            If Not DataReader.IsDBNull(9) Then
                                _GueltigBis = DataReader.GetDateTime(9)
                            End If
                            If Not DataReader.IsDBNull(10) Then
                                _Eingespielt = DataReader.GetDateTime(10)
                            End If
                            If Not DataReader.IsDBNull(11) Then
                                _VersionUp = DataReader.GetInt32(11)
                            End If
                            If Not DataReader.IsDBNull(12) Then
                                _VersionLo = DataReader.GetInt32(12)
                            End If
                            _Name = DataReader.GetString(13)
                            _LogoID = _geöffnetVonBenutzer.StdLogoID
                            If Not DataReader.IsDBNull(15) Then
                                _Vorgaenger = DataReader.GetInt32(15)
                            End If

                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Right(_Document_IndexDB.Replace("_", "."), _Document_IndexDB.Length - 2).Replace("..", " ")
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
                            If _Daten.Length = 0 Then
                                _istReport = True
                            End If
                        Loop
                    End If

                    DataReader.Close()
                End Using
                Cnn.Close()
            End Using

        Catch ex As Exception
            MsgBox("Fehler Code: AM1154")

        End Try

    End Sub

    ''' <summary>
    ''' Reloads _Daten from QSSUSERpathTemp\Dateiname.Endung, such as "Bilanz.docx", a name without
    ''' a random part, and points _DateiPfad at that file. It does nothing while _Daten is Nothing
    ''' or empty, and FileMode.Open throws if the file is missing.
    ''' </summary>
    Public Sub schreibeCopyDateiInDataField()
        If _Daten Is Nothing OrElse _Daten.Length = 0 Then
            Exit Sub
        End If
        Dim _tempDateiname As String
        _tempDateiname = _Dateiname & "." & _Endung
        _DateiPfad = QSSUSERpathTemp & "\" & _tempDateiname

        Dim fs As New FileStream(_DateiPfad, FileMode.Open, FileAccess.Read)
        ' A new MemoryStream replaces the old stream and is rewound after the copy, so later
        ' writes and readers start at the first byte.
        _Daten = New MemoryStream()
        fs.CopyTo(_Daten)
        _Daten.Position = 0
        fs.Close()

    End Sub

    ''' <summary>
    ''' Same as schreibeDatei, but with no content it returns without touching _DateiPfad, so a
    ''' report paper (empty Daten) creates no file.
    ''' </summary>
    Public Sub schreibeDateiAufFestplatte()
        If _Daten Is Nothing OrElse _Daten.Length = 0 Then
            Exit Sub
        End If
        Dim _tempDateiname As String
        _tempDateiname = _Dateiname & "_(" & Path.GetRandomFileName & ")." & _Endung
        _DateiPfad = QSSUSERpathTemp & "\" & _tempDateiname

        If File.Exists(_DateiPfad) Then File.Delete(_DateiPfad)

        Dim fs As New FileStream(_DateiPfad, FileMode.OpenOrCreate, FileAccess.Write)
        _Daten.Position = 0
        _Daten.CopyTo(fs)
        fs.Close()
    End Sub

End Class
