''' <summary>
''' Lets a report source cache crtVisitors. All its settings are fixed, and every setter discards
''' the value it is given.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrtVisitors
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New
    End Sub

#Region " ICachedReport Methods "

    ''' <summary>
    ''' Indicates if the report should be cached.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always True, so callers cannot turn caching off through this property.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Indicates the time limit for the validity of the cached report.
    ''' After this duration the cached copy will become invalid and the report
    ''' will be run again.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Always the library's default timeout, whatever is assigned.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Indicates if the ReportSource should do database logon.
    ''' Leave this value to be false if your application passes in
    ''' a dataset to the report at runtime.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Always False, so the report source does no database logon of its own.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Creates an instance of the ReportDocument object of the cached report.
    ''' This method is called only when the CachedReportObject is being created
    ''' and when the cached (ROS) instance is out of date.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rptDoc As crtVisitors = New crtVisitors()
        ' Gives the new report this component's Site, so it sits in the same container.
        rptDoc.Site = Me.Site
        Return rptDoc
    End Function

    ''' <summary>
    ''' With no custom key, requests for this report share one cache entry, whatever their
    ''' parameters.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        'The default (null) implementation returns the rpt filename as the cache key.
        'Users can add custom code here to generate their own cache keys.
        Return Nothing
    End Function
#End Region
End Class
