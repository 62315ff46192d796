' Stands in for Microsoft SQL Server: the database engine behind the TDS front. The data lives in
' one SQLite file; each batch is split into statements, translated and run there, one batch at a time.

Imports System.Text.RegularExpressions

''' <summary>Per-connection state: @@IDENTITY and the tables with IDENTITY_INSERT ON.</summary>
Public Class Sitzung
    Public LetzteIdentitaet As Object
    Public IdentitaetEin As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Public Sub Zuruecksetzen()
        LetzteIdentitaet = Nothing
        IdentitaetEin.Clear()
    End Sub
End Class

Public Enum SpaltenArt
    Ganz
    Bit
    Datum
    Gleit
    Dezimal
    Text
    Binaer
End Enum

Public Class Spalte
    Public Name As String
    Public Art As SpaltenArt = SpaltenArt.Text
    Public Laenge As Integer = 4     ' bytes of an integer column
    Public Praezision As Integer = 18
    Public Skala As Integer
    Public Max As Boolean            ' nvarchar(max) / varbinary(max): sent as PLP
    Public Tag As String = ""        ' the declared type, empty for an expression

    ''' <summary>The column type from a declared T-SQL type name; Nothing when there is none.</summary>
    Public Shared Function Aus(decl As String) As Spalte
        If String.IsNullOrEmpty(decl) Then Return Nothing
        Dim d = decl.ToLowerInvariant()
        Dim basis = Regex.Match(d, "^[a-z0-9]+").Value
        Dim sp As New Spalte
        Select Case basis
            Case "int", "integer" : sp.Art = SpaltenArt.Ganz
            Case "smallint" : sp.Art = SpaltenArt.Ganz : sp.Laenge = 2
            Case "tinyint" : sp.Art = SpaltenArt.Ganz : sp.Laenge = 1
            Case "bigint" : sp.Art = SpaltenArt.Ganz : sp.Laenge = 8
            Case "bit" : sp.Art = SpaltenArt.Bit
            Case "datetime", "smalldatetime", "date", "datetime2" : sp.Art = SpaltenArt.Datum
            Case "float", "real", "double" : sp.Art = SpaltenArt.Gleit
            Case "decimal", "numeric", "money", "smallmoney"
                sp.Art = SpaltenArt.Dezimal
                Dim m = Regex.Match(d, "\((\d+)\s*(?:,\s*(\d+))?\)")
                If m.Success Then
                    sp.Praezision = CInt(m.Groups(1).Value)
                    sp.Skala = If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0)
                ElseIf basis.EndsWith("money") Then
                    sp.Praezision = 19 : sp.Skala = 4
                End If
            Case "image", "varbinary", "binary", "blob" : sp.Art = SpaltenArt.Binaer : sp.Max = True
            Case "ntext", "text", "xml" : sp.Max = True
            Case Else : sp.Max = d.EndsWith("_max")
        End Select
        Return sp
    End Function

    ''' <summary>The type of an expression column, from its values.</summary>
    Public Shared Function Geschaetzt(werte As IEnumerable(Of Object)) As Spalte
        Dim sp As New Spalte
        For Each v In werte
            If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
            If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Boolean Then
                sp.Art = SpaltenArt.Ganz
                If werte.Any(Function(x) TypeOf x Is Long AndAlso (CLng(x) > Integer.MaxValue OrElse CLng(x) < Integer.MinValue)) Then sp.Laenge = 8
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                sp.Art = SpaltenArt.Gleit
            ElseIf TypeOf v Is Byte() Then
                sp.Art = SpaltenArt.Binaer : sp.Max = True
            ElseIf TypeOf v Is DateTime OrElse Regex.IsMatch(v.ToString(), "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d+)?$") Then
                sp.Art = SpaltenArt.Datum
            End If
            Exit For
        Next
        Return sp
    End Function
End Class

''' <summary>What one statement gives back: a result set, or the count of rows it changed (-1 for none).</summary>
Public Class Ergebnis
    Public Spalten As List(Of Spalte)
    Public Zeilen As New List(Of Object())
    Public Anzahl As Long = -1
    Public Befehl As Integer      ' TDS CurCmd: 0xC1 select, 0xC3 insert, 0xC4 delete, 0xC5 update
End Class

