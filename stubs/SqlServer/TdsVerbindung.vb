' Stands in for Microsoft SQL Server: one client connection speaking TDS 7.4 (PRELOGIN without
' encryption, LOGIN7, SQL batches, RPC sp_executesql with typed parameters, multi-packet messages).

Imports System.Net.Sockets

''' <summary>
''' Serves one TDS client on its own thread: Laufen reads each message through Lesen, picks the work
''' by packet type and answers through Senden, which splits the reply into packets of at most 4096
''' bytes. Both SQL batches and sp_executesql calls end in Antworten, which runs the text against
''' the shared Datenbank with this connection's Sitzung. The collected Ergebnis list is then written
''' as COLMETADATA, ROW, DONE and ERROR tokens with Schreiber. Leser decodes RPC parameter values
''' into longs, doubles, strings or byte arrays so they can be bound.
''' </summary>
Public Class TdsVerbindung
    Private Const Paketgroesse As Integer = 4096
    ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Sortierung As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly client As TcpClient
    Private ReadOnly strom As NetworkStream
    Private ReadOnly db As Datenbank
    Private ReadOnly s As New Sitzung
    Private paketNr As Byte

    Public Sub New(client As TcpClient, db As Datenbank)
        Me.client = client
        Me.db = db
        strom = client.GetStream()
    End Sub

    Public Sub Laufen()
        Try
            Do
                Dim typ As Byte, status As Byte
                Dim n = Lesen(typ, status)
                If n Is Nothing Then Exit Do
                ' status 0x08/0x10: the pool hands the connection to a new user
                If (status And &H18) <> 0 Then s.Zuruecksetzen()
                Select Case typ
                    Case &H12 : Senden(Prelogin())
                    ' The LOGIN7 body is never parsed, so a requested initial database or packet
                    ' size has no effect and the same reply goes out; SQL Server applies both.
                    Case &H10 : Senden(LoginAntwort())
                    Case &H1 : Stapel(n)
                    Case &H3
                        Try
                            Rpc(n)
                        Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is IndexOutOfRangeException
                            ' A request this stand-in cannot read ends in an error for that request, not for the server.
                            Console.Error.WriteLine("RPC not understood: " & ex.Message & " " & BitConverter.ToString(n, Math.Max(0, n.Length - 1500)))
                            Dim w As New Schreiber
                            Fehler(w, 8016, "RPC request not understood by the SQL Server stand-in: " & ex.Message)
                            w.Bytes(Done(&HFE, 2, 0, 0))
                            Senden(w.ToArray())
                        End Try
                    Case &H6 : Senden(Done(&HFD, &H20, 0, 0))
                    Case &HE : Senden(Done(&HFD, 0, 0, 0)) ' transaction manager: begin, commit and rollback are answered as done; every statement takes effect at once
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is SocketException
        Finally
            client.Close()
        End Try
    End Sub

#Region "Packets"
    Private Sub Genau(puffer As Byte(), anzahl As Integer)
        Dim gelesen = 0
        While gelesen < anzahl
            Dim r = strom.Read(puffer, gelesen, anzahl - gelesen)
            If r <= 0 Then Throw New IOException("closed")
            gelesen += r
        End While
    End Sub

    ''' <summary>Reads one message (all its packets); Nothing when the client has gone.</summary>
    Private Function Lesen(ByRef typ As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim kopf(7) As Byte
        Dim erstes = True
        Do
            Try
                Genau(kopf, 8)
            Catch ex As IOException
                If erstes Then Return Nothing
                Throw
            End Try
            If erstes Then
                typ = kopf(0)
                status = kopf(1)
                erstes = False
            ElseIf kopf(0) = &H6 Then
                ' ATTENTION instead of the next packet: the client gave the message up (a value it could not send)
                typ = kopf(0) : status = kopf(1)
                ms.SetLength(0)
            End If
            Dim laenge = (CInt(kopf(2)) << 8) Or kopf(3)
            Dim rumpf(laenge - 9) As Byte
            Genau(rumpf, laenge - 8)
            ms.Write(rumpf, 0, rumpf.Length)
            If (kopf(1) And 1) <> 0 Then Exit Do
        Loop
        ' status 0x02 (ignore): the client gave up the message part-way (e.g. a value it could not send); it expects no answer
        If (kopf(1) And 2) <> 0 Then Return Lesen(typ, status)
        Return ms.ToArray()
    End Function

    ''' <summary>Sends a tabular response (type 0x04), split into packets.</summary>
    Private Sub Senden(daten As Byte())
        Dim pos = 0
        Do
            Dim teil = Math.Min(Paketgroesse - 8, daten.Length - pos)
            Dim letztes = pos + teil >= daten.Length
            Dim p(teil + 7) As Byte
            p(0) = &H4
            p(1) = If(letztes, CByte(1), CByte(0))
            p(2) = CByte((teil + 8) >> 8)
            p(3) = CByte((teil + 8) And &HFF)
            ' Every packet carries SPID 0x34 whichever connection sends it, while SQL Server gives
            ' each session its own SPID.
            p(4) = 0 : p(5) = &H34
            paketNr = CByte((paketNr + 1) And &HFF)
            p(6) = paketNr
            Buffer.BlockCopy(daten, pos, p, 8, teil)
            strom.Write(p, 0, p.Length)
            pos += teil
            If letztes Then Exit Do
        Loop
        strom.Flush()
    End Sub
