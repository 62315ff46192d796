' Copies the tree rows of one module from a password-protected Jet database file into the SQL
' Server table Baum, and sends HTML mail over SMTP. getListBaumSQLStatement reads the source rows
' for one Modus into BaumModulUpdate objects, whose private fields mirror the table columns. One
' of the two insert routines then writes that list to the server. SchreibeListDateieninDB_INSERT
' replaces the module's standard rows but keeps which rows were hidden, while
' SchreibeListDateieninDB_INSERT_EINZELN only appends. Most database failures are reported through
' the ByRef meinFehler flag, a message box and the application log rather than thrown, so callers
' must check the flag.
Imports System.Collections.Generic
Imports System.Data.SqlClient


''' <summary>
''' Each instance holds one Baum row; within this class, the fields are only filled by
''' getListBaumSQLStatement and only read by the two insert routines.
''' </summary>
Public Class BaumModulUpdate

    ''' <summary>
    ''' _ID is read from the source but passed to neither insert, so the target row does not take
    ''' its ID from here.
    ''' </summary>
    Private _ID As Integer
    Private _ID_Index As Integer
    Private _SuchIndex As String
    Private _Nummer As String
    Private _Name As String
    Private _Jahr As Integer
    Private _Icon As Integer
    Private _Modus As String
    Private _Dokumente As String
    Private _ID_Parent As Integer
    Private _Sortindex As String
    Private _ROOT_Name As String
    Private _AktualisiertAm As DateTime
    ''' <summary>
    ''' The insert routine that replaces rows deletes by istSTD = 1 and afterwards forces
    ''' istSichtbar to 0 for rows that were hidden before.
    ''' </summary>
    Private _istSTD As Boolean
    Private _istSichtbar As Boolean


    ''' <summary>
    ''' Key of a row that was hidden (istSichtbar = 0) before the replace, stored as ID_Index plus
    ''' Jahr so that its visibility can be restored after reinsertion.
    ''' </summary>
    Private Structure GCDataID
        Public sID As Integer
        Public sJahr As Integer
    End Structure


    ''' <summary>
    ''' Inserts every list item as a new Baum row without deleting anything first, so running it
    ''' twice with the same list adds the rows again unless the table rejects them. A failed row is
    ''' reported and logged and sets meinFehler, and the loop continues with the next row. Opening
    ''' the connection is outside any try, so a connection failure reaches the caller.
    ''' </summary>
    Public Shared Sub SchreibeListDateieninDB_INSERT_EINZELN(ByVal APausModulUpdate As List(Of BaumModulUpdate), ModulNameDB As String, ByRef meinFehler As Boolean)

        Dim SqlDeleteBaum As String = "Update Baum Set ID_Index = ((select max(ID_Index) from Baum where istSTD = 1) - (select max(ID_Index) from Baum where istSTD = 0) +1 + ID_Index ) where istSTD = 0"

        ' String.Format with no arguments returns the text unchanged; the @ names are bound for
        ' each row in the loop below.
        Dim SqlInsertBaum As String = String.Format(" Insert Into [dbo].[Baum] (
      [ID_Index]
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
      ,[istSichtbar]
)
Values
(
      @ID_Index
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
      ,@istSichtbar
)
")

        Using ConnectTELTANOR As New SqlConnection(Settings.Default.TELTANOR_ConnectionString)
            ConnectTELTANOR.Open()


            Try
                Using SQLCommand As New SqlCommand


                    SQLCommand.Connection = ConnectTELTANOR
                    SQLCommand.CommandType = CommandType.Text

                    For Each Baum In APausModulUpdate

                        SQLCommand.CommandText = SqlInsertBaum
                        ' The same command object is reused for every row, so the parameters must
                        ' be cleared first; otherwise the second row would add duplicate parameter
                        ' names and fail.
                        SQLCommand.Parameters.Clear()

                        SQLCommand.Parameters.AddWithValue("@ID_Index", Baum._ID_Index)
                        SQLCommand.Parameters.AddWithValue("@SuchIndex", Baum._SuchIndex)
                        SQLCommand.Parameters.AddWithValue("@Nummer", Baum._Nummer)
                        SQLCommand.Parameters.AddWithValue("@Name", Baum._Name)
                        SQLCommand.Parameters.AddWithValue("@Jahr", Baum._Jahr)
                        SQLCommand.Parameters.AddWithValue("@Icon", Baum._Icon)
                        SQLCommand.Parameters.AddWithValue("@Modus", Baum._Modus)
                        SQLCommand.Parameters.AddWithValue("@Dokumente", Baum._Dokumente)
                        SQLCommand.Parameters.AddWithValue("@ID_Parent", Baum._ID_Parent)
                        SQLCommand.Parameters.AddWithValue("@Sortindex", Baum._Sortindex)
                        SQLCommand.Parameters.AddWithValue("@ROOT_Name", Baum._ROOT_Name)
                        ' CObj gives both branches of If the type Object, so DBNull and a DateTime
                        ' can share one expression.
                        SQLCommand.Parameters.AddWithValue("@AktualisiertAm", If(Baum._AktualisiertAm = DateTime.MinValue, DBNull.Value, CObj(Baum._AktualisiertAm)))
                        SQLCommand.Parameters.AddWithValue("@istSTD", Baum._istSTD)
                        SQLCommand.Parameters.AddWithValue("@istSichtbar", Baum._istSichtbar)

                        Try
                            ' Each insert runs on its own without a transaction, so rows inserted
                            ' before a failing row stay in the table.
                            SQLCommand.ExecuteScalar()
                        Catch ex As Exception
                            MsgBox("Fehler beim Update Baum (Code AH280).")
                            My.Application.Log.WriteEntry("Fehler beim Update Handbuch (Code AH280, " & ex.Message & ")", TraceEventType.Error)
                            meinFehler = True
                        End Try

                    Next


                End Using

            Catch ex As Exception

                ' Reached only for errors outside the per-row try; meinFehler is set and the
                ' method returns normally.
                meinFehler = True
                MsgBox("Fehler beim Auslesen des TELTANOR-Alt-Server")

            End Try

            ConnectTELTANOR.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Replaces a module's standard rows in four steps. It remembers the module's hidden rows,
    ''' deletes its istSTD = 1 rows, inserts the list, then marks the remembered keys hidden again.
    ''' The order is required: the keys must be read before the delete, and the visibility update
    ''' must come after the inserts. Otherwise the hidden state of reinserted rows would be lost.
    ''' Example: if ID_Index 7 with Jahr 3 was hidden and the list holds it as visible, it ends up
    ''' with istSichtbar = 0.
    ''' </summary>
    Public Shared Sub SchreibeListDateieninDB_INSERT(ByVal APausModulUpdate As List(Of BaumModulUpdate), ModulNameDB As String, ByRef meinFehler As Boolean)


        Dim MyIDJahr As New List(Of GCDataID)

        Dim sqlUPDATE As String = ""

        Dim SqlDeleteBaum As String = "Update Baum Set ID_Index = ((select max(ID_Index) from Baum where istSTD = 1) - (select max(ID_Index) from Baum where istSTD = 0) +1 + ID_Index ) where istSTD = 0"
        ' Collects hidden rows of this Modus whatever their istSTD value; the later update only
        ' touches rows that match key, Jahr and Modus.
        Dim SqlCheckBaum As String = "Select ID_Index, Jahr FROM [TELTANOR].[dbo].[Baum] where Modus=@Modus and istSichtbar = 0"
        Dim SqlDeleteBaumSTD As String = "Delete from [dbo].[Baum] where Modus=@Modus and istSTD = 1"

        Dim SqlInsertBaum As String = String.Format(" Insert Into [dbo].[Baum] (
      [ID_Index]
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
      ,[istSichtbar]
)
Values
(
      @ID_Index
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
      ,@istSichtbar
)
")

        Using ConnectTELTANOR As New SqlConnection(Settings.Default.TELTANOR_ConnectionString)
            ConnectTELTANOR.Open()

            Dim drOutput As SqlDataReader

            Using SQLCommandRead As New SqlCommand
                SQLCommandRead.Connection = ConnectTELTANOR

                SQLCommandRead.CommandText = SqlCheckBaum
                SQLCommandRead.Parameters.AddWithValue("@Modus", ModulNameDB)


                ' Open and ExecuteReader are outside any try, so their failures reach the caller
                ' instead of setting meinFehler.
                drOutput = SQLCommandRead.ExecuteReader

                Try

                    If drOutput.HasRows Then
                        Do While drOutput.Read
                            Dim Eintrag As New GCDataID
                            Eintrag.sID = drOutput.GetInt32(0)
                            ' Jahr is read as a 16-bit value, so the column must be smallint. Any
                            ' other type throws here, is caught below and leaves MyIDJahr partly
                            ' filled, and the method still goes on to delete and insert.
                            Eintrag.sJahr = drOutput.GetInt16(1)
                            MyIDJahr.Add(Eintrag)
                        Loop
                    End If

                Catch ex As Exception
                    MsgBox("Fehler beim Update Baum (Code AH280).")
                    My.Application.Log.WriteEntry("Fehler beim Update Handbuch (Code AH280, " & ex.Message & ")", TraceEventType.Error)
                    meinFehler = True
                End Try

            End Using
            ' The reader must be closed before this connection runs the delete, because SqlClient
            ' allows only one open reader per connection unless multiple active result sets are
            ' enabled.
            drOutput.Close()

            Try
                Using SQLCommand As New SqlCommand


                    SQLCommand.Connection = ConnectTELTANOR
                    SQLCommand.CommandType = CommandType.Text
                    SQLCommand.CommandText = SqlDeleteBaumSTD
                    SQLCommand.Parameters.AddWithValue("@Modus", ModulNameDB)

                    Try

                        SQLCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        meinFehler = True
                        ' Rethrowing skips all inserts and the visibility restore; the outer catch
                        ' then shows a second message and returns normally.
                        Throw
                    End Try


                    ' A failing row is reported and logged and sets meinFehler, and the loop moves
                    ' on to the next row.
                    For Each Baum In APausModulUpdate

                        SQLCommand.CommandText = SqlInsertBaum
                        SQLCommand.Parameters.Clear()

                        SQLCommand.Parameters.AddWithValue("@ID_Index", Baum._ID_Index)
                        SQLCommand.Parameters.AddWithValue("@SuchIndex", Baum._SuchIndex)
                        SQLCommand.Parameters.AddWithValue("@Nummer", Baum._Nummer)
                        SQLCommand.Parameters.AddWithValue("@Name", Baum._Name)
                        SQLCommand.Parameters.AddWithValue("@Jahr", Baum._Jahr)
                        SQLCommand.Parameters.AddWithValue("@Icon", Baum._Icon)
                        SQLCommand.Parameters.AddWithValue("@Modus", Baum._Modus)
                        SQLCommand.Parameters.AddWithValue("@Dokumente", Baum._Dokumente)
                        SQLCommand.Parameters.AddWithValue("@ID_Parent", Baum._ID_Parent)
                        SQLCommand.Parameters.AddWithValue("@Sortindex", Baum._Sortindex)
                        SQLCommand.Parameters.AddWithValue("@ROOT_Name", Baum._ROOT_Name)
                        SQLCommand.Parameters.AddWithValue("@AktualisiertAm", If(Baum._AktualisiertAm = DateTime.MinValue, DBNull.Value, CObj(Baum._AktualisiertAm)))
                        SQLCommand.Parameters.AddWithValue("@istSTD", Baum._istSTD)
                        SQLCommand.Parameters.AddWithValue("@istSichtbar", Baum._istSichtbar)

                        Try
                            SQLCommand.ExecuteScalar()
                        Catch ex As Exception
                            MsgBox("Fehler beim Update Baum (Code AH280).")
                            My.Application.Log.WriteEntry("Fehler beim Update Handbuch (Code AH280, " & ex.Message & ")", TraceEventType.Error)
                            meinFehler = True
                        End Try

                    Next

                End Using

                ' Runs after all inserts, so reinserted rows with a remembered key are hidden
                ' again; a key with no matching row updates nothing.
                For Each Uid As GCDataID In MyIDJahr

                    ' Modus comes from ModulNameDB, not from the rows, so remembered keys only
                    ' affect rows of the module passed in.
                    sqlUPDATE = "Update Baum set istSichtbar = 0 where ID_Index=@ID_Index and Jahr=@Jahr and Modus=@Modus"

                    Using SqlIDSet As New SqlCommand(sqlUPDATE, ConnectTELTANOR)

                        SqlIDSet.Parameters.Clear()
                        SqlIDSet.Parameters.Add("@ID_Index", SqlDbType.Int).Value = Uid.sID
                        SqlIDSet.Parameters.Add("@Jahr", SqlDbType.Int).Value = Uid.sJahr
                        SqlIDSet.Parameters.Add("@Modus", SqlDbType.NVarChar).Value = ModulNameDB

                        SqlIDSet.ExecuteNonQuery()

                    End Using
                Next

            Catch ex As Exception

                meinFehler = True
                MsgBox("Fehler beim Auslesen des TELTANOR-Alt-Server")

            End Try


            ConnectTELTANOR.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Reads every Baum row whose Modus equals Modul from the Jet file Dateiname in
    ''' modFunction.QSSUSERpathUpdate, using modFunction.PConnectionUpdate as the database password.
    ''' On any error it logs, sets meinFehler and returns the rows read so far. An empty list can
    ''' therefore mean either no matching rows or a failure, and only the flag tells them apart.
    ''' </summary>
    Public Shared Function getListBaumSQLStatement(ByVal Modul As String, ByRef meinFehler As Boolean, Dateiname As String) As List(Of BaumModulUpdate)
        Dim _Modul As String = Modul


        Dim result As New List(Of BaumModulUpdate)


        Dim con_Str, Provider_Str, Source_Str, Password_Str As String, My_Baum As New BaumModulUpdate

        Dim ds_TELTANOR As New DataSet


        Provider_Str = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        Source_Str = "Data Source="
        Password_Str = "Jet OLEDB:Database Password=" & modFunction.PConnectionUpdate
        Dim ident_Str As String
        ' The trailing semicolon ends the Data Source entry so that the password entry can follow
        ' directly.
        ident_Str = modFunction.QSSUSERpathUpdate & "\" & Dateiname & ";"
        Dim TELTANOR_ConStr As String = Provider_Str & Source_Str & ident_Str & Password_Str

        Dim sql As String = "SELECT 
