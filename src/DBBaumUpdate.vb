' Reads rows from the Baum table and from the per-module {Modus}_Handbuch and Arbeitshilfen tables
' through SqlClient, and writes derived values back into them, using the connection string from
' Settings. Most routines work in two phases. First one connection reads the rows to change into a
' list of structures or SQL strings. Then a fresh connection, or the same one after its reader is
' closed, replays the updates and reports progress through the Start, Pos, Message and Ende
' events. Schreibe_Baum splits Baum rows that hold several documents into sibling rows and then
' calls Schreibe_Baum_details, which refreshes Icon and Name from the Handbuch tables. setID_ROOT
' walks ID_Parent links through getRootName and findParentRoot. Many failures end in a MsgBox and
' the routine then returns normally.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class DBBaumUpdate
    ''entries for Treemodul
    Private Structure BAUM_MODUS_JAHR
        Dim Jahr As String
        Dim Modus As String
    End Structure
    ''' <summary>
    ''' Step counter shared by schreibe_Baum_neu and UpdateBaumDateiInformationen. Each resets it to
    ''' 0 before its batch, so the Pos values restart with every batch and match the max sent by
    ''' that batch's Start.
    ''' </summary>
    Private _myindex As Integer = 0
    ''' <summary>
    ''' Pos reports the current step. Batches first send 0 and then 1..n just before each statement
    ''' runs. setSortIndexArbeitspapiere and setGROUPCAPTION_Name raise Start and Message but never
    ''' Pos.
    ''' </summary>
    Public Event Pos(Position As Double)
    Public Event Start(max As Double)
    Public Event Ende()
    Public Event Message(Nachricht As String)

    ''' <summary>
    ''' One Baum row still lacking ROOT_Name. ID_Index, sModus and sJahr together identify the row
    ''' in the later UPDATE, and sNummer is the key for the root lookup.
    ''' </summary>
    Private Structure BaumRootData
        Dim sNummer As String
        Dim sJahr As String
        Dim sModus As String
        Dim ID_Index As Integer
        Dim SQL_Update_Query As String
    End Structure
    ''' <summary>
    ''' Runs the statements in list order on one connection through one reused command. There is no
    ''' transaction: if a statement throws, the earlier ones stay applied, the rest are skipped, and
    ''' only a MsgBox reports it.
    ''' </summary>
    Private Sub UpdateTable_Handbuch(mySQLQUerylist As List(Of String))
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim strsql As String = String.Empty

        Try
            Using sqlconn As SqlConnection = New SqlConnection(strConnString)
                sqlconn.Open()
                Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)
                    For Each myquery As String In mySQLQUerylist
                        sqlComm.CommandText = myquery
                        sqlComm.ExecuteNonQuery()
                    Next

                End Using
                If sqlconn.State = ConnectionState.Open Then sqlconn.Close()


            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For every ID in {ModulNameDB}_Handbuch, sets Vorgaenger to the ID of the row with the same
    ''' Document_Index and Art that has the highest VersionUp below this row's. Example: IDs 10, 11
    ''' and 12 share Document_Index and Art and have VersionUp 1, 2 and 3. Then 12 gets 11, 11 gets
    ''' 10, and 10 gets NULL, because the scalar subquery finds no row for it.
    ''' </summary>
    Public Sub setVorgänger(ModulNameDB As String)
        Dim mySQLQueryList As New List(Of String)
        ' ModulNameDB is formatted straight into the table name with String.Format, so it must be
        ' a plain table-name prefix. Only the ID placeholder comes from the database.
        Dim myquery As String = "update {0}_Handbuch set Vorgaenger = 
                                        (
                                        Select Top 1 ID from {0}_Handbuch where Document_Index = (Select Document_Index from {0}_Handbuch where ID = {1}) And Art = (Select Art from {0}_Handbuch where ID = {1}) And ID <> {1} And VersionUp <   (Select VersionUp from {0}_Handbuch where ID = {1})  order by VersionUp desc 
                                        )
                                        where ID = {1}"
        Dim select_all As String = "Select ID from {0}_Handbuch"
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlComm As SqlCommand = New SqlCommand(String.Format(select_all, ModulNameDB), sqlconn)
                ' All IDs are read and the reader is closed before any update runs. The updates
                ' are then sent through UpdateTable_Handbuch on its own connection, so reading and
                ' writing never overlap.
                Dim idreader As SqlDataReader = sqlComm.ExecuteReader()
                If (idreader.HasRows) Then
                    While idreader.Read()
                        ' The ID column is read with GetInt32, so it must be an int column.
                        mySQLQueryList.Add(String.Format(myquery, ModulNameDB, idreader.GetInt32(0).ToString))
                    End While

                End If
                idreader.Close()
            End Using
            sqlconn.Close()
        End Using
        UpdateTable_Handbuch(mySQLQueryList)
    End Sub
    ''' <summary>
    ''' Returns the largest id_Index for one Modus and Jahr. schreibe_Baum_neu numbers its inserted
    ''' rows upward from this value. Jahr goes through CInt, so it must be numeric. This call runs
    ''' before schreibe_Baum_neu enters its Try, so a failure here reaches the caller of
    ''' Schreibe_Baum.
    ''' </summary>
    Private Function get_maxID(ModulDBName As String, Jahr As String) As Integer
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString

        Dim strsql As String = "select max(id_Index) from Baum where Modus=@1 and Jahr=@2 "
        Dim mymax As Integer
        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)
                sqlComm.Parameters.Clear()
                sqlComm.Parameters.Add("@1", SqlDbType.NVarChar).Value = ModulDBName
                sqlComm.Parameters.Add("@2", SqlDbType.Int).Value = CInt(Jahr)
                mymax = CInt(sqlComm.ExecuteScalar())
            End Using
            sqlconn.Close()
        End Using
        Return mymax
    End Function
    ''' <summary>
    ''' Counts the Baum rows that pass the same 'y'-in-Dokumente filter that Schreibe_Baum uses to
    ''' choose its Modus/Jahr pairs.
    ''' </summary>
    Private Function get_maxBaumQuery() As Integer
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString

        Dim strsql As String = "select count(*) from Baum where CHARINDEX('y',Dokumente) > 0 and len(Dokumente) > 0"
        Dim mymax As Integer
        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)
                mymax = CInt(sqlComm.ExecuteScalar())
            End Using
            sqlconn.Close()
        End Using
        Return mymax
    End Function
    ''' <summary>
    ''' Copy of one Arbeitshilfen row, kept so the updates can run after the reader has closed.
    ''' saushandbuch is "" when the column is NULL. The Document_Index, Modul and Dateiname columns
    ''' are read with GetString and must be non-NULL.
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
    ''' Runs UpdateBaumDateiInformationen once for each distinct Modus in Baum. Ende is raised only
    ''' when at least one Modus exists. When called from Schreibe_Baum, listeners therefore receive
    ''' Ende here and again from Schreibe_Baum.
    ''' </summary>
    Public Sub Schreibe_Baum_details()
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim BAUM_MODUS_JAHR_list As New List(Of BAUM_MODUS_JAHR)


        Dim strsql As String = " select DISTINCT Modus from Baum"
        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlcomm As SqlCommand = New SqlCommand(strsql, sqlconn)
                Dim _sqlreader_dokumente As SqlDataReader = sqlcomm.ExecuteReader()
                If (_sqlreader_dokumente.HasRows) Then

                    While _sqlreader_dokumente.Read
                        Dim my_BAUM_MODUS_JAHR As New BAUM_MODUS_JAHR
                        my_BAUM_MODUS_JAHR.Modus = _sqlreader_dokumente.GetString(0)

                        BAUM_MODUS_JAHR_list.Add(my_BAUM_MODUS_JAHR)
                    End While

                End If
            End Using
            sqlconn.Close()
        End Using
        _myindex = 0
        If BAUM_MODUS_JAHR_list.Count > 0 Then
            For Each _BAUM_MODUS_JAHR As BAUM_MODUS_JAHR In BAUM_MODUS_JAHR_list
                ' Each Modus starts its own batch, with its own Start, Message and Pos sequence.
                UpdateBaumDateiInformationen(_BAUM_MODUS_JAHR.Modus)
            Next
            RaiseEvent Ende()
        End If
    End Sub
    ''' <summary>
    ''' Collects each distinct Modus/Jahr pair among the Baum rows whose Dokumente contains 'y'. It
    ''' splits those rows per pair and then refreshes the icons and names of all modules. Jahr is
    ''' read with GetInt16, so the column must be smallint.
    ''' </summary>
    Public Sub Schreibe_Baum()
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim BAUM_MODUS_JAHR_list As New List(Of BAUM_MODUS_JAHR)

        'MODUS, Jahr
        Dim strsql As String = " select DISTINCT Modus, Jahr from Baum where CHARINDEX('y',Dokumente) > 0 and len(Dokumente) > 0 "
        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlcomm As SqlCommand = New SqlCommand(strsql, sqlconn)
                Dim _sqlreader_dokumente As SqlDataReader = sqlcomm.ExecuteReader()
                If (_sqlreader_dokumente.HasRows) Then

                    While _sqlreader_dokumente.Read
                        Dim my_BAUM_MODUS_JAHR As New BAUM_MODUS_JAHR
                        my_BAUM_MODUS_JAHR.Modus = _sqlreader_dokumente.GetString(0)
                        my_BAUM_MODUS_JAHR.Jahr = _sqlreader_dokumente.GetInt16(1).ToString()
                        BAUM_MODUS_JAHR_list.Add(my_BAUM_MODUS_JAHR)
                    End While

                End If
            End Using
            sqlconn.Close()
        End Using
        _myindex = 0
        If BAUM_MODUS_JAHR_list.Count > 0 Then
            For Each _BAUM_MODUS_JAHR As BAUM_MODUS_JAHR In BAUM_MODUS_JAHR_list
                ' Pairs run one after another, and each pair reads its own id_Index maximum. The
                ' inserts of one pair therefore do not collide with each other within that Modus
                ' and Jahr.
                schreibe_Baum_neu(_BAUM_MODUS_JAHR.Modus, _BAUM_MODUS_JAHR.Jahr)
            Next
            ' The details step runs after all inserts, so the new rows, whose Dokumente hold
            ' single IDs, can match Handbuch IDs in the Dokumente update.
            Schreibe_Baum_details()
            RaiseEvent Ende()
        End If
    End Sub
    ''' <summary>
    ''' For each Baum row of this Modus and Jahr whose Dokumente contains 'y' and also "___" after
    ''' position 0, builds one INSERT per numeric document token plus one UPDATE of the row's
    ''' parent. All the statements are collected first and then executed on the same connection.
    ''' Example: Dokumente "y___12_15" splits into "y", "", "", "12" and "15". The "y" and the empty
    ''' tokens are skipped, so with mymax 100 two copies are inserted, with ID_Index 101 and 102 and
    ''' Dokumente "12" and "15".
    ''' </summary>
    Private Sub schreibe_Baum_neu(ModulDBName As String, Jahr As String)
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim mySQllist As New List(Of String)
        Dim mymax As Integer = get_maxID(ModulDBName, Jahr)

        Dim strsql2 As String = "SELECT [ID_Index]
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
                                        FROM [dbo].[Baum] where Modus=@1 and Jahr =@2 and CHARINDEX('y',Dokumente) >0 "
        Dim meineangehaengtenDokumente As String
        Dim tmpID_Index As Integer
        Dim tmpSuchIndex As String
        Dim tmpNummer As String
        Dim tmpName As String
        Dim tmpIcon As Integer
        Dim tmpModus As String
        Dim tmpDokumente As String
        Dim tmpID_Parent As Integer
        Dim tmpSortindex As String = ""
        Dim tmpROOT_Name As String

        Try
            Using sqlconn As SqlConnection = New SqlConnection(strConnString)
                sqlconn.Open()
                Using sqlComm As SqlCommand = New SqlCommand(strsql2, sqlconn)
                    sqlComm.Parameters.Clear()
                    sqlComm.Parameters.Add("@1", SqlDbType.NVarChar).Value = ModulDBName
                    sqlComm.Parameters.Add("@2", SqlDbType.Int).Value = CInt(Jahr)
                    Dim _sqlreader_dokumente As SqlDataReader = sqlComm.ExecuteReader()
                    If (_sqlreader_dokumente.HasRows) Then

                        While _sqlreader_dokumente.Read
                            tmpID_Index = _sqlreader_dokumente.GetInt32(0)
                            tmpSuchIndex = ""
                            tmpSortindex = ""
                            If Not _sqlreader_dokumente.IsDBNull(1) Then
                                tmpSuchIndex = _sqlreader_dokumente.GetString(1)
                            End If
                            tmpNummer = _sqlreader_dokumente.GetString(2)
                            tmpName = _sqlreader_dokumente.GetString(3)
                            ' Jahr is overwritten with the row's own Jahr. This is the same value
                            ' the query filtered on, and later statements and the progress message
                            ' use it.
                            Jahr = _sqlreader_dokumente.GetInt16(4)
                            tmpIcon = _sqlreader_dokumente.GetInt16(5)
                            tmpModus = _sqlreader_dokumente.GetString(6)
                            ' The CHARINDEX filter in the query already rules out NULL Dokumente,
                            ' so tmpDokumente is set on every row read.
                            If Not _sqlreader_dokumente.IsDBNull(7) Then
                                tmpDokumente = _sqlreader_dokumente.GetString(7)
                            End If
                            tmpID_Parent = _sqlreader_dokumente.GetInt32(8)
                            If Not _sqlreader_dokumente.IsDBNull(9) Then
                                tmpSortindex = _sqlreader_dokumente.GetString(9)
                            End If
                            tmpROOT_Name = _sqlreader_dokumente.GetString(10)
                            If tmpDokumente.IndexOf("___") > 0 Then 'Mehrfachverzweiung
                                Dim tmplist() = tmpDokumente.Split("_")
                                For Each tmpitemtoken In tmplist
                                    ' A token qualifies only when it has no 'y', is non-empty and
                                    ' Val gives more than 0. So "0", "abc" and "y" are skipped,
                                    ' and "12a" passes because Val reads its leading 12.
                                    If tmpitemtoken.IndexOf("y") = -1 And tmpitemtoken.Length > 0 And Val(tmpitemtoken) > 0 Then
                                        mymax = mymax + 1
                                        ' Each copy keeps every column of the source row,
                                        ' including its ID_Parent, so it becomes a sibling of the
                                        ' source row. Only ID_Index and Dokumente differ. Text
                                        ' values are embedded as literals with single quotes
                                        ' doubled, and numeric values are not quoted.
                                        mySQllist.Add(String.Format("INSERT INTO [dbo].[Baum]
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
                                           ,[ROOT_Name])
                                     VALUES
                                           ({0},'{1}','{2}','{3}',{4},{5},'{6}','{7}',{8},'{9}','{10}')",
                                                                             mymax, Replace(tmpSuchIndex, "'", "''"), Replace(tmpNummer, "'", "''"), Replace(tmpName, "'", "''"), Jahr, tmpIcon, Replace(tmpModus, "'", "''"), Replace(tmpitemtoken, "'", "''"), tmpID_Parent, Replace(tmpSortindex, "'", "''"), Replace(tmpROOT_Name, "'", "''")))

                                        ' Inside this interpolated string, {0} is the literal
                                        ' expression 0, so the parent row (ID_Index =
                                        ' tmpID_Parent, same Modus and Jahr) gets Dokumente '0'
                                        ' and Icon 0. The same update is added once for each
                                        ' qualifying token.
                                        mySQllist.Add($"UPDATE [dbo].[Baum] set Dokumente = '{0}', Icon = {0} where ID_Index={tmpID_Parent} and Modus='{Replace(tmpModus, "'", "''")}' and Jahr={Jahr}")
                                    End If
                                Next
                            End If
                        End While
                    End If
                    ' The reader must be closed before the same connection can run the collected
                    ' statements.
                    _sqlreader_dokumente.Close()
                End Using
                Dim strsql3 As String = String.Empty
                Dim mypos As Integer = 0
                Try
                    ' The statements run in list order with no transaction. If one fails, the
                    ' remaining ones are skipped, the earlier ones stay applied, and code
                    ' UPSGCN287 shows the message. Pos is raised before each statement runs.
                    Using sqlComm As SqlCommand = New SqlCommand(strsql3, sqlconn)

                        RaiseEvent Start(mySQllist.Count)
                        RaiseEvent Pos(0)
                        RaiseEvent Message($"Aktualisiere Baum: {ModulDBName} Jahr: {Jahr}")
                        _myindex = 0
                        For Each myquery As String In mySQllist
                            _myindex += 1
                            RaiseEvent Pos(_myindex)
                            sqlComm.CommandText = myquery
                            sqlComm.ExecuteNonQuery()
                        Next
                    End Using
                    If sqlconn.State = ConnectionState.Open Then sqlconn.Close()
                Catch ex As Exception
                    MsgBox($"Fehler Code: UPSGCN287 Beschreibung:{ex.Message}")
                Finally
                End Try

            End Using
        Catch ex As Exception
            ' Covers failures in opening the connection or reading the rows. In that case nothing
            ' from this pair has been written.
            MsgBox("Fehler Code: UPSGCN295")
        End Try

    End Sub
    ''' <summary>
    ''' Runs the statements in order on one connection with a reused command, with no transaction.
    ''' The first failure stops the loop and is shown with code UPSGCN324.
    ''' </summary>
    Private Sub Execute_SQLQuerylist(mySQLQuerylist As List(Of String))
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim strsql As String = String.Empty
        Dim mypos As Integer = 0
        Try
            Using sqlconn As SqlConnection = New SqlConnection(strConnString)
                sqlconn.Open()
                Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)
                    For Each myquery As String In mySQLQuerylist
                        sqlComm.CommandText = myquery
                        sqlComm.ExecuteNonQuery()
                    Next

                End Using
                If sqlconn.State = ConnectionState.Open Then sqlconn.Close()


            End Using

        Catch ex As Exception
            MsgBox($"Fehler Code: UPSGCN324 Beschreibung: {ex.Message} ")
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Reads every row of {ModulDBName}_Handbuch and works out an Icon number from STD, Art and
    ''' Endung. It then queues an update that copies that Icon and the Dateiname into Baum, and runs
    ''' the queue as one progress batch. ModulDBName is interpolated into the table name, so it must
    ''' be a plain name.
    ''' </summary>
    Private Sub UpdateBaumDateiInformationen(ModulDBName As String)
        Dim myIcon As String
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim mySQLQuerylist As New List(Of String)
        '0=RE
        '1=RE_neu
        '2=AH
        '3=AH_neu
        '4=xls
        '5=xls_neu
        '6=pdf
        '7=pdf_neu
        '8= = Make TOC Mit Headlineanker
        Dim myart As String
        Dim mySTD As Boolean
        Dim myEndung As String
        Dim strsql As String = $"SELECT [ID]
                                        ,[Dateiname]
                                        ,[STD]
                                        ,[Art]
                                        ,[Endung]
                                  FROM [dbo].[{ModulDBName}_Handbuch]"


        Try
            Using sqlconn As SqlConnection = New SqlConnection(strConnString)
                sqlconn.Open()

                Dim mypos As Integer
                Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)
                    Dim _sqlreader_Handbuch As SqlDataReader = sqlComm.ExecuteReader()
                    If (_sqlreader_Handbuch.HasRows) Then

                        While _sqlreader_Handbuch.Read
                            ' Art and Endung are read with GetString and STD with GetBoolean, so
                            ' NULL in any of them throws. The outer catch (UPSGCN422) then drops
                            ' every update for this Modus.
                            myart = _sqlreader_Handbuch.GetString(3)
                            mySTD = _sqlreader_Handbuch.GetBoolean(2)
                            myEndung = _sqlreader_Handbuch.GetString(4).ToUpper


                            '0=RE
                            '1=RE_neu
                            '2=AH
                            '3=AH_neu
                            '4=xls
                            '5=xls_neu
                            '6=pdf
                            '7=pdf_neu
                            '8= = Make TOC Mit Headlineanker
                            If mySTD Then
                                Select Case myart
                                    Case("RE")
                                        myIcon = "1"
                                    Case("AH")
                                        myIcon = "2"
                                    Case Else
                                        myIcon = "7"
                                End Select
                            Else
                                Select Case myart
                                    Case("AH")
                                        myIcon = "3"
                                    Case("RE")
                                        myIcon = "4"
                                    Case Else
                                        myIcon = "7"
                                End Select
                            End If
                            ' The upper-cased Endung adjusts the base: DOC keeps it, PDF adds 4,
                            ' XLS adds 2, and any other extension forces 7. DOC is tested first.
                            ' Examples: STD, RE and ".pdf" give 1+4 = 5. No STD, AH and ".xlsx"
                            ' give 3+2 = 5. STD, other Art and ".pdf" give 7+4 = 11.
                            If myEndung.IndexOf("DOC") > -1 Then
                                'doc_neu
                            ElseIf myEndung.IndexOf("PDF") > -1 Then
                                ' myIcon is a String, so the sum is converted back to text before
                                ' it is placed in the SQL.
                                myIcon = CInt(myIcon) + 4
                            ElseIf myEndung.IndexOf("XLS") > -1 Then
                                myIcon = CInt(myIcon) + 2
                            Else
                                myIcon = "7"
                            End If

                            ' The update matches on Dokumente within this Modus. Every Baum row of
                            ' any Jahr whose Dokumente equals this Handbuch ID as text gets the
                            ' same Icon and Name, and rows whose Dokumente holds several IDs do
                            ' not match.
                            mySQLQuerylist.Add(String.Format("Update [dbo].[Baum]
                                           set [Icon] = {0}, [Name]='{1}' where [Dokumente]='{2}' and [Modus]='{3}'", myIcon, Replace(_sqlreader_Handbuch.GetString(1), "'", "''"), _sqlreader_Handbuch.GetInt32(0).ToString, Replace(ModulDBName, "'", "''")))

                        End While

                    End If
                    _sqlreader_Handbuch.Close()
                End Using
                Dim strsql3 As String = String.Empty
                mypos = 0
                Try
                    ' The command starts with the SELECT text, but every executed statement
                    ' replaces CommandText first. An empty list executes nothing apart from the
                    ' Start, Pos(0) and Message events.
                    Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)

                        RaiseEvent Start(mySQLQuerylist.Count)
                        RaiseEvent Pos(0)
                        RaiseEvent Message($"Lade DateiInfo Baum: {ModulDBName}")
                        _myindex = 0
                        For Each myquery As String In mySQLQuerylist
                            _myindex += 1
                            RaiseEvent Pos(_myindex)
                            sqlComm.CommandText = myquery
                            sqlComm.ExecuteNonQuery()
                        Next

                    End Using
                    If sqlconn.State = ConnectionState.Open Then sqlconn.Close()


                Catch ex As Exception
                    ' A failing update stops the rest of this Modus's batch, and the earlier
                    ' updates stay applied.
                    MsgBox($"Fehler Code: UPSGCN413 Beschreibung: {ex.Message}")
                Finally

                End Try

                sqlconn.Close()
            End Using

        Catch ex As Exception
            MsgBox("Fehler Code: UPSGCN422")
        End Try

    End Sub
    ''' <summary>
    ''' For the Arbeitshilfen rows of one ID_Mandant whose SortIndex is NULL or empty, writes
    ''' SortIndex as getSortIndex(Document_Index) followed by Dateiname. myIDMandant is a String
    ''' placed in an Int parameter, so it must hold a number.
    ''' </summary>
    Public Sub setSortIndexArbeitspapiere(myIDMandant As String)
        Dim strconn As String = Settings.Default.TELTANOR_ConnectionString
        Dim strquery As String
        Dim all_GCData_list As New List(Of GCData)
        Dim strsql As String = "SELECT ID, [Document_Index], Modul, ID_Mandant,aushandbuch,Dateiname From Arbeitshilfen WHERE ID_Mandant=@ID AND (SortIndex is Null or SortIndex='')"
        Dim myReader As SqlDataReader
        Try
            Using sqlconn As SqlConnection = New SqlConnection(strconn)
                sqlconn.Open()
                Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)
                    sqlComm.Parameters.Clear()
                    sqlComm.Parameters.Add("@ID", SqlDbType.Int).Value = myIDMandant
                    myReader = sqlComm.ExecuteReader
                    If myReader.HasRows Then
                        While myReader.Read
                            Dim myGCData As New GCData
                            myGCData.sID = myReader.GetInt32(0)
                            myGCData.sDocument_Index = myReader.GetString(1)
                            myGCData.sModul = myReader.GetString(2)
                            myGCData.sID_Mandant = myReader.GetInt32(3)
                            If Not myReader.IsDBNull(4) Then
                                myGCData.saushandbuch = myReader.GetString(4)
                            Else
                                myGCData.saushandbuch = ""
                            End If

                            myGCData.sDateiname = myReader.GetString(5)
                            all_GCData_list.Add(myGCData)
                        End While
                    End If
                    myReader.Close()

                End Using
                sqlconn.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen des Mandanten ()")
        End Try

        ' The update phase has no Try, so a failing update ends the loop and the exception reaches
        ' the caller. Rows updated before it keep their new SortIndex.
        Using sqlconn As SqlConnection = New SqlConnection(strconn)
            sqlconn.Open()
            Dim myPos As Double = 0
            If all_GCData_list.Count > 0 Then
                RaiseEvent Start(all_GCData_list.Count)
                RaiseEvent Message("Aktualisiere Arbeitshilfen-Ansicht...")
            End If
            For Each _GCData As GCData In all_GCData_list

                myPos += 1
                Dim cmdupsertnr As SqlClient.SqlCommand = New SqlCommand(strquery, sqlconn)
                strquery = "Update Arbeitshilfen set SortIndex=@SORTINDEX WHERE ID =@ID"
                cmdupsertnr = New SqlCommand(strquery, sqlconn)
                cmdupsertnr.Parameters.Clear()

                cmdupsertnr.Parameters.Add("@ID", SqlDbType.Int).Value = _GCData.sID
                ' Example: Document_Index "3_12_1" with Dateiname "a.doc" gives
                ' "003.012.001.000.000.000.000.a.doc".
                cmdupsertnr.Parameters.Add("@SORTINDEX", SqlDbType.NVarChar).Value = getSortIndex(_GCData.sDocument_Index) & _GCData.sDateiname

                cmdupsertnr.ExecuteNonQuery()
            Next

            sqlconn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Same as the per-mandant overload, but it covers every Arbeitshilfen row with a NULL or empty
    ''' SortIndex, across all ID_Mandant values.
    ''' </summary>
    Public Sub setSortIndexArbeitspapiere()
        Dim strconn As String = Settings.Default.TELTANOR_ConnectionString
        Dim strquery As String
        Dim all_GCData_list As New List(Of GCData)
        Dim strsql As String = "SELECT ID, [Document_Index], Modul, ID_Mandant,aushandbuch,Dateiname From Arbeitshilfen WHERE SortIndex is Null or SortIndex=''"
        Dim myReader As SqlDataReader
        Try
            Using sqlconn As SqlConnection = New SqlConnection(strconn)
                sqlconn.Open()
                Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)
                    sqlComm.Parameters.Clear()

                    myReader = sqlComm.ExecuteReader
                    If myReader.HasRows Then
                        While myReader.Read
                            Dim myGCData As New GCData
                            myGCData.sID = myReader.GetInt32(0)
                            myGCData.sDocument_Index = myReader.GetString(1)
                            myGCData.sModul = myReader.GetString(2)
                            myGCData.sID_Mandant = myReader.GetInt32(3)
                            If Not myReader.IsDBNull(4) Then
                                myGCData.saushandbuch = myReader.GetString(4)
                            Else
                                myGCData.saushandbuch = ""
                            End If

                            myGCData.sDateiname = myReader.GetString(5)
                            all_GCData_list.Add(myGCData)
                        End While
                    End If
                    myReader.Close()

                End Using
                sqlconn.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen des Mandanten ()")
        End Try

        Using sqlconn As SqlConnection = New SqlConnection(strconn)
            sqlconn.Open()
            Dim myPos As Double = 0
            If all_GCData_list.Count > 0 Then

                RaiseEvent Start(all_GCData_list.Count)
                RaiseEvent Message("Aktualisiere Arbeitshilfen-Ansicht...")
            End If
            For Each _GCData As GCData In all_GCData_list

                myPos += 1
                Dim cmdupsertnr As SqlClient.SqlCommand = New SqlCommand(strquery, sqlconn)
                strquery = "Update Arbeitshilfen set SortIndex=@SORTINDEX WHERE ID =@ID"
                cmdupsertnr = New SqlCommand(strquery, sqlconn)
                cmdupsertnr.Parameters.Clear()

                cmdupsertnr.Parameters.Add("@ID", SqlDbType.Int).Value = _GCData.sID
                cmdupsertnr.Parameters.Add("@SORTINDEX", SqlDbType.NVarChar).Value = getSortIndex(_GCData.sDocument_Index) & _GCData.sDateiname

                cmdupsertnr.ExecuteNonQuery()
            Next

            sqlconn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Turns an underscore-separated index into a fixed-width sort key. Each part is formatted with
    ''' three digits and a trailing dot, then "000." groups pad the key to seven groups. Example:
    ''' "3_12_1" has i = 3, so n = 3 and the padding loop runs 4 times, giving
    ''' "003.012.001.000.000.000.000.". With more than six parts no padding is added. A value of
    ''' 1000 or more prints with four digits and breaks the fixed width.
    ''' </summary>
    Friend Shared Function getSortIndex(meinIndex As String) As String
        Dim myList() As String
        myList = meinIndex.Split("_")
        Dim i As Integer = myList.Count()
        Dim mySortIndex As String = ""
        ' The parameter itself is reused as the loop variable. Parts for which Val gives 0, such
        ' as "", "GA" or "0", become "000.".
        For Each meinIndex In myList
            If Val(meinIndex) = 0 Then meinIndex = 0
            Try
                mySortIndex &= CDbl(meinIndex).ToString("000") & "."
            Catch ex As Exception
                ' A part that Val reads as non-zero but CDbl cannot convert, such as "12a",
                ' throws. The key built so far is then cleared and building continues with the
                ' next part, so the earlier groups are lost.
                mySortIndex = ""
            End Try
        Next
        ' n is computed from the original part count, so the total is i + (6 - i + 1) = 7 groups
        ' whenever i is at most 6.
        Dim n As Integer = (6 - i)
        Dim k As Integer
        For k = n To 0 Step -1

            mySortIndex &= "000."
        Next
        Return mySortIndex
    End Function

    ''' <summary>
    ''' For the Arbeitshilfen rows of one ID_Mandant with no GroupCaptionName, chooses a subquery
    ''' that returns a ROOT_Name from BAUM. It embeds that subquery in an UPDATE that sets
    ''' GroupCaptionName and also SortIndex, as setSortIndexArbeitspapiere does. Rows for which no
    ''' subquery is found are left unchanged and will be selected again on the next run.
    ''' </summary>
    Public Sub setGROUPCAPTION_Name(myIDMandant As String, myJahr As String)
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim strquery As String
        Dim myid_Index As String
        Dim myroot_Name As String
        Dim _count As Integer
        Dim all_GCData_list As New List(Of GCData)
        Dim strsql As String = "SELECT ID, [Document_Index], Modul, ID_Mandant,aushandbuch,Dateiname From Arbeitshilfen WHERE ID_Mandant=@ID AND (GroupCaptionName is Null or GroupCaptionName='')"
        Dim myReader As SqlDataReader
        Try
            Using sqlconn As SqlConnection = New SqlConnection(strConnString)
                sqlconn.Open()
                Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)
                    sqlComm.Parameters.Clear()
                    sqlComm.Parameters.Add("@ID", SqlDbType.Int).Value = myIDMandant
                    myReader = sqlComm.ExecuteReader
                    If myReader.HasRows Then
                        While myReader.Read
                            Dim myGCData As New GCData
                            myGCData.sID = myReader.GetInt32(0)

                            myGCData.sDocument_Index = myReader.GetString(1)
                            myGCData.sModul = myReader.GetString(2)
                            myGCData.sID_Mandant = myReader.GetInt32(3)
                            If Not myReader.IsDBNull(4) Then
                                myGCData.saushandbuch = myReader.GetString(4)
                            Else
                                myGCData.saushandbuch = ""
                            End If

                            myGCData.sDateiname = myReader.GetString(5)
                            all_GCData_list.Add(myGCData)
                        End While
                    End If
                    myReader.Close()

                End Using
                sqlconn.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler Code: UPSGCN585")
        End Try


        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Dim myPos As Double = 0

            If all_GCData_list.Count > 0 Then
                RaiseEvent Start(all_GCData_list.Count)
                RaiseEvent Message("Aktualisiere Arbeitshilfen-Ansicht...")
            End If
            For Each _GCData As GCData In all_GCData_list

                myPos += 1
                If _GCData.saushandbuch.Length = 0 Then
                    _GCData.saushandbuch = myJahr
                End If
                ' Example: Document_Index "3_12_1" gives the Nummer "3.12.1.".
                Dim myNummer As String = _GCData.sDocument_Index.Replace("_", ".") & "."
                ' Document_Index values with "__" after position 0 are looked up through
                ' SuchIndex, built from parts 3 and 4. Example: "1_2__5_7" splits into "1", "2",
                ' "", "5" and "7", giving "5_7". With fewer than five parts, GetValue throws, and
                ' the exception leaves the routine because this loop has no Try.
                If _GCData.sDocument_Index.IndexOf("__") > 0 Then 'Fall Ga/Pa
                    myid_Index = _GCData.sDocument_Index.Split("_").GetValue(3)
                    myid_Index += "_" & _GCData.sDocument_Index.Split("_").GetValue(4)
                    strquery = "select top 1 [ROOT_Name] from BAUM where [SuchIndex]=@SUCHINDEX and MODUS = @MODUS order By Jahr desc"
                Else 'Fall reguläre Akte
                    ' First checks whether any BAUM row has this Nummer under the row's own Modul.
                    ' If the count fails, the error goes only to the console and _count keeps its
                    ' value from the previous row.
                    strquery = "select top 1 count([ROOT_Name]) from BAUM where [Nummer] = @NUMMER and MODUS = @MODUS"
                    Dim myQuerycount As New SqlClient.SqlCommand(strquery, sqlconn)
                    myQuerycount.Parameters.Add("@NUMMER", SqlDbType.NVarChar).Value = myNummer
                    myQuerycount.Parameters.Add("@MODUS", SqlDbType.NVarChar).Value = _GCData.sModul
                    Try
                        _count = CInt(myQuerycount.ExecuteScalar())
                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                    End Try
                    If _count > 0 Then
                        strquery = "select top 1 [ROOT_Name] from BAUM where [Nummer] = @NUMMER and MODUS = @MODUS order By Jahr desc"
                    Else
                        ' As a fallback, looks under the Modus written as 'BILMOG_' plus the row's
                        ' Modul. If neither Modus has the Nummer, strquery becomes "" and the row
                        ' is skipped.
                        strquery = "select top 1 count([ROOT_Name]) from BAUM where [Nummer] = @NUMMER and MODUS = 'BILMOG_' + @MODUS"
                        myQuerycount = New SqlClient.SqlCommand(strquery, sqlconn)
                        myQuerycount.Parameters.Add("@NUMMER", SqlDbType.NVarChar).Value = myNummer
                        myQuerycount.Parameters.Add("@MODUS", SqlDbType.NVarChar).Value = _GCData.sModul
                        Try
                            _count = CInt(myQuerycount.ExecuteScalar())
                        Catch ex As Exception
                            Console.WriteLine(ex.Message)
                        End Try
                        If _count > 0 Then

                            strquery = "select top 1 [ROOT_Name] from BAUM where [Nummer] = @NUMMER and MODUS = 'BILMOG_' + @MODUS order By Jahr desc"

                            myQuerycount = New SqlClient.SqlCommand(strquery, sqlconn)
                            myQuerycount.Parameters.Add("@NUMMER", SqlDbType.NVarChar).Value = myNummer
                            myQuerycount.Parameters.Add("@MODUS", SqlDbType.NVarChar).Value = _GCData.sModul
                            Try
                                myroot_Name = CInt(myQuerycount.ExecuteScalar())
                            Catch ex As Exception
                                Console.WriteLine(ex.Message)
                            End Try
                        Else
                            strquery = ""

                        End If
                    End If
                End If
                Dim cmd As SqlClient.SqlCommand = New SqlCommand(strquery, sqlconn)

                If strquery.Length > 0 Then
                    ' The chosen SELECT becomes a scalar subquery. If it finds no row,
                    ' GroupCaptionName is set to NULL. Both ROOT_Name queries take the entry with
                    ' the highest Jahr.
                    strquery = String.Format("Update Arbeitshilfen set GroupCaptionName = ({0}), SortIndex=@SORTINDEX WHERE ID =@ID", strquery)
                    cmd = New SqlClient.SqlCommand(strquery, sqlconn)

                    cmd.Parameters.Clear()

                    ' All five parameters are added every time, and only the ones named in the
                    ' chosen subquery are used. @SUCHINDEX carries the value from the most recent
                    ' "__" row seen in this loop, or "" if none has been seen yet.
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _GCData.sID
                    cmd.Parameters.Add("@SORTINDEX", SqlDbType.NVarChar).Value = getSortIndex(_GCData.sDocument_Index) & _GCData.sDateiname
                    cmd.Parameters.Add("@SUCHINDEX", SqlDbType.NVarChar).Value = If(myid_Index, String.Empty)
                    cmd.Parameters.Add("@NUMMER", SqlDbType.NVarChar).Value = myNummer
                    cmd.Parameters.Add("@MODUS", SqlDbType.NVarChar).Value = _GCData.sModul
                    cmd.ExecuteNonQuery()

                End If
            Next

            sqlconn.Close()
        End Using

    End Sub
    ''' <summary>
    ''' Follows ID_Parent links within one Modus and Jahr until it reaches a row whose parent is 0
    ''' or the row itself, and builds the caption from that row. Example: row 7 has parent 3, and
    ''' row 3 has parent 0, Nummer "2." and Name "X". With myformat 0 the result is "2. - X". The
    ''' chain must end that way, or the recursion never stops.
    ''' </summary>
    Private Function findParentRoot(Id As String, ID_Index As String, myJahr As String, Modul As String, Optional myformat As Integer = 0) As String
        Dim myIDRoot As String
        Dim mymynummer As String
        Dim myParent As String
        Dim myname As String
        Dim myid_index As String
        Dim mysuchindex As String
        Dim strsql As String = "SELECT ID_Index, ID_Parent, Name, Nummer From Baum WHERE (ID_Index = @ID_index) AND (Modus = @Modus) AND (Jahr = @Jahr)"
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim myResult As String
        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)

                sqlComm.Parameters.Clear()
                sqlComm.Parameters.Add("@ID_index", SqlDbType.Int).Value = ID_Index
                sqlComm.Parameters.Add("@Modus", SqlDbType.NVarChar).Value = Modul
                sqlComm.Parameters.Add("@Jahr", SqlDbType.NVarChar).Value = myJahr
                Dim _sqlreader_subnodes As SqlDataReader = sqlComm.ExecuteReader()
                If (_sqlreader_subnodes.HasRows) Then
                    ' If several rows match, the last one read wins. If none matches, the
                    ' variables stay Nothing.
                    While _sqlreader_subnodes.Read()
                        myIDRoot = _sqlreader_subnodes.GetInt32(0).ToString()
                        myParent = _sqlreader_subnodes.GetInt32(1).ToString()
                        myname = _sqlreader_subnodes.GetString(2)
                        mymynummer = _sqlreader_subnodes.GetString(3)
                    End While

                End If
                _sqlreader_subnodes.Close()
            End Using

            If CDbl(myParent) = 0 Or myIDRoot = myParent Then
                'Situation Ga/Pa
                If Left(mymynummer, 3) = "GA." And Modul = "BILMOG_JAP" Then
                    strsql = "SELECT Name, Nummer From Baum WHERE (ID_Index = @ID_index) AND (Modus = @Modus)"

                    Using sqlComm As SqlCommand = New SqlCommand(strsql, sqlconn)

                        sqlComm.Parameters.Clear()
                        sqlComm.Parameters.Add("@ID_index", SqlDbType.Int).Value = IIf(CDbl(Id) = 0, ID_Index, Id)
                        sqlComm.Parameters.Add("@Modus", SqlDbType.NVarChar).Value = Modul
                        Dim _sqlreader_subnodes As SqlDataReader = sqlComm.ExecuteReader()
                        If (_sqlreader_subnodes.HasRows) Then
                            While _sqlreader_subnodes.Read()

                                myResult = Format(Replace(_sqlreader_subnodes.GetString(1), "GA.", ""), "00") & " " & _sqlreader_subnodes.GetString(0)
                            End While

                        End If
                    End Using
                Else
                    ' setID_ROOT always passes 0, so the unformatted "Nummer - Name" form is used
                    ' there.
                    If myformat <> 0 Then
                        myResult = Format(mymynummer, "00") & " - " & myname
                    Else
                        myResult = mymynummer & " - " & myname
                    End If
                End If

            Else
                ' The current row is passed as Id, so a GA root can name the child it was reached
                ' from.
                myResult = findParentRoot(myIDRoot, myParent, myJahr, Modul, myformat)
            End If
            sqlconn.Close()
        End Using
        Return myResult
    End Function
    ''' <summary>
    ''' Finds the ID_Index of the Baum row with this Nummer, Modus and Jahr and returns
    ''' findParentRoot's caption for it. If no row matches, ExecuteScalar returns Nothing, CInt
    ''' turns that into 0, and the walk starts from ID_Index 0.
    ''' </summary>
    Private Function getRootName(mynummer As String, myJahr As String, Modul As String, Optional myformat As Integer = 0, Optional mitGrundakte As Boolean = False) As String
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim myID_Index As String
        Dim strQuery As String
        Dim myNummerWert As String
        If mitGrundakte And UCase(Modul) = "BILMOG_JAP" Then
            strQuery = "SELECT ID_Index From Baum WHERE (Nummer = @Nummer) AND (Modus = @Modus) AND (Jahr = @Jahr)"
            ' With mitGrundakte set for BILMOG_JAP, the Nummer is searched with a single "GA."
            ' prefix. For example "4" and "GA.4" both become "GA.4". Both branches run the same
            ' query and differ only in this value.
            myNummerWert = Replace("GA." & mynummer, "GA.GA.", "GA.")
        Else
            strQuery = "SELECT ID_Index From Baum WHERE (Nummer = @Nummer) AND (Modus = @Modus) AND (Jahr = @Jahr)"
            myNummerWert = mynummer
        End If

        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlComm As SqlCommand = New SqlCommand(strQuery, sqlconn)
                sqlComm.Parameters.Add("@Nummer", SqlDbType.NVarChar).Value = myNummerWert
                sqlComm.Parameters.Add("@Modus", SqlDbType.NVarChar).Value = Modul
                sqlComm.Parameters.Add("@Jahr", SqlDbType.NVarChar).Value = myJahr

                myID_Index = CInt(sqlComm.ExecuteScalar())
            End Using
            sqlconn.Close()
        End Using
        Return findParentRoot(0, myID_Index, myJahr, Modul, myformat)

    End Function
    ''' <summary>
    ''' Aktualisiert den Wert "ROOT_Name" der Tabelle "Baum"
    ''' </summary>
    Public Sub setID_ROOT()
        ' Runs the per-Jahr setID_ROOT once for each distinct Jahr. If reading the Jahr values
        ' fails, the empty catch leaves the list short and nothing reports it. Each per-Jahr call
        ' raises its own Start and Ende, so listeners see one Ende per Jahr.
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        ' The database name TELTANOR is written into the query, so the connection string must reach a
        ' database of that name.
        Dim strQuery As String = " SELECT DISTINCT [Jahr] FROM [TELTANOR].[dbo].[Baum]"
        Dim BaumRootData_list As New List(Of BAUM_MODUS_JAHR)
        Dim myReader As SqlDataReader
        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlComm As SqlCommand = New SqlCommand(strQuery, sqlconn)
                Try
                    myReader = sqlComm.ExecuteReader

                    If myReader.HasRows Then
                        While myReader.Read
                            Dim _BAUM_MODUS_JAHR As New BAUM_MODUS_JAHR
                            _BAUM_MODUS_JAHR.Jahr = myReader.GetInt16(0).ToString()
                            BaumRootData_list.Add(_BAUM_MODUS_JAHR)
                        End While

                    End If


                Catch ex As Exception
                End Try
            End Using
            sqlconn.Close()
        End Using
        For Each item In BaumRootData_list
            setID_ROOT(item.Jahr)
        Next

    End Sub

    ''' <summary>
    ''' Fills ROOT_Name for Baum rows where it is NULL. An empty myJahr covers all Jahr values.
    ''' mitGrundakte limits the rows to Nummer starting with "GA." or "PA." and switches on the GA
    ''' prefix lookup in getRootName.
    ''' </summary>
    Public Sub setID_ROOT(Optional myJahr As String = "", Optional mitGrundakte As Boolean = False)
        Dim strConnString As String = Settings.Default.TELTANOR_ConnectionString
        Dim strQuery As String = ""
        Dim myRoot_Name As String
        Dim BaumRootData_list As New List(Of BaumRootData)
        If myJahr.Length = 0 Then
            strQuery = "SELECT ID_Index, Nummer, Jahr, Modus From Baum  WHERE ROOT_Name is Null" & IIf(mitGrundakte, " and (Nummer LIKE 'GA.%' or Nummer LIKE 'PA.%')", "")
        Else

            strQuery = "SELECT ID_Index, Nummer, Jahr, Modus From Baum  WHERE ROOT_Name is Null and Jahr = @Jahr" & IIf(mitGrundakte, " and (Nummer LIKE 'GA.%' or Nummer LIKE 'PA.%')", "")
        End If
        Dim myReader As SqlDataReader
        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Using sqlComm As SqlCommand = New SqlCommand(strQuery, sqlconn)
                Try
                    ' @Jahr is added even when the query has no @Jahr, and SQL Server ignores a
                    ' parameter that is not used. A failure while reading is swallowed by the
                    ' empty catch, and only the rows collected before it are processed.
                    sqlComm.Parameters.Add("@Jahr", SqlDbType.NVarChar).Value = myJahr
                    myReader = sqlComm.ExecuteReader

                    If myReader.HasRows Then
                        While myReader.Read
                            Dim _BaumRootData As New BaumRootData
                            _BaumRootData.ID_Index = myReader.GetInt32(0)
                            _BaumRootData.sNummer = myReader.GetString(1)
                            _BaumRootData.sJahr = myReader.GetInt16(2).ToString()
                            _BaumRootData.sModus = myReader.GetString(3)
                            BaumRootData_list.Add(_BaumRootData)

                        End While

                    End If


                Catch ex As Exception
                End Try
            End Using
            sqlconn.Close()
        End Using


        Using sqlconn As SqlConnection = New SqlConnection(strConnString)
            sqlconn.Open()
            Dim myPos As Double = 0
            If BaumRootData_list.Count > 0 Then
                RaiseEvent Start(BaumRootData_list.Count)
                RaiseEvent Message("Aktualisiere Baum-Ansicht...")
            End If
            For Each _BaumRootData As BaumRootData In BaumRootData_list

                myPos += 1
                RaiseEvent Pos(myPos)
                ' Each row opens its own connection inside getRootName and findParentRoot, while
                ' this loop's connection stays open for the updates.
                myRoot_Name = getRootName(_BaumRootData.sNummer, _BaumRootData.sJahr, _BaumRootData.sModus, 0, mitGrundakte)
                Using cmdupsertnr As SqlClient.SqlCommand = New SqlCommand("Update Baum set ROOT_NAME = @ROOT_NAME WHERE ID_INDEX = @ID_INDEX AND MODUS = @MODUS AND JAHR = @JAHR", sqlconn)
                    ' A Nothing root name is written as "", so the row is no longer NULL and is
                    ' not selected again on later runs.
                    cmdupsertnr.Parameters.Add("@ROOT_NAME", SqlDbType.NVarChar).Value = If(myRoot_Name, String.Empty)
                    cmdupsertnr.Parameters.Add("@ID_INDEX", SqlDbType.Int).Value = _BaumRootData.ID_Index
                    cmdupsertnr.Parameters.Add("@MODUS", SqlDbType.NVarChar).Value = _BaumRootData.sModus
                    cmdupsertnr.Parameters.Add("@JAHR", SqlDbType.NVarChar).Value = _BaumRootData.sJahr
                    Try
                        ' A failed update is shown as UPSGCN883 and the loop goes on with the next
                        ' row.
                        cmdupsertnr.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox($"Fehler Code: UPSGCN883")
                    End Try

                End Using
            Next
            sqlconn.Close()
        End Using
        ' Ende is raised even when no row needed an update.
        RaiseEvent Ende()
    End Sub

End Class