#End Region

#Region "Login"
    Private Function Prelogin() As Byte()
        ' VERSION, ENCRYPTION (2 = not supported: the client then logs in without TLS), INSTOPT, MARS, terminator
        Dim w As New Schreiber
        Dim optionen = {New Byte() {0, 6}, New Byte() {1, 1}, New Byte() {2, 1}, New Byte() {4, 1}}
        Dim versatz = optionen.Length * 5 + 1
        For Each o In optionen
            w.B(o(0)) : w.B(CByte(versatz >> 8)) : w.B(CByte(versatz And &HFF)) : w.B(0) : w.B(o(1))
            versatz += o(1)
        Next
        w.B(&HFF)
        w.Bytes({&HF, 0, &H7, &HD0, 0, 0})
        w.B(2) : w.B(0) : w.B(0)
        Return w.ToArray()
    End Function

    Private Function LoginAntwort() As Byte()
        Dim w As New Schreiber
        EnvChange(w, 1, "TELTANOR", "master")
        Dim c As New Schreiber
        c.B(7) : c.B(5) : c.Bytes(Sortierung) : c.B(0)
        w.B(&HE3) : w.U16(c.Laenge) : w.Bytes(c.ToArray())
        EnvChange(w, 2, "us_english", "")
        Dim a As New Schreiber
        a.B(1) : a.Bytes({&H74, 0, 0, 4}) : a.BVarchar("Microsoft SQL Server") : a.Bytes({&HF, 0, &H7, &HD0})
        w.B(&HAD) : w.U16(a.Laenge) : w.Bytes(a.ToArray())
        EnvChange(w, 4, Paketgroesse.ToString(), Paketgroesse.ToString())
        w.Bytes(Done(&HFD, 0, 0, 0))
        Return w.ToArray()
    End Function

    Private Sub EnvChange(w As Schreiber, typ As Byte, neu As String, alt As String)
        Dim e As New Schreiber
        e.B(typ) : e.BVarchar(neu) : e.BVarchar(alt)
        w.B(&HE3) : w.U16(e.Laenge) : w.Bytes(e.ToArray())
    End Sub
#End Region

