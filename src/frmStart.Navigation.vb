' Runs the start form's ribbon navigation. On load, it sets the German culture, starts the log,
' Word, Excel, a polling timer and two worker threads. Ribbon clicks then switch the content area:
' most handlers first hide every display panel and release the navigation buttons, then show one
' view and press its button. The timer reads refresh flags set outside this file and reloads the
' matching views on the UI thread. The logged-in user object gates the admin views and is cleared
' on logout.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Threading
Imports Microsoft.Office.Interop
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList

Partial Public Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The culture is set on the current thread and as the default for new threads, so threads
        ' started later in this method also format numbers and dates the German way.
        Dim kultur As Globalization.CultureInfo = Globalization.CultureInfo.CreateSpecificCulture("de-DE")
        System.Threading.Thread.CurrentThread.CurrentUICulture = kultur
        System.Threading.Thread.CurrentThread.CurrentCulture = kultur
        System.Globalization.CultureInfo.DefaultThreadCurrentCulture = kultur
        System.Globalization.CultureInfo.DefaultThreadCurrentUICulture = kultur
        ' Each day gets its own log file, because the base name in the user's application-data
        ' folder ends with the current date. AutoFlush writes each entry at once, so it survives a
        ' crash.
        My.Application.Log.DefaultFileLogWriter.BaseFileName = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "TELTANORLog_" & DateTime.Now.ToString("yyyy_MM_dd "))
        My.Application.Log.DefaultFileLogWriter.AutoFlush = True

        ' The tick handler runs once per second.
        Timer1.Interval = 1000

        Try
            ' The early-bound Word interop object is tried first. If that fails, the exception is
            ' only logged and the late-bound attempt below gets a chance.
            objWindowsWord = New Word.Application
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message)
        End Try
        Try
            If objWindowsWord Is Nothing Then
                ' The user is warned only when this fallback also throws.
                objWindowsWord = CreateObject("Word.Application")
            End If

        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message)
            MsgBox("Word kann nicht gestartet werden!", MsgBoxStyle.Critical)
        End Try

        ' The timer starts only after the Word reference has been set, because the tick handler
        ' keeps Word's visibility in step with its open documents.
        Timer1.Start()
        Text = "TELTANOR  (Version " & Application.ProductVersion.ToString & ")"
        ribbonPageAnmeldung.Text = "Anmelden"
        ' Both threads are started before the splash wait form opens, so they run while Excel
        ' starts.
        neuerthreadConnection.Start()
        neuerthreadloginstart.Start()
        Me.Refresh()
        ' The wait form is shown while the Excel check runs and is closed right after it, whether
        ' Excel started or not.
        SplashScreenManager1.ShowWaitForm()
        SplashScreenManager1.SetWaitFormDescription("Office wird geladen...")
        PruefeExcel()
        SplashScreenManager1.CloseWaitForm()
    End Sub

    Private Sub clear_all_no_Server()
        BarButtonItemAnmelden.Enabled = False
        BarButtonItemLizenzverwaltung.Enabled = False
    End Sub
    Private Sub commit_all_Server()
        BarButtonItemAnmelden.Enabled = True
        BarButtonItemLizenzverwaltung.Enabled = True
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The start panel spans the full form width and is 300 high. Its top sits 200 above the
        ' form's vertical centre; for a form height of 1000, Top = 500 - 150 - 200 = 150.
        PanelControlStart.Left = 0
        PanelControlStart.Height = 300
        PanelControlStart.Width = Width
        PanelControlStart.Top = Me.Height / 2 - PanelControlStart.Height / 2 - 200

        ' The labels are centred horizontally in the panel. For example, with a panel width of
        ' 1200 and a label width of 300, Left = 450. LabelTELTANOR is placed directly under
        ' LabelFARRRALRETEC, and the pair is centred vertically as a block.
        LabelFARRRALRETEC.Left = PanelControlStart.Width / 2 - LabelFARRRALRETEC.Width / 2
        ' With the panel height of 300 and two labels 40 high each, the upper label's Top = 150 -
        ' 20 - 20 = 110 and the lower one's Top = 150.
        LabelFARRRALRETEC.Top = PanelControlStart.Height / 2 - LabelFARRRALRETEC.Height / 2 - LabelTELTANOR.Height / 2

        LabelTELTANOR.Top = LabelFARRRALRETEC.Top + LabelFARRRALRETEC.Height
        LabelTELTANOR.Left = PanelControlStart.Width / 2 - LabelTELTANOR.Width / 2

        If Not AnzeigeArbeitsplatz Is Nothing Then

        End If

        If AnzeigeArbeitsplatzHandbuch IsNot Nothing Then
            ' Any popup open on the manual view is closed on resize.
            AnzeigeArbeitsplatzHandbuch.Hide_Popup()
        End If
    End Sub

    Private Sub clear_anzeige()
        ' Every display panel and every contextual ribbon category is hidden, so each caller can
        ' show exactly one view afterwards.
        AnzeigeArbeitsplatz.Visible = False
        AnzeigePapierkorb.Visible = False
        AnzeigeMandantenListe.Visible = False
        AnzeigeBenutzerListe.Visible = False
        AnzeigeRollenListe.Visible = False
        AnzeigeHandbuch.Visible = False
        AnzeigeArbeitsplatzHandbuch.Visible = False
        AnzeigeEigenePraxisListe.Visible = False
        RibboncatPageBenutzerBearbeiten.Visible = False
        RibboncatPageMandantBearbeiten.Visible = False
        RibbonCatPageRolleBearbeiten.Visible = False
        RibbonPageCategoryEigenePraxis.Visible = False
    End Sub

    Private Sub enable_module()
        ' The five module buttons of the workplace ribbon are disabled.
        BarButtonItemOHB.Enabled = False
        BarButtonItemBILMOG_JAP.Enabled = False
        BarButtonItemBILMOG_JAE.Enabled = False
        BarButtonItemBILMOG_KAP.Enabled = False
        BarButtonItemMABV.Enabled = False
    End Sub

    Private Sub clear_module()
        ' Only the pressed state of the module buttons is released; whether they are enabled stays
        ' as it is.
        BarButtonItemOHB.Down = False
        BarButtonItemBILMOG_JAP.Down = False
        BarButtonItemBILMOG_JAE.Down = False
        BarButtonItemBILMOG_KAP.Down = False
        BarButtonItemMABV.Down = False
    End Sub


    Private Sub clear_module_Handbuch()
        BarButtonItemVerwaltungOHB.Down = False
        BarButtonItemVerwaltungJAP.Down = False
        BarButtonItemVerwaltungJAE.Down = False
        BarButtonItemVerwaltungMABV.Down = False
        BarButtonItemVerwaltungKAP.Down = False
    End Sub

    Private Sub clear_all()
        ' Resets both groups of module buttons and hides all views. This is the common first step
        ' before any handler shows a new view.
        clear_module()
        clear_module_Handbuch()
        clear_anzeige()
    End Sub

    Private Sub BarButtonItemOHB_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOHB.ItemClick
        clear_all()
        BarButtonItemOHB.Down = True
        ' The chosen module is stored on the logged-in user, and the workplace tree is rebuilt for
        ' that key.
        angemeldeterBenutzer.lastModul = "OHB"
        AnzeigeArbeitsplatz.refresh_ModulTree(angemeldeterBenutzer.lastModul)
        AnzeigeArbeitsplatz.Visible = True
    End Sub

    Private Sub BarButtonItemMABV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMABV.ItemClick
        clear_all()
        BarButtonItemMABV.Down = True
        angemeldeterBenutzer.lastModul = "MABV"
        ' Unlike the OHB handler, this one also stores the year currently clicked in the workplace
        ' view, reading it before the tree is rebuilt for the module.
        angemeldeterBenutzer.lastModulJahr = AnzeigeArbeitsplatz.getKlickedJahr
        AnzeigeArbeitsplatz.refresh_ModulTree(angemeldeterBenutzer.lastModul)
        AnzeigeArbeitsplatz.Visible = True
    End Sub

    ''' <summary>
    ''' If offeneDokumentePrüfen returns False, logout is cancelled before any UI state changes.
    ''' </summary>
    Private Sub abmelden()
        If Not offeneDokumentePrüfen() Then
            Exit Sub
        End If

        ' From here on, the UI goes back to the login state: the login groups and buttons are
        ' shown, the logout buttons are hidden, and the content views are closed.
        ribbonPageGroupAnmeldenMandantenmodus.Visible = True
        ribbonPageGroupAnmeldenEigenePraxisModus.Visible = True
        AnzeigeArbeitsplatz.Visible = False
        AnzeigePapierkorb.Visible = False
        AnzeigeEigenePraxisListe.Visible = False
        BarButtonItemAnmelden.Visibility = BarItemVisibility.Always
        BarButtonItemAbmelden.Visibility = BarItemVisibility.Never
        BarButtonItemAnmeldenEigenePraxis.Visibility = BarItemVisibility.Always
        BarButtonItemAbmeldenEigenePraxis.Visibility = BarItemVisibility.Never

        ' The login page caption shows whether checked-out clients are held locally.
        If TELTANORServer.ausgecheckteMandantenVorhanden Then
            ribbonPageAnmeldung.Text = "Anmelden (local)"
        Else
            ribbonPageAnmeldung.Text = "Anmelden"
        End If

        If Text Is Nothing Then
            Text = ""
        End If
        PanelControlStart.Visible = True
        ribbonControl1.Visible = True
        RibbonPageVerwaltung.Visible = False
        RibbonPageArbeitsplatz.Visible = False
        ribbonControl1.SelectedPage = ribbonPageAnmeldung
        ' The user's session is ended only after the ribbon has been switched back to the login
        ' page. The window title is rewritten last.
        resetBerechtigung()
        Text = "TELTANOR  (Version " & Application.ProductVersion.ToString & ")"
    End Sub

    Private Sub resetBerechtigung()
        ' clear_all already calls both clear routines. The user object is logged out only when one
        ' exists.
        clear_all()

        clear_module()
        clear_module_Handbuch()

        If angemeldeterBenutzer IsNot Nothing Then
            angemeldeterBenutzer.abmelden()
        End If
    End Sub

    Private Sub BarButtonItemAbmelden_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAbmelden.ItemClick
        abmelden()
    End Sub

    Private Sub BarButtonItemPapierkorb_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPapierkorb.ItemClick
        ' The bin contents are loaded before the panel is made visible, so it never shows stale
        ' data.
        clear_anzeige()
        check_delete()
        AnzeigePapierkorb.anzeigeLaden()
        BarButtonItemPapierkorb.Down = True
        AnzeigePapierkorb.Visible = True
    End Sub

    Private Sub check_delete()
        ' Releases the pressed state of every administration and navigation button, so only the
        ' button set by the caller stays pressed.
        BarButtonItemPapierkorb.Down = False
        BarButtonItemArbeitsplatz.Down = False
        BarButtonItemBenutzer.Down = False
        BarButtonItemMandanten.Down = False
        BarButtonItemRolle.Down = False
        BarButtonItemVerwaltungEigenePraxis.Down = False
        BarButtonItemVerwaltungOHB.Down = False
        BarButtonItemVerwaltungJAP.Down = False
        BarButtonItemVerwaltungJAE.Down = False
        BarButtonItemVerwaltungKAP.Down = False
        BarButtonItemVerwaltungMABV.Down = False
        BarButtonItemEigenePraxis.Down = False
        BarButtonItemAnmeldenEigenePraxis.Down = False
    End Sub


    Private Sub BarButtonItemArbeitsplatz_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemArbeitsplatz.ItemClick
        clear_anzeige()
        check_delete()
        BarButtonItemArbeitsplatz.Down = True
        AnzeigeArbeitsplatz.Visible = True
    End Sub


    Private Sub frmStart_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        If Not AnzeigeArbeitsplatz Is Nothing Then
            ' The workplace grid layout is saved on close, and only when that view was created.
            AnzeigeArbeitsplatz.save_Grid_Status()
        End If
    End Sub

    Private Sub test_Pos(ByVal Position As Double) Handles test.Pos
        ' These four handlers pass the progress events of test to a DevExpress progress splash
        ' form. Pos and Message send commands to the form opened by test_Start, so Start must come
        ' first and Ende closes it.
        SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommand.SetProgress, Position)
    End Sub
    Private Sub test_Ende() Handles test.Ende
        SplashScreenManager.CloseForm(False)
    End Sub
    Private Sub test_Start(ByVal max As Double) Handles test.Start
        SplashScreenManager.ShowForm(Me, GetType(SplashScreenProgress), True, True)
        ' The maximum is sent right after the form opens, so later positions are measured against
        ' it.
        SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommand.SetMax, max)
    End Sub
    Private Sub test_Message(ByVal Nachricht As String) Handles test.Message
        SplashScreenManager.Default.SendCommand(SplashScreenProgress.SplashScreenCommand.SetText, Nachricht)
    End Sub

    Private Sub BarButtonItemLizenzverwaltung_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemLizenzverwaltung.ItemClick
        Dim meinForm As New frmLizenzverwaltung
        meinForm.ShowDialog()
    End Sub

    Private Sub BarButtonItemInformationen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemInformationen.ItemClick
        Dim meinForm As New frmInfo
        meinForm.ShowDialog()
    End Sub

    Private Sub BarButtonItemAssJahresübernahme_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAssJahresübernahme.ItemClick
        ' The workplace grid layout is saved before the year-transfer dialog opens for the
        ' logged-in user.
        AnzeigeArbeitsplatz.save_Grid_Status()
        Dim meinForm As New frmAssJahresübernahme(angemeldeterBenutzer)
        meinForm.ShowDialog()
    End Sub

    Private Sub BarButtonItemAssFolgeauftrag_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAssFolgeauftrag.ItemClick

        ' Restores the workplace grid layout saved earlier.
        AnzeigeArbeitsplatz.restore_Grid_Status()
    End Sub

    Private Sub frmStart_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    Private Sub BarButtonItemRefredhList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRefredhList.ItemClick
        ' Reloads the workplace list without changing which view is visible.
        AnzeigeArbeitsplatz.anzeigeLaden()
    End Sub

    Private Sub BarButtonItemMandanten_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMandanten.ItemClick
        ' Without the client-management permission, only a message appears. Down is reset so the
        ' button does not stay pressed after the refused click.
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkMandantenVerwalten) Then
            clear_all()
            check_delete()
            BarButtonItemMandanten.Down = True
            AnzeigeMandantenListe.Visible = True
            RibboncatPageMandantBearbeiten.Visible = True
            ' The client-editing ribbon category is made visible before its page is selected.
            ribbonControl1.SelectedPage = RibbonPageMandantBearbeiten
        Else
            MsgBox("Sie haben nicht die Berechtigung die Mandantenverwaltung aufzurufen.", MsgBoxStyle.Information)
            BarButtonItemMandanten.Down = False
        End If
    End Sub

    Private Sub BarButtonItemEinstellungen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEinstellungen.ItemClick
        Dim meinForm As New frmEinstellungen
        meinForm.ShowDialog()
        ' Prüfen, ob der Server aktiv ist oder nicht.
        TELTANORServer.ladeQSSaltServerDaten()
        ' With a logged-in user, the import button is only switched on when the server is active
        ' and is otherwise left as it was. With no user logged in, it is always switched off.
        If angemeldeterBenutzer IsNot Nothing Then
            If TELTANORServer.aktiv Then
                BarButtonItemImportAltsystem.Enabled = True
            End If
        Else
            BarButtonItemImportAltsystem.Enabled = False

        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' Each of these PDF buttons opens a fixed file from the Media folder under the
        ' application's start path, using the program Windows associates with PDF files. A missing
        ' file makes Process.Start throw.
        Process.Start(Application.StartupPath & "\Media\OHB_Inhalt_2024.pdf")
    End Sub

    Private Sub BarButtonItem3_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Process.Start(Application.StartupPath & "\Media\JAP_Inhalt_2024.pdf")
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Process.Start(Application.StartupPath & "\Media\JAE_Inhalt_2024.pdf")
    End Sub

    Private Sub BarButtonItem6_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Process.Start(Application.StartupPath & "\Media\KAP_Inhalt_2024.pdf")
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Process.Start(Application.StartupPath & "\Media\MABV_Inhalt_2024.pdf")
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        ' Same pattern as above, for the older contents document of this module.
        Process.Start(Application.StartupPath & "\Media\OHB_Inhalt_2023.pdf")
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Process.Start(Application.StartupPath & "\Media\JAP_Inhalt_2023.pdf")
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Process.Start(Application.StartupPath & "\Media\JAE_Inhalt_2023.pdf")
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Process.Start(Application.StartupPath & "\Media\KAP_Inhalt_2023.pdf")
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Process.Start(Application.StartupPath & "\Media\MABV_Inhalt_2023.pdf")
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        ' The update documents follow the same path scheme, with Update in place of Inhalt in the
        ' file name.
        Process.Start(Application.StartupPath & "\Media\OHB_Update_2024.pdf")
    End Sub

    Private Sub BarButtonItem17_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        Process.Start(Application.StartupPath & "\Media\JAP_Update_2024.pdf")

    End Sub

    Private Sub BarButtonItem18_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        Process.Start(Application.StartupPath & "\Media\JAE_Update_2024.pdf")
    End Sub

    Private Sub BarButtonItem19_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Process.Start(Application.StartupPath & "\Media\KAP_Update_2024.pdf")
    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        Process.Start(Application.StartupPath & "\Media\MABV_Update_2024.pdf")
    End Sub

    Private Sub BarButtonItem21_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        ' Same pattern as above, for the older update document of this module.
        Process.Start(Application.StartupPath & "\Media\OHB_Update_2023.pdf")
    End Sub

    Private Sub BarButtonItem22_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        Process.Start(Application.StartupPath & "\Media\JAP_Update_2023.pdf")
    End Sub

    Private Sub BarButtonItem23_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        Process.Start(Application.StartupPath & "\Media\JAE_Update_2023.pdf")
    End Sub

    Private Sub BarButtonItem24_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        Process.Start(Application.StartupPath & "\Media\KAP_Update_2023.pdf")
    End Sub

    Private Sub BarButtonItem25_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        Process.Start(Application.StartupPath & "\Media\MABV_Update_2023.pdf")
    End Sub

    Private Sub BarButtonItemCheckOut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemCheckOut.ItemClick
        Dim meinForm As New frmCheckout
        meinForm.ShowDialog()
    End Sub

    Private Sub BarButtonItemBenutzer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBenutzer.ItemClick
        ' Works like the client-management handler, checked against the user-management
        ' permission.
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkBenutzerVerwalten) Then
            clear_all()
            check_delete()
            BarButtonItemBenutzer.Down = True
            AnzeigeBenutzerListe.Visible = True
            RibboncatPageBenutzerBearbeiten.Visible = True
            ribbonControl1.SelectedPage = RibbonPageBenutzerBearbeiten
        Else
            MsgBox("Sie haben nicht die Berechtigung die Benutzerverwaltung aufzurufen.", MsgBoxStyle.Information)
            BarButtonItemBenutzer.Down = False
        End If
    End Sub

    Private Sub BarButtonItemRolle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRolle.ItemClick
        ' Unlike the user and client lists, the role list is reloaded on every visit before it is
        ' shown.
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkRollenVerwalten) Then

            clear_all()
            check_delete()
            BarButtonItemRolle.Down = True
            AnzeigeRollenListe.anzeigeLaden()
            AnzeigeRollenListe.Visible = True
            RibbonCatPageRolleBearbeiten.Visible = True
            ribbonControl1.SelectedPage = RibbonPageRolleBearbeiten
        Else
            MsgBox("Sie haben nicht die Berechtigung die Rollenverwaltung aufzurufen.", MsgBoxStyle.Information)
            BarButtonItemRolle.Down = False
        End If
    End Sub
    Public Sub PruefeExcel()
        Try
            ' Reading the workbook count checks whether the stored Excel instance still answers.
            ' If the call throws, the outer catch ignores it and the reference is kept as it is.
            If Not objWindowsExcel Is Nothing Then
                Dim anz As String = objWindowsExcel.Workbooks.Count
                ' Excel ist bereits gestartet
            Else
                Try
                    ' immer gleich belegen 

                    objWindowsExcel = Nothing

                    ' A new Excel instance is created only when none is stored. A failure during
                    ' creation is caught silently, and no message is shown for it.
                    objWindowsExcel = CreateObject("Excel.Application")

                    If objWindowsExcel Is Nothing Then
                        MsgBox("Excel konnte nicht erfolgreich gestartet werden!")
                    Else
                        ' läuft
                    End If
                Catch ex As Exception

                End Try
            End If
        Catch exep As Exception


        End Try

    End Sub
    Public Sub PruefeWord()
        Try
            If Not objWindowsWord Is Nothing Then
                ' Works like PruefeExcel, for Word: the document count checks the stored instance,
                ' and a new one is created only when the reference is Nothing.
                Dim anz As String = objWindowsWord.Documents.Count
                ' Word ist bereits gestartet
            Else
                Try
                    ' immer gleich belegen 

                    objWindowsWord = Nothing

                    objWindowsWord = CreateObject("Word.Application")

                    If objWindowsWord Is Nothing Then
                        MsgBox("Word konnte nicht erfolgreich gestartet werden!")
                    Else
                        ' läuft
                    End If
                Catch ex As Exception

                End Try
            End If
        Catch exep As Exception


        End Try

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each flag triggers at most one reload per tick and is cleared after it. Three different
        ' flags all reload the manual view.
        If AHAnzeigeRefresh Then
            AnzeigeArbeitsplatz.anzeigeLaden()
            AHAnzeigeRefresh = False
        End If
        If AHAnzeigeINDRefresh Then
            AnzeigeArbeitsplatzHandbuch.anzeigeLaden()
            AHAnzeigeINDRefresh = False
        End If
        If AHAnzeigeModulINDRefresh Then
            AnzeigeArbeitsplatzHandbuch.anzeigeLaden()
            AHAnzeigeModulINDRefresh = False
        End If
        If neuerthreadModulHandbuchINDRefresh Then
            AnzeigeArbeitsplatzHandbuch.anzeigeLaden()
            neuerthreadModulHandbuchINDRefresh = False
        End If
        If objWindowsWord IsNot Nothing Then
            Try
                ' Word is shown while it has open documents and hidden when it has none. A call to
                ' an instance that no longer answers throws, and that exception is ignored.
                If objWindowsWord.Documents.Count = 0 Then
                    objWindowsWord.Visible = False
                Else
                    objWindowsWord.Visible = True
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub BarButtonItemRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        ' Only one view is reloaded. The workplace view wins when it is visible, and nothing
        ' happens when neither view is visible.
        If AnzeigeArbeitsplatz.Visible Then
            AnzeigeArbeitsplatz.anzeigeLaden()
        ElseIf AnzeigePapierkorb.Visible Then
            AnzeigePapierkorb.anzeigeLaden()
        End If

    End Sub

    Private Sub BarButtonItemHomepage_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHomepage.ItemClick
        Dim url As String = "https://www.qm-software.example/"
        ' Opens the product homepage in the default browser.
        Process.Start(url)
    End Sub


    Private Sub BarButtonItemVerwaltungOHB_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVerwaltungOHB.ItemClick
        ' Only the manual-module buttons and the views are reset here, not the workplace module
        ' buttons. The manual grid layout is saved before the tree switches to the new module.
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten) Then
            clear_module_Handbuch()
            clear_anzeige()
            check_delete()
            AnzeigeArbeitsplatzHandbuch.save_Grid_Status()
            BarButtonItemVerwaltungOHB.Down = True
            ' The tree is rebuilt for the module key before the data is loaded, so the loaded list
            ' belongs to the newly selected module.
            AnzeigeArbeitsplatzHandbuch.refresh_ModulTree("OHB")
            AnzeigeArbeitsplatzHandbuch.anzeigeLaden()
            AnzeigeArbeitsplatzHandbuch.Visible = True
        Else
            MsgBox("Sie haben nicht die Berechtigung die Handbücher zu verwalten.", MsgBoxStyle.Information)
            BarButtonItemVerwaltungOHB.Down = False
        End If
    End Sub

    Private Sub BarButtonItemVerwaltungJAP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVerwaltungJAP.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten) Then
            clear_module_Handbuch()
            clear_anzeige()
            check_delete()
            AnzeigeArbeitsplatzHandbuch.save_Grid_Status()
            BarButtonItemVerwaltungJAP.Down = True
            ' The key passed for JAP is BILMOG_JAP, not the button's own suffix.
            AnzeigeArbeitsplatzHandbuch.refresh_ModulTree("BILMOG_JAP")
            AnzeigeArbeitsplatzHandbuch.anzeigeLaden()
            AnzeigeArbeitsplatzHandbuch.Visible = True
        Else
            MsgBox("Sie haben nicht die Berechtigung die Handbücher zu verwalten.", MsgBoxStyle.Information)
            BarButtonItemVerwaltungJAP.Down = False
        End If
    End Sub


    Private Sub BarButtonItemVerwaltungJAE_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVerwaltungJAE.ItemClick
        If angemeldeterBenutzer.hatBerechtigung(Benutzer.enumBerechtigungsOptionen.brkHandbuecherVerwalten) Then
            clear_module_Handbuch()
            clear_anzeige()
            check_delete()
            AnzeigeArbeitsplatzHandbuch.save_Grid_Status()
            BarButtonItemVerwaltungJAE.Down = True
            ' Same sequence as for JAP, with the key BILMOG_JAE.
            AnzeigeArbeitsplatzHandbuch.refresh_ModulTree("BILMOG_JAE")
            AnzeigeArbeitsplatzHandbuch.anzeigeLaden()
            AnzeigeArbeitsplatzHandbuch.Visible = True
        Else
            MsgBox("Sie haben nicht die Berechtigung die Handbücher zu verwalten.", MsgBoxStyle.Information)
            BarButtonItemVerwaltungJAE.Down = False
        End If
    End Sub

End Class
