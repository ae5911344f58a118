' Wraps the crtDailyRoll report so that Crystal Reports' caching layer can ask this component for
' new report instances. The cache calls CreateReport and reads fixed settings from the properties
' below, and every setter ignores its value.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedcrtDailyRoll
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
	''' <summary>
	''' Builds a new report on each call and gives it this component's Site, so the report sits in
	''' the same container as the wrapper.
	''' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim report As ReportDocument = New crtDailyRoll
		report.Site = Me.Site
		Return report
	End Function
	
	''' <summary>
	''' The getter always returns True and the setter discards the value, so assigning False has no
	''' effect.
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
	''' Uses the library's default timeout constant, and assignments are ignored like the other
	''' settings.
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
