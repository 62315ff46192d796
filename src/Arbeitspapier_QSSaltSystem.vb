' Loads one [Arbeitshilfen] row into memory, writes its stored content out to files, fills header
' cells of an Excel sheet from it, and writes it back to the table in several ways. The
' constructor stores the user, and ladeDatei then reads the row, maps its columns to fields,
' derives the display index and the file kind, and looks up the logo name. A typical edit runs the
' parameterless schreibeDatei to a temp file, which sets _DateiPfad, and then an
' Arbeitshilfe_speichern overload reads that path back into bytes and updates the row by _ID.
' UpdateLastCheck sets the row's lock, and both update methods clear it again. Other members
' insert new rows (a copy of this one, or prepared 2.8.2, 2.8.3 and 3.4.2 rows) or set single
' sign-off columns, with count queries guarding against duplicates where shown.
Imports System.IO
Imports System.Data.SqlClient
''' <summary>
''' One row of [Arbeitshilfen]. The constructor loads it through the AltSystem connection. The save
''' methods write through My.Settings.TELTANOR_ConnectionString, except speichereINDBNEU, which uses
''' _TELTANORServer.ConnectionStringServer. The Shared set methods work on the database only and need no
''' instance.
''' </summary>
Public Class Arbeitspapier_QSSaltSystem
    ''' <summary>
    ''' Four states numbered 0 to 3 in declaration order, because no values are given.
    ''' </summary>
    Enum DateiStatus As Integer
        gespeichert
        geändert
        geschlossen
        geöffnet
    End Enum
    ''' <summary>
    ''' ladeDatei derives this kind from Endung. Any extension other than the Word, Excel and PDF
    ''' ones listed there maps to Sonstiges, so the numbers jump from 3 to 9.
    ''' </summary>
    Enum DateiArt
        Word = 1
        Excel = 2
        PDF = 3
        Sonstiges = 9
    End Enum


    Private _ID As Integer
    ''' <summary>
    ''' Content of the Daten column, as the stream taken from the reader in ladeDatei. The
    ''' schreibeDatei overloads rewind it and copy it out, and speichereINDBNEU passes it as the new
    ''' row's Daten.
    ''' </summary>
    Private _Daten As Stream
    Private _Dateiname As String
    Private _Modul As String
    Private _Art As String
    ''' <summary>
    ''' _Document_IndexDB holds the index as stored, with underscores, and every save writes it
    ''' back. _Document_Index is the dotted display form derived from it in ladeDatei, and no save
    ''' method writes it.
    ''' </summary>
    Private _Document_IndexDB As String
    Private _Document_Index As String
    Private _Endung As String
    Private _GueltigAb As Date
    Private _GueltigBis As Date
    Private _Eingespielt As Date
    Private _VersionUp As Integer
    Private _VersionLo As Integer
    Private _ID_User As Integer
    Private _ID_Mandant As Integer
    Private _AbschlussJahr As String
    Private _letzteAenderung As Date
    Private _FreigabeAM As Date
    Private _FreigabeVon As String
    Private _DurchgesehenAm As Date
    ''' <summary>
    ''' These names start as empty strings because the Excel header and the save methods test their
    ''' Length. A row without a sign-off leaves them empty, since ladeDatei only assigns them when
    ''' the date column has a value.
    ''' </summary>
    Private _DurchgesehenVon As String = ""
    Private _QSAm As Date
    Private _QSVon As String = ""
    Private _LogoID As Integer
    Private _Erstelltvon As String = ""
    Private _ErstelltAm As Date
    Private _gesperrt As Boolean
    Private _gesperrtVon As String = ""
    Private _gesperrtAm As Date
    Private _Kommentar As String = ""
    Private _letzteAenderungVon As String
    Private _inPapierkorb As Boolean
    Private _Zusatz As String
    Private _CheckSumme As String
    Private _aktiv As Date
    Private _AHgesperrtAm As Date
    Private _AHgesperrtVon As String = ""
    Private _ausHandbuchJahr As String = ""
    Private _letzteAenderung_AH As Date
    ''' <summary>
    ''' Percentage written to the prozent column by SaveDocinDB. ladeDatei sets it to 0 when the
    ''' column is NULL.
    ''' </summary>
    Private _prozent As Integer
    Private _GroupCaptionName As String = ""
    Private _Sortindex As String = ""
    Private _IstNeu As Boolean
    ''' <summary>
    ''' Local file whose bytes the update methods store. The parameterless schreibeDatei sets it, or
    ''' a caller sets it through DateiPfad.
    ''' </summary>
    Private _DateiPfad As String
    Private _Mandant_Name As String
    Private _meineDateiArt As DateiArt
    Private _Logoname As String
    Private _LetzteAenderungAM As DateTime
    ''' <summary>
    ''' Supplies two connection strings: the AltSystem one that ladeDatei reads from and the server
    ''' one that speichereINDBNEU inserts into. The other writes use My.Settings.
    ''' </summary>
    Private _TELTANORServer As ServerCheck
    ''' <summary>
    ''' The constructor points _myBenutzer, _angemeldeterBenutzer and _geöffnetVonBenutzer at the
    ''' same user. UpdateDocinDB and the generate helpers read _angemeldeterBenutzer, while
    ''' SaveDocinDB and Save342inDB_Arbeitshilfen read _geöffnetVonBenutzer and _geöffnetVon.
    ''' </summary>
    Private _myBenutzer As Benutzer
    Private _InBenutzung As Boolean = False
    Private _geöffnetVonBenutzer As Benutzer
    ''' <summary>
    ''' Client time of the last UpdateLastCheck call, exposed as Lastcheck.
    ''' </summary>
    Private _dateLastcheck As DateTime
    ''' <summary>
    ''' True when the loaded row's Daten is NULL. Both update methods then leave Daten out of the
    ''' statement and do not read a file for it.
    ''' </summary>
    Private _istReport As Boolean = False
    Private _ReportFile As String
    Private _Report_SQL As String
    Private _angemeldeterBenutzer As Benutzer
    Private _geöffnetVon As String
    ''' <summary>
    ''' The user fields must be set before ladeDatei runs, because it reads _angemeldeterBenutzer
    ''' for ID_User, ID_Mandant and AbschlussJahr. In the other order the load would fail inside its
    ''' Try and leave _ID at 0. Load errors are shown and logged inside ladeDatei and never reach
    ''' the caller, so the caller has to check ID &gt; 0 after construction.
    ''' </summary>
    Public Sub New(TELTANORServer As ServerCheck, ID_AH As Integer, myBenutzer As Benutzer)
        _myBenutzer = myBenutzer
        _TELTANORServer = TELTANORServer
        _angemeldeterBenutzer = myBenutzer

        _geöffnetVon = myBenutzer.Kuerzel
        _geöffnetVonBenutzer = myBenutzer
        ladeDatei(ID_AH)

    End Sub

    Public Property meineDateiArt() As DateiArt
        Set(ByVal value As DateiArt)
            _meineDateiArt = value
        End Set
        Get
            Return _meineDateiArt
        End Get
    End Property
    ''' <summary>
    ''' Backed by _prozent, which SaveDocinDB writes to the prozent column. UpdateDocinDB ignores
    ''' this value and always writes 33.
    ''' </summary>
    Public Property ProzentBearbeitet() As Integer
        Set(ByVal value As Integer)
            _prozent = value
        End Set
        Get
            Return _prozent
        End Get
    End Property
    Public Property Logoname() As String
        Set(ByVal value As String)
            _Logoname = value
        End Set
        Get
            Return _Logoname
        End Get
    End Property
    Public Property Mandant_Name() As String
        Set(ByVal value As String)
            _Mandant_Name = value
        End Set
        Get
            Return _Mandant_Name
        End Get
    End Property
    Public Property ID_Mandant() As Integer
        Set(ByVal value As Integer)
            _ID_Mandant = value
        End Set
        Get
            Return _ID_Mandant
        End Get
    End Property
    Public Property ID() As Integer
        Set(ByVal value As Integer)
            _ID = value
        End Set
        Get
            Return _ID
        End Get
    End Property
    ''' <summary>
    ''' The getter upper-cases the value while the field keeps its stored case, so the save methods,
    ''' which use the field, write the original case back.
    ''' </summary>
    Public Property Document_IndexDB() As String
        Set(ByVal value As String)
            _Document_IndexDB = value
        End Set
        Get
            Return _Document_IndexDB.ToUpper
        End Get
    End Property
    Public Property LogoID() As Integer
        Set(ByVal value As Integer)
            _LogoID = value
        End Set
        Get
            Return _LogoID
        End Get
    End Property
    ''' <summary>
    ''' Same as Document_IndexDB: only the getter upper-cases. ladeDatei fills the field with the
    ''' dotted form.
    ''' </summary>
    Public Property Document_Index() As String
        Set(ByVal value As String)
            _Document_Index = value
        End Set
        Get
            Return _Document_Index.ToUpper
        End Get
    End Property
    ''' <summary>
    ''' Backs the ausHandbuch column through _ausHandbuchJahr. Every insert and update in this class
    ''' writes it.
    ''' </summary>
    Public Property ausHandbuch() As String
        Set(ByVal value As String)
            _ausHandbuchJahr = value
        End Set
        Get
            Return _ausHandbuchJahr
        End Get
    End Property
    ''' <summary>
    ''' Setting this to True before a save keeps the stored Daten and skips reading DateiPfad.
    ''' ladeDatei sets it from a NULL Daten column.
    ''' </summary>
    Public Property istReport() As Boolean
        Set(ByVal value As Boolean)
            _istReport = value
        End Set
        Get
            Return _istReport
        End Get
    End Property
    Public Property Report_SQL() As String
        Set(ByVal value As String)
            _Report_SQL = value
        End Set
        Get
            Return _Report_SQL
        End Get
    End Property
    Public Property ReportFile() As String
        Set(ByVal value As String)
            _ReportFile = value
        End Set
        Get
            Return _ReportFile
        End Get
    End Property
    ''' <summary>
    ''' The update methods read this path. If it is empty or names a missing file, UpdateDocinDB
    ''' writes nothing.
    ''' </summary>
    Public Property DateiPfad() As String
        Set(ByVal value As String)
            _DateiPfad = value
        End Set
        Get
            Return _DateiPfad
        End Get
    End Property
    Public Property AbschlussJahr() As String
        Set(ByVal value As String)
            _AbschlussJahr = value
        End Set
        Get
            Return _AbschlussJahr
        End Get
    End Property
    Public Property letzteAenderungVon() As String
        Set(ByVal value As String)
            _letzteAenderungVon = value
        End Set
        Get
            Return _letzteAenderungVon
        End Get
    End Property
    Public Property letzteAenderung() As Date
        Set(ByVal value As Date)
            _letzteAenderung = value
        End Set
        Get
            Return _letzteAenderung
        End Get
    End Property
    Public Property FreigabeAM() As Date
        Set(ByVal value As Date)
            _FreigabeAM = value
        End Set
        Get
            Return _FreigabeAM
        End Get
    End Property
    Public Property FreigabeVon() As String
        Set(ByVal value As String)
            _FreigabeVon = value
        End Set
        Get
            Return _FreigabeVon
        End Get
    End Property
    Public Property DurchgesehenAm() As Date
        Set(ByVal value As Date)
            _DurchgesehenAm = value
        End Set
        Get
            Return _DurchgesehenAm
        End Get
    End Property
    Public Property DurchgesehenVon() As String
        Set(ByVal value As String)
            _DurchgesehenVon = value
        End Set
        Get
            Return _DurchgesehenVon
        End Get
    End Property
    Public Property QSAm() As Date
        Set(ByVal value As Date)
            _QSAm = value
        End Set
        Get
            Return _QSAm
        End Get
    End Property
    Public Property QSVon() As String
        Set(ByVal value As String)
            _QSVon = value
        End Set
        Get
            Return _QSVon
        End Get
    End Property
    Public Property gesperrtAm() As Date
        Set(ByVal value As Date)
            _gesperrtAm = value
        End Set
        Get
            Return _gesperrtAm
        End Get
    End Property
    Public Property AHgesperrtVon() As String
        Set(ByVal value As String)
            _AHgesperrtVon = value
        End Set
        Get
            Return _AHgesperrtVon
        End Get
    End Property
    Public Property ErstelltAm() As Date
        Set(ByVal value As Date)
            _ErstelltAm = value
        End Set
        Get
            Return _ErstelltAm
        End Get
    End Property
    Public Property Erstelltvon() As String
        Set(ByVal value As String)
            _Erstelltvon = value
        End Set
        Get
            Return _Erstelltvon
        End Get
    End Property
    Public Property InBenutzung() As Boolean
        Set(ByVal value As Boolean)
            _InBenutzung = value
        End Set
        Get
            Return _InBenutzung
        End Get
    End Property
    ''' <summary>
    ''' UpdateLastCheck also sets this from the client clock, whether or not its database update
    ''' succeeds.
    ''' </summary>
    Public Property Lastcheck() As DateTime
        Set(ByVal value As DateTime)
            _dateLastcheck = value
        End Set
        Get
            Return _dateLastcheck
        End Get
    End Property
    Public Property Dateiname() As String
        Set(ByVal value As String)
            _Dateiname = value
        End Set
        Get
            Return _Dateiname
        End Get
    End Property
    Public Property Modul() As String
        Set(ByVal value As String)
            _Modul = value
        End Set
        Get
            Return _Modul
        End Get
    End Property
    Public Property Art() As String
        Set(ByVal value As String)
            _Art = value
        End Set
        Get
            Return _Art
        End Get
    End Property

    Public Property Endung() As String
        Set(ByVal value As String)
            _Endung = value
        End Set
        Get
            Return _Endung
        End Get
    End Property
    ''' <summary>
    ''' Marks the row as in use. aktiv and gesperrtam take the server clock through getDate, and
    ''' gesperrt becomes 1. The mark stays until UpdateDocinDB or SaveDocinDB writes gesperrt 0 with
    ''' aktiv and gesperrtAm NULL.
    ''' </summary>
    Public Sub UpdateLastCheck()
        Dim connstring As String = My.Settings.TELTANOR_ConnectionString
        Dim strupdate As String = "Update [Arbeitshilfen] set aktiv=getDate(), gesperrtam=getDate(),gesperrt=1 where id=@1"
        Using sqlconn As New SqlConnection(connstring)
            sqlconn.Open()
            Using sqlcomm As New SqlCommand(strupdate, sqlconn)
                sqlcomm.Parameters.Clear()
                sqlcomm.Parameters.Add("@1", SqlDbType.Int).Value = _ID
                ' The timestamp is taken before the statement runs, so it moves forward even when
                ' the update fails and only a message and a log entry appear.
                _dateLastcheck = Now()
                Try
                    sqlcomm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Check (Code UC416).")
                    My.Application.Log.WriteEntry("Fehler beim Check (Code UC416, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            sqlconn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Fills the named ranges TELTANORLogo, TELTANORMandant, TELTANORAuftrag, TELTANORErstellt, QSSgesehen and
    ''' QSSsicherung on the active sheet.
    ''' </summary>
    Public Sub Kopfdaten_setzen_Excel(ByRef oExcel As Microsoft.Office.Interop.Excel.Workbook)
        '#Übergebe Kopfdaten in Excel
        Dim frommeinMandant As String = frmStart.angemeldeterBenutzer.lastMandant.Name
        ' The Mandant name and Abschlussstichtag come from the user held by frmStart, not from
        ' this object's fields. A different current Mandant there shows up in the header.
        Dim fromAbschlussstichtag As String = frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag

        Dim ersteDatum As String
        Dim ersteBy As String
        ' The creator cell prefers the last change over the creation. Nothing here is the Date
        ' default, which a NULL column leaves in place. Example: a change by AB gives "AB", a line
        ' break, then the date as dd.MM.yyyy. With neither date set, the cell gets a line break
        ' alone.
        If _letzteAenderung = Nothing Then
            If _ErstelltAm <> Nothing Then
                ersteDatum = _ErstelltAm.ToString("dd.MM.yyyy")
                ersteBy = _Erstelltvon
            Else
                ersteDatum = ""
                ersteBy = ""
            End If
        Else
            ersteDatum = _letzteAenderung.ToString("dd.MM.yyyy")
            ersteBy = _letzteAenderungVon
        End If

        Dim erstelltVon As String = ersteBy & vbNewLine & ersteDatum
        Dim DurchgesehenvonAm As String = ""
        Dim gesehenDatum As String
        Dim gesehenBy As String


        ' A sign-off cell gets name and date only when a name exists. Otherwise the range is set
        ' to an empty string, which clears whatever the template held.
        If _DurchgesehenVon.Length > 0 Then
            gesehenDatum = DurchgesehenAm.ToString("dd.MM.yyyy")
            gesehenBy = _DurchgesehenVon
            DurchgesehenvonAm = gesehenBy & vbNewLine & gesehenDatum
        End If

        Dim QSVonAm As String = ""
        Dim QSDatum As String
        Dim QSBY As String
        If _QSVon.Length > 0 Then
            QSDatum = _QSAm.ToString("dd.MM.yyyy")
            QSBY = _QSVon
            QSVonAm = QSBY & vbNewLine & QSDatum
        End If
        Dim x As Integer
        Dim y As Double
        Dim i As Integer
        Dim oldwidth As Integer = 0
        Dim myc As Microsoft.Office.Interop.Excel.Range

        ' Turns off the compatibility check on the workbook that is active in Excel, which need
        ' not be the one passed in.
        oExcel.Application.ActiveWorkbook.CheckCompatibility = False

        Try
            Try
                ' Goto throws on a missing name. The inner Catch swallows it, so a sheet without a
                ' logo area still gets the other header ranges.
                oExcel.Application.Goto("TELTANORLogo")
                If Not oExcel.Application.Selection Is Nothing Then
                    ' The width of the TELTANORLogo range is kept to centre the pictures below. Screen
                    ' updating is only switched off when this range exists.
                    oldwidth = oExcel.Application.Selection.width
                    oExcel.Application.ScreenUpdating = False
                    ' The upper bound is read once, but deleting a picture shrinks the collection.
                    ' After each deletion x becomes 0, so Next restarts at 1, and the Exit For
                    ' stops the loop once x passes the current count. Every picture named Logo is
                    ' removed, not just the first.
                    For x = 1 To oExcel.ActiveSheet.Pictures.count
                        If x > oExcel.ActiveSheet.Pictures.count Then Exit For
                        If oExcel.ActiveSheet.Pictures.Item(x).Name = "Logo" Then
                            oExcel.ActiveSheet.Pictures.Item(x).Delete()
                            x = 0
                        End If

                    Next
                    ' The logo is looked up as the file "<LogoID>.jpg" in QSSUSERpathLogo. Without
                    ' that file, old logos are still removed and no new one is inserted.
                    If IO.File.Exists(QSSUSERpathLogo & "\" & _LogoID.ToString & ".jpg") Then
                        oExcel.ActiveSheet.Pictures.Insert(QSSUSERpathLogo & "\" & _LogoID.ToString & ".jpg").Select()
                        oExcel.Application.Selection.Name = "Logo"
                        Dim myshapeworksheet As Microsoft.Office.Interop.Excel.Worksheet = oExcel.ActiveSheet
                        Dim mycount As Integer = myshapeworksheet.Shapes.Count
                        For i = 1 To mycount
                            ' Only the shape named Logo gets this Left value. With a range
                            ' width of 200 and a shape width of 120, Left becomes 40.
                            If myshapeworksheet.Shapes.Item(i).Name = "Logo" Then
                                myshapeworksheet.Shapes.Item(i).Left = (oldwidth - myshapeworksheet.Shapes.Item(i).Width) / 2
                            End If
                        Next

                    End If

                End If
            Catch ex As Exception

            End Try
            ' Each named range has its own Try, so a missing one is skipped without stopping the
            ' others. The Goto call is the step that fails, before anything is written.
            Try

                '#Setzen von Mandant
                myc = oExcel.ActiveSheet.range("TELTANORMandant").find("TELTANORMandant")
                oExcel.Application.Goto("TELTANORMandant")
                If Not oExcel.Application.Selection Is Nothing Then
                    oExcel.ActiveSheet.range("TELTANORMandant").value = frommeinMandant
                End If
            Catch ex As Exception

            End Try

            Try

                '#Setzen von Abschlussstichtag
                oExcel.Application.Goto("TELTANORAuftrag")
                If Not oExcel.Application.Selection Is Nothing Then
                    oExcel.ActiveSheet.range("TELTANORAuftrag").value = fromAbschlussstichtag
                End If
            Catch ex As Exception

            End Try
            Try

                ' #Setzen von Erstellungsdatum / Name
                oExcel.Application.Goto("TELTANORErstellt")
                If Not oExcel.Application.Selection Is Nothing Then
                    oExcel.ActiveSheet.range("TELTANORErstellt").value = erstelltVon
                End If
            Catch ex As Exception

            End Try
            Try
                ' #Setzen von durchgsehen Datum / Name
                oExcel.Application.Goto("QSSgesehen")
                If Not oExcel.Application.Selection Is Nothing Then
                    oExcel.ActiveSheet.range("QSSgesehen").value = DurchgesehenvonAm
                End If
            Catch ex As Exception

            End Try
            Try
                ' #Setzen von Qs Datum / Name / Sicherungsübergabe
                oExcel.Application.Goto("QSSsicherung")
                If Not oExcel.Application.Selection Is Nothing Then
                    oExcel.ActiveSheet.range("QSSsicherung").value = QSVonAm
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Screen updating is turned back on in a separate Try, so it happens even after a failure
        ' in the logo block, which may have switched it off.
        Try
            oExcel.Application.ScreenUpdating = True
        Catch ex As Exception

        End Try
        ' Marking the workbook as saved means the header values alone do not cause a save prompt
        ' when it is closed.
        oExcel.Saved = True

    End Sub

    ''' <summary>
    ''' Updates only a row that loaded. A failed ladeDatei sets _ID to 0, and then this does
    ''' nothing. The parameterless overload goes through SaveDocinDB instead, which also clears the
    ''' sign-offs and rewrites Logo, the creator and prozent.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern(view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        Dim myLogo As String = String.Empty
        If _ID > 0 Then
            UpdateDocinDB_Arbeitshilfen()
        End If

    End Sub

    ''' <summary>
    ''' Writes the in-memory Durchgesehen and QS values back to the row. A sign-off set by
    ''' setDurchgesehen or setQS after this object was loaded is replaced by the loaded values, and
    ''' an empty name stores a NULL date. The statement also resets gesperrt to 0 and gesperrtAm to
    ''' NULL, which releases the lock set by UpdateLastCheck. It keeps the stored Logo, Erstelltvon
    ''' and ErstelltAm, and overwrites ID_User, ID_Mandant and AbschlussJahr with the logged-in
    ''' user's data. FreigabeAM and FreigabeVon are not in the statement and keep their values.
    ''' </summary>
    Private Sub UpdateDocinDB_Arbeitshilfen()
        Dim document As Byte()
        Dim DocumentType As String
        If Not _istReport Then

            ' File.Exists is checked first and returns False for an empty or missing path, so a
            ' non-report save without a readable file returns before touching the database and
            ' shows no message.
            If Not IO.File.Exists(_DateiPfad) OrElse _DateiPfad.Length < 1 Then Exit Sub
            document = GetFile(_DateiPfad)
            DocumentType = IO.Path.GetExtension(_DateiPfad)
        End If
        ' The in-memory last-change fields are updated before the statement runs, so they change
        ' even if the save fails.
        _letzteAenderungVon = _angemeldeterBenutzer.Kuerzel
        _LetzteAenderungAM = Now
        Dim Erstelltvon As String = "TELTANOR"
        Dim ID_User As Integer = 2 ' TELTANOR Benutzer
        Dim myconn342 As SqlConnection = New SqlConnection(My.Settings.TELTANOR_ConnectionString)
        Dim myinsert As String = String.Empty
        Using myconn342
            myconn342.Open()
            myinsert = " Update [Arbeitshilfen] set [Dateiname]=@Dateiname,"
            ' Report rows leave Daten out of the SET list and keep the stored content. The
            ' matching parameter is added under the same condition, so statement and parameters
            ' stay in step.
            If Not _istReport Then myinsert += "[Daten]=@Daten,"
            myinsert += "[Modul]=@Modul,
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
            Using cmd As New SqlCommand
                cmd.Connection = myconn342
                cmd.CommandType = CommandType.Text
                cmd.CommandText = myinsert
                cmd.Parameters.AddWithValue("@IDAH", _ID)
                ' An Image parameter with the array's length sends the file bytes as one binary
                ' value.
                If Not _istReport Then cmd.Parameters.Add("@Daten", SqlDbType.Image, document.Length).Value = document
                cmd.Parameters.AddWithValue("@Dateiname", _Dateiname)
                cmd.Parameters.AddWithValue("@Modul", _Modul)
                cmd.Parameters.AddWithValue("@Art", _Art)
                cmd.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                cmd.Parameters.AddWithValue("@Endung", _Endung)
                cmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                cmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                cmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                cmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                cmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                ' ID_User, ID_Mandant and AbschlussJahr follow the logged-in user's current
                ' Mandant. Saving while another Mandant is selected therefore writes that Mandant
                ' and its Abschlussstichtag into the row.
                cmd.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
                cmd.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
                cmd.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                cmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    cmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                End If
                cmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    cmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@QSAm", _QSAm)
                End If
                cmd.Parameters.AddWithValue("@QSVon", _QSVon)
                cmd.Parameters.AddWithValue("@Logo", 0)
                cmd.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
                cmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                cmd.Parameters.AddWithValue("@gesperrt", 0)
                cmd.Parameters.AddWithValue("@gesperrtVon", "")
                cmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                cmd.Parameters.AddWithValue("@inPapierkorb", 0)
                cmd.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
                cmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                cmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                cmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                cmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                cmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                ' prozent is reset to 33 here whatever the row held, whereas SaveDocinDB writes
                ' _prozent.
                cmd.Parameters.AddWithValue("@prozent", 33)
                cmd.Parameters.AddWithValue("@GroupCaptionName", _GroupCaptionName)
                ' SortIndex is computed again from the stored index and the file name on every
                ' save, instead of keeping the column's value.
                cmd.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(_Document_IndexDB, _Dateiname))
                ' A failing update is reported and logged, then swallowed, so the caller cannot
                ' tell that nothing was written.
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Inserts this object's loaded values as a new row through the server connection string. The
    ''' sign-off names and dates are NULL, Logo is the user's standard logo, prozent is 0, and
    ''' ID_User, ID_Mandant and AbschlussJahr come from the logged-in user. A failing insert is
    ''' shown and logged, and the connection is still closed afterwards.
    ''' </summary>
    Public Sub speichereINDBNEU()
        Dim myconn342 As SqlConnection = New SqlConnection(_TELTANORServer.ConnectionStringServer)
        Dim myinsert As String = String.Empty
        myconn342.Open()
        myinsert = " insert into [Arbeitshilfen](
        [Daten]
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
       @Daten
      ,@Dateiname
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
        Using cmd As New SqlCommand
            cmd.Connection = myconn342
            cmd.CommandType = CommandType.Text
            cmd.CommandText = myinsert

            ' Daten comes from _Daten, so the new row gets the content that ladeDatei read from
            ' the AltSystem row.
            cmd.Parameters.AddWithValue("@Daten", _Daten)
            cmd.Parameters.AddWithValue("@Dateiname", _Dateiname)
            cmd.Parameters.AddWithValue("@Modul", _Modul)
            cmd.Parameters.AddWithValue("@Art", _Art)
            cmd.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
            cmd.Parameters.AddWithValue("@Endung", _Endung)
            cmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
            cmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
            cmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
            cmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
            cmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
            cmd.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
            cmd.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
            cmd.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
            cmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
            cmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
            ' Unlike the other inserts, the sign-off names are stored as NULL here, not as empty
            ' strings or loaded values.
            cmd.Parameters.AddWithValue("@DurchgesehenVon", DBNull.Value)
            cmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
            cmd.Parameters.AddWithValue("@QSVon", DBNull.Value)
            cmd.Parameters.AddWithValue("@Logo", _angemeldeterBenutzer.StdLogoID)
            cmd.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
            cmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
            cmd.Parameters.AddWithValue("@gesperrt", 0)
            cmd.Parameters.AddWithValue("@gesperrtVon", "")
            cmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
            cmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
            cmd.Parameters.AddWithValue("@inPapierkorb", 0)
            cmd.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
            cmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
            cmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
            cmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
            cmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
            cmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
            cmd.Parameters.AddWithValue("@AHgesperrtVon", "")
            cmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
            cmd.Parameters.AddWithValue("@prozent", 0)
            cmd.Parameters.AddWithValue("@GroupCaptionName", _GroupCaptionName)
            cmd.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(_Document_IndexDB, _Dateiname))

            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Fehler beim Speichern von 2.8.5 (Code AH285).")
                My.Application.Log.WriteEntry("Fehler beim Übetrage von eine AH in TELTANOR (Code AH1615, " & ex.Message & ")", TraceEventType.Error)
            End Try
        End Using

        myconn342.Close()

    End Sub
    ''' <summary>
    ''' Builds a dotted sort key from an underscore index, one three-digit group per part, padded
    ''' with zero groups. Example: "2_8_3" gives "002.008.003." followed by four "000." groups, so
    ''' seven groups in total.
    ''' </summary>
    Private Function getSortIndex(meinIndex As String) As String
        Dim mystr() As String = meinIndex.Split("_")
        Dim cnt As Integer = mystr.Count
        Dim myReihenfolge As String = ""
        For Each myEbene In mystr
            ' A part that Val reads as 0, such as "a" or "", becomes "0" and gives "000.". A part
            ' like "3a", which Val reads as 3 but CDbl cannot parse, clears everything built so
            ' far, and the later parts append again from empty.
            If Val(myEbene) = 0 Then myEbene = 0
            Try
                myReihenfolge += CDbl(myEbene).ToString("000") & "."
            Catch ex As Exception
                myReihenfolge = ""
            End Try

        Next
        ' The loop runs from 6 - cnt down to 0, which adds 7 - cnt groups. Six parts get one
        ' group, and seven or more get none, so a result always has at least seven groups.
        Dim myrestzahl As Integer = 6 - cnt
        Dim z As Integer
        For z = myrestzahl To 0 Step -1
            myReihenfolge += "000."
        Next


        Return myReihenfolge
    End Function


    ''' <summary>
    ''' For each grid row handle in Zeilen, copies the Massnahme_durch_it cell into JAP_2_8_5 under
    ''' that row's ID_AH. A count of 0 inserts a row, and any other count updates every matching
    ''' row. One connection serves all rows, and each failure is shown and logged for that row only
    ''' while the loop goes on.
    ''' </summary>
    Public Sub Arbeitshilfe_speichere_2_8_5_Massnahme(Zeilen As List(Of Integer), myview As DevExpress.XtraGrid.Views.Grid.GridView)
        '#Dokument in DB speichern

        Dim myID_AH As Integer
        Dim massnahmevon As String
        Dim ID_AH As Integer


        Dim strQrySource As String = ""
        Dim SourceConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)

        Using SourceConnection
            SourceConnection.Open()
            '# Ablaufschritte
            For Each row In Zeilen
                massnahmevon = myview.GetRowCellValue(row, "Massnahme_durch_it").ToString
                ' The cell text is converted to Integer on assignment, so a non-numeric cell
                ' throws out of the method.
                ID_AH = myview.GetRowCellValue(row, "ID_AH").ToString
                '#First Prüfe ob Eintrag vorhanden
                strQrySource = "select count(ID) from [JAP_2_8_5] where ID_AH ={0}"

                Using cmd As New SqlCommand
                    cmd.Connection = SourceConnection
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = String.Format(strQrySource, ID_AH)
                    Try
                        ' myID_AH holds a count, not an ID. If this query fails, the variable
                        ' keeps its value from the previous row, which is 0 on the first row.
                        myID_AH = cmd.ExecuteScalar
                    Catch ex As Exception
                        MsgBox("Fehler beim Auslesen der Maßnahmenbeschreibung (Code AH285mb). ")
                        My.Application.Log.WriteEntry("Fehler beim Auslesen der Maßnahmenbeschreibung (Code AH285mb). " & ex.Message & ")", TraceEventType.Error)
                    End Try

                End Using
                If myID_AH = 0 Then
                    '#Insert
                    strQrySource = "insert into [JAP_2_8_5] ([ID_AH],[Massnahme_durch_it]) VALUES (@1,@2)"
                    Using cmd As New SqlCommand
                        cmd.Connection = SourceConnection
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = strQrySource
                        cmd.Parameters.AddWithValue("@1", ID_AH)
                        cmd.Parameters.AddWithValue("@2", massnahmevon)
                        Try
                            ' ExecuteScalar returns Nothing for an insert or an update, so myID_AH
                            ' becomes 0 after each row.
                            myID_AH = cmd.ExecuteScalar
                        Catch ex As Exception
                            MsgBox("Fehler beim Speichern der Maßnahmenbeschreibung (Code AH285m).")
                            My.Application.Log.WriteEntry("Fehler beim Speichern der Maßnahmenbeschreibung (Code AH285m, " & ex.Message & ")", TraceEventType.Error)
                        End Try
                    End Using
                Else
                    'Update
                    strQrySource = "Update [JAP_2_8_5] set [Massnahme_durch_it]=@2 where ID_AH=@1"
                    Using cmd As New SqlCommand
                        cmd.Connection = SourceConnection
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = strQrySource
                        cmd.Parameters.AddWithValue("@1", ID_AH)
                        cmd.Parameters.AddWithValue("@2", massnahmevon)
                        Try
                            myID_AH = cmd.ExecuteScalar
                        Catch ex As Exception
                            MsgBox("Fehler beim Aktualisieren der Maßnahmenbeschreibung (Code AH285m).")
                            My.Application.Log.WriteEntry("Fehler beim Aktualisieren der Maßnahmenbeschreibung (Code AH285m, " & ex.Message & ")", TraceEventType.Error)
                        End Try
                    End Using
                End If
            Next

            SourceConnection.Close()
        End Using


    End Sub

    ''' <summary>
    ''' Creates the 2.8.3 summary row for newdocument_ID once per Mandant and Abschlussstichtag. The
    ''' count ignores rows in the Papierkorb, so a trashed copy does not block a new one. The file
    ''' name gets a fixed prefix, and the other descriptive fields come from this loaded object.
    ''' </summary>
    Public Sub generateAH2831(newdocument_ID As String, Dateiname As String, angemeldeterBenutzer As Benutzer)

        Dim strchk As String = "select count(ID) from Arbeitshilfen where Document_index =@Document_Index and ID_Mandant=@ID_Mandant and Abschlussjahr=@Abschlussjahr and inPapierkorb=0"
        Dim count As Integer
        Dim myinsert As String = ""
        Using SourceConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SourceConnection.Open()
            Using cmd As New SqlCommand
                cmd.Connection = SourceConnection
                cmd.CommandType = CommandType.Text
                cmd.CommandText = strchk
                cmd.Parameters.AddWithValue("@Document_Index", String.Format("2_8_3_{0}", newdocument_ID))
                cmd.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
                ' A missing Abschlussstichtag is compared as "" in this check, while the insert
                ' below passes the user's value as it is.
                cmd.Parameters.AddWithValue("@Abschlussjahr", If(angemeldeterBenutzer.lastMandant.Abschlussstichtag, ""))
                Try
                    ' If the count query fails, count stays at 0 and the insert is still
                    ' attempted.
                    count = cmd.ExecuteScalar
                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3645y).")
                    My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645y, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using

            If count = 0 Then

                myinsert = " insert into [Arbeitshilfen](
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
                Using cmd As New SqlCommand
                    cmd.Connection = SourceConnection
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = myinsert

                    cmd.Parameters.AddWithValue("@Dateiname", "Bewertung der Risiken auf der Aussageebene und Begründung (Zusammenfassung) " & Dateiname)
                    cmd.Parameters.AddWithValue("@Modul", _Modul)
                    cmd.Parameters.AddWithValue("@Art", _Art)
                    cmd.Parameters.AddWithValue("@Document_Index", String.Format("2_8_3_{0}", newdocument_ID))
                    cmd.Parameters.AddWithValue("@Endung", _Endung)
                    cmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                    cmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                    cmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                    cmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                    cmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                    ' The check uses the angemeldeterBenutzer argument, but the insert uses this
                    ' object's user. They give the same Mandant only when the caller passes the
                    ' same user.
                    cmd.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
                    cmd.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
                    cmd.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                    cmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                    If _DurchgesehenVon.Length = 0 Then
                        cmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                    Else
                        cmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                    End If
                    cmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                    If _QSVon.Length = 0 Then
                        cmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                    Else
                        cmd.Parameters.AddWithValue("@QSAm", _QSAm)
                    End If
                    cmd.Parameters.AddWithValue("@QSVon", _QSVon)
                    cmd.Parameters.AddWithValue("@Logo", 0)
                    cmd.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
                    cmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                    cmd.Parameters.AddWithValue("@gesperrt", 0)
                    cmd.Parameters.AddWithValue("@gesperrtVon", "")
                    cmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                    cmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                    cmd.Parameters.AddWithValue("@inPapierkorb", 0)
                    cmd.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
                    cmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                    cmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                    cmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                    cmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                    cmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                    cmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                    cmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                    cmd.Parameters.AddWithValue("@prozent", 33)
                    cmd.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")

                    ' Example: newdocument_ID "7" gives "0002.0008.0003.0007..", and "12" gives
                    ' "0002.0008.0003.0012..". A value of three digits or more is not cut, so
                    ' "123" gives "...00123..". A non-numeric ID throws in CInt outside the Try.
                    cmd.Parameters.AddWithValue("@SortIndex", String.Format("0002.0008.0003.00{0}..", CInt(newdocument_ID).ToString("D2")))

                    Try
                        cmd.ExecuteNonQuery()

                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern (Code AH3205).")
                        My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                    End Try

                End Using
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern as generateAH2831, for index "2_8_2_&lt;id&gt;". It runs on the caller's open
    ''' connection, which it neither opens nor closes, and stores Dateiname unchanged.
    ''' </summary>
    Private Sub generateAH2811(myoconn As SqlConnection, newdocument_ID As String, Dateiname As String, angemeldeterBenutzer As Benutzer)

        Dim strchk As String = "select count(ID) from Arbeitshilfen where Document_index =@Document_Index and ID_Mandant=@ID_Mandant and Abschlussjahr=@Abschlussjahr and inPapierkorb=0"
        Dim count As Integer
        Dim myinsert As String = ""
        Using cmd As New SqlCommand
            cmd.Connection = myoconn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = strchk
            cmd.Parameters.AddWithValue("@Document_Index", String.Format("2_8_2_{0}", newdocument_ID))
            cmd.Parameters.AddWithValue("@ID_Mandant", angemeldeterBenutzer.lastMandantID)
            cmd.Parameters.AddWithValue("@Abschlussjahr", If(angemeldeterBenutzer.lastMandant.Abschlussstichtag, ""))
            Try
                count = cmd.ExecuteScalar
            Catch ex As Exception
                MsgBox("Fehler beim Löschen (Code AH3645y).")
                My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH3645y, " & ex.Message & ")", TraceEventType.Error)
            End Try
        End Using

        If count = 0 Then

            myinsert = " insert into [Arbeitshilfen](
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
            Using cmd As New SqlCommand
                cmd.Connection = myoconn
                cmd.CommandType = CommandType.Text
                cmd.CommandText = myinsert

                cmd.Parameters.AddWithValue("@Dateiname", Dateiname)
                cmd.Parameters.AddWithValue("@Modul", _Modul)
                cmd.Parameters.AddWithValue("@Art", _Art)
                cmd.Parameters.AddWithValue("@Document_Index", String.Format("2_8_2_{0}", newdocument_ID))
                cmd.Parameters.AddWithValue("@Endung", _Endung)
                cmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                cmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                cmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                cmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                cmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                cmd.Parameters.AddWithValue("@ID_User", _angemeldeterBenutzer.BenutzerID)
                cmd.Parameters.AddWithValue("@ID_Mandant", _angemeldeterBenutzer.lastMandantID)
                cmd.Parameters.AddWithValue("@AbschlussJahr", _angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                cmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    cmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                End If
                cmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    cmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@QSAm", _QSAm)
                End If
                cmd.Parameters.AddWithValue("@QSVon", _QSVon)
                cmd.Parameters.AddWithValue("@Logo", 0)
                cmd.Parameters.AddWithValue("@Erstelltvon", _angemeldeterBenutzer.Kuerzel)
                cmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                cmd.Parameters.AddWithValue("@gesperrt", 0)
                cmd.Parameters.AddWithValue("@gesperrtVon", "")
                cmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                cmd.Parameters.AddWithValue("@inPapierkorb", 0)
                cmd.Parameters.AddWithValue("@letzteAenderungvon", _angemeldeterBenutzer.Kuerzel)
                cmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                cmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                cmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                cmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                cmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                cmd.Parameters.AddWithValue("@prozent", 33)
                cmd.Parameters.AddWithValue("@GroupCaptionName", "2. - Risikoidentifizierung und -beurteilung")

                ' Example: newdocument_ID "3" gives "0002.0008.0002.0003..". A non-numeric ID
                ' throws here, before the Try, and reaches the caller.
                cmd.Parameters.AddWithValue("@SortIndex", String.Format("0002.0008.0002.00{0}..", CInt(newdocument_ID).ToString("D2")))

                Try
                    cmd.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using
        End If

    End Sub

    ''' <summary>
    ''' Inserts a 3.4.2 Prüfungsstrategie row for the opening user's Mandant and returns its new ID,
    ''' or 0 if the insert or the ID query fails. Daten is not in the column list.
    ''' holeID_342vonMandant looks such rows up by index 3_4_2 and Daten IS NULL.
    ''' </summary>
    Public Function Save342inDB_Arbeitshilfen() As Integer
        '#Dokument in DB speichern

        Dim Erstelltvon As String = "TELTANOR"
        Dim ID_User As Integer = 2 ' TELTANOR Benutzer
        Dim myconn342o As SqlConnection = New SqlConnection(My.Settings.TELTANOR_ConnectionString)
        Dim myinsert As String = String.Empty
        Dim myscannerbericht As Integer = 0
        Using myconn342o
            myconn342o.Open()
            myinsert = " insert into [Arbeitshilfen](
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
            Using cmd As New SqlCommand
                cmd.Connection = myconn342o
                cmd.CommandType = CommandType.Text
                cmd.CommandText = myinsert

                cmd.Parameters.AddWithValue("@Dateiname", "Prüfungsstrategie")
                cmd.Parameters.AddWithValue("@Modul", _Modul)
                cmd.Parameters.AddWithValue("@Art", _Art)
                cmd.Parameters.AddWithValue("@Document_Index", "3_4_2")
                cmd.Parameters.AddWithValue("@Endung", _Endung)
                cmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                cmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                cmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                cmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                cmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                cmd.Parameters.AddWithValue("@ID_User", _geöffnetVonBenutzer.BenutzerID)
                cmd.Parameters.AddWithValue("@ID_Mandant", _geöffnetVonBenutzer.lastMandantID)
                cmd.Parameters.AddWithValue("@AbschlussJahr", _geöffnetVonBenutzer.lastMandant.Abschlussstichtag)
                cmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                cmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@DurchgesehenVon", "")
                cmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@QSVon", "")
                cmd.Parameters.AddWithValue("@Logo", 0)
                cmd.Parameters.AddWithValue("@Erstelltvon", _geöffnetVon)
                cmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                cmd.Parameters.AddWithValue("@gesperrt", 0)
                cmd.Parameters.AddWithValue("@gesperrtVon", "")
                cmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@Kommentar", "")
                cmd.Parameters.AddWithValue("@inPapierkorb", 0)
                cmd.Parameters.AddWithValue("@letzteAenderungvon", "")
                cmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                cmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                cmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                cmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                cmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                cmd.Parameters.AddWithValue("@prozent", 33)
                cmd.Parameters.AddWithValue("@GroupCaptionName", "3. - Reaktionen auf beurteilte Risiken, Planung")
                cmd.Parameters.AddWithValue("@SortIndex", "0003.0004.0002...Prüfungsstrategie - Tabelle")

                Try
                    cmd.ExecuteNonQuery()

                    ' Get the newly generated ID
                    cmd.CommandText = "Select @@IDENTITY"
                    myscannerbericht = cmd.ExecuteScalar
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH3205, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using
        End Using

        Return myscannerbericht
    End Function

    ''' <summary>
    ''' Full save of the content at _DateiPfad, used by the parameterless Arbeitshilfe_speichern.
    ''' Compared with UpdateDocinDB, it clears the sign-offs, rewrites Logo, Erstelltvon and
    ''' ErstelltAm, takes prozent from _prozent and uses the opening user's Mandant.
    ''' </summary>
    Private Sub SaveDocinDB_Arbeitshilfen()
        Dim document As Byte()
        Dim DocumentType As String
        Dim myDocPath As String = ""
        If Not _istReport Then
            Dim myDocEX As String = IO.Path.GetExtension(_DateiPfad)
            Dim myDoc As String = IO.Path.GetFileName(_DateiPfad)
            ' The bytes are read from a copy next to the original. Example: "C:\t\Plan.xlsx"
            ' becomes "C:\t\<random>_Plan.xlsx", with the extension set back to the original one.
            Dim fname As String = IO.Path.ChangeExtension(IO.Path.GetRandomFileName & "_" & myDoc, myDocEX)
            myDocPath = _DateiPfad.Replace(myDoc, fname)

            ' CopyFile throws if the source is missing. This happens before the existence check
            ' below, is not caught here and reaches the caller.
            My.Computer.FileSystem.CopyFile(_DateiPfad, myDocPath)

            If Not IO.File.Exists(myDocPath) Or _DateiPfad.Length < 1 Then Exit Sub

            document = GetFile(myDocPath)
            ' The copy is deleted right after reading, so only the bytes in memory remain.
            IO.File.Delete(myDocPath)
            DocumentType = IO.Path.GetExtension(myDocPath)
        End If
        _letzteAenderungVon = _geöffnetVon
        _LetzteAenderungAM = Now
        ' The sign-offs are cleared in memory before the parameters are built, so this save always
        ' stores empty names with NULL dates for Durchgesehen and QS. Freigabe is not in the
        ' statement and keeps its values.
        _QSVon = ""
        _DurchgesehenVon = ""
        _QSAm = Nothing
        _DurchgesehenAm = Nothing
        Dim Erstelltvon As String = "TELTANOR"
        Dim ID_User As Integer = 2 ' TELTANOR Benutzer
        Dim myconn342o As SqlConnection = New SqlConnection(My.Settings.TELTANOR_ConnectionString)
        Dim myinsert As String = String.Empty
        Using myconn342o
            myconn342o.Open()
            myinsert = " Update [Arbeitshilfen] "
            myinsert += "set [Dateiname]=@Dateiname"
            If Not _istReport Then myinsert += ",[Daten]=@Daten"
            myinsert += ",[Modul]=@Modul"
            myinsert += ",[Art]=@Art"
            myinsert += ",[Document_Index]=@Document_Index"
            myinsert += ",[Endung]=@Endung"
            myinsert += ",[GueltigAb]=@GueltigAb"
            myinsert += ",[GueltigBis]=@GueltigBis"
            myinsert += ",[Eingespielt]=@Eingespielt"
            myinsert += ",[VersionUp]=@VersionUp"
            myinsert += ",[VersionLo]=@VersionLo"
            myinsert += ",[ID_User]=@ID_User"
            myinsert += ",[ID_Mandant]=@ID_Mandant"
            myinsert += ",[AbschlussJahr]=@AbschlussJahr"
            myinsert += ",[letzteAenderung]=@letzteAenderung"
            myinsert += ",[DurchgesehenAm]=@DurchgesehenAm"
            myinsert += ",[DurchgesehenVon]=@DurchgesehenVon"
            myinsert += ",[QSAm]=@QSAm"
            myinsert += ",[QSVon]=@QSVon"
            myinsert += ",[Logo]=@Logo"
            myinsert += ",[Erstelltvon]=@Erstelltvon"
            myinsert += ",[ErstelltAm]=@ErstelltAm"
            myinsert += ",[gesperrt]=@gesperrt"
            myinsert += ",[gesperrtVon]=@gesperrtVon"
            myinsert += ",[gesperrtAm]=@gesperrtAm"
            myinsert += ",[Kommentar]=@Kommentar"
            myinsert += ",[inPapierkorb]=@inPapierkorb"
            myinsert += ",[letzteAenderungVon]=@letzteAenderungVon"
            myinsert += ",[ausHandbuch]=@ausHandbuch"
            myinsert += ",[aktiv]=@aktiv"
            myinsert += ",[Zusatz]=@Zusatz"
            myinsert += ",[CheckSumme]=@CheckSumme"
            myinsert += ",[AHgesperrtAm]=@AHgesperrtAm"
            myinsert += ",[AHgesperrtVon]=@AHgesperrtVon"
            myinsert += ",[letzteAenderung_AH]=@letzteAenderung_AH"
            myinsert += ",[prozent]=@prozent"
            myinsert += ",[GroupCaptionName]=@GroupCaptionName"
            myinsert += ",[SortIndex]=@SortIndex where ID =@ID"
            Using cmd As New SqlCommand
                cmd.Connection = myconn342o
                cmd.CommandType = CommandType.Text
                cmd.CommandText = myinsert
                cmd.Parameters.AddWithValue("@ID", _ID)
                If Not _istReport Then cmd.Parameters.Add("@Daten", SqlDbType.Image, document.Length).Value = document
                cmd.Parameters.AddWithValue("@Dateiname", _Dateiname)
                cmd.Parameters.AddWithValue("@Modul", _Modul)
                cmd.Parameters.AddWithValue("@Art", _Art)
                cmd.Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                cmd.Parameters.AddWithValue("@Endung", _Endung)
                cmd.Parameters.AddWithValue("@GueltigAb", _GueltigAb)
                cmd.Parameters.AddWithValue("@GueltigBis", _GueltigBis)
                cmd.Parameters.AddWithValue("@Eingespielt", _Eingespielt)
                cmd.Parameters.AddWithValue("@VersionUp", _VersionUp)
                cmd.Parameters.AddWithValue("@VersionLo", _VersionLo)
                cmd.Parameters.AddWithValue("@ID_User", _geöffnetVonBenutzer.BenutzerID)
                cmd.Parameters.AddWithValue("@ID_Mandant", _geöffnetVonBenutzer.lastMandantID)
                cmd.Parameters.AddWithValue("@AbschlussJahr", _geöffnetVonBenutzer.lastMandant.Abschlussstichtag)
                cmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                If _DurchgesehenVon.Length = 0 Then
                    cmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@DurchgesehenAm", _DurchgesehenAm)
                End If
                cmd.Parameters.AddWithValue("@DurchgesehenVon", _DurchgesehenVon)
                If _QSVon.Length = 0 Then
                    cmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                Else
                    cmd.Parameters.AddWithValue("@QSAm", _QSAm)
                End If
                cmd.Parameters.AddWithValue("@QSVon", _QSVon)
                ' Logo becomes the user's standard logo, and the creator becomes the opener with
                ' the current time, even for a row created earlier.
                cmd.Parameters.AddWithValue("@Logo", _geöffnetVonBenutzer.StdLogoID)
                cmd.Parameters.AddWithValue("@Erstelltvon", _geöffnetVon)
                cmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                cmd.Parameters.AddWithValue("@gesperrt", 0)
                cmd.Parameters.AddWithValue("@gesperrtVon", "")
                cmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                ' AddWithValue with Nothing would leave the parameter without a value, which
                ' SqlClient rejects as not supplied, so both fields are set to "" first.
                If _Kommentar Is Nothing Then _Kommentar = ""
                cmd.Parameters.AddWithValue("@Kommentar", _Kommentar)
                cmd.Parameters.AddWithValue("@inPapierkorb", 0)
                cmd.Parameters.AddWithValue("@letzteAenderungvon", _geöffnetVon)
                If _ausHandbuchJahr Is Nothing Then _ausHandbuchJahr = ""
                cmd.Parameters.AddWithValue("@ausHandbuch", _ausHandbuchJahr)
                cmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                cmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                cmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                cmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                cmd.Parameters.AddWithValue("@prozent", _prozent)
                cmd.Parameters.AddWithValue("@GroupCaptionName", _GroupCaptionName)
                cmd.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(_Document_IndexDB, _Dateiname))
                ' A failure shows code AH3205 but logs code AH1887.
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH1887, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
        End Using


    End Sub

    ''' <summary>
    ''' Returns the ID of a 3_4_2 row without content for _ID_Mandant, which ladeDatei set from the
    ''' logged-in user's last Mandant. No match gives 0, because ExecuteScalar's Nothing becomes 0.
    ''' Several matches give whichever row the server returns first, since there is no ORDER BY,
    ''' Abschlussjahr or Papierkorb filter.
    ''' </summary>
    Public Function holeID_342vonMandant() As Integer
        Dim myid As Integer = 0
        Dim strchk As String = "select ID from Arbeitshilfen where ID_Mandant = @ID_Mandant and Daten IS NULL and Document_Index = '3_4_2'"
        Using SourceConnection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            SourceConnection.Open()
            Using cmd As New SqlCommand
                cmd.Connection = SourceConnection
                cmd.CommandType = CommandType.Text
                cmd.CommandText = strchk
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Id_Mandant", _ID_Mandant)
                Try
                    myid = cmd.ExecuteScalar
                Catch ex As Exception
                    MsgBox("Fehler beim Abrufen der AH 3.4.2 (Code AH1414z).")
                    My.Application.Log.WriteEntry("Fehler beim Abrufen der AH 3.4.2 (Code AH1414z, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
        End Using
        Return myid
    End Function

    ''' <summary>
    ''' Unlike the overload that takes a grid view, this one does not check _ID before saving.
    ''' </summary>
    Public Sub Arbeitshilfe_speichern()

        SaveDocinDB_Arbeitshilfen()
    End Sub
    ''' <summary>
    ''' The ID arrives as a String, while the constructor passes an Integer, and it is converted
    ''' when assigned to the Int parameter.
    ''' </summary>
    Private Sub ladeDatei(ArbeitspapierID As String)

        Dim ladePFadstr As String
        ' Reads use the AltSystem connection string. The update and insert methods write through
        ' My.Settings.TELTANOR_ConnectionString or ConnectionStringServer.
        ladePFadstr = _TELTANORServer.ConnectionStringServerAltSystem
        Dim strQry As String = "SELECT [ID]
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
                                      FROM [dbo].[Arbeitshilfen] WHERE [ID]=@ID"

        ' Any exception from here on is caught once, as a message box plus a log entry. The object
        ' stays partly loaded with _ID reset to 0, and the constructor does not see the failure.
        Try
            Using sqlconn As New SqlConnection(ladePFadstr)
                sqlconn.Open()
                Using sqlcomm As New SqlCommand(strQry, sqlconn)
                    sqlcomm.Parameters.Clear()
                    sqlcomm.Parameters.Add("@ID", SqlDbType.Int).Value = ArbeitspapierID
                    Dim mydrAH As SqlDataReader = sqlcomm.ExecuteReader
                    ' With no matching row nothing is assigned and no message appears. _ID stays
                    ' at its initial 0, which the ID > 0 check in Arbeitshilfe_speichern relies
                    ' on.
                    If mydrAH.HasRows Then

                        Do While mydrAH.Read

                            _ID = mydrAH.GetInt32(0)
                            ' A NULL Daten marks the row as a report, and the save methods then
                            ' keep the stored content.
                            If mydrAH.IsDBNull(1) Then _istReport = True

                            _Daten = mydrAH.GetStream(1)

                            _Dateiname = RemoveInvalidChars(mydrAH.GetString(2))
                            _Modul = mydrAH.GetString(3)
                            _Art = mydrAH.GetString(4)
                            _Document_IndexDB = mydrAH.GetString(5)
                            _Endung = mydrAH.GetString(6)
                            If Not mydrAH.IsDBNull(7) Then _GueltigAb = mydrAH.GetDateTime(7)
                            If Not mydrAH.IsDBNull(8) Then _GueltigBis = mydrAH.GetDateTime(8)
                            If Not mydrAH.IsDBNull(9) Then _Eingespielt = mydrAH.GetDateTime(9)
                            If Not mydrAH.IsDBNull(10) Then _VersionUp = mydrAH.GetInt32(10)
                            If Not mydrAH.IsDBNull(11) Then _VersionLo = mydrAH.GetInt32(11)
                            ' ID_User, ID_Mandant and AbschlussJahr come from the logged-in user,
                            ' not from the row's own columns 12 to 14, which are read past.
                            _ID_User = _angemeldeterBenutzer.BenutzerID
                            _ID_Mandant = _angemeldeterBenutzer.lastMandantID

                            _AbschlussJahr = _angemeldeterBenutzer.lastMandant.Abschlussstichtag
                            If Not mydrAH.IsDBNull(15) Then _letzteAenderung = mydrAH.GetDateTime(15)
                            ' Each name and date pair is guarded by its date column alone, and the
                            ' name is read whenever the date is present. The same holds for
                            ' Erstellt and gesperrt, whose name columns come before the date
                            ' column that is tested.
                            If Not mydrAH.IsDBNull(16) Then
                                _FreigabeAM = mydrAH.GetDateTime(16)
                                _FreigabeVon = mydrAH.GetString(17)
                            End If
                            If Not mydrAH.IsDBNull(18) Then
                                _DurchgesehenAm = mydrAH.GetDateTime(18)
                                _DurchgesehenVon = mydrAH.GetString(19)
                            End If
                            If Not mydrAH.IsDBNull(20) Then
                                _QSAm = mydrAH.GetDateTime(20)
                                _QSVon = mydrAH.GetString(21)
                            End If
                            ' Logo, gesperrt, inPapierkorb, GroupCaptionName and the earlier text
                            ' columns are read without a NULL test. A NULL in any of them throws,
                            ' reaches the Catch and resets _ID to 0.
                            _LogoID = mydrAH.GetInt32(22)
                            If Not mydrAH.IsDBNull(24) Then
                                _Erstelltvon = mydrAH.GetString(23)
                                _ErstelltAm = mydrAH.GetDateTime(24)
                            End If
                            _gesperrt = mydrAH.GetBoolean(25)

                            If Not mydrAH.IsDBNull(27) Then
                                _gesperrtVon = mydrAH.GetString(26)
                                _gesperrtAm = mydrAH.GetDateTime(27)
                            End If

                            If Not mydrAH.IsDBNull(28) Then _Kommentar = mydrAH.GetString(28)
                            If Not mydrAH.IsDBNull(29) Then _letzteAenderungVon = mydrAH.GetString(29)
                            _inPapierkorb = mydrAH.GetBoolean(30)
                            If Not mydrAH.IsDBNull(31) Then _Zusatz = mydrAH.GetString(31)
                            If Not mydrAH.IsDBNull(32) Then _CheckSumme = mydrAH.GetString(32)
                            If Not mydrAH.IsDBNull(33) Then _aktiv = mydrAH.GetDateTime(33)
                            If Not mydrAH.IsDBNull(34) Then
                                _AHgesperrtAm = mydrAH.GetDateTime(34)
                                _AHgesperrtVon = mydrAH.GetString(35)
                            End If

                            If Not mydrAH.IsDBNull(36) Then _ausHandbuchJahr = mydrAH.GetString(36)
                            If Not mydrAH.IsDBNull(37) Then _letzteAenderung_AH = mydrAH.GetDateTime(37)
                            _prozent = 0
                            If Not mydrAH.IsDBNull(38) Then _prozent = mydrAH.GetInt32(38)
                            _GroupCaptionName = mydrAH.GetString(39)
                            _Sortindex = ""

                            ' JAE modules drop the first two characters of the dotted index.
                            ' Example: "2_8_3" becomes "2.8.3" and then "8.3". Other modules keep
                            ' all of it. In both cases a double underscore becomes a space:
                            ' "3_4_2__x" turns into "3.4.2 x".
                            If _Modul.ToUpper = "JAE" Or _Modul.ToUpper = "BILMOG_JAE" Then
                                _Document_Index = Strings.Right(_Document_IndexDB.Replace("_", "."), _Document_IndexDB.Length - 2).Replace("..", " ")
                            Else
                                _Document_Index = _Document_IndexDB.Replace("_", ".").Replace("..", " ")
                            End If

                            ' The match ignores case, so "xlsx" and "XLS" both give Excel.
                            ' Anything unlisted, such as "docm", gives Sonstiges.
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
                    mydrAH.Close()
                End Using
                ' Logoname is fetched on the same connection after the reader is closed. With no
                ' Logo row for the ID, ExecuteScalar returns Nothing and _Logoname stays Nothing.
                If IsNumeric(_LogoID) Then
                    strQry = "select Logoname from Logo where ID=@ID"
                    Using sqlcomm As New SqlCommand(strQry, sqlconn)
                        sqlcomm.Parameters.Clear()
                        sqlcomm.Parameters.Add("@ID", SqlDbType.Int).Value = _LogoID
                        _Logoname = sqlcomm.ExecuteScalar
                    End Using
                End If

                sqlconn.Close()
            End Using

        Catch ex As Exception
            ' With _ID at 0, Arbeitshilfe_speichern with a grid view skips this object.
            _ID = 0
            MsgBox("Fehler beim Lesen des AP (CAP514)")
            My.Application.Log.WriteEntry("Fehler beim Lesen des AP (CAP514, " & ex.Message & ")", TraceEventType.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Copies _Daten from the start and closes the caller's stream. _Daten is rewound first, so
    ''' every write from the same object gets the whole content.
    ''' </summary>
    Public Sub schreibeDatei(fs As FileStream)
        _Daten.Position = 0
        _Daten.CopyTo(fs)
        fs.Close()
    End Sub
    ''' <summary>
    ''' The existing file is deleted first because OpenOrCreate does not truncate. A longer old file
    ''' would otherwise keep its trailing bytes after the new content. The caller's name is cleaned
    ''' by RemoveInvalidChars before it is used.
    ''' </summary>
    Public Sub schreibeDatei(PfadName As String)
        If System.IO.File.Exists(RemoveInvalidChars(PfadName)) Then
            System.IO.File.Delete(RemoveInvalidChars(PfadName))
        End If
        Dim fs As FileStream = New FileStream(RemoveInvalidChars(PfadName), FileMode.OpenOrCreate, FileAccess.Write)
        _Daten.Position = 0
        _Daten.CopyTo(fs)
        fs.Close()
    End Sub
    ''' <summary>
    ''' Writes to a new temp file and stores its path in _DateiPfad for the later save. Example:
    ''' Dateiname "Plan" with Endung "xlsx" gives "Plan_(&lt;random&gt;).xlsx" in QSSUSERpathTemp.
    ''' The random part keeps repeated exports from colliding.
    ''' </summary>
    Public Sub schreibeDatei()
        Dim myname As String = RemoveInvalidChars(_Dateiname) & "_(" & Path.GetRandomFileName & ")." & _Endung
        _DateiPfad = QSSUSERpathTemp & "\" & myname
        If System.IO.File.Exists(_DateiPfad) Then
            System.IO.File.Delete(_DateiPfad)
        End If
        Dim fs As FileStream = New FileStream(_DateiPfad, FileMode.OpenOrCreate, FileAccess.Write)
        _Daten.Position = 0
        _Daten.CopyTo(fs)
        fs.Close()
    End Sub
    ''' <summary>
    ''' Clears the release of one row: FreigabeVon becomes "", FreigabeAM NULL and prozent 33, and
    ''' the last-change columns record the user. It works on the database alone, and a loaded
    ''' instance keeps its old values.
    ''' </summary>
    Public Shared Sub setFreigabeEntfernen(AHID As Integer, AngemeldeterUserKuerzel As String)
        Dim connstring As String = My.Settings.TELTANOR_ConnectionString
        Dim strupdate As String = "Update [Arbeitshilfen] set Freigabevon =@1,FreigabeAM=@2,letzteAenderungVon=@3,letzteAenderung=@4,letzteAenderung_AH=@5,prozent=@6 Where id = @ID"
        Using sqlconn As New SqlConnection(connstring)
            sqlconn.Open()
            Using sqlcomm As New SqlCommand(strupdate, sqlconn)
                sqlcomm.Parameters.Clear()
                sqlcomm.Parameters.AddWithValue("@ID", AHID)
                sqlcomm.Parameters.AddWithValue("@1", "")
                sqlcomm.Parameters.AddWithValue("@2", DBNull.Value)
                sqlcomm.Parameters.AddWithValue("@3", AngemeldeterUserKuerzel)
                sqlcomm.Parameters.AddWithValue("@4", DateTime.Now)
                sqlcomm.Parameters.AddWithValue("@5", DateTime.Now)
                sqlcomm.Parameters.AddWithValue("@6", 33)
                Try
                    sqlcomm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Setzen Fertig-Flag (Code UA3073).")
                    My.Application.Log.WriteEntry("Fehler  beim Setzen Fertig-Flag  (Code UA3073, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            sqlconn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Releases one row: FreigabeVon and FreigabeAM take the user and the current time, and prozent
    ''' becomes 100. The last-change columns are stamped with the same user.
    ''' </summary>
    Public Shared Sub setFreigabe(AHID As Integer, AngemeldeterUserKuerzel As String)
        Dim connstring As String = My.Settings.TELTANOR_ConnectionString
        Dim strupdate As String = "Update [Arbeitshilfen] set Freigabevon =@1,FreigabeAM=@2,letzteAenderungVon=@3,letzteAenderung=@4,letzteAenderung_AH=@5,prozent=@6 Where id = @ID"
        Using sqlconn As New SqlConnection(connstring)
            sqlconn.Open()
            Using sqlcomm As New SqlCommand(strupdate, sqlconn)
                sqlcomm.Parameters.Clear()
                sqlcomm.Parameters.AddWithValue("@ID", AHID)
                sqlcomm.Parameters.AddWithValue("@1", AngemeldeterUserKuerzel)
                sqlcomm.Parameters.AddWithValue("@2", DateTime.Now)
                sqlcomm.Parameters.AddWithValue("@3", AngemeldeterUserKuerzel)
                sqlcomm.Parameters.AddWithValue("@4", DateTime.Now)
                sqlcomm.Parameters.AddWithValue("@5", DateTime.Now)
                sqlcomm.Parameters.AddWithValue("@6", 100)
                Try
                    sqlcomm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Setzen Fertig-Flag (Code UA3073).")
                    My.Application.Log.WriteEntry("Fehler  beim Setzen Fertig-Flag  (Code UA3073, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            sqlconn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sets only the Durchgesehen pair and letzteAenderung_AH, and prozent is left alone. A later
    ''' UpdateDocinDB from an instance loaded earlier writes back the old values, and SaveDocinDB
    ''' clears them.
    ''' </summary>
    Public Shared Sub setDurchgesehen(AHID As Integer, AngemeldeterUserKuerzel As String)
        Dim connstring As String = My.Settings.TELTANOR_ConnectionString
        Dim strupdate As String = "Update [Arbeitshilfen] set Durchgesehenvon=@1,Durchgesehenam=@2,letzteAenderung_AH=@3 Where id = @ID"
        Using sqlconn As New SqlConnection(connstring)
            sqlconn.Open()
            Using sqlcomm As New SqlCommand(strupdate, sqlconn)
                sqlcomm.Parameters.Clear()
                sqlcomm.Parameters.AddWithValue("@ID", AHID)
                sqlcomm.Parameters.AddWithValue("@1", AngemeldeterUserKuerzel)
                sqlcomm.Parameters.AddWithValue("@2", DateTime.Now)
                sqlcomm.Parameters.AddWithValue("@3", DateTime.Now)
                Try
                    sqlcomm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Setzen Fertig-Flag (Code UA3073).")
                    My.Application.Log.WriteEntry("Fehler  beim Setzen Fertig-Flag  (Code UA3073, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            sqlconn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Counterpart of setDurchgesehen for the QS pair. prozent and the other last-change columns
    ''' are not touched.
    ''' </summary>
    Public Shared Sub setQS(AHID As Integer, AngemeldeterUserKuerzel As String)
        Dim connstring As String = My.Settings.TELTANOR_ConnectionString
        Dim strupdate As String = "Update [Arbeitshilfen] set QSvon =@1,QSam=@2,letzteAenderung_AH=@3 Where id = @ID"
        Using sqlconn As New SqlConnection(connstring)
            sqlconn.Open()
            Using sqlcomm As New SqlCommand(strupdate, sqlconn)
                sqlcomm.Parameters.Clear()
                sqlcomm.Parameters.AddWithValue("@ID", AHID)
                sqlcomm.Parameters.AddWithValue("@1", AngemeldeterUserKuerzel)
                sqlcomm.Parameters.AddWithValue("@2", DateTime.Now)
                sqlcomm.Parameters.AddWithValue("@3", DateTime.Now)
                Try
                    sqlcomm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Setzen QS-Flag (Code UA3120).")
                    My.Application.Log.WriteEntry("Fehler  beim Setzen QS-Flag  (Code UA3120, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            sqlconn.Close()
        End Using
    End Sub

End Class
