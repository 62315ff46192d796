' Handles the ribbon commands of the start form. Most button handlers first check a permission of
' the logged-in user through hatBerechtigung and then hand the work to one of the embedded views
' (workplace, manual, user, client, role and trash lists). When the permission is missing, an
' information box is shown instead. The online update runs from the ribbon click through a license
' check, a short numeric key built from the registration number and the current hour, and
' LeseUpdate, which queries the configured update address and turns its reply into a list of
' update entries. That list, the key and the registration number are then passed as command-line
' arguments to a separate updater program started from the program folder.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography

Partial Public Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


#Region "Steuerelemente"
#End Region

    'Required by the Windows Form Designer

    'RibbonForm overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit dispose; on a finalizer call
        ' (disposing False) they are left alone, and the base class is released afterwards.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub BarButtonItemNewYear_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemNewYear.ItemClick
        ' Creating an order requires own-practice access; afterwards the list is reloaded so the
        ' new entry appears at once.
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkZugangEigenePraxis) = True) Then
            AnzeigeEigenePraxisListe.NeuAuftrag()
            AnzeigeEigenePraxisListe.anzeigeLaden()
        Else
            MsgBox("Sie haben nicht die Berechtigung einen neuen Auftrag anzulegen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItemAPExport_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemAPExport.ItemClick
        Me.AnzeigeArbeitsplatz.ArbeitspapierExport()
    End Sub
    Private Sub BarButtonItemAExp_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemAExp.ItemClick
        Me.AnzeigeArbeitsplatz.ArbeitspapierExportAnhang()
    End Sub
    Private Sub BarButtonItem29_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        ' After adding a user the list is reloaded; the edit, delete and password handlers below
        ' share the same user-management permission but do not reload here.
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkBenutzerVerwalten) = True) Then
            AnzeigeBenutzerListe.BenutzerNeu()
            AnzeigeBenutzerListe.anzeigeLaden()
        Else
            MsgBox("Sie haben nicht die Berechtigung Benutzer neu anzulegen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem31_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkBenutzerVerwalten) = True) Then
            AnzeigeBenutzerListe.BenutzerBearbeiten()
        Else
            MsgBox("Sie haben nicht die Berechtigung Benutzer zu bearbeiten.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem32_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem32.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkBenutzerVerwalten) = True) Then
            AnzeigeBenutzerListe.BenutzerLöschen()
        Else
            MsgBox("Sie haben nicht die Berechtigung Benutzer zu löschen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem33_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkBenutzerVerwalten) = True) Then
            AnzeigeBenutzerListe.BenutzerPasswortÄndern()
        Else
            MsgBox("Sie haben nicht die Berechtigung Benutzerpasswörter zu ändern.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem34_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem34.ItemClick
        ' The next four handlers share the client-management permission check, each with its own
        ' refusal message.
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkMandantenVerwalten) = True) Then
            AnzeigeMandantenListe.Mandant_Neu()
        Else
            MsgBox("Sie haben nicht die Berechtigung Mandanten neu anzulegen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem35_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem35.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkMandantenVerwalten) = True) Then
            AnzeigeMandantenListe.AuftragNeuAnlegen()
        Else
            MsgBox("Sie haben nicht die Berechtigung Aufträge neu anzulegen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem36_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem36.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkMandantenVerwalten) = True) Then
            AnzeigeMandantenListe.MandantNeuAnlegen()
        Else
            MsgBox("Sie haben nicht die Berechtigung Mandanten zu bearbeiten.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem37_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem37.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkMandantenVerwalten) = True) Then
            AnzeigeMandantenListe.MandantLöschen()
        Else
            MsgBox("Sie haben nicht die Berechtigung Mandanten zu löschen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem40_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem40.ItemClick
        ' All three role handlers are gated by the same role-management permission.
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkRollenVerwalten) = True) Then
            AnzeigeRollenListe.RolleLöschen()
        Else
            MsgBox("Sie haben nicht die Berechtigung Rollen zu löschen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem39_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem39.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkRollenVerwalten) = True) Then
            AnzeigeRollenListe.RolleBearbeiten()
        Else
            MsgBox("Sie haben nicht die Berechtigung Rollen zu bearbeiten.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem38_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem38.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkRollenVerwalten) = True) Then
            AnzeigeRollenListe.RolleNeuAnlegen()
        Else
            MsgBox("Sie haben nicht die Berechtigung Rollen neu anzulegen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItemAPPrint_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemAPPrint.ItemClick
        Me.AnzeigeArbeitsplatz.DruckeAP()
    End Sub
    Private Sub BarButtonItemEigenesPassswort_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemEigenesPassswort.ItemClick
        ' No permission check here: the logged-in user is passed to the overload, whereas
        ' BarButtonItem33 calls the parameterless overload and is gated by user management.
        AnzeigeBenutzerListe.BenutzerPasswortÄndern(angemeldeterBenutzer)
    End Sub
    Private Sub BarButtonItemBedienungsanleitung_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemBedienungsanleitung.ItemClick
        ' Opens the manual PDF from the Media subfolder of the program directory through the
        ' shell, so the system's registered viewer for PDF files is used.
        Process.Start(Application.StartupPath & "\Media\TELTANOR_Handbuch.pdf")
    End Sub
    Private Sub BarButtonItem41_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem41.ItemClick
        Me.AnzeigeArbeitsplatz.APinPapierkorbMulti()
    End Sub
    Private Sub BarButtonItem44_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem44.ItemClick
        Me.AnzeigePapierkorb.APlöschenMulti()
    End Sub
    Private Sub BarButtonItem43_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem43.ItemClick
        Me.AnzeigeArbeitsplatz.ArbeitspapierExportAuswahl()
    End Sub
    Private Sub BarButtonItem45_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem45.ItemClick
    End Sub
    Private Sub BarButtonItem46_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem46.ItemClick
        Me.AnzeigeArbeitsplatzHandbuch.AHImport()
    End Sub
    Private Sub BarButtonItem47_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem47.ItemClick
        Me.AnzeigeArbeitsplatz.KommentarEdit()
    End Sub
    Private Sub BarButtonItem48_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem48.ItemClick
        ' Each view is checked on its own, so the command acts on whichever of the two tree views
        ' is currently visible.
        If Me.AnzeigeArbeitsplatz.Visible = True Then
            Me.AnzeigeArbeitsplatz.CollapseAllNodesinTreelist()
        End If
        If Me.AnzeigeArbeitsplatzHandbuch.Visible = True Then
            Me.AnzeigeArbeitsplatzHandbuch.CollapseAllNodesinTreelist()
        End If
    End Sub
    Private Sub BarButtonItem49_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem49.ItemClick
        If Me.AnzeigeArbeitsplatz.Visible = True Then
            Me.AnzeigeArbeitsplatz.ExpandAllNodesinTreelist()
        End If
        If Me.AnzeigeArbeitsplatzHandbuch.Visible = True Then
            Me.AnzeigeArbeitsplatzHandbuch.ExpandAllNodesinTreelist()
        End If
    End Sub
    ''' <summary>
    ''' Adds up the decimal digits of the string, e.g. "123014" gives 1+2+3+0+1+4 = 11. Each
    ''' character goes through CInt, so the input must consist of digits only; the caller ensures
    ''' this by passing the ToString of a Long built from a digit-only string.
    ''' </summary>
    Private Function Quersumme(strNumber As String) As Long
        Dim iSum As Long = 0

        For i As Integer = 0 To strNumber.Length - 1
            iSum += CInt(strNumber(i).ToString())
        Next

        Return iSum
    End Function
    Private Sub BarButtonItemOnlineUpdate_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemOnlineUpdate.ItemClick
        ' Überprüfen der Lizenzversion und noch einspielen von SQL-Dateien prüfen
        If modLizenzverwaltung.versionCheck(False) = False Then
            ' A failed license or version check ends the update before any network request is
            ' made.
            Exit Sub
        End If

        ' intLFDNr stays 0 here; it is used both inside the key and as the third updater argument,
        ' so both see the same value.
        Dim intLFDNr As Integer = 0 'LfdNr
        Dim blnAlphaBeta As Boolean = False 'Updatekanal
        Dim strProgID As String = "5" 'PRogramm 5 = TELTANOR

        ' Grundstein für Schlüsselermittlung am Server
        Dim strUpdateKey As String = modLizenzverwaltung.meineLizenz.regNumber & intLFDNr.ToString & Now.Hour.ToString

        ' Spezielle Zeichen entfernen
        strUpdateKey = New String(strUpdateKey.Where(Function(c) [Char].IsDigit(c)).ToArray())

        'Quersumme bilden
        Dim tmpUpdate As Long
        ' Example: registration number "AB-123" at 14 o'clock gives "AB-123" & "0" & "14",
        ' filtered to "123014", parsed to 123014, digit sum 11, so the key passed on is "11".
        ' Because the hour is part of the input, the key can change from hour to hour.
        tmpUpdate = CLng(strUpdateKey)
        tmpUpdate = Quersumme(tmpUpdate.ToString)
        strUpdateKey = tmpUpdate.ToString


        ' Update am Server holen (mehrere Meldungen möglich)
        Dim strRequest As String
        Dim tmpListe As New List(Of String)
        Dim strListe, strTMP As String


        ' Both branches build the same query except K_Client, which is 1 for the alpha/beta
        ' channel and 0 otherwise; QS carries the program id "5", not the computed key.
        If blnAlphaBeta = True Then
            strRequest = My.Settings.UpdateAdresse & "?K_ID=" & modLizenzverwaltung.meineLizenz.regNumber & "&K_Client=1&QS=" & strProgID
            tmpListe = LeseUpdate(strRequest)
        Else
            strRequest = My.Settings.UpdateAdresse & "?K_ID=" & modLizenzverwaltung.meineLizenz.regNumber & "&K_Client=0&QS=" & strProgID
            tmpListe = LeseUpdate(strRequest)
        End If

        ' LeseUpdate returns Nothing after a reported server error or an exception, and an empty
        ' list when no reply line has more than one field; in both cases the updater is not
        ' started.
        If tmpListe Is Nothing Then Exit Sub
        If tmpListe.Count = 0 Then Exit Sub

        ' Entries are joined with ", " and then every space is removed, e.g. ["s.sql/1.2", "1.3"]
        ' becomes "s.sql/1.2,1.3", so the whole list forms one space-free command-line argument.
        strListe = String.Join(", ", tmpListe).Replace(" ", "")
        ' The updater receives, in this order, the registration number, the hourly key, the
        ' running number and the entry list, separated by spaces.
        strTMP = String.Format("{0} {1} {2} {3}", modLizenzverwaltung.meineLizenz.regNumber, strUpdateKey, intLFDNr.ToString, strListe)
        ' Update starten
        Dim idProcess As Process
        ' The updater runs as an independent process; this handler does not wait for it to finish.
        idProcess = Process.Start(Application.StartupPath & "\TELTANOR_Updater.exe", strTMP)

    End Sub
    ''' <summary>
    ''' Sends a request to the given URL and parses the plain-text reply into update entries. On a
    ''' recognised server error text, or on any exception, it shows a message and leaves through
    ''' Exit Function without assigning the result, so the caller receives Nothing. urlRequest is
    ''' passed ByRef but is only read.
    ''' </summary>
    Public Function LeseUpdate(ByRef urlRequest As String) As List(Of String)
        Try
            Dim strTMPliste As New List(Of String)

            ' Login- Passwort initializieren (beim Aufruf des Programms)
            init_arrFTPpass()
            strTMPliste.Clear()

            Dim htmlCode As String
            Dim requestWeb As WebRequest = WebRequest.Create(urlRequest)
            Dim responseWeb As WebResponse
            ' Sends the current Windows user's default credentials with the request.
            requestWeb.Credentials = CredentialCache.DefaultCredentials
            responseWeb = requestWeb.GetResponse()
            Console.WriteLine(DirectCast(responseWeb, HttpWebResponse).StatusDescription)
            ' The Using block closes the response stream; the response object itself is closed
            ' explicitly right after.
            Using dataStream As Stream = responseWeb.GetResponseStream()
                Dim reader As New StreamReader(dataStream)
                Dim responseFromServer As String = reader.ReadToEnd()
                htmlCode = responseFromServer
            End Using
            responseWeb.Close()
            ' Both checks search the whole body for server-side error texts; InStr returns a
            ' 1-based position, so > 0 means found. The first case shows a fixed unavailability
            ' message, the second shows the entire reply.
            If InStr(1, htmlCode, "Unable to connect to database server") > 0 Then
                MsgBox(String.Format("{0} - {1}", My.Computer.Clock.GmtTime.ToString, "Dienst z.Z. nicht verfügbar."))
                Exit Function
            End If
            If InStr(1, htmlCode, "Kein Supportanspruch gefunden") > 0 Then
                MsgBox(String.Format("{0} - {1}", My.Computer.Clock.GmtTime.ToString, htmlCode))
                Exit Function
            End If

            ' The reply is split into lines at "<br>" and each line into ';' fields; lines with
            ' only one field, such as trailing text, add nothing. Example: "a;s.sql;1.2" adds
            ' "s.sql/1.2" because field 1 has more than one character, while "a;;1.3" adds just
            ' "1.3".
            Dim tmpArray As String() = Split(htmlCode, "<br>")

            For Each item In tmpArray
                Dim partString As String() = item.Split(";"c)
                Dim partSqlName As String() = item.Split("_"c)

                'updates from db and sql files
                If partString.Count > 1 Then
                    'updates with sql - start update program
                    If Len(partString(1)) > 1 Then
                        strTMPliste.Add(String.Format("{0}/{1}", partString(1), partString(2)))
                    Else
                        'update without sql
                        strTMPliste.Add(partString(2))
                    End If
                End If
            Next

            LeseUpdate = strTMPliste

        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Critical, "Application shut down at " & My.Computer.Clock.GmtTime.ToString)
            ' The exception is logged at Critical level first; one specific HResult is then
            ' reported as an unreachable server, and every other exception shows its own message.
            Select Case ex.HResult
                Case -2146233079
                    MsgBox(String.Format("{0}{1} - {2}", Environment.NewLine, My.Computer.Clock.GmtTime.ToString, "Server nicht erreichbar."))
                Case Else
                    MsgBox(String.Format("{0}{1} - {2}", Environment.NewLine, My.Computer.Clock.GmtTime.ToString, ex.Message))
            End Select
            Exit Function

        End Try
    End Function 'LeseUpdate
    Private Sub BarButtonItemDruckeListe_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemDruckeListe.ItemClick

        ' The document is generated before the preview opens; with RequestParameters set to False
        ' the preview does not prompt for report parameters.
        Dim report As New XtraReportAHListe
        report.CreateDocument()
        report.RequestParameters = False
        report.ShowPreviewDialog()

    End Sub
    Private Sub BarButtonItem52_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem52.ItemClick
        ' Release, review and QS marking each require their own permission before the workplace
        ' view acts on the selected papers.
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkKopfdatenSetzenFertig) = True) Then
            Me.AnzeigeArbeitsplatz.APsetzeFreigabeAuswahl()
        Else
            MsgBox("Sie haben nicht die Berechtigung Arbeitspapiere Freigabe zu setzen.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BarButtonItem53_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem53.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkKopfdatenSetzenDurchgesehen) = True) Then
            Me.AnzeigeArbeitsplatz.APsetzeDurchsichtAuswahl()
        Else
            MsgBox("Sie haben nicht die Berechtigung Arbeitspapiere Durchsicht zu setzen.", MsgBoxStyle.Information)
        End If

    End Sub
    Private Sub BarButtonItem54_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem54.ItemClick
        If (angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkKopfdatenSetzenQS) = True) Then
            Me.AnzeigeArbeitsplatz.APsetzeQSAuswahl()
        Else
            MsgBox("Sie haben nicht die Berechtigung Arbeitspapiere QS zu setzen.", MsgBoxStyle.Information)
        End If

    End Sub
    Private Sub BarButtonItem56_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemImportAltsystem.ItemClick
        Dim frmimportAlt As New frmAssImportTELTANOR_ALT(TELTANORServer)
        ' ShowDialog keeps the start form blocked until the import dialog is closed.
        frmimportAlt.ShowDialog()
    End Sub
    Private Sub BarButtonItem42_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem42.ItemClick
        Me.AnzeigeArbeitsplatz.ArbeitspapierDruckAuswahl()
    End Sub

    Private Sub BarButtonItem57_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem57.ItemClick
        Me.AnzeigeArbeitsplatz.ImportAH()
    End Sub

    Private Sub BarButtonItemIMPORTSTD_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemIMPORTSTD.ItemClick
        Me.AnzeigeArbeitsplatz.importSTDDokument()
    End Sub
End Class
