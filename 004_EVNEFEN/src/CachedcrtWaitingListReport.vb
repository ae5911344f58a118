'''<summary>
''' This is a generated internal class. You should not modify it manually.
''' Please use the Cached Reports Expert to make modifications.
'''</summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrtWaitingListReport
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    ''' This property controls whether or not the contents of the report are cached on the server. 
    ''' Please use the Cached Reports Expert rather than updating it
    ''' Directly here
    '''</summary>
    Public Overridable Property [IsCacheable]() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always True, and the setter discards any assigned value, so setting this property
            ' can never turn caching off.
            Return True
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Always False; assigned values are discarded, so this never reports database logon
            ' information as shared.
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Always the library default timeout; assigned values are discarded.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)

        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call builds a new report document; handing it this component's Site places it in
        ' the same container as this component.
        Return New crtWaitingListReport() With {.Site = Me.Site}
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        '
        ' The default is to let system generate the key.
        ' Return Nothing to let system generate the key.
        ' Return String.Empty to turn off caching.
        ' Return a string to customize the key.
        '
        Return Nothing
    End Function
End Class
