' Wraps the crtDailyFeesByYearWeek report as an ICachedReport component, the week-range
' counterpart of the date-range wrapper. CreateReport returns a new report on each call, and the
' getters return constants: the report is cacheable, does not share database logon information,
' and uses CachedReportConstants.DEFAULT_TIMEOUT.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine


<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")>
Public Class CachedcrtDailyFeesByYearWeek

    Inherits Component

    Implements ICachedReport

    'Default Constructor 
    Public Sub New()

    End Sub

    'Methods 

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport

        Dim rpt As crtDailyFeesByYearWeek = New crtDailyFeesByYearWeek
        ' Copying Site ties the report to the container that hosts this component.
        rpt.Site = Me.Site
        Return rpt
    End Function


    Overridable Public Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable

        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set

    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout is read from the shared constant on each Get, so changing
            ' DEFAULT_TIMEOUT changes both report wrappers.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)

        End Set
    End Property
End Class