#Region "Requests"
    Private Sub Stapel(n As Byte())
        Dim kopf = BitConverter.ToInt32(n, 0)   ' ALL_HEADERS
        Dim sql = Encoding.Unicode.GetString(n, kopf, n.Length - kopf)
        Antworten(sql, Nothing, False)
    End Sub

    Private Sub Rpc(n As Byte())
        Dim l As New Leser(n)
        l.Pos = BitConverter.ToInt32(n, 0)
        Dim nameLaenge = l.U16()
        Dim prozedur = If(nameLaenge = &HFFFF, "#" & l.U16(), Encoding.Unicode.GetString(l.Bytes(nameLaenge * 2)))
        l.U16() ' option flags
        Dim werte As New List(Of KeyValuePair(Of String, Object))
        While l.Pos < n.Length AndAlso n(l.Pos) <> &HFF AndAlso n(l.Pos) <> &H80
            Dim name = Encoding.Unicode.GetString(l.Bytes(l.B() * 2))
            l.B() ' status
            werte.Add(New KeyValuePair(Of String, Object)(name, l.Wert()))
        End While
        ' Only sp_executesql runs here, named or as procedure id 10; any other procedure, even one
        ' SQL Server has built in such as sp_prepexec, gets error 2812.
        If prozedur <> "#10" AndAlso Not prozedur.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim w As New Schreiber
            Fehler(w, 2812, "Could not find stored procedure '" & prozedur & "'.")
            w.Bytes(Done(&HFE, 2, 0, 0))
            Senden(w.ToArray())
            Return
        End If
        Dim p As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ' The declaration string at index 1 is skipped, so passed parameters are never checked
        ' against it as SQL Server does.
        For i = 2 To werte.Count - 1
            p(werte(i).Key) = werte(i).Value
        Next
        Antworten(werte(0).Value.ToString(), p, True)
    End Sub

    ''' <summary>Runs the batch and answers: each statement's result or row count, then an ERROR token if one failed.</summary>
    Private Sub Antworten(sql As String, p As Dictionary(Of String, Object), rpc As Boolean)
        Dim erg As New List(Of Ergebnis)
        Dim fehlerText As String = Nothing, fehlerNr = 0
        Try
            db.Ausfuehren(sql, s, p, erg)
        Catch ex As SqlFehler
            fehlerText = ex.Message : fehlerNr = ex.Nummer
        Catch ex As Exception
            ' Any other failure is sent as number 50000, which SQL Server keeps for user-defined
            ' messages.
            fehlerText = ex.Message : fehlerNr = 50000
        End Try
        Dim w As New Schreiber
        Dim doneTok As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
        For i = 0 To erg.Count - 1
            Dim e = erg(i)
            Dim mehr = If(i < erg.Count - 1 OrElse fehlerText IsNot Nothing OrElse rpc, &H1, 0)
            If e.Spalten IsNot Nothing Then Ergebnismenge(w, e)
            w.Bytes(Done(doneTok, mehr Or If(e.Anzahl >= 0, &H10, 0), e.Befehl, Math.Max(0, e.Anzahl)))
        Next
        If fehlerText IsNot Nothing Then
            Fehler(w, fehlerNr, fehlerText)
            w.Bytes(Done(doneTok, If(rpc, 1, 0) Or 2, 0, 0))
        ElseIf erg.Count = 0 AndAlso Not rpc Then
            w.Bytes(Done(&HFD, 0, 0, 0))
        End If
        If rpc Then
            w.B(&H79) : w.I32(If(fehlerText Is Nothing, 0, -6))
            w.Bytes(Done(&HFE, 0, 0, 0))
        End If
        Senden(w.ToArray())
    End Sub
#End Region

#Region "Tokens"
    Private Shared Function Done(tok As Byte, status As Integer, befehl As Integer, anzahl As Long) As Byte()
        Dim w As New Schreiber
        w.B(tok) : w.U16(status) : w.U16(befehl) : w.I64(anzahl)
        Return w.ToArray()
    End Function

    Private Shared Sub Fehler(w As Schreiber, nummer As Integer, text As String)
        Dim e As New Schreiber
        e.I32(nummer) : e.B(1) : e.B(16)
        e.U16(text.Length) : e.Bytes(Encoding.Unicode.GetBytes(text))
        e.BVarchar("TELTANOR") : e.BVarchar("") : e.I32(1)
        w.B(&HAA) : w.U16(e.Laenge) : w.Bytes(e.ToArray())
    End Sub

    Private Shared Sub Ergebnismenge(w As Schreiber, e As Ergebnis)
        w.B(&H81) : w.U16(e.Spalten.Count)
        For Each sp In e.Spalten
            ' Each column is flagged nullable with user type 0 whatever its definition, unlike SQL
            ' Server, which reports each column's real nullability.
            w.I32(0) : w.U16(&H9)
            Select Case sp.Art
                Case SpaltenArt.Ganz : w.B(&H26) : w.B(CByte(sp.Laenge))
                Case SpaltenArt.Bit : w.B(&H68) : w.B(1)
                Case SpaltenArt.Datum : w.B(&H6F) : w.B(8)
                Case SpaltenArt.Gleit : w.B(&H6D) : w.B(8)
                Case SpaltenArt.Dezimal : w.B(&H6A) : w.B(17) : w.B(CByte(Math.Min(38, sp.Praezision))) : w.B(CByte(sp.Skala))
                Case SpaltenArt.Binaer : w.B(&HA5) : w.U16(&HFFFF)
                Case Else : w.B(&HE7) : w.U16(If(sp.Max, &HFFFF, 8000)) : w.Bytes(Sortierung)
            End Select
            w.BVarchar(If(sp.Name, ""))
        Next
        For Each z In e.Zeilen
            w.B(&HD1)
            For c = 0 To e.Spalten.Count - 1
                WertSchreiben(w, e.Spalten(c), z(c))
            Next
        Next
    End Sub

    Private Shared Sub WertSchreiben(w As Schreiber, sp As Spalte, v As Object)
        Dim ok = Not Leer(v)
        Try
            Select Case sp.Art
                Case SpaltenArt.Ganz
                    Dim x As Long
                    If ok Then x = If(TypeOf v Is String, CLng(Double.Parse(CStr(v), CultureInfo.InvariantCulture)), Convert.ToInt64(v))
                    If Not ok Then w.B(0) : Return
                    w.B(CByte(sp.Laenge))
                    Select Case sp.Laenge
                        Case 1 : w.B(CByte(x))
                        Case 2 : w.Bytes(BitConverter.GetBytes(CShort(x)))
                        Case 4 : w.I32(CInt(x))
                        Case Else : w.I64(x)
                    End Select
                Case SpaltenArt.Bit
                    Dim b As Boolean
                    If ok Then b = If(TypeOf v Is String AndAlso Not IsNumeric(v), Boolean.Parse(CStr(v)), Convert.ToDouble(v) <> 0)
                    If ok Then w.B(1) : w.B(If(b, CByte(1), CByte(0))) Else w.B(0)
                Case SpaltenArt.Datum
                    Dim d = Datum(v)
                    If Not d.HasValue Then w.B(0) : Return
                    Dim tage = (d.Value.Date - New DateTime(1900, 1, 1)).Days
                    Dim ticks = Math.Min(25919999L, CLng(Math.Round(d.Value.TimeOfDay.TotalMilliseconds * 0.3)))
                    w.B(8) : w.I32(tage) : w.I32(CInt(ticks))
                Case SpaltenArt.Gleit
                    If Not ok Then w.B(0) : Return
                    w.B(8) : w.Bytes(BitConverter.GetBytes(Convert.ToDouble(v, CultureInfo.InvariantCulture)))
                Case SpaltenArt.Dezimal
                    If Not ok Then w.B(0) : Return
                    Dim x = Decimal.Round(Convert.ToDecimal(v, CultureInfo.InvariantCulture), sp.Skala)
                    Dim ganz = Decimal.Truncate(Math.Abs(x) * CDec(Math.Pow(10, sp.Skala)))
                    Dim bits = Decimal.GetBits(ganz)
                    w.B(17) : w.B(If(x < 0, CByte(0), CByte(1)))
                    w.I32(bits(0)) : w.I32(bits(1)) : w.I32(bits(2)) : w.I32(0)
                Case SpaltenArt.Binaer
                    If Not ok Then w.I64(-1) : Return
                    Plp(w, If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(Text(v))))
                Case Else
                    Dim t = If(ok, Encoding.Unicode.GetBytes(If(TypeOf v Is Byte(), Encoding.UTF8.GetString(CType(v, Byte())), Text(v))), Nothing)
                    If sp.Max Then
                        If ok Then Plp(w, t) Else w.I64(-1)
                    Else
                        If ok Then w.U16(t.Length) : w.Bytes(t) Else w.U16(&HFFFF)
                    End If
            End Select
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            ' a value that does not fit its column's type goes out as NULL
            Select Case sp.Art
                Case SpaltenArt.Binaer : w.I64(-1)
                Case SpaltenArt.Text : If sp.Max Then w.I64(-1) Else w.U16(&HFFFF)
                Case Else : w.B(0)
            End Select
        End Try
    End Sub

    Private Shared Sub Plp(w As Schreiber, daten As Byte())
        w.I64(daten.Length)
        If daten.Length > 0 Then w.I32(daten.Length) : w.Bytes(daten)
        w.I32(0)
    End Sub
#End Region

End Class

''' <summary>Little-endian writer for TDS tokens.</summary>
Public Class Schreiber
    Private ReadOnly ms As New MemoryStream

    Public Sub B(x As Byte)
        ms.WriteByte(x)
    End Sub

    Public Sub Bytes(x As Byte())
        ms.Write(x, 0, x.Length)
    End Sub

    Public Sub U16(x As Integer)
        B(CByte(x And &HFF)) : B(CByte((x >> 8) And &HFF))
    End Sub

    Public Sub I32(x As Integer)
        Bytes(BitConverter.GetBytes(x))
    End Sub

    Public Sub I64(x As Long)
        Bytes(BitConverter.GetBytes(x))
    End Sub

    Public Sub BVarchar(s As String)
        B(CByte(s.Length)) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public ReadOnly Property Laenge As Integer
        Get
            Return CInt(ms.Length)
        End Get
    End Property

    Public Function ToArray() As Byte()
        Return ms.ToArray()
    End Function
