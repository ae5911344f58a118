Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtFamilyDetailsReport
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' These setters are empty, so assigning any of these properties is ignored and the getters
    ''' always return the fixed values.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
            '---do nothing---
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            '---do nothing---
        End Set
    End Property

    ''' <summary>
    ''' Cached entries of this report expire after the shared default timeout.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            '---do nothing---
        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new report instance, which gets this component's Site and so sits in the
    ''' same container.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As crtFamilyDetailsReport = New crtFamilyDetailsReport()
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        'The key is used as the prefix of the cache entries associated
        'with this report.
        'The default is Nothing where the ReportName property value is used as the prefix
        Dim key As String = Nothing
        Return key
    End Function

End Class
