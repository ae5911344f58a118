' Wraps the crtChildGuardianList report as a designer component that a report cache can use,
' through the ICachedReport interface. A caller gets a fresh report document from CreateReport,
' and the cache reads its settings from the properties. Those settings are fixed: each getter
' returns a constant, and each setter discards the assigned value.
Imports System.ComponentModel
Imports JWT
Imports JWT.Algorithms
Imports JWT.Serializers
Imports DordaNia.Reports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedcrtChildGuardianList
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Each call builds a new report instance and gives it this component's Site, so the report
        ' shares the component's design-time container.
        Return New crtChildGuardianList With {
            .Site = Site
        }
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default caching logic
        ' This can be modified to your needs, by returning your own unique
        ' string based on the report source request information
        Return Nothing
    End Function

    ''' <summary>
    ''' Assigning False has no effect, so the report always stays cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' The timeout cannot be changed per instance, because the setter ignores its value.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' do nothing
        End Set
    End Property

End Class
