' Wraps the embedded layout crtBookingsVsEntitlements.rpt as a typed Crystal Reports class and
' pairs it with a component through which Crystal's caching service can build instances of it.
' crtBookingsVsEntitlements tells the engine which resource to load and gives named access to the
' layout's first five sections. CachedcrtBookingsVsEntitlements returns a fresh report from each
' CreateReport call and reports fixed cache settings. Every setter here discards its value, so
' none of these settings changes at run time. CtrlBookingsVsEntitlements constructs
' crtBookingsVsEntitlements directly and supplies its data through SetDataSource.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

Public Class crtBookingsVsEntitlements
    Inherits ReportClass

    ''' <summary>
    ''' Adds nothing to the base ReportClass constructor; the layout is located through the resource
    ''' names below.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Short file name of the embedded layout; the empty setter means assignments leave it
    ''' unchanged.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "crtBookingsVsEntitlements.rpt"
        End Get
        Set(ByVal value As String)
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            ''' Make sure to use only the values you see.'''''
            '''''' Any modificaiton may result in an '''''''''
            '''''''''''''' error while loading ''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True, because the setter discards any value assigned.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            ''' Make sure to use only the values you see.'''''
            '''''' Any modificaiton may result in an '''''''''
            '''''''''''''' error while loading ''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
        End Set
    End Property

    ''' <summary>
    ''' Namespace-qualified manifest name of the layout; it has to match the resource name embedded
    ''' in the assembly, or the engine cannot find the layout.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "EVNEFEN.crtBookingsVsEntitlements.rpt"
        End Get
        Set(ByVal value As String)
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            ''' Make sure to use only the values you see.'''''
            '''''' Any modificaiton may result in an '''''''''
            '''''''''''''' error while loading ''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization, since the value is read live
    ''' from the loaded layout rather than stored.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are indexed from zero, so Section1 maps to Sections(0) and Section5 to
            ' Sections(4); a layout with fewer sections would make the higher properties fail when
            ' read.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class


''' <summary>
''' Component form of the report for Crystal's ICachedReport caching; the toolbox icon is the
''' report.bmp resource found beside ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedcrtBookingsVsEntitlements
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Always True, so the caching service may keep and reuse the instances CreateReport produces.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            ''' Make sure to use only the values you see.'''''
            '''''' Any modificaiton may result in an '''''''''
            '''''''''''''' error while loading ''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
        End Set
    End Property

    ''' <summary>
    ''' False, so cached instances do not share database logon details with one another.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            ''' Make sure to use only the values you see.'''''
            '''''' Any modificaiton may result in an '''''''''
            '''''''''''''' error while loading ''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
        End Set
    End Property

    ''' <summary>
    ''' Uses the library's default timeout constant instead of a value chosen for this report.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            ''' Make sure to use only the values you see.'''''
            '''''' Any modificaiton may result in an '''''''''
            '''''''''''''' error while loading ''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''
        End Set
    End Property

    ''' <summary>
    ''' Builds a new crtBookingsVsEntitlements on each call and gives it this component's Site,
    ''' placing the report in the same hosting container.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements ICachedReport.CreateReport
        Dim report As crtBookingsVsEntitlements = New crtBookingsVsEntitlements
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' Returning Nothing supplies no custom key, leaving the cache key for a request to the caching
    ''' service's own rule.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
End Class
