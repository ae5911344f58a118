' Builds crtECECSurveyReport documents on request for a report cache, through the ICachedReport
' members. Its three properties return fixed values: always cacheable, no shared database logon,
' and the CachedReportConstants default timeout. Their setters discard whatever is assigned.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedcrtECECSurveyReport
    Inherits Component
    Implements ICachedReport

#Region " Constructors "
    Public Sub New()
    End Sub
#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Overridable, so a subclass can return a different value; assigning through the setter has no
    ''' effect.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)
        End Set
    End Property

    <Browsable(False)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)
        End Set
    End Property

    <Browsable(False)>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)
        End Set
    End Property
#End Region

#Region " Public Methods "
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New crtECECSurveyReport()
        ' Gives the new report the same component site as this wrapper.
        rpt.Site = Me.Site

        Return rpt
    End Function
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' No customized key is supplied for any request.
        Return Nothing
    End Function

#End Region

End Class
