Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Drawing

''' <summary>
''' Lets Crystal Reports cache crtMarkAbsences. Every setting below is fixed because each setter
''' ignores its value.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrtMarkAbsences
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    ''' <summary>
    ''' Builds a new crtMarkAbsences on every call and gives it the same Site as this component.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As crtMarkAbsences

        rpt = New crtMarkAbsences
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' The key never depends on the request, so this method never tells apart requests for
    ''' different variants of the report.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        '
        ' The key returned is used exclusively on the server side
        ' as a caching key.
        '
        ' Simplest is to return nothing but you can write any function
        ' which returns a unique key for each variant of the report
        ' you would like to cache.
        '
        Dim Key As String
        ' To improve performance, always return nothing unless
        ' you have a very good reason not to.
        Key = Nothing
        Return Key
    End Function

    ''' <summary>
    ''' Always True. Assigning False has no effect, so the report cannot be made uncacheable through
    ''' this property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            '
            ' Must return true or false.   If true, report is cached.
            ' The server automatically handles expiring old reports
            ' based on the cache expiration or the schedule, if any.
            '
            ' If you implement this as returning a user-settable property,
            ' the default value should be false.
            '
            Return True
        End Get
        Set(ByVal Value As Boolean)
            '
            ' no-op.   Do not allow changing cacheable after
            ' CreateReport or GetCustomizedCachedKey is called.
            '
        End Set
    End Property

    ''' <summary>
    ''' Always False, so database logon information is not shared. Assignments are ignored.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            '
            ' If your report does not contain database logon information,
            ' or if all the tables use the same logon information
            ' you can set this property to True.
            '
            ' If you implement this as returning a user-settable property,
            ' the default value must be False.
            '
            Return False
        End Get
        Set(ByVal Value As Boolean)
            '
            ' no-op.   Do not allow changing ShareDBLogonInfo after
            ' CreateReport or GetCustomizedCachedKey is called.
            '
        End Set
    End Property

    ''' <summary>
    ''' Always the library default timeout. A TimeSpan assigned here is discarded.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            '
            ' Specifies how long a report is held before it expires.
            ' The server automatically handles expiring old reports
            ' based on the cache expiration or the schedule, if any.
            '
            ' The system default is specified
            ' by the MinutesToCache config value (default 1 day).
            '
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            '
            ' no-op.   Do not allow changing CacheTimeout after
            ' GetCustomizedCachedKey or CreateReport is called.
            '
        End Set
    End Property

End Class