Public Class SqlFehler
    Inherits Exception
    Public Nummer As Integer

    Public Sub New(nummer As Integer, text As String)
        MyBase.New(text)
        Me.Nummer = nummer
    End Sub
End Class

Public Class Datenbank
    Private ReadOnly cn As SqliteConnection
    Private ReadOnly Sperre As New Object

    ''' <summary>Opens the SQLite file; a missing file is created from the T-SQL scripts (*.sql, in name order).</summary>
    Public Sub New(datei As String, skriptOrdner As String)
        SqliteFunction.RegisterFunction(GetType(TsqlSortierung))
        For Each f In {GetType(FnLen), GetType(FnCharindex), GetType(FnGetdate), GetType(FnDatediff), GetType(FnDatepart), GetType(FnDateadd), GetType(FnLeft), GetType(FnRight), GetType(FnConvert)}
            SqliteFunction.RegisterFunction(f)
        Next
        Dim neu = Not File.Exists(datei)
        cn = New SqliteConnection("Data Source=" & datei & ";Version=3")
        cn.Open()
        If Not neu Then Return
        Try
            Roh("BEGIN")
            Roh("CREATE TABLE sys_databases (name nvarchar(128) COLLATE TSQL, database_id int, create_date datetime)")
            Dim jetzt = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.000", CultureInfo.InvariantCulture)
            ' SQL Server's sys.databases also lists tempdb, model and msdb (ids 2 to 4). Here the
            ' list holds only these two rows.
            Roh("INSERT INTO sys_databases VALUES ('master', 1, '" & jetzt & "'), ('TELTANOR', 5, '" & jetzt & "')")
            For Each skript In Directory.GetFiles(skriptOrdner, "*.sql").OrderBy(Function(x) Path.GetFileName(x), StringComparer.Ordinal)
                For Each stapel In Regex.Split(File.ReadAllText(skript), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                    Try
                        Ausfuehren(stapel, New Sitzung, Nothing, New List(Of Ergebnis))
                    Catch ex As Exception
                        Throw New Exception(Path.GetFileName(skript) & ": " & ex.Message, ex)
                    End Try
                Next
            Next
            Roh("COMMIT")
        Catch
            cn.Close()
            File.Delete(datei)
            Throw
        End Try
    End Sub

    Private Sub Roh(sql As String)
        Using cmd As New SqliteCommand(sql, cn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Wert(sql As String, Optional name As String = Nothing, Optional v As Object = Nothing) As Object
        Using cmd As New SqliteCommand(sql, cn)
            If name IsNot Nothing Then cmd.Parameters.Add(New SqliteParameter(name, v))
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs one T-SQL batch. Results go to erg as they come, so a failing statement leaves the earlier ones there.</summary>
    Public Sub Ausfuehren(sql As String, s As Sitzung, p As Dictionary(Of String, Object), erg As List(Of Ergebnis))
        SyncLock Sperre
            Try
                Lauf(Uebersetzer.Anweisungen(Uebersetzer.NamenKuerzen(Uebersetzer.Zerlegen(sql))), s, p, erg)
            Catch ex As SqliteException
                Dim text = ex.Message.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Last().Trim()
                ' Any SQLite error other than a missing table, a missing column or an existing
                ' object is reported as 102 (syntax error). SQL Server uses other numbers for
                ' those errors, for example 2627 for a duplicate key.
                Dim nr = If(text.Contains("no such table"), 208, If(text.Contains("no such column"), 207, If(text.Contains("already exists"), 2714, 102)))
                Throw New SqlFehler(nr, text)
            End Try
        End SyncLock
    End Sub

    Private Sub Lauf(liste As List(Of Anweisung), s As Sitzung, p As Dictionary(Of String, Object), erg As List(Of Ergebnis))
        For Each a In liste
            If a.Bedingung IsNot Nothing Then
                Dim sql = "SELECT CASE WHEN " & Uebersetzer.Uebersetzen(a.Bedingung, s, p) & " THEN 1 ELSE 0 END"
                Dim wahr = CLng(Abfrage(sql, p).Zeilen(0)(0)) = 1
                Lauf(If(wahr, a.Dann, If(a.Sonst, New List(Of Anweisung))), s, p, erg)
            ElseIf a.Block IsNot Nothing Then
                Lauf(a.Block, s, p, erg)
            ElseIf a.Toks.Count > 0 Then
                Einzeln(a.Toks, s, p, erg)
            End If
        Next
    End Sub

    Private Sub Einzeln(t As List(Of Tok), s As Sitzung, p As Dictionary(Of String, Object), erg As List(Of Ergebnis))
        Dim k0 = t(0)
        ' Only SET IDENTITY_INSERT has an effect. Any other SET, such as SET NOCOUNT or a variable
        ' assignment, is skipped here, unlike SQL Server.
        If k0.Ist("SET") Then
            If t.Count >= 4 AndAlso t(1).Ist("IDENTITY_INSERT") Then
                If t(3).Ist("ON") Then s.IdentitaetEin.Add(t(2).Wert) Else s.IdentitaetEin.Remove(t(2).Wert)
            End If
            Return
        End If
        ' Transaction statements do nothing here, so a ROLLBACK undoes no change, unlike SQL
        ' Server. PRINT sends no message.
        If k0.Ist("BEGIN", "COMMIT", "ROLLBACK", "USE", "PRINT", "DECLARE") Then Return
        If k0.Ist("CREATE") AndAlso t.Count > 3 AndAlso t(1).Ist("TABLE") Then
            Dim auf = 3
            Dim teile = Uebersetzer.Teilen(t, auf + 1, Uebersetzer.Gegenklammer(t, auf) - 1)
            ' Table-level PRIMARY KEY, UNIQUE, FOREIGN KEY and CONSTRAINT clauses are dropped, so
            ' the table does not enforce them. SQL Server does enforce them.
            Dim defs = teile.Where(Function(d) Not d(0).Ist("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "INDEX")).Select(Function(d) Uebersetzer.Spaltendefinition(d))
            Befehl("CREATE TABLE " & t(2).ToString() & " (" & String.Join(", ", defs) & ")", Nothing)
            erg.Add(New Ergebnis)
            Return
        End If
        If k0.Ist("ALTER") AndAlso t.Count > 4 AndAlso t(1).Ist("TABLE") AndAlso t(3).Ist("ADD") Then
            For Each d In Uebersetzer.Teilen(t, 4, t.Count - 1)
                Befehl("ALTER TABLE " & t(2).ToString() & " ADD COLUMN " & Uebersetzer.Spaltendefinition(d), Nothing)
            Next
            erg.Add(New Ergebnis)
            Return
        End If
        If k0.Ist("INSERT") Then IdentitaetPruefen(t, s)

        Dim sql = Uebersetzer.Uebersetzen(t, s, p)
        If k0.Ist("SELECT", "(", "VALUES", "WITH") Then
            Dim e = Abfrage(sql, p)
            Dim h = Uebersetzer.Hinweise(t)
            If h IsNot Nothing AndAlso h.Count = e.Spalten.Count Then
                For c = 0 To h.Count - 1
                    If h(c) IsNot Nothing AndAlso e.Spalten(c).Tag = "" Then
                        Dim sp = Spalte.Aus(h(c))
                        sp.Name = e.Spalten(c).Name
                        e.Spalten(c) = sp
                    End If
                Next
            End If
            erg.Add(e)
            Return
        End If
        Dim n = Befehl(sql, p)
        Dim ergebnis As New Ergebnis
        If k0.Ist("INSERT", "UPDATE", "DELETE") Then
            ergebnis.Anzahl = n
            ergebnis.Befehl = If(k0.Ist("INSERT"), &HC3, If(k0.Ist("DELETE"), &HC4, &HC5))
        End If
        ' @@IDENTITY takes the SQLite rowid after any insert, even into a table that has no
        ' IDENTITY column. In that case SQL Server gives NULL.
        If k0.Ist("INSERT") AndAlso n > 0 Then s.LetzteIdentitaet = Wert("SELECT last_insert_rowid()")
        erg.Add(ergebnis)
    End Sub

    ''' <summary>An explicit value for an IDENTITY column needs SET IDENTITY_INSERT ON on this connection, as in SQL Server.</summary>
    Private Sub IdentitaetPruefen(t As List(Of Tok), s As Sitzung)
        Dim j = 1
        If j < t.Count AndAlso t(j).Ist("INTO") Then j += 1
        If j + 1 >= t.Count OrElse Not t(j + 1).Ist("(") Then Return
        Dim tabelle = t(j).Wert
        Dim spalte = Wert("SELECT name FROM pragma_table_info(@t) WHERE pk = 1 AND upper(type) = 'INTEGER'", "@t", tabelle)
        If spalte Is Nothing OrElse TypeOf spalte Is DBNull OrElse s.IdentitaetEin.Contains(tabelle) Then Return
        For Each k In t.GetRange(j + 2, Uebersetzer.Gegenklammer(t, j + 1) - j - 2)
            If k.Heisst(spalte.ToString()) Then
                Throw New SqlFehler(544, "Cannot insert explicit value for identity column in table '" & tabelle & "' when IDENTITY_INSERT is set to OFF.")
            End If
        Next
    End Sub

    Private Sub Binden(cmd As SqliteCommand, p As Dictionary(Of String, Object))
        If p Is Nothing Then Return
        For Each kv In p
            cmd.Parameters.Add(New SqliteParameter(kv.Key, kv.Value))
        Next
    End Sub

    Private Function Befehl(sql As String, p As Dictionary(Of String, Object)) As Integer
        Using cmd As New SqliteCommand(sql, cn)
            Binden(cmd, p)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>Runs a query; each column takes the type its table declares, expressions the type of their values.</summary>
    Private Function Abfrage(sql As String, p As Dictionary(Of String, Object)) As Ergebnis
        Dim e As New Ergebnis With {.Spalten = New List(Of Spalte), .Befehl = &HC1}
        Using cmd As New SqliteCommand(sql, cn)
            Binden(cmd, p)
            Using r = cmd.ExecuteReader()
                Dim decl As New List(Of String)
                For c = 0 To r.FieldCount - 1
                    decl.Add(r.GetDataTypeName(c))
                Next
                While r.Read()
                    Dim z(r.FieldCount - 1) As Object
                    For c = 0 To r.FieldCount - 1
                        Try
                            z(c) = r.GetValue(c)
                        Catch
                            z(c) = DBNull.Value
                        End Try
                    Next
                    e.Zeilen.Add(z)
                End While
                For c = 0 To r.FieldCount - 1
                    Dim cc = c
                    Dim sp = Spalte.Aus(decl(c))
                    If sp Is Nothing Then
                        sp = Spalte.Geschaetzt(e.Zeilen.Select(Function(z) z(cc)))
                    Else
                        sp.Tag = decl(c)
                    End If
                    ' an expression without alias has no name in SQL Server; a column named [1] keeps its name
                    sp.Name = r.GetName(c)
                    If Regex.IsMatch(sp.Name, "[('""|+*/]|^NULL$", RegexOptions.IgnoreCase) OrElse (decl(c) = "" AndAlso Regex.IsMatch(sp.Name, "^[\d.]+$")) Then sp.Name = ""
                    e.Spalten.Add(sp)
                Next
            End Using
        End Using
        For Each sp In e.Spalten.Where(Function(x) x.Art = SpaltenArt.Text AndAlso Not x.Max)
            Dim c = e.Spalten.IndexOf(sp)
            If e.Zeilen.Any(Function(z) Not TypeOf z(c) Is DBNull AndAlso z(c).ToString().Length > 4000) Then sp.Max = True
        Next
        e.Anzahl = e.Zeilen.Count
        Return e
    End Function
