' Gives the report cache a way to build the crtCCSEndOfWeekReportSmall report, and reports fixed
' cache settings: it is cacheable, does not share database logon details and uses the default
' timeout. Each CreateReport call builds a new report that shares this component's Site.
' GetCustomizedCacheKey returns Nothing, so the cache uses the resource path as its key.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtCCSEndOfWeekReportSmall
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The setters are empty, so any value assigned here is discarded and the getters keep
            ' returning their fixed values.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New crtCCSEndOfWeekReportSmall()
        ' Passing the Site on places the new report in the same container as this component.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) _
    As String Implements ICachedReport.GetCustomizedCacheKey
        'The key will be used to check cache (ASP.NET) for a previously 
        'Cached version of this report
        'Return Nothing (default behavior) to key off the resource path from the context
        Return Nothing
    End Function

End Class
