' Wraps the crtStatPreSchoolHours report as a component that a report cache reaches through
' ICachedReport. CreateReport builds a new report and passes on this component's Site. The
' properties return fixed values and their setters discard what is assigned, so the report always
' reports itself cacheable, never shares logon info and uses the default timeout.
Imports System.ComponentModel

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")>
Public Class CachedcrtStatPreSchoolHours
    Inherits Component
    Implements ICachedReport


    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property


    ''' <summary>
    ''' Each call returns a new report object; the Site is the only state handed on to it.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim oReport As New crtStatPreSchoolHours
        oReport.Site = Site
        Return oReport
    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
