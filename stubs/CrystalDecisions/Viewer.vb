' Stand-in for Crystal Reports (a host), CrystalDecisions.Windows.Forms: the viewer shows the report's text
' (name, parameters, data rows) in a read-only box; no layout is rendered.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Control

        Private ReadOnly _anzeige As New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = System.Windows.Forms.ScrollBars.Both, .Dock = System.Windows.Forms.DockStyle.Fill}
        Private _quelle As Object
        Public Property ActiveViewIndex As Integer
        Public Property BorderStyle As System.Windows.Forms.BorderStyle
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True

        Public Sub New()
            Controls.Add(_anzeige)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _quelle
            End Get
            Set(value As Object)
                _quelle = value
                Dim rpt = TryCast(value, ReportDocument)
                ' Shows plain text only; BorderStyle and the Show*Button properties are stored but
                ' change nothing here.
                _anzeige.Text = If(rpt Is Nothing, Convert.ToString(value), rpt.Berichtstext().Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
            End Set
        End Property
    End Class

End Namespace
