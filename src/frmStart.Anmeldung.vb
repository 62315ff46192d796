' Connects the ribbon buttons of the start form to the views docked in PanelControl1, and checks
' the logged-in user's permissions (angemeldeterBenutzer.hatBerechtigung) before most actions. It
' also handles Word's save and close events for documents whose full path matches an entry in one
' of four Arbeitshilfe lists. A save copies the document through a background thread per list, and
' a close either waits on a save worker or removes the entry from the lists. The login handler
' runs first: it docks the views once, sets ribbon visibility and button states from the
' permissions, and then clicks a module button. Every other handler depends on the state that
' login sets up.
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraTreeList
Imports System.ServiceProcess
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports System.Runtime.InteropServices
Imports System.Threading
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.LookAndFeel
Imports System.Drawing.Printing

Partial Public Class frmStart
    Inherits RibbonForm

#Region "Bar-Items"
    ''' <summary>
    ''' Same sequence as the MABV handler; only the pressed button and the module key passed to
    ''' refresh_ModulTree ("BILMOG_KAP") differ. The grid status is saved before the tree is
    ''' rebuilt, so the current layout is stored before anzeigeLaden reloads the view.
    ''' </summary>
    Private Sub BarButtonItemVerwaltungKAP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVerwaltungKAP.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten) Then

            clear_module_Handbuch()
            clear_anzeige()
            check_delete()
            AnzeigeArbeitsplatzHandbuch.save_Grid_Status()
            BarButtonItemVerwaltungKAP.Down = True
            AnzeigeArbeitsplatzHandbuch.refresh_ModulTree("BILMOG_KAP")
            AnzeigeArbeitsplatzHandbuch.anzeigeLaden()
            AnzeigeArbeitsplatzHandbuch.Visible = True
        Else
            ' Down is reset on refusal so the button does not stay pressed after a click that
            ' changed nothing.
            MsgBox("Sie haben nicht die Berechtigung die Handbücher zu verwalten.", MsgBoxStyle.Information)
            BarButtonItemVerwaltungKAP.Down = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows the manual workspace for the "MABV" module. It runs only with the
    ''' brkHandbuecherVerwalten permission, the same one that enables this button at login.
    ''' </summary>
    Private Sub BarButtonItemVerwaltungMABV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVerwaltungMABV.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten) Then

            clear_module_Handbuch()
            clear_anzeige()
            check_delete()
            AnzeigeArbeitsplatzHandbuch.save_Grid_Status()
            BarButtonItemVerwaltungMABV.Down = True
            AnzeigeArbeitsplatzHandbuch.refresh_ModulTree("MABV")
            AnzeigeArbeitsplatzHandbuch.anzeigeLaden()
            AnzeigeArbeitsplatzHandbuch.Visible = True
        Else
            MsgBox("Sie haben nicht die Berechtigung die Handbücher zu verwalten.", MsgBoxStyle.Information)
            BarButtonItemVerwaltungMABV.Down = False
            Exit Sub
        End If
    End Sub

#End Region ' Module-Items

#Region "Mouse Clicks"

    ' Die Treeview einklappen bei einem Klick auf die Ribbonx
    Private Sub ribbonControl1_MouseClick(sender As Object, e As MouseEventArgs) Handles ribbonControl1.MouseClick
        If AnzeigeArbeitsplatz IsNot Nothing Then

        End If
        ' Clicking the ribbon closes any popup the manual workspace has open.
        If AnzeigeArbeitsplatzHandbuch IsNot Nothing Then
            AnzeigeArbeitsplatzHandbuch.Hide_Popup()
        End If

    End Sub
#End Region


#Region " Arbeitsplatz "
    Private Sub BarButtonItemAPDel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAPDel.ItemClick

        ' Unlike the status buttons below, this one checks no permission here; it hands the move
        ' to the recycle bin to the workspace view.
        AnzeigeArbeitsplatz.APinPapierkorb()
    End Sub

    Private Sub BarButtonItemRename_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRename.ItemClick
        AnzeigeArbeitsplatz.APRename()
    End Sub

    Private Sub BarButtonItemAPF_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAPF.ItemClick
        ' Each status button (Freigabe, Durchsicht, QS) checks its own permission value and only
        ' calls the workspace setter when the user holds it. A refusal shows a message and changes
        ' nothing.
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkKopfdatenSetzenFertig) Then
            AnzeigeArbeitsplatz.APsetzeFreigabe()
        Else
            MsgBox("Sie haben nicht die Berechtigung Arbeitspapiere Freigabe zu setzen.", MsgBoxStyle.Information)
            Exit Sub
        End If

    End Sub

    Private Sub BarButtonItemAPD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAPD.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkKopfdatenSetzenDurchgesehen) Then
            AnzeigeArbeitsplatz.APsetzeDurchsicht()
        Else
            MsgBox("Sie haben nicht die Berechtigung Arbeitspapiere Durchsicht zu setzen.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    Private Sub BarButtonItemAPQ_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAPQ.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkKopfdatenSetzenQS) Then
            AnzeigeArbeitsplatz.APsetzeQS()
        Else
            MsgBox("Sie haben nicht die Berechtigung Arbeitspapiere Qualitätsprüfung zu setzen.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    Private Sub BarButtonItem30_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        ' Changing date values needs the separate brkDatumswerteSetzen permission.
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkDatumswerteSetzen) Then
            AnzeigeArbeitsplatz.APSetzeDatum()
        Else
            MsgBox("Sie haben nicht die Berechtigung Datumswerte zu ändern.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

#End Region ' Arbeitsplatz


#Region " Papierkorb "
    Private Sub BarButtonItemAPDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAPDelete.ItemClick
        AnzeigePapierkorb.APlöschen()
    End Sub
#End Region ' Papierkorb


#Region " Mandanten "

    Private Sub BarButtonItemCustomerNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemCustomerNew.ItemClick
        AnzeigeMandantenListe.Mandant_Neu()
    End Sub

    Private Sub BarButtonItemRefreshCustomerList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRefreshCustomerList.ItemClick
        AnzeigeMandantenListe.reloadList()
    End Sub
#End Region ' Mandanten

#Region "Papierkorb"
    Private Sub BarButtonItemAPRe_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAPRe.ItemClick
        ' The workspace list is reloaded after the restore so the restored paper shows up there
        ' again.
        AnzeigePapierkorb.APWiederherstellen()
        AnzeigeArbeitsplatz.anzeigeLaden()
    End Sub

#End Region ' Papierkorb


#Region " Arbeitsplatz Kontrolle "

    Private Sub BarButtonItemAktu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktu.ItemClick
        AnzeigeArbeitsplatz.APKontrolleAktualität()
    End Sub

#End Region ' Arbeitsplatz Kontrolle

#Region " Handbuch Arbeitsplatz"
    Private Sub BarButtonItem27_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        AnzeigeArbeitsplatzHandbuch.APUmbenennen()
    End Sub

    Private Sub BarButtonItemAPINDDel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAPINDDel.ItemClick
        AnzeigeArbeitsplatzHandbuch.APLöschen()
    End Sub

#End Region ' Handbuch Arbeitsplatz

#Region " Benutzer "

    Private Sub BarButtonItemUserNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUserNew.ItemClick
        AnzeigeBenutzerListe.User_Neu()
    End Sub

    Private Sub BarButtonItemRefreshUserList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRefreshUserList.ItemClick
        AnzeigeBenutzerListe.anzeigeLaden()
    End Sub
#End Region ' Benutzer

#Region "Rolle"

    Private Sub BarButtonItemRollListRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRollListRefresh.ItemClick
        AnzeigeRollenListe.anzeigeLaden()
    End Sub

    Private Sub BarButtonItemRolleNeu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRolleNeu.ItemClick
        AnzeigeRollenListe.Rolle_Neu()
    End Sub

#End Region ' Rolle

#Region " Eigene Praxis "

    ''' <summary>
    ''' No permission check here; the button's Enabled state is set at login from
    ''' brkZugangEigenePraxis. The view is cleared first, then the own-practice ribbon category is
    ''' shown and its page selected.
    ''' </summary>
    Private Sub BarButtonItemEigenePraxis_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEigenePraxis.ItemClick


        Me.clear_all()
        Me.check_delete()

        BarButtonItemEigenePraxis.Down = True

        RibbonPageCategoryEigenePraxis.Visible = True
        ribbonControl1.SelectedPage = RibbonPageEigenePraxis

    End Sub