End Class

#Region "SQL Server's functions and collation for SQLite"
''' <summary>Text comparison as SQL Server's default collation: case-insensitive, trailing blanks ignored.</summary>
<SqliteFunction(Name:="TSQL", FuncType:=FunctionType.Collation)>
Public Class TsqlSortierung
    Inherits SqliteFunction
    Public Overrides Function Compare(a As String, b As String) As Integer
        Return String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), CultureInfo.InvariantCulture, CompareOptions.IgnoreCase)
    End Function
End Class

Module Tsql
    Public Function Leer(o As Object) As Boolean
        Return o Is Nothing OrElse TypeOf o Is DBNull
    End Function

    Public Function Text(o As Object) As String
        If TypeOf o Is Double Then Return CDbl(o).ToString(CultureInfo.InvariantCulture)
        If TypeOf o Is DateTime Then Return Datumstext(CDate(o))
        Return o.ToString()
    End Function

    Public Function Datumstext(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
    End Function

    Private ReadOnly Formate As String() = {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyyMMdd", "dd.MM.yyyy", "dd.MM.yyyy HH:mm:ss"}

    Public Function Datum(o As Object) As DateTime?
        If Leer(o) Then Return Nothing
        If TypeOf o Is DateTime Then Return CDate(o)
        Dim d As DateTime
        Dim s = o.ToString().Trim()
        If DateTime.TryParseExact(s, Formate, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        If DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        If DateTime.TryParse(s, New CultureInfo("de-DE"), DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function
End Module

<SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnLen
    Inherits SqliteFunction
    Public Overrides Function Invoke(a() As Object) As Object
        If Leer(a(0)) Then Return DBNull.Value
        If TypeOf a(0) Is Byte() Then Return CLng(CType(a(0), Byte()).Length)
        Return CLng(Text(a(0)).TrimEnd(" "c).Length)
    End Function
End Class

<SqliteFunction(Name:="CHARINDEX", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnCharindex
    Inherits SqliteFunction
    Public Overrides Function Invoke(a() As Object) As Object
        If Leer(a(0)) OrElse Leer(a(1)) Then Return DBNull.Value
        Dim ab = If(a.Length > 2 AndAlso Not Leer(a(2)), Math.Max(0, CInt(a(2)) - 1), 0)
        Dim heu = Text(a(1))
        If ab > heu.Length Then Return 0L
        Return CLng(heu.IndexOf(Text(a(0)), ab, StringComparison.OrdinalIgnoreCase) + 1)
    End Function
End Class

<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnGetdate
    Inherits SqliteFunction
    Public Overrides Function Invoke(a() As Object) As Object
        Return Datumstext(DateTime.Now)
    End Function
End Class

<SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnDatediff
    Inherits SqliteFunction
    ''' <summary>Counts the unit's boundaries crossed between the two dates, as SQL Server does.</summary>
    Public Overrides Function Invoke(a() As Object) As Object
        Dim von = Datum(a(1)), bis = Datum(a(2))
        If von Is Nothing OrElse bis Is Nothing Then Return DBNull.Value
        Dim x = von.Value, y = bis.Value
        Dim abschneiden = Function(d As DateTime, tick As Long) New DateTime(d.Ticks - d.Ticks Mod tick)
        Select Case a(0).ToString().ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return CLng(y.Year - x.Year)
            Case "month", "mm", "m" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
            Case "day", "dd", "d" : Return CLng((y.Date - x.Date).TotalDays)
            Case "hour", "hh" : Return CLng((abschneiden(y, TimeSpan.TicksPerHour) - abschneiden(x, TimeSpan.TicksPerHour)).TotalHours)
            Case "minute", "mi", "n" : Return CLng((abschneiden(y, TimeSpan.TicksPerMinute) - abschneiden(x, TimeSpan.TicksPerMinute)).TotalMinutes)
            ' Units not listed above, such as week, quarter or millisecond, are counted as seconds
            ' here. SQL Server counts them in their own unit.
            Case Else : Return CLng((abschneiden(y, TimeSpan.TicksPerSecond) - abschneiden(x, TimeSpan.TicksPerSecond)).TotalSeconds)
        End Select
    End Function