[ID]
      ,[ID_Index]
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
      ,[istSichtbar]
       FROM Baum where Modus=?"


        Try
            Using q_baum As New OleDb.OleDbConnection(TELTANOR_ConStr)
                q_baum.Open()

                Using cmd As New OleDb.OleDbCommand(sql, q_baum)
                    cmd.Parameters.Clear()
                    ' OleDb binds parameters by position to the ? placeholder; the name given here
                    ' is not used for matching.
                    cmd.Parameters.AddWithValue("@Modus", _Modul)

                    Dim SqlriaNamen As OleDb.OleDbDataReader = cmd.ExecuteReader


                    If SqlriaNamen.HasRows Then
                        Do While SqlriaNamen.Read
                            ' A new object is needed for every row; reusing one instance would
                            ' make every list entry the same object, holding the last row's
                            ' values.
                            My_Baum = New BaumModulUpdate

                            My_Baum._ID = SqlriaNamen.GetInt32(0)
                            My_Baum._ID_Index = SqlriaNamen.GetInt32(1)
                            ' Only SuchIndex passes through RemoveInvalidChars before it is
                            ' stored.
                            My_Baum._SuchIndex = RemoveInvalidChars(SqlriaNamen.GetString(2))
                            My_Baum._Nummer = SqlriaNamen.GetString(3)
                            My_Baum._Name = SqlriaNamen.GetString(4)
                            ' Jahr and Icon are read as 16-bit and the ID columns as 32-bit
                            ' integers, so the Jet column types must match. These getters and
                            ' GetString throw on NULL, which ends reading at that row and returns
                            ' the partial list.
                            My_Baum._Jahr = SqlriaNamen.GetInt16(5)
                            My_Baum._Icon = SqlriaNamen.GetInt16(6)
                            My_Baum._Modus = SqlriaNamen.GetString(7)
                            My_Baum._Dokumente = SqlriaNamen.GetString(8)
                            My_Baum._ID_Parent = SqlriaNamen.GetInt32(9)
                            My_Baum._Sortindex = SqlriaNamen.GetString(10)
                            My_Baum._ROOT_Name = SqlriaNamen.GetString(11)
                            ' Only this column is null-checked. A null date leaves
                            ' DateTime.MinValue, which the inserts write back as NULL.
                            If Not SqlriaNamen.IsDBNull(12) Then
                                My_Baum._AktualisiertAm = SqlriaNamen.GetDateTime(12)
                            End If
                            My_Baum._istSTD = SqlriaNamen.GetBoolean(13)
                            My_Baum._istSichtbar = SqlriaNamen.GetBoolean(14)

                            result.Add(My_Baum)
                        Loop
                    End If
                    SqlriaNamen.Close()
                End Using

                q_baum.Close()
            End Using

        Catch ex As Exception
            'Fehler in Logfile schreiben
            meinFehler = True
            My.Application.Log.WriteEntry("Fehler beim Update Handbuch (Code AM381, " & ex.Message & ")", TraceEventType.Error)
            MsgBox("Fehler Code: AM381)")

        End Try

        Return result

    End Function

