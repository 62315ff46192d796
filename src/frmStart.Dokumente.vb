' Partial frmStart code that runs the Word documents opened from the application and the startup
' check of the database server. The openDocument overloads create one Word application on first
' use and keep it in objWindowsWord. Each overload opens a paper's file, adjusts its protection,
' writes header data and adds the paper to a list for its type. The SaveArbeitshilfe variants show
' a modal save or close dialog and then abort a thread field. DBCheckStart checks the connection,
' the local server, registration, the license and the server location in that order, and builds
' the views and enables login only when all of them pass.
Imports DevExpress.XtraBars
Imports Microsoft.Office.Interop.Word
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Single Word instance shared by every openDocument overload and maximized by the save
    ''' methods. It is declared WithEvents so Word application events can be handled in this class.
    ''' </summary>
    Public WithEvents objWindowsWord As Microsoft.Office.Interop.Word.Application

    ''' <summary>
    ''' Declared WithEvents so Excel application events can be handled in this class.
    ''' </summary>
    Public WithEvents objWindowsExcel As Microsoft.Office.Interop.Excel.Application

    ''' <summary>
    ''' Holds the DBBaumUpdate created at the end of a successful DBCheckStart; WithEvents lets its
    ''' events reach handlers in this class.
    ''' </summary>
    Public WithEvents test As DBBaumUpdate

    ''' <summary>
    ''' Clear runs first so a repeated call rebuilds the list instead of appending to it. The first
    ''' Add takes index 0, so the ten following entries sit at indices 1 through 10.
    ''' </summary>
    Private Sub init_arrFTPpass() 'oldFS:bkFTP
        arrFTPpass.Clear()
        arrFTPpass.Add("")
        arrFTPpass.Add("<FTP_PASSWORD_1>")
        arrFTPpass.Add("<FTP_PASSWORD_2>")
        arrFTPpass.Add("<FTP_PASSWORD_3>")
        arrFTPpass.Add("<FTP_PASSWORD_4>")
        arrFTPpass.Add("<FTP_PASSWORD_5>")
        arrFTPpass.Add("<FTP_PASSWORD_6>")
        arrFTPpass.Add("<FTP_PASSWORD_7>")
        arrFTPpass.Add("<FTP_PASSWORD_8>")
        arrFTPpass.Add("<FTP_PASSWORD_9>")
        arrFTPpass.Add("<FTP_PASSWORD_10>")
    End Sub

    ''' <summary>
    ''' Unlike the other save variants, this one also hands the Word document that is currently
    ''' active to the dialog.
    ''' </summary>
    Sub SaveArbeitshilfe(ByVal meinArbeitspapier As ArbeitspapierModul) 'OldFS:bkWord

        Dim form As New frmWordSave(meinArbeitspapier, objWindowsWord.ActiveDocument)
        form.TopMost = True
        ' ShowDialog blocks until the user closes the save form, so the maximize and the abort
        ' below happen only afterwards.
        form.ShowDialog()
        Try
            ' Any failure while restoring the Word window is swallowed, so the Abort call after it
            ' is still reached.
            objWindowsWord.WindowState = WdWindowState.wdWindowStateMaximize
        Catch ex As Exception
        End Try

        neuerthread.Abort()


    End Sub

    Sub SaveArbeitshilfeClose() 'oldFS:bkWord

        ' The user's answer is read back from the form's field after the dialog closes; the local
        ' variable only supplies the starting value.
        Dim bool_schliessenohneSpeichern As Boolean = False
        Dim form As New frmCloseWordInfo(bool_schliessenohneSpeichern)
        form.TopMost = True
        form.StartPosition = FormStartPosition.CenterParent
        form.ShowDialog()
        _meineAntwort = form.bool_schliessenohneSpeichern
        Try
        Catch ex As Exception

        End Try
        ' Aborts the thread stored for saving on close, which is a different field from the one
        ' aborted by the other save methods.
        neuerthreadSavebyClosing.Abort()

    End Sub

    Sub SaveArbeitshilfeAH(ByVal meinArbeitspapier As Arbeitspapier) 'oldFS:bkWord

        Dim form As New frmWordSave(meinArbeitspapier)
        form.TopMost = True
        form.ShowDialog()
        Try
            objWindowsWord.WindowState = WdWindowState.wdWindowStateMaximize
        Catch ex As Exception

        End Try
        ' SaveArbeitshilfeAH, SaveArbeitshilfeModulHandbuchIND and SaveArbeitshilfeModulIND all
        ' abort the same thread field, neuerthreadAH.
        neuerthreadAH.Abort()

    End Sub

    Sub SaveArbeitshilfeModulHandbuchIND(ByVal meinArbeitspapier As ArbeitspapierModulHandbuchIND) 'OldFS:bkWord


        Dim form As New frmWordSave(meinArbeitspapier)
        form.TopMost = True
        form.ShowDialog()
        Try
            objWindowsWord.WindowState = WdWindowState.wdWindowStateMaximize
        Catch ex As Exception

        End Try
        neuerthreadAH.Abort()

    End Sub

    Sub SaveArbeitshilfeModulIND(ByVal meinArbeitspapier As ArbeitspapierModulIND) 'OldFS:bkWord

        Dim form As New frmWordSave(meinArbeitspapier)
        form.TopMost = True
        form.ShowDialog()
        Try
            objWindowsWord.WindowState = WdWindowState.wdWindowStateMaximize
        Catch ex As Exception

        End Try
        neuerthreadAH.Abort()

    End Sub

    ''' <summary>
    ''' Login buttons are disabled at the start and enabled again only after registration and the
    ''' license check pass. Every early Exit Sub skips the neuerthreadConnection.Abort call at the
    ''' end. The outer Catch only writes to debug output.
    ''' </summary>
    Sub DBCheckStart() 'oldFS:bkDB
        Try
            clear_all_no_Server()
            Me.BarButtonItemAnmelden.Enabled = False
            Me.BarButtonItemAnmeldenEigenePraxis.Enabled = False
            Dim msg As String = Benutzer.DBServerCheck()

            ' DBServerCheck returns an empty message on success; any text is treated as the reason
            ' for failure and ends the check without loading anything.
            If msg.Length > 0 Then
                My.Application.Log.WriteEntry("Serververbindung konnte nicht hergestellt werden. Grund: " & vbNewLine & msg, TraceEventType.Error)
                MsgBox("Serververbindung konnte nicht hergestellt werden. Grund: " & msg, MsgBoxStyle.SystemModal)
            Else
                Try
                    My.Application.Log.WriteEntry("Lese DB Info aus", TraceEventType.Information)
                    TELTANORLizenz = New Lizenzverwaltung
                    TELTANORServer = New ServerCheck(True)
                    Call TELTANORServer.DBUpdate()
                    ' If the local server is switched on but cannot be reached, the setting is
                    ' switched off and saved. The next start then skips the local server and hides
                    ' the mobile-work page.
                    If My.Settings.LokalerServerAktiviert = True Then
                        If TELTANORServer.besteht_lokaleServerVerbindung() = False Then
                            MsgBox("Lokaler Server kann nicht gefunden werden")
                            My.Settings.LokalerServerAktiviert = False
                            My.Settings.Save()
                            Me.ribbonPageMobilesArbeiten.Visible = False
                        Else
                            ' When clients are checked out, only check-in is offered and the login
                            ' caption is marked local; otherwise only check-out is offered.
                            If TELTANORServer.ausgecheckteMandantenVorhanden Then
                                Me.BarButtonItemAnmelden.Caption = "Anmelden (local)"
                                Me.BarButtonItemCheckOut.Visibility = BarItemVisibility.Never
                                Me.BarButtonItemCheckIn.Visibility = BarItemVisibility.Always
                            Else
                                Me.BarButtonItemAnmelden.Caption = "Anmelden"
                                Me.BarButtonItemCheckOut.Visibility = BarItemVisibility.Always
                                Me.BarButtonItemCheckIn.Visibility = BarItemVisibility.Never
                            End If
                        End If
                    Else
                        Me.ribbonPageMobilesArbeiten.Visible = False
                    End If
                    ' An unregistered installation only shows the registration dialog. The license
                    ' and server checks do not run until a later call.
                    If TELTANORServer.Registriert() = False Then
                        Dim form As New frmRegistrierung
                        form.ShowDialog()
                        Exit Sub
                    Else
                        ' On a failed license check, only the license-management button is
                        ' enabled, so the user can reactivate the product.
                        If versionCheck(False) = False Then
                            MsgBox("Lizenz Fehlerhaft!. Bitte Produkt neu Freischalten.")
                            Me.BarButtonItemLizenzverwaltung.Enabled = True
                            Exit Sub
                        Else
                            ' Login is enabled here, before the server location check. If that
                            ' check fails, clear_all_no_Server runs again before exiting.
                            Me.BarButtonItemAnmelden.Enabled = True
                            Me.BarButtonItemAnmeldenEigenePraxis.Enabled = True
                            If TELTANORServer.ServercheckOK() = False Then
                                MsgBox("Server wurde verschoben. Anmeldung nicht möglich. Bitte wenden Sie sich an den Support.")
                                My.Application.Log.WriteEntry("Server wurde verschoben. Anmeldung nicht möglich. Bitte wenden Sie sich an den Support.", TraceEventType.Error)
                                clear_all_no_Server()
                                Exit Sub
                            Else
                                ' The views are created only once every check has passed.
                                AnzeigeArbeitsplatz = New ucArbeitsplatz
                                AnzeigePapierkorb = New ucPapierkorb
                                AnzeigeMandantenListe = New ucMandantenliste
                                AnzeigeBenutzerListe = New ucBenutzerliste
                                AnzeigeRollenListe = New ucRollenliste
                                AnzeigeHandbuch = New ucHandbuch
                                AnzeigeArbeitsplatzHandbuch = New ucArbeitsplatzHandbuch
                                AnzeigeEigenePraxisListe = New ucEigenePraxisListe
                                ' Each licensed module toggles a pair of buttons: its entry button
                                ' and its administration button are both shown or both hidden.
                                If TELTANORLizenz.istFreigeschaltet(Lizenzverwaltung.eModule.JAP) = True Then
                                    Me.BarButtonItemBILMOG_JAP.Visibility = BarItemVisibility.Always
                                    Me.BarButtonItemVerwaltungJAP.Visibility = BarItemVisibility.Always
                                Else
                                    Me.BarButtonItemBILMOG_JAP.Visibility = BarItemVisibility.Never
                                    Me.BarButtonItemVerwaltungJAP.Visibility = BarItemVisibility.Never
                                End If
                                If TELTANORLizenz.istFreigeschaltet(Lizenzverwaltung.eModule.KAP) = True Then
                                    Me.BarButtonItemBILMOG_KAP.Visibility = BarItemVisibility.Always
                                    Me.BarButtonItemVerwaltungKAP.Visibility = BarItemVisibility.Always
                                Else
                                    Me.BarButtonItemBILMOG_KAP.Visibility = BarItemVisibility.Never
                                    Me.BarButtonItemVerwaltungKAP.Visibility = BarItemVisibility.Never
                                End If
                                If TELTANORLizenz.istFreigeschaltet(Lizenzverwaltung.eModule.JAE) = True Then
                                    Me.BarButtonItemBILMOG_JAE.Visibility = BarItemVisibility.Always
                                    Me.BarButtonItemVerwaltungJAE.Visibility = BarItemVisibility.Always
                                Else
                                    Me.BarButtonItemBILMOG_JAE.Visibility = BarItemVisibility.Never
                                    Me.BarButtonItemVerwaltungJAE.Visibility = BarItemVisibility.Never
                                End If
                                If TELTANORLizenz.istFreigeschaltet(Lizenzverwaltung.eModule.OHB) = True Then
                                    Me.BarButtonItemOHB.Visibility = BarItemVisibility.Always
                                    Me.BarButtonItemVerwaltungOHB.Visibility = BarItemVisibility.Always
                                Else
                                    Me.BarButtonItemOHB.Visibility = BarItemVisibility.Never
                                    Me.BarButtonItemVerwaltungOHB.Visibility = BarItemVisibility.Never
                                End If
                                If TELTANORLizenz.istFreigeschaltet(Lizenzverwaltung.eModule.MABV) = True Then
                                    Me.BarButtonItemMABV.Visibility = BarItemVisibility.Always
                                    Me.BarButtonItemVerwaltungMABV.Visibility = BarItemVisibility.Always
                                Else
                                    Me.BarButtonItemMABV.Visibility = BarItemVisibility.Never
                                    Me.BarButtonItemVerwaltungMABV.Visibility = BarItemVisibility.Never
                                End If

                                ' The tree updater is created before commit_all_Server, so it
                                ' exists once the server state is committed.
                                test = New DBBaumUpdate
                                commit_all_Server()

                            End If
                        End If

                    End If

                Catch ex As Exception
                    ' An exception inside the checks is logged as critical and resets the state.
                    ' The thread abort below is then skipped.
                    My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message)
                    clear_all_no_Server()
                    Exit Sub
                End Try
            End If
            neuerthreadConnection.Abort()
        Catch ex As Exception
            Debug.WriteLine("Thread DB: " & ex.Message.ToString)
        End Try

    End Sub

    Public Sub AnzeigeArbeitsplatz_Treerefresh(ByVal ModulName As String)
        AnzeigeArbeitsplatz.refresh_ModulTree(ModulName)
        Return
    End Sub

    Public Sub openDocument(ByVal myAp As ArbeitspapierModulHandbuchIND) 'OldFS:bkWord
        ' Word is created only on the first call; later calls reuse the running instance held in
        ' objWindowsWord.
        If objWindowsWord Is Nothing Then
            Try
                objWindowsWord = CreateObject("Word.Application")
            Catch exc As Exception
                My.Application.Log.WriteException(exc, TraceEventType.Critical, exc.Message)
            End Try
            If objWindowsWord Is Nothing Then
                ' If CreateObject produced nothing, the method tries again by creating the COM
                ' object from a fixed class id and casting it to the Word application type.
                objWindowsWord = DirectCast(Activator.CreateInstance(GetTypeFromCLSID(New Guid("000209FF-0000-0000-C000-000000000046"))), Microsoft.Office.Interop.Word.Application)
            End If
        End If
        If objWindowsWord Is Nothing Then
            MsgBox("Word kann nicht gestartet werden!", MsgBoxStyle.Critical)
        End If
        With objWindowsWord

            .Documents.Open(myAp.DateiPfad)
            inDBspeichern = True
            ' Protection is first set to none. If the document still reports read-only protection,
            ' it is unprotected with the password so the header data can be written.
            objWindowsWord.ActiveDocument.Protect(WdProtectionType.wdNoProtection)
            If objWindowsWord.ActiveDocument.ProtectionType = WdProtectionType.wdAllowOnlyReading Then objWindowsWord.ActiveDocument.Unprotect("<DOCUMENT_PASSWORD>")
            myAp.Kopfdaten_setzen_Word(objWindowsWord.ActiveDocument)

            ' The paper is tracked in the list for its type so later code can find the documents
            ' that were opened.
            meineArbeitshilfenausModulHandbuchIND.Add(myAp)
            .Visible = True
            ' The active Word window is brought to the front only on NT-based Windows platforms.
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then SetForegroundWindow(.ActiveWindow.Hwnd)
        End With
    End Sub

    Public Sub openDocument(ByVal myAp As ArbeitspapierModulIND) 'OldFS:bkWord
        If objWindowsWord Is Nothing Then
            Try
                objWindowsWord = CreateObject("Word.Application")
            Catch exc As Exception
                My.Application.Log.WriteException(exc, TraceEventType.Critical, exc.Message)
                MsgBox("Word kann nicht gestartet werden!", MsgBoxStyle.Critical)
            End Try
        End If
        ' Unlike the ModulHandbuchIND overload, this one has no second way to create Word; if
        ' creation failed it returns without opening anything.
        If objWindowsWord Is Nothing Then Exit Sub
        With objWindowsWord

            .Documents.Open(myAp.DateiPfad)
            inDBspeichern = True
            objWindowsWord.ActiveDocument.Protect(WdProtectionType.wdNoProtection)
            If objWindowsWord.ActiveDocument.ProtectionType = WdProtectionType.wdAllowOnlyReading Then objWindowsWord.ActiveDocument.Unprotect("<DOCUMENT_PASSWORD>")

            myAp.Kopfdaten_setzen_Word(objWindowsWord.ActiveDocument)
            meineArbeitshilfenausModulIND.Add(myAp)
            .Visible = True
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then SetForegroundWindow(.ActiveWindow.Hwnd)
        End With
    End Sub

    Public Sub openDocument(ByVal myAP As ArbeitspapierModul) 'OldFS:bkWord
        If objWindowsWord Is Nothing Then
            Try
                objWindowsWord = CreateObject("Word.Application")
            Catch exc As Exception
                My.Application.Log.WriteException(exc, TraceEventType.Critical, exc.Message)
                MsgBox("Word kann nicht gestartet werden!", MsgBoxStyle.Critical)
            End Try
        End If
        If objWindowsWord Is Nothing Then Exit Sub
        With objWindowsWord

            .Documents.Open(myAP.DateiPfad)
            inDBspeichern = True
            ' Papers of type "RE" are locked read-only with a password and get no header data. All
            ' other types are unprotected and receive their header data.
            If myAP.Art = "RE" Then
                objWindowsWord.ActiveDocument.Protect(WdProtectionType.wdAllowOnlyReading, , "<DOCUMENT_PASSWORD>")
            Else
                objWindowsWord.ActiveDocument.Protect(WdProtectionType.wdNoProtection)
                If objWindowsWord.ActiveDocument.ProtectionType = WdProtectionType.wdAllowOnlyReading Then objWindowsWord.ActiveDocument.Unprotect("<DOCUMENT_PASSWORD>")
                myAP.Kopfdaten_setzen_Word(objWindowsWord.ActiveDocument)

            End If

            ' Turns off the display of formatting marks in the active pane before the document is
            ' shown.
            objWindowsWord.ActiveWindow.ActivePane.View.ShowAll = False
            meineArbeitshilfenausModul.Add(myAP)
            .Visible = True
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then SetForegroundWindow(.ActiveWindow.Hwnd)
        End With
    End Sub

End Class