End Class

<SqliteFunction(Name:="DATEPART", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnDatepart
    Inherits SqliteFunction
    Public Overrides Function Invoke(a() As Object) As Object
        Dim d = Datum(a(1))
        If d Is Nothing Then Return DBNull.Value
        Dim x = d.Value
        Select Case a(0).ToString().ToLowerInvariant()
            Case "year", "yy", "yyyy" : Return CLng(x.Year)
            Case "month", "mm", "m" : Return CLng(x.Month)
            Case "day", "dd", "d" : Return CLng(x.Day)
            Case "hour", "hh" : Return CLng(x.Hour)
            Case "minute", "mi", "n" : Return CLng(x.Minute)
            Case "second", "ss", "s" : Return CLng(x.Second)
            Case "dayofyear", "dy", "y" : Return CLng(x.DayOfYear)
            ' Units not listed above, quarter and week among them, give the weekday here, with
            ' Sunday as 1. SQL Server returns the requested part.
            Case Else : Return CLng(x.DayOfWeek) + 1
        End Select
    End Function
End Class

<SqliteFunction(Name:="DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnDateadd
    Inherits SqliteFunction
    Public Overrides Function Invoke(a() As Object) As Object
        Dim d = Datum(a(2))
        If d Is Nothing OrElse Leer(a(1)) Then Return DBNull.Value
        Dim n = CInt(a(1))
        Dim x = d.Value
        Select Case a(0).ToString().ToLowerInvariant()
            Case "year", "yy", "yyyy" : x = x.AddYears(n)
            Case "month", "mm", "m" : x = x.AddMonths(n)
            Case "day", "dd", "d" : x = x.AddDays(n)
            Case "hour", "hh" : x = x.AddHours(n)
            Case "minute", "mi", "n" : x = x.AddMinutes(n)
            ' Units not listed above, such as week, quarter or millisecond, add seconds here. SQL
            ' Server adds the named unit.
            Case Else : x = x.AddSeconds(n)
        End Select
        Return Datumstext(x)
    End Function
End Class

<SqliteFunction(Name:="TSQL_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLeft
    Inherits SqliteFunction
    Public Overrides Function Invoke(a() As Object) As Object
        If Leer(a(0)) OrElse Leer(a(1)) Then Return DBNull.Value
        Dim s = Text(a(0))
        ' A negative length gives an empty string here. SQL Server's LEFT and RIGHT raise an error
        ' for it.
        Return s.Substring(0, Math.Max(0, Math.Min(s.Length, CInt(a(1)))))
    End Function
End Class

<SqliteFunction(Name:="TSQL_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnRight
    Inherits SqliteFunction
    Public Overrides Function Invoke(a() As Object) As Object
        If Leer(a(0)) OrElse Leer(a(1)) Then Return DBNull.Value
        Dim s = Text(a(0))
        Dim n = Math.Max(0, Math.Min(s.Length, CInt(a(1))))
        Return s.Substring(s.Length - n)
    End Function
End Class

<SqliteFunction(Name:="TSQL_CONVERT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnConvert
    Inherits SqliteFunction
    ''' <summary>CONVERT(type, value[, style]); the styles the program uses for dates: 104 (dd.mm.yyyy) and a few common ones.</summary>
    Public Overrides Function Invoke(a() As Object) As Object
        Dim typ = a(0).ToString().ToLowerInvariant()
        Dim v = a(1)
        If Leer(v) Then Return DBNull.Value
        Dim sp = Spalte.Aus(typ)
        Select Case sp.Art
            Case SpaltenArt.Ganz, SpaltenArt.Bit
                ' From text, 'true' gives 1 and '1.5' gives 1, where SQL Server raises a
                ' conversion error for int. For bit, '5' gives 5 here, while SQL Server gives 1.
                If TypeOf v Is String Then
                    Dim b As Boolean
                    If Boolean.TryParse(CStr(v), b) Then Return If(b, 1L, 0L)
                    Return CLng(Math.Truncate(Double.Parse(CStr(v), CultureInfo.InvariantCulture)))
                End If
                Return If(sp.Art = SpaltenArt.Bit, If(Convert.ToDouble(v) <> 0, 1L, 0L), CLng(Math.Truncate(Convert.ToDouble(v))))
            Case SpaltenArt.Gleit, SpaltenArt.Dezimal
                ' decimal and numeric come back as a double, so the exact precision and scale that
                ' SQL Server keeps are lost.
                Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
            Case SpaltenArt.Datum
                Dim d = Datum(v)
                Return If(d.HasValue, CObj(Datumstext(d.Value)), DBNull.Value)
        End Select
        Dim stil = If(a.Length > 2 AndAlso Not Leer(a(2)), CInt(a(2)), -1)
        Dim dt = If(stil >= 0, Datum(v), Nothing)
        If dt.HasValue Then
            Dim f As String
            Select Case stil
                Case 104 : f = "dd.MM.yyyy"
                Case 4 : f = "dd.MM.yy"
                Case 103 : f = "dd/MM/yyyy"
                Case 101 : f = "MM/dd/yyyy"
                Case 112 : f = "yyyyMMdd"
                Case 108 : f = "HH:mm:ss"
                Case 120 : f = "yyyy-MM-dd HH:mm:ss"
                Case Else : f = "yyyy-MM-dd HH:mm:ss.fff"
            End Select
            Return dt.Value.ToString(f, CultureInfo.InvariantCulture)
        End If
        Return Text(v)
    End Function
End Class
#End Region
