' Builds the work-paper control's print, export, grid-loading and year/module-tree behaviour.
' Print and export resolve each selected grid row's ID to an Arbeitspapier, write its file with
' schreibeDatei, then route it by file type through Word automation, frmExcel, frmWord or the PDF
' processor. anzeigeLaden, save_Grid_Status and restore_Grid_Status share one layout file, 1.xml,
' under QSSUSERpathList. load_Jahre fills the year combo box and must run before year changes
' refresh the tree, because _loading blocks ComboBoxEditJahr_EditValueChanged until it finishes.
' The tree mouse handler stores the clicked node in fields that other members of the class can
' read later.
Imports Microsoft.Office.Interop

Imports DevExpress.XtraBars

Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient

Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.ViewInfo
Imports System.Drawing
Imports System.ComponentModel
Imports System.Xml
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.Pdf
Imports DevExpress.XtraPrinting

Partial Public Class ucArbeitsplatz
    Inherits System.Windows.Forms.UserControl

#Region "Form Declarations"
    ''' <summary>
    ''' Stays True until load_Jahre has filled and preselected the year list, so the year change
    ''' raised during setup does not reload the tree.
    ''' </summary>
    Private _loading As Boolean = True
    ''' <summary>
    ''' Module name that refresh_ModulTree last loaded, reused when only the year changes.
    ''' </summary>
    Private _ModulName As String = "BILMOG_JAP"
    Private _klickedHandle As Integer = -1
    ''' <summary>
    ''' Row handle read by getKlickedHandbuch.
    ''' </summary>
    Private _relationIndex As Integer = -1
    Private _detailID As Integer = -1
    Private _klicked_NodeID As Integer = 0
    Private _klicked_NodeIndex As Integer = 0
    Private AHAnzeigeRefresh As Boolean = False
    Private _relationDetailIndex As Integer = -1
    Private _meineAntwort As Boolean = False
    Private _SaveFormular As Boolean = True
    Dim meineArbeitshilfen As New List(Of Arbeitspapier)
    Dim meineArbeitshilfenausModul As New List(Of ArbeitspapierModul)


