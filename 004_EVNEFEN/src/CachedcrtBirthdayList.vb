Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtBirthdayList
Inherits Component
Implements ICachedReport

Public Sub New()
    MyBase.New()
End Sub

''' <summary>
''' The setter discards its value, so this stays True whatever a caller assigns;
''' ShareDBLogonInfo and CacheTimeOut ignore assignments the same way.
''' </summary>
Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
        Return True
    End Get
    Set(ByVal Value As Boolean)
    End Set
End Property

Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
        Return False
    End Get
    Set(ByVal Value As Boolean)
    End Set
End Property

Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
        Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal Value As TimeSpan)
    End Set
End Property

Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' A fresh document is built on every call; reuse across requests is left to the engine's
    ' cache.
    Dim newReport As New crtBirthdayList
    ' Each new report gets this component's site, and with it the same container and services.
    newReport.Site = Site
    Return newReport
End Function

Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' This method is called for each request. 
    ' Write request specific code here if you're doing per user/request caching 
    ' ex: if you want to cache a report per user you would return some per-user key 
    Return Nothing
End Function

End Class
