Option Strict Off
Option Explicit On

'''<summary>
'''Represents a class that stores report data in cache.
'''</summary>
<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrtSelectedList
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Indicates if the report object can be cached.
    ''' </summary>
    Public overridable property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            ' Assignment always throws, so overriding the getter is the only way to change
            ' cacheability.
            throw new NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' Indicates if the pages will be shared across different users.
    ''' If set to true, these pages will be shared but the logon information won’t be checked.
    ''' </summary>
    Public overridable property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' With false, cached pages are kept per user logon; per the summary above, true would
            ' share them without checking logon information.
            Return false
        End Get
        Set
            ' Assigning always throws, so pages stay unshared unless this getter is overridden or
            ' edited.
            throw new NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' Sets the length of time in seconds before the report is refreshed in the cache.
    ''' </summary>
    Public overridable property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The timeout is whatever the library's default constant holds.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            throw new NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' Creates an instance of the strongly typed report object to cache. 
    ''' </summary>
    Public overridable function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call builds a new report object, and nothing is held between calls.
        Dim rpt As New crtSelectedList
        ' Copies this component's site onto the new report so both share one container; an unsited
        ' wrapper leaves the report's site Nothing.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Returns a unique string that represents this instance of the report object.
    ''' </summary>
    ''' <param name="request">Represents the report source request including report parameters, logon info etc that is used to identify a cached instance of the report.
    ''' </param>
    Public overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default is to return Nothing.  Returning Nothing means
        ' you depend solely on the Report Job Handle to identify a
        ' cached instance of a report.  
        ' If you want to utilize a Smart Report Job Handling key,
        ' change the code below to return that string value.
        Return Nothing
    End Function

End Class