#End Region

    ''' <summary>
    ''' Prints every selected row on the printer chosen in the dialog, handling each row by its file
    ''' type. Rows whose ID is 0 are skipped. One Word instance is created up front and shared by
    ''' all Word documents in the selection.
    ''' </summary>
    Public Sub ArbeitspapierDruckAuswahl()
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Dim id As Integer
            Dim wordApp As New Word.Application
            frmStart.SplashScreenManager1.ShowWaitForm()
            frmStart.SplashScreenManager1.SetWaitFormDescription("Druckprozess wird ausgeführt ...")
            Try
            For Each rowHandle As Integer In GridView1.GetSelectedRows()
                id = Convert.ToInt32(GridView1.GetRowCellValue(rowHandle, "ID"))
                If id <> 0 Then
                    Dim ap As New Arbeitspapier(id.ToString, frmStart.angemeldeterBenutzer)
                    ap.schreibeDatei()
                    If ap.meineDateiArt = Arbeitspapier.DateiArt.Word Then
                        wordApp.Documents.Open(ap.DateiPfad)
                        ' The header fields are filled in the opened document before printing, so
                        ' the printout carries them.
                        ap.Kopfdaten_setzen_Word(wordApp.ActiveDocument)
                        wordApp.ActivePrinter = PrintDialog1.PrinterSettings.PrinterName
                        ' The temporary file name contains Dateiname followed by
                        ' _(RandomFileName). Replacing that part gives a save name of
                        ' Document_Index_Dateiname_Art in the same folder.
                        Dim savePath As String = ap.DateiPfad.Replace(ap.Dateiname & "_(" & ap.RandomFileName & ")", ap.Document_Index & "_" & ap.Dateiname & "_" & ap.Art)
                        wordApp.ActiveDocument.SaveAs2(savePath)
                        wordApp.PrintOut()
                        wordApp.ActiveDocument.Close()
                        ' Both the renamed copy and the file from schreibeDatei are deleted, so
                        ' each printed Word paper leaves no file behind.
                        If File.Exists(savePath) Then File.Delete(savePath)
                        If File.Exists(ap.DateiPfad) Then File.Delete(ap.DateiPfad)
                    ElseIf ap.meineDateiArt = Arbeitspapier.DateiArt.Excel Then
                        ' The Excel path passes the dialog's PrinterSettings to DruckeAP, so it
                        ' uses the same printer the user chose.
                        Dim excelForm As New frmExcel(ap, False, ap.Mandant_Name, "testemalwas")
                        excelForm.Kopfdatensetzen_save()
                        excelForm.DruckeAP(PrintDialog1.PrinterSettings)
                        excelForm.Close()
                    ElseIf ap.meineDateiArt = Arbeitspapier.DateiArt.PDF Then
                        Using pdfProcessor As New PdfDocumentProcessor()
                        pdfProcessor.LoadDocument(ap.DateiPfad)
                        ' Printer, copies and page range are copied from the dialog into the PDF
                        ' settings, so PDF papers follow the user's choices.
                        Dim pdfSettings As New PdfPrinterSettings()
                        pdfSettings.Settings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                        pdfSettings.Settings.Copies = PrintDialog1.PrinterSettings.Copies
                        pdfSettings.Settings.FromPage = PrintDialog1.PrinterSettings.FromPage
                        pdfSettings.Settings.ToPage = PrintDialog1.PrinterSettings.ToPage
                        pdfProcessor.Print(pdfSettings)
                        End Using
                    End If
                End If
            Next
            Finally
            ' Runs even if a row fails, so Word is closed without saving and the wait form never
            ' stays open.
            wordApp.Quit(False)
            frmStart.SplashScreenManager1.CloseWaitForm()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Exports each selected non-report row into the chosen folder. Report rows and rows with ID 0
    ''' are skipped silently.
    ''' </summary>
    Public Sub ArbeitspapierExportAuswahl()
        If XtraFolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            frmStart.SplashScreenManager1.ShowWaitForm()
            frmStart.SplashScreenManager1.SetWaitFormDescription("Dateien werden exportiert ...")
            Dim id As Integer
            For Each rowHandle As Integer In GridView1.GetSelectedRows()
                id = Convert.ToInt32(GridView1.GetRowCellValue(rowHandle, "ID"))
                If id <> 0 Then
                    Dim ap As New Arbeitspapier(id.ToString, frmStart.angemeldeterBenutzer)
                    If Not ap.istReport Then
                        ap.schreibeDatei()
                        If ap.meineDateiArt = Arbeitspapier.DateiArt.Word Then
                            ' The document is opened and saved through the Word or Excel form
                            ' first, so the file copied below contains the header data.
                            Dim wordForm As New frmWord(ap, True, ap.Mandant_Name)
                            wordForm.SaveDocument()
                            wordForm.Close()
                        ElseIf ap.meineDateiArt = Arbeitspapier.DateiArt.Excel Then
                            Dim excelForm As New frmExcel(ap, False, ap.Mandant_Name)
                            excelForm.Kopfdatensetzen_save()
                            excelForm.Close()
                        End If
                        Using quelle As New FileStream(ap.DateiPfad, FileMode.OpenOrCreate, FileAccess.Read)
                        ' The target is the chosen folder plus Document_Index, a space, Dateiname
                        ' and the lower-cased extension, for example "<folder>\<index>
                        ' <name>.docx". An existing file with that name is overwritten.
                        Dim ziel As New FileStream(XtraFolderBrowserDialog1.SelectedPath & "\" & ap.Document_Index & " " & ap.Dateiname & "." & ap.Endung.ToLower, FileMode.Create, FileAccess.Write)
                        quelle.CopyTo(ziel)
                        ziel.Close()
                        quelle.Close()
                        End Using
                    End If
                End If
            Next
            frmStart.SplashScreenManager1.CloseWaitForm()
        End If
    End Sub

    ''' <summary>
    ''' Exports the single row at _klickedHandle through a save dialog. Reports are rendered to PDF
    ''' first, and file-based papers are saved with header data first.
    ''' </summary>
    Public Sub ArbeitspapierExport()
        frmStart.SplashScreenManager1.ShowWaitForm()
        frmStart.SplashScreenManager1.SetWaitFormDescription("Export wird vorbereitet ...")
        Dim id As Integer = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        Dim ap As New Arbeitspapier(id.ToString, frmStart.angemeldeterBenutzer)
        If ap.istReport Then
            If Strings.Left(ap.Document_Index, ap.Document_Index.Length - 1) = "2.8.2." Then
                Dim report As XtraReportJAP282x
                Try
                    report = New XtraReportJAP282x(ap)
                Catch ex As Exception
                    ' JAP282X has already shown its message; no partly filled report is exported.
                    frmStart.SplashScreenManager1.CloseWaitForm()
                    Exit Sub
                End Try
                report.CreateDocument()
                ' The report is written to a fixed temp file name, and Endung is switched to PDF
                ' so the dialog below offers a .pdf file.
                ap.DateiPfad = modFunction.QSSUSERpathTemp & "\test2.pdf"
                ap.Endung = "PDF"
                report.ExportToPdf(ap.DateiPfad)
                ' The wait form is closed before the save dialog opens, so the dialog is not
                ' hidden behind it.
                frmStart.SplashScreenManager1.CloseWaitForm()
                ' With Endung "PDF" the filter becomes "pdf Datei (*.pdf)|*.pdf", and the
                ' suggested name is Dateiname.pdf.
                XtraSaveFileDialog1.Filter = String.Format("{0} Datei (*.{0})|*.{0}", ap.Endung.ToLower)
                XtraSaveFileDialog1.FileName = ap.Dateiname & "." & ap.Endung.ToLower
                If XtraSaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    Using quelle As New FileStream(ap.DateiPfad, FileMode.OpenOrCreate, FileAccess.Read)
                    ' OpenFile opens the file the user picked for writing, and the temp file is
                    ' copied into it.
                    Dim ziel As FileStream = CType(XtraSaveFileDialog1.OpenFile(), FileStream)
                    quelle.CopyTo(ziel)
                    ziel.Close()
                    quelle.Close()
                    End Using
                End If
            Else
                frmStart.SplashScreenManager1.CloseWaitForm()
                MsgBox("Export wird noch nicht unterstützt")
            End If
        Else
            ' Non-report papers are written first, and the Word or Excel form then saves them with
            ' header data. Other file types are offered for saving as written.
            ap.schreibeDatei()
            If ap.meineDateiArt = Arbeitspapier.DateiArt.Word Then
                Dim wordForm As New frmWord(ap, True, ap.Mandant_Name)
                wordForm.SaveDocument()
                wordForm.Close()
            ElseIf ap.meineDateiArt = Arbeitspapier.DateiArt.Excel Then
                Dim excelForm As New frmExcel(ap, False, ap.Mandant_Name)
                excelForm.Kopfdatensetzen_save()
                excelForm.Close()
            End If
            frmStart.SplashScreenManager1.CloseWaitForm()
            XtraSaveFileDialog1.Filter = String.Format("{0} Datei (*.{0})|*.{0}", ap.Endung.ToLower)
            XtraSaveFileDialog1.FileName = ap.Dateiname & "." & ap.Endung.ToLower
            If XtraSaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Using quelle As New FileStream(ap.DateiPfad, FileMode.OpenOrCreate, FileAccess.Read)
                Dim ziel As FileStream = CType(XtraSaveFileDialog1.OpenFile(), FileStream)
                quelle.CopyTo(ziel)
                ziel.Close()
                quelle.Close()
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the storage table and the current client's work papers, then shows them with the
    ''' saved or default column layout. _helper view info is saved before the refill and loaded
    ''' after it, so the view state survives the reload.
    ''' </summary>
    Public Sub anzeigeLaden()
        If _helper IsNot Nothing Then _helper.SaveViewInfo()
        Arbeitshilfen_AblageTableAdapter.ClearBeforeFill = True
        Arbeitshilfen_AblageTableAdapter.Fill(TeltanorDataSet1.Arbeitshilfen_Ablage)
        ArbeitshilfenTableAdapter1.FillbyMandantID(TeltanorDataSet1.Arbeitshilfen, frmStart.angemeldeterBenutzer.lastMandantID, False)
        GridControlArbeitshilfe.RefreshDataSource()
        GridView1.ExpandAllGroups()
        Try
            ' If a saved layout exists it is restored inside BeginUpdate/EndUpdate. Otherwise
            ' default widths are set and written to 1.xml, so later loads take the restore branch.
            If File.Exists(modFunction.QSSUSERpathList & "\1.xml") Then
                GridView1.BeginUpdate()
                Try
                    GridView1.RestoreLayoutFromXml(modFunction.QSSUSERpathList & "\1.xml")
                Finally
                    GridView1.EndUpdate()
                End Try
            Else
                colDateiname.Width = 1200
                colprozent.Width = 100
                colKommentar.Width = 200
                colletzteAenderung.Width = 150
                colDocument_Index.Width = 200
                colEndung.Width = 20
                colArt.Width = 20
                colletzteAenderung.Width = 150
                colprozent.Width = 300
                GridColumn1.Width = 50
                GridColumn2.Width = 50
                GridColumn3.Width = 50
                colArt.BestFit()
                colEndung.BestFit()
                GridView1.SaveLayoutToXml(modFunction.QSSUSERpathList & "\1.xml")
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        If _helper IsNot Nothing Then _helper.LoadViewInfo()
        ' These widths and best-fits run after every restore, so the listed columns always end at
        ' these sizes. colprozent, for example, ends at 200 even though the defaults set it to
        ' 300.
        GridView1.ExpandAllGroups()
        colprozent.Width = 200
        colKommentar.Width = 200
        colletzteAenderung.Width = 150
        colDocument_Index.BestFit()
        GridColumn1.Width = 50
        GridColumn2.Width = 50
        GridColumn3.Width = 50
        colArt.BestFit()
        colEndung.BestFit()
    End Sub

    ''' <summary>
    ''' Writes the current grid layout to the same 1.xml that anzeigeLaden and restore_Grid_Status
    ''' read.
    ''' </summary>
    Public Sub save_Grid_Status()
        Try
            GridView1.SaveLayoutToXml(modFunction.QSSUSERpathList & "\1.xml")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Public Function getKlickedHandbuch() As String
        Return CStr(GridView1.GetRowCellValue(_relationIndex, colModul.FieldName))
    End Function

    ''' <summary>
    ''' Converts the combo box text to an integer. Empty or non-numeric text makes Convert.ToInt32
    ''' throw.
    ''' </summary>
    Public Function getKlickedJahr() As Integer
        Return Convert.ToInt32(ComboBoxEditJahr.Text)
    End Function

    Public Sub save_Tree_Status()
        myTreeListViewState.SaveState()
    End Sub

    Public Sub restore_Grid_Status()
        ' Without a saved layout the grid keeps its current layout.
        If Not File.Exists(modFunction.QSSUSERpathList & "\1.xml") Then Exit Sub
        Try
            GridView1.BeginUpdate()
            Try
                GridView1.RestoreLayoutFromXml(modFunction.QSSUSERpathList & "\1.xml")
            Finally
                GridView1.EndUpdate()
            End Try
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Public Sub restore_Tree_Status()
        myTreeListViewState.LoadState()
    End Sub

    ''' <summary>
    ''' The control starts hidden and is shown by its host.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.Visible = False
        GridView2.ViewCaption = "Anlagen:"

    End Sub

    ''' <summary>
    ''' Fills the year combo box with the distinct years of the Baum table, newest first, and
    ''' preselects index 0, the newest year.
    ''' </summary>
    Public Sub load_Jahre()
        ComboBoxEditJahr.Properties.Items.Clear()
        Dim Verbindung As String = My.Settings.TELTANOR_ConnectionString
        Dim SQLString As String = " select Distinct Jahr from Baum order by Jahr DESC"

        Try
            Using SQLServerconnection As New SqlConnection(Verbindung)
                SQLServerconnection.Open()
                Using sqlCommand As SqlCommand = New SqlCommand(SQLString, SQLServerconnection)
                    Dim dr As SqlDataReader = sqlCommand.ExecuteReader()
                    If dr.HasRows Then
                        While dr.Read()
                            ' The year column is read as a 16-bit integer. Another column type
                            ' makes GetInt16 throw, which the outer Catch turns into the error
                            ' message.
                            Me.ComboBoxEditJahr.Properties.Items.Add(dr.GetInt16(0).ToString)
                        End While
                    End If
                    dr.Close()
                End Using
                SQLServerconnection.Close()
            End Using
        Catch Ex As Exception
            MsgBox("Fehler beim Auslesen der Baumstruktur")
        End Try

        Me.ComboBoxEditJahr.SelectedIndex = 0
        ' Cleared only after the preselection, so the EditValueChanged raised by setting
        ' SelectedIndex does not reload the tree.
        _loading = False
    End Sub
    ''' <summary>
    ''' Loads the tree for the given module and an explicit year, and remembers the module for later
    ''' year changes.
    ''' </summary>
    Public Sub refresh_ModulTree(DBModulName As String, Jahr As String)
        _ModulName = DBModulName
        ' CInt throws if Jahr is not numeric.
        Me.BaumTableAdapter.FillByModulJahr(Me.TELTANORDataSet.Baum, DBModulName, CInt(Jahr))
        Me.TreeList1.RefreshDataSource()
    End Sub
    ''' <summary>
    ''' Loads the module for the year in the combo box, sorts by colSortindex1 and expands to the
    ''' top level only.
    ''' </summary>
    Public Sub refresh_ModulTree(DBModulName As String)
        _ModulName = DBModulName
        Me.BaumTableAdapter.FillByModulJahr(Me.TELTANORDataSet.Baum, DBModulName, CInt(Me.ComboBoxEditJahr.Text))
        Me.colSortindex1.SortIndex = 1
        Me.TreeList1.RefreshDataSource()
        Me.TreeList1.ExpandToLevel(0)
    End Sub

    Private Sub ComboBoxEditJahr_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEditJahr.EditValueChanged
        If _loading Then Exit Sub
        refresh_ModulTree(_ModulName)
    End Sub

    ''' <summary>
    ''' Records the node under the mouse for both buttons. Only a right click also stores
    ''' _KlickedNode and may open the context menu.
    ''' </summary>
    Private Sub TreeList1_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeList1.MouseDown
        Dim tree As TreeList = TryCast(sender, TreeList)
        Dim viewInfo As TreeListViewInfo = tree.ViewInfo
        Dim rowInfo As RowInfo = viewInfo.GetRowInfoByPoint(e.Location)
        Dim hitInfo As TreeListHitInfo = tree.CalcHitInfo(e.Location)
        If e.Button = MouseButtons.Right Then
            If hitInfo.Node IsNot Nothing Then
                Dim nodeIndex As Integer = tree.GetNodeIndex(hitInfo.Node)
                _klicked_NodeID = hitInfo.Node.Id
                _klicked_NodeIndex = nodeIndex
                _KlickedNode = hitInfo.Node
            End If

            If rowInfo IsNot Nothing Then
                Dim location As Point = Control.MousePosition
                ' A node whose document count is 0 gets the full menu minus
                ' BarButtonItemIMPORTSTD. Other nodes get a menu with only that item, and only
                ' while a debugger is attached.
                If CType(tree.GetRowCellValue(hitInfo.Node, colDokumente1), Integer) = 0 Then
                    Try
                        ' Visibility is reset on every link each time, so settings from the other
                        ' branch do not carry over.
                        For Each link As BarItemLink In frmStart.PopupMenuArbeitsplatzTreelist.ItemLinks
                            link.Visible = True
                            If link.Item.Name = "BarButtonItemIMPORTSTD" Then
                                link.Visible = False
                            End If

                        Next
                        ' Errors while building or showing the menu are swallowed, so a right
                        ' click never raises an error.
                        frmStart.PopupMenuArbeitsplatzTreelist.ShowPopup(location)
                    Catch EX As Exception

                    End Try

                Else
                    If Debugger.IsAttached Then

                        Try
                            For Each link As BarItemLink In frmStart.PopupMenuArbeitsplatzTreelist.ItemLinks
                                link.Visible = False
                                If link.Item.Name = "BarButtonItemIMPORTSTD" Then
                                    link.Visible = True
                                End If
                            Next

                            frmStart.PopupMenuArbeitsplatzTreelist.ShowPopup(location)

                        Catch ex As Exception

                        End Try

                    End If

                End If

            End If

        ElseIf e.Button = MouseButtons.Left Then
            ' A left click updates the node ID and index but leaves _KlickedNode as the last
            ' right-clicked node.
            If hitInfo.Node IsNot Nothing Then
                Dim nodeIndex As Integer = tree.GetNodeIndex(hitInfo.Node)
                _klicked_NodeID = hitInfo.Node.Id
                _klicked_NodeIndex = nodeIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each node's state image index comes from its colIcon value, so the icon follows the data.
    ''' </summary>
    Private Sub TreeList1_GetStateImage(sender As Object, e As DevExpress.XtraTreeList.GetStateImageEventArgs) Handles TreeList1.GetStateImage
        e.NodeImageIndex = e.Node.GetValue(colIcon)
    End Sub
End Class
