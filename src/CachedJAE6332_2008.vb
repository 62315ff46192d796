' Exposes the JAE6332_2008 report to the Crystal Reports caching layer as a cacheable report
' source. The caching layer reads the fixed policy properties, calls CreateReport to build a fresh
' report object, and asks GetCustomizedCacheKey for a key. Every setter discards its value, so
' only a subclass overriding these members can change the policy.
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedJAE6332_2008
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
            Return false
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The timeout comes from CachedReportConstants.DEFAULT_TIMEOUT, so changing that
            ' constant changes all four cached wrappers at once.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As JAE6332_2008 = New JAE6332_2008()
        ' Gives the new report this component's Site, so it sees the same container services as
        ' its wrapper.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing supplies no custom key and leaves the choice of key to the caching
        ' layer.
        Dim key As String = Nothing
        Return key
    End Function
End Class
