' Holds one handbook working paper for a module and year, which either constructor loads from a
' database row, and moves its content between that row, a stream and a temporary file. Standard
' papers come from the module's own handbook table. Individual copies come from IND_Handbuch
' together with their Baum tree entry. schreibeDatei or schreibeDateiAufFestplatte writes the
' content to the user's temp folder and sets DateiPfad, which the path properties split up and the
' save methods read back. On its first call, Arbeitshilfe_speichern turns a standard paper into an
' individual copy by adding new IND_Handbuch and Baum rows; later calls overwrite that copy's
' content.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices
Public Class ArbeitspapierModulHandbuchIND


    Private _ID As Integer
    ''' <summary>
    ''' Content of the paper, as read from the Daten column or from the temp file by
    ''' schreibeCopyDateiInDataField. A length of zero marks the paper as a report (_istReport).
    ''' </summary>
    Private _Daten As Stream
    Private _Dateiname As String
    Private _Modul As String
    Private _Art As String
    Private _STD As Boolean
    ''' <summary>
    ''' Display form of the index, which the load methods derive from _Document_IndexDB.
    ''' </summary>
    Private _Document_Index As String
    ''' <summary>
    ''' Index as stored in the handbook table's Document_Index column.
    ''' </summary>
    Private _Document_IndexDB As String
    Private _Endung As String
    Private _GueltigAb As DateTime
    ''' <summary>
    ''' For IND rows this is set 100 years after the import time, because IND_Handbuch is read
    ''' without validity columns.
    ''' </summary>
    Private _GueltigBis As DateTime
    Private _Eingespielt As DateTime
    Private _VersionUp As Integer
    Private _VersionLo As Integer
    Private _Name As String
    Private _LogoID As Integer
    Private _Vorgaenger As Integer
    ''' <summary>
    ''' True for a paper loaded from the module's standard table. It selects ladeDatei in the second
    ''' constructor and makes Arbeitshilfe_speichern insert instead of update. It becomes False
    ''' after a successful insert.
    ''' </summary>
    Private _istStd As Boolean
    Private _meineDateiArt As DateiArt
    Private _erstelltAm As Date
    Private _erstelltvon As String
    ''' <summary>
    ''' Full path of the temp file holding the content. The three write methods set it; Pfad,
    ''' Datei_ext, Arbeitshilfe and both save methods read it.
    ''' </summary>
    Private _DateiPfad As String
    Private _myArbeitspapier As Arbeitspapier
    Private _myArbeitspapierModul As ArbeitspapierModul
    ''' <summary>
    ''' Background thread whose body is WordStart, created together with the object.
    ''' </summary>
    Private neuerthread As New Threading.Thread(AddressOf WordStart)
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
    Private _dateLastcheck As Date
    Private _KontrolleVon As String = ""
    Private _KontrolleAM As Date
    Private _DurchgesehenVon As String = ""
    Private _DurchgesehenAM As Date
    Private _QSVon As String = ""
    Private _QSAM As Date
    Private _GroupCaptionName As String
    Private _Sortindex As String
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
    Private _gridview As ucArbeitsplatzHandbuch
    ''' <summary>
    ''' IND_Handbuch ID that the update writes to. It starts as the constructor's DokID and is
    ''' replaced by the identity of the row that SaveDocinDB_INDArbeitshilfen inserts.
    ''' </summary>
    Private _NEUE_AP_ID As Integer = 0
    Private _suchindex As String
    Private _nummer As String
    Private _ROOT_Name As String
    Private _Parent_ID As Integer

    ''' <summary>
    ''' Endless loop that wakes every 30 seconds and, while the linked Arbeitspapier is in use,
    ''' refreshes its last-check time. TimeSpan.Minutes is only the minutes component (0 to 59) of
    ''' the elapsed time, and the refresh runs when that component exceeds 8.
    ''' </summary>
    Private Sub WordStart()
        Do
            Threading.Thread.Sleep(30000)
            If _myArbeitspapier IsNot Nothing Then
                If _myArbeitspapier.InBenutzung Then
                    If (Now - _myArbeitspapier.Lastcheck).Minutes > 8 Then _myArbeitspapier.UpdateLastCheck()
                End If
            End If
        Loop
    End Sub

    Public Property LogoID As Integer
        Get
            Return _LogoID
        End Get
        Set(value As Integer)
            _LogoID = value
        End Set
    End Property

    Public Property AHGridView As ucArbeitsplatzHandbuch
        Get
            Return _gridview
        End Get
        Set(value As ucArbeitsplatzHandbuch)
            _gridview = value
        End Set
    End Property

    Public Property ProzentBearbeitet As Integer
        Get
            Return _prozent
        End Get
        Set(value As Integer)
            _prozent = value

        End Set
    End Property

    Public Property Document_IndexDB As String
        Get

            ' Returned in upper case, whatever case the row or the setter supplied.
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
    ''' Folder and extension (without the dot) of DateiPfad. Pfad &amp; "\" &amp; Arbeitshilfe &amp; "." &amp;
    ''' Datei_ext is the name Word gives the open paper; frmStart finds the paper by it.
    ''' </summary>
    Public ReadOnly Property Pfad As String
        Get
            ' Everything before the last backslash. In "C:\Temp\a.docx" the last backslash is at
            ' position 8, so Left takes 7 characters, giving "C:\Temp". With no backslash,
            ' InStrRev gives 0, Math.Max keeps the length at 0 and the result is empty.
            Return Left(_DateiPfad, Math.Max(0, InStrRev(_DateiPfad, "\") - 1))
        End Get
    End Property

    Public ReadOnly Property Datei_ext As String
        Get
            ' Text after the last dot, so "C:\Temp\a.docx" gives "docx". With no dot, InStrRev
            ' returns 0, Mid starts at 1 and the whole path comes back.
            Return Mid(_DateiPfad, InStrRev(_DateiPfad, ".") + 1)
        End Get
    End Property

    ''' <summary>File name of DateiPfad without folder and extension.</summary>
    Public ReadOnly Property Arbeitshilfe As String
        Get
            ' Cuts before the last dot, then after the last backslash. In "C:\Temp\a.docx", Left
            ' keeps 9 characters ("C:\Temp\a") and Mid starts at 9, giving "a". A file written by
            ' schreibeDatei keeps its random part, e.g. "Bericht_(k3m2q1p0.x7z)".
            Return Mid(Left(_DateiPfad, Math.Max(0, InStrRev(_DateiPfad, ".") - 1)), InStrRev(_DateiPfad, "\") + 1)
        End Get
    End Property

    ''' <summary>Header data of this paper in Word, as Arbeitspapier.Kopfdaten_setzen_Word.</summary>
    Public Sub Kopfdaten_setzen_Word(ByRef oWord As Microsoft.Office.Interop.Word.Document)
        Arbeitspapier.Kopfdaten_Word(oWord, _LogoID, Kopfdaten())
    End Sub

    ''' <summary>
    ''' Builds the three header lines for Arbeitspapier.Kopfdaten: last change (or creation, while
    ''' _LetzteAenderungAM still holds the default Date), review, and QS. Each line comes from
    ''' Arbeitspapier.Kopfzeile with a name and a date.
    ''' </summary>
    Friend Function Kopfdaten() As Dictionary(Of String, String)
        Return Arbeitspapier.Kopfdaten(If(_LetzteAenderungAM = Nothing, Arbeitspapier.Kopfzeile(_erstelltvon, _erstelltAm), Arbeitspapier.Kopfzeile(_LetzteAenderungVON, _LetzteAenderungAM)), Arbeitspapier.Kopfzeile(_DurchgesehenVon, _DurchgesehenAM), Arbeitspapier.Kopfzeile(_QSVon, _QSAM))
    End Function


    Public Property meineDateiArt As DateiArt
        Get

            Return _meineDateiArt
        End Get
        Set(value As DateiArt)
            _meineDateiArt = value

        End Set
    End Property


    Public Property erstelltvon As String
        Get

            Return _erstelltvon
        End Get
        Set(value As String)
            _erstelltvon = value

        End Set
    End Property

    Public Property erstelltam As Date
        Get

            Return _erstelltAm
        End Get
        Set(value As Date)
            _erstelltAm = value

        End Set
    End Property

    ''' <summary>
    ''' Opens a paper by its IND_Handbuch ID alone and always loads through ladeDateiausIND, which
    ''' also fills the tree fields. The opening user is recorded as creator, with the current time.
    ''' </summary>
    Sub New(ModulDBName As String, DokID As Integer, geöffnetVonBenutzer As Benutzer, ausHandbuchJahr As String)
        _Modul = ModulDBName
        _ID = DokID
        _NEUE_AP_ID = DokID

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
    ''' Opens a paper with its tree position supplied by the caller, and istStd selects the source
    ''' table. SaveDocinDB_INDArbeitshilfen writes these tree values into the new Baum row, while
    ''' ladeDateiausIND overwrites them from the copy's own Baum row.
    ''' </summary>
    Sub New(ModulDBName As String, DokID As Integer, geöffnetVonBenutzer As Benutzer, ausHandbuchJahr As String, Rootname As String, Sortindex As String, istStd As Boolean, Dateiname As String, Nummer As String, Suchindex As String, Parent_ID As Integer)
        _Modul = ModulDBName
        _ID = DokID
        _NEUE_AP_ID = DokID

        _erstelltvon = geöffnetVonBenutzer.Kuerzel
        _erstelltAm = Now
        _geöffnetVon = geöffnetVonBenutzer.Kuerzel
        _geöffnetVonBenutzer = geöffnetVonBenutzer
        _ausHandbuchJahr = ausHandbuchJahr
        _GroupCaptionName = Rootname
        _Sortindex = Sortindex
        _istStd = istStd
        _Name = Dateiname
        _nummer = Nummer
        _suchindex = Suchindex
        _Parent_ID = Parent_ID
        If _istStd Then
            ladeDatei()
        Else
            ladeDateiausIND()
        End If

    End Sub

    ''' <summary>
    ''' An individual copy overwrites its IND_Handbuch row, and a standard paper is inserted as a
    ''' new copy. Because that insert sets _istStd to False, a second call updates the new row.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern()
        If _istStd = False Then
            UpdateDocinDB_INDArbeitshilfen()
        Else
            SaveDocinDB_INDArbeitshilfen()
        End If


    End Sub
    ''' <summary>
    ''' Writes the current bytes of the file at _DateiPfad into the IND_Handbuch row with ID
    ''' _NEUE_AP_ID. The opening user is recorded as importer and editor, with the current time.
    ''' </summary>
    Private Sub UpdateDocinDB_INDArbeitshilfen()

        Dim DateiPfad As String
        Dim Datendatei As Byte()

        Dim ext As String = Path.GetExtension(_DateiPfad)
        Dim FileName As String = Path.GetFileName(_DateiPfad)
        Dim RNDFile As String = Path.GetRandomFileName()
        ' GetRandomFileName plus the file name, with the extension set again. For example,
        ' "k3m2q1p0.x7z" and "Bericht.docx" give "k3m2q1p0.x7z_Bericht.docx".
        RNDFile = Path.ChangeExtension(RNDFile & "_" & FileName, ext)
        ' Swaps the file name for the random one inside the full path, so the copy sits in the
        ' same folder.
        DateiPfad = _DateiPfad.Replace(FileName, RNDFile)


        ' The bytes are read from this copy, which is deleted at the end, so the file at
        ' _DateiPfad is only copied and never opened here.
        My.Computer.FileSystem.CopyFile(_DateiPfad, DateiPfad)    'Kopie mit neuem Namen erstellen
        If System.IO.File.Exists(DateiPfad) = False Then Exit Sub
        If _DateiPfad.Length < 1 Then Exit Sub


        Datendatei = GetFile(DateiPfad)
        Dim Endung As String = Path.GetExtension(DateiPfad)


        Dim updQUERY As String = "UPDATE IND_HANDBUCH " _
                                    & "set Daten=@Daten, " _
                                    & "[Eingespielt von]=@Eingespieltvon," _
                                    & "[Eingespielt]=@Eingespielt," _
                                    & "[Geändert von]=@Geaendertvon " _
                                    & "where ID=@ID"

        Using cn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            cn.Open()

            Using cmd As New SqlCommand
                With cmd
                    .Connection = cn
                    .CommandType = CommandType.Text
                    .CommandText = updQUERY
                    .Parameters.Add("@Daten", SqlDbType.Image, Datendatei.Length).Value = Datendatei
                    ' The key is _NEUE_AP_ID, not _ID, so after a first insert the update reaches
                    ' the new copy.
                    .Parameters.AddWithValue("@ID", _NEUE_AP_ID)
                    .Parameters.AddWithValue("@Eingespieltvon", _geöffnetVonBenutzer.Kuerzel)
                    .Parameters.AddWithValue("@Eingespielt", Now)
                    .Parameters.AddWithValue("@Geaendertvon", _geöffnetVonBenutzer.Kuerzel)

                    ' A failed update is reported and logged but not rethrown, and the method goes
                    ' on to delete the temporary copy.
                    Try
                        .ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern von IND AP (" & ex.Message & ")")
                        My.Application.Log.WriteEntry("Fehler beim Speichern von IND AP (" & ex.Message & ")", TraceEventType.Error)
                    End Try
                End With
            End Using

            cn.Close()
        End Using


        IO.File.Delete(DateiPfad)

    End Sub


    ''' <summary>
    ''' Saves a standard paper as a new individual copy. It inserts the content into IND_Handbuch
    ''' and takes the new identity, then adds a Baum row pointing at it so the copy appears in the
    ''' tree for the year and module.
    ''' </summary>
    Private Sub SaveDocinDB_INDArbeitshilfen()
        Dim Art As String = _Art
        Dim Datei As String = _DateiPfad
        Dim DateiPfad As String
        Dim DokumentenID As String = _Document_IndexDB
        Dim Datendatei As Byte()
        Dim Document_neuesDatum As Date
        Dim DurchDringungsebene As String
        Dim Group As String = _GroupCaptionName
        Dim DokID As String = _ID
        Dim TELTANORProzess As String
        Dim RangGröße As Integer
        Dim Schritt As String
        Dim Sortindex As String = _Sortindex
        Dim ModulDBName As String = _Modul
        Dim IconID As Integer
        Dim Prozessebene As String
        ' Extension without the dot, in upper case; for example, ".docx" becomes "DOCX". It is
        ' stored in the Endung column and drives the icon choice.
        Dim Endung As String = Path.GetExtension(Datei).TrimStart("."c).ToUpper
        Dim Jahr As String = _ausHandbuchJahr
        ' This is the stored form of the index: the copy keeps the standard paper's Document_Index
        ' (for JAE with the two leading characters the load methods strip), which the handbook's
        ' version check compares with the standard row. Dots would become underscores.
        Dim Indexfixed As String = DokumentenID.Trim(".".ToCharArray()).Replace(".", "_")

        Dim sfilename As String
        Dim Datpfad As String
        Dim RNDFile As String
        Dim ext As String = Path.GetExtension(_DateiPfad)
        Dim FileName As String = Path.GetFileName(_DateiPfad)
        RNDFile = Path.GetRandomFileName()
        RNDFile = Path.ChangeExtension(RNDFile & "_" & FileName, ext)
        sfilename = _DateiPfad.Replace(FileName, RNDFile)


        My.Computer.FileSystem.CopyFile(_DateiPfad, sfilename)    'Kopie mit neuem Namen erstellen
        If System.IO.File.Exists(sfilename) = False Then Exit Sub
        If _DateiPfad.Length < 1 Then Exit Sub


        Datendatei = GetFile(sfilename)
        Dim Dateiendung As String = Path.GetExtension(sfilename)


        ' Icon number from Art and extension. Contains matches any extension holding the text, so
        ' DOC, DOCX and DOCM all take the doc branch; DOCX gives 8 for AH and 7 for RE. WI always
        ' gets 12, and any other Art leaves IconID at 0.
        Select Case Art

            Case "AH"

                Art = "AH"
                If Endung.ToLower.Contains("doc") Then
                    IconID = 8
                ElseIf Endung.ToLower.Contains("xls") Then
                    IconID = 10
                ElseIf Endung.ToLower.Contains("pdf") Then
                    IconID = 12

                Else
                    IconID = 7
                End If

            Case "RE"

                Art = "RE"
                If Endung.ToLower.Contains("doc") Then
                    IconID = 7
                ElseIf Endung.ToLower.Contains("xls") Then
                    IconID = 9
                ElseIf Endung.ToLower.Contains("pdf") Then
                    IconID = 11
                Else
                    IconID = 12
                End If

            Case "WI"

                Art = "WI"
                IconID = 12
        End Select

        ' SELECT @@IDENTITY after the insert returns the generated ID as the single result of
        ' ExecuteScalar.
        Dim strninsert As String = " INSERT INTO [dbo].[IND_Handbuch]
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


        Using new_connection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)

            new_connection.Open()

            Dim ID_INDHandbuch As Integer
            Using cmd As New SqlCommand

                cmd.Connection = new_connection
                cmd.CommandType = CommandType.Text
                cmd.CommandText = strninsert
                cmd.Parameters.Add("@Daten", SqlDbType.Image, Datendatei.Length).Value = Datendatei

                cmd.Parameters.AddWithValue("@Dateiname", _Dateiname)
                cmd.Parameters.AddWithValue("@Modul", ModulDBName)
                cmd.Parameters.AddWithValue("@Jahr", Jahr)
                cmd.Parameters.AddWithValue("@Art", Art)
                cmd.Parameters.AddWithValue("@Document_Index", Indexfixed)
                cmd.Parameters.AddWithValue("@Endung", Endung)
                cmd.Parameters.AddWithValue("@Eingespielt", Date.Now)
                ' The importer here is the logged-in user from frmStart, while the update method
                ' records the user who opened the paper.
                cmd.Parameters.AddWithValue("@Eingespieltvon", frmStart.angemeldeterBenutzer.Kuerzel)
                cmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                cmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                cmd.Parameters.AddWithValue("@Name", _Dateiname)
                cmd.Parameters.AddWithValue("@Vorgaenger", 0)
                cmd.Parameters.AddWithValue("@GroupCaptionName", Group)
                Try
                    ' CInt converts the numeric identity, and from here on update calls target
                    ' this row.
                    ID_INDHandbuch = CInt(cmd.ExecuteScalar)
                    _NEUE_AP_ID = ID_INDHandbuch
                    _istStd = False
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern von IND AP (Code AH285).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern von IND AP (Code AH285, " & ex.Message & ")", TraceEventType.Error)
                    IO.File.Delete(sfilename)    'temporäre Datei löschen
                    Exit Sub
                End Try

            End Using

            Dim IDIndex As Integer

            ' The next tree index is one above the highest for this year and module. The query
            ' needs at least one such Baum row: with none, MAX yields NULL, which Convert.ToInt32
            ' rejects, and that exception is not inside a Try.
            Dim strnSelect As String = "select max(ID_Index)+1 from Baum where Jahr = @Jahr and Modus=@Modul"
            Using cmd As New SqlCommand

                cmd.Connection = new_connection
                cmd.CommandType = CommandType.Text
                cmd.CommandText = strnSelect
                cmd.Parameters.AddWithValue("@Jahr", Jahr)
                cmd.Parameters.AddWithValue("@Modul", ModulDBName)
                IDIndex = Convert.ToInt32(cmd.ExecuteScalar())

            End Using

            Dim strnInsert2 As String = " INSERT INTO [dbo].[Baum]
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

            Using cmd As New SqlCommand

                cmd.Connection = new_connection
                cmd.CommandType = CommandType.Text
                cmd.CommandText = strnInsert2
                cmd.Parameters.AddWithValue("@ID_Index", IDIndex)
                cmd.Parameters.AddWithValue("@SuchIndex", _suchindex)
                cmd.Parameters.AddWithValue("@Nummer", _nummer)
                cmd.Parameters.AddWithValue("@Name", _Dateiname)
                cmd.Parameters.AddWithValue("@Jahr", _ausHandbuchJahr)
                cmd.Parameters.AddWithValue("@Icon", IconID)
                cmd.Parameters.AddWithValue("@Modus", _Modul)
                ' Dokumente links the tree node to the new IND_Handbuch row, the same link
                ' ladeDateiausIND uses to find the node.
                cmd.Parameters.AddWithValue("@Dokumente", ID_INDHandbuch)
                cmd.Parameters.AddWithValue("@ID_Parent", _Parent_ID)
                ' The caller's prefix followed by the file name; for example, "010" and "Bericht"
                ' give "010Bericht".
                cmd.Parameters.AddWithValue("@Sortindex", Sortindex & _Dateiname)
                cmd.Parameters.AddWithValue("@ROOT_Name", Group)
                cmd.Parameters.AddWithValue("@AktualisiertAm", Date.Now)
                cmd.Parameters.AddWithValue("@istSTD", 0)
                cmd.Parameters.AddWithValue("@istSichtbar", 1)
                Try
                    cmd.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH285).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH285, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using

            new_connection.Close()
        End Using

        IO.File.Delete(sfilename)    'temporäre Datei löschen


    End Sub

    ''' <summary>
    ''' Exports _Daten to the user's temp folder as Dateiname_(random).Endung and makes that the
    ''' current DateiPfad. For example, "Bericht", "k3m2q1p0.x7z" and "docx" give
    ''' "Bericht_(k3m2q1p0.x7z).docx". The random part keeps repeated exports of one paper from
    ''' sharing a path.
    ''' </summary>
    Sub schreibeDatei()

        Dim DateiPfad As String
        Dim neuerDateiName As String
        Dim extension As String
        Dim RNDFile As String


        RNDFile = Path.GetRandomFileName()
        extension = Me._Endung
        neuerDateiName = Me._Dateiname & "_(" & RNDFile & ")." & extension
        DateiPfad = QSSUSERpathTemp & "\" & neuerDateiName
        Me._DateiPfad = DateiPfad

        ' OpenOrCreate does not truncate, so deleting an existing file first leaves no old bytes
        ' past the new end.
        If IO.File.Exists(DateiPfad) Then IO.File.Delete(DateiPfad)

        Dim dateiOutput As FileStream = New FileStream(DateiPfad, FileMode.OpenOrCreate, FileAccess.Write)

        ' The stream is rewound first, so each export copies the whole document content.
        If _Daten.CanSeek Then _Daten.Position = 0
        _Daten.CopyTo(dateiOutput)

        dateiOutput.Close()

    End Sub

    ''' <summary>
    ''' Fills the object from the IND_Handbuch row with ID _ID, then fills the tree fields from the
    ''' Baum row pointing at it for the same year and module. Any failure shows code AM1046 with the
    ''' exception text, and fields read up to that point stay set.
    ''' </summary>
    Private Sub ladeDateiausIND()

        Dim strnDBConn As String = My.Settings.TELTANOR_ConnectionString
        Dim strnSelect As String = "SELECT [ID],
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

            Using new_connection As New SqlConnection(strnDBConn)

                new_connection.Open()


                Using command As New SqlCommand(strnSelect, new_connection)
                    command.Parameters.Clear()
                    command.Parameters.Add("@ID", SqlDbType.Int).Value = Me._ID
                    Dim reader As SqlDataReader = command.ExecuteReader()
                    If reader.HasRows Then
                        While reader.Read
                            _ID = reader.GetInt32(0)
                            _Daten = reader.GetStream(1)
                            _Dateiname = modFunction.RemoveInvalidChars(reader.GetString(2))
                            _Modul = reader.GetString(3).ToUpper
                            _Art = reader.GetString(4)
                            _STD = False

                            _Document_IndexDB = reader.GetString(5)
                            _Endung = reader.GetString(6)
                            ' Eingespielt also serves as the start of validity, and the end is set
                            ' 100 years later. The version numbers are read only when Eingespielt
                            ' is not null.
                            If Not reader.IsDBNull(7) Then _GueltigAb = reader.GetDateTime(7)
                            If Not reader.IsDBNull(7) Then _GueltigBis = reader.GetDateTime(7).AddYears(100)
                            If Not reader.IsDBNull(7) Then _Eingespielt = reader.GetDateTime(7)
                            If Not reader.IsDBNull(7) Then _VersionUp = reader.GetInt32(8)
                            If Not reader.IsDBNull(7) Then _VersionLo = reader.GetInt32(9)
                            _Name = reader.GetString(10)
                            ' The logo comes from the opening user's standard logo, not from the
                            ' row.
                            _LogoID = _geöffnetVonBenutzer.StdLogoID
                            If Not reader.IsDBNull(11) Then _Vorgaenger = reader.GetInt32(11)

                            ' Underscores become dots and a resulting double dot becomes a space,
                            ' so "1_2__3" gives "1.2 3". For JAE and BILMOG_JAE the first two
                            ' characters are also dropped: Replace keeps the length, so Right with
                            ' length minus 2 removes exactly those, and "AB1_2" gives "1.2".
                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Right(_Document_IndexDB.Replace("_", "."), Me._Document_IndexDB.Length - 2).Replace("..", " ")
                            Else
                                _Document_Index = _Document_IndexDB.Replace("_", ".").Replace("..", " ")
                            End If

                            ' Case-insensitive mapping of the stored extension; anything not
                            ' listed becomes Sonstiges.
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

                            ' An empty Daten value marks the paper as a report.
                            If _Daten.Length = 0 Then _istReport = True


                        End While
                    End If
                    reader.Close()
                End Using

                Dim strnSelect2 As String = "Select ID, ID_Index, SuchIndex, Nummer, Name, Jahr, Icon, Modus, Dokumente, ID_Parent, Sortindex, ROOT_Name, AktualisiertAm, istSTD, istSichtbar
            from Baum where Dokumente=@ID and Jahr =@Jahr and Modus=@Modus"
                Using command As New SqlCommand(strnSelect2, new_connection)
                    command.Parameters.Clear()
                    command.Parameters.Add("@ID", SqlDbType.NVarChar).Value = _ID
                    command.Parameters.Add("@Jahr", SqlDbType.NVarChar).Value = _ausHandbuchJahr
                    command.Parameters.Add("@Modus", SqlDbType.NVarChar).Value = _Modul
                    Dim reader2 As SqlDataReader = command.ExecuteReader()
                    If reader2.HasRows Then
                        ' If several Baum rows match, the last one read supplies the values.
                        While reader2.Read
                            _suchindex = reader2.GetString(2)
                            _nummer = reader2.GetString(3)
                            _ROOT_Name = reader2.GetString(11)
                            _Sortindex = reader2.GetString(10)

                        End While
                    End If

                End Using

                new_connection.Close()

            End Using

        Catch ex As Exception
            MsgBox("Fehler Code: AM1046 (" & ex.Message & ")")


        End Try
    End Sub

    ''' <summary>
    ''' Loads a standard paper from the module's own table, e.g. [dbo].[JAE_Handbuch] for module
    ''' JAE. Unlike ladeDateiausIND, it reads STD and the validity dates from their own columns and
    ''' does not read Baum. Errors show code AM1142 without details.
    ''' </summary>
    Private Sub ladeDatei()

        Dim strnDBConn As String = My.Settings.TELTANOR_ConnectionString
        ' The module name becomes part of the table identifier, which cannot be a parameter.
        ' Doubling "]" keeps the name inside the brackets.
        Dim strnSelect As String = String.Format("SELECT [ID],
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

            Using new_connection As New SqlConnection(strnDBConn)

                new_connection.Open()


                Using command As New SqlCommand(strnSelect, new_connection)
                    command.Parameters.Clear()
                    command.Parameters.Add("@ID", SqlDbType.Int).Value = Me._ID
                    Dim reader As SqlDataReader = command.ExecuteReader()
                    If reader.HasRows Then
                        While reader.Read
                            _ID = reader.GetInt32(0)
                            _Daten = reader.GetStream(1)
                            _Dateiname = modFunction.RemoveInvalidChars(reader.GetString(2))
                            _Modul = reader.GetString(3).ToUpper
                            _Art = reader.GetString(4)
                            _STD = reader.GetBoolean(5)

                            _Document_IndexDB = reader.GetString(6)
                            _Endung = reader.GetString(7)
                            If Not reader.IsDBNull(8) Then _GueltigAb = reader.GetDateTime(8)
                            If Not reader.IsDBNull(9) Then _GueltigBis = reader.GetDateTime(9)
                            If Not reader.IsDBNull(10) Then _Eingespielt = reader.GetDateTime(10)
                            If Not reader.IsDBNull(11) Then _VersionUp = reader.GetInt32(11)
                            If Not reader.IsDBNull(12) Then _VersionLo = reader.GetInt32(12)
                            _Name = reader.GetString(13)
                            _LogoID = _geöffnetVonBenutzer.StdLogoID
                            If Not reader.IsDBNull(15) Then _Vorgaenger = reader.GetInt32(15)

                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Right(_Document_IndexDB.Replace("_", "."), Me._Document_IndexDB.Length - 2).Replace("..", " ")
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

                            If _Daten.Length = 0 Then _istReport = True


                        End While
                    End If
                    reader.Close()
                End Using
                new_connection.Close()
            End Using


        Catch ex As Exception
            MsgBox("Fehler Code: AM1142")


        End Try
    End Sub

    ''' <summary>
    ''' Reads QSSUSERpathTemp\Dateiname.Endung back into a new MemoryStream and rewinds it so the
    ''' next export copies from the start. This path lacks the random part the export methods add,
    ''' and FileMode.Open requires the file to exist. It returns early when there is no content yet.
    ''' </summary>
    Sub schreibeCopyDateiInDataField()

        If _Daten Is Nothing OrElse _Daten.Length = 0 Then Exit Sub

        Dim DateiPfad As String
        Dim neuerDateiName As String
        Dim extension As String

        extension = Me._Endung
        neuerDateiName = Me._Dateiname & "." & extension
        DateiPfad = QSSUSERpathTemp & "\" & neuerDateiName
        Me._DateiPfad = DateiPfad

        Dim dateiOutput As FileStream = New FileStream(DateiPfad, FileMode.Open, FileAccess.Read)

        _Daten = New MemoryStream()
        dateiOutput.CopyTo(_Daten)
        _Daten.Position = 0

        dateiOutput.Close()

    End Sub

    ''' <summary>
    ''' Same export as schreibeDatei, except that it returns without writing, and leaves DateiPfad
    ''' unchanged, when the stream is missing or empty.
    ''' </summary>
    Sub schreibeDateiAufFestplatte()
        If _Daten Is Nothing OrElse _Daten.Length = 0 Then Exit Sub

        Dim DateiPfad As String
        Dim neuerDateiName As String
        Dim extension As String
        Dim RNDFile As String


        RNDFile = Path.GetRandomFileName()
        extension = Me._Endung
        neuerDateiName = Me._Dateiname & "_(" & RNDFile & ")." & extension
        DateiPfad = QSSUSERpathTemp & "\" & neuerDateiName
        Me._DateiPfad = DateiPfad

        If IO.File.Exists(DateiPfad) Then IO.File.Delete(DateiPfad)

        Dim dateiOutput As FileStream = New FileStream(DateiPfad, FileMode.OpenOrCreate, FileAccess.Write)

        If _Daten.CanSeek Then _Daten.Position = 0
        _Daten.CopyTo(dateiOutput)

        dateiOutput.Close()

    End Sub

    ''' <summary>
    ''' Status values for a paper; _AHStatus starts at geschlossen.
    ''' </summary>
    Public Enum DateiStatus

        gespeichert
        geändert
        geschlossen
        geöffnet
    End Enum

    ''' <summary>
    ''' The load methods map DOC/DOCX, XLS/XLSX and PDF to the first three values and every other
    ''' extension to Sonstiges.
    ''' </summary>
    Public Enum DateiArt

        Word = 1
        Excel = 2
        PDF = 3
        Sonstiges = 9

    End Enum

End Class
