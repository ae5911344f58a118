Imports System
Imports System.Runtime.Serialization
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


''' <summary>
''' Cache wrapper for crtNSWStartStrongSummary; it creates the report on request.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrtNSWStartStrongSummary
    Inherits System.ComponentModel.Component
    Implements ICachedReport
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Always true; the setter is empty, so assigning a value has no effect.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
        End Set
    End Property
    
    ''' <summary>
    ''' Always false; the setter ignores assignments.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the shared default timeout; setting it has no effect.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
    
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As crtNSWStartStrongSummary = New crtNSWStartStrongSummary
        ' Each call returns a new report sited in this component's container.
        report.Site = Me.Site
        Return report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        'The key is was used by the ReportManager to do lookup report in the cache.
        'To simply the query process you may customize the construction of cache keys. 
        'Make sure the keys are unique amoung all cached reports when customize the key.
        'You should also consider the security issue depending on your implementation.
        '
        'If you want your report to be cached no matter what parameters user passes, simply return NULL in your implementation.
        'If you want to customize the key, return the new key.
        Return Nothing
    End Function
End Class
