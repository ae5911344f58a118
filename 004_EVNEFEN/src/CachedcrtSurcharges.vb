' Wraps the crtSurcharges report in a component that a Crystal Reports cache uses through
' ICachedReport: CreateReport builds the report on demand, and the other members tell the cache
' how to hold it. The cache settings are fixed values and every setter throws, so a subclass
' changes behavior by overriding the Overridable members.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedcrtSurcharges
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

#Region " Custom Methods and Properties "

    ''' <summary>
    ''' Each call builds a fresh crtSurcharges and passes on this component's Site, so the report
    ''' sees the same container services.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport

        Dim rpt As New crtSurcharges
        rpt.Site = Me.Site
        Return rpt

    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        '
        'The default Caching logic is to cache on user Identity and ReportSource
        Return Nothing

    End Function

    ''' <summary>
    ''' Fixed at True; assigning throws NotSupportedException, so override the getter to change it.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'IsCacheable is read-only
            Throw (New NotSupportedException)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            'ShareDBLogonInfo is read-only
            Throw (New NotSupportedException)
        End Set
    End Property

    ''' <summary>
    ''' Reads the shared default from CachedReportConstants on each get rather than storing a
    ''' per-instance value.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            'Return the Default;
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            'CacheTimeOut is read-only
            Throw (New NotSupportedException)
        End Set
    End Property

#End Region

End Class