#End Region ' Eigene Praxis

    Private Sub frmStart_RightToLeftChanged(sender As Object, e As EventArgs) Handles Me.RightToLeftChanged

    End Sub

#Region "Word"

    Private Sub objWindowsWord_DocumentBeforeSave(Doc As Microsoft.Office.Interop.Word.Document, ByRef SaveAsUI As Boolean, ByRef Cancel As Boolean) Handles objWindowsWord.DocumentBeforeSave
        Dim gefunden As Boolean = False
        Dim pwdStr As String = Doc.FullName
        ' An entry matches when Pfad, a backslash, the name field, a dot and the extension
        ' together equal Doc.FullName. For example, Pfad "C:\Temp", name "Bilanz" and extension
        ' "docx" give "C:\Temp\Bilanz.docx". The two module lists use Arbeitshilfe as the name
        ' field; the other two use Dateiname.
        Dim Arbeitshilfe = meineArbeitshilfen.Find(Function(p) p.Pfad & "\" & p.Dateiname & "." & p.Datei_ext = pwdStr)
        If Arbeitshilfe IsNot Nothing Then gefunden = True
        Dim ArbeitshilfeausModulIND = meineArbeitshilfenausModulIND.Find(Function(p) p.Pfad & "\" & p.Arbeitshilfe & "." & p.datei_ext = pwdStr)
        If ArbeitshilfeausModulIND IsNot Nothing Then gefunden = True
        Dim ArbeitshilfeausModulHandbuchIND = meineArbeitshilfenausModulHandbuchIND.Find(Function(p) _
                                                                         p.Pfad & "\" & p.Arbeitshilfe & "." & p.datei_ext = pwdStr)
        If ArbeitshilfeausModulHandbuchIND IsNot Nothing Then gefunden = True

        Dim ArbeitshilfeausModul = meineArbeitshilfenausModul.Find(Function(p) p.Pfad & "\" & p.dateiname & "." & p.datei_ext = pwdStr)
        If ArbeitshilfeausModul IsNot Nothing Then gefunden = True

        ' Both early exits leave Cancel untouched, so Word finishes the save normally: when
        ' storing to the database is switched off, or when the document is in none of the four
        ' lists.
        If inDBspeichern = False Then
            Exit Sub
        End If
        If gefunden = False Then Exit Sub
        ' When Word is about to show its Save As dialog, Cancel = True stops the whole save. Only
        ' a plain save goes on to the Else branch, where the document is saved first so that
        ' Doc.Saved is true for the thread checks below.
        If SaveAsUI = True Then
            MsgBox("Speichern unter wird in TELTANOR nicht unterstützt.")
            Cancel = True
        Else
            'Zuerst speichern und dann schauen, ob in Unterverzeichnis oder direkt


            Doc.Save()

            ' Word is minimised before the background copies start.
            objWindowsWord.WindowState = Microsoft.Office.Interop.Word.WdWindowState.wdWindowStateMinimize


            ' The lookups run again after the save, and the entry found at this point is the one
            ' passed to the worker thread.
            ArbeitshilfeausModul = meineArbeitshilfenausModul.Find(Function(p) p.Pfad & "\" & p.dateiname & "." & p.datei_ext = pwdStr)


            ' Hier den Fall aufbauen, wenn in IND gespeichert werden soll.
            If ArbeitshilfeausModul IsNot Nothing Then
                ' A new worker starts only if this list's previous thread has finished, the
                ' document reports saved and the save was not cancelled. A save made while the
                ' earlier thread is still alive starts no extra copy. The field must not be
                ' Nothing here, because IsAlive is read on it.
                If neuerthread.IsAlive = False And Doc.Saved = True And Cancel = False Then
                    ' hier die alle Arbeitshilfen speichern
                    neuerthread = New Thread(AddressOf SaveArbeitshilfe)
                    neuerthread.Start(ArbeitshilfeausModul)
                End If
            End If
            ' Each of the four lists has its own thread field and worker method. A path found in
            ' several lists therefore starts one thread per matching list.
            Arbeitshilfe = meineArbeitshilfen.Find(Function(p) p.Pfad & "\" & p.Dateiname & "." & p.Datei_ext = pwdStr)
            If Arbeitshilfe IsNot Nothing Then
                If neuerthreadAH.IsAlive = False And Doc.Saved = True And Cancel = False Then
                    ' hier die alle Arbeitshilfen speichern
                    neuerthreadAH = New Thread(AddressOf SaveArbeitshilfeAH)
                    neuerthreadAH.Start(Arbeitshilfe)
                End If
            End If

            ' Same guard and thread pattern for the module IND list, with its own field
            ' neuerthreadModulIND.
            ArbeitshilfeausModulIND = meineArbeitshilfenausModulIND.Find(Function(p) p.Pfad & "\" & p.Arbeitshilfe & "." & p.datei_ext = pwdStr)
            ' Hier den Fall aufbauen, wenn in IND gespeichert werden soll.
            If ArbeitshilfeausModulIND IsNot Nothing Then
                If neuerthreadModulIND.IsAlive = False And Doc.Saved = True And Cancel = False Then
                    ' hier die alle Arbeitshilfen speichern
                    neuerthreadModulIND = New Thread(AddressOf SaveArbeitshilfeModulIND)
                    neuerthreadModulIND.Start(ArbeitshilfeausModulIND)
                End If
            End If

            ' Same guard and thread pattern for the manual-module IND list, using
            ' neuerthreadModulHandbuchIND.
            ArbeitshilfeausModulHandbuchIND = meineArbeitshilfenausModulHandbuchIND.Find(Function(p) _
                                                                            p.Pfad & "\" & p.Arbeitshilfe & "." & p.datei_ext = pwdStr)
            ' Hier den Fall aufbauen, wenn in IND gespeichert werden soll.
            If ArbeitshilfeausModulHandbuchIND IsNot Nothing Then
                If neuerthreadModulHandbuchIND.IsAlive = False And Doc.Saved = True And Cancel = False Then
                    ' hier die alle Arbeitshilfen speichern
                    neuerthreadModulHandbuchIND = New Thread(AddressOf SaveArbeitshilfeModulHandbuchIND)
                    neuerthreadModulHandbuchIND.Start(ArbeitshilfeausModulHandbuchIND)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same path match as the save handler, but checks the lists in a fixed order
    ''' (meineArbeitshilfen, module IND, manual IND, module) and skips the remaining lookups once
    ''' one has matched. Returns False when the path is in no list.
    ''' </summary>
    Private Function DokGefunden(strDateiname As String) As Boolean
        Dim gefunden As Boolean = False

        Dim Arbeitshilfe = meineArbeitshilfen.Find(Function(p) p.Pfad & "\" & p.Dateiname & "." & p.Datei_ext = strDateiname)
        If Arbeitshilfe IsNot Nothing Then gefunden = True

        If gefunden = False Then
            Dim ArbeitshilfeausModulIND = meineArbeitshilfenausModulIND.Find(Function(p) p.Pfad & "\" & p.Arbeitshilfe & "." & p.datei_ext = strDateiname)
            If ArbeitshilfeausModulIND IsNot Nothing Then gefunden = True
        End If

        If gefunden = False Then
            Dim ArbeitshilfeausModulHandbuchIND = meineArbeitshilfenausModulHandbuchIND.Find(Function(p) _
                                                                             p.Pfad & "\" & p.Arbeitshilfe & "." & p.datei_ext = strDateiname)
            If ArbeitshilfeausModulHandbuchIND IsNot Nothing Then gefunden = True
        End If

        If gefunden = False Then
            Dim ArbeitshilfeausModul = meineArbeitshilfenausModul.Find(Function(p) p.Pfad & "\" & p.dateiname & "." & p.datei_ext = strDateiname)
            If ArbeitshilfeausModul IsNot Nothing Then gefunden = True
        End If
        Return gefunden
    End Function


    Private Sub objWindowsWord_DocumentBeforeClose(Doc As Microsoft.Office.Interop.Word.Document, ByRef Cancel As Boolean) Handles objWindowsWord.DocumentBeforeClose
        Dim Antwort = True


        Dim gefunden As Boolean = False
        Dim DDokDateiname As String = Doc.FullName
        ' Documents that no list tracks close without any handling from this form.
        gefunden = DokGefunden(DDokDateiname)
        If gefunden = False Then Exit Sub


        ' Only an unsaved, unprotected document goes through the save worker. A saved or protected
        ' document goes to the Else branch and is closed straight away.
        If Doc.Saved = False And Doc.ProtectionType = Microsoft.Office.Interop.Word.WdProtectionType.wdNoProtection Then
            objWindowsWord.WindowState = Microsoft.Office.Interop.Word.WdWindowState.wdWindowStateMinimize
            ' Wird von SaveArbeitshilfeClose im neuen Thread erledigt, weil ab hier keine
            ' Dialoge mehr abgefragt werden, um dann den Prozess wieder freizugeben.
            neuerthreadSavebyClosing = New Thread(AddressOf SaveArbeitshilfeClose)
            ' The worker SaveArbeitshilfeClose takes no argument, unlike the save threads, which
            ' get the matched list entry.
            neuerthreadSavebyClosing.Start()
            ' Polls until the worker's ThreadState is no longer Running. On each pass it writes
            ' every process name and window title to the debug output, and refreshes the first
            ' process whose main window title contains "ACHTUNG".
            While (neuerthreadSavebyClosing.ThreadState = ThreadState.Running)
                For Each p As Process In Process.GetProcesses()
                    Debug.WriteLine(p.ProcessName & " " & p.MainWindowTitle)
                    If (p.MainWindowTitle.Contains("ACHTUNG")) Then
                        p.Refresh()
                        Exit For
                    End If
                Next
            End While
            Dim DokSchließen As MsgBoxResult = MsgBoxResult.No


            ' _meineAntwort is read after the polling ends. False brings Word back maximised and
            ' cancels the close, so the document stays open. True (the value of Antwort) marks the
            ' document as saved and closes it without another Word prompt.
            Select Case _meineAntwort
                Case Is = False
                    objWindowsWord.WindowState = Microsoft.Office.Interop.Word.WdWindowState.wdWindowStateMaximize
                    Cancel = True
                Case Is = Antwort
                    Doc.Saved = True
                    Doc.Close()
            End Select
        Else


            ' Setting Saved first stops Word from asking to save again. The four refresh flags are
            ' then set, and the document's entry is removed from every list that holds it, so
            ' later events for this path are ignored until the path is registered again.
            Doc.Saved = True
            Doc.Close()
            AHAnzeigeRefresh = True
            AHAnzeigeINDRefresh = True
            AHAnzeigeModulINDRefresh = True
            neuerthreadModulHandbuchINDRefresh = True

            Dim ArbeitshilfeLoeschen = meineArbeitshilfen.Find(Function(p) p.Pfad & "\" & p.Dateiname & "." & p.Datei_ext = DDokDateiname)
            If ArbeitshilfeLoeschen IsNot Nothing Then meineArbeitshilfen.Remove(ArbeitshilfeLoeschen)

            Dim ArbeitshilfeausModulINDLoeschen = meineArbeitshilfenausModulIND.Find(Function(p) p.Pfad & "\" & p.Arbeitshilfe & "." & p.datei_ext = DDokDateiname)
            If ArbeitshilfeausModulINDLoeschen IsNot Nothing Then meineArbeitshilfenausModulIND.Remove(ArbeitshilfeausModulINDLoeschen)

            Dim ArbeitshilfeausModulHandbuchINDLoeschen = meineArbeitshilfenausModulHandbuchIND.Find(Function(p) p.Pfad & "\" & p.Arbeitshilfe & "." & p.datei_ext = DDokDateiname)
            If ArbeitshilfeausModulHandbuchINDLoeschen IsNot Nothing Then meineArbeitshilfenausModulHandbuchIND.Remove(ArbeitshilfeausModulHandbuchINDLoeschen)

            Dim ArbeitshilfeausModulLoeschen = meineArbeitshilfenausModul.Find(Function(p) p.Pfad & "\" & p.dateiname & "." & p.datei_ext = DDokDateiname)
            If ArbeitshilfeausModulLoeschen IsNot Nothing Then meineArbeitshilfenausModul.Remove(ArbeitshilfeausModulLoeschen)

        End If


    End Sub
#End Region

    Private Sub BarButtonItemAnhangOpen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAnhangOpen.ItemClick
        AnzeigeArbeitsplatz.AnhangOpen()
    End Sub

    Private Sub BarButtonItemAnhangDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAnhangDelete.ItemClick
        AnzeigeArbeitsplatz.AnhangDelete()
        ' The workspace list is reloaded after the delete so it no longer shows the removed
        ' attachment.
        AnzeigeArbeitsplatz.anzeigeLaden()
    End Sub

    'Sorgt dafür, dass auf jeden Fall die Eigene Praxis als Datenbank angewählt ist.
    Private Sub MenuEigenePraxis()
        ' Button OHB (Offenes Handbuch)
        BarButtonItemOHB.Down = True
        ' In own-practice mode the module buttons are disabled and the client group is hidden.
        ' MenuMandant reverses exactly these settings, and login calls one or the other.
        BarButtonItemBILMOG_JAP.Enabled = False
        BarButtonItemBILMOG_JAE.Enabled = False
        BarButtonItemBILMOG_KAP.Enabled = False
        BarButtonItemMABV.Enabled = False
        BarButtonItemAssJahresübernahme.Enabled = False
        RibbonPageGroupArbeitsplatzMandan.Visible = False
        RibbonPageGroupEigenePraxis.Visible = True

    End Sub

    ''' <summary>
    ''' Client mode: the licensed module buttons and the client group instead of the own practice.
    ''' </summary>
    Private Sub MenuMandant()
        BarButtonItemBILMOG_JAP.Enabled = True
        BarButtonItemBILMOG_JAE.Enabled = True
        BarButtonItemBILMOG_KAP.Enabled = True
        BarButtonItemMABV.Enabled = True
        BarButtonItemAssJahresübernahme.Enabled = True
        RibbonPageGroupArbeitsplatzMandan.Visible = True
        RibbonPageGroupEigenePraxis.Visible = False
    End Sub

    ''' <summary>
    ''' Logs in to the practice's own workspace (from BarButtonItemAnmelden: in client mode) and
    ''' rebuilds the ribbon and views for this user.
    ''' </summary>
    Private Sub BarButtonItemAnmeldenEigenePraxis_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAnmeldenEigenePraxis.ItemClick, BarButtonItemAnmelden.ItemClick

        ' Both login buttons share this handler. The dialog gets True only when the client-mode
        ' button (BarButtonItemAnmelden) raised the event.
        Dim Anmeldung = New frmLogin(e.Item Is BarButtonItemAnmelden)
        Anmeldung.ShowDialog()


        ' Cancelling the dialog, or ending with no user object, leaves the form unchanged.
        If Anmeldung.abgebrochen = True Then Exit Sub

        If angemeldeterBenutzer Is Nothing Then Exit Sub


        If angemeldeterBenutzer.istAngemeldet = True Then


            ' When a client switch is requested, the switch dialog runs. If the user does not end
            ' up logged in to client mode, they are logged out again and login stops here.
            If MandantWechselStarten Then

                Dim frmMandantwechseln = New frmMandantwechseln(angemeldeterBenutzer)

                frmMandantwechseln.ShowDialog()

                If angemeldeterBenutzer.MandantenModusAngemeldet = False Then
                    angemeldeterBenutzer.abmelden()
                    Exit Sub
                End If

            End If
            Dim x As Object
            LogosSpeichern()


            ' AnzeigePapierkorb is searched for by name through the whole panel tree and serves as
            ' a marker. If it is already there, the eight views are not added a second time on a
            ' later login.
            x = PanelControl1.Controls.Find(AnzeigePapierkorb.Name, True).FirstOrDefault


            If x Is Nothing Then
                PanelControl1.Controls.Add(Me.AnzeigePapierkorb)
                AnzeigePapierkorb.Dock = DockStyle.Fill
                PanelControl1.Controls.Add(Me.AnzeigeArbeitsplatz)
                AnzeigeArbeitsplatz.Dock = DockStyle.Fill

                PanelControl1.Controls.Add(Me.AnzeigeMandantenListe)
                AnzeigeMandantenListe.Dock = DockStyle.Fill

                PanelControl1.Controls.Add(Me.AnzeigeBenutzerListe)
                AnzeigeBenutzerListe.Dock = DockStyle.Fill

                PanelControl1.Controls.Add(Me.AnzeigeRollenListe)
                AnzeigeRollenListe.Dock = DockStyle.Fill

                PanelControl1.Controls.Add(Me.AnzeigeHandbuch)
                AnzeigeHandbuch.Dock = DockStyle.Fill

                PanelControl1.Controls.Add(Me.AnzeigeArbeitsplatzHandbuch)
                AnzeigeArbeitsplatzHandbuch.Dock = DockStyle.Fill

                PanelControl1.Controls.Add(Me.AnzeigeEigenePraxisListe)
                AnzeigeEigenePraxisListe.Dock = DockStyle.Fill
            End If

            ' The mobile-work page is hidden when no checked-out clients exist; this handler never
            ' shows it again.
            If TELTANORServer.ausgecheckteMandantenVorhanden = False Then
                ribbonPageMobilesArbeiten.Visible = False
            End If


            ' Only the login/logout pair for the active mode is swapped. The other mode's group is
            ' hidden, so a session cannot log in twice in different modes.
            If angemeldeterBenutzer.EigenePraxisAngemeldet Then
                ribbonPageGroupAnmeldenMandantenmodus.Visible = False
                BarButtonItemAnmeldenEigenePraxis.Visibility = BarItemVisibility.Never
                BarButtonItemAbmeldenEigenePraxis.Visibility = BarItemVisibility.Always
            Else
                ribbonPageGroupAnmeldenEigenePraxisModus.Visible = False
                BarButtonItemAnmelden.Visibility = BarItemVisibility.Never
                BarButtonItemAbmelden.Visibility = BarItemVisibility.Always
            End If

            ribbonPageAnmeldung.Text = "Abmelden"

            FormText_Aktualisieren()

            PanelControlStart.Visible = False
            ribbonControl1.Visible = True

            RibbonPageArbeitsplatz.Visible = True
            RibbonPageVerwaltung.Visible = True

            ribbonControl1.SelectedPage = RibbonPageArbeitsplatz
            ' The year lists are loaded before anzeigeLaden, and the saved grid layout is restored
            ' only after the data is loaded.
            AnzeigeArbeitsplatz.load_Jahre()
            AnzeigeArbeitsplatzHandbuch.load_Jahre()

            AnzeigeArbeitsplatz.anzeigeLaden()
            AnzeigeArbeitsplatz.restore_Grid_Status()

            ' Button availability follows the permissions. The settings button and all
            ' manual-management buttons are tied to the same brkHandbuecherVerwalten permission.
            BarButtonItemAssBenutzer.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkBenutzerVerwalten)
            BarButtonItemAssMandant.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkMandantenVerwalten)
            BarButtonItemBenutzer.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkBenutzerVerwalten)
            BarButtonItemMandanten.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkMandantenVerwalten)
            BarButtonItemRolle.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkRollenVerwalten)
            BarButtonItemEigenePraxis.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkZugangEigenePraxis)

            BarButtonItemVerwaltungOHB.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten)
            BarButtonItemVerwaltungJAP.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten)
            BarButtonItemVerwaltungJAE.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten)
            BarButtonItemVerwaltungKAP.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten)
            BarButtonItemVerwaltungMABV.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten)
            BarButtonItemEinstellungen.Enabled = angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten)
            Me.Refresh()

            Dim StartupAktualität As DBBaumUpdate = New DBBaumUpdate
            ' Titelzeile Abschlussstichtag setzen.
            Me.Refresh()

            ' Sets the group caption from the client the user last worked on and that client's
            ' closing date.
            StartupAktualität.setGROUPCAPTION_Name(angemeldeterBenutzer.lastMandantID, angemeldeterBenutzer.lastMandant.Abschlussstichtag)


            My.Application.Log.WriteEntry("Benutzer " & angemeldeterBenutzer.BenutzerName & " angemeldet.", TraceEventType.Information)
            AnzeigeGeladen = False

            ' For each module in the licence list, the first link in the manuals group whose item
            ' name contains "OHBItem" plus the module's short name is enabled. For example, "MABV"
            ' enables an item named with "OHBItemMABV". Modules without such a link are skipped.
            Dim alleModule As List(Of TELTANORModul) = TELTANORLizenz.getModuleFromReg
            For Each Mod_TELTANOR As TELTANORModul In alleModule
                Dim linkAktivieren As Object
                Dim myAktivList As BarItemLinkCollection = New BarItemLinkCollection()

                linkAktivieren = RibbonPageGroupHandbücher.ItemLinks.Where(Function(p) p.Item.Name.Contains("OHBItem" & Mod_TELTANOR.Modulkurzbez)).FirstOrDefault

                If linkAktivieren IsNot Nothing Then TryCast(linkAktivieren, BarButtonItemLink).Item.Enabled = True

            Next
            AnzeigeArbeitsplatz.Visible = True


            ' clear_all runs before the mode menu is applied, so the views are reset before a
            ' module button is clicked.
            Me.clear_all()
            If angemeldeterBenutzer.EigenePraxisAngemeldet Then Me.MenuEigenePraxis() Else Me.MenuMandant()


            ' The first enabled link whose name contains the user's last module is clicked, which
            ' loads that module's view. AnzeigeGeladen records that this worked.
            If angemeldeterBenutzer.lastModul IsNot Nothing Then
                For Each barLink As BarItemLink In RibbonPageGroupHandbücher.ItemLinks
                    If barLink.Item.Name.Contains(angemeldeterBenutzer.lastModul) Then
                        If barLink.Item.Enabled = True Then
                            barLink.Item.PerformClick()
                            AnzeigeGeladen = True
                            Exit For
                        End If
                    End If
                Next

            End If
            ' Fallback when there is no last module or its button is disabled: the first enabled
            ' link in the manuals group is clicked. If none is enabled, nothing is clicked.
            If angemeldeterBenutzer.lastModul Is Nothing Or AnzeigeGeladen = False Then
                For Each barLink As BarItemLink In RibbonPageGroupHandbücher.ItemLinks
                    If barLink.Item.Enabled = True Then
                        barLink.Item.PerformClick()
                        Exit For
                    End If
                Next

            End If

            ' The workspace is loaded and shown last, after the module click, so the final data
            ' matches the selected module.
            AnzeigeArbeitsplatz.anzeigeLaden()
            AnzeigeArbeitsplatz.Visible = True
            Me.Refresh()

        End If

    End Sub

    Private Sub BarButtonItem2AbmeldenEigenePraxis_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAbmeldenEigenePraxis.ItemClick

        ' Logout is handed to abmelden(); this handler is wired only to the own-practice logout
        ' button.
        abmelden()

    End Sub

    Private Sub BarButtonItem26_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVerwaltungEigenePraxis.ItemClick
        ' Practice management, logo handling, editing, refreshing and deleting the own practice
        ' all check brkZugangEigenePraxis. They show a message when it is missing.
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkZugangEigenePraxis) Then
            clear_all()
            check_delete()
            ' As with the other view switches, the view is cleared before the list is loaded and
            ' the button is marked pressed.
            BarButtonItemVerwaltungEigenePraxis.Down = True
            AnzeigeEigenePraxisListe.anzeigeLaden()
            AnzeigeEigenePraxisListe.Visible = True
            RibbonPageCategoryEigenePraxis.Visible = True
            ribbonControl1.SelectedPage = RibbonPageEigenePraxis
        Else
            MsgBox("Sie haben nicht die Berechtigung die Praxisverwaltung aufzurufen.", MsgBoxStyle.Information)
            ' The pressed state is cleared when the user is refused, so the button does not look
            ' active.
            BarButtonItemVerwaltungEigenePraxis.Down = False
            Exit Sub
        End If

    End Sub

    Private Sub BarButtonItemLogo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemLogo.ItemClick

        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkZugangEigenePraxis) Then
            ' Logo handling is delegated to the own-practice list view.
            AnzeigeEigenePraxisListe.LogoVerwalten()

        Else
            MsgBox("Sie haben nicht die Berechtigung die Logos zu verwalten.", MsgBoxStyle.Information)
            Exit Sub
        End If

    End Sub

    Private Sub BarButtonItemVerwaltungEPBearbeiten_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVerwaltungEPBearbeiten.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkZugangEigenePraxis) Then
            ' Editing runs through the own-practice list view, which works on its current row.
            AnzeigeEigenePraxisListe.EigenePraxisBearbeiten()
        Else
            MsgBox("Sie haben nicht die Berechtigung die Eigene Praxis zu aktualisieren.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    Private Sub BarButtonItem26_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem26.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkZugangEigenePraxis) Then
            ' Refreshing reloads the own-practice list through the same anzeigeLaden used when the
            ' view is opened.
            AnzeigeEigenePraxisListe.anzeigeLaden()
        Else
            MsgBox("Sie haben nicht die Berechtigung die Liste zu aktualisieren.", MsgBoxStyle.Information)
            Exit Sub
        End If

    End Sub

    Private Sub BarButtonItem28_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkZugangEigenePraxis) Then
            ' Deleting is delegated to the list view; no other view is reloaded here afterwards.
            AnzeigeEigenePraxisListe.EigenePraxisLöschen()

        Else
            MsgBox("Sie haben nicht die Berechtigung die eigene Praxis zu löschen.", MsgBoxStyle.Information)
            Exit Sub
        End If

    End Sub

End Class
