' Points the report's SQL data source at the server named in the application's connection setting
' and then fills its report parameters from the logged-in user and the current date. The
' connection is replaced before the result schema is rebuilt, and parameters are set in code so no
' prompt appears.
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Sql

Public Class XtraReportAHListe
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Dim Server As String
        ' Takes the first semicolon-separated part and strips the prefix, so "Data
        ' Source=SRV01;Initial Catalog=X" yields "SRV01"; this only works if Data Source comes
        ' first.
        Server = My.Settings.TELTANOR_ConnectionString.Split(";")(0).Replace("Data Source=", "")

        TELTANORDataSource.ConnectionName = "Connection"

        Dim connParam_1 = New MsSqlConnectionParameters With
                    {.ServerName = Server,
                    .DatabaseName = "TELTANOR",
                    .UserName = "sa",
                    .Password = "<password>",
                    .AuthorizationType = MsSqlAuthorizationType.SqlServer}
        TELTANORDataSource.ConnectionParameters = connParam_1

        TELTANORDataSource.Name = "TELTANORDataSource"
        DataMember = "Befehl"
        Call Parameterfüllen()
        RequestParameters = False

        ' Rebuilt after the connection swap, so the fields come from the server that was just
        ' assigned.
        TELTANORDataSource.RebuildResultSchema()

    End Sub
    Private Sub Parameterfüllen()
        Dim Mandant As String = frmStart.angemeldeterBenutzer.lastMandant.Name
        Dim Abschluss As String = frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag
        Dim Heute As String = Now.ToString("dd.MM.yyyy")
        Dim ErstelltVon As String = frmStart.angemeldeterBenutzer.Kuerzel
        ' Me. is needed because the local variable shadows the parameter field of the same name.
        Me.ErstelltVon.Value = ErstelltVon
        ErstelltVon2.Value = ErstelltVon
        Heute_1.Value = Heute
        Indexbreite.Value = 1000
        parID.Value = frmStart.angemeldeterBenutzer.lastMandantID
    End Sub
End Class
