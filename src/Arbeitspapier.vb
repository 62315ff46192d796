' Holds one row of the Arbeitshilfen table as an in-memory paper. The constructor that takes an ID
' and a Benutzer calls ladeDatei, which fills the metadata fields and keeps the Daten column as a
' stream. schreibeDatei writes that stream to a temp file, and SaveDocinDB_Arbeitshilfen or
' UpdateDocinDB_Arbeitshilfen read the file back into the row. The Kopfdaten methods fill the
' header of the opened Excel workbook or Word document from these fields and from the start form's
' logged-in user. The Arbeitshilfe_speichern_* methods take selected rows of DevExpress grids,
' replace their lines in the JAP_ tables, and create follow-up papers (2_8_2_x, 2_8_3_x, 2_8_4_x,
' 2_8_5, 3_4_2) as new Arbeitshilfen rows that copy Modul, Art, Endung, validity and version from
' this instance. Only the constructor that takes a Benutzer sets the user fields these save and
' generate methods read, while the shared set* methods change status columns of any row by its ID
' without an instance.
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Microsoft.Office.Interop
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Threading
Imports DevExpress.Office.History
Imports System.Drawing

''' <summary>
''' Every instance method that writes works on the row whose key is _ID. Most helper inserts also
''' take Modul, Art, Endung, GueltigAb, GueltigBis, Eingespielt and the version numbers from this
''' instance, so the instance should be a loaded paper of the same module as the rows it creates.
''' </summary>
Public Class Arbeitspapier
    ''' <summary>
    ''' Primary key of the row in Arbeitshilfen. The value 0 marks a paper without a stored row:
    ''' Arbeitshilfe_speichern writes nothing for it, and Arbeitshilfe_speichern_342_2022 inserts a
    ''' row first and keeps the new ID here.
    ''' </summary>
    Private _ID As Integer
    ''' <summary>
    ''' Content of the Daten column, taken from the reader in ladeDatei. The three schreibeDatei
    ''' overloads set Position back to 0 and copy it, so the stream is read from the start on every
    ''' write.
    ''' </summary>
    Private _Daten As System.IO.Stream
    Private _Dateiname As String
    Private _Modul As String
    Private _Art As String
    ''' <summary>
    ''' Index as stored in the database, with underscores between the numbers, e.g. "2_8_4_1". The
    ''' save methods write this form back, not the dotted display form.
    ''' </summary>
    Private _Document_IndexDB As String
    Private _Document_Index As String
    Private _Endung As String
    Private _GueltigAb As DateTime
    Private _GueltigBis As DateTime
    Private _Eingespielt As DateTime
    Private _VersionUp As Integer
    Private _VersionLo As Integer
    Private _ID_User As Integer
    Private _ID_Mandant As Integer
    Private _AbschlussJahr As String
    Private _letzteAenderung As DateTime
    Private _FreigabeAM As DateTime
    Private _FreigabeVon As String
    Private _DurchgesehenAm As DateTime
    ''' <summary>
    ''' The reviewer and QS names start as "" rather than Nothing because the save methods and
    ''' Kopfdaten_setzen_Excel call .Length on them. ladeDatei only overwrites them when the
    ''' matching date column is not NULL.
    ''' </summary>
    Private _DurchgesehenVon As String = ""
    Private _QSAm As DateTime
    Private _QSVon As String = ""
    Private _LogoID As Integer
    Private _Erstelltvon As String = ""
    Private _ErstelltAm As DateTime
    ''' <summary>
    ''' Loaded from the row, but every save in this class writes gesperrt as 0 and gesperrtVon as
    ''' "", so saving releases the lock regardless of this value.
    ''' </summary>
    Private _gesperrt As Boolean
    Private _gesperrtVon As String = ""
    Private _gesperrtAm As DateTime
    Private _Kommentar As String = ""
    Private _letzteAenderungVon As String
    Private _inPapierkorb As Boolean
    Private _Zusatz As String
    Private _CheckSumme As String
    Private _aktiv As DateTime
    Private _AHgesperrtAm As DateTime
    Private _AHgesperrtVon As String = ""
    Private _ausHandbuchJahr As String = ""
    Private _letzteAenderung_AH As DateTime
    ''' <summary>
    ''' Progress percentage of the paper. ladeDatei sets it to 0 when the column is NULL. New rows
    ''' and UpdateDocinDB_Arbeitshilfen write 33, setFreigabe writes 100 and setFreigabeEntfernen
    ''' writes 33, while SaveDocinDB_Arbeitshilfen writes this field as it stands.
    ''' </summary>
    Private _prozent As Integer
    Private _GroupCaptionName As String = ""
    Private _Sortindex As String = ""
    Private _IstNeu As Boolean
    Private _DateiPfad As String
    Private _Mandant_Name As String
    ''' <summary>
    ''' Coarse file kind, chosen in ladeDatei from Endung: DOC/DOCX give Word, XLS/XLSX give Excel,
    ''' PDF gives PDF, and anything else gives Sonstiges (9).
    ''' </summary>
    Enum DateiArt
        Word = 1
        Excel = 2
        PDF = 3
        Sonstiges = 9
    End Enum


    Private _meineDateiArt As Arbeitspapier.DateiArt

    Public Property meineDateiArt As DateiArt
        Get
            Return _meineDateiArt
        End Get
        Set(value As DateiArt)
            _meineDateiArt = value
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

    Public Enum DateiStatus
        gespeichert
        geändert
        geschlossen
        geöffnet
    End Enum

    Private _Logoname As String
    Private _LetzteAenderungAM As DateTime
    ''' <summary>
    ''' Name of the random folder under QSSUSERpathTemp that the parameterless schreibeDatei
    ''' creates. It is set anew on each call, so two calls give two folders.
    ''' </summary>
    Private _RandomFileName As String

    Public Property RandomFileName As String
        Get
            Return _RandomFileName
        End Get
        Set(value As String)
            _RandomFileName = value
        End Set
    End Property
    Public Property Logoname As String
        Get
            Return _Logoname
        End Get
        Set(value As String)
            _Logoname = value
        End Set
    End Property
    Public Property Mandant_Name As String
        Get
            Return _Mandant_Name
        End Get
        Set(value As String)
            _Mandant_Name = value
        End Set
    End Property

    Public Property ID_Mandant As Integer
        Get
            Return _ID_Mandant
        End Get
        Set(value As Integer)
            _ID_Mandant = value
        End Set
    End Property

    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Set(value As Integer)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored value upper-cased, e.g. "2_8_4_a" reads "2_8_4_A". Because
    ''' ToUpper is called on the field, reading this property before a value is set (New() without
    ''' ladeDatei or a setter call) raises a NullReferenceException.
    ''' </summary>
    Public Property Document_IndexDB As String
        Get
            Return _Document_IndexDB.ToUpper
        End Get
        Set(value As String)
            _Document_IndexDB = value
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

    ''' <summary>
    ''' Upper-cased like Document_IndexDB, and with the same precondition. The value is only filled
    ''' by ladeDatei or the setter.
    ''' </summary>
    Public Property Document_Index As String
        Get
            Return _Document_Index.ToUpper
        End Get
        Set(value As String)
            _Document_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Maps to _ausHandbuchJahr. SaveDocinDB_Arbeitshilfen replaces Nothing by "" before writing
    ''' it, because a parameter whose value is Nothing is not sent to SQL Server.
    ''' </summary>
    Public Property ausHandbuch As String
        Get
            Return _ausHandbuchJahr
        End Get
        Set(value As String)
            _ausHandbuchJahr = value
        End Set
    End Property
    ''' <summary>
    ''' True when the loaded row has NULL in Daten. The update methods then leave the Daten column
    ''' out of the SQL and skip reading a file, so a report row keeps its NULL content and loads as
    ''' a report again.
    ''' </summary>
    Private _istReport As Boolean
    Public Property istReport As Boolean
        Get
            Return _istReport
        End Get
        Set(value As Boolean)
            _istReport = value
        End Set
    End Property
    Private _Report_SQL As String

    Public Property Report_SQL As String
        Get
            Return _Report_SQL
        End Get
        Set(value As String)
            _Report_SQL = value
        End Set
    End Property

    Private _ReportFile As String

    Public Property ReportFile As String
        Get
            Return _ReportFile
        End Get
        Set(value As String)
            _ReportFile = value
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
            ' Example: for "C:\t\a.docx" InStrRev finds the last backslash at 5, and Left(..., 4)
            ' gives "C:\t". Without any backslash InStrRev returns 0, Math.Max turns -1 into 0,
            ' and the result is "".
            Return Left(_DateiPfad, Math.Max(0, InStrRev(_DateiPfad, "\") - 1))
        End Get
    End Property

    Public ReadOnly Property Datei_ext As String
        Get
            ' Example: for "C:\t\a.docx" the last dot is at 8 and Mid from 9 gives "docx". Without
            ' a dot InStrRev returns 0 and Mid from 1 returns the whole path. A dot only in a
            ' folder name yields everything after that dot.
            Return Mid(_DateiPfad, InStrRev(_DateiPfad, ".") + 1)
        End Get
    End Property

    Public Property AbschlussJahr As String
        Get
            Return _AbschlussJahr
        End Get
        Set(value As String)
            _AbschlussJahr = value
        End Set
    End Property
    ''' <summary>
    ''' Leaves the user fields and _Daten empty. Such an instance can hold properties, but methods
    ''' that read _angemeldeterBenutzer, _geöffnetVonBenutzer or _Daten fail on it.
    ''' </summary>
    Public Sub New()
        _InBenutzung = False
        _istReport = False
    End Sub
    Private _angemeldeterBenutzer As Benutzer
    Private _geöffnetVon As String
    ''' <summary>
    ''' Loads the row immediately. ArbeitspapierID is a String but ends up in an Int parameter, so
    ''' it must hold a number; a non-numeric value makes the query fail inside ladeDatei's Try,
    ''' which shows message CAP514 and leaves the fields unset.
    ''' </summary>
    Public Sub New(ArbeitspapierID As String, angemeldeterBenutzer As Benutzer)
        _InBenutzung = False

        _istReport = False
        _angemeldeterBenutzer = angemeldeterBenutzer
        ' The user's initials are copied into _geöffnetVon at construction. The save methods that
        ' use _geöffnetVon therefore write the initials as they were when this instance was
        ' created.
        _geöffnetVon = angemeldeterBenutzer.Kuerzel
        _geöffnetVonBenutzer = angemeldeterBenutzer
        ladeDatei(ArbeitspapierID)
    End Sub
    Public Property letzteAenderungVon As String
        Get
            Return _letzteAenderungVon
        End Get
        Set(value As String)
            _letzteAenderungVon = value
        End Set
    End Property
    Public Property letzteAenderung As DateTime
        Get
            Return _letzteAenderung

        End Get
        Set(value As DateTime)
            _letzteAenderung = value
        End Set
    End Property
    Public Property FreigabeAM As DateTime
        Get
            Return _FreigabeAM

        End Get
        Set(value As DateTime)
            _FreigabeAM = value
        End Set
    End Property
    Public Property FreigabeVon As String
        Get
            Return _FreigabeVon

        End Get
        Set(value As String)
            _FreigabeVon = value
        End Set
    End Property
    Public Property DurchgesehenAm As DateTime
        Get
            Return _DurchgesehenAm

        End Get
        Set(value As DateTime)
            _DurchgesehenAm = value
        End Set
    End Property
    Public Property DurchgesehenVon As String
        Get
            Return _DurchgesehenVon

        End Get
        Set(value As String)
            _DurchgesehenVon = value
        End Set
    End Property
    Public Property QSAm As DateTime
        Get
            Return _QSAm

        End Get
        Set(value As DateTime)
            _QSAm = value
        End Set
    End Property
    Public Property QSVon As String
        Get
            Return _QSVon

        End Get
        Set(value As String)
            _QSVon = value
        End Set
    End Property

    Public Property gesperrtAm As DateTime
        Get
            Return _gesperrtAm

        End Get
        Set(value As DateTime)
            _gesperrtAm = value
        End Set
    End Property
    Public Property AHgesperrtVon As String
        Get
            Return _AHgesperrtVon

        End Get
        Set(value As String)
            _AHgesperrtVon = value
        End Set
    End Property
    Public Property ErstelltAm As DateTime
        Get
            Return _ErstelltAm

        End Get
        Set(value As DateTime)
            _ErstelltAm = value
        End Set
    End Property
    Public Property Erstelltvon As String
        Get
            Return _Erstelltvon
        End Get
        Set(value As String)
            _Erstelltvon = value
        End Set
    End Property

    ''' <summary>
    ''' Plain flag that both constructors reset to False. No method in this class reads or changes
    ''' it apart from the property.
    ''' </summary>
    Private _InBenutzung As Boolean
    Public Property InBenutzung As Boolean
        Get
            Return _InBenutzung
        End Get
        Set(value As Boolean)
            _InBenutzung = value
        End Set
    End Property
    ''' <summary>
    ''' Client-side time of the last UpdateLastCheck call. The database columns get the server's
    ''' getDate() instead, so the two can differ by the clock offset.
    ''' </summary>
    Private _dateLastcheck As DateTime
    Public Property Lastcheck As DateTime
        Get
            Return _dateLastcheck
        End Get
        Set(value As DateTime)
            _dateLastcheck = value
        End Set
    End Property
    ''' <summary>
    ''' Set to the same Benutzer object as _angemeldeterBenutzer by the constructor.
    ''' SaveDocinDB_Arbeitshilfen, Save342inDB_Arbeitshilfen and the 342 content save read this one,
    ''' while UpdateDocinDB_Arbeitshilfen and the generate methods read _angemeldeterBenutzer.
    ''' </summary>
    Private _geöffnetVonBenutzer As Benutzer
    Public Property Dateiname As String
        Get
            Return _Dateiname
        End Get
        Set(value As String)
            _Dateiname = value
        End Set
    End Property

    Public Property Modul As String
        Get
            Return _Modul
        End Get
        Set(value As String)
            _Modul = value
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

    Public Property Endung As String
        Get
            Return _Endung
        End Get
        Set(value As String)
            _Endung = value
        End Set
    End Property

    ''' <summary>
    ''' Builds, but does not run, one UPDATE per Arbeitshilfen row that sets Sortindex to
    ''' FormatReihenfolge(Document_Index, Dateiname). The caller gets the statements as strings and
    ''' decides how to execute them.
    ''' </summary>
    Public Shared Function getListDateien() As List(Of String)

        Dim AllSQLs As New List(Of String)
        Dim conn As String = My.Settings.TELTANOR_ConnectionString

        Dim sql As String = "SELECT [ID]
                                          ,[Dateiname]
                                          ,[Document_Index]
                                      FROM [dbo].[Arbeitshilfen]"


        Try

            Using SQLConnection As New SqlConnection(conn)
                SQLConnection.Open()

                Using SQLCommand As New SqlClient.SqlCommand(sql, SQLConnection)
                    Dim MeinAP As New Arbeitspapier
                    SQLCommand.Parameters.Clear()

                    Dim myReader = SQLCommand.ExecuteReader
                    If myReader.HasRows Then
                        While myReader.Read

                            ' Single quotes in the computed sort index are doubled so the value
                            ' stays one SQL literal, e.g. A'B becomes 'A''B'. The ID comes from
                            ' GetInt32, so only digits and a sign reach the statement text. A NULL
                            ' Dateiname or Document_Index makes GetString throw, which ends the
                            ' loop.
                            AllSQLs.Add(String.Format("Update Arbeitshilfen set Sortindex = '{0}' where ID = {1}", FormatReihenfolge(myReader.GetString(2), myReader.GetString(1)).Replace("'", "''"), myReader.GetInt32(0)))
                        End While

                    End If
                    myReader.Close()

                End Using

                SQLConnection.Close()
            End Using


        Catch ex As Exception
            ' On any failure, including a NULL column in one row, the message appears and the
            ' statements collected so far are still returned, so the list can be shorter than the
            ' table.
            MsgBox("Fehler beim Lesen des AP (CAP514)")
            My.Application.Log.WriteEntry("Fehler beim Lesen des AP (CAP514, " & ex.Message & ")", TraceEventType.Error)

        End Try

        Return AllSQLs

    End Function

    ''' <summary>
    ''' Marks the paper as in use: aktiv and gesperrtam get the server time and gesperrt becomes 1
    ''' for _ID. Opening the connection is outside the Try, so a connection failure reaches the
    ''' caller, while a failure of the UPDATE itself only shows message UC416.
    ''' </summary>
    Public Sub UpdateLastCheck()

        Dim conn As String = My.Settings.TELTANOR_ConnectionString


        Dim sql As String = "Update [Arbeitshilfen] set aktiv=getDate(), gesperrtam=getDate(),gesperrt=1 where id=@1"
        Using SQLConnection As New SqlConnection(conn)
            SQLConnection.Open()

            Using SQLCommand As New SqlClient.SqlCommand(sql, SQLConnection)
                SQLCommand.Parameters.Clear()

                SQLCommand.Parameters.Add("@1", SqlDbType.Int).Value = _ID

                ' The local timestamp is taken before the statement runs, so Lastcheck also moves
                ' forward when the UPDATE fails.
                _dateLastcheck = Now
                Try
                    SQLCommand.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Check (Code UC416).")
                    My.Application.Log.WriteEntry("Fehler beim Check (Code UC416, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using

            SQLConnection.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Fills the header of the active sheet through the names TELTANORLogo, TELTANORMandant, TELTANORAuftrag,
    ''' TELTANORErstellt, QSSgesehen and QSSsicherung. Each name has its own Try because Goto throws for
    ''' a name the workbook lacks. A missing name skips only that field.
    ''' </summary>
    Public Sub Kopfdaten_setzen_Excel(ByRef oExcel As Microsoft.Office.Interop.Excel.Workbook)

        ' Client name and closing date come from the start form's logged-in user and that user's
        ' last client, not from _ID_Mandant of this paper.
        Dim myMandantname = frmStart.angemeldeterBenutzer.lastMandant.Name
        Dim myAbschluss = frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag

        Dim myerstellt = ""
        Dim mydatumerstellt = ""
        ' A DateTime compared with Nothing is compared with DateTime.MinValue, which is what
        ' ladeDatei leaves when the column is NULL. With a last change the header shows its
        ' initials and date; otherwise it shows the creator, or nothing at all.
        If _letzteAenderung = Nothing Then
            If _ErstelltAm <> Nothing Then
                mydatumerstellt = _ErstelltAm.ToString("dd.MM.yyyy")
                myerstellt = _Erstelltvon
            Else
                mydatumerstellt = ""
                myerstellt = ""
            End If

        Else
            mydatumerstellt = _letzteAenderung.ToString("dd.MM.yyyy")
            myerstellt = _letzteAenderungVon
        End If

        ' When neither a change nor a creation is known, both parts are "" and the cell still gets
        ' a bare line break.
        Dim myErstellt1 = myerstellt & vbNewLine & mydatumerstellt
        Dim myGS = ""
        ' An empty reviewer gives an empty cell, even if a review date was loaded.
        If _DurchgesehenVon.Length > 0 Then
            myGS = _DurchgesehenVon & vbNewLine & _DurchgesehenAm.ToString("dd.MM.yyyy")
        End If
        Dim myQS = ""
        If _QSVon.Length > 0 Then
            myQS = _QSVon & vbNewLine & _QSAm.ToString("dd.MM.yyyy")
        End If

        Dim i As Integer

        Dim Seitengröße As Double

        Dim maxseite As Integer

        Dim XpositionSuche As Integer = 0
        ' Turns off Excel's compatibility checker for the workbook, so saving it later in an older
        ' format does not stop for the checker's dialog.
        oExcel.Application.ActiveWorkbook.CheckCompatibility = False
        Try
            Try
                ' Goto raises an error when the workbook has no name TELTANORLogo. The inner Catch
                ' then skips the whole logo block, and ScreenUpdating stays on.
                oExcel.Application.Goto("TELTANORLogo")
                If Not oExcel.Application.Selection Is Nothing Then
                    ' The width of the named logo area serves as the space to centre the logo in.
                    ' The Double width is stored in an Integer, so 200.4 points become 200.
                    XpositionSuche = oExcel.Application.Selection.width
                    oExcel.Application.ScreenUpdating = False
                    ' For evaluates its upper bound once, so the If below ends the loop when
                    ' deletions have shrunk the collection. After each delete i is set to 0, and
                    ' Next makes it 1, so the scan restarts from the first picture. Example with
                    ' three pictures, the second named Logo: delete at i=2, the count drops to 2,
                    ' the scan restarts at 1 and stops at i=3.
                    For i = 1 To oExcel.ActiveSheet.Pictures.count
                        If i > oExcel.ActiveSheet.Pictures.count Then
                            Exit For
                        End If
                        If oExcel.ActiveSheet.Pictures.Item(i).Name = "Logo" Then
                            oExcel.ActiveSheet.Pictures.Item(i).Delete
                            i = 0

                        End If
                    Next
                    ' The old Logo pictures are already gone at this point, so without the file
                    ' <LogoID>.jpg the sheet ends up with no logo. The Word path instead keeps the
                    ' old one.
                    If System.IO.File.Exists(QSSUSERpathLogo & "\" & _LogoID.ToString & ".jpg") Then
                        oExcel.ActiveSheet.Pictures.Insert(QSSUSERpathLogo & "\" & _LogoID.ToString & ".jpg").Select()
                        ' The new picture is named Logo so that the next run finds and deletes it
                        ' in the loop above.
                        oExcel.Application.Selection.Name = "Logo"
                        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet = oExcel.ActiveSheet
                        ' Only the shape named Logo gets Left set to half the difference between
                        ' the TELTANORLogo width and its own width. With 200 and 80 points,
                        ' Left = (200 - 80) / 2 = 60.
                        For j As Integer = 1 To oSheet.Shapes.Count
                            If oSheet.Shapes.Item(j).Name = "Logo" Then
                                oSheet.Shapes.Item(j).Left = (XpositionSuche - oSheet.Shapes.Item(j).Width) / 2
                            End If
                        Next

                    End If

                End If

            Catch ex As Exception

            End Try

            Try
                Dim oObj As Microsoft.Office.Interop.Excel.Range = oExcel.ActiveSheet.range("TELTANORMandant").find("TELTANORMandant")
                oExcel.Application.Goto("TELTANORMandant")
                If Not oExcel.Application.Selection Is Nothing Then

                    ' The value is written through ActiveSheet.Range, so the named range has to
                    ' lie on the active sheet. A name on another sheet raises an error that this
                    ' field's Catch swallows.
                    oExcel.ActiveSheet.range("TELTANORMandant").value = myMandantname
                End If
            Catch ex As Exception

            End Try

            Try
                oExcel.Application.Goto("TELTANORAuftrag")
                If Not oExcel.Application.Selection Is Nothing Then
                    ' The closing date goes into the TELTANORAuftrag cell as the value of
                    ' Abschlussstichtag.
                    oExcel.ActiveSheet.range("TELTANORAuftrag").value = myAbschluss
                End If
            Catch ex As Exception

            End Try

            Try
                oExcel.Application.Goto("TELTANORErstellt")
                If Not oExcel.Application.Selection Is Nothing Then

                    oExcel.ActiveSheet.range("TELTANORErstellt").value = myErstellt1
                End If
            Catch ex As Exception

            End Try
            Try
                oExcel.Application.Goto("QSSgesehen")
                If Not oExcel.Application.Selection Is Nothing Then

                    oExcel.ActiveSheet.range("QSSgesehen").value = myGS
                End If
            Catch ex As Exception

            End Try
            Try
                oExcel.Application.Goto("QSSsicherung")
                If Not oExcel.Application.Selection Is Nothing Then

                    oExcel.ActiveSheet.range("QSSsicherung").value = myQS
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception

            MsgBox(ex.Message)


        End Try
        Try
            ' ScreenUpdating is switched back on in its own Try, so a failure in the header code
            ' above cannot leave Excel without screen refresh. It was only switched off when the
            ' logo name existed.
            oExcel.Application.ScreenUpdating = True
        Catch ex As Exception

        End Try
        ' Marking the workbook saved keeps Excel from asking to save on close for the header
        ' changes alone. A later edit by the user clears the flag again.
        oExcel.Saved = True
    End Sub

    ''' <summary>
    ''' Word counterpart of Kopfdaten_setzen_Excel: the same header data goes into the bookmarks of
    ''' the same names.
    ''' </summary>
    Public Sub Kopfdaten_setzen_Word(ByRef oWord As Microsoft.Office.Interop.Word.Document)
        ' Hands this paper's logo and header values to the shared routine, which other kinds of
        ' paper can call with their own values.
        Kopfdaten_Word(oWord, _LogoID, Kopfdaten())
    End Sub

    ''' <summary>The header data of Kopfdaten_setzen_Excel by the names of its fields.</summary>
    Friend Function Kopfdaten() As Dictionary(Of String, String)
        ' Uses the same rule as the Excel path, last change before creator. Kopfzeile returns ""
        ' when the initials are empty, so no bare line break is written here.
        Return Kopfdaten(If(_letzteAenderung = Nothing, Kopfzeile(_Erstelltvon, _ErstelltAm), Kopfzeile(_letzteAenderungVon, _letzteAenderung)), Kopfzeile(_DurchgesehenVon, _DurchgesehenAm), Kopfzeile(_QSVon, _QSAm))
    End Function

    ''' <summary>
    ''' Header data of any kind of paper. Client and closing date come from the start form's
    ''' logged-in user, as in Kopfdaten_setzen_Excel.
    ''' </summary>
    Friend Shared Function Kopfdaten(Erstellt As String, Gesehen As String, QS As String) As Dictionary(Of String, String)
        ' The keys are the bookmark names that Kopfdaten_Word looks up, so renaming a bookmark in
        ' the templates requires renaming its key here.
        Return New Dictionary(Of String, String) From {
            {"TELTANORMandant", frmStart.angemeldeterBenutzer.lastMandant.Name},
            {"TELTANORAuftrag", frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag},
            {"TELTANORErstellt", Erstellt}, {"QSSgesehen", Gesehen}, {"QSSsicherung", QS}}
    End Function

    ''' <summary>Initials, a line break and the date as dd.MM.yyyy; empty without initials.</summary>
    Friend Shared Function Kopfzeile(von As String, am As DateTime) As String
        ' Example: ("XY", a date) gives "XY", CR LF, then the date as dd.MM.yyyy. Nothing or ""
        ' gives "" even when a date is set.
        If String.IsNullOrEmpty(von) Then Return ""
        Return von & vbNewLine & am.ToString("dd.MM.yyyy")
    End Function

    ''' <summary>
    ''' Fills the Word header of every kind of paper through the bookmarks named like the fields and
    ''' TELTANORLogo. A bookmark the document lacks skips only that field. Each bookmark is set again
    ''' around its new content, because Word drops a bookmark whose text is replaced. The logo is
    ''' &lt;QSSUSERpathLogo&gt;\&lt;LogoID&gt;.jpg; without that file the old logo stays.
    ''' </summary>
    Friend Shared Sub Kopfdaten_Word(oWord As Microsoft.Office.Interop.Word.Document, LogoID As Integer, Felder As Dictionary(Of String, String))
        For Each Feld In Felder
            Try
                ' Exists avoids the error for a missing bookmark. The Try still catches any other
                ' COM failure so that it costs only this field.
                If oWord.Bookmarks.Exists(Feld.Key) Then
                    Dim Bereich As Microsoft.Office.Interop.Word.Range = oWord.Bookmarks(Feld.Key).Range
                    Bereich.Text = Feld.Value
                    ' Adding a bookmark with an existing name replaces it, so the bookmark ends up
                    ' spanning exactly the new text.
                    oWord.Bookmarks.Add(Feld.Key, Bereich)
                End If
            Catch ex As Exception
            End Try
        Next
        Dim Logo As String = QSSUSERpathLogo & "\" & LogoID.ToString & ".jpg"
        Try
            ' And evaluates both conditions, so File.Exists runs even when the bookmark is
            ' missing. Only both together replace the logo.
            If oWord.Bookmarks.Exists("TELTANORLogo") And System.IO.File.Exists(Logo) Then
                Dim Bereich As Microsoft.Office.Interop.Word.Range = oWord.Bookmarks("TELTANORLogo").Range
                ' Clearing the range removes the old inline picture. The new picture is placed in
                ' the emptied range, and the bookmark is set on the picture's own range.
                Bereich.Text = ""
                oWord.Bookmarks.Add("TELTANORLogo", oWord.InlineShapes.AddPicture(Logo, False, True, Bereich).Range)
            End If
        Catch ex As Exception
        End Try
        ' As in Excel, filling the header alone does not count as a change.
        oWord.Saved = True
    End Sub

    ''' <summary>
    ''' Writes Index (e.g. "2.8.4.3.") over the paper's own index in the Word document: the first
    ''' number of the body in index form (numbers joined by dots), wherever it occurs.
    ''' </summary>
    Public Shared Sub ChangeIndexAP(Index As String, oWord As Microsoft.Office.Interop.Word.Document)
        ' The pattern needs at least two numbers joined by dots, with an optional trailing dot.
        ' "2.8.4.1." matches as a whole, while a lone "3" does not. The first match in the whole
        ' body wins, e.g. a "1.5" in text before the index would be taken instead.
        Dim alterIndex As String = System.Text.RegularExpressions.Regex.Match(oWord.Content.Text, "\d+(\.\d+)+\.?").Value
        If alterIndex.Length = 0 Then Exit Sub
        ' wdReplaceAll changes every occurrence of the old index in the main text, not only the
        ' first.
        oWord.Content.Find.Execute(FindText:=alterIndex, ReplaceWith:=Index, Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
    End Sub

    ''' <summary>
    ''' Only a paper that already has a row is written. With _ID 0 the method returns without
    ''' saving.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern(view As BandedGridView)
        Dim userid = String.Empty

        If _ID > 0 Then


            ' Updates the existing row in place, keeping creator and logo.
            UpdateDocinDB_Arbeitshilfen()

        Else



        End If

    End Sub
    ''' <summary>
    ''' Writes the row from the fields but keeps Logo and the creator. For a non-report the file at
    ''' _DateiPfad must exist. Otherwise the method returns without saving and without a message.
    ''' </summary>
    Private Sub UpdateDocinDB_Arbeitshilfen()
        Dim DocumentData As Byte()
        Dim DocumentExtension As String


        ' DocumentData is only filled for non-report papers. It is read again below only under the
        ' same condition, so report rows never touch it.
        If _istReport = False Then
            ' OrElse checks existence first; an empty or Nothing path already fails File.Exists,
            ' which returns False for it.
            If File.Exists(_DateiPfad) = False OrElse _DateiPfad.Length < 1 Then
                Exit Sub
            Else

                DocumentData = GetFile(_DateiPfad)
                DocumentExtension = Path.GetExtension(_DateiPfad)
            End If
        End If


        ' The UPDATE keeps the stored Logo, Erstelltvon and ErstelltAm and clears the lock
        ' columns. It nulls aktiv, Zusatz and CheckSumme and writes prozent as 33.
        _letzteAenderungVon = _angemeldeterBenutzer.Kuerzel
        ' This in-memory time is not what the row gets: the SQL below writes its own Date.Now into
        ' letzteAenderung.
        _LetzteAenderungAM = Now
        Dim conn As String = "TELTANOR"
        Dim BenutzerID As Integer = 2

        Dim sql As String = String.Empty
        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()

            sql = " Update [Arbeitshilfen] set [Dateiname]=@Dateiname,"


            ' Leaving Daten out of the SQL for a report keeps the column NULL, which is what makes
            ' ladeDatei treat the row as a report again.
            If _istReport = False Then
                sql = sql & "[Daten]=@Daten,"
            End If


            sql = sql & "[Modul]=@Modul,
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

            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = sql
                SQLCommand.Parameters.AddWithValue("@IDAH", _ID)
                If _istReport = False Then
                    ' The file bytes go in as an Image parameter with the exact byte count as
                    ' size.
                    SQLCommand.Parameters.Add("@Daten", SqlDbType.Image, DocumentData.Length).Value = DocumentData
                End If

                SQLCommand.Parameters.AddWithValue("@Dateiname", _Dateiname)
                SQLCommand.Parameters.AddWithValue("@Modul", _Modul)
                SQLCommand.Parameters.AddWithValue("@Art", _Art)
                ' The underscore form from the database is written back, so the display form in
                ' _Document_Index never reaches the table.
                SQLCommand.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                SQLCommand.Parameters.AddWithValue("@Endung", _Endung)
                SQLCommand.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                SQLCommand.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                SQLCommand.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                SQLCommand.Parameters.AddWithValue("@VersionUp", _VersionUp)
                SQLCommand.Parameters.AddWithValue("@VersionLo", _VersionLo)
                ' User, client and closing date come from the logged-in user's last client, so
                ' saving assigns the row to whatever client that user last worked on.
                SQLCommand.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
                SQLCommand.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
                SQLCommand.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                SQLCommand.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                ' With no reviewer the date column becomes NULL, so a stale review date without a
                ' name cannot be stored.
                If _DurchgesehenVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                End If
                SQLCommand.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@QSAm", _QSAm)
                End If
                SQLCommand.Parameters.AddWithValue("@QSVon", _QSVon)
                SQLCommand.Parameters.AddWithValue("@Logo", 0)
                SQLCommand.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
                SQLCommand.Parameters.AddWithValue("@Erstelltam", Date.Now)
                SQLCommand.Parameters.AddWithValue("@gesperrt", 0)
                SQLCommand.Parameters.AddWithValue("@gesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Kommentar", _Kommentar)
                SQLCommand.Parameters.AddWithValue("@inPapierkorb", 0)
                SQLCommand.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
                SQLCommand.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                SQLCommand.Parameters.AddWithValue("@aktiv", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                SQLCommand.Parameters.AddWithValue("@prozent", 33)
                SQLCommand.Parameters.AddWithValue("@GroupCaptionName", _GroupCaptionName)
                SQLCommand.Parameters.AddWithValue("@SortIndex", _Sortindex)
                Try
                    SQLCommand.ExecuteNonQuery()


                Catch ex As Exception
                    ' A failure of the UPDATE only shows message AH3205 and logs it. The caller
                    ' cannot tell whether the row was written.
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Makes sure a 2_8_5 paper exists for the user's last client and closing date. It counts
    ''' matching rows on the caller's open connection and inserts one when the count is 0. The
    ''' insert has no Daten column, so the new row loads as a report.
    ''' </summary>
    Private Sub generateAH285(myoconn As SqlConnection, angemeldeterBenutzer As Benutzer)

        Dim sqlcheck As String = "select count(ID) from Arbeitshilfen where Document_index ='2_8_5' and ID_Mandant=@ID_Mandant and Abschlussjahr=@Abschlussjahr"

        Dim isFound As Integer
        Dim sql As String = ""

        Using SQLCommand1 As New SqlClient.SqlCommand

            SQLCommand1.Connection = myoconn
            SQLCommand1.CommandType = CommandType.Text

            SQLCommand1.CommandText = sqlcheck
            SQLCommand1.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
            ' A closing date of Nothing is sent as "". A parameter value of Nothing would not be
            ' sent to SQL Server, and the query would fail for the missing parameter.
            SQLCommand1.Parameters.AddWithValue("@Abschlussjahr", If(angemeldeterBenutzer.lastMandant.Abschlussstichtag, ""))
            Try
                ' When the count fails, isFound keeps its initial 0, so the insert below is still
                ' attempted.
                isFound = SQLCommand1.ExecuteScalar

            Catch ex As Exception
                MsgBox("Fehler beim Auslesen von 2.8.5 (Code AH285y).")
                My.Application.Log.WriteEntry("Fehler beim Auslesen von 2.8.5 (Code AH285y, " & ex.Message & ")", TraceEventType.Error)

            End Try

        End Using

        If isFound = 0 Then

            sql = " insert into [Arbeitshilfen](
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
            Using SQLCommand As New SqlClient.SqlCommand

                SQLCommand.Connection = myoconn
                SQLCommand.CommandType = CommandType.Text

                SQLCommand.CommandText = sql


                ' Name, index, group caption and sort index are fixed for this paper. The other
                ' metadata comes from this instance, and the user fields come from
                ' _angemeldeterBenutzer, which both callers also pass in as the parameter.
                SQLCommand.Parameters.AddWithValue("@Dateiname", "Auswirkungen der Beurteilung des Kontrollrisikos auf die IT-Prüfung")
                SQLCommand.Parameters.AddWithValue("@Modul", _Modul)
                SQLCommand.Parameters.AddWithValue("@Art", _Art)
                SQLCommand.Parameters.AddWithValue("@Document_Index", "2_8_5")
                SQLCommand.Parameters.AddWithValue("@Endung", _Endung)
                SQLCommand.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                SQLCommand.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                SQLCommand.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                SQLCommand.Parameters.AddWithValue("@VersionUp", _VersionUp)
                SQLCommand.Parameters.AddWithValue("@VersionLo", _VersionLo)
                SQLCommand.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
                SQLCommand.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
                SQLCommand.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                SQLCommand.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                End If
                SQLCommand.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@QSAm", _QSAm)
                End If
                SQLCommand.Parameters.AddWithValue("@QSVon", _QSVon)
                SQLCommand.Parameters.AddWithValue("@Logo", 0)
                SQLCommand.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
                SQLCommand.Parameters.AddWithValue("@Erstelltam", Date.Now)
                SQLCommand.Parameters.AddWithValue("@gesperrt", 0)
                SQLCommand.Parameters.AddWithValue("@gesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Kommentar", _Kommentar)
                SQLCommand.Parameters.AddWithValue("@inPapierkorb", 0)
                SQLCommand.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
                SQLCommand.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                SQLCommand.Parameters.AddWithValue("@aktiv", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                SQLCommand.Parameters.AddWithValue("@prozent", 33)
                SQLCommand.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")
                ' The sort index uses four-digit groups, 2.8.5 written as 0002.0008.0005, followed
                ' by the fixed tail shown.
                SQLCommand.Parameters.AddWithValue("@SortIndex", "0002.0008.0005.000..")
                Try
                    SQLCommand.ExecuteNonQuery()


                Catch ex As Exception
                    MsgBox("Fehler beim Speichern von 2.8.5 (Code AH285).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern von 2.8.5 (Code AH285, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using


        End If

    End Sub
    ''' <summary>
    ''' Stores the measure text per selected grid row in JAP_2_8_5, one row per ID_AH. Each row is
    ''' counted first, then inserted when absent or updated when present. Zeilen holds grid row
    ''' handles for GetRowCellValue.
    ''' </summary>
    Public Sub Arbeitshilfe_speichere_2_8_5_Massnahme(Zeilen As List(Of Integer), myview As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim isFound As Integer
        Dim Massnahme_durch_it As String
        Dim ID_AH As Integer
        Dim sql As String = ""

        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()
            For Each Zeile In Zeilen
                Massnahme_durch_it = myview.GetRowCellValue(Zeile, "Massnahme_durch_it").ToString
                ' The cell value is turned into a string and converted implicitly to Integer, so a
                ' non-numeric cell raises an InvalidCastException outside any Try.
                ID_AH = myview.GetRowCellValue(Zeile, "ID_AH").ToString
                ' ID_AH is an Integer, so String.Format can only put a number into this query
                ' text.
                sql = "select count(ID) from [JAP_2_8_5] where ID_AH ={0}"

                Using SQLCommand1 As New SqlClient.SqlCommand

                    SQLCommand1.Connection = SQLConnection
                    SQLCommand1.CommandType = CommandType.Text

                    SQLCommand1.CommandText = String.Format(sql, ID_AH)
                    Try
                        ' isFound is not reset per row. After a failed count the branch follows
                        ' the previous row's result, or 0 on the first row.
                        isFound = SQLCommand1.ExecuteScalar

                    Catch ex As Exception
                        MsgBox("Fehler beim Auslesen der Maßnahmenbeschreibung (Code AH285mb). ")
                        My.Application.Log.WriteEntry("Fehler beim Auslesen der Maßnahmenbeschreibung (Code AH285mb). " & ex.Message & ")", TraceEventType.Error)

                    End Try

                End Using

                ' With no row yet a new one is inserted, otherwise only the text of the existing
                ' row changes.
                If isFound = 0 Then
                    sql = "insert into [JAP_2_8_5] ([ID_AH],[Massnahme_durch_it]) VALUES (@1,@2)"

                    Using SQLCommand As New SqlClient.SqlCommand

                        SQLCommand.Connection = SQLConnection
                        SQLCommand.CommandType = CommandType.Text

                        SQLCommand.CommandText = sql

                        SQLCommand.Parameters.AddWithValue("@1", ID_AH)
                        SQLCommand.Parameters.AddWithValue("@2", Massnahme_durch_it)


                        Try
                            isFound = SQLCommand.ExecuteScalar

                        Catch ex As Exception
                            MsgBox("Fehler beim Speichern der Maßnahmenbeschreibung (Code AH285m).")
                            My.Application.Log.WriteEntry("Fehler beim Speichern der Maßnahmenbeschreibung (Code AH285m, " & ex.Message & ")", TraceEventType.Error)

                        End Try

                    End Using

                Else
                    sql = "Update [JAP_2_8_5] set [Massnahme_durch_it]=@2 where ID_AH=@1"

                    Using SQLCommand As New SqlClient.SqlCommand

                        SQLCommand.Connection = SQLConnection
                        SQLCommand.CommandType = CommandType.Text

                        SQLCommand.CommandText = sql

                        SQLCommand.Parameters.AddWithValue("@1", ID_AH)
                        SQLCommand.Parameters.AddWithValue("@2", Massnahme_durch_it)


                        Try
                            isFound = SQLCommand.ExecuteScalar

                        Catch ex As Exception
                            MsgBox("Fehler beim Aktualisieren der Maßnahmenbeschreibung (Code AH285m).")
                            My.Application.Log.WriteEntry("Fehler beim Aktualisieren der Maßnahmenbeschreibung (Code AH285m, " & ex.Message & ")", TraceEventType.Error)

                        End Try

                    End Using

                End If
            Next
            SQLConnection.Close()
        End Using

    End Sub
    ''' <summary>
    ''' Rewrites the index inside the Word content of paper ID_AH. It loads the row fresh, writes it
    ''' to a temp file, opens it in Word, replaces the index, saves, quits Word, stores the file
    ''' back and deletes it. Example: "2_8_4_3" becomes "2.8.4.3.", which replaces the first dotted
    ''' number in the body.
    ''' </summary>
    Public Sub setzeIndex2841(My_New_Index As String, ID_AH As Integer)
        Dim wApp As Microsoft.Office.Interop.Word.Application
        If wApp Is Nothing Then
            Try
                ' CreateObject starts Word through COM. A failure is logged as critical, and the
                ' early-bound New below is tried as a fallback.
                wApp = CreateObject("Word.Application")
            Catch ex As Exception
                My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message)
            End Try


            If wApp Is Nothing Then
                wApp = New Microsoft.Office.Interop.Word.Application
            End If
        End If

        ' The Integer ID is converted to the String the constructor takes, and the new instance
        ' loads its own copy of the row.
        Dim tempAP As New Arbeitspapier(ID_AH, _angemeldeterBenutzer)
        Try
            ' The parameterless overload creates a random folder under QSSUSERpathTemp and sets
            ' tempAP.DateiPfad, which Documents.Open needs.
            tempAP.schreibeDatei()

            wApp.Documents.Open(tempAP.DateiPfad)
            ChangeIndexAP(My_New_Index.Replace("_", ".") & ".", wApp.ActiveDocument)

            wApp.ActiveDocument.Save()
        Finally
            ' Word is quit before the database save and the delete, so the temp file is no longer held
            ' open. False only skips the save prompt; on success the document was already saved
            ' above.
            wApp.Quit(False)
        End Try
        ' SaveDocinDB_Arbeitshilfen stores the edited file, and it also clears review and QS and
        ' writes the creator as this user.
        tempAP.SaveDocinDB_Arbeitshilfen()
        ' löscheDatei waits up to three times two seconds while it tries to remove the temp file.
        tempAP.löscheDatei()
    End Sub

    Public Sub Arbeitshilfe_speichern_2811(Zeilen As List(Of Integer), view As BandedGridView)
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
        Dim BeschreibungRisiko As String
        Dim PrueffeldFehlerrisiken As Boolean
        Dim ID_VORLAGE As Integer
        Dim ID_AH_Ausgewertet As Integer
        Dim userid = String.Empty

        UpdateDocinDB_Arbeitshilfen()
        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()
            For Each Zeile In Zeilen
                ' All values are reset for each row, so a blank cell means False or 0 rather than
                ' the value from the previous row.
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
                BeschreibungRisiko = ""
                ID_VORLAGE = 0
                ID_AH_Ausgewertet = 0
                ID_VORLAGE = view.GetRowCellValue(Zeile, "ID_VORLAGE").ToString
                BeschreibungRisiko = view.GetRowCellValue(Zeile, "Beschreibung").ToString

                ' Blank cells are skipped because converting "" to Boolean raises an
                ' InvalidCastException. Non-blank text such as "True" or "False" is converted
                ' implicitly.
                If view.GetRowCellValue(Zeile, "PrueffeldFehlerrisiken").ToString <> "" Then
                    PrueffeldFehlerrisiken = view.GetRowCellValue(Zeile, "PrueffeldFehlerrisiken").ToString
                End If
                If view.GetRowCellValue(Zeile, "1").ToString <> "" Then
                    int_1 = view.GetRowCellValue(Zeile, "1").ToString
                End If
                If view.GetRowCellValue(Zeile, "2").ToString <> "" Then
                    int_2 = view.GetRowCellValue(Zeile, "2").ToString
                End If
                If view.GetRowCellValue(Zeile, "3").ToString <> "" Then
                    int_3 = view.GetRowCellValue(Zeile, "3").ToString
                End If
                If view.GetRowCellValue(Zeile, "4").ToString <> "" Then
                    int_4 = view.GetRowCellValue(Zeile, "4").ToString
                End If
                If view.GetRowCellValue(Zeile, "5").ToString <> "" Then
                    int_5 = view.GetRowCellValue(Zeile, "5").ToString
                End If
                If view.GetRowCellValue(Zeile, "6").ToString <> "" Then
                    int_6 = view.GetRowCellValue(Zeile, "6").ToString
                End If
                If view.GetRowCellValue(Zeile, "7").ToString <> "" Then
                    int_7 = view.GetRowCellValue(Zeile, "7").ToString
                End If
                If view.GetRowCellValue(Zeile, "8").ToString <> "" Then
                    int_8 = view.GetRowCellValue(Zeile, "8").ToString
                End If
                If view.GetRowCellValue(Zeile, "9").ToString <> "" Then
                    int_9 = view.GetRowCellValue(Zeile, "9").ToString
                End If
                If view.GetRowCellValue(Zeile, "10").ToString <> "" Then
                    int_10 = view.GetRowCellValue(Zeile, "10").ToString
                End If
                If view.GetRowCellValue(Zeile, "11").ToString <> "" Then
                    int_11 = view.GetRowCellValue(Zeile, "11").ToString
                End If
                If view.GetRowCellValue(Zeile, "ID_AH_Ausgewertet").ToString <> "" Then
                    ID_AH_Ausgewertet = view.GetRowCellValue(Zeile, "ID_AH_Ausgewertet").ToString
                End If

                ' The risk row is written before generateRisiken284x runs, because generateAH2841
                ' later updates ID_AH_Ausgewertet in exactly this row, found by Id_Risiken and
                ' this paper's _ID.
                saveRisiken2811(_angemeldeterBenutzer.lastMandantID,
                         ID_VORLAGE, _ID, BeschreibungRisiko, PrueffeldFehlerrisiken,
                        int_1, int_2, int_3, int_4, int_5,
                        int_6, int_7, int_8, int_9, int_10, int_11, ID_AH_Ausgewertet)
                ' Each ticked column leads to a 2_8_2_x paper. generateAH2811 skips an index that
                ' already exists, so saving again does not duplicate them.
                generateRisiken2811(
                         int_1, int_2, int_3, int_4, int_5,
                        int_6, int_7, int_8, int_9, int_10, int_11, view)
                ' Only a row flagged as Prüffeld risk that has no evaluated paper yet gets a new
                ' 2_8_4_x paper. ID_VORLAGE is passed so that the paper can be linked back to this
                ' risk row.
                If PrueffeldFehlerrisiken = True And ID_AH_Ausgewertet = 0 Then
                    generateRisiken284x(ID_AH_Ausgewertet, BeschreibungRisiko, ID_VORLAGE)
                End If
            Next
            SQLConnection.Close()
        End Using

    End Sub
    ''' <summary>
    ''' Finds the lowest free slot x from 1 to 30 among this client's 2_8_4_x papers that are not in
    ''' the trash, then creates the paper at that index. Example: with 2_8_4_1 and 2_8_4_2 present,
    ''' the counts are 1, 1, 0, so newRight is 3 and the index is "2_8_4_3".
    ''' </summary>
    Private Sub generateRisiken284x(id_ausgewertet As Integer, RisikoBeschreibung As String, ID As Integer)
        Dim isfound As Integer = 0
        Dim newRight As Integer = 0
        Dim sqlcheck As String = ""

        If id_ausgewertet = 0 Then

            sqlcheck = String.Format("select count(ID) from Arbeitshilfen where ID_Mandant = {0} and [inPapierkorb] = 0 and Document_index like '2_8_4_%'", _ID_Mandant)
            Using conn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
                conn.Open()
                Using SQLCommand1 As New SqlClient.SqlCommand
                    SQLCommand1.Connection = conn
                    SQLCommand1.CommandType = CommandType.Text
                    Try
                        Dim i As Integer = 1
                        Do
                            ' In LIKE, "_" is a single-character wildcard, so the pattern also
                            ' matches other characters at those positions. Without "%" it matches
                            ' no longer index, so 2_8_4_1 does not count 2_8_4_10. The count
                            ' filters on this paper's _ID_Mandant and not on the closing date.
                            sqlcheck = String.Format("select count(ID) from Arbeitshilfen where ID_Mandant = {0} and [inPapierkorb] = 0 and Document_index like '2_8_4_{1}'", _ID_Mandant, i)
                            SQLCommand1.CommandText = sqlcheck
                            isfound = SQLCommand1.ExecuteScalar
                            If isfound = 0 Then
                                newRight = i
                                Exit Do
                            End If
                            ' After slot 30 is checked, i becomes 31 and the loop ends. With all
                            ' 30 slots taken isfound stays above 0, and no paper is created and no
                            ' message is shown.
                            i += 1
                        Loop Until i > 30
                    Catch ex As Exception
                        isfound = -1
                        MsgBox("Fehler beim Generieren von 2.8.4.x (Code AH3645y).")
                        My.Application.Log.WriteEntry("Fehler beim generieren von 2.8.4.x  (Code AH3645y, " & ex.Message & ")", TraceEventType.Error)
                    End Try

                End Using
                ' Only a free slot leaves isfound at 0. A failed count sets isfound to -1, so no
                ' paper is created.
                If isfound = 0 Then
                    generateAH2841(RisikoBeschreibung, String.Format("2_8_4_{0}", newRight), ID)
                Else
                End If

                conn.Close()
            End Using
        End If



    End Sub
    ''' <summary>
    ''' Creates paper 2_8_3_&lt;newdocument_ID&gt; for the user's last client and closing date,
    ''' unless a row not in the trash already exists. The name is a fixed prefix plus Dateiname. The
    ''' row has no Daten, so it loads as a report.
    ''' </summary>
    Public Sub generateAH2831(newdocument_ID As String, Dateiname As String, angemeldeterBenutzer As Benutzer)


        Dim sqlcheck As String = "select count(ID) from Arbeitshilfen where Document_index =@Document_Index and ID_Mandant=@ID_Mandant and Abschlussjahr=@Abschlussjahr and inPapierkorb=0"

        Dim isFound As Integer
        Dim sql As String = ""
        Dim myname = "Risiken auf der Abschlussebene und Begründung  - " & Dateiname
        ' The name is cut to its first 2000 characters.
        If myname.Length > 2000 Then myname = Left(myname, 2000)
        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()
            Using SQLCommand1 As New SqlClient.SqlCommand

                SQLCommand1.Connection = SQLConnection
                SQLCommand1.CommandType = CommandType.Text

                SQLCommand1.CommandText = sqlcheck
                SQLCommand1.Parameters.AddWithValue("@Document_Index", String.Format("2_8_3_{0}", newdocument_ID))
                SQLCommand1.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
                SQLCommand1.Parameters.AddWithValue("@Abschlussjahr", If(angemeldeterBenutzer.lastMandant.Abschlussstichtag, ""))
                Try
                    isFound = SQLCommand1.ExecuteScalar

                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3645y).")
                    My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645y, " & ex.Message & ")", TraceEventType.Error)

                End Try

            End Using

            ' When the count fails, isFound stays 0 and the insert is attempted anyway.
            If isFound = 0 Then


                sql = " insert into [Arbeitshilfen](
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
                Using SQLCommand As New SqlClient.SqlCommand

                    SQLCommand.Connection = SQLConnection
                    SQLCommand.CommandType = CommandType.Text

                    SQLCommand.CommandText = sql


                    SQLCommand.Parameters.AddWithValue("@Dateiname", myname)
                    SQLCommand.Parameters.AddWithValue("@Modul", _Modul)
                    SQLCommand.Parameters.AddWithValue("@Art", _Art)
                    SQLCommand.Parameters.AddWithValue("@Document_Index", String.Format("2_8_3_{0}", newdocument_ID))
                    SQLCommand.Parameters.AddWithValue("@Endung", _Endung)
                    SQLCommand.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                    SQLCommand.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                    SQLCommand.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                    SQLCommand.Parameters.AddWithValue("@VersionUp", _VersionUp)
                    SQLCommand.Parameters.AddWithValue("@VersionLo", _VersionLo)
                    SQLCommand.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
                    SQLCommand.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
                    SQLCommand.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                    SQLCommand.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                    If _DurchgesehenVon.Length = 0 Then
                        SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                    Else
                        'User wurde gesetzt
                        SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                    End If
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                    If _QSVon.Length = 0 Then
                        SQLCommand.Parameters.AddWithValue("@QSAm", DBNull.Value)
                    Else
                        'User wurde gesetzt
                        SQLCommand.Parameters.AddWithValue("@QSAm", _QSAm)
                    End If
                    SQLCommand.Parameters.AddWithValue("@QSVon", _QSVon)
                    SQLCommand.Parameters.AddWithValue("@Logo", 0)
                    SQLCommand.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
                    SQLCommand.Parameters.AddWithValue("@Erstelltam", Date.Now)
                    SQLCommand.Parameters.AddWithValue("@gesperrt", 0)
                    SQLCommand.Parameters.AddWithValue("@gesperrtVon", "")
                    SQLCommand.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                    SQLCommand.Parameters.AddWithValue("@Kommentar", _Kommentar)
                    SQLCommand.Parameters.AddWithValue("@inPapierkorb", 0)
                    SQLCommand.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
                    SQLCommand.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                    SQLCommand.Parameters.AddWithValue("@aktiv", DBNull.Value)
                    SQLCommand.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                    SQLCommand.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                    SQLCommand.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                    SQLCommand.Parameters.AddWithValue("@AHgesperrtVon", "")
                    SQLCommand.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                    SQLCommand.Parameters.AddWithValue("@prozent", 33)
                    SQLCommand.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")
                    ' CInt(...).ToString("D2") pads to two digits, so "3" gives
                    ' 0002.0008.0003.0003.. and "12" gives ...0012... A value of 100 or more gives
                    ' a five-digit group, e.g. "123" gives 00123. A non-numeric ID makes CInt
                    ' throw outside the Try.
                    SQLCommand.Parameters.AddWithValue("@SortIndex", String.Format("0002.0008.0003.00{0}..", CInt(newdocument_ID).ToString("D2")))
                    Try
                        SQLCommand.ExecuteNonQuery()


                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern (Code AH3205).")
                        My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                    End Try

                End Using


            End If

        End Using

    End Sub
    ''' <summary>
    ''' Same pattern as generateAH2831, but for 2_8_2_&lt;newdocument_ID&gt;, on the caller's
    ''' connection, and with Dateiname unchanged as the name. generateRisiken2811 passes the grid
    ''' column caption as that name.
    ''' </summary>
    Private Sub generateAH2811(myoconn As SqlConnection, newdocument_ID As String, Dateiname As String, angemeldeterBenutzer As Benutzer)


        Dim sqlcheck As String = "select count(ID) from Arbeitshilfen where Document_index =@Document_Index and ID_Mandant=@ID_Mandant and Abschlussjahr=@Abschlussjahr and inPapierkorb=0"

        Dim isFound As Integer
        Dim sql As String = ""

        Using SQLCommand1 As New SqlClient.SqlCommand

            SQLCommand1.Connection = myoconn
            SQLCommand1.CommandType = CommandType.Text

            SQLCommand1.CommandText = sqlcheck
            SQLCommand1.Parameters.AddWithValue("@Document_Index", String.Format("2_8_2_{0}", newdocument_ID))
            SQLCommand1.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
            SQLCommand1.Parameters.AddWithValue("@Abschlussjahr", If(angemeldeterBenutzer.lastMandant.Abschlussstichtag, ""))
            Try
                isFound = SQLCommand1.ExecuteScalar

            Catch ex As Exception
                MsgBox("Fehler beim Löschen (Code AH3645y).")
                My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645y, " & ex.Message & ")", TraceEventType.Error)

            End Try

        End Using

        If isFound = 0 Then


            sql = " insert into [Arbeitshilfen](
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
            Using SQLCommand As New SqlClient.SqlCommand

                SQLCommand.Connection = myoconn
                SQLCommand.CommandType = CommandType.Text

                SQLCommand.CommandText = sql


                SQLCommand.Parameters.AddWithValue("@Dateiname", Dateiname)
                SQLCommand.Parameters.AddWithValue("@Modul", _Modul)
                SQLCommand.Parameters.AddWithValue("@Art", _Art)
                SQLCommand.Parameters.AddWithValue("@Document_Index", String.Format("2_8_2_{0}", newdocument_ID))
                SQLCommand.Parameters.AddWithValue("@Endung", _Endung)
                SQLCommand.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                SQLCommand.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                SQLCommand.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                SQLCommand.Parameters.AddWithValue("@VersionUp", _VersionUp)
                SQLCommand.Parameters.AddWithValue("@VersionLo", _VersionLo)
                SQLCommand.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
                SQLCommand.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
                SQLCommand.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                SQLCommand.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                End If
                SQLCommand.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@QSAm", _QSAm)
                End If
                SQLCommand.Parameters.AddWithValue("@QSVon", _QSVon)
                SQLCommand.Parameters.AddWithValue("@Logo", 0)
                SQLCommand.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
                SQLCommand.Parameters.AddWithValue("@Erstelltam", Date.Now)
                SQLCommand.Parameters.AddWithValue("@gesperrt", 0)
                SQLCommand.Parameters.AddWithValue("@gesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Kommentar", _Kommentar)
                SQLCommand.Parameters.AddWithValue("@inPapierkorb", 0)
                SQLCommand.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
                SQLCommand.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                SQLCommand.Parameters.AddWithValue("@aktiv", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                SQLCommand.Parameters.AddWithValue("@prozent", 33)
                SQLCommand.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")
                ' Sort key under 0002.0008.0002, with the ID padded to two digits as in
                ' generateAH2831, e.g. "7" gives 0002.0008.0002.0007...
                SQLCommand.Parameters.AddWithValue("@SortIndex", String.Format("0002.0008.0002.00{0}..", CInt(newdocument_ID).ToString("D2")))
                Try
                    SQLCommand.ExecuteNonQuery()


                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using


        End If

    End Sub
    ''' <summary>
    ''' Inserts an empty 3_4_2 Prüfungsstrategie row for the opening user's last client and returns
    ''' its new ID, or 0 when the insert fails. The row has no Daten, so holeID_342vonMandant finds
    ''' it by that NULL.
    ''' </summary>
    Public Function Save342inDB_Arbeitshilfen() As Integer
        Dim conn As String = "TELTANOR"
        Dim BenutzerID As Integer = 2
        Dim neueAPID As Integer = 0

        Dim sql As String = String.Empty
        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()
            sql = " insert into [Arbeitshilfen](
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
            Using SQLCommand As New SqlClient.SqlCommand

                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text

                SQLCommand.CommandText = sql


                SQLCommand.Parameters.AddWithValue("@Dateiname", "Prüfungsstrategie")
                SQLCommand.Parameters.AddWithValue("@Modul", _Modul)
                SQLCommand.Parameters.AddWithValue("@Art", _Art)
                SQLCommand.Parameters.AddWithValue("@Document_Index", "3_4_2")
                SQLCommand.Parameters.AddWithValue("@Endung", _Endung)
                SQLCommand.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                SQLCommand.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                SQLCommand.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                SQLCommand.Parameters.AddWithValue("@VersionUp", _VersionUp)
                SQLCommand.Parameters.AddWithValue("@VersionLo", _VersionLo)
                SQLCommand.Parameters.AddWithValue("@ID_User", _geöffnetVonBenutzer.BenutzerID)
                SQLCommand.Parameters.AddWithValue("@ID_Mandant", _geöffnetVonBenutzer.lastMandantID)
                SQLCommand.Parameters.AddWithValue("@AbschlussJahr", _geöffnetVonBenutzer.lastMandant.Abschlussstichtag)
                SQLCommand.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@DurchgesehenVon", "")
                SQLCommand.Parameters.AddWithValue("@QSAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@QSVon", "")
                SQLCommand.Parameters.AddWithValue("@Logo", 0)
                SQLCommand.Parameters.AddWithValue("@Erstelltvon", _geöffnetVon)
                SQLCommand.Parameters.AddWithValue("@Erstelltam", Date.Now)
                SQLCommand.Parameters.AddWithValue("@gesperrt", 0)
                SQLCommand.Parameters.AddWithValue("@gesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Kommentar", "")
                SQLCommand.Parameters.AddWithValue("@inPapierkorb", 0)
                SQLCommand.Parameters.AddWithValue("@letzteAenderungvon", "")
                SQLCommand.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                SQLCommand.Parameters.AddWithValue("@aktiv", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                SQLCommand.Parameters.AddWithValue("@prozent", 33)

                SQLCommand.Parameters.AddWithValue("@GroupCaptionName", "3. - Reaktionen auf beurteilte Risiken, Planung")
                SQLCommand.Parameters.AddWithValue("@SortIndex", "0003.0004.0002...Prüfungsstrategie - Tabelle")
                Try
                    SQLCommand.ExecuteNonQuery()
                    ' @@IDENTITY belongs to the connection, so it has to run on the same
                    ' connection right after the insert. It returns the last identity created in
                    ' this session, including one made by a trigger.
                    SQLCommand.CommandText = "Select @@IDENTITY"
                    ' @@IDENTITY comes back as a numeric value and is converted implicitly to
                    ' Integer.
                    neueAPID = SQLCommand.ExecuteScalar()

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using

        End Using
        Return neueAPID
    End Function

    ''' <summary>
    ''' Rewrites the whole row from this instance. It reads the file through a temporary copy,
    ''' clears review and QS, and sets creator and last change to the opening user. The logo becomes
    ''' the user's standard logo and progress is written from _prozent.
    ''' </summary>
    Public Sub SaveDocinDB_Arbeitshilfen()


        Dim DocumentData As Byte()
        Dim DocumentExtension As String

        Dim File_Path As String = ""

        If _istReport = False Then


            Dim DocumentFileExtension As String = Path.GetExtension(_DateiPfad)
            Dim DocumentFilename As String = Path.GetFileName(_DateiPfad)
            ' Example: with the file name "Bericht.docx" and the random name "k3j2h1g0.q9w" the
            ' copy is named "k3j2h1g0.q9w_Bericht.docx" in the same folder, so it cannot clash
            ' with the original.
            Dim DocumentFileNewFilename As String = Path.ChangeExtension(Path.GetRandomFileName() & "_" & DocumentFilename, DocumentFileExtension)

            File_Path = _DateiPfad.Replace(DocumentFilename, DocumentFileNewFilename)

            ' CopyFile raises an exception when _DateiPfad does not exist. The check below
            ' therefore only runs after a successful copy.
            My.Computer.FileSystem.CopyFile(_DateiPfad, File_Path)


            If File.Exists(File_Path) = False Or _DateiPfad.Length < 1 Then
                Exit Sub
            Else

                Try
                    DocumentData = GetFile(File_Path)
                    DocumentExtension = Path.GetExtension(File_Path)
                Finally
                    ' The copy is deleted in Finally, so it does not stay behind even when reading
                    ' it fails.
                    File.Delete(File_Path)
                End Try
            End If
        End If


        ' Saving new content resets review and QS in memory too. The Length checks below then see
        ' "" and send NULL for both dates.
        _letzteAenderungVon = _geöffnetVon
        _LetzteAenderungAM = Now
        _QSVon = ""
        _DurchgesehenVon = ""
        _QSAm = Nothing
        _DurchgesehenAm = Nothing
        Dim conn As String = "TELTANOR"
        Dim BenutzerID As Integer = 2

        Dim sql As String = String.Empty
        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()

            sql = " Update [Arbeitshilfen] "

            sql = sql & "set [Dateiname]=@Dateiname"

            If _istReport = False Then
                sql = sql & ",[Daten]=@Daten"
            End If


            sql = sql & ",[Modul]=@Modul"
            sql = sql & ",[Art]=@Art"
            sql = sql & ",[Document_Index]=@Document_Index"
            sql = sql & ",[Endung]=@Endung"
            sql = sql & ",[GueltigAb]=@GueltigAb"
            sql = sql & ",[GueltigBis]=@GueltigBis"
            sql = sql & ",[Eingespielt]=@Eingespielt"
            sql = sql & ",[VersionUp]=@VersionUp"
            sql = sql & ",[VersionLo]=@VersionLo"
            sql = sql & ",[ID_User]=@ID_User"
            sql = sql & ",[ID_Mandant]=@ID_Mandant"
            sql = sql & ",[AbschlussJahr]=@AbschlussJahr"
            sql = sql & ",[letzteAenderung]=@letzteAenderung"
            sql = sql & ",[DurchgesehenAm]=@DurchgesehenAm"
            sql = sql & ",[DurchgesehenVon]=@DurchgesehenVon"
            sql = sql & ",[QSAm]=@QSAm"
            sql = sql & ",[QSVon]=@QSVon"
            sql = sql & ",[Logo]=@Logo"
            sql = sql & ",[Erstelltvon]=@Erstelltvon"
            sql = sql & ",[ErstelltAm]=@ErstelltAm"
            sql = sql & ",[gesperrt]=@gesperrt"
            sql = sql & ",[gesperrtVon]=@gesperrtVon"
            sql = sql & ",[gesperrtAm]=@gesperrtAm"
            sql = sql & ",[Kommentar]=@Kommentar"
            sql = sql & ",[inPapierkorb]=@inPapierkorb"
            sql = sql & ",[letzteAenderungVon]=@letzteAenderungVon"
            sql = sql & ",[ausHandbuch]=@ausHandbuch"
            sql = sql & ",[aktiv]=@aktiv"
            sql = sql & ",[Zusatz]=@Zusatz"
            sql = sql & ",[CheckSumme]=@CheckSumme"
            sql = sql & ",[AHgesperrtAm]=@AHgesperrtAm"
            sql = sql & ",[AHgesperrtVon]=@AHgesperrtVon"
            sql = sql & ",[letzteAenderung_AH]=@letzteAenderung_AH"
            sql = sql & ",[prozent]=@prozent"
            sql = sql & ",[GroupCaptionName]=@GroupCaptionName"
            sql = sql & ",[SortIndex]=@SortIndex where ID =@ID"
            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = sql
                SQLCommand.Parameters.AddWithValue("@ID", _ID)
                If _istReport = False Then
                    SQLCommand.Parameters.Add("@Daten", SqlDbType.Image, DocumentData.Length).Value = DocumentData
                End If

                SQLCommand.Parameters.AddWithValue("@Dateiname", _Dateiname)
                SQLCommand.Parameters.AddWithValue("@Modul", _Modul)
                SQLCommand.Parameters.AddWithValue("@Art", _Art)
                SQLCommand.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                SQLCommand.Parameters.AddWithValue("@Endung", _Endung)
                SQLCommand.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                SQLCommand.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                SQLCommand.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                SQLCommand.Parameters.AddWithValue("@VersionUp", _VersionUp)
                SQLCommand.Parameters.AddWithValue("@VersionLo", _VersionLo)
                SQLCommand.Parameters.AddWithValue("@ID_User", _geöffnetVonBenutzer.BenutzerID)
                SQLCommand.Parameters.AddWithValue("@ID_Mandant", _geöffnetVonBenutzer.lastMandantID)
                SQLCommand.Parameters.AddWithValue("@AbschlussJahr", _geöffnetVonBenutzer.lastMandant.Abschlussstichtag)
                SQLCommand.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                End If
                SQLCommand.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@QSAm", _QSAm)
                End If
                SQLCommand.Parameters.AddWithValue("@QSVon", _QSVon)
                ' The logo is set from the opening user's standard logo, whereas
                ' UpdateDocinDB_Arbeitshilfen keeps the stored one.
                SQLCommand.Parameters.AddWithValue("@Logo", _geöffnetVonBenutzer.StdLogoID)
                SQLCommand.Parameters.AddWithValue("@Erstelltvon", _geöffnetVon)
                SQLCommand.Parameters.AddWithValue("@Erstelltam", Date.Now)
                SQLCommand.Parameters.AddWithValue("@gesperrt", 0)
                SQLCommand.Parameters.AddWithValue("@gesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                ' Nothing is replaced by "" so that the parameter carries a value. A parameter set
                ' to Nothing would not be sent and the UPDATE would fail.
                If _Kommentar Is Nothing Then
                    _Kommentar = ""
                End If
                SQLCommand.Parameters.AddWithValue("@Kommentar", _Kommentar)


                SQLCommand.Parameters.AddWithValue("@inPapierkorb", 0)
                SQLCommand.Parameters.AddWithValue("@letzteAenderungvon", _geöffnetVon)
                If _ausHandbuchJahr Is Nothing Then
                    _ausHandbuchJahr = ""
                End If
                SQLCommand.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                SQLCommand.Parameters.AddWithValue("@aktiv", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                SQLCommand.Parameters.AddWithValue("@prozent", _prozent)
                SQLCommand.Parameters.AddWithValue("@GroupCaptionName", _GroupCaptionName)
                SQLCommand.Parameters.AddWithValue("@SortIndex", _Sortindex)
                Try
                    SQLCommand.ExecuteNonQuery()


                Catch ex As Exception
                    ' The message shows code AH3205, while the log entry uses AH1887, so search
                    ' the log for the latter.
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH1887, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Returns the ID of a 3_4_2 row of this paper's client that has no Daten, i.e. one created by
    ''' Save342inDB_Arbeitshilfen. ExecuteScalar gives Nothing when there is none, and that converts
    ''' to 0. With several such rows the first one returned by the server wins. Neither closing date
    ''' nor trash is filtered.
    ''' </summary>
    Public Function holeID_342vonMandant() As Integer

        Dim AHID As Integer = 0
        Dim sql1 As String
        sql1 = "select ID from Arbeitshilfen where ID_Mandant = @ID_Mandant and Daten IS NULL and Document_Index = '3_4_2'"

        Using conn As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            conn.Open()
            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = conn
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = sql1
                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@Id_Mandant", _ID_Mandant)
                Try
                    AHID = SQLCommand.ExecuteScalar
                Catch ex As Exception
                    MsgBox("Fehler beim Abrufen der AH 3.4.2 (Code AH1414z).")
                    My.Application.Log.WriteEntry("Fehler beim Abrufen der AH 3.4.2 (Code AH1414z, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using

        End Using

        Return AHID

    End Function


    ''' <summary>
    ''' Only passes the arguments on to generateAH2831.
    ''' </summary>
    Public Sub Arbeitshilfe_erstelle_283x(newdocument_ID As String, Dateiname As String, angemeldeterBenutzer As Benutzer)
        generateAH2831(newdocument_ID, Dateiname, angemeldeterBenutzer)
    End Sub
    ''' <summary>
    ''' Saves a 2.8.3.x paper. It makes sure a 3.4.2 row exists, removes this paper's links to
    ''' strategy rows, updates its rating row in JAP_2_8_3_x_Inhalt_AH, and inserts one link per
    ''' entry of JA_Posten. When all four ratings are set, it also copies them into the 3.4.2 table
    ''' row of each linked item. The value -1 marks an unset rating.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern_283x(JA_Posten As List(Of Integer), G_RB_mK_N As Integer, G_RB_mK_B As Integer, G_RB_mK_A As Integer, G_RB_mK_IKS As Integer, Beschreibung As String)
        Dim ID_342 As Integer = 0
        ID_342 = holeID_342vonMandant()
        ' A 3.4.2 row is created on demand, so the ratings below always have a 3.4.2 paper to be
        ' written into.
        If ID_342 = 0 Then
            ID_342 = Save342inDB_Arbeitshilfen()
        End If
        'Weiter geht's mit 342 - Update

        Dim sql As String = "Delete from JAP_2_8_3_x_Auswirkungen_auf_AH where [ID_AH] = @IDAH"

        'Zeilen wurden geklickt - somit auswerten

        Dim sql1 As String = " insert into [JAP_2_8_3_x_Auswirkungen_auf_AH] (
       [ID_Pruefungsstrategie]
      ,[Id_AH]
)
VALUES
(
@ID_Pruefungsstrategie
,@Id_AH
)
"

        Dim sqlINH As String = "Update [JAP_2_8_3_x_Inhalt_AH] set [Risiko_PH_nicht_ausreichend] = @Risiko_PH_nicht_ausreichend
       ,[G_RB_MK_N] = @G_RB_MK_N
      ,[G_RB_MK_B] = @G_RB_MK_B
      ,[G_RB_MK_A] = @G_RB_MK_A where ID_AH = @IDAH"


        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()

            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = sql
                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@IDAH", ID)

                Try
                    SQLCommand.ExecuteScalar()

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3645z).")
                End Try
                ' This is an UPDATE only. When JAP_2_8_3_x_Inhalt_AH has no row for this paper, it
                ' changes nothing and the ratings are not stored there.
                SQLCommand.CommandText = sqlINH
                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@IDAH", ID)
                SQLCommand.Parameters.AddWithValue("@G_RB_mK_N", G_RB_mK_N)
                SQLCommand.Parameters.AddWithValue("@G_RB_mK_B", G_RB_mK_B)
                SQLCommand.Parameters.AddWithValue("@G_RB_mK_A", G_RB_mK_A)
                ' The fourth rating goes into the column Risiko_PH_nicht_ausreichend.
                SQLCommand.Parameters.AddWithValue("@Risiko_PH_nicht_ausreichend", G_RB_mK_IKS)
                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3645z).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
                End Try
                ' JA_Posten holds IDs of strategy rows, not grid handles. Each ID is stored as
                ' ID_Pruefungsstrategie and is passed on as ID_Bilanz.
                SQLCommand.CommandText = sql1
                For Each Zeile In JA_Posten
                    SQLCommand.Parameters.Clear()
                    SQLCommand.CommandText = sql1
                    SQLCommand.Parameters.AddWithValue("@ID_Pruefungsstrategie", Zeile)
                    SQLCommand.Parameters.AddWithValue("@Id_AH", ID)
                    Try
                        SQLCommand.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern (Code AH3645z).")
                        My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
                    End Try
                    ' Example: ratings 1, 2, 0, 3 are all above -1 and are copied. With any one
                    ' rating at -1, only the link is stored and the 3.4.2 row keeps its old
                    ' values.
                    If (G_RB_mK_N > -1 And G_RB_mK_B > -1 And G_RB_mK_A > -1 And G_RB_mK_IKS > -1) Then
                        saveJAP342_2022_Risiko(SQLConnection, Zeile, ID_342, G_RB_mK_N, G_RB_mK_B, G_RB_mK_A, G_RB_mK_IKS)

                    End If
                Next

            End Using
            SQLConnection.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Saves a 2.8.2.x paper. It replaces the per-format lines of the selected grid rows, the
    ''' content row, and the links to strategy rows, then pushes the after-control ratings into
    ''' 3.4.2, stamps the last change, and makes sure a 2.8.5 paper exists.
    ''' Begruendung_der_Risikobeurteilung is read at indices 0 to 7, so it must hold at least eight
    ''' entries; a shorter list throws before the content row is inserted.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern_282x(JA_Posten As List(Of Integer), Begruendung_der_Risikobeurteilung As List(Of String), Zeilen As List(Of Integer), view As BandedGridView, Relevante_qual_Risiken_falscher_Darstellungen As String, RB_oK_N As Integer, RB_oK_B As Integer, RB_oK_A As Integer, RB_mK_N As Integer, RB_mK_B As Integer, RB_mK_A As Integer, KontrollRisiko As Integer, Risiko_nichtausreichend As Boolean, Risiko_nichtausreichend_Begruendung As String, KannIn342 As Boolean, Weiterer_Risiken As Integer, BRB_Auswirkung_auf_IT_Pruefung As Boolean, ID_Prueffeld As Integer)
        'Löschen der gemeldeten Inhalte (Tabelle)

        Dim sql As String = "delete from [JAP_2_8_2_x_Inhalt_AH] where ID_AH ={0}"


        Dim sqlINH As String = " insert into [JAP_2_8_2_x_Inhalt_AH] (
       [ID_AH]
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
      ,[Relativ_R_falscher_Darstellungen]
      ,[BRB_Vollstaendigkeit]
      ,[BRB_Eintritt]
      ,[BRB_Periodenabgrenzung]
      ,[BRB_Genauigkeit]
      ,[BRB_Kontentzuordnung]
      ,[BRB_Darstellung]
      ,[BRB_Begruendung_des_Kontrollrisikos]
      ,[Weitere_Risiken]
      ,[BRB_Begruendung_IT_Risiko]
      ,[BRB_Auswirkung_auf_IT_Pruefung]
      ,[ID_Prueffeld]
        )VALUES(
       @ID_AH
      ,@ID_MANDANT
      ,@Abschlussjahr
      ,@RB_OK_N
      ,@RB_OK_B
      ,@RB_OK_A
      ,@RB_MK_N
      ,@RB_MK_B
      ,@RB_MK_A
      ,@KR
        ,@Risiko_PH_nicht_ausreichend
      ,@Risiko_PH_nicht_ausreichend_Begruendung
      ,@Relativ_R_falscher_Darstellungen
      ,@BRB_Vollstaendigkeit
      ,@BRB_Eintritt
      ,@BRB_Periodenabgrenzung
      ,@BRB_Genauigkeit
      ,@BRB_Kontentzuordnung
      ,@BRB_Darstellung
      ,@BRB_Begruendung_des_Kontrollrisikos
      ,@Weitere_Risiken
      ,@BRB_Begruendung_IT_Risiko
      ,@BRB_Auswirkung_auf_IT_Pruefung
      ,@ID_Prueffeld
)"

        'Für jede geklickte Zeile schreiben
        Dim sqlpsUpdate = "Update from [JAP_Pruefungsstrategie_Tabelle_AH] set [Nachweis_NachKontrolle] = @Nachweis_NachKontrolle
                                              ,[Bewertung_NachKontrolle] = @Bewertung_NachKontrolle
                                              ,[Ausweis_NachKontrolle] = @Ausweis_NachKontrolle
                                              ,[IKS_NachKontrolle] = @IKS_NachKontrolle where ID_BILANZ =@ID_BILANZ and id_AH =@id_AH"

        Dim sql2 As String = "delete from [JAP_2_8_2_x_Tabelle_AH] where ID_AH =@ID_AH and ID_Format=@ID_Format"

        Dim sql21 As String = " insert into JAP_2_8_2_x_Tabelle_AH (
       [Id_Mandant]
      ,[ID_Format]
      ,[Id_AH]
      ,[Nachweis_Vollstaendig]
      ,[Nachweis_Eintritt]
      ,[Nachweis_Periodenabgrenzung]
      ,[Bewertung_Genauigkeit]
      ,[Ausweis_Kontenzuordnung]
      ,[Ausweis_Darstellung]
        )VALUES(
       @Id_Mandant
      ,@ID_Format
      ,@Id_AH
      ,@Nachweis_Vollstaendig
      ,@Nachweis_Eintritt
      ,@Nachweis_Periodenabgrenzung
      ,@Bewertung_Genauigkeit
      ,@Ausweis_Kontenzuordnung
      ,@Ausweis_Darstellung
)"
        'Variablen
        Dim ID_342 As Integer = 0
        ' As in Arbeitshilfe_speichern_283x, a missing 3.4.2 row is created first so that its ID
        ' is available for every link below.
        ID_342 = holeID_342vonMandant()
        If ID_342 = 0 Then
            ID_342 = Save342inDB_Arbeitshilfen()
        End If

        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()
            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text

                ' All deletes run before any insert. A row selected twice is therefore inserted
                ' twice, while each format line is removed once.
                For Each Zeile In Zeilen
                    SQLCommand.CommandText = sql2
                    SQLCommand.Parameters.Clear()
                    SQLCommand.Parameters.AddWithValue("@ID_AH", ID)
                    SQLCommand.Parameters.AddWithValue("@ID_Format", view.GetRowCellValue(Zeile, "ID_Formattabelle"))

                    Try
                        SQLCommand.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler beim Löschen (Code AH3645z).")
                        My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
                    End Try

                Next
            End Using

            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = sql21
                For Each Zeile In Zeilen
                    SQLCommand.Parameters.Clear()
                    ' The client here is this paper's ID_Mandant from the database, not the user's
                    ' last client.
                    SQLCommand.Parameters.AddWithValue("@Id_Mandant", ID_Mandant)
                    SQLCommand.Parameters.AddWithValue("@ID_Format", view.GetRowCellValue(Zeile, "ID_Formattabelle"))
                    SQLCommand.Parameters.AddWithValue("@Id_AH", ID)
                    SQLCommand.Parameters.AddWithValue("@Nachweis_Vollstaendig", view.GetRowCellValue(Zeile, "Nachweis_Vollstaendig"))
                    SQLCommand.Parameters.AddWithValue("@Nachweis_Eintritt", view.GetRowCellValue(Zeile, "Nachweis_Eintritt"))
                    SQLCommand.Parameters.AddWithValue("@Nachweis_Periodenabgrenzung", view.GetRowCellValue(Zeile, "Nachweis_Periodenabgrenzung"))
                    SQLCommand.Parameters.AddWithValue("@Bewertung_Genauigkeit", view.GetRowCellValue(Zeile, "Bewertung_Genauigkeit"))
                    SQLCommand.Parameters.AddWithValue("@Ausweis_Kontenzuordnung", view.GetRowCellValue(Zeile, "Ausweis_Kontenzuordnung"))
                    SQLCommand.Parameters.AddWithValue("@Ausweis_Darstellung", view.GetRowCellValue(Zeile, "Ausweis_Darstellung"))
                    Try
                        SQLCommand.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern (Code AH3645z).")
                        My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
                    End Try

                Next
            End Using


            ' The content row is deleted here and inserted again at the end, so the paper holds
            ' one content row after a successful run.
            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = String.Format(sql, ID)
                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3645z).")
                    My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using

            Dim sql1 As String = " insert into [JAP_2_8_2_x_Auswirkungen_auf_AH] (
       [ID_Pruefungsstrategie]
      ,[Id_AH]
)
VALUES
(
@ID_Pruefungsstrategie
,@Id_AH
)
"

            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = "Delete from JAP_2_8_2_x_Auswirkungen_auf_AH where [ID_AH] = @IDAH"
                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@IDAH", ID)

                Try
                    SQLCommand.ExecuteScalar()

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3645z).")
                End Try
                SQLCommand.CommandText = sql1
                For Each Zeile In JA_Posten
                    SQLCommand.Parameters.Clear()
                    SQLCommand.Parameters.AddWithValue("@ID_Pruefungsstrategie", Zeile)
                    SQLCommand.Parameters.AddWithValue("@Id_AH", ID)
                    Try
                        SQLCommand.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern (Code AH3645z).")
                        My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
                    End Try

                    ' Unlike the 2.8.3.x save, the ratings are copied for every link without
                    ' checking for -1, so unset values also reach the 3.4.2 row.
                    saveJAP342_2022_Risiko(SQLConnection, Zeile, ID_342, RB_mK_N, RB_mK_B, RB_mK_A, KontrollRisiko)

                Next

            End Using

            'Schreiben 
            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = String.Format(sqlINH, ID)


                SQLCommand.Parameters.AddWithValue("@ID_AH", ID)
                SQLCommand.Parameters.AddWithValue("@ID_MANDANT", ID_Mandant)
                ' The closing date comes from the loaded paper, not from the user.
                SQLCommand.Parameters.AddWithValue("@Abschlussjahr", AbschlussJahr)
                SQLCommand.Parameters.AddWithValue("@RB_OK_N", RB_oK_N)
                SQLCommand.Parameters.AddWithValue("@RB_OK_B", RB_oK_B)
                SQLCommand.Parameters.AddWithValue("@RB_OK_A", RB_oK_A)
                SQLCommand.Parameters.AddWithValue("@RB_MK_N", RB_mK_N)
                SQLCommand.Parameters.AddWithValue("@RB_MK_B", RB_mK_B)
                SQLCommand.Parameters.AddWithValue("@RB_MK_A", RB_mK_A)
                SQLCommand.Parameters.AddWithValue("@KR", KontrollRisiko)
                SQLCommand.Parameters.AddWithValue("@Risiko_PH_nicht_ausreichend", Risiko_nichtausreichend)
                SQLCommand.Parameters.AddWithValue("@Risiko_PH_nicht_ausreichend_Begruendung", Risiko_nichtausreichend_Begruendung)
                SQLCommand.Parameters.AddWithValue("@BRB_Vollstaendigkeit", Begruendung_der_Risikobeurteilung(0))
                SQLCommand.Parameters.AddWithValue("@BRB_Eintritt", Begruendung_der_Risikobeurteilung(1))
                SQLCommand.Parameters.AddWithValue("@BRB_Periodenabgrenzung", Begruendung_der_Risikobeurteilung(2))
                SQLCommand.Parameters.AddWithValue("@BRB_Genauigkeit", Begruendung_der_Risikobeurteilung(3))
                SQLCommand.Parameters.AddWithValue("@BRB_Kontentzuordnung", Begruendung_der_Risikobeurteilung(4))
                SQLCommand.Parameters.AddWithValue("@BRB_Darstellung", Begruendung_der_Risikobeurteilung(5))
                SQLCommand.Parameters.AddWithValue("@BRB_Begruendung_des_Kontrollrisikos", Begruendung_der_Risikobeurteilung(6))
                SQLCommand.Parameters.AddWithValue("@Relativ_R_falscher_Darstellungen", Relevante_qual_Risiken_falscher_Darstellungen)
                SQLCommand.Parameters.AddWithValue("@Weitere_Risiken", Weiterer_Risiken)
                SQLCommand.Parameters.AddWithValue("@BRB_Begruendung_IT_Risiko", Begruendung_der_Risikobeurteilung(7))
                ' CInt(True) is -1 in VB and CInt(False) is 0. In a bit column SQL Server stores
                ' any non-zero value as 1.
                SQLCommand.Parameters.AddWithValue("@BRB_Auswirkung_auf_IT_Pruefung", CInt(BRB_Auswirkung_auf_IT_Pruefung))
                SQLCommand.Parameters.AddWithValue("@ID_Prueffeld", ID_Prueffeld)

                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3645z).")
                    My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            ' Only the time stamps and the editor initials change on the paper row. The file
            ' content is not written by this method.
            Dim sqlAH As String = " update [Arbeitshilfen] set [letzteAenderung_AH] = getdate(),
