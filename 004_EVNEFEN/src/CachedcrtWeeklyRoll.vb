' Wraps the crtWeeklyRoll report so that Crystal Reports' caching layer can obtain new report
' instances from this component. Its cache properties return constants, and none of the setters
' stores anything.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedcrtWeeklyRoll
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
	''' <summary>
	''' Each call builds a separate report and assigns it this component's Site, so the report uses
	''' the same container as its wrapper.
	''' </summary>
	Public Overridable Function CreateReport() As ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As ReportDocument = New crtWeeklyRoll
        report.Site = Me.Site
        Return report
	End Function
	
	''' <summary>
	''' Fixed at true, and the setter does nothing, so this report stays cacheable whatever callers
	''' assign.
	''' </summary>
	<Global.System.ComponentModel.Browsable(false)>  _
	Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
            Return true
		End Get
		Set(ByVal value As Boolean)
			'do nothing
		End Set
	End Property
	
	''' <summary>
	''' Always false, and assignments are ignored just as they are for the other settings here.
	''' </summary>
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
	''' Takes its value from the library's default timeout constant, and a new value cannot replace
	''' it.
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
