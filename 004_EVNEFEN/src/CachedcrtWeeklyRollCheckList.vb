Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Drawing

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
   Public Class CachedcrtWeeklyRollCheckList
   Inherits Component
   Implements ICachedReport

   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' The setter discards its value, so this stays True unless a subclass overrides it.
   ''' </summary>
   Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
      Get
         Return True
      End Get
      Set
         'do nothing
      End Set
   End Property

   Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
      Get
         Return False
      End Get
      Set
         'do nothing
      End Set
   End Property

   ''' <summary>
   ''' Setting a timeout has no effect; the shared default always applies here.
   ''' </summary>
   Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
      Get
         Return CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set
         'do nothing
      End Set
   End Property

   ''' <summary>
   ''' Each call builds a new crtWeeklyRollCheckList, and Site is copied so the report sees this
   ''' component's container, or Nothing when unsited.
   ''' </summary>
   Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
      Dim rpt As crtWeeklyRollCheckList = New crtWeeklyRollCheckList
      rpt.Site = Site
      Return rpt
   End Function

   Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String _
      Implements ICachedReport.GetCustomizedCacheKey
      'Note that if you are using a custom ReportSource that accepts additional parameters, you MUST incorporate them into the cache key - otherwise you will get incorrect results.
      Return Nothing
   End Function

End Class
