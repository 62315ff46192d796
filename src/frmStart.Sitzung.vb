Imports System.Threading
Imports System.Data.SqlClient
Imports DevExpress.XtraBars

Partial Public Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public Sub New()
        InitializeComponent()
        meineArbeitshilfen = New List(Of Arbeitspapier)
        meineArbeitshilfenausModul = New List(Of ArbeitspapierModul)
        meineArbeitshilfenausModulIND = New List(Of ArbeitspapierModulIND)
        meineArbeitshilfenausModulHandbuchIND = New List(Of ArbeitspapierModulHandbuchIND)
        arrFTPpass = New List(Of String)
        ' Not started: the Word events read IsAlive before they start a new save thread.
        neuerthread = New Thread(AddressOf SaveArbeitshilfe)
        neuerthreadAH = New Thread(AddressOf SaveArbeitshilfeAH)
        neuerthreadModulIND = New Thread(AddressOf SaveArbeitshilfeModulIND)
        neuerthreadModulHandbuchIND = New Thread(AddressOf SaveArbeitshilfeModulHandbuchIND)
        ' DBCheckStart sets the form's controls, so the thread hands it to the UI thread.
        neuerthreadConnection = New Thread(Sub() BeginInvoke(New Action(AddressOf DBCheckStart)))
        neuerthreadloginstart = New Thread(AddressOf Anmeldung_aktualisieren) With {.IsBackground = True}
    End Sub

    ''' <summary>
    ''' Keeps the sign-in alive: Benutzer.loescheInaktiveBenutzer removes sessions whose checkdate
    ''' is older than 10 minutes, so the signed-in user's checkdate is renewed every 5 minutes.
    ''' </summary>
    Private Sub Anmeldung_aktualisieren()
        Do
            Thread.Sleep(300000)
            Try
                If angemeldeterBenutzer IsNot Nothing AndAlso angemeldeterBenutzer.istAngemeldet Then angemeldeterBenutzer.UpdateLastCheck()
            Catch ex As Exception
                My.Application.Log.WriteException(ex, TraceEventType.Warning, ex.Message)
            End Try
        Loop
    End Sub

    ''' <summary>Writes every logo of the Logo table to QSSUSERpathLogo\&lt;ID&gt;.jpg.</summary>
    Public Sub LogosSpeichern()
        Try
            Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("select ID, Logo from Logo where Logo is not null", conn)
                    Using dr As SqlDataReader = cmd.ExecuteReader
                        While dr.Read
                            Try
                                IO.File.WriteAllBytes(QSSUSERpathLogo & "\" & dr.GetInt32(0).ToString & ".jpg", CType(dr(1), Byte()))
                            Catch ex As Exception
                                ' A logo file shown elsewhere is locked and keeps its old content.
                                My.Application.Log.WriteException(ex, TraceEventType.Warning, ex.Message)
                            End Try
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, ex.Message)
        End Try
    End Sub

    ''' <summary>Title bar after sign-in: user, client (Nr) and year of the closing date.</summary>
    Private Sub FormText_Aktualisieren()
        Text = "TELTANOR  (Version " & Application.ProductVersion.ToString & ")  -  " & angemeldeterBenutzer.BenutzerVorName & " " & angemeldeterBenutzer.BenutzerName
        If angemeldeterBenutzer.lastMandant IsNot Nothing Then
            Text &= "  -  " & angemeldeterBenutzer.lastMandant.Name & " (" & angemeldeterBenutzer.lastMandant.Nr & ")  -  " & Strings.Right(angemeldeterBenutzer.lastMandant.Abschlussstichtag, 4)
        End If
    End Sub

    ''' <summary>False while a working paper opened from TELTANOR is still open in Word.</summary>
    Private Function offeneDokumentePrüfen() As Boolean
        If meineArbeitshilfen.Count + meineArbeitshilfenausModul.Count + meineArbeitshilfenausModulIND.Count + meineArbeitshilfenausModulHandbuchIND.Count = 0 Then Return True
        MsgBox("Es sind noch Dokumente geöffnet. Bitte speichern und schließen Sie diese zuerst.", MsgBoxStyle.Information)
        Return False
    End Function

    Public Sub openDocument(ByVal myAP As Arbeitspapier) 'OldFS:bkWord
        ' A paper without a file (Daten NULL) is one of the audit-strategy forms' papers: it opens in its form by its index.
        If myAP.istReport Then
            Dim formular As Form = Nothing
            If myAP.Document_Index = "3.4.2" Then
                Dim tabelle As New frmRisikostrategieTabelle2024(myAP, AnzeigeArbeitsplatz)
                tabelle.Visible = False
                tabelle.ladealles()
                formular = tabelle
            ElseIf myAP.Document_Index = "2.8.1.1" Then
                formular = New frmRisikostrategieRisiken(myAP, AnzeigeArbeitsplatz)
            ElseIf myAP.Document_Index.StartsWith("2.8.2.") Then
                formular = New frm2821(myAP, AnzeigeArbeitsplatz)
            ElseIf myAP.Document_Index.StartsWith("2.8.3.") Then
                formular = New frm2831(myAP, AnzeigeArbeitsplatz)
            ElseIf myAP.Document_Index = "2.8.5" Then
                formular = New frm285(myAP, AnzeigeArbeitsplatz)
            End If
            If formular IsNot Nothing Then
                formular.ShowDialog()
                AHAnzeigeRefresh = True
                Return
            End If
        End If
        ' The workspace grid hands the paper over unwritten; Excel and PDF papers open in their forms.
        If myAP.DateiPfad Is Nothing Then myAP.schreibeDatei()
        If myAP.meineDateiArt = Arbeitspapier.DateiArt.Excel Then
            Dim formular As New frmExcel(myAP, False, myAP.Mandant_Name)
            formular.Show()
            Return
        ElseIf myAP.meineDateiArt = Arbeitspapier.DateiArt.PDF Then
            Dim formular As New frmPDF(myAP, False, myAP.Mandant_Name)
            formular.Show()
            Return
        End If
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
            If myAP.Art = "RE" Then
                objWindowsWord.ActiveDocument.Protect(Microsoft.Office.Interop.Word.WdProtectionType.wdAllowOnlyReading, , "<DOCUMENT_PASSWORD>")
            Else
                objWindowsWord.ActiveDocument.Protect(Microsoft.Office.Interop.Word.WdProtectionType.wdNoProtection)
                If objWindowsWord.ActiveDocument.ProtectionType = Microsoft.Office.Interop.Word.WdProtectionType.wdAllowOnlyReading Then objWindowsWord.ActiveDocument.Unprotect("<DOCUMENT_PASSWORD>")
                myAP.Kopfdaten_setzen_Word(objWindowsWord.ActiveDocument)
            End If
            meineArbeitshilfen.Add(myAP)
            .Visible = True
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then SetForegroundWindow(.ActiveWindow.Hwnd)
        End With
    End Sub

    ''' <summary>Opens the module in the workspace, like the OHB and MABV buttons.</summary>
    Private Sub BarButtonItemBILMOG_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBILMOG_JAP.ItemClick, BarButtonItemBILMOG_JAE.ItemClick, BarButtonItemBILMOG_KAP.ItemClick
        clear_all()
        CType(e.Item, BarButtonItem).Down = True
        ' The item name holds the module of the database: BarButtonItemBILMOG_JAP -> BILMOG_JAP.
        angemeldeterBenutzer.lastModul = e.Item.Name.Replace("BarButtonItem", "")
        angemeldeterBenutzer.lastModulJahr = AnzeigeArbeitsplatz.getKlickedJahr
        AnzeigeArbeitsplatz.refresh_ModulTree(angemeldeterBenutzer.lastModul)
        AnzeigeArbeitsplatz.Visible = True
    End Sub

    ''' <summary>
    ''' Mandant wechseln (client mode) and Jahr wechseln (own practice): frmMandantwechseln offers
    ''' the clients or the practice by the sign-in mode.
    ''' </summary>
    Private Sub BarButtonItemMandantWechseln_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMandantWechseln.ItemClick, BarButtonItem4.ItemClick
        AnzeigeArbeitsplatz.save_Grid_Status()
        Dim meinForm As New frmMandantwechseln(angemeldeterBenutzer)
        meinForm.ShowDialog()
        FormText_Aktualisieren()
        AnzeigeArbeitsplatz.anzeigeLaden()
        AnzeigeArbeitsplatz.restore_Grid_Status()
    End Sub

    Private Sub BarButtonItemFernwartung_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFernwartung.ItemClick
        Try
            Process.Start(Application.StartupPath & "\TELTANOR_Fernwartung.exe")
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Critical, ex.Message)
            MsgBox("Fernwartung kann nicht gestartet werden!", MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
