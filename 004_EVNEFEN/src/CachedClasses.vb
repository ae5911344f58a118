Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Cached report source for crtQuarterlyRoll_QLD. The toolbox icon is the report.bmp resource
''' looked up beside ExportOptions in the Crystal Reports shared assembly. Every member is
''' Overridable, so a subclass can swap the report or the cache settings.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtQuarterlyRoll_QLD
    Inherits Component
    Implements ICachedReport

#Region " Constructor (Public) "

    ''' <summary>
    ''' Only runs the Component constructor, and Site stays Nothing until a container sites this
    ''' component.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub


#End Region

#Region " CreateReport (Public method) "

    ''' <summary>
    ''' Builds a new report on every call and keeps no reference to it, so the caller owns each
    ''' instance returned.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As crtQuarterlyRoll_QLD
        report = New crtQuarterlyRoll_QLD
        ' Passes on this component's Site so the report joins the same container and its
        ' design-time services. When the component is created with New outside a designer, Site is
        ' Nothing and so is the report's.
        report.Site = Site
        Return report
    End Function

#End Region

#Region " Public Cache Management Methods "

    ''' <summary>
    ''' This always returns Nothing and never reads request, so no key is derived from the request
    ''' here.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is used to identify report instances in the report
        ' cache managed by the ReportClientDocument. The key is sent by
        ' the client with each request. Modify this method only if your
        ' application requires a specialized cache key management approach.
        ' If you do modify this method, be sure to modify it in all other
        ' cached report classes in your application as well.
        Return Nothing
    End Function

    ''' <summary>
    ''' The getter always returns True and the setter discards its value, so every instance stays
    ''' cacheable whatever a viewer or designer assigns.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
        End Set
    End Property

    ''' <summary>
    ''' The getter always returns False and the setter discards its value, so each client session
    ''' has to supply its own database logon for this report.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        ' Some cacheable reports are more efficient when the logon
        ' information is shared among all client sessions. However,
        ' in some environments it might cause a security risk.
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Some cacheable reports are more efficient when the logon
            ' information is shared among all client sessions. However,
            ' in some environments it might cause a security risk.
        End Set
    End Property

    ''' <summary>
    ''' The timeout comes from the shared CachedReportConstants.DEFAULT_TIMEOUT, so changing that
    ''' constant changes all six report classes at once. The setter discards its value.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Set how long the report should remain in the server cache.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Set how long the report should remain in the server cache.
        End Set
    End Property

#End Region


End Class

''' <summary>
''' Cached report source for crtQuarterlyRoll_13, with the same fixed settings as the QLD roll.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtQuarterlyRoll_13
    Inherits Component
    Implements ICachedReport

#Region " Constructor (Public) "

    Public Sub New()
        MyBase.New
    End Sub


#End Region

#Region " CreateReport (Public method) "

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As crtQuarterlyRoll_13
        report = New crtQuarterlyRoll_13
        ' Site is copied for the same reason as in the QLD roll, and it is Nothing when the
        ' component is unsited.
        report.Site = Site
        Return report
    End Function

#End Region

#Region " Public Cache Management Methods "

    ''' <summary>
    ''' Returns Nothing and ignores request, the same as in every other class in this file.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is used to identify report instances in the report
        ' cache managed by the ReportClientDocument. The key is sent by
        ' the client with each request. Modify this method only if your
        ' application requires a specialized cache key management approach.
        ' If you do modify this method, be sure to modify it in all other
        ' cached report classes in your application as well.
        Return Nothing
    End Function

    ''' <summary>
    ''' Always True, and assigned values are discarded.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
        End Set
    End Property

    ''' <summary>
    ''' Always False, so logon is never shared across sessions.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        ' Some cacheable reports are more efficient when the logon
        ' information is shared among all client sessions. However,
        ' in some environments it might cause a security risk.
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Some cacheable reports are more efficient when the logon
            ' information is shared among all client sessions. However,
            ' in some environments it might cause a security risk.
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Set how long the report should remain in the server cache.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Set how long the report should remain in the server cache.
        End Set
    End Property

#End Region


End Class

''' <summary>
''' Cached report source for crtQuarterlyRoll_10, with the same fixed settings as the other
''' quarterly rolls.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtQuarterlyRoll_10
    Inherits Component
    Implements ICachedReport

#Region " Constructor (Public) "

    Public Sub New()
        MyBase.New
    End Sub


#End Region

#Region " CreateReport (Public method) "

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As crtQuarterlyRoll_10
        report = New crtQuarterlyRoll_10
        ' Site is copied for the same reason as in the QLD roll, and it is Nothing when the
        ' component is unsited.
        report.Site = Site
        Return report
    End Function

#End Region

#Region " Public Cache Management Methods "

    ''' <summary>
    ''' Returns Nothing and ignores request, the same as in every other class in this file.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is used to identify report instances in the report
        ' cache managed by the ReportClientDocument. The key is sent by
        ' the client with each request. Modify this method only if your
        ' application requires a specialized cache key management approach.
        ' If you do modify this method, be sure to modify it in all other
        ' cached report classes in your application as well.
        Return Nothing
    End Function

    ''' <summary>
    ''' Always True, and assigned values are discarded.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
        End Set
    End Property

    ''' <summary>
    ''' Always False, so logon is never shared across sessions.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        ' Some cacheable reports are more efficient when the logon
        ' information is shared among all client sessions. However,
        ' in some environments it might cause a security risk.
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Some cacheable reports are more efficient when the logon
            ' information is shared among all client sessions. However,
            ' in some environments it might cause a security risk.
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Set how long the report should remain in the server cache.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Set how long the report should remain in the server cache.
        End Set
    End Property

#End Region


End Class

''' <summary>
''' Cached report source for the landscape layout crtTeachersRollLandscape. It is kept separate from
''' CachedcrtTeachersRoll so each layout gets its own report type.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtTeachersRollLandscape
    Inherits Component
    Implements ICachedReport

