<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraReportAHListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Wird vom Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim MsSqlConnectionParameters1 As DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters = New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters()
        Dim CustomSqlQuery1 As DevExpress.DataAccess.Sql.CustomSqlQuery = New DevExpress.DataAccess.Sql.CustomSqlQuery()
        Dim QueryParameter1 As DevExpress.DataAccess.Sql.QueryParameter = New DevExpress.DataAccess.Sql.QueryParameter()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraReportAHListe))
        Me.DetailArea1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupHeaderArea1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterArea1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.ReportHeaderArea1 = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PageHeaderArea1 = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.ReportFooterArea1 = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageFooterArea1 = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Dateiname1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.letzteAenderung1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Erstelltvon1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Kommentar1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Freigabe_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Durchgesehen_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.QS_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Kästchen_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Kästchen_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Kästchen_3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line8 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line11 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line22 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line23 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line26 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line27 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line28 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line29 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line33 = New DevExpress.XtraReports.UI.XRLine()
        Me.label1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Art1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line44 = New DevExpress.XtraReports.UI.XRLine()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupNameModul1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line15 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line18 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line19 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line20 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line21 = New DevExpress.XtraReports.UI.XRLine()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line37 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line38 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line39 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line41 = New DevExpress.XtraReports.UI.XRLine()
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line43 = New DevExpress.XtraReports.UI.XRLine()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line1 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line2 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line3 = New DevExpress.XtraReports.UI.XRLine()
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line4 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line5 = New DevExpress.XtraReports.UI.XRLine()
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.AbschlussJahr1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Name1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Heute_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ErstelltVon2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line12 = New DevExpress.XtraReports.UI.XRLine()
        Me.SeiteNvonM1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.StandHeute_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TELTANORDataSource = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.Line16 = New DevExpress.XtraReports.UI.XRCrossBandLine()
        Me.Box3 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.ErstelltVon = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Indexbreite = New DevExpress.XtraReports.Parameters.Parameter()
        Me.parID = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailArea1
        '
        Me.DetailArea1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Dateiname1, Me.letzteAenderung1, Me.Erstelltvon1, Me.Kommentar1, Me.Freigabe_1, Me.Durchgesehen_1, Me.QS_1, Me.Kästchen_1, Me.Kästchen_2, Me.Kästchen_3, Me.Line8, Me.Line11, Me.Line22, Me.Line23, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line33, Me.label1, Me.Art1, Me.Line44, Me.Text2})
        Me.DetailArea1.HeightF = 28.04167!
        Me.DetailArea1.KeepTogether = True
        Me.DetailArea1.Name = "DetailArea1"
        Me.DetailArea1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.DetailArea1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderArea1
        '
        Me.GroupHeaderArea1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.GroupNameModul1, Me.Text5, Me.Text4, Me.Text9, Me.Text10, Me.Text11, Me.Text7, Me.Text26, Me.Line15, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Text6, Me.Line37, Me.Line38, Me.Line39, Me.Line41, Me.Text19, Me.Line43, Me.Text1})
        Me.GroupHeaderArea1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Modul", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderArea1.HeightF = 66.54167!
        Me.GroupHeaderArea1.KeepTogether = True
        Me.GroupHeaderArea1.Name = "GroupHeaderArea1"
        Me.GroupHeaderArea1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.GroupHeaderArea1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupFooterArea1
        '
        Me.GroupFooterArea1.HeightF = 15.0!
        Me.GroupFooterArea1.KeepTogether = True
        Me.GroupFooterArea1.Name = "GroupFooterArea1"
        Me.GroupFooterArea1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.GroupFooterArea1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderArea1
        '
        Me.ReportHeaderArea1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text14, Me.Text15, Me.Text16, Me.Line1, Me.Line2, Me.Line3, Me.Text17, Me.Line4, Me.Line5, Me.Text18, Me.AbschlussJahr1, Me.Name1, Me.Heute_1, Me.ErstelltVon2})
        Me.ReportHeaderArea1.HeightF = 97.0!
        Me.ReportHeaderArea1.KeepTogether = True
        Me.ReportHeaderArea1.Name = "ReportHeaderArea1"
        Me.ReportHeaderArea1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.ReportHeaderArea1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeaderArea1
        '
        Me.PageHeaderArea1.HeightF = 17.0!
        Me.PageHeaderArea1.Name = "PageHeaderArea1"
        Me.PageHeaderArea1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeaderArea1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.PageHeaderArea1.Visible = False
        '
        'ReportFooterArea1
        '
        Me.ReportFooterArea1.HeightF = 16.0!
        Me.ReportFooterArea1.KeepTogether = True
        Me.ReportFooterArea1.Name = "ReportFooterArea1"
        Me.ReportFooterArea1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.ReportFooterArea1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.ReportFooterArea1.Visible = False
        '
        'PageFooterArea1
        '
        Me.PageFooterArea1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Line12, Me.SeiteNvonM1, Me.Text12, Me.StandHeute_1})
        Me.PageFooterArea1.HeightF = 35.04168!
        Me.PageFooterArea1.Name = "PageFooterArea1"
        Me.PageFooterArea1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooterArea1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Dateiname1
        '
        Me.Dateiname1.BackColor = System.Drawing.Color.Transparent
        Me.Dateiname1.BorderColor = System.Drawing.Color.Black
        Me.Dateiname1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Dateiname1.BorderWidth = 1.0!
        Me.Dateiname1.CanGrow = False
        Me.Dateiname1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Dateiname]")})
        Me.Dateiname1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Dateiname1.ForeColor = System.Drawing.Color.Black
        Me.Dateiname1.LocationFloat = New DevExpress.Utils.PointFloat(83.33334!, 6.25!)
        Me.Dateiname1.Name = "Dateiname1"
        Me.Dateiname1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Dateiname1.SizeF = New System.Drawing.SizeF(341.6667!, 15.34722!)
        Me.Dateiname1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'letzteAenderung1
        '
        Me.letzteAenderung1.BackColor = System.Drawing.Color.Transparent
        Me.letzteAenderung1.BorderColor = System.Drawing.Color.Black
        Me.letzteAenderung1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.letzteAenderung1.BorderWidth = 1.0!
        Me.letzteAenderung1.CanGrow = False
        Me.letzteAenderung1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "FormatString('{0:dd/MM/yyyy}', [letzteAenderung])")})
        Me.letzteAenderung1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.letzteAenderung1.ForeColor = System.Drawing.Color.Black
        Me.letzteAenderung1.LocationFloat = New DevExpress.Utils.PointFloat(634.2206!, 6.250006!)
        Me.letzteAenderung1.Name = "letzteAenderung1"
        Me.letzteAenderung1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.letzteAenderung1.SizeF = New System.Drawing.SizeF(111.6127!, 15.34722!)
        Me.letzteAenderung1.StylePriority.UseTextAlignment = False
        Me.letzteAenderung1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Erstelltvon1
        '
        Me.Erstelltvon1.BackColor = System.Drawing.Color.Transparent
        Me.Erstelltvon1.BorderColor = System.Drawing.Color.Black
        Me.Erstelltvon1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Erstelltvon1.BorderWidth = 1.0!
        Me.Erstelltvon1.CanGrow = False
        Me.Erstelltvon1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erstelltvon]")})
        Me.Erstelltvon1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Erstelltvon1.ForeColor = System.Drawing.Color.Black
        Me.Erstelltvon1.LocationFloat = New DevExpress.Utils.PointFloat(493.75!, 6.25!)
        Me.Erstelltvon1.Name = "Erstelltvon1"
        Me.Erstelltvon1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Erstelltvon1.SizeF = New System.Drawing.SizeF(117.7083!, 15.34722!)
        Me.Erstelltvon1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Kommentar1
        '
        Me.Kommentar1.BackColor = System.Drawing.Color.Transparent
        Me.Kommentar1.BorderColor = System.Drawing.Color.Black
        Me.Kommentar1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Kommentar1.BorderWidth = 1.0!
        Me.Kommentar1.CanGrow = False
        Me.Kommentar1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Kommentar]")})
        Me.Kommentar1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Kommentar1.ForeColor = System.Drawing.Color.Black
        Me.Kommentar1.LocationFloat = New DevExpress.Utils.PointFloat(864.5833!, 6.25!)
        Me.Kommentar1.Name = "Kommentar1"
        Me.Kommentar1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Kommentar1.SizeF = New System.Drawing.SizeF(231.25!, 15.34722!)
        Me.Kommentar1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Freigabe_1
        '
        Me.Freigabe_1.BackColor = System.Drawing.Color.Transparent
        Me.Freigabe_1.BorderColor = System.Drawing.Color.Black
        Me.Freigabe_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Freigabe_1.BorderWidth = 1.0!
        Me.Freigabe_1.CanGrow = False
        Me.Freigabe_1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Iif(IsNull([FreigabeAM]) and [Art] <> 'WI',  '','ü')")})
        Me.Freigabe_1.Font = New System.Drawing.Font("Wingdings", 10.0!)
        Me.Freigabe_1.ForeColor = System.Drawing.Color.Black
        Me.Freigabe_1.LocationFloat = New DevExpress.Utils.PointFloat(747.9167!, 6.25!)
        Me.Freigabe_1.Name = "Freigabe_1"
        Me.Freigabe_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Freigabe_1.SizeF = New System.Drawing.SizeF(33.33333!, 15.34722!)
        Me.Freigabe_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Durchgesehen_1
        '
        Me.Durchgesehen_1.BackColor = System.Drawing.Color.Transparent
        Me.Durchgesehen_1.BorderColor = System.Drawing.Color.Black
        Me.Durchgesehen_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Durchgesehen_1.BorderWidth = 1.0!
        Me.Durchgesehen_1.CanGrow = False
        Me.Durchgesehen_1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Iif(IsNull([DurchgesehenAm]) and [Art] <> 'WI','','ü')" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))})
        Me.Durchgesehen_1.Font = New System.Drawing.Font("Wingdings", 10.0!)
        Me.Durchgesehen_1.ForeColor = System.Drawing.Color.Black
        Me.Durchgesehen_1.LocationFloat = New DevExpress.Utils.PointFloat(783.3333!, 6.25!)
        Me.Durchgesehen_1.Name = "Durchgesehen_1"
        Me.Durchgesehen_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Durchgesehen_1.SizeF = New System.Drawing.SizeF(33.33333!, 15.34722!)
        Me.Durchgesehen_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'QS_1
        '
        Me.QS_1.BackColor = System.Drawing.Color.Transparent
        Me.QS_1.BorderColor = System.Drawing.Color.Black
        Me.QS_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.QS_1.BorderWidth = 1.0!
        Me.QS_1.CanGrow = False
        Me.QS_1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Iif(IsNull([QSAm]) and [Art] <> 'WI',  '','ü')")})
        Me.QS_1.Font = New System.Drawing.Font("Wingdings", 10.0!)
        Me.QS_1.ForeColor = System.Drawing.Color.Black
        Me.QS_1.LocationFloat = New DevExpress.Utils.PointFloat(818.75!, 6.25!)
        Me.QS_1.Name = "QS_1"
        Me.QS_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.QS_1.SizeF = New System.Drawing.SizeF(33.33333!, 15.34722!)
        Me.QS_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Kästchen_1
        '
        Me.Kästchen_1.BackColor = System.Drawing.Color.Transparent
        Me.Kästchen_1.BorderColor = System.Drawing.Color.Black
        Me.Kästchen_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Kästchen_1.BorderWidth = 1.0!
        Me.Kästchen_1.CanGrow = False
        Me.Kästchen_1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Kästchen]")})
        Me.Kästchen_1.Font = New System.Drawing.Font("Wingdings", 10.0!)
        Me.Kästchen_1.ForeColor = System.Drawing.Color.Black
        Me.Kästchen_1.LocationFloat = New DevExpress.Utils.PointFloat(816.6667!, 6.25!)
        Me.Kästchen_1.Name = "Kästchen_1"
        Me.Kästchen_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Kästchen_1.SizeF = New System.Drawing.SizeF(35.41667!, 15.34722!)
        Me.Kästchen_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Kästchen_2
        '
        Me.Kästchen_2.BackColor = System.Drawing.Color.Transparent
        Me.Kästchen_2.BorderColor = System.Drawing.Color.Black
        Me.Kästchen_2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Kästchen_2.BorderWidth = 1.0!
        Me.Kästchen_2.CanGrow = False
        Me.Kästchen_2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Kästchen]")})
        Me.Kästchen_2.Font = New System.Drawing.Font("Wingdings", 10.0!)
        Me.Kästchen_2.ForeColor = System.Drawing.Color.Black
        Me.Kästchen_2.LocationFloat = New DevExpress.Utils.PointFloat(781.25!, 6.25!)
        Me.Kästchen_2.Name = "Kästchen_2"
        Me.Kästchen_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Kästchen_2.SizeF = New System.Drawing.SizeF(35.41667!, 15.34722!)
        Me.Kästchen_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Kästchen_3
        '
        Me.Kästchen_3.BackColor = System.Drawing.Color.Transparent
        Me.Kästchen_3.BorderColor = System.Drawing.Color.Black
        Me.Kästchen_3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Kästchen_3.BorderWidth = 1.0!
        Me.Kästchen_3.CanGrow = False
        Me.Kästchen_3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Kästchen]")})
        Me.Kästchen_3.Font = New System.Drawing.Font("Wingdings", 10.0!)
        Me.Kästchen_3.ForeColor = System.Drawing.Color.Black
        Me.Kästchen_3.LocationFloat = New DevExpress.Utils.PointFloat(745.8333!, 6.25!)
        Me.Kästchen_3.Name = "Kästchen_3"
        Me.Kästchen_3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Kästchen_3.SizeF = New System.Drawing.SizeF(35.41667!, 15.34722!)
        Me.Kästchen_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.Color.Transparent
        Me.Line8.BorderColor = System.Drawing.Color.Black
        Me.Line8.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line8.BorderWidth = 1.0!
        Me.Line8.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line8.ForeColor = System.Drawing.Color.Black
        Me.Line8.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line8.LocationFloat = New DevExpress.Utils.PointFloat(8.333333!, 0.0!)
        Me.Line8.Name = "Line8"
        Me.Line8.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line8.SizeF = New System.Drawing.SizeF(2.0!, 26.04167!)
        '
        'Line11
        '
        Me.Line11.BackColor = System.Drawing.Color.Transparent
        Me.Line11.BorderColor = System.Drawing.Color.Black
        Me.Line11.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Line11.BorderWidth = 1.0!
        Me.Line11.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line11.ForeColor = System.Drawing.Color.Black
        Me.Line11.LocationFloat = New DevExpress.Utils.PointFloat(8.333333!, 26.04167!)
        Me.Line11.Name = "Line11"
        Me.Line11.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line11.SizeF = New System.Drawing.SizeF(1105.208!, 2.0!)
        '
        'Line22
        '
        Me.Line22.BackColor = System.Drawing.Color.Transparent
        Me.Line22.BorderColor = System.Drawing.Color.Black
        Me.Line22.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line22.BorderWidth = 1.0!
        Me.Line22.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line22.ForeColor = System.Drawing.Color.Black
        Me.Line22.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line22.LocationFloat = New DevExpress.Utils.PointFloat(478.125!, 0.0!)
        Me.Line22.Name = "Line22"
        Me.Line22.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line22.SizeF = New System.Drawing.SizeF(2.0!, 26.04167!)
        '
        'Line23
        '
        Me.Line23.BackColor = System.Drawing.Color.Transparent
        Me.Line23.BorderColor = System.Drawing.Color.Black
        Me.Line23.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line23.BorderWidth = 1.0!
        Me.Line23.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line23.ForeColor = System.Drawing.Color.Black
        Me.Line23.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line23.LocationFloat = New DevExpress.Utils.PointFloat(621.875!, 0.0!)
        Me.Line23.Name = "Line23"
        Me.Line23.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line23.SizeF = New System.Drawing.SizeF(2.0!, 26.04167!)
        '
        'Line26
        '
        Me.Line26.BackColor = System.Drawing.Color.Transparent
        Me.Line26.BorderColor = System.Drawing.Color.Black
        Me.Line26.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line26.BorderWidth = 1.0!
        Me.Line26.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line26.ForeColor = System.Drawing.Color.Black
        Me.Line26.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line26.LocationFloat = New DevExpress.Utils.PointFloat(781.25!, 0.0!)
        Me.Line26.Name = "Line26"
        Me.Line26.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line26.SizeF = New System.Drawing.SizeF(2.0!, 26.04167!)
        '
        'Line27
        '
        Me.Line27.BackColor = System.Drawing.Color.Transparent
        Me.Line27.BorderColor = System.Drawing.Color.Black
        Me.Line27.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line27.BorderWidth = 1.0!
        Me.Line27.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line27.ForeColor = System.Drawing.Color.Black
        Me.Line27.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line27.LocationFloat = New DevExpress.Utils.PointFloat(816.6667!, 0.0!)
        Me.Line27.Name = "Line27"
        Me.Line27.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line27.SizeF = New System.Drawing.SizeF(2.0!, 26.04167!)
        '
        'Line28
        '
        Me.Line28.BackColor = System.Drawing.Color.Transparent
        Me.Line28.BorderColor = System.Drawing.Color.Black
        Me.Line28.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line28.BorderWidth = 1.0!
        Me.Line28.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line28.ForeColor = System.Drawing.Color.Black
        Me.Line28.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line28.LocationFloat = New DevExpress.Utils.PointFloat(852.0833!, 0.0!)
        Me.Line28.Name = "Line28"
        Me.Line28.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line28.SizeF = New System.Drawing.SizeF(2.0!, 26.04167!)
        '
        'Line29
        '
        Me.Line29.BackColor = System.Drawing.Color.Transparent
        Me.Line29.BorderColor = System.Drawing.Color.Black
        Me.Line29.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line29.BorderWidth = 1.0!
        Me.Line29.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line29.ForeColor = System.Drawing.Color.Black
        Me.Line29.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line29.LocationFloat = New DevExpress.Utils.PointFloat(745.8333!, 0.0!)
        Me.Line29.Name = "Line29"
        Me.Line29.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line29.SizeF = New System.Drawing.SizeF(2.0!, 25.97222!)
        '
        'Line33
        '
        Me.Line33.BackColor = System.Drawing.Color.Transparent
        Me.Line33.BorderColor = System.Drawing.Color.Black
        Me.Line33.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line33.BorderWidth = 1.0!
        Me.Line33.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line33.ForeColor = System.Drawing.Color.Black
        Me.Line33.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line33.LocationFloat = New DevExpress.Utils.PointFloat(1112.5!, 0.0!)
        Me.Line33.Name = "Line33"
        Me.Line33.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line33.SizeF = New System.Drawing.SizeF(2.0!, 26.04167!)
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.Transparent
        Me.label1.BorderColor = System.Drawing.Color.Black
        Me.label1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label1.BorderWidth = 1.0!
        Me.label1.CanGrow = False
        Me.label1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([Index], '_', '.')")})
        Me.label1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.label1.ForeColor = System.Drawing.Color.Black
        Me.label1.LocationFloat = New DevExpress.Utils.PointFloat(19.79167!, 6.25!)
        Me.label1.Name = "label1"
        Me.label1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label1.SizeF = New System.Drawing.SizeF(55.20833!, 15.34722!)
        Me.label1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Art1
        '
        Me.Art1.BackColor = System.Drawing.Color.Transparent
        Me.Art1.BorderColor = System.Drawing.Color.Black
        Me.Art1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Art1.BorderWidth = 1.0!
        Me.Art1.CanGrow = False
        Me.Art1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Art]")})
        Me.Art1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Art1.ForeColor = System.Drawing.Color.Black
        Me.Art1.LocationFloat = New DevExpress.Utils.PointFloat(437.5!, 5.208333!)
        Me.Art1.Name = "Art1"
        Me.Art1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Art1.SizeF = New System.Drawing.SizeF(41.66667!, 15.34722!)
        Me.Art1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Line44
        '
        Me.Line44.BackColor = System.Drawing.Color.Transparent
        Me.Line44.BorderColor = System.Drawing.Color.Black
        Me.Line44.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line44.BorderWidth = 1.0!
        Me.Line44.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line44.ForeColor = System.Drawing.Color.Black
        Me.Line44.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line44.LocationFloat = New DevExpress.Utils.PointFloat(437.5!, 0.0!)
        Me.Line44.Name = "Line44"
        Me.Line44.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line44.SizeF = New System.Drawing.SizeF(2.0!, 25.69444!)
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Text2.BorderWidth = 1.0!
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.LocationFloat = New DevExpress.Utils.PointFloat(76.38889!, 0.0!)
        Me.Text2.Name = "Text2"
        Me.Text2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text2.SizeF = New System.Drawing.SizeF(25.0!, 26.04167!)
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupNameModul1
        '
        Me.GroupNameModul1.BackColor = System.Drawing.Color.Transparent
        Me.GroupNameModul1.BorderColor = System.Drawing.Color.Black
        Me.GroupNameModul1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GroupNameModul1.BorderWidth = 1.0!
        Me.GroupNameModul1.CanGrow = False
        Me.GroupNameModul1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Modul]")})
        Me.GroupNameModul1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupNameModul1.ForeColor = System.Drawing.Color.Black
        Me.GroupNameModul1.LocationFloat = New DevExpress.Utils.PointFloat(16.66667!, 10.0!)
        Me.GroupNameModul1.Name = "GroupNameModul1"
        Me.GroupNameModul1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.GroupNameModul1.SizeF = New System.Drawing.SizeF(1090.625!, 15.34722!)
        Me.GroupNameModul1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text5.BorderWidth = 1.0!
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.LocationFloat = New DevExpress.Utils.PointFloat(492.7084!, 47.15277!)
        Me.Text5.Name = "Text5"
        Me.Text5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text5.SizeF = New System.Drawing.SizeF(128.56!, 15.34722!)
        Me.Text5.Text = "Erstellt von"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text4.BorderWidth = 1.0!
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.LocationFloat = New DevExpress.Utils.PointFloat(634.2206!, 47.15277!)
        Me.Text4.Name = "Text4"
        Me.Text4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text4.SizeF = New System.Drawing.SizeF(99.45996!, 15.34723!)
        Me.Text4.Text = "Erstellt am"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text9.BorderWidth = 1.0!
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.LocationFloat = New DevExpress.Utils.PointFloat(747.9167!, 46.80556!)
        Me.Text9.Name = "Text9"
        Me.Text9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text9.SizeF = New System.Drawing.SizeF(33.33333!, 15.34722!)
        Me.Text9.Text = "F"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text10.BorderWidth = 1.0!
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.LocationFloat = New DevExpress.Utils.PointFloat(783.3333!, 47.08334!)
        Me.Text10.Name = "Text10"
        Me.Text10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text10.SizeF = New System.Drawing.SizeF(33.33333!, 15.34722!)
        Me.Text10.Text = "D"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text11.BorderWidth = 1.0!
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.LocationFloat = New DevExpress.Utils.PointFloat(818.75!, 47.08334!)
        Me.Text11.Name = "Text11"
        Me.Text11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text11.SizeF = New System.Drawing.SizeF(33.33333!, 15.34722!)
        Me.Text11.Text = "Q"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text7.BorderWidth = 1.0!
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.LocationFloat = New DevExpress.Utils.PointFloat(864.5833!, 47.15278!)
        Me.Text7.Name = "Text7"
        Me.Text7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text7.SizeF = New System.Drawing.SizeF(235.4167!, 15.34722!)
        Me.Text7.Text = "Kommentar"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text26.BorderWidth = 1.0!
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.LocationFloat = New DevExpress.Utils.PointFloat(83.33334!, 47.15278!)
        Me.Text26.Name = "Text26"
        Me.Text26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text26.SizeF = New System.Drawing.SizeF(341.6667!, 15.34722!)
        Me.Text26.Text = "Name des Dokuments"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Line15
        '
        Me.Line15.BackColor = System.Drawing.Color.Transparent
        Me.Line15.BorderColor = System.Drawing.Color.Black
        Me.Line15.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line15.BorderWidth = 1.0!
        Me.Line15.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line15.ForeColor = System.Drawing.Color.Black
        Me.Line15.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line15.LocationFloat = New DevExpress.Utils.PointFloat(478.125!, 42.63889!)
        Me.Line15.Name = "Line15"
        Me.Line15.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line15.SizeF = New System.Drawing.SizeF(2.0!, 20.83333!)
        '
        'Line18
        '
        Me.Line18.BackColor = System.Drawing.Color.Transparent
        Me.Line18.BorderColor = System.Drawing.Color.Black
        Me.Line18.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line18.BorderWidth = 1.0!
        Me.Line18.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line18.ForeColor = System.Drawing.Color.Black
        Me.Line18.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line18.LocationFloat = New DevExpress.Utils.PointFloat(745.4861!, 43.33334!)
        Me.Line18.Name = "Line18"
        Me.Line18.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line18.SizeF = New System.Drawing.SizeF(2.0!, 20.83333!)
        '
        'Line19
        '
        Me.Line19.BackColor = System.Drawing.Color.Transparent
        Me.Line19.BorderColor = System.Drawing.Color.Black
        Me.Line19.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line19.BorderWidth = 1.0!
        Me.Line19.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line19.ForeColor = System.Drawing.Color.Black
        Me.Line19.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line19.LocationFloat = New DevExpress.Utils.PointFloat(780.9722!, 43.33334!)
        Me.Line19.Name = "Line19"
        Me.Line19.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line19.SizeF = New System.Drawing.SizeF(2.0!, 20.83333!)
        '
        'Line20
        '
        Me.Line20.BackColor = System.Drawing.Color.Transparent
        Me.Line20.BorderColor = System.Drawing.Color.Black
        Me.Line20.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line20.BorderWidth = 1.0!
        Me.Line20.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line20.ForeColor = System.Drawing.Color.Black
        Me.Line20.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line20.LocationFloat = New DevExpress.Utils.PointFloat(816.6667!, 43.68056!)
        Me.Line20.Name = "Line20"
        Me.Line20.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line20.SizeF = New System.Drawing.SizeF(2.0!, 20.83333!)
        '
        'Line21
        '
        Me.Line21.BackColor = System.Drawing.Color.Transparent
        Me.Line21.BorderColor = System.Drawing.Color.Black
        Me.Line21.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line21.BorderWidth = 1.0!
        Me.Line21.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line21.ForeColor = System.Drawing.Color.Black
        Me.Line21.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line21.LocationFloat = New DevExpress.Utils.PointFloat(852.0833!, 43.68056!)
        Me.Line21.Name = "Line21"
        Me.Line21.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line21.SizeF = New System.Drawing.SizeF(2.0!, 20.83333!)
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text6.BorderWidth = 1.0!
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.LocationFloat = New DevExpress.Utils.PointFloat(19.79167!, 47.5!)
        Me.Text6.Name = "Text6"
        Me.Text6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text6.SizeF = New System.Drawing.SizeF(55.20833!, 14.93056!)
        Me.Text6.Text = "Index"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Line37
        '
        Me.Line37.BackColor = System.Drawing.Color.Transparent
        Me.Line37.BorderColor = System.Drawing.Color.Black
        Me.Line37.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Line37.BorderWidth = 1.0!
        Me.Line37.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line37.ForeColor = System.Drawing.Color.Black
        Me.Line37.LocationFloat = New DevExpress.Utils.PointFloat(8.333333!, 63.125!)
        Me.Line37.Name = "Line37"
        Me.Line37.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line37.SizeF = New System.Drawing.SizeF(1105.208!, 2.0!)
        '
        'Line38
        '
        Me.Line38.BackColor = System.Drawing.Color.Transparent
        Me.Line38.BorderColor = System.Drawing.Color.Black
        Me.Line38.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line38.BorderWidth = 1.0!
        Me.Line38.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line38.ForeColor = System.Drawing.Color.Black
        Me.Line38.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line38.LocationFloat = New DevExpress.Utils.PointFloat(8.333333!, 43.33334!)
        Me.Line38.Name = "Line38"
        Me.Line38.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line38.SizeF = New System.Drawing.SizeF(2.0!, 20.83333!)
        '
        'Line39
        '
        Me.Line39.BackColor = System.Drawing.Color.Transparent
        Me.Line39.BorderColor = System.Drawing.Color.Black
        Me.Line39.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line39.BorderWidth = 1.0!
        Me.Line39.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line39.ForeColor = System.Drawing.Color.Black
        Me.Line39.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line39.LocationFloat = New DevExpress.Utils.PointFloat(1112.5!, 43.33334!)
        Me.Line39.Name = "Line39"
        Me.Line39.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line39.SizeF = New System.Drawing.SizeF(2.0!, 19.79167!)
        '
        'Line41
        '
        Me.Line41.BackColor = System.Drawing.Color.Transparent
        Me.Line41.BorderColor = System.Drawing.Color.Black
        Me.Line41.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Line41.BorderWidth = 1.0!
        Me.Line41.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line41.ForeColor = System.Drawing.Color.Black
        Me.Line41.LineWidth = 3.0!
        Me.Line41.LocationFloat = New DevExpress.Utils.PointFloat(8.333333!, 30.83333!)
        Me.Line41.Name = "Line41"
        Me.Line41.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line41.SizeF = New System.Drawing.SizeF(1104.167!, 2.0!)
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text19.BorderWidth = 1.0!
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.LocationFloat = New DevExpress.Utils.PointFloat(435.4167!, 47.5!)
        Me.Text19.Name = "Text19"
        Me.Text19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text19.SizeF = New System.Drawing.SizeF(43.75!, 15.34722!)
        Me.Text19.Text = "Art"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Line43
        '
        Me.Line43.BackColor = System.Drawing.Color.Transparent
        Me.Line43.BorderColor = System.Drawing.Color.Black
        Me.Line43.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line43.BorderWidth = 1.0!
        Me.Line43.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line43.ForeColor = System.Drawing.Color.Black
        Me.Line43.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line43.LocationFloat = New DevExpress.Utils.PointFloat(437.5!, 43.68056!)
        Me.Line43.Name = "Line43"
        Me.Line43.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line43.SizeF = New System.Drawing.SizeF(2.0!, 19.79167!)
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Text1.BorderWidth = 1.0!
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.LocationFloat = New DevExpress.Utils.PointFloat(76.31944!, 42.91666!)
        Me.Text1.Name = "Text1"
        Me.Text1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text1.SizeF = New System.Drawing.SizeF(25.0!, 21.04167!)
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text14.BorderWidth = 1.0!
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Underline)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.LocationFloat = New DevExpress.Utils.PointFloat(16.66667!, 13.54167!)
        Me.Text14.Name = "Text14"
        Me.Text14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text14.SizeF = New System.Drawing.SizeF(56.94444!, 16.59722!)
        Me.Text14.Text = "Mandant"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text15.BorderWidth = 1.0!
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Underline)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.LocationFloat = New DevExpress.Utils.PointFloat(16.73611!, 41.66667!)
        Me.Text15.Name = "Text15"
        Me.Text15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text15.SizeF = New System.Drawing.SizeF(56.94444!, 16.59722!)
        Me.Text15.Text = "Auftrag"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text16.BorderWidth = 1.0!
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Underline)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.LocationFloat = New DevExpress.Utils.PointFloat(15.83333!, 71.45834!)
        Me.Text16.Name = "Text16"
        Me.Text16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text16.SizeF = New System.Drawing.SizeF(99.93056!, 16.59722!)
        Me.Text16.Text = "Report"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.BorderColor = System.Drawing.Color.Black
        Me.Line1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Line1.BorderWidth = 1.0!
        Me.Line1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line1.ForeColor = System.Drawing.Color.Black
        Me.Line1.LocationFloat = New DevExpress.Utils.PointFloat(9.375!, 35.48611!)
        Me.Line1.Name = "Line1"
        Me.Line1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line1.SizeF = New System.Drawing.SizeF(1104.167!, 2.0!)
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.BorderColor = System.Drawing.Color.Black
        Me.Line2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Line2.BorderWidth = 1.0!
        Me.Line2.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line2.ForeColor = System.Drawing.Color.Black
        Me.Line2.LocationFloat = New DevExpress.Utils.PointFloat(9.375!, 63.33333!)
        Me.Line2.Name = "Line2"
        Me.Line2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line2.SizeF = New System.Drawing.SizeF(1104.167!, 2.0!)
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Transparent
        Me.Line3.BorderColor = System.Drawing.Color.Black
        Me.Line3.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line3.BorderWidth = 1.0!
        Me.Line3.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line3.ForeColor = System.Drawing.Color.Black
        Me.Line3.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line3.LocationFloat = New DevExpress.Utils.PointFloat(126.5278!, 4.097222!)
        Me.Line3.Name = "Line3"
        Me.Line3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line3.SizeF = New System.Drawing.SizeF(2.0!, 90.90278!)
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text17.BorderWidth = 1.0!
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.LocationFloat = New DevExpress.Utils.PointFloat(141.6667!, 68.75!)
        Me.Text17.Name = "Text17"
        Me.Text17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text17.SizeF = New System.Drawing.SizeF(591.6667!, 20.83333!)
        Me.Text17.Text = "Arbeitshilfen bearbeitet"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.Transparent
        Me.Line4.BorderColor = System.Drawing.Color.Black
        Me.Line4.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line4.BorderWidth = 1.0!
        Me.Line4.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line4.ForeColor = System.Drawing.Color.Black
        Me.Line4.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line4.LocationFloat = New DevExpress.Utils.PointFloat(816.1111!, 3.75!)
        Me.Line4.Name = "Line4"
        Me.Line4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line4.SizeF = New System.Drawing.SizeF(2.0!, 91.04166!)
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.Transparent
        Me.Line5.BorderColor = System.Drawing.Color.Black
        Me.Line5.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.Line5.BorderWidth = 1.0!
        Me.Line5.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line5.ForeColor = System.Drawing.Color.Black
        Me.Line5.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.Line5.LocationFloat = New DevExpress.Utils.PointFloat(961.875!, 3.75!)
        Me.Line5.Name = "Line5"
        Me.Line5.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line5.SizeF = New System.Drawing.SizeF(2.0!, 91.04166!)
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text18.BorderWidth = 1.0!
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Underline)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.LocationFloat = New DevExpress.Utils.PointFloat(827.2917!, 7.916667!)
        Me.Text18.Name = "Text18"
        Me.Text18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text18.SizeF = New System.Drawing.SizeF(95.0!, 25.41667!)
        Me.Text18.Text = "Erstellt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "von / am"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'AbschlussJahr1
        '
        Me.AbschlussJahr1.BackColor = System.Drawing.Color.Transparent
        Me.AbschlussJahr1.BorderColor = System.Drawing.Color.Black
        Me.AbschlussJahr1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.AbschlussJahr1.BorderWidth = 1.0!
        Me.AbschlussJahr1.CanGrow = False
        Me.AbschlussJahr1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[AbschlussJahr]")})
        Me.AbschlussJahr1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.AbschlussJahr1.ForeColor = System.Drawing.Color.Black
        Me.AbschlussJahr1.LocationFloat = New DevExpress.Utils.PointFloat(141.6667!, 41.66667!)
        Me.AbschlussJahr1.Name = "AbschlussJahr1"
        Me.AbschlussJahr1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.AbschlussJahr1.SizeF = New System.Drawing.SizeF(177.3611!, 15.34722!)
        Me.AbschlussJahr1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Name1
        '
        Me.Name1.BackColor = System.Drawing.Color.Transparent
        Me.Name1.BorderColor = System.Drawing.Color.Black
        Me.Name1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Name1.BorderWidth = 1.0!
        Me.Name1.CanGrow = False
        Me.Name1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Name]")})
        Me.Name1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Name1.ForeColor = System.Drawing.Color.Black
        Me.Name1.LocationFloat = New DevExpress.Utils.PointFloat(141.6667!, 11.45833!)
        Me.Name1.Name = "Name1"
        Me.Name1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Name1.SizeF = New System.Drawing.SizeF(666.6667!, 15.34722!)
        Me.Name1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Heute_1
        '
        Me.Heute_1.BackColor = System.Drawing.Color.Transparent
        Me.Heute_1.BorderColor = System.Drawing.Color.Black
        Me.Heute_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Heute_1.BorderWidth = 1.0!
        Me.Heute_1.CanGrow = False
        Me.Heute_1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Now()")})
        Me.Heute_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Heute_1.ForeColor = System.Drawing.Color.Black
        Me.Heute_1.LocationFloat = New DevExpress.Utils.PointFloat(971.8751!, 21.875!)
        Me.Heute_1.Name = "Heute_1"
        Me.Heute_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Heute_1.SizeF = New System.Drawing.SizeF(135.4167!, 11.45833!)
        Me.Heute_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ErstelltVon2
        '
        Me.ErstelltVon2.BackColor = System.Drawing.Color.Transparent
        Me.ErstelltVon2.BorderColor = System.Drawing.Color.Black
        Me.ErstelltVon2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ErstelltVon2.BorderWidth = 1.0!
        Me.ErstelltVon2.CanGrow = False
        Me.ErstelltVon2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?ErstelltVon")})
        Me.ErstelltVon2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ErstelltVon2.ForeColor = System.Drawing.Color.Black
        Me.ErstelltVon2.LocationFloat = New DevExpress.Utils.PointFloat(971.875!, 8.333333!)
        Me.ErstelltVon2.Name = "ErstelltVon2"
        Me.ErstelltVon2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ErstelltVon2.SizeF = New System.Drawing.SizeF(135.4167!, 15.34722!)
        Me.ErstelltVon2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Line12
        '
        Me.Line12.BackColor = System.Drawing.Color.Transparent
        Me.Line12.BorderColor = System.Drawing.Color.Black
        Me.Line12.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Line12.BorderWidth = 1.0!
        Me.Line12.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Line12.ForeColor = System.Drawing.Color.Black
        Me.Line12.LocationFloat = New DevExpress.Utils.PointFloat(6.25!, 0.0!)
        Me.Line12.Name = "Line12"
        Me.Line12.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Line12.SizeF = New System.Drawing.SizeF(1108.333!, 2.0!)
        '
        'SeiteNvonM1
        '
        Me.SeiteNvonM1.BackColor = System.Drawing.Color.Transparent
        Me.SeiteNvonM1.BorderColor = System.Drawing.Color.Black
        Me.SeiteNvonM1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SeiteNvonM1.BorderWidth = 1.0!
        Me.SeiteNvonM1.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.SeiteNvonM1.ForeColor = System.Drawing.Color.Black
        Me.SeiteNvonM1.LocationFloat = New DevExpress.Utils.PointFloat(1027.014!, 4.166667!)
        Me.SeiteNvonM1.Name = "SeiteNvonM1"
        Me.SeiteNvonM1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SeiteNvonM1.SizeF = New System.Drawing.SizeF(80.27778!, 10.27778!)
        Me.SeiteNvonM1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Text12.BorderWidth = 1.0!
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.LocationFloat = New DevExpress.Utils.PointFloat(10.69444!, 5.902778!)
        Me.Text12.Name = "Text12"
        Me.Text12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text12.SizeF = New System.Drawing.SizeF(117.7778!, 19.51389!)
        Me.Text12.Text = "Alle Rechte vorbehalten" & Global.Microsoft.VisualBasic.ChrW(10) & "Synorix · Ralretec · GmbH"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'StandHeute_1
        '
        Me.StandHeute_1.BackColor = System.Drawing.Color.Transparent
        Me.StandHeute_1.BorderColor = System.Drawing.Color.Black
        Me.StandHeute_1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.StandHeute_1.BorderWidth = 1.0!
        Me.StandHeute_1.CanGrow = False
        Me.StandHeute_1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[StandHeute]")})
        Me.StandHeute_1.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.StandHeute_1.ForeColor = System.Drawing.Color.Black
        Me.StandHeute_1.LocationFloat = New DevExpress.Utils.PointFloat(1038.264!, 16.66667!)
        Me.StandHeute_1.Name = "StandHeute_1"
        Me.StandHeute_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.StandHeute_1.SizeF = New System.Drawing.SizeF(69.02778!, 16.66667!)
        Me.StandHeute_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        '
        'TELTANORDataSource
        '
        Me.TELTANORDataSource.ConnectionName = "localhost_TELTANOR_Connection"
        MsSqlConnectionParameters1.AuthorizationType = DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.Windows
        MsSqlConnectionParameters1.DatabaseName = "TELTANOR"
        MsSqlConnectionParameters1.ServerName = "(local)\MYQSS2"
        Me.TELTANORDataSource.ConnectionParameters = MsSqlConnectionParameters1
        Me.TELTANORDataSource.Name = "TELTANORDataSource"
        CustomSqlQuery1.Name = "Befehl"
        QueryParameter1.Name = "parID"
        QueryParameter1.Type = GetType(DevExpress.DataAccess.Expression)
        QueryParameter1.Value = New DevExpress.DataAccess.Expression("?parID", GetType(Integer))
        CustomSqlQuery1.Parameters.Add(QueryParameter1)
        CustomSqlQuery1.Sql = resources.GetString("CustomSqlQuery1.Sql")
        Me.TELTANORDataSource.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {CustomSqlQuery1})
        Me.TELTANORDataSource.ResultSchemaSerializable = resources.GetString("TELTANORDataSource.ResultSchemaSerializable")
        '
        'Line16
        '
        Me.Line16.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.Line16.EndBand = Me.GroupHeaderArea1
        Me.Line16.EndPointFloat = New DevExpress.Utils.PointFloat(621.875!, 63.95833!)
        Me.Line16.ForeColor = System.Drawing.Color.Black
        Me.Line16.Name = "Line16"
        Me.Line16.StartBand = Me.GroupHeaderArea1
        Me.Line16.StartPointFloat = New DevExpress.Utils.PointFloat(621.875!, 43.68058!)
        Me.Line16.WidthF = 1.388916!
        '
        'Box3
        '
        Me.Box3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.Box3.BorderWidth = 1.0!
        Me.Box3.EndBand = Me.ReportHeaderArea1
        Me.Box3.EndPointFloat = New DevExpress.Utils.PointFloat(8.958333!, 95.0!)
        Me.Box3.Name = "Box3"
        Me.Box3.StartBand = Me.ReportHeaderArea1
        Me.Box3.StartPointFloat = New DevExpress.Utils.PointFloat(8.958333!, 3.958333!)
        Me.Box3.WidthF = 1104.444!
        '
        'ErstelltVon
        '
        Me.ErstelltVon.Description = "ErstelltVon eingeben:"
        Me.ErstelltVon.Name = "ErstelltVon"
        Me.ErstelltVon.Visible = False
        '
        'Indexbreite
        '
        Me.Indexbreite.Description = "Indexbreite eingeben:"
        Me.Indexbreite.Name = "Indexbreite"
        Me.Indexbreite.Type = GetType(Double)
        Me.Indexbreite.ValueInfo = "0"
        Me.Indexbreite.Visible = False
        '
        'parID
        '
        Me.parID.Description = "Parameter1"
        Me.parID.Name = "parID"
        Me.parID.Type = GetType(Integer)
        Me.parID.ValueInfo = "0"
        '
        'XrLine1
        '
        Me.XrLine1.BackColor = System.Drawing.Color.Transparent
        Me.XrLine1.BorderColor = System.Drawing.Color.Black
        Me.XrLine1.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLine1.BorderWidth = 1.0!
        Me.XrLine1.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.XrLine1.ForeColor = System.Drawing.Color.Black
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(8.333374!, 41.68056!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.XrLine1.SizeF = New System.Drawing.SizeF(1105.208!, 2.0!)
        '
        'XtraReportAHListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailArea1, Me.GroupHeaderArea1, Me.GroupFooterArea1, Me.ReportHeaderArea1, Me.PageHeaderArea1, Me.ReportFooterArea1, Me.PageFooterArea1})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.TELTANORDataSource})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.Line16, Me.Box3})
        Me.DataMember = "Befehl"
        Me.DataSource = Me.TELTANORDataSource
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(21, 24, 24, 27)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.ErstelltVon, Me.Indexbreite, Me.parID})
        Me.Version = "20.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailArea1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Dateiname1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents letzteAenderung1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Erstelltvon1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Kommentar1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Freigabe_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Durchgesehen_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents QS_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Kästchen_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Kästchen_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Kästchen_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line8 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line11 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line22 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line23 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line26 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line27 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line28 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line29 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line33 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Art1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line44 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderArea1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupNameModul1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line15 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line18 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line19 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line20 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line21 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line37 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line38 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line39 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line41 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line43 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterArea1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents ReportHeaderArea1 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line5 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AbschlussJahr1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Name1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Heute_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ErstelltVon2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderArea1 As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents ReportFooterArea1 As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooterArea1 As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Line12 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents SeiteNvonM1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StandHeute_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TELTANORDataSource As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents Line16 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents ErstelltVon As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Indexbreite As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents parID As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
End Class
