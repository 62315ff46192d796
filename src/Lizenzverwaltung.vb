Imports System.Data.SqlClient

''' <summary>
''' The licence as the program shows and uses it: registration number, licensed users (Datenbank),
''' signed-in users (Session), checked-out licences (LicBenutzer), module versions (Baum) and the
''' unlocked modules.
''' </summary>
Public Class Lizenzverwaltung

    ''' <summary>
    ''' The enum names are the module keys: ToString gives "OHB", "JAP" and so on for istGueltig and
    ''' Modulkurzbez.
    ''' </summary>
    Public Enum eModule
        OHB
        JAP
        JAE
        KAP
        MABV
    End Enum

    Public Property RegNumber As String
    Public Property Benutzer As Integer
    Public Property UserAusgecheckt As Integer

    ''' <summary>
    ''' Each value is read with its own query; a query that fails or returns nothing gives 0 through
    ''' leseWert.
    ''' </summary>
    Public Sub New()
        RegNumber = getRegKey()
        Benutzer = CInt(leseWert("select Lizenzanzahl from Datenbank"))
        UserAusgecheckt = CInt(leseWert("select count(*) from LicBenutzer"))
    End Sub

    Public Function versionCheck(ByVal nurGeladene As Boolean) As Boolean
        Return modLizenzverwaltung.versionCheck(nurGeladene)
    End Function

    Public Function istFreigeschaltet(ByVal Modul As eModule) As Boolean
        ' Without a passed version check on the loaded modules, every module counts as locked.
        If Not versionCheck(True) Then Return False
        ' The licence data come from meineLizenz, not from this instance's RegNumber.
        Return Lizenz.Lizenzpruefung.istGueltig(meineLizenz.regNumber, meineLizenz.Freischaltcode, Modul.ToString)
    End Function

    ''' <summary>The newest year of the module's standard tree, e.g. "2024".</summary>
    Public Function leseVersionModul(ByVal Modul As String) As String
        Dim Jahr As Object = leseWert("select max(Jahr) from Baum where Modus = @1", Modul)
        ' leseWert returns 0 when the module has no tree or the query fails, which gives ""; a
        ' maximum of 2024 gives "2024".
        Return If(CInt(Jahr) = 0, "", Jahr.ToString)
    End Function

    Public Function getEingelogteUserAnzahl() As Integer
        Return CInt(leseWert("select count(distinct ID_User) from Session"))
    End Function

    ''' <summary>The unlocked modules; OrderID counts from 1 in this order.</summary>
    Public Function getModuleFromReg() As List(Of TELTANORModul)
        Dim liste As New List(Of TELTANORModul)
        ' The order of this array is the display order. If only JAP and KAP are unlocked, JAP gets
        ' OrderID 1 and KAP gets OrderID 2.
        Dim alle = {New TELTANORModul("Organisationshandbuch", "OHB", eModule.OHB),
                    New TELTANORModul("Jahresabschlussprüfung", "BILMOG_JAP", eModule.JAP),
                    New TELTANORModul("Jahresabschlusserstellung", "BILMOG_JAE", eModule.JAE),
                    New TELTANORModul("Konzernabschlussprüfung", "BILMOG_KAP", eModule.KAP),
                    New TELTANORModul("Makler- und Bauträgerverordnung", "MABV", eModule.MABV)}
        For Each modul As TELTANORModul In alle
            If istFreigeschaltet(modul.Modul) Then
                modul.OrderID = liste.Count + 1
                liste.Add(modul)
            End If
        Next
        Return liste
    End Function

    Private Function leseWert(ByVal sql As String, Optional ByVal Parameter As String = Nothing) As Object
        Try
            Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand(sql, conn)
                    If Parameter IsNot Nothing Then cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = Parameter
                    Dim wert As Object = cmd.ExecuteScalar
                    If wert IsNot Nothing AndAlso Not IsDBNull(wert) Then Return wert
                End Using
            End Using
        Catch ex As Exception
            ' The SQL text is logged with the exception to show which query failed.
            My.Application.Log.WriteException(ex, TraceEventType.Error, sql)
        End Try
        Return 0
    End Function

End Class

Public Class TELTANORModul
    Public Property Beschreibung As String
    Public Property Kuerzel As String
    Public Property Modulkurzbez As String
    Public Property OrderID As Integer
    Public Property Modul As Lizenzverwaltung.eModule

    Public Sub New(ByVal Beschreibung As String, ByVal Kuerzel As String, ByVal Modul As Lizenzverwaltung.eModule)
        Me.Beschreibung = Beschreibung
        Me.Kuerzel = Kuerzel
        Me.Modul = Modul
        ' Modulkurzbez is the enum name, so for JAP Kuerzel is "BILMOG_JAP" while Modulkurzbez is
        ' "JAP".
        Modulkurzbez = Modul.ToString
    End Sub
End Class
