' Holds the print, export and import actions of the workplace control, plus helpers that bring an
' outside window to the front and refill the work aid tables. DruckeAP and
' ArbeitspapierExportAnhang read the grid row given by _klickedHandle, so that field must point at
' a valid row of GridView1 before either is called. DruckeAP builds an Arbeitspapier, writes its
' file, then hands it to a Word, Excel or PDF print path by file type. ImportAH opens an import
' dialog and then reloads the display.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout


Imports TELTANOR.TELTANORDataSet
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports TELTANOR.frmStart
Imports System.IO
Imports TELTANOR.TELTANORDataSetTableAdapters

Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Office
Imports DevExpress.Spreadsheet

Imports System.Data.OleDb
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors
Imports System.Threading
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit

Partial Public Class ucArbeitsplatz
    Inherits System.Windows.Forms.UserControl

    Public Sub FocusWindow(ByVal strWindowCaption As String, ByVal strClassName As String)
        ' A window is acted on only when the lookup returns a handle above zero; if nothing
        ' matches, the method does nothing.
        Dim h As Integer = FindWindow(strClassName, strWindowCaption)
        If h > 0 Then
            SetForegroundWindow(h)
            ' A minimized window needs SW_RESTORE to come back, while SW_SHOW is enough for one
            ' that is not minimized.
            If IsIconic(h) Then
                ShowWindow(h, SW_RESTORE)
            Else
                ShowWindow(h, SW_SHOW)
            End If
        End If
    End Sub

    Public Sub reloadTreelist()
        ' ClearBeforeFill set to True makes each fill replace the table's rows instead of adding
        ' to them.
        Arbeitshilfen_AblageTableAdapter.ClearBeforeFill = True
        Arbeitshilfen_AblageTableAdapter.Fill(Me.TeltanorDataSet1.Arbeitshilfen_Ablage)
        Me.ArbeitshilfenTableAdapter1.ClearBeforeFill = True
        ' Work aids are filtered by the logged-in user's last mandant ID, while the storage table
        ' above is filled unfiltered.
        Me.ArbeitshilfenTableAdapter1.FillbyMandantID(Me.TeltanorDataSet1.Arbeitshilfen, frmStart.angemeldeterBenutzer.lastMandantID, False)

    End Sub

    Public Sub DruckeAP()
        Dim lngID As Integer
        frmStart.SplashScreenManager1.ShowWaitForm()
        frmStart.SplashScreenManager1.SetWaitFormDescription("Drucken wird vorbereitet ...")
        lngID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))
        Dim aPapier As New Arbeitspapier(lngID.ToString, frmStart.angemeldeterBenutzer)
        ' The file is written before any branch runs, so the PDF path can load it from DateiPfad.
        aPapier.schreibeDatei()
        frmStart.SplashScreenManager1.CloseWaitForm()


        ' File types other than Word, Excel and PDF are written but not printed.
        If aPapier.meineDateiArt = Arbeitspapier.DateiArt.Word Then
            Dim fND As New frmWord(aPapier, False, aPapier.Mandant_Name)
            fND.druckeAP()
            fND.Close()

        ElseIf aPapier.meineDateiArt = Arbeitspapier.DateiArt.Excel Then
            Dim fND As New frmExcel(aPapier, False, aPapier.Mandant_Name)
            ' For Excel, Kopfdatensetzen_save runs before DruckeAP.
            fND.Kopfdatensetzen_save()
            fND.DruckeAP()
            fND.Close()

        ElseIf aPapier.meineDateiArt = Arbeitspapier.DateiArt.PDF Then
            ' Nothing prints unless the dialog is confirmed. Its printer, copies and page range
            ' are copied into the PDF settings.
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                Using pdfProzessor As New DevExpress.Pdf.PdfDocumentProcessor
                pdfProzessor.LoadDocument(aPapier.DateiPfad)
                Dim pdfdruck As New DevExpress.Pdf.PdfPrinterSettings
                pdfdruck.Settings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                pdfdruck.Settings.Copies = PrintDialog1.PrinterSettings.Copies
                pdfdruck.Settings.FromPage = PrintDialog1.PrinterSettings.FromPage
                pdfdruck.Settings.ToPage = PrintDialog1.PrinterSettings.ToPage
                pdfProzessor.Print(pdfdruck)
                End Using
            End If


        End If

    End Sub


    Public Sub ArbeitspapierExportAnhang()

        Dim lngID As Integer
        'von Arbeitspapier
        lngID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))

        ' The ID comes from the clicked row's first detail view, at the row given by
        ' _relationDetailIndex.
        Dim ArtID = Convert.ToInt32(TryCast(GridView1.GetDetailView(_klickedHandle, 0), GridView).GetRowCellValue(_relationDetailIndex, "ID"))
        ' mit Zugriff auf Arbeitshilfen_ablage  werden relations aufgebaut
        Dim newab As New Ablage(ArtID, frmStart.angemeldeterBenutzer.Kuerzel, True)
        Dim Dateiname = ""
        ' For example, an extension of "PDF" gives the filter "pdf Datei (*.pdf)|*.pdf".
        XtraSaveFileDialog1.Filter = String.Format("{0} Datei (*.{0})|*.{0}", newab.DateiEndung.ToLower)

        XtraSaveFileDialog1.FileName = newab.Dateiname
        If XtraSaveFileDialog1.ShowDialog = DialogResult.OK Then
            Using localFile As New FileStream(newab.Dateipfad, FileMode.OpenOrCreate, FileAccess.Read)
            Using target As FileStream = CType(XtraSaveFileDialog1.OpenFile, FileStream)
            localFile.CopyTo(target)
            target.Close()
            localFile.Close()
            End Using
            End Using
        End If

    End Sub
    Public Sub ImportAH()

        Dim newFrm As New frmImportAH(_ModulName, ComboBoxEditJahr.Text, _KlickedNode)
        newFrm.ShowDialog()
        newFrm.Dispose()
        ' The tree state is saved before anzeigeLaden reloads the display and restored after it,
        ' so these three calls must stay in this order.
        save_Tree_Status()
        anzeigeLaden()
        restore_Tree_Status()

    End Sub

End Class
