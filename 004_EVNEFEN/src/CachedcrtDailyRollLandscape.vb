' Wraps the crtDailyRollLandscape report so that Crystal Reports' caching layer can request new
' report instances from this component. The cache settings it reports are constants, and each
' setter drops whatever value it is given.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedcrtDailyRollLandscape
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
	''' <summary>
	''' Creates a new report every time it is called and copies this component's Site onto it, so
	''' both share one container.
	''' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim report As ReportDocument = New crtDailyRollLandscape
		report.Site = Me.Site
		Return report
	End Function
	
	''' <summary>
	''' Always reports True; the empty setter means code that sets this property still reads True
	''' afterwards.
	''' </summary>
	<Global.System.ComponentModel.Browsable(false)>  _
	Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
            Return True
        End Get
		Set(ByVal value As Boolean)
			'do nothing
		End Set
	End Property
	
	<Global.System.ComponentModel.Browsable(false)>  _
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return false
		End Get
		Set(ByVal value As Boolean)
			'do nothing
		End Set
	End Property
	
	''' <summary>
	''' Returns the library's default timeout constant, and any TimeSpan assigned is thrown away.
	''' </summary>
	<Global.System.ComponentModel.Browsable(false)>  _
	Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal value As Global.System.TimeSpan)
			'do nothing
		End Set
	End Property
	
	Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' The key will automatically include parameters and logon info.
		Return Nothing
	End Function
End Class
