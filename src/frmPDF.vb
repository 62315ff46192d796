''' <summary>
''' Shows one work paper PDF in an embedded PDF-XChange viewer control and, when the window closes,
''' passes it back for storing if its file changed on disk. Each constructor takes one of four work
''' paper kinds, keeps it in the matching field and registers developer info with the viewer. The
''' Load handler opens that object's DateiPfad, builds the title and records the file's last write
''' time. FormClosed closes the viewer's documents, reads the write time again and, if it differs,
''' calls the object's Arbeitshilfe_speichern. BeendenOhneSpeichern skips that step; Load sets it
''' when no path was captured, and as a public field callers can set it too.
''' </summary>
Public Class frmPDF
    ''' <summary>
    ''' Exactly one of these four fields is set per instance, because each constructor assigns only
    ''' its own. Load and FormClosed test all four in turn and act on whichever one is set.
    ''' </summary>
    Dim _meinArbeitspapier As Arbeitspapier
    Dim _meinArbeitspapierausModul As ArbeitspapierModul
    Dim _meinArbeitspapierausModulIND As ArbeitspapierModulIND
    Dim _meinArbeitspapierausModulHandbuchIND As ArbeitspapierModulHandbuchIND
    ''' <summary>
    ''' When True, FormClosed returns at once, without closing the viewer's documents or checking
    ''' the file for changes.
    ''' </summary>
    Public BeendenOhneSpeichern As Boolean = False

    ''' <summary>
    ''' The field is assigned before InitializeComponent, so it is in place before Load runs. If
    ''' SetDevInfo fails, a message is shown and construction still completes; the other three
    ''' constructors follow the same steps.
    ''' </summary>
    Public Sub New(ByVal meinArbeitspapierausModul As ArbeitspapierModulHandbuchIND, ByVal schreibgeschützt As Boolean, ByVal MandantenName As String)
        _meinArbeitspapierausModulHandbuchIND = meinArbeitspapierausModul
        InitializeComponent()

        Dim licstr As String = "YOUR-PDF-XCHANGE-DEVELOPER-LICENSE-KEY"
        Try
            AxCoPDFXCview1.SetDevInfo(licstr, Nothing)
        Catch ex As Exception
            MsgBox("error setting key")
        End Try
    End Sub

    Public Sub New(ByVal meinArbeitspapierausModul As ArbeitspapierModulIND, ByVal schreibgeschützt As Boolean, ByVal MandantenName As String)
        _meinArbeitspapierausModulIND = meinArbeitspapierausModul
        InitializeComponent()

        Dim licstr As String = "YOUR-PDF-XCHANGE-DEVELOPER-LICENSE-KEY"
        Try
            AxCoPDFXCview1.SetDevInfo(licstr, Nothing)
        Catch ex As Exception
            MsgBox("error setting key")
        End Try
    End Sub

    Public Sub New(ByVal meinArbeitspapierausModul As ArbeitspapierModul, ByVal schreibgeschützt As Boolean, ByVal MandantenName As String)
        _meinArbeitspapierausModul = meinArbeitspapierausModul
        InitializeComponent()

        Dim licstr As String = "YOUR-PDF-XCHANGE-DEVELOPER-LICENSE-KEY"
        Try
            AxCoPDFXCview1.SetDevInfo(licstr, Nothing)
        Catch ex As Exception
            MsgBox("error setting key")
        End Try
    End Sub

    Public Sub New(ByVal meinArbeitspapier As Arbeitspapier, ByVal schreibgeschützt As Boolean, ByVal MandantenName As String)
        _meinArbeitspapier = meinArbeitspapier
        InitializeComponent()

        Dim licstr As String = "YOUR-PDF-XCHANGE-DEVELOPER-LICENSE-KEY"
        Try
            AxCoPDFXCview1.SetDevInfo(licstr, Nothing)
        Catch ex As Exception
            MsgBox("error setting key")
        End Try

    End Sub

    Private Sub frmPDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim strPfadDateiThread As String
        Dim lngDocNum As Integer
        Dim lngRet As Integer
        ' These four viewer commands are set to the Offline state before any document is opened,
        ' whichever work paper kind was passed in.
        AxCoPDFXCview1.SetProperty("Commands[#57604].State", "Offline", 0)
        AxCoPDFXCview1.SetProperty("Commands[#57611].State", "Offline", 0)
        AxCoPDFXCview1.SetProperty("Commands[#57601].State", "Offline", 0)
        AxCoPDFXCview1.SetProperty("Commands[#33272].State", "Offline", 0)

        AxCoPDFXCview1.SetProperty("International.LocaleID", 0)

        Try
            ' Only one of these four blocks runs, since only one field is set. The three module
            ' kinds also make bar #33009 visible and show shortcuts in menus; the plain
            ' Arbeitspapier does not.
            If Not _meinArbeitspapier Is Nothing Then
                AxCoPDFXCview1.OpenDocument(_meinArbeitspapier.DateiPfad, "", lngDocNum, 0)

                ' For example, Document_Index 3 and Dateiname "Bericht.pdf" in a read-only viewer
                ' give the title "3 Bericht.pdf (Schreibgeschützt)"; if the viewer is not
                ' read-only, the suffix is empty.
                Me.Text = _meinArbeitspapier.Document_Index & " " & _meinArbeitspapier.Dateiname & IIf(AxCoPDFXCview1.ReadOnly = True, " (Schreibgeschützt)", "")
                strPfadDateiThread = _meinArbeitspapier.DateiPfad
            End If

            If Not _meinArbeitspapierausModul Is Nothing Then
                AxCoPDFXCview1.OpenDocument(_meinArbeitspapierausModul.DateiPfad, "", lngDocNum, 0)

                Me.Text = _meinArbeitspapierausModul.Document_Index & " " & _meinArbeitspapierausModul.Dateiname & IIf(AxCoPDFXCview1.ReadOnly = True, " (Schreibgeschützt)", "")
                strPfadDateiThread = _meinArbeitspapierausModul.DateiPfad

                AxCoPDFXCview1.SetProperty("View.Bars[#33009].Visible", 1)
                AxCoPDFXCview1.SetProperty("View.ShowShortcutsInMenus", 1)
            End If

            If Not _meinArbeitspapierausModulIND Is Nothing Then
                AxCoPDFXCview1.OpenDocument(_meinArbeitspapierausModulIND.DateiPfad, "", lngDocNum, 0)

                Me.Text = _meinArbeitspapierausModulIND.Document_Index & " " & _meinArbeitspapierausModulIND.Dateiname & IIf(AxCoPDFXCview1.ReadOnly = True, " (Schreibgeschützt)", "")
                strPfadDateiThread = _meinArbeitspapierausModulIND.DateiPfad

                AxCoPDFXCview1.SetProperty("View.Bars[#33009].Visible", 1)
                AxCoPDFXCview1.SetProperty("View.ShowShortcutsInMenus", 1)
            End If

            If Not _meinArbeitspapierausModulHandbuchIND Is Nothing Then
                AxCoPDFXCview1.OpenDocument(_meinArbeitspapierausModulHandbuchIND.DateiPfad, "", lngDocNum, 0)

                Me.Text = _meinArbeitspapierausModulHandbuchIND.Document_Index & " " & _meinArbeitspapierausModulHandbuchIND.Dateiname & IIf(AxCoPDFXCview1.ReadOnly = True, " (Schreibgeschützt)", "")
                strPfadDateiThread = _meinArbeitspapierausModulHandbuchIND.DateiPfad

                AxCoPDFXCview1.SetProperty("View.Bars[#33009].Visible", 1)
                AxCoPDFXCview1.SetProperty("View.ShowShortcutsInMenus", 1)
            End If

            ' The baseline is taken right after the document opens, and FormClosed compares
            ' against it. An empty or Nothing path makes the FileInfo constructor throw, which
            ' sends control to the Catch below.
            Dim fiFileInfoStart As New System.IO.FileInfo(strPfadDateiThread)
            dateLastModifiedStart = fiFileInfoStart.LastWriteTime
        Catch ex As Exception
            ' The HRESULT is kept locally only. The form still shows, and dateLastModifiedStart
            ' keeps its default Date value; if no document was opened, closing skips the save.
            lngRet = Runtime.InteropServices.Marshal.GetHRForException(ex)
            ' If a path was captured before the failure, the flag stays False. Closing then
            ' compares against the default Date, so any real write time counts as a change and the
            ' save runs.
            If String.IsNullOrEmpty(strPfadDateiThread) Then BeendenOhneSpeichern = True
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Written only by Load and read only by FormClosed; it holds the opened file's LastWriteTime
    ''' in local time.
    ''' </summary>
    Dim dateLastModifiedStart As Date
    Private Sub frmPDF_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If BeendenOhneSpeichern = True Then
            Exit Sub
        End If

        Try
            ' The viewer closes its documents before the write time is read, so the comparison
            ' sees the file as the viewer left it.
            AxCoPDFXCview1.CloseAllDocuments(0)

            ' Uses the same one-of-four selection as Load, so the path checked here is the one
            ' opened there.
            Dim fiFileInfo As IO.FileInfo
            If Not _meinArbeitspapier Is Nothing Then
                fiFileInfo = New System.IO.FileInfo(_meinArbeitspapier.DateiPfad)
            End If
            If Not _meinArbeitspapierausModul Is Nothing Then
                fiFileInfo = New System.IO.FileInfo(_meinArbeitspapierausModul.DateiPfad)
            End If
            If Not _meinArbeitspapierausModulIND Is Nothing Then
                fiFileInfo = New System.IO.FileInfo(_meinArbeitspapierausModulIND.DateiPfad)
            End If
            If Not _meinArbeitspapierausModulHandbuchIND Is Nothing Then
                fiFileInfo = New System.IO.FileInfo(_meinArbeitspapierausModulHandbuchIND.DateiPfad)
            End If

            ' The test is inequality, not later-than. Any shift in the write time triggers the
            ' save, even one that moves it backwards.
            If fiFileInfo.LastWriteTime <> dateLastModifiedStart Then
                ' Only the single set object is asked to save. An exception from any step here is
                ' shown in a message box, and the form stays closed.
                If Not _meinArbeitspapier Is Nothing Then
                    _meinArbeitspapier.Arbeitshilfe_speichern()
                End If
                If Not _meinArbeitspapierausModul Is Nothing Then
                    _meinArbeitspapierausModul.Arbeitshilfe_speichern()
                End If
                If Not _meinArbeitspapierausModulIND Is Nothing Then
                    _meinArbeitspapierausModulIND.Arbeitshilfe_speichern()
                End If
                If Not _meinArbeitspapierausModulHandbuchIND Is Nothing Then
                    _meinArbeitspapierausModulHandbuchIND.Arbeitshilfe_speichern()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