#Region " Constructor (Public) "

    Public Sub New()
        MyBase.New
    End Sub


#End Region

#Region " CreateReport (Public method) "

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As crtTeachersRollLandscape
        report = New crtTeachersRollLandscape
        ' Site is copied for the same reason as in the QLD roll, and it is Nothing when the
        ' component is unsited.
        report.Site = Site
        Return report
    End Function

#End Region

#Region " Public Cache Management Methods "

    ''' <summary>
    ''' Returns Nothing and ignores request, the same as in every other class in this file.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is used to identify report instances in the report
        ' cache managed by the ReportClientDocument. The key is sent by
        ' the client with each request. Modify this method only if your
        ' application requires a specialized cache key management approach.
        ' If you do modify this method, be sure to modify it in all other
        ' cached report classes in your application as well.
        Return Nothing
    End Function

    ''' <summary>
    ''' Always True, and assigned values are discarded.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
        End Set
    End Property

    ''' <summary>
    ''' Always False, so logon is never shared across sessions.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        ' Some cacheable reports are more efficient when the logon
        ' information is shared among all client sessions. However,
        ' in some environments it might cause a security risk.
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Some cacheable reports are more efficient when the logon
            ' information is shared among all client sessions. However,
            ' in some environments it might cause a security risk.
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Set how long the report should remain in the server cache.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Set how long the report should remain in the server cache.
        End Set
    End Property

#End Region


End Class

''' <summary>
''' Cached report source for crtTeachersRoll, with the same fixed settings as the landscape roll.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtTeachersRoll
    Inherits Component
    Implements ICachedReport

#Region " Constructor (Public) "

    Public Sub New()
        MyBase.New
    End Sub


#End Region

#Region " CreateReport (Public method) "

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As crtTeachersRoll
        report = New crtTeachersRoll
        ' Site is copied for the same reason as in the QLD roll, and it is Nothing when the
        ' component is unsited.
        report.Site = Site
        Return report
    End Function

#End Region

#Region " Public Cache Management Methods "

    ''' <summary>
    ''' Returns Nothing and ignores request, the same as in every other class in this file.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is used to identify report instances in the report
        ' cache managed by the ReportClientDocument. The key is sent by
        ' the client with each request. Modify this method only if your
        ' application requires a specialized cache key management approach.
        ' If you do modify this method, be sure to modify it in all other
        ' cached report classes in your application as well.
        Return Nothing
    End Function

    ''' <summary>
    ''' Always True, and assigned values are discarded.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
        End Set
    End Property

    ''' <summary>
    ''' Always False, so logon is never shared across sessions.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        ' Some cacheable reports are more efficient when the logon
        ' information is shared among all client sessions. However,
        ' in some environments it might cause a security risk.
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Some cacheable reports are more efficient when the logon
            ' information is shared among all client sessions. However,
            ' in some environments it might cause a security risk.
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Set how long the report should remain in the server cache.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Set how long the report should remain in the server cache.
        End Set
    End Property

#End Region


End Class

''' <summary>
''' Cached report source for crtTeachersFoodChart, with the same fixed cache settings as the roll
''' reports.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtTeachersFoodChart
    Inherits Component
    Implements ICachedReport

#Region " Constructor (Public) "

    Public Sub New()
        MyBase.New
    End Sub

#End Region

#Region " CreateReport (Public method) "

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As crtTeachersFoodChart
        report = New crtTeachersFoodChart
        ' Site is copied for the same reason as in the QLD roll, and it is Nothing when the
        ' component is unsited.
        report.Site = Site
        Return report
    End Function

#End Region

#Region " Public Cache Management Methods "

    ''' <summary>
    ''' Returns Nothing and ignores request, the same as in every other class in this file.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is used to identify report instances in the report
        ' cache managed by the ReportClientDocument. The key is sent by
        ' the client with each request. Modify this method only if your
        ' application requires a specialized cache key management approach.
        ' If you do modify this method, be sure to modify it in all other
        ' cached report classes in your application as well.
        Return Nothing
    End Function

    ''' <summary>
    ''' Always True, and assigned values are discarded.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Cacheable reports dramatically increase viewer performance.
            ' However, non-cacheable reports offer seamless data refresh.
        End Set
    End Property

    ''' <summary>
    ''' Always False, so logon is never shared across sessions.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        ' Some cacheable reports are more efficient when the logon
        ' information is shared among all client sessions. However,
        ' in some environments it might cause a security risk.
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Some cacheable reports are more efficient when the logon
            ' information is shared among all client sessions. However,
            ' in some environments it might cause a security risk.
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Set how long the report should remain in the server cache.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Set how long the report should remain in the server cache.
        End Set
    End Property

#End Region


End Class
