Public Class frmCR
    Private _meinAP As Arbeitspapier

    Public Sub New(meinArbeitspapier As Arbeitspapier)

        ' Dieser Aufruf ist für den Designer erforderlich.
        _meinAP = meinArbeitspapier
        InitializeComponent()

        'Die Tollbarbuttons entfernen, den Pdf-Druck verwenden
        CrystalReportViewer1.ShowRefreshButton = False
        CrystalReportViewer1.ShowCloseButton = False
        CrystalReportViewer1.ShowGroupTreeButton = False
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu

    End Sub

    Private Sub frmCR_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CrystalReportViewer1.ReportSource = generateCRV(_meinAP)

        ' Underscores in the document index become dots, so "4_2_1" shows as "4.2.1", followed by
        ' two spaces and the file name.
        Me.Text = "Voransicht Report - " & _meinAP.Document_Index.Replace("_", ".") & "  " & _meinAP.Dateiname
    End Sub

End Class
