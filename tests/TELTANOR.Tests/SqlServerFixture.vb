Imports System.Configuration
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A SQL Server stand-in (stubs/SqlServer, built beforehand) on a free port, one whose number holds the text mit
''' where given, with a fresh database file made from src/Datenbank.
''' </summary>
Public Class SqlServerStandIn
    Implements IDisposable

    Public ReadOnly Property Verbindung As String
    Public ReadOnly Property Adresse As String
    Private ReadOnly prozess As Process
    Private ReadOnly datei As String = Path.Combine(Path.GetTempPath(), "teltanor-" & Guid.NewGuid().ToString("N") & ".db")

    Public Sub New(Optional mit As String = Nothing)
        Dim port As Integer
        prozess = StandInStarten(datei, port, mit)
        Adresse = "127.0.0.1," & port
        Verbindung = $"Data Source={Adresse};Initial Catalog=TELTANOR;User ID=sa;Password=sa;Pooling=false"
    End Sub

    ''' <summary>The first value of sql's result; p holds the values of @p0, @p1, ...</summary>
    Public Function Wert(sql As String, ParamArray p() As Object) As Object
        Using c As New SqlClient.SqlConnection(Verbindung), cmd As New SqlClient.SqlCommand(sql, c)
            For i = 0 To p.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, p(i))
            Next
            c.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The first value of the query as T (Nothing for no row or NULL).</summary>
    Public Function Wert(Of T)(sql As String, ParamArray p() As Object) As T
        Dim r = Wert(sql, p)
        If TypeOf r Is IConvertible AndAlso GetType(T) IsNot GetType(Object) Then r = Convert.ChangeType(r, GetType(T))
        Return If(r Is Nothing OrElse r Is DBNull.Value, Nothing, CType(r, T))
    End Function

    Private Shared Function StandInStarten(datei As String, ByRef port As Integer, Optional mit As String = Nothing) As Process
        Do
            port = FreierPort()
        Loop While mit IsNot Nothing AndAlso Not port.ToString().Contains(mit)
        Return Starten("SqlServer", $"{port} ""{datei}"" ""{Path.Combine(Repository(), "src", "Datenbank")}""", port)
    End Function

    ''' <summary>Starts the stand-in stubs/(name) with the arguments and waits until it listens on 127.0.0.1:port.</summary>
    Friend Shared Function Starten(name As String, argumente As String, port As Integer) As Process
        Dim exe = StandIn(Repository(), name)
        Dim mono = Type.GetType("Mono.Runtime") IsNot Nothing
        Dim info As New ProcessStartInfo(If(mono, "mono", exe), If(mono, $"""{exe}"" ", "") & argumente) With {
            .UseShellExecute = False, .CreateNoWindow = True}
        Dim prozess = Process.Start(info)
        Dim bis = DateTime.Now.AddSeconds(60)
        Do
            If prozess.HasExited Then Throw New InvalidOperationException(name & " stand-in ended with code " & prozess.ExitCode)
            Try
                Using c As New TcpClient()
                    c.Connect(IPAddress.Loopback, port)
                End Using
                Exit Do
            Catch ex As SocketException
                If DateTime.Now > bis Then Throw
                Threading.Thread.Sleep(200)
            End Try
        Loop
        Return prozess
    End Function

    ''' <summary>The test assembly's own folder (xunit may run a shadow copy elsewhere).</summary>
    Private Shared Function Ordner() As String
        Return Path.GetDirectoryName(New Uri(GetType(SqlServerStandIn).Assembly.CodeBase).LocalPath)
    End Function

    Private Shared Function Repository() As String
        Dim d = New DirectoryInfo(Ordner())
        While d IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(d.FullName, "stubs", "SqlServer"))
            d = d.Parent
        End While
        If d Is Nothing Then Throw New DirectoryNotFoundException("stubs/SqlServer not found above the test assembly")
        Return d.FullName
    End Function

    ''' <summary>A copy beside the tests, else the newest build under stubs/(name)/bin/(Configuration)/net48.</summary>
    Private Shared Function StandIn(wurzel As String, name As String) As String
        Dim daneben = Path.Combine(Ordner(), name & ".exe")
        If File.Exists(daneben) Then Return daneben
        Dim bin = Path.Combine(wurzel, "stubs", name, "bin")
        Dim gefunden = If(Directory.Exists(bin), Directory.GetFiles(bin, name & ".exe", SearchOption.AllDirectories), New String() {})
        If gefunden.Length = 0 Then Throw New FileNotFoundException($"build stubs/{name} first: dotnet build stubs/{name}/{name}.vbproj")
        Return gefunden.OrderByDescending(Function(f) File.GetLastWriteTimeUtc(f)).First()
    End Function

    Friend Shared Function FreierPort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not prozess.HasExited Then prozess.Kill()
            prozess.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        If File.Exists(datei) Then File.Delete(datei)
    End Sub
End Class

''' <summary>The program's database: a stand-in that the program's connection setting points at.</summary>
Public Class SqlServerFixture
    Inherits SqlServerStandIn

    Public Sub New()
        Dim einstellungen = Reflection.Assembly.Load("TELTANOR").GetType("TELTANOR.My.MySettings")
        Dim standard = CType(einstellungen.GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
        standard("TELTANOR_ConnectionString") = Verbindung
        ' The designers' data sources find the database by the connection name that the program's app.config holds.
        Dim verbindungen = ConfigurationManager.ConnectionStrings
        GetType(ConfigurationElement).GetField("readOnly", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(verbindungen, False)
        verbindungen.Remove("localhost_TELTANOR_Connection")
        verbindungen.Add(New ConnectionStringSettings("localhost_TELTANOR_Connection", Verbindung, "System.Data.SqlClient"))
    End Sub
End Class

<CollectionDefinition("SqlServer")>
Public Class SqlServerCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
