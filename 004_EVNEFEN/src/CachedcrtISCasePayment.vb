Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

' This class allows you to specify default properties with which to
' initialize the report.

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedcrtISCasePayment
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ' Provides the properties with their Default Values

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' The setters ignore the assigned value, so these properties are fixed.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Each report instance keeps its own database logon information rather than sharing it.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This uses the library's default cache timeout.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ' Provides the report


    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Every call returns a new report placed in the same site as this component.
        Dim rpt As New crtISCasePayment
        rpt.Site = Site
        Return rpt

    End Function

    ' This function is used by the CrystalReportViewer to look
    ' up the cached report if this report is viewed in 
    ' the CrystalReportViewer.

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' The key used is unimportant since the Cache Storage is managed centrally in
        ' the CrystalReportViewer control. The key needs to be generated, however,
        ' based on the parameters used for the report. This makes sure that the 
        ' report retrieved from the cache uses the same parameters as the current 
        ' report. The default value returned by base class uses the URL with all 
        ' the parameters, so this key is always unique depending on the current
        ' report parameters. If reports do not use parameters, then the default 
        ' implementation will also work.
        Return Nothing

    End Function
End Class
