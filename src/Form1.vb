' Builds a report from a stored layout, binds it to a SQL Server query, fills its header
' parameters and optional logo, and then opens it in the ribbon report designer. Everything runs
' inside the form's constructor. CreateReport must run before Kopfdatenfüllen, because the
' parameters being filled come from the loaded layout. The designer dialog is modal, so the
' disposal steps that follow run only after the user closes it.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports DevExpress.DataAccess.Sql
Imports DevExpress.XtraReports.ConditionsDesigner
Imports System.Drawing
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraPrinting
Imports System.IO
Imports DevExpress.DataAccess.ConnectionParameters

Public Class Form1

	Sub New()
		MyBase.New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		Dim _Report As New XtraReport
		' CreateReport loads the layout and attaches the data source, so the report's parameters
		' and bands exist before Kopfdatenfüllen looks them up by name.
		_Report = CreateReport()

		' Kopfdatenfüllen uses this object's LogoID to pick the logo file.
		Dim Ah2821 As New Arbeitspapier("92321", frmStart.angemeldeterBenutzer)

		Kopfdatenfüllen(_Report, Ah2821)

		Dim DesignTool As New DevExpress.XtraReports.UI.ReportDesignTool(_Report)
		' The modal dialog blocks here, so the constructor does not return until the designer
		' window is closed.
		DesignTool.ShowRibbonDesignerDialog()

		' Release the designer, the report, its logo images and its data source once the dialog is closed.
		Dim reportDataSource As IDisposable = TryCast(_Report.DataSource, IDisposable)
		' Bands returns Nothing when the layout has no top margin band, which the check below
		' handles.
		Dim topMargin As Band = _Report.Bands(BandKind.TopMargin)
		If topMargin IsNot Nothing Then
			For Each ctrl As XRControl In topMargin.Controls
				Dim pic As XRPictureBox = TryCast(ctrl, XRPictureBox)
				' Images loaded with Image.FromFile keep their file open until they are disposed.
				If pic IsNot Nothing AndAlso pic.Image IsNot Nothing Then pic.Image.Dispose()
			Next
		End If
		DesignTool.Dispose()
		_Report.Dispose()
		If reportDataSource IsNot Nothing Then reportDataSource.Dispose()
	End Sub

	''' <summary>
	''' Fills the header parameters. The client and company values come from the signed-in user's
	''' last Mandant, and the remaining values are fixed texts; several of them put a name and a
	''' date on two lines.
	''' </summary>
	Private Sub Kopfdatenfüllen(ByRef report As XtraReport, myah As Arbeitspapier)
		Dim AuftraggeberParam As Parameter = report.Parameters("TELTANORAuftrag")
		AuftraggeberParam.Value = frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag
		AuftraggeberParam.Description = ""

		Dim ErstelltParam As Parameter = report.Parameters("TELTANORErstellt")
		ErstelltParam.Value = "MusterE" & vbNewLine & "06.06.1975"
		ErstelltParam.Description = ""

		Dim GesehenParam As Parameter = report.Parameters("QSSgesehen")
		GesehenParam.Value = "MusterG" & vbNewLine & "06.06.1975"
		GesehenParam.Description = ""

		Dim LogoParam As Parameter = report.Parameters("TELTANORLogo")
		LogoParam.Value = "MusterLogo" & vbNewLine & "06.06.1975"
		LogoParam.Description = ""

		Dim MandantParam As Parameter = report.Parameters("TELTANORMandant")
		MandantParam.Value = frmStart.angemeldeterBenutzer.lastMandant.Name
		MandantParam.Description = ""

		Dim SicherungParam As Parameter = report.Parameters("TELTANORSicherung")
		SicherungParam.Value = "Mst"

		Dim ReferenzParam As Parameter = report.Parameters("TELTANORReferenz")
		ReferenzParam.Value = "2.8.2.12"


		Dim BetreffParam As Parameter = report.Parameters("TELTANORBetreff")
		BetreffParam.Value = "Ich habe die Haare schön."

		' The logo path is the logo folder, a backslash, the LogoID and ".jpg", so LogoID 7 gives
		' "...\7.jpg". If that file is missing, no logo is added and no error occurs.
		If File.Exists(QSSUSERpathLogo & "\" & myah.LogoID.ToString & ".jpg") Then
			Dim myLogo As New XRPictureBox
			myLogo.Image = Image.FromFile(QSSUSERpathLogo & "\" & myah.LogoID.ToString & ".jpg")
			' AutoSize makes the picture box take the size of the loaded image.
			myLogo.Sizing = ImageSizeMode.AutoSize
			report.Bands(BandKind.TopMargin).Controls.Add(myLogo)
		End If

	End Sub

	Private Function CreateReport() As XtraReport
		' Create a report.
		Dim report As XtraReport = New XtraReport()
		' The layout file is read from the Reports folder under the application's startup
		' directory.
		report.LoadLayoutFromXml(Application.StartupPath & "\Reports\" & "Report2821.repx")
		' Assigning after the layout is loaded means this data source replaces whatever source the
		' layout held.
		report.DataSource = BindToData()
		Return report
	End Function

	''' <summary>
	''' Connects to a named SQL Server instance on the local machine using SQL Server
	''' authentication, with one custom query.
	''' </summary>
	Private Function BindToData() As SqlDataSource
		Dim ConnectionParameter As New MsSqlConnectionParameters()
		ConnectionParameter.ServerName = "(local)\MYQSS2"
		ConnectionParameter.DatabaseName = "TELTANOR"
		ConnectionParameter.UserName = "sa"
		ConnectionParameter.Password = "<password>"
		ConnectionParameter.AuthorizationType = MsSqlAuthorizationType.SqlServer

		' Connect to a Microsoft SQL Server database.
		Dim dataSource As SqlDataSource = New SqlDataSource(ConnectionParameter)
		' Create a SQL query.
		Dim query As CustomSqlQuery = New CustomSqlQuery()
		query.Name = "customQuery"
		' The mode and the year are fixed in the query text, so the report always shows the same
		' slice of the Baum table.
		query.Sql = "SELECT * FROM Baum where Modus='BILMOG_JAP' and jahr = 2024"
		dataSource.Queries.Add(query)
		' Rebuilding the result schema contacts the database so that the query's fields are known
		' to the designer; the server must therefore be reachable at this point.
		dataSource.RebuildResultSchema()
		Return dataSource
	End Function

End Class
