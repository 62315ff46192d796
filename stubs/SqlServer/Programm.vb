' Stands in for Microsoft SQL Server: a small TDS 7.4 server for Mono's System.Data.SqlClient that
' keeps the data in a SQLite file and translates the program's T-SQL.
'
'   mono SqlServer.exe <port> <sqlite-file> [<folder with the .sql scripts>]
'
' It listens on 127.0.0.1:<port> only. When <sqlite-file> does not exist it is created by running the
' T-SQL scripts (*.sql in name order, batches split at GO lines) of the folder through the translator;
' the folder defaults to src/Datenbank of the repository above this program. Login names and
' passwords are accepted as they come; the database is always TELTANOR.

Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Programm

    Public Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe <port> <sqlite-file> [<folder with the .sql scripts>]")
            Return 2
        End If
        Dim ordner = If(args.Length > 2, args(2), SkriptOrdnerSuchen())
        Dim db As Datenbank
        Try
            db = New Datenbank(Path.GetFullPath(args(1)), ordner)
        Catch ex As Exception
            Console.Error.WriteLine("database could not be created: " & ex.Message)
            Return 1
        End Try
        Dim horcher As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        horcher.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & CType(horcher.LocalEndpoint, IPEndPoint).Port)
        Do
            Dim client = horcher.AcceptTcpClient()
            client.NoDelay = True
            Dim v As New TdsVerbindung(client, db)
            Dim t As New Thread(AddressOf v.Laufen) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>src/Datenbank in the nearest folder above the program that has one.</summary>
    Private Function SkriptOrdnerSuchen() As String
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While d IsNot Nothing
            Dim kandidat = Path.Combine(d.FullName, "src", "Datenbank")
            If Directory.Exists(kandidat) Then Return kandidat
            d = d.Parent
        End While
        Return Path.Combine("src", "Datenbank")
    End Function

End Module