End Class

Public Class ClassSendEmail

    ''' <summary>
    ''' Sends one HTML message to a single recipient through the given SMTP server and port. Nothing
    ''' is caught here, so an invalid address (MailAddress throws FormatException) or an SMTP
    ''' failure reaches the caller.
    ''' </summary>
    Public Shared Sub SendEmail([To] As String,
                                From As String,
                                Subject As String,
                                Body As String,
                                SmtpPort As Integer,
                                SmtpServer As String,
                                strUser As String,
                                strPassword As String,
                                Authentification_Anonymous As Boolean,
                                EnableSsl As Boolean)


        ' Every message is sent as HTML; no plain-text alternative is attached.
        Dim MyHTML As Boolean = True


        Using message As New System.Net.Mail.MailMessage()
        message.IsBodyHtml = MyHTML
        message.To.Add(New System.Net.Mail.MailAddress([To]))
        message.From = New System.Net.Mail.MailAddress(From)
        message.Subject = Subject
        message.Body = Body

        ' Both Using blocks dispose of the client and the message after Send, also when Send
        ' throws.
        Using client As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient(SmtpServer, SmtpPort)
        client.EnableSsl = EnableSsl

        'Neu wegen ssl
        '############################################
        If Authentification_Anonymous = True Then
            ' This uses the credentials of the Windows account running the process.
            client.UseDefaultCredentials = True
        Else
            client.UseDefaultCredentials = False
            ' strUser and strPassword are used only when anonymous authentication is off.
            client.Credentials = New System.Net.NetworkCredential(strUser, strPassword)
        End If
        '############################################

        client.Send(message)
        End Using
        End Using


    End Sub


End Class
