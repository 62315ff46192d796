' Stands in for Microsoft SQL Server: reads the T-SQL the program sends (tokens, statements,
' IF ... BEGIN ... END) and turns each plain statement into SQLite's dialect.

Public Enum TokArt
    Wort        ' keyword or plain name
    Name        ' [bracketed] or "quoted" name
    Text        ' 'string' or N'string'
    Zahl
    Hex         ' 0x... literal
    Param       ' @name
    Variable    ' @@name
    Zeichen     ' operator or punctuation
    Roh         ' ready SQLite text (emulated system views)
End Enum

Public Class Tok
    Public Art As TokArt
    Public Wert As String

    Public Sub New(art As TokArt, wert As String)
        Me.Art = art
        Me.Wert = wert
    End Sub

    Public Function Ist(ParamArray w() As String) As Boolean
        If Art <> TokArt.Wort AndAlso Art <> TokArt.Zeichen Then Return False
        For Each x In w
            If String.Equals(Wert, x, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    ''' <summary>True for a plain or bracketed name equal to w.</summary>
    Public Function Heisst(w As String) As Boolean
        Return (Art = TokArt.Wort OrElse Art = TokArt.Name) AndAlso String.Equals(Wert, w, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Overrides Function ToString() As String
        Select Case Art
            Case TokArt.Name : Return """" & Wert.Replace("""", """""") & """"
            Case TokArt.Text : Return "'" & Wert.Replace("'", "''") & "'"
            Case TokArt.Hex : Return "X'" & If(Wert.Length Mod 2 = 1, "0", "") & Wert & "'"
            Case Else : Return Wert
        End Select
    End Function
End Class

''' <summary>One statement of a batch; IF carries its condition and branches, BEGIN its block.</summary>
Public Class Anweisung
    Public Toks As New List(Of Tok)
    Public Bedingung As List(Of Tok)
    Public Dann As List(Of Anweisung)
    Public Sonst As List(Of Anweisung)
    Public Block As List(Of Anweisung)
End Class

Public Class Uebersetzer

    Private Shared ReadOnly Anfaenge As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "IF", "DECLARE", "PRINT", "EXEC", "EXECUTE",
        "TRUNCATE", "BEGIN", "COMMIT", "ROLLBACK", "USE", "WHILE", "RETURN"}

    Private Shared ReadOnly SetOptionen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "IDENTITY_INSERT", "NOCOUNT", "ANSI_NULLS", "ANSI_PADDING", "ANSI_WARNINGS", "QUOTED_IDENTIFIER", "DATEFORMAT",
        "LANGUAGE", "ARITHABORT", "XACT_ABORT", "TRANSACTION", "CONCAT_NULL_YIELDS_NULL", "TEXTSIZE", "LOCK_TIMEOUT",
        "IMPLICIT_TRANSACTIONS", "ROWCOUNT", "DEADLOCK_PRIORITY", "DATEFIRST", "NUMERIC_ROUNDABORT", "ANSI_NULL_DFLT_ON"}

    ' Tokens that end an operand chain joined by +.
    Private Shared ReadOnly Grenzen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        ",", ";", "=", "<>", "!=", "<", ">", "<=", ">=", "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ON", "AS", "SET",
        "THEN", "ELSE", "WHEN", "END", "CASE", "BY", "HAVING", "IN", "LIKE", "IS", "VALUES", "INTO", "UNION", "JOIN",
        "BETWEEN", "LIMIT", "DISTINCT", "ALL", "ORDER", "GROUP", "EXISTS", "ASC", "DESC"}

    ''' <summary>
    ''' Every SQLite table is reported as a BASE TABLE of catalog TELTANOR and schema dbo. SQL
    ''' Server's INFORMATION_SCHEMA.TABLES also lists views, with TABLE_TYPE VIEW.
    ''' </summary>
    Private Const InfoTables As String = "(SELECT name COLLATE TSQL AS TABLE_NAME, 'TELTANOR' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, 'BASE TABLE' AS TABLE_TYPE FROM sqlite_master WHERE type = 'table' AND name NOT IN ('sqlite_sequence', 'sys_databases'))"
    ''' <summary>
    ''' DATA_TYPE carries the type text as declared to SQLite, so a column made by Spaltendefinition
    ''' shows nvarchar(50), nvarchar_max, or INTEGER for an identity. SQL Server gives the bare
    ''' name, such as nvarchar, and offers more columns that this view lacks,
    ''' CHARACTER_MAXIMUM_LENGTH among them.
    ''' </summary>
    Private Const InfoColumns As String = "(SELECT m.name COLLATE TSQL AS TABLE_NAME, p.name COLLATE TSQL AS COLUMN_NAME, 'TELTANOR' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, p.type AS DATA_TYPE, p.cid + 1 AS ORDINAL_POSITION, CASE WHEN p.""notnull"" THEN 'NO' ELSE 'YES' END AS IS_NULLABLE FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table' AND m.name NOT IN ('sqlite_sequence', 'sys_databases'))"

