Imports System.Data.SqlClient

''' <summary>The T-SQL translations of the SQL Server stand-in the program relies on most, through plain SqlClient.</summary>
<Collection("SqlServer")>
Public Class SqlServerTests
    ''' <summary>
    ''' The collection-wide database fixture, so every test here reads and writes the same database,
    ''' and rows inserted by one test stay visible to the others.
    ''' </summary>
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>
    ''' Runs sql on a connection the caller has already opened and returns the first column of the
    ''' first row. Callers build the SqlParameter objects themselves, so they choose the names and
    ''' types, such as Image.
    ''' </summary>
    Private Function Wert(cn As SqlConnection, sql As String, ParamArray p() As SqlParameter) As Object
        Using cmd As New SqlCommand(sql, cn)
            cmd.Parameters.AddRange(p)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub Top_in_einer_Unterabfrage_und_Plus_auf_Texten()
        Using cn As New SqlConnection(db.Verbindung)
            cn.Open()
            ' The inner top 1 with order by picks the lowest ID among rows with Kanzlei = 0. The
            ' table is named once with its full three-part name and once bare.
            Assert.Equal("Testmandant", Wert(cn, "select Name from [TELTANOR].[dbo].[Mandant] where ID = (select top 1 ID from Mandant where Kanzlei = 0 order by ID)"))
            ' With @m = "JAP", the filter compares Modus with 'BILMOG_JAP', and the result is
            ' built as 'BILMOG_' + 'JAP' + ' ' + Nummer + ' ' + Name.
            Assert.Equal("BILMOG_JAP 1.1. Auftragsannahme", Wert(cn, "select top 1 'BILMOG_' + @m + ' ' + Nummer + ' ' + Name from Baum where Modus = 'BILMOG_' + @m and Dokumente = '1'", New SqlParameter("@m", "JAP")))
        End Using
    End Sub

    <Fact>
    Public Sub Identity_gilt_je_Verbindung_nach_dem_Insert()
        Using cn As New SqlConnection(db.Verbindung), andere As New SqlConnection(db.Verbindung)
            cn.Open()
            andere.Open()
            ' Insert and select run in one batch, so @@IDENTITY returns the ID just created on
            ' this connection.
            Dim neu = CInt(Wert(cn, "insert into Logo (Logoname) values ('Kopf'); select @@IDENTITY"))
            Assert.Equal(neu, CInt(Wert(cn, "select @@IDENTITY")))
            Assert.Equal(neu, CInt(Wert(cn, "select max(ID) from Logo")))
            ' The second connection has inserted nothing, so its @@IDENTITY is NULL, which
            ' ExecuteScalar returns as DBNull.Value.
            Assert.Equal(DBNull.Value, Wert(andere, "select @@IDENTITY"))
        End Using
    End Sub

    <Fact>
    Public Sub Textvergleich_ohne_Gross_Klein_und_Leerzeichen_am_Ende()
        Using cn As New SqlConnection(db.Verbindung)
            cn.Open()
            ' The trailing blanks in "ADMIN  " must still match exactly one row.
            Assert.Equal(1, CInt(Wert(cn, "select count(*) from dbo.[USER] where kuerzel = @k and Passwort = @p",
                                      New SqlParameter("@k", "ADMIN  "), New SqlParameter("@p", "E37F0136AA3FFAF149B351F6A4C948E9"))))
        End Using
    End Sub

    <Fact>
    Public Sub Image_Spalte_geht_hin_und_zurueck()
        ' An upper bound of 150000 gives 150001 bytes, and the fixed seed 3 produces the same
        ' bytes on every run.
        Dim daten(150000) As Byte
        Call New Random(3).NextBytes(daten)
        Using cn As New SqlConnection(db.Verbindung)
            cn.Open()
            Dim p As New SqlParameter("@Daten", SqlDbType.Image) With {.Value = daten}
            Dim id = CInt(Wert(cn, "insert into IND_Handbuch (Daten, Dateiname) values (@Daten, 'a.docx'); select @@IDENTITY", p))
            Using cmd As New SqlCommand("select Daten from IND_Handbuch where ID = " & id, cn), r = cmd.ExecuteReader()
                Assert.True(r.Read())
                Dim ms As New IO.MemoryStream
                ' The stored value is read back as a stream and compared byte for byte with what
                ' was written.
                r.GetStream(0).CopyTo(ms)
                Assert.Equal(daten, ms.ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub If_not_exists_mit_Information_schema_aendert_nur_einmal()
        Dim sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'server' AND COLUMN_NAME = 'Neu1') BEGIN ALTER TABLE [dbo].[Server] ADD [Neu1] [int] NULL, [Neu2] [nvarchar](max) NULL END"
        Using cn As New SqlConnection(db.Verbindung)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                ' Both runs return -1. The second run skips the ALTER because Neu1 now exists, so
                ' the count below is 2 rather than 4, even though 'server' and 'neu%' differ in
                ' case from the real names.
                Assert.Equal(-1, cmd.ExecuteNonQuery())
                Assert.Equal(-1, cmd.ExecuteNonQuery())
            End Using
            Assert.Equal(2, CInt(Wert(cn, "SELECT count(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Server' AND COLUMN_NAME LIKE 'neu%'")))
        End Using
    End Sub
End Class
