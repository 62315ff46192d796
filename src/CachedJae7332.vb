' Makes the JAE7332 report available to the Crystal Reports cache through ICachedReport. The
' caching layer queries the constant policy properties and calls CreateReport whenever it needs an
' instance. It then uses the key from GetCustomizedCacheKey, which here contributes nothing.
' Setters are empty, so the behaviour stays fixed unless a subclass overrides these overridable
' members.
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedJAE7332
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
            ' Shares CachedReportConstants.DEFAULT_TIMEOUT with the other cached wrappers, so no
            ' report here has its own timeout.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As JAE7332 = New JAE7332()
        ' Hands the wrapper's Site to the report so both live in the same container.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' No custom key is produced, so the caching layer's own key decides cache hits.
        Dim key As String = Nothing
        Return key
    End Function
End Class