[letzteAenderung] =getdate(), [letzteAenderungVon]=@Name where ID=@ID"
            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = SQLConnection
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = sqlAH
                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@ID", ID)
                SQLCommand.Parameters.AddWithValue("@Name", _geöffnetVonBenutzer.Kuerzel)

                Try
                    SQLCommand.ExecuteScalar()

                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3635z).")
                    My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using

            ' Runs on the same open connection after all the other writes.
            generateAH285(SQLConnection, _angemeldeterBenutzer)
        End Using
    End Sub

    ''' <summary>
    ''' Creates the 3.4.2 table row for one item when none exists, with only the four after-control
    ''' ratings filled in. Ratings without control are -1, flags False, texts "" and Ausgewertet 0.
    ''' The client comes from the opening user's last client, and ID_VORLAGE is stored as Id_Bilanz.
    ''' </summary>
    Public Sub Arbeitshilfe_speichereInhalt_342_2022_NEU(oconn As SqlConnection, ID_VORLAGE As Integer, ID_AH As Integer, Nachweis_NachKontrolle As Integer, Bewertung_NachKontrolle As Integer, Ausweis_NachKontrolle As Integer, IKS_NachKontrolle As Integer)


        Dim Betrag As String
        Dim Prozent As String
        Dim PrueffeldRA As Boolean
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
        Dim Ausgewertet As Integer
        Dim PHdokumentiert_Ja As Boolean
        Dim PHdokumentiert_Nein As Boolean
        Dim Bemerkung As String


        Dim userid = String.Empty

        PrueffeldRA = False
        STD_S0 = False
        STD_S1 = False
        STD_Nachweis = -1
        STD_Bewertung = -1
        STD_Ausweis = -1
        STD_IKS = -1
        Betrag = ""
        Prozent = ""
        Anpassung_Nachweis = False
        Anpassung_Bewertung = False
        Anpassung_Ausweis = False
        Anpassung_IKS = False
        Ausgewertet = 0
        PHdokumentiert_Ja = False
        PHdokumentiert_Nein = False
        Bemerkung = ""



        saveJAP342_2022(oconn,
                        _geöffnetVonBenutzer.lastMandantID,
                        ID_VORLAGE,
                        ID_AH,
                        Betrag,
                        Prozent,
                        PrueffeldRA,
                        Nachweis_NachKontrolle,
                        Bewertung_NachKontrolle,
                        Ausweis_NachKontrolle,
                        IKS_NachKontrolle,
                        STD_S0,
                        STD_S1,
                        STD_Nachweis,
                        STD_Bewertung,
                        STD_Ausweis,
                        STD_IKS,
                        Anpassung_Nachweis,
                        Anpassung_Bewertung,
                        Anpassung_Ausweis,
                        Anpassung_IKS,
                        Ausgewertet,
                        PHdokumentiert_Ja,
                        PHdokumentiert_Nein,
                        Bemerkung)

    End Sub
    ''' <summary>
    ''' Writes the whole row through SaveDocinDB_Arbeitshilfen, so unlike
    ''' UpdateDocinDB_Arbeitshilfen this clears review and QS and resets creator and logo.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern()

        SaveDocinDB_Arbeitshilfen()
    End Sub
    ''' <summary>
    ''' Saves the 3.4.2 strategy grid. An existing paper is updated; a new one with ID 0 first gets
    ''' its row from Save342inDB_Arbeitshilfen and is then saved through SaveDocinDB_Arbeitshilfen,
    ''' which also clears review and QS. Each selected row is then replaced by a delete and an insert.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern_342_2022(Zeilen As List(Of Integer), view As BandedGridView)


        If _ID > 0 Then
            UpdateDocinDB_Arbeitshilfen()
        Else
            ' The new ID is kept in _ID before SaveDocinDB_Arbeitshilfen runs, because that method
            ' updates WHERE ID = _ID and would otherwise match no row.
            _ID = Save342inDB_Arbeitshilfen()
            SaveDocinDB_Arbeitshilfen()
        End If

        Dim Betrag As String
        Dim Prozent As String
        Dim PrueffeldRA As Boolean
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
        Dim Ausgewertet As Integer
        Dim PHdokumentiert_Ja As Boolean
        Dim PHdokumentiert_Nein As Boolean
        Dim Bemerkung As String


        Dim userid = String.Empty

        Using SQLConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SQLConnection.Open()

            For Each Zeile In Zeilen

                ' Per-row defaults: -1 for each unset rating and False for each flag, so a blank
                ' cell does not inherit the previous row's value.
                PrueffeldRA = False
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

                Dim ID_VORLAGE As Integer
                ID_VORLAGE = view.GetRowCellValue(Zeile, "ID_VORLAGE").ToString
                Betrag = view.GetRowCellValue(Zeile, "Betrag").ToString
                Prozent = view.GetRowCellValue(Zeile, "Prozent").ToString


                Anpassung_Nachweis = False
                Anpassung_Bewertung = False
                Anpassung_Ausweis = False
                Anpassung_IKS = False
                Ausgewertet = 0
                PHdokumentiert_Ja = False
                PHdokumentiert_Nein = False
                ' Blank cells keep their defaults; other text is converted implicitly, "2" to 2 or
                ' "True" to True, and text that does not convert raises an InvalidCastException
                ' outside any Try.
                If view.GetRowCellValue(Zeile, "Nachweis_NachKontrolle").ToString.Length <> 0 Then
                    Nachweis_NachKontrolle = view.GetRowCellValue(Zeile, "Nachweis_NachKontrolle").ToString
                End If
                If view.GetRowCellValue(Zeile, "Bewertung_NachKontrolle").ToString.Length <> 0 Then
                    Bewertung_NachKontrolle = view.GetRowCellValue(Zeile, "Bewertung_NachKontrolle").ToString
                End If
                If view.GetRowCellValue(Zeile, "Ausweis_NachKontrolle").ToString.Length <> 0 Then
                    Ausweis_NachKontrolle = view.GetRowCellValue(Zeile, "Ausweis_NachKontrolle").ToString
                End If
                If view.GetRowCellValue(Zeile, "IKS_NachKontrolle").ToString.Length <> 0 Then
                    IKS_NachKontrolle = view.GetRowCellValue(Zeile, "IKS_NachKontrolle").ToString
                End If
                If view.GetRowCellValue(Zeile, "STD_S0").ToString.Length <> 0 Then
                    STD_S0 = view.GetRowCellValue(Zeile, "STD_S0").ToString
                End If
                If view.GetRowCellValue(Zeile, "STD_S1").ToString.Length <> 0 Then
                    STD_S1 = view.GetRowCellValue(Zeile, "STD_S1").ToString
                End If
                If view.GetRowCellValue(Zeile, "STD_Nachweis").ToString.Length <> 0 Then
                    STD_Nachweis = view.GetRowCellValue(Zeile, "STD_Nachweis").ToString
                End If
                If view.GetRowCellValue(Zeile, "STD_Bewertung").ToString.Length <> 0 Then
                    STD_Bewertung = view.GetRowCellValue(Zeile, "STD_Bewertung").ToString
                End If
                If view.GetRowCellValue(Zeile, "STD_Ausweis").ToString.Length <> 0 Then
                    STD_Ausweis = view.GetRowCellValue(Zeile, "STD_Ausweis").ToString
                End If
                If view.GetRowCellValue(Zeile, "STD_IKS").ToString.Length <> 0 Then
                    STD_IKS = view.GetRowCellValue(Zeile, "STD_IKS").ToString
                End If
                If view.GetRowCellValue(Zeile, "Anpassung_Nachweis").ToString.Length <> 0 Then
                    Anpassung_Nachweis = view.GetRowCellValue(Zeile, "Anpassung_Nachweis").ToString
                End If
                If view.GetRowCellValue(Zeile, "Anpassung_Bewertung").ToString.Length <> 0 Then
                    Anpassung_Bewertung = view.GetRowCellValue(Zeile, "Anpassung_Bewertung").ToString
                End If
                If view.GetRowCellValue(Zeile, "Anpassung_Ausweis").ToString.Length <> 0 Then
                    Anpassung_Ausweis = view.GetRowCellValue(Zeile, "Anpassung_Ausweis").ToString
                End If
                If view.GetRowCellValue(Zeile, "Anpassung_IKS").ToString.Length <> 0 Then
                    Anpassung_IKS = view.GetRowCellValue(Zeile, "Anpassung_IKS").ToString
                End If
                If view.GetRowCellValue(Zeile, "Ausgewertet").ToString.Length <> 0 Then
                    Ausgewertet = view.GetRowCellValue(Zeile, "Ausgewertet").ToString
                End If
                If view.GetRowCellValue(Zeile, "PHdokumentiert_Ja").ToString.Length <> 0 Then
                    PHdokumentiert_Ja = view.GetRowCellValue(Zeile, "PHdokumentiert_Ja").ToString
                End If
                If view.GetRowCellValue(Zeile, "PHdokumentiert_Nein").ToString.Length <> 0 Then
                    PHdokumentiert_Nein = view.GetRowCellValue(Zeile, "PHdokumentiert_Nein").ToString
                End If
                Bemerkung = view.GetRowCellValue(Zeile, "Bemerkung").ToString

                ' PrueffeldRA is not read from the grid and goes in as False for every row.
                saveJAP342_2022(SQLConnection,
                                _geöffnetVonBenutzer.lastMandantID,
                                ID_VORLAGE,
                                _ID,
                                Betrag,
                                Prozent,
                                PrueffeldRA,
                                Nachweis_NachKontrolle,
                                Bewertung_NachKontrolle,
                                Ausweis_NachKontrolle,
                                IKS_NachKontrolle,
                                STD_S0,
                                STD_S1,
                                STD_Nachweis,
                                STD_Bewertung,
                                STD_Ausweis,
                                STD_IKS,
                                Anpassung_Nachweis,
                                Anpassung_Bewertung,
                                Anpassung_Ausweis,
                                Anpassung_IKS,
                                Ausgewertet,
                                PHdokumentiert_Ja,
                                PHdokumentiert_Nein,
                                Bemerkung)
            Next

            SQLConnection.Close()
        End Using

    End Sub
    ''' <summary>
    ''' Stores the four after-control ratings of one item in the 3.4.2 table. An existing row of
    ''' this item, client and paper gets only those four columns updated, and its other columns stay
    ''' as they are. Otherwise a full row with neutral values is created.
    ''' </summary>
    Private Sub saveJAP342_2022_Risiko(oconn As SqlConnection, ID_Bilanz As Integer, ID_AH As Integer, Nachweis_NachKontrolle As Integer, Bewertung_NachKontrolle As Integer, Ausweis_NachKontrolle As Integer, IKS_NachKontrolle As Integer)

        Dim updateOK As Boolean = False
        Dim userid = String.Empty
        Dim sql As String

        sql = "select count([ID]) from [JAP_Pruefungsstrategie_Tabelle_AH] where ID_BILANZ =@ID_BILANZ and ID_Mandant = @ID_Mandant and id_AH =@id_AH"

        Dim sql1 As String = "Update [JAP_Pruefungsstrategie_Tabelle_AH] set [Nachweis_NachKontrolle] = @Nachweis_NachKontrolle
                                              ,[Bewertung_NachKontrolle] = @Bewertung_NachKontrolle
                                              ,[Ausweis_NachKontrolle] = @Ausweis_NachKontrolle
                                              ,[IKS_NachKontrolle] = @IKS_NachKontrolle where ID_BILANZ =@ID_BILANZ and id_AH =@id_AH"


        Using SQLCommand As New SqlClient.SqlCommand
            SQLCommand.Connection = oconn
            SQLCommand.CommandType = CommandType.Text
            SQLCommand.CommandText = sql
            SQLCommand.Parameters.Clear()
            SQLCommand.Parameters.AddWithValue("@Id_Bilanz", ID_Bilanz)
            SQLCommand.Parameters.AddWithValue("@Id_Mandant", _ID_Mandant)
            SQLCommand.Parameters.AddWithValue("@Id_AH", ID_AH)
            Try
                ' A failed count leaves updateOK False, so the insert path runs. Its delete-first
                ' step prevents a second row for the same item and paper.
                If CInt(SQLCommand.ExecuteScalar) > 0 Then
                    updateOK = True
                End If

            Catch ex As Exception
                MsgBox("Fehler beim Update. (Code AH1876z).")
                My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH1876z, " & ex.Message & ")", TraceEventType.Error)

            End Try

        End Using
        If updateOK Then
            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = oconn
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = sql1
                SQLCommand.Parameters.Clear()

                SQLCommand.Parameters.AddWithValue("@Id_Bilanz", ID_Bilanz)
                SQLCommand.Parameters.AddWithValue("@Id_AH", ID_AH)
                SQLCommand.Parameters.AddWithValue("@Nachweis_NachKontrolle", Nachweis_NachKontrolle)
                SQLCommand.Parameters.AddWithValue("@Bewertung_NachKontrolle", Bewertung_NachKontrolle)
                SQLCommand.Parameters.AddWithValue("@Ausweis_NachKontrolle", Ausweis_NachKontrolle)
                SQLCommand.Parameters.AddWithValue("@IKS_NachKontrolle", IKS_NachKontrolle)

                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Update. (Code AH1876z).")
                    My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH1876z, " & ex.Message & ")", TraceEventType.Error)

                End Try
            End Using

        Else
            Arbeitshilfe_speichereInhalt_342_2022_NEU(oconn, ID_Bilanz, ID_AH, Nachweis_NachKontrolle, Bewertung_NachKontrolle, Ausweis_NachKontrolle, IKS_NachKontrolle)
        End If

    End Sub
    ''' <summary>
    ''' Replaces the 3.4.2 table row of one item and paper: the old row is deleted by ID_BILANZ and
    ''' id_AH, then the new one is inserted. The two statements run separately, so a failed insert
    ''' leaves the item without a row until the next save.
    ''' </summary>
    Private Sub saveJAP342_2022(oconn As SqlConnection, ID_Mandant As Integer, ID_Vorlage As Integer, ID_AH As Integer, Betrag As String, Prozent As String, PrueffeldRA As Boolean, Nachweis_NachKontrolle As Integer, Bewertung_NachKontrolle As Integer, Ausweis_NachKontrolle As Integer, IKS_NachKontrolle As Integer, STD_S0 As Boolean, STD_S1 As Boolean, STD_Nachweis As Integer, STD_Bewertung As Integer, STD_Ausweis As Integer, STD_IKS As Integer, Anpassung_Nachweis As Boolean, Anpassung_Bewertung As Boolean, Anpassung_Ausweis As Boolean, Anpassung_IKS As Boolean, Ausgewertet As Integer, PHdokumentiert_Ja As Boolean, PHdokumentiert_Nein As Boolean, Bemerkung As String)

        Dim sql1 As String = "delete from [JAP_Pruefungsstrategie_Tabelle_AH] where ID_BILANZ ={0} and id_AH ={1}"

        Dim sql As String = " insert into [JAP_Pruefungsstrategie_Tabelle_AH] (
      [Id_Mandant]
      ,[Id_Bilanz]
      ,[Id_AH]
      ,[Betrag]
      ,[Prozent]
      ,[PHdokumentiert_Ja]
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
      ,@PHdokumentiert_Ja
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

        Using SQLCommand As New SqlClient.SqlCommand
            SQLCommand.Connection = oconn
            SQLCommand.CommandType = CommandType.Text
            ' Both values are Integers, so only numbers reach the statement text.
            SQLCommand.CommandText = String.Format(sql1, ID_Vorlage, ID_AH)
            Try
                SQLCommand.ExecuteNonQuery()

            Catch ex As Exception
                MsgBox("Fehler beim Löschen (Code AH3645z).")
                My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
            End Try

        End Using


        Using SQLCommand As New SqlClient.SqlCommand
            SQLCommand.Connection = oconn
            SQLCommand.CommandType = CommandType.Text
            SQLCommand.CommandText = sql

            SQLCommand.Parameters.AddWithValue("@ID_Mandant", ID_Mandant)
            SQLCommand.Parameters.AddWithValue("@Id_Bilanz", ID_Vorlage)
            SQLCommand.Parameters.AddWithValue("@Id_AH", ID_AH)
            SQLCommand.Parameters.AddWithValue("@Betrag", Betrag)
            SQLCommand.Parameters.AddWithValue("@Prozent", Prozent)
            SQLCommand.Parameters.AddWithValue("@PHdokumentiert_Ja", PHdokumentiert_Ja)
            SQLCommand.Parameters.AddWithValue("@Nachweis_NachKontrolle", Nachweis_NachKontrolle)
            SQLCommand.Parameters.AddWithValue("@Bewertung_NachKontrolle", Bewertung_NachKontrolle)
            SQLCommand.Parameters.AddWithValue("@Ausweis_NachKontrolle", Ausweis_NachKontrolle)
            SQLCommand.Parameters.AddWithValue("@IKS_NachKontrolle", IKS_NachKontrolle)
            SQLCommand.Parameters.AddWithValue("@STD_S0", STD_S0)
            SQLCommand.Parameters.AddWithValue("@STD_S1", STD_S1)
            SQLCommand.Parameters.AddWithValue("@STD_Nachweis", STD_Nachweis)
            SQLCommand.Parameters.AddWithValue("@STD_Bewertung", STD_Bewertung)
            SQLCommand.Parameters.AddWithValue("@STD_Ausweis", STD_Ausweis)
            SQLCommand.Parameters.AddWithValue("@STD_IKS", STD_IKS)
            SQLCommand.Parameters.AddWithValue("@Anpassung_Nachweis", Anpassung_Nachweis)
            SQLCommand.Parameters.AddWithValue("@Anpassung_Bewertung", Anpassung_Bewertung)
            SQLCommand.Parameters.AddWithValue("@Anpassung_Ausweis", Anpassung_Ausweis)
            SQLCommand.Parameters.AddWithValue("@Anpassung_IKS", Anpassung_IKS)
            SQLCommand.Parameters.AddWithValue("@Ausgewertet", Ausgewertet)
            SQLCommand.Parameters.AddWithValue("@Bemerkung", Bemerkung)
            SQLCommand.Parameters.AddWithValue("@PHdokumentiert_Nein", PHdokumentiert_Nein)
            Try
                SQLCommand.ExecuteNonQuery()

            Catch ex As Exception
                MsgBox("Fehler beim Speichern (Code AH3645z).")
                My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645z, " & ex.Message & ")", TraceEventType.Error)
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' For each ticked column from "1" to "11", creates a 2_8_2_&lt;n&gt; paper named after that
    ''' column's caption with line breaks and hyphens removed, e.g. "Umsatz-", CR LF, "erlöse"
    ''' becomes "Umsatzerlöse". If any column is ticked, the 2.8.5 paper is ensured as well. The
    ''' method opens its own connection on each call, i.e. once per grid row.
    ''' </summary>
    Private Sub generateRisiken2811(int_1 As Boolean, int_2 As Boolean, int_3 As Boolean, int_4 As Boolean, int_5 As Boolean, int_6 As Boolean, int_7 As Boolean, int_8 As Boolean, int_9 As Boolean, int_10 As Boolean, int_11 As Boolean, view As BandedGridView)

        Using myconn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myconn.Open()
            If int_1 Then
                generateAH2811(myconn, "1", view.Columns.ColumnByFieldName("1").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_2 Then
                generateAH2811(myconn, "2", view.Columns.ColumnByFieldName("2").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_3 Then
                generateAH2811(myconn, "3", view.Columns.ColumnByFieldName("3").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_4 Then
                generateAH2811(myconn, "4", view.Columns.ColumnByFieldName("4").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_5 Then
                generateAH2811(myconn, "5", view.Columns.ColumnByFieldName("5").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_6 Then
                generateAH2811(myconn, "6", view.Columns.ColumnByFieldName("6").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_7 Then
                generateAH2811(myconn, "7", view.Columns.ColumnByFieldName("7").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_8 Then
                generateAH2811(myconn, "8", view.Columns.ColumnByFieldName("8").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_9 Then
                generateAH2811(myconn, "9", view.Columns.ColumnByFieldName("9").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_10 Then
                generateAH2811(myconn, "10", view.Columns.ColumnByFieldName("10").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            If int_11 Then
                generateAH2811(myconn, "11", view.Columns.ColumnByFieldName("11").Caption.Replace(vbNewLine, "").Replace("-", ""), _angemeldeterBenutzer)
            End If
            ' Or evaluates all eleven flags. One ticked column is enough to create the 2.8.5
            ' paper.
            If int_1 Or int_2 Or int_3 Or int_4 Or int_5 Or int_6 Or int_7 Or int_8 Or int_9 Or int_10 Or int_11 Then
                generateAH285(myconn, _angemeldeterBenutzer)
            End If
            myconn.Close()
        End Using

    End Sub
    Private Sub generateAH2841(Dateiname As String, myIndex As String, ID As Integer)
        'erstelle die AH 2.8.4.1 bzw. x 
        Dim newRight = 0
        Dim sql As String = "INSERT INTO [dbo].[Arbeitshilfen]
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

        Using myconn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myconn.Open()
            Using SQLCommand As New SqlClient.SqlCommand

                SQLCommand.Connection = myconn
                SQLCommand.CommandType = CommandType.Text

                SQLCommand.CommandText = sql
                SQLCommand.Parameters.AddWithValue("@Dateiname", "Risiken auf der Abschlussebene und Begründung  - " & Dateiname)
                SQLCommand.Parameters.AddWithValue("@Modul", _Modul)
                SQLCommand.Parameters.AddWithValue("@Art", _Art)
                SQLCommand.Parameters.AddWithValue("@Document_Index", myIndex)
                SQLCommand.Parameters.AddWithValue("@Endung", _Endung)
                SQLCommand.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                SQLCommand.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                SQLCommand.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                SQLCommand.Parameters.AddWithValue("@VersionUp", _VersionUp)
                SQLCommand.Parameters.AddWithValue("@VersionLo", _VersionLo)
                SQLCommand.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
                SQLCommand.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
                SQLCommand.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                SQLCommand.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                End If
                SQLCommand.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    SQLCommand.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    'User wurde gesetzt
                    SQLCommand.Parameters.AddWithValue("@QSAm", _QSAm)
                End If
                SQLCommand.Parameters.AddWithValue("@QSVon", _QSVon)
                SQLCommand.Parameters.AddWithValue("@Logo", _angemeldeterBenutzer.StdLogoID)
                SQLCommand.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
                SQLCommand.Parameters.AddWithValue("@Erstelltam", Date.Now)
                SQLCommand.Parameters.AddWithValue("@gesperrt", 0)
                SQLCommand.Parameters.AddWithValue("@gesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Kommentar", _Kommentar)
                SQLCommand.Parameters.AddWithValue("@inPapierkorb", 0)
                SQLCommand.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
                SQLCommand.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                SQLCommand.Parameters.AddWithValue("@aktiv", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@AHgesperrtVon", "")
                SQLCommand.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                SQLCommand.Parameters.AddWithValue("@prozent", 33)
                SQLCommand.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")
                SQLCommand.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(myIndex, Dateiname))
                Try
                    SQLCommand.ExecuteNonQuery()

                    'Jetzt noch die ACH 2.8.4.1 bzw. 2.8.4.x beschreiben
                    SQLCommand.CommandText = "Select @@IDENTITY"

                    ' The new ID is taken on the same connection right after the insert, because
                    ' @@IDENTITY is per session. Once set, it also makes setzeIndex2841 run below,
                    ' even if one of the later steps in this Try fails.
                    newRight = SQLCommand.ExecuteScalar

                    ' Daten comes from the template row with the highest VersionUp for 2_8_4_1.
                    ' Without such a template the subquery yields NULL, and the new paper stays a
                    ' report without content.
                    SQLCommand.CommandText = "Update [dbo].[Arbeitshilfen] set Daten = (select daten from  BILMOG_JAP_Handbuch where Document_Index = '2_8_4_1' and VersionUp = (select max(VersionUp) from BILMOG_JAP_Handbuch where Document_Index = '2_8_4_1')) where ID = @ID"
                    SQLCommand.Parameters.Clear()
                    SQLCommand.Parameters.AddWithValue("@ID", newRight)
                    SQLCommand.ExecuteNonQuery()

                    SQLCommand.CommandText = "Update [dbo].[JAP_Pruefungsstrategie_Risiken_Tabelle_AH] set [ID_AH_Ausgewertet] = @ID_AUSGEWERTET Where [Id_Risiken]=@ID and ID_AH=@ID_AH"
                    SQLCommand.Parameters.Clear()
                    SQLCommand.Parameters.AddWithValue("@ID_AUSGEWERTET", newRight)
                    SQLCommand.Parameters.AddWithValue("@ID", ID)
                    SQLCommand.Parameters.AddWithValue("@ID_AH", _ID)
                    SQLCommand.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern von 2.8.4.x (Code AH284x).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern von 2.8.4.x (Code AH284x, " & ex.Message & ")", TraceEventType.Error)

                End Try

            End Using
            myconn.Close()
        End Using

        ' Runs after the connection is closed and only when a new row was created. myIndex such as
        ' "2_8_4_3" becomes "2.8.4.3." in the document.
        If newRight > 0 Then
            setzeIndex2841(myIndex, newRight)
        End If


    End Sub
    ''' <summary>
    ''' Replaces the risk row of one template ID and paper: delete, then insert with the
    ''' description, the Prüffeld flag, the eleven checkbox values in columns [1] to [11], and the
    ''' evaluated paper's ID. The two statements run separately, so a failed insert leaves no row.
    ''' </summary>
    Private Sub saveRisiken2811(ID_Mandant As Integer, Id_Risiken As Integer, Id_AH As Integer, Beschreibung As String, PrueffeldFehlerrisiken As Boolean, int_1 As Boolean, int_2 As Boolean, int_3 As Boolean, int_4 As Boolean, int_5 As Boolean, int_6 As Boolean, int_7 As Boolean, int_8 As Boolean, int_9 As Boolean, int_10 As Boolean, int_11 As Boolean, ID_AH_Ausgewertet As Integer)

        ' Both values are Integers, so String.Format only puts numbers into the statement.
        Dim sql As String = "delete from [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] where ID_Risiken={0} And id_AH ={1}"

        Dim sqlRS As String = " insert into [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] (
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

        Using myconn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            myconn.Open()
            Using SQLCommand As New SqlClient.SqlCommand

                SQLCommand.Connection = myconn
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = String.Format(sql, Id_Risiken, Id_AH)

                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3645y).")
                    My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645y, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using

            Using SQLCommand As New SqlClient.SqlCommand
                SQLCommand.Connection = myconn
                SQLCommand.CommandType = CommandType.Text
                SQLCommand.CommandText = sqlRS
                SQLCommand.Parameters.AddWithValue("@ID_Mandant", ID_Mandant)
                SQLCommand.Parameters.AddWithValue("@Id_Risiken", Id_Risiken)
                SQLCommand.Parameters.AddWithValue("@Id_AH", Id_AH)
                SQLCommand.Parameters.AddWithValue("@Beschreibung", Beschreibung)
                SQLCommand.Parameters.AddWithValue("@PrueffeldFehlerrisiken", PrueffeldFehlerrisiken)
                SQLCommand.Parameters.AddWithValue("@1", int_1)
                SQLCommand.Parameters.AddWithValue("@2", int_2)
                SQLCommand.Parameters.AddWithValue("@3", int_3)
                SQLCommand.Parameters.AddWithValue("@4", int_4)
                SQLCommand.Parameters.AddWithValue("@5", int_5)
                SQLCommand.Parameters.AddWithValue("@6", int_6)
                SQLCommand.Parameters.AddWithValue("@7", int_7)
                SQLCommand.Parameters.AddWithValue("@8", int_8)
                SQLCommand.Parameters.AddWithValue("@9", int_9)
                SQLCommand.Parameters.AddWithValue("@10", int_10)
                SQLCommand.Parameters.AddWithValue("@11", int_11)
                SQLCommand.Parameters.AddWithValue("@ID_AH_Ausgewertet", ID_AH_Ausgewertet)
                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3645).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3645, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
        End Using

    End Sub
    ''' <summary>
    ''' Reads one Arbeitshilfen row by ID into the fields, then looks up the logo name. The reader
    ''' accesses columns by position, so the SELECT list and the ordinals below must stay in step;
    ''' inserting a column shifts every later ordinal. An unknown ID yields no row and leaves all
    ''' fields at their defaults without a message.
    ''' </summary>
    Private Sub ladeDatei(ArbeitspapierID As String)

        Dim conn As String = My.Settings.TELTANOR_ConnectionString

        Dim sql As String = "SELECT [ID]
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


            Using SQLConnection As New SqlConnection(conn)
                SQLConnection.Open()

                Using SQLCommand As New SqlClient.SqlCommand(sql, SQLConnection)
                    SQLCommand.Parameters.Clear()
                    ' The string ID is converted to the Int parameter. A non-numeric value fails
                    ' when the command runs and ends in the Catch with message CAP514.
                    SQLCommand.Parameters.Add("@ID", SqlDbType.Int).Value = ArbeitspapierID

                    Dim myReader = SQLCommand.ExecuteReader
                    If myReader.HasRows Then
                        While myReader.Read
                            _ID = myReader.GetInt32(0)
                            ' NULL content is what marks a report. The update methods rely on this
                            ' to leave Daten out.
                            If myReader.IsDBNull(1) = True Then
                                _istReport = True
                            End If
                            _Daten = myReader.GetStream(1)
                            _Dateiname = RemoveInvalidChars(myReader.GetString(2))
                            _Modul = myReader.GetString(3)
                            _Art = myReader.GetString(4)
                            _Document_IndexDB = myReader.GetString(5)
                            _Endung = myReader.GetString(6)
                            If myReader.IsDBNull(7) = False Then
                                _GueltigAb = myReader.GetDateTime(7)
                            End If
                            If myReader.IsDBNull(8) = False Then
                                _GueltigBis = myReader.GetDateTime(8)
                            End If
                            If myReader.IsDBNull(9) = False Then
                                _Eingespielt = myReader.GetDateTime(9)
                            End If
                            If myReader.IsDBNull(10) = False Then
                                _VersionUp = myReader.GetInt32(10)
                            End If
                            If myReader.IsDBNull(11) = False Then
                                _VersionLo = myReader.GetInt32(11)
                            End If
                            ' Columns read without an IsDBNull check must not be NULL. A NULL
                            ' there raises an error that jumps to the Catch, and the fields read
                            ' before it keep their new values.
                            _ID_User = myReader.GetInt32(12)
                            _ID_Mandant = myReader.GetInt32(13)
                            _AbschlussJahr = myReader.GetString(14)
                            If myReader.IsDBNull(15) = False Then
                                _letzteAenderung = myReader.GetDateTime(15)
                            End If

                            ' wenn FreigabeAm gefüllt ist, dann Freigabevon füllen
                            If Not myReader.IsDBNull(16) Then
                                _FreigabeAM = myReader.GetDateTime(16)
                                _FreigabeVon = myReader.GetString(17)
                            End If
                            If Not myReader.IsDBNull(18) Then
                                _DurchgesehenAm = myReader.GetDateTime(18)
                                _DurchgesehenVon = myReader.GetString(19)
                            End If
                            If Not myReader.IsDBNull(20) Then
                                _QSAm = myReader.GetDateTime(20)
                                _QSVon = myReader.GetString(21)
                            End If
                            _LogoID = myReader.GetInt32(22)
                            ' The creator and lock pairs are guarded by their date columns (24 and
                            ' 27), even though the name column comes first in the SELECT.
                            If Not myReader.IsDBNull(24) Then
                                _Erstelltvon = myReader.GetString(23)
                                _ErstelltAm = myReader.GetDateTime(24)
                            End If
                            _gesperrt = myReader.GetBoolean(25)
                            If Not myReader.IsDBNull(27) Then
                                _gesperrtVon = myReader.GetString(26)
                                _gesperrtAm = myReader.GetDateTime(27)
                            End If
                            If Not myReader.IsDBNull(28) Then
                                _Kommentar = myReader.GetString(28)
                            End If
                            If Not myReader.IsDBNull(29) Then _letzteAenderungVon = myReader.GetString(29)
                            _inPapierkorb = myReader.GetBoolean(30)
                            'Zusatz
                            If Not myReader.IsDBNull(31) Then _Zusatz = myReader.GetString(31)
                            If Not myReader.IsDBNull(32) Then _CheckSumme = myReader.GetString(32)
                            If Not myReader.IsDBNull(33) Then _aktiv = myReader.GetDateTime(33)

                            If Not myReader.IsDBNull(34) Then
                                _AHgesperrtAm = myReader.GetDateTime(34)
                                _AHgesperrtVon = myReader.GetString(35)
                            End If
                            If Not myReader.IsDBNull(36) Then _ausHandbuchJahr = myReader.GetString(36)
                            If Not myReader.IsDBNull(37) Then _letzteAenderung_AH = myReader.GetDateTime(37)
                            ' _prozent is reset before the read, so a NULL column gives 0 rather
                            ' than a value left from an earlier load.
                            _prozent = 0
                            If Not myReader.IsDBNull(38) Then _prozent = myReader.GetInt32(38)
                            _GroupCaptionName = myReader.GetString(39)
                            _Sortindex = myReader.GetString(40)
                            'gekürztes Handbuch? Bspw. bei JAE;
                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Microsoft.VisualBasic.Right(_Document_IndexDB.Replace("_", "."), _Document_IndexDB.Length - 2).Replace("..", " ")
                            Else
                                _Document_Index = _Document_IndexDB.Replace("_", ".").Replace("..", " ")
                            End If

                            ' Endung is compared upper-cased and without a dot, so "docx" and
                            ' "DOCX" both give Word. A stored value with a leading dot falls
                            ' through to Sonstiges.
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


                        End While

                    End If

                    myReader.Close()

                End Using


                'Welches Logo?
                If IsNumeric(_LogoID) Then

                    sql = "select Logoname from Logo where ID=@ID"

                    Using SQLCommand As New SqlClient.SqlCommand(sql, SQLConnection)
                        SQLCommand.Parameters.Clear()
                        SQLCommand.Parameters.Add("@ID", SqlDbType.Int).Value = _LogoID

                        _Logoname = SQLCommand.ExecuteScalar
                    End Using

                End If

                SQLConnection.Close()
            End Using


        Catch ex As Exception
            MsgBox("Fehler beim Lesen des AP (CAP514)")
            My.Application.Log.WriteEntry("Fehler beim Lesen des AP (CAP514, " & ex.Message & ")", TraceEventType.Error)

        End Try

    End Sub

    ''' <summary>
    ''' _Daten is rewound first, so every write from the same instance copies the whole content.
    ''' This overload also closes the caller's stream.
    ''' </summary>
    Public Sub schreibeDatei(fs As FileStream)
        'Streamy an das Dateisystem
        _Daten.Position = 0
        ' CopyTo starts at the rewound position and copies to the end of _Daten, so the file
        ' receives the whole content.
        _Daten.CopyTo(fs)
        fs.Close()
    End Sub
    ''' <summary>
    ''' Writes _Daten to the given path after passing it through RemoveInvalidChars. Unlike the
    ''' parameterless overload, this one does not change _DateiPfad.
    ''' </summary>
    Public Sub schreibeDatei(PfadName As String)
        'Streamy an das Dateisystem
        If System.IO.File.Exists(RemoveInvalidChars(PfadName)) Then
            ' The old file is deleted first because FileMode.OpenOrCreate does not truncate.
            ' Without the delete, a shorter new content would leave the old file's trailing bytes
            ' in place.
            System.IO.File.Delete(RemoveInvalidChars(PfadName))
        End If
        Dim fs As New FileStream(RemoveInvalidChars(PfadName), FileMode.OpenOrCreate, FileAccess.Write)
        _Daten.Position = 0
        _Daten.CopyTo(fs)
        fs.Close()
    End Sub
    ''' <summary>
    ''' Tries three times to delete _DateiPfad, each attempt after a two-second pause, so it blocks
    ''' the calling thread for up to six seconds. Exit For only follows a successful delete, so a
    ''' file that does not exist also costs the full six seconds. Errors such as a file still held
    ''' open are swallowed, and the file may remain.
    ''' </summary>
    Public Sub löscheDatei()
        For i = 1 To 3 Step 1
            Threading.Thread.Sleep(2000)
            Try


                If System.IO.File.Exists(_DateiPfad) Then
                    System.IO.File.Delete(_DateiPfad)
                    Exit For
                End If

            Catch ex As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' The temp file is &lt;random&gt;\&lt;Dateiname&gt;.&lt;Endung&gt; in QSSUSERpathTemp,
    ''' e.g. k3j2h1g0.q9w\Bericht.docx, so Word reports it as Pfad\Dateiname.Datei_ext. The random
    ''' folder keeps two copies of the same paper apart. Endung is appended after a dot, so it must
    ''' be stored without one.
    ''' </summary>
    Public Sub schreibeDatei()
        'Streamy an das Dateisystem
        'Zufallsgenerator
        _RandomFileName = System.IO.Path.GetRandomFileName
        System.IO.Directory.CreateDirectory(QSSUSERpathTemp & "\" & _RandomFileName)
        Dim neueDatei As String = _RandomFileName & "\" & RemoveInvalidChars(_Dateiname) & "." & _Endung
        _DateiPfad = QSSUSERpathTemp & "\" & neueDatei
        If System.IO.File.Exists(_DateiPfad) Then
            System.IO.File.Delete(_DateiPfad)
        End If
        ' Closing the stream in Finally releases the file even when copying fails, so löscheDatei
        ' or a later write can still remove or replace it.
        Dim fs As New FileStream(_DateiPfad, FileMode.OpenOrCreate, FileAccess.Write)
        Try
            _Daten.Position = 0
            _Daten.CopyTo(fs)

        Finally
            fs.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Withdraws the approval of row AHID: FreigabeVon becomes "", FreigabeAM NULL and progress 33,
    ''' and the change is stamped with the given initials and the local time.
    ''' </summary>
    Public Shared Sub setFreigabeEntfernen(AHID As Integer, AngemeldeterUserKuerzel As String)

        Dim conn As String = My.Settings.TELTANOR_ConnectionString

        Dim sql As String = "Update [Arbeitshilfen] set Freigabevon =@1,FreigabeAM=@2,letzteAenderungVon=@3,letzteAenderung=@4,letzteAenderung_AH=@5,prozent=@6 Where id = @ID"

        Using SQLConnection As New SqlConnection(conn)
            SQLConnection.Open()

            Using SQLCommand As New SqlClient.SqlCommand(sql, SQLConnection)

                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@ID", AHID)
                SQLCommand.Parameters.AddWithValue("@1", "")
                SQLCommand.Parameters.AddWithValue("@2", DBNull.Value)
                SQLCommand.Parameters.AddWithValue("@3", AngemeldeterUserKuerzel)
                SQLCommand.Parameters.AddWithValue("@4", Date.Now)
                SQLCommand.Parameters.AddWithValue("@5", Date.Now)
                SQLCommand.Parameters.AddWithValue("@6", 33)
                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Setzen Fertig-Flag (Code UA3073).")
                    My.Application.Log.WriteEntry("Fehler  beim Setzen Fertig-Flag  (Code UA3073, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using
            SQLConnection.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Approves row AHID with the given initials and the local time, and sets progress to 100. It
    ''' runs the same statement as setFreigabeEntfernen with different values.
    ''' </summary>
    Public Shared Sub setFreigabe(AHID As Integer, AngemeldeterUserKuerzel As String)

        Dim conn As String = My.Settings.TELTANOR_ConnectionString

        Dim sql As String = "Update [Arbeitshilfen] set Freigabevon =@1,FreigabeAM=@2,letzteAenderungVon=@3,letzteAenderung=@4,letzteAenderung_AH=@5,prozent=@6 Where id = @ID"

        Using SQLConnection As New SqlConnection(conn)
            SQLConnection.Open()

            Using SQLCommand As New SqlClient.SqlCommand(sql, SQLConnection)

                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@ID", AHID)
                SQLCommand.Parameters.AddWithValue("@1", AngemeldeterUserKuerzel)
                SQLCommand.Parameters.AddWithValue("@2", Date.Now)
                SQLCommand.Parameters.AddWithValue("@3", AngemeldeterUserKuerzel)
                SQLCommand.Parameters.AddWithValue("@4", Date.Now)
                SQLCommand.Parameters.AddWithValue("@5", Date.Now)
                SQLCommand.Parameters.AddWithValue("@6", 100)
                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Setzen Fertig-Flag (Code UA3073).")
                    My.Application.Log.WriteEntry("Fehler  beim Setzen Fertig-Flag  (Code UA3073, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using
            SQLConnection.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Records the review of row AHID with the given initials and time, and touches only
    ''' letzteAenderung_AH among the change stamps. letzteAenderung and the header line built from
    ''' it stay as they were. A later SaveDocinDB_Arbeitshilfen or UpdateDocinDB_Arbeitshilfen on a
    ''' freshly loaded paper writes its loaded review values back, but SaveDocinDB_Arbeitshilfen
    ''' clears them first.
    ''' </summary>
    Public Shared Sub setDurchgesehen(AHID As Integer, AngemeldeterUserKuerzel As String)

        Dim conn As String = My.Settings.TELTANOR_ConnectionString

        Dim sql As String = "Update [Arbeitshilfen] set Durchgesehenvon=@1,Durchgesehenam=@2,letzteAenderung_AH=@3 Where id = @ID"

        Using SQLConnection As New SqlConnection(conn)
            SQLConnection.Open()

            Using SQLCommand As New SqlClient.SqlCommand(sql, SQLConnection)
                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@ID", AHID)
                SQLCommand.Parameters.AddWithValue("@1", AngemeldeterUserKuerzel)
                SQLCommand.Parameters.AddWithValue("@2", Date.Now)
                SQLCommand.Parameters.AddWithValue("@3", Date.Now)
                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Setzen Fertig-Flag (Code UA3073).")
                    My.Application.Log.WriteEntry("Fehler  beim Setzen Fertig-Flag  (Code UA3073, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            SQLConnection.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Records the QS sign-off of row AHID like setDurchgesehen, in the QS columns and with its own
    ''' error code UA3120. As with the review, SaveDocinDB_Arbeitshilfen clears it again on the next
    ''' full save.
    ''' </summary>
    Public Shared Sub setQS(AHID As Integer, AngemeldeterUserKuerzel As String)

        Dim conn As String = My.Settings.TELTANOR_ConnectionString

        Dim sql As String = "Update [Arbeitshilfen] set QSvon =@1,QSam=@2,letzteAenderung_AH=@3 Where id = @ID"

        Using SQLConnection As New SqlConnection(conn)
            SQLConnection.Open()

            Using SQLCommand As New SqlClient.SqlCommand(sql, SQLConnection)
                SQLCommand.Parameters.Clear()
                SQLCommand.Parameters.AddWithValue("@ID", AHID)
                SQLCommand.Parameters.AddWithValue("@1", AngemeldeterUserKuerzel)
                SQLCommand.Parameters.AddWithValue("@2", Date.Now)
                SQLCommand.Parameters.AddWithValue("@3", Date.Now)

                Try
                    SQLCommand.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Setzen QS-Flag (Code UA3120).")
                    My.Application.Log.WriteEntry("Fehler  beim Setzen QS-Flag  (Code UA3120, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using
            SQLConnection.Close()
        End Using

    End Sub
End Class