#Region "Tokens"
    Public Shared Function Zerlegen(sql As String) As List(Of Tok)
        Dim l As New List(Of Tok)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            Dim c2 As Char = If(i + 1 < n, sql(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso c2 = "-"c Then
                While i < n AndAlso sql(i) <> ControlChars.Lf
                    i += 1
                End While
            ElseIf c = "/"c AndAlso c2 = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso c2 = "'"c) Then
                If c <> "'"c Then i += 1
                l.Add(New Tok(TokArt.Text, Bis(sql, i, "'"c)))
            ElseIf c = "["c Then
                l.Add(New Tok(TokArt.Name, Bis(sql, i, "]"c)))
            ElseIf c = """"c Then
                ' A double-quoted piece is always read as a name here, even after SET
                ' QUOTED_IDENTIFIER OFF. Under that setting SQL Server takes it as a string
                ' literal.
                l.Add(New Tok(TokArt.Name, Bis(sql, i, """"c)))
            ElseIf c = "0"c AndAlso (c2 = "x"c OrElse c2 = "X"c) Then
                Dim a = i + 2
                i = a
                While i < n AndAlso Uri.IsHexDigit(sql(i))
                    i += 1
                End While
                l.Add(New Tok(TokArt.Hex, sql.Substring(a, i - a)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(c2)) Then
                Dim a = i
                While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c)
                    i += 1
                End While
                l.Add(New Tok(TokArt.Zahl, sql.Substring(a, i - a)))
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim a = i
                i += 1
                If c = "@"c AndAlso c2 = "@"c Then i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c)
                    i += 1
                End While
                Dim w = sql.Substring(a, i - a)
                l.Add(New Tok(If(w.StartsWith("@@"), TokArt.Variable, If(w.StartsWith("@"), TokArt.Param, TokArt.Wort)), w))
            Else
                Dim zwei = sql.Substring(i, Math.Min(2, n - i))
                If zwei = "<>" OrElse zwei = "<=" OrElse zwei = ">=" OrElse zwei = "!=" OrElse zwei = "||" OrElse zwei = "!<" OrElse zwei = "!>" Then
                    l.Add(New Tok(TokArt.Zeichen, zwei))
                    i += 2
                Else
                    l.Add(New Tok(TokArt.Zeichen, c.ToString()))
                    i += 1
                End If
            End If
        End While
        Return l
    End Function

    ''' <summary>Reads a quoted piece starting at sql(i); a doubled closing character stands for itself.</summary>
    Private Shared Function Bis(sql As String, ByRef i As Integer, ende As Char) As String
        Dim sb As New StringBuilder
        ' A piece whose closing character never comes runs to the end of the text and is kept as
        ' read. SQL Server rejects the batch for the unclosed quotation mark.
        i += 1
        While i < sql.Length
            If sql(i) = ende Then
                If i + 1 < sql.Length AndAlso sql(i + 1) = ende Then
                    sb.Append(ende)
                    i += 2
                    Continue While
                End If
                i += 1
                Exit While
            End If
            sb.Append(sql(i))
            i += 1
        End While
        Return sb.ToString()
    End Function
#End Region

#Region "Statements"
    Public Shared Function Anweisungen(t As List(Of Tok)) As List(Of Anweisung)
        Dim pos = 0
        Dim erg As New List(Of Anweisung)
        While pos < t.Count
            If t(pos).Ist(";") Then
                pos += 1
            ElseIf t(pos).Ist("END") Then
                pos += 1 ' stray END (its BEGIN was read as BEGIN TRAN or similar)
            Else
                erg.Add(Lesen(t, pos))
            End If
        End While
        Return erg
    End Function

    Private Shared Function Lesen(t As List(Of Tok), ByRef pos As Integer) As Anweisung
        Dim a As New Anweisung
        If t(pos).Ist("IF") Then
            pos += 1
            a.Bedingung = New List(Of Tok)
            Dim tiefe = 0
            While pos < t.Count
                If tiefe = 0 AndAlso a.Bedingung.Count > 0 AndAlso (t(pos).Ist("BEGIN") OrElse Beginnt(t, pos, Nothing)) Then Exit While
                If t(pos).Ist("(") Then tiefe += 1
                If t(pos).Ist(")") Then tiefe -= 1
                a.Bedingung.Add(t(pos))
                pos += 1
            End While
            a.Dann = Rumpf(t, pos)
            If pos < t.Count AndAlso t(pos).Ist(";") Then pos += 1
            If pos < t.Count AndAlso t(pos).Ist("ELSE") Then
                pos += 1
                a.Sonst = Rumpf(t, pos)
            End If
            Return a
        End If
        If t(pos).Ist("BEGIN") AndAlso Not (pos + 1 < t.Count AndAlso t(pos + 1).Ist("TRAN", "TRANSACTION", "TRY", "CATCH")) Then
            pos += 1
            a.Block = New List(Of Anweisung)
            While pos < t.Count AndAlso Not t(pos).Ist("END")
                If t(pos).Ist(";") Then
                    pos += 1
                Else
                    a.Block.Add(Lesen(t, pos))
                End If
            End While
            pos += 1
            Return a
        End If
        Dim tiefe2 = 0, fall = 0
        While pos < t.Count
            Dim k = t(pos)
            If tiefe2 = 0 AndAlso a.Toks.Count > 0 Then
                If k.Ist(";") Then Exit While
                If fall = 0 AndAlso k.Ist("END", "ELSE") Then Exit While
                If Beginnt(t, pos, a.Toks) Then Exit While
            End If
            If k.Ist("(") Then tiefe2 += 1
            If k.Ist(")") Then tiefe2 -= 1
            If k.Ist("CASE") Then fall += 1
            If k.Ist("END") AndAlso fall > 0 Then fall -= 1
            a.Toks.Add(k)
            pos += 1
        End While
        Return a
    End Function

    Private Shared Function Rumpf(t As List(Of Tok), ByRef pos As Integer) As List(Of Anweisung)
        If pos >= t.Count Then Return New List(Of Anweisung)
        Dim a = Lesen(t, pos)
        Return If(a.Block, New List(Of Anweisung) From {a})
    End Function

    ''' <summary>Does t(pos) open a new statement? st holds the statement read so far (Nothing inside an IF condition).</summary>
    Private Shared Function Beginnt(t As List(Of Tok), pos As Integer, st As List(Of Tok)) As Boolean
        Dim k = t(pos)
        If k.Art <> TokArt.Wort Then Return False
        If Anfaenge.Contains(k.Wert) Then Return True
        Dim folgt = If(pos + 1 < t.Count, t(pos + 1), Nothing)
        If k.Ist("SET") Then
            If st Is Nothing OrElse st.Count = 0 OrElse Not st(0).Ist("UPDATE") Then Return True
            Return folgt IsNot Nothing AndAlso ((folgt.Art = TokArt.Wort AndAlso SetOptionen.Contains(folgt.Wert)) OrElse folgt.Art = TokArt.Param)
        End If
        If k.Ist("SELECT") Then
            If st Is Nothing OrElse st.Count = 0 Then Return True
            If st(st.Count - 1).Ist("UNION", "ALL", "EXCEPT", "INTERSECT") Then Return False
            If st(0).Ist("INSERT") Then
                Dim tiefe = 0
                For Each x In st
                    If x.Ist("(") Then tiefe += 1
                    If x.Ist(")") Then tiefe -= 1
                    If tiefe = 0 AndAlso x.Ist("SELECT", "VALUES") Then Return True
                Next
                Return False
            End If
            Return True
        End If
        Return False
    End Function
