' Exposes the crtReceiptsCompressed report to Crystal Reports caching. CreateReport returns a new
' report on each call. The properties give a fixed policy: cacheable, no shared database logon,
' and the shared default timeout, because each setter drops its value.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtReceiptsCompressed
   Inherits Component
   Implements ICachedReport

   Public Sub New()
   End Sub


   Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
      Dim rpt As crtReceiptsCompressed = New crtReceiptsCompressed
      ' Copying this component's Site to the report places both in one container.
      rpt.Site = Site
      CreateReport = rpt
   End Function


   Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
      Get
         IsCacheable = True
      End Get
      Set(ByVal Value As Boolean)
      End Set
   End Property

   Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
      Get
         ' Reads False even after an assignment.
         ShareDBLogonInfo = False
      End Get
      Set(ByVal Value As Boolean)
      End Set
   End Property

   Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
      Get
         CacheTimeOut = CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set(ByVal Value As System.TimeSpan)
      End Set
   End Property


   Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String _
   Implements ICachedReport.GetCustomizedCacheKey
      ' Nothing means this class adds no request-specific cache key.
      Return Nothing
   End Function

End Class