End Class

''' <summary>Reads the typed parameter values of an RPC request.</summary>
Public Class Leser
    Private ReadOnly d As Byte()
    Public Pos As Integer

    Public Sub New(d As Byte())
        Me.d = d
    End Sub

    Public Function B() As Byte
        Pos += 1
        Return d(Pos - 1)
    End Function

    Public Function Bytes(n As Integer) As Byte()
        Dim x(n - 1) As Byte
        Buffer.BlockCopy(d, Pos, x, 0, n)
        Pos += n
        Return x
    End Function

    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(d, Pos - 2)
    End Function

    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(d, Pos - 4)
    End Function

    ''' <summary>TYPE_INFO and value of one parameter, as a value SQLite can bind (dates as text).</summary>
    Public Function Wert() As Object
        Dim typ = B()
        Select Case typ
            Case &H1F : Return DBNull.Value
            Case &H30, &H32, &H34, &H38, &H7F, &H3B, &H3E, &H3D, &H3A, &H3C, &H7A
                Dim laenge = If(typ = &H30 OrElse typ = &H32, 1, If(typ = &H34, 2, If(typ = &H38 OrElse typ = &H3B OrElse typ = &H3A OrElse typ = &H7A, 4, 8)))
                Return Fest(typ, Bytes(laenge))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                B()
                Dim laenge = B()
                If laenge = 0 Then Return DBNull.Value
                Dim roh = Bytes(laenge)
                Select Case typ
                    Case &H26 : Return Fest(If(laenge = 1, &H30, If(laenge = 2, &H34, If(laenge = 4, &H38, &H7F))), roh)
                    Case &H68 : Return Fest(&H32, roh)
                    Case &H6D : Return Fest(If(laenge = 4, &H3B, &H3E), roh)
                    Case &H6E : Return Fest(If(laenge = 4, &H7A, &H3C), roh)
                    Case &H6F : Return Fest(If(laenge = 4, &H3A, &H3D), roh)
                    Case Else : Return New Guid(roh).ToString()
                End Select
            Case &H6A, &H6C
                B()
                B()
                Dim skala = B()
                Dim laenge = B()
                If laenge = 0 Then Return DBNull.Value
                Dim vorzeichen = B()
                Dim roh = Bytes(laenge - 1)
                Dim x As Decimal = 0
                For i = roh.Length - 1 To 0 Step -1
                    x = x * 256 + roh(i)
                Next
                x /= CDec(Math.Pow(10, skala))
                ' Decimal and numeric parameters become Double, losing digits that SQL Server
                ' keeps exact.
                Return CDbl(If(vorzeichen = 0, -x, x))
            Case &H28
                Dim laenge = B()
                If laenge = 0 Then Return DBNull.Value
                Dim r = Bytes(3)
                Return Datumstext(New DateTime(1, 1, 1).AddDays(r(0) Or (CInt(r(1)) << 8) Or (CInt(r(2)) << 16)))
            Case &H29, &H2A, &H2B
                Dim skala = B()
                Dim laenge = B()
                If laenge = 0 Then Return DBNull.Value
                Dim r = Bytes(laenge)
                Dim zeitLaenge = If(skala <= 2, 3, If(skala <= 4, 4, 5))
                Dim zeit As Long = 0
                For i = zeitLaenge - 1 To 0 Step -1
                    zeit = zeit * 256 + r(i)
                Next
                Dim ticks = CLng(zeit * Math.Pow(10, 7 - skala))
                ' Time parameters keep only milliseconds, dropping the finer digits SQL Server
                ' keeps for time(7).
                If typ = &H29 Then Return New DateTime(ticks).ToString("HH:mm:ss.fff", CultureInfo.InvariantCulture)
                Dim tage = r(zeitLaenge) Or (CInt(r(zeitLaenge + 1)) << 8) Or (CInt(r(zeitLaenge + 2)) << 16)
                Return Datumstext(New DateTime(1, 1, 1).AddDays(tage).AddTicks(ticks))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim max = U16()
                Dim zeichen = typ = &HE7 OrElse typ = &HEF OrElse typ = &HA7 OrElse typ = &HAF
                If zeichen Then Bytes(5)
                Dim roh As Byte()
                If max = &HFFFF Then
                    roh = PlpLesen()
                Else
                    Dim laenge = U16()
                    roh = If(laenge = &HFFFF, Nothing, Bytes(laenge))
                End If
                If roh Is Nothing Then Return DBNull.Value
                If typ = &HE7 OrElse typ = &HEF Then Return Encoding.Unicode.GetString(roh)
                ' The collation bytes skipped above are ignored and code page 1252 is always used,
                ' while SQL Server decodes by the collation's code page.
                If zeichen Then Return Encoding.GetEncoding(1252).GetString(roh)
                Return roh
            Case &H22, &H23, &H63
                I32()
                If typ <> &H22 Then Bytes(5)
                Dim laenge = I32()
                If laenge = -1 Then Return DBNull.Value
                Dim roh = Bytes(laenge)
                If typ = &H22 Then Return roh
                Return If(typ = &H63, Encoding.Unicode.GetString(roh), Encoding.GetEncoding(1252).GetString(roh))
        End Select
        ' Types SQL Server accepts, such as xml or table-valued parameters, end here in error
        ' 8016.
        Throw New SqlFehler(8016, "Unsupported parameter type 0x" & typ.ToString("X2"))
    End Function

    Private Function PlpLesen() As Byte()
        Dim gesamt = BitConverter.ToUInt64(d, Pos)
        Pos += 8
        If gesamt = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim teil = I32()
            If teil = 0 Then Exit Do
            ms.Write(d, Pos, teil)
            Pos += teil
        Loop
        Return ms.ToArray()
    End Function

    Private Shared Function Fest(typ As Integer, r As Byte()) As Object
        Select Case typ
            Case &H30 : Return CLng(r(0))
            Case &H32 : Return CLng(r(0))
            Case &H34 : Return CLng(BitConverter.ToInt16(r, 0))
            Case &H38 : Return CLng(BitConverter.ToInt32(r, 0))
            Case &H7F : Return BitConverter.ToInt64(r, 0)
            Case &H3B : Return CDbl(BitConverter.ToSingle(r, 0))
            Case &H3E : Return BitConverter.ToDouble(r, 0)
            Case &H3C : Return ((CLng(BitConverter.ToInt32(r, 0)) << 32) Or BitConverter.ToUInt32(r, 4)) / 10000.0
            Case &H7A : Return BitConverter.ToInt32(r, 0) / 10000.0
            Case &H3A
                Return Datumstext(New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(r, 0)).AddMinutes(BitConverter.ToUInt16(r, 2)))
            Case Else
                Return Datumstext(New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(r, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(r, 4) / 0.3)))
        End Select
    End Function
End Class
