Option Explicit On

Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System
Imports System.ComponentModel

''' <summary>
''' Wraps the Jap28 report for Crystal Reports caching: CreateReport supplies each instance, and the
''' properties give fixed caching answers that ignore any assignment.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedJap28
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' The request argument goes unused, so the result is Nothing for every request, never a
    ''' request-specific key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As [String] Implements ICachedReport.GetCustomizedCacheKey

        Dim key As [String] = Nothing

        Return key

    End Function


    ''' <summary>
    ''' Each call creates a separate Jap28 and copies this component's Site onto it, which is
    ''' Nothing while the component is unsited.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport

        Dim report As ReportDocument = New Jap28()

        report.Site = Site

        Return report

    End Function

    ''' <summary>
    ''' Always True; the setter drops whatever is assigned, so only a subclass override changes it.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
            'Do nothing

        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            'Do nothing

        End Set

    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing

        End Set
    End Property


End Class
