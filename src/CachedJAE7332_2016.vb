' Lets the Crystal Reports caching layer use the JAE7332_2016 report as a cacheable source. The
' report is never shared-logon and uses the common default timeout. CreateReport builds a new
' JAE7332_2016 each time the cache needs one. Assignments to the policy properties are silently
' dropped, so callers cannot tune caching per instance.
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedJAE7332_2016
        Inherits Component
        Implements CrystalDecisions.ReportSource.ICachedReport
    
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at false. A value set by a designer or caller is ignored rather than stored.
            Return false
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As JAE7332_2016 = New JAE7332_2016()
        ' Copying Site before returning lets the report resolve services through the same
        ' container as this component.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing means no request-specific key is added. Requests that differ only in context
        ' share whatever key the caching layer builds.
        Dim key As String = Nothing
        Return key
    End Function
End Class