#End Region

#Region "Translation"
    ''' <summary>Drops [TELTANOR].[dbo]. and [dbo]. prefixes; sys.databases and INFORMATION_SCHEMA become their emulations.</summary>
    Public Shared Function NamenKuerzen(t As List(Of Tok)) As List(Of Tok)
        Dim o As New List(Of Tok)
        Dim i = 0
        While i < t.Count
            Dim k = t(i)
            If i + 1 < t.Count AndAlso t(i + 1).Ist(".") AndAlso (k.Art = TokArt.Wort OrElse k.Art = TokArt.Name) Then
                Dim nach = If(i + 2 < t.Count, t(i + 2), Nothing)
                If k.Heisst("dbo") Then
                    i += 2
                    Continue While
                End If
                If k.Heisst("TELTANOR") AndAlso nach IsNot Nothing AndAlso (nach.Heisst("dbo") OrElse nach.Ist(".")) Then
                    i += If(nach.Ist("."), 3, 2)
                    Continue While
                End If
                If k.Heisst("sys") AndAlso nach IsNot Nothing Then
                    o.Add(New Tok(TokArt.Wort, "sys_" & nach.Wert))
                    i += 3
                    Continue While
                End If
                If k.Heisst("INFORMATION_SCHEMA") AndAlso nach IsNot Nothing Then
                    ' Any INFORMATION_SCHEMA view other than COLUMNS, VIEWS and ROUTINES included,
                    ' is answered with the table list. SQL Server gives each of these views its
                    ' own rows.
                    o.Add(New Tok(TokArt.Roh, If(nach.Heisst("COLUMNS"), InfoColumns, InfoTables)))
                    i += 3
                    Continue While
                End If
            End If
            o.Add(k)
            i += 1
        End While
        Return o
    End Function

    Public Shared Function Gegenklammer(t As List(Of Tok), auf As Integer) As Integer
        Dim tiefe = 0
        For j = auf To t.Count - 1
            If t(j).Ist("(") Then tiefe += 1
            If t(j).Ist(")") Then
                tiefe -= 1
                If tiefe = 0 Then Return j
            End If
        Next
        ' An unmatched ( yields the last index here, instead of the syntax error SQL Server
        ' raises.
        Return t.Count - 1
    End Function

    Private Shared Function Verbinden(t As List(Of Tok), von As Integer, bis As Integer) As String
        Dim sb As New StringBuilder
        For j = von To bis
            sb.Append(t(j).Wert)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>SQLite type for a CAST target.</summary>
    Private Shared Function CastTyp(typ As String) As String
        Dim s = typ.ToLowerInvariant()
        If s.Contains("char") OrElse s.Contains("text") Then Return "TEXT"
        If s.Contains("int") OrElse s = "bit" Then Return "INTEGER"
        If s.Contains("float") OrElse s.Contains("real") Then Return "REAL"
        If s.Contains("date") OrElse s.Contains("time") Then Return "TEXT"
        If s.Contains("binary") OrElse s = "image" Then Return "BLOB"
        Return "NUMERIC"
    End Function

    ''' <summary>Turns one plain statement (names already shortened) into SQLite text.</summary>
    Public Shared Function Uebersetzen(t As List(Of Tok), s As Sitzung, p As Dictionary(Of String, Object)) As String
        Dim o As New List(Of Tok)
        Dim limits As New Dictionary(Of Integer, String)
        Dim tiefe = 0
        Dim i = 0
        While i < t.Count
            Dim k = t(i)
            Dim folgt = If(i + 1 < t.Count, t(i + 1), Nothing)
            Dim istAufruf = k.Art = TokArt.Wort AndAlso folgt IsNot Nothing AndAlso folgt.Ist("(")
            If (k.Art = TokArt.Variable AndAlso k.Wert.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase)) OrElse (istAufruf AndAlso k.Heisst("SCOPE_IDENTITY")) Then
                ' @@IDENTITY and SCOPE_IDENTITY() both become the session's last identity as a
                ' literal, so they never differ here. In SQL Server, SCOPE_IDENTITY leaves out
                ' identity values made by triggers.
                o.Add(If(s.LetzteIdentitaet Is Nothing, New Tok(TokArt.Wort, "NULL"), New Tok(TokArt.Zahl, s.LetzteIdentitaet.ToString())))
                i += If(k.Art = TokArt.Variable, 1, 3)
                Continue While
            End If
            If istAufruf Then
                Select Case k.Wert.ToUpperInvariant()
                    Case "ISNULL"
                        k = New Tok(TokArt.Wort, "ifnull")
                    Case "LEFT", "RIGHT"
                        k = New Tok(TokArt.Wort, "TSQL_" & k.Wert)
                    Case "DATEDIFF", "DATEADD", "DATEPART"
                        o.Add(k)
                        o.Add(folgt)
                        o.Add(New Tok(TokArt.Text, t(i + 2).Wert))
                        i += 3
                        tiefe += 1
                        Continue While
                    Case "CONVERT"
                        Dim zu = Gegenklammer(t, i + 1)
                        Dim komma = i + 2
                        While komma < zu AndAlso Not t(komma).Ist(",")
                            komma += 1
                        End While
                        o.Add(New Tok(TokArt.Wort, "TSQL_CONVERT"))
                        o.Add(folgt)
                        o.Add(New Tok(TokArt.Text, Verbinden(t, i + 2, komma - 1)))
                        i = komma
                        tiefe += 1
                        Continue While
                    Case "CAST"
                        Dim zu = Gegenklammer(t, i + 1)
                        Dim als = zu - 1
                        While als > i AndAlso Not t(als).Ist("AS")
                            als -= 1
                        End While
                        ' CastTyp drops any length on the target type, so CAST('abcdef' AS
                        ' varchar(3)) keeps all six characters. SQL Server cuts the result to abc.
                        Dim typ = CastTyp(Verbinden(t, als + 1, zu - 1))
                        Dim innen = t.GetRange(i + 2, als - i - 2)
                        o.Add(k)
                        o.Add(folgt)
                        o.Add(New Tok(TokArt.Roh, Uebersetzen(innen, s, p)))
                        o.Add(New Tok(TokArt.Wort, "AS"))
                        o.Add(New Tok(TokArt.Wort, typ))
                        o.Add(t(zu))
                        i = zu + 1
                        Continue While
                End Select
            End If
            If k.Ist("TOP") AndAlso o.Count > 0 AndAlso o(o.Count - 1).Ist("SELECT", "DISTINCT", "ALL") Then
                If folgt.Ist("(") Then
                    Dim zu = Gegenklammer(t, i + 1)
                    limits(tiefe) = Uebersetzen(t.GetRange(i + 2, zu - i - 2), s, p)
                    i = zu + 1
                Else
                    limits(tiefe) = folgt.Wert
                    i += 2
                End If
                Continue While
            End If
            If k.Ist("(") Then
                ' (SELECT ...) UNION (SELECT ...): SQLite takes no parenthesised members
                If tiefe = 0 AndAlso folgt IsNot Nothing AndAlso folgt.Ist("SELECT") AndAlso (o.Count = 0 OrElse o(o.Count - 1).Ist("UNION", "ALL", "EXCEPT", "INTERSECT")) Then
                    o.Add(New Tok(TokArt.Roh, "SELECT * FROM"))
                End If
                tiefe += 1
            ElseIf k.Ist(")") Then
                If limits.ContainsKey(tiefe) Then
                    o.Add(New Tok(TokArt.Roh, "LIMIT " & limits(tiefe)))
                    limits.Remove(tiefe)
                End If
                tiefe -= 1
            End If
            o.Add(k)
            i += 1
        End While
        For Each l In limits.Values
            o.Add(New Tok(TokArt.Roh, "LIMIT " & l))
        Next
        PlusVerketten(o, p)
        Return String.Join(" ", o.Select(Function(x) x.ToString()))
    End Function

    Private Shared Function IstGrenze(k As Tok) As Boolean
        Return (k.Art = TokArt.Wort OrElse k.Art = TokArt.Zeichen) AndAlso Grenzen.Contains(k.Wert)
    End Function

    Private Shared Function Klammerauf(o As List(Of Tok), zu As Integer) As Integer
        Dim tiefe = 0
        For j = zu To 0 Step -1
            If o(j).Ist(")") Then tiefe += 1
            If o(j).Ist("(") Then
                tiefe -= 1
                If tiefe = 0 Then Return j
            End If
        Next
        Return 0
    End Function

    ''' <summary>+ between texts is SQLite's ||: a chain of operands joined by + concatenates when one operand is text.</summary>
    Private Shared Sub PlusVerketten(o As List(Of Tok), p As Dictionary(Of String, Object))
        For i = 0 To o.Count - 1
            If Not o(i).Ist("+") Then Continue For
            Dim j = i - 1
            While j >= 0
                If o(j).Ist(")") Then
                    j = Klammerauf(o, j) - 1
                ElseIf o(j).Ist("(") OrElse IstGrenze(o(j)) Then
                    Exit While
                Else
                    j -= 1
                End If
            End While
            Dim a = j + 1
            j = i + 1
            While j < o.Count
                If o(j).Ist("(") Then
                    j = Gegenklammer(o, j) + 1
                ElseIf o(j).Ist(")") OrElse IstGrenze(o(j)) Then
                    Exit While
                Else
                    j += 1
                End If
            End While
            Dim b = j - 1
            Dim istText = False
            Dim m = a
            While m <= b
                Dim k = o(m)
                If k.Art = TokArt.Text Then istText = True
                If k.Art = TokArt.Param AndAlso p IsNot Nothing AndAlso p.ContainsKey(k.Wert) AndAlso TypeOf p(k.Wert) Is String Then istText = True
                If k.Ist("(") Then
                    Dim zu = Gegenklammer(o, m)
                    If m > 0 AndAlso o(m - 1).Ist("CAST") AndAlso zu > 0 AndAlso o(zu - 1).Ist("TEXT") Then istText = True
                    If m > 0 AndAlso o(m - 1).Ist("TSQL_CONVERT") AndAlso CastTyp(o(m + 1).Wert) = "TEXT" Then istText = True
                    m = zu
                End If
                m += 1
            End While
            If Not istText Then Continue For
            m = a
            While m <= b
                If o(m).Ist("(") Then m = Gegenklammer(o, m)
                ' Once any operand of the chain is text, every + in it becomes ||, so '1' + 2
                ' gives '12' here. SQL Server converts the string to the higher-precedence int and
                ' returns 3.
                If o(m).Ist("+") Then o(m) = New Tok(TokArt.Zeichen, "||")
                m += 1
            End While
        Next
    End Sub

    ''' <summary>
    ''' Types of the outer select list's expressions that SQLite does not know: CAST/CONVERT targets,
    ''' GETDATE, LEN, COUNT... One entry per item (Nothing where the column tells), or Nothing with a *.
    ''' </summary>
    Public Shared Function Hinweise(t As List(Of Tok)) As List(Of String)
        Dim s = 0
        While s < t.Count AndAlso Not t(s).Ist("SELECT")
            s += 1
        End While
        If s >= t.Count Then Return Nothing
        s += 1
        If s < t.Count AndAlso t(s).Ist("DISTINCT", "ALL") Then s += 1
        If s < t.Count AndAlso t(s).Ist("TOP") Then s += If(s + 1 < t.Count AndAlso t(s + 1).Ist("("), Gegenklammer(t, s + 1) - s + 1, 2)
        Dim erg As New List(Of String)
        Dim stueck As New List(Of Tok)
        Dim tiefe = 0
        For j = s To t.Count
            Dim k = If(j < t.Count, t(j), Nothing)
            If k Is Nothing OrElse (tiefe = 0 AndAlso k.Ist(",", "FROM", "UNION", "ORDER", "WHERE", ")", "INTO")) Then
                If stueck.Count = 0 OrElse stueck(stueck.Count - 1).Ist("*") Then Return Nothing
                erg.Add(HinweisFuer(stueck))
                stueck.Clear()
                If k Is Nothing OrElse Not k.Ist(",") Then Exit For
                Continue For
            End If
            If k.Ist("(") Then tiefe += 1
            If k.Ist(")") Then tiefe -= 1
            stueck.Add(k)
        Next
        Return erg
    End Function

    Private Shared Function HinweisFuer(st As List(Of Tok)) As String
        Dim k = st(0)
        If k.Art = TokArt.Variable Then Return If(k.Wert.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase), "int", Nothing)
        If k.Art <> TokArt.Wort OrElse st.Count < 2 OrElse Not st(1).Ist("(") Then Return Nothing
        Dim zu = Gegenklammer(st, 1)
        ' only when the call is the whole item (an alias may follow)
        If zu + 1 < st.Count AndAlso Not st(zu + 1).Ist("AS") AndAlso Not (zu + 2 = st.Count AndAlso st(zu + 1).Art <> TokArt.Zeichen) Then Return Nothing
        Select Case k.Wert.ToUpperInvariant()
            Case "CAST"
                Dim als = zu - 1
                While als > 1 AndAlso Not st(als).Ist("AS")
                    als -= 1
                End While
                Return Verbinden(st, als + 1, zu - 1)
            Case "CONVERT"
                Dim komma = 2
                While komma < zu AndAlso Not st(komma).Ist(",")
                    komma += 1
                End While
                Return Verbinden(st, 2, komma - 1)
            Case "GETDATE", "DATEADD" : Return "datetime"
            Case "LEN", "CHARINDEX", "COUNT", "DATEDIFF", "DATEPART", "SCOPE_IDENTITY" : Return "int"
        End Select
        Return Nothing
    End Function
#End Region

#Region "DDL"
    ''' <summary>One T-SQL column definition as SQLite text; texts compare like SQL Server (collation TSQL).</summary>
    Public Shared Function Spaltendefinition(d As List(Of Tok)) As String
        Dim name = d(0)
        Dim j = 1
        Dim typ = "nvarchar"
        If j < d.Count AndAlso (d(j).Art = TokArt.Wort OrElse d(j).Art = TokArt.Name) AndAlso Not d(j).Ist("NOT", "NULL", "DEFAULT", "IDENTITY", "PRIMARY", "CONSTRAINT") Then
            typ = d(j).Wert.ToLowerInvariant()
            j += 1
            If j < d.Count AndAlso d(j).Ist("(") Then
                Dim zu = Gegenklammer(d, j)
                Dim arg = Verbinden(d, j + 1, zu - 1)
                typ &= If(arg.ToLowerInvariant() = "max", "_max", "(" & arg & ")")
                j = zu + 1
            End If
        End If
        Dim sb As New StringBuilder(name.ToString())
        Dim identitaet = False
        Dim rest As New StringBuilder
        While j < d.Count
            If d(j).Ist("IDENTITY") Then
                ' IDENTITY turns the column into SQLite's INTEGER PRIMARY KEY AUTOINCREMENT
                ' whatever its declared type, and the seed and increment in parentheses are
                ' skipped. SQL Server starts at the seed, steps by the increment and does not make
                ' the column a primary key by itself.
                identitaet = True
                If j + 1 < d.Count AndAlso d(j + 1).Ist("(") Then j = Gegenklammer(d, j + 1)
            ElseIf d(j).Ist("NOT") Then
                rest.Append(" NOT NULL")
                j += 1
            ElseIf d(j).Ist("DEFAULT") Then
                If j + 1 < d.Count AndAlso d(j + 1).Ist("(") Then
                    Dim zu = Gegenklammer(d, j + 1)
                    rest.Append(" DEFAULT (" & Uebersetzen(d.GetRange(j + 2, zu - j - 2), New Sitzung, Nothing) & ")")
                    j = zu
                Else
                    rest.Append(" DEFAULT " & d(j + 1).ToString())
                    j += 1
                End If
            ElseIf d(j).Ist("CONSTRAINT", "COLLATE") Then
                j += 1 ' the name follows
            End If
            j += 1
        End While
        If identitaet Then Return sb.Append(" INTEGER PRIMARY KEY AUTOINCREMENT").ToString()
        sb.Append(" " & typ)
        ' Text and xml columns always get collation TSQL, because a written COLLATE is skipped
        ' above. PRIMARY KEY, UNIQUE, CHECK or REFERENCES on the column fall through the loop
        ' unwritten, so SQLite does not enforce what SQL Server would.
        If typ.Contains("char") OrElse typ.Contains("text") OrElse typ = "xml" Then sb.Append(" COLLATE TSQL")
        Return sb.Append(rest.ToString()).ToString()
    End Function

    ''' <summary>Splits the inside of a paren group (or a list) at the commas of its own level; drops empty pieces (a trailing comma).</summary>
    Public Shared Function Teilen(t As List(Of Tok), von As Integer, bis As Integer) As List(Of List(Of Tok))
        Dim erg As New List(Of List(Of Tok))
        Dim stueck As New List(Of Tok)
        Dim tiefe = 0
        For j = von To bis
            If tiefe = 0 AndAlso t(j).Ist(",") Then
                If stueck.Count > 0 Then erg.Add(stueck)
                stueck = New List(Of Tok)
                Continue For
            End If
            If t(j).Ist("(") Then tiefe += 1
            If t(j).Ist(")") Then tiefe -= 1
            stueck.Add(t(j))
        Next
        If stueck.Count > 0 Then erg.Add(stueck)
        Return erg
    End Function
#End Region

End Class
