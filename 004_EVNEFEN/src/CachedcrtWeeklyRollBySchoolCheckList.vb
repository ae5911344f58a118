Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Drawing

''' <summary>
''' Component wrapper that hands out crtWeeklyRollBySchoolCheckList reports; its settings are
''' fixed by the getters below.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
   Public Class CachedcrtWeeklyRollBySchoolCheckList
   Inherits Component
   Implements ICachedReport

   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Assignments are ignored, so the report stays cacheable unless a subclass overrides this.
   ''' </summary>
   Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
      Get
         Return True
      End Get
      Set
         'Do nothing
      End Set
   End Property

   ''' <summary>
   ''' Always False, so logon details are not shared.
   ''' </summary>
   Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
      Get
         Return False
      End Get
      Set
         'do nothing
      End Set
   End Property

   Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
      Get
         Return CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set
         'do nothing
      End Set
   End Property

   ''' <summary>
   ''' Each call builds a new report, and the copied Site gives it this component's container, or
   ''' Nothing when unsited.
   ''' </summary>
   Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
      Dim rpt As crtWeeklyRollBySchoolCheckList = New crtWeeklyRollBySchoolCheckList
      rpt.Site = Site
      Return rpt
   End Function

   Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String _
      Implements ICachedReport.GetCustomizedCacheKey
      'Note that if you are using a custom ReportSource that accepts additional parameters, you MUST incorporate them into the cache key - otherwise you will get incorrect results.
      Return Nothing
   End Function

End Class
