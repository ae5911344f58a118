' Crystal Reports cache wrapper that lets a report source create and cache crtCCSFamilyStatements
' instances through ICachedReport. Its properties return fixed values, and their setters discard
' whatever is assigned.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedcrtCCSFamilyStatements
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Always reports the report as cacheable; assigning a value has no effect.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(Value As Boolean)

        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Each call builds a new crtCCSFamilyStatements and passes it this component's Site.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As crtCCSFamilyStatements = New crtCCSFamilyStatements()
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' Returning Nothing supplies no custom cache key for any request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function

    ''' <summary>
    ''' The timeout is always the library's default constant.
    ''' </summary>
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(Value As TimeSpan)

        End Set
    End Property
End Class
