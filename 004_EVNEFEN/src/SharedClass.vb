' Supplies two Crystal Reports cache components, each tied to one report type, that the
' report-source caching layer calls to create report documents. Both answer the ICachedReport
' contract with fixed settings: cacheable, no shared database logon, the library's default timeout
' and no customized cache key. CreateReport hands back a fresh report instance on every call.
Imports System.Math
Imports VALLANOR.CCS.Client
Imports DordaNia.Services
Imports Microsoft.Extensions.Logging
Imports Serilog
Imports DordaNia.Logging


<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedcrtBookingsWithGuardian
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' No customized key is produced, so the request context plays no part in how entries for
        ' this report are keyed.
        Return Nothing

    End Function

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
    Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        ' A new report is built on each call and given this component's Site, so the report shares
        ' the component's container when one is hosted.
        Dim rpt As New crtBookingsWithGuardian() With {.Site = Me.Site}
        Return rpt

    End Function

    Public Overridable Property IsCacheable() As Boolean _
    Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' The getter is constant and the setter discards its value, so assigning IsCacheable
            ' has no effect.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean _
    Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed False with an ignored setter, so database logon information is never offered
            ' for sharing by this component.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan _
    Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The timeout always comes from the library's default constant, and the empty setter
            ' means callers cannot change it.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property
End Class
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedcrtBookings
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
    Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Return Nothing

    End Function

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
    Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        ' The same pattern as the guardian variant, but it builds crtBookings, and each call
        ' yields a separate instance.
        Dim rpt As New crtBookings() With {.Site = Me.Site}
        Return rpt

    End Function

    Public Overridable Property IsCacheable() As Boolean _
    Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean _
    Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan _
    Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' As above, the setters in this class ignore assigned values, so every setting stays
            ' fixed.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property
End Class
