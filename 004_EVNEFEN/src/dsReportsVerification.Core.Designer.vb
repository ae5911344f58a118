Option Strict Off
Option Explicit On

Partial Public Class dsReportsVerification
    Inherits Global.System.Data.DataSet
    
    Private tabledtCentreDetails As dtCentreDetailsDataTable
    
    Private tabledtFamilyDetails As dtFamilyDetailsDataTable
    
    Private tabledtCWAForm As dtCWAFormDataTable
    
    Private tabledtReportSelection As dtReportSelectionDataTable
    
    Private tabledtBookings As dtBookingsDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtCentreDetails() As dtCentreDetailsDataTable
        Get
            Return Me.tabledtCentreDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtFamilyDetails() As dtFamilyDetailsDataTable
        Get
            Return Me.tabledtFamilyDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtCWAForm() As dtCWAFormDataTable
        Get
            Return Me.tabledtCWAForm
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtReportSelection() As dtReportSelectionDataTable
        Get
            Return Me.tabledtReportSelection
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtBookings() As dtBookingsDataTable
        Get
            Return Me.tabledtBookings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsReportsVerification = CType(MyBase.Clone,dsReportsVerification)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabledtCentreDetails = CType(MyBase.Tables("dtCentreDetails"),dtCentreDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtCentreDetails) Is Nothing) Then
                Me.tabledtCentreDetails.InitVars
            End If
        End If
        Me.tabledtFamilyDetails = CType(MyBase.Tables("dtFamilyDetails"),dtFamilyDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtFamilyDetails) Is Nothing) Then
                Me.tabledtFamilyDetails.InitVars
            End If
        End If
        Me.tabledtCWAForm = CType(MyBase.Tables("dtCWAForm"),dtCWAFormDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtCWAForm) Is Nothing) Then
                Me.tabledtCWAForm.InitVars
            End If
        End If
        Me.tabledtReportSelection = CType(MyBase.Tables("dtReportSelection"),dtReportSelectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtReportSelection) Is Nothing) Then
                Me.tabledtReportSelection.InitVars
            End If
        End If
        Me.tabledtBookings = CType(MyBase.Tables("dtBookings"),dtBookingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtBookings) Is Nothing) Then
                Me.tabledtBookings.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsReportsVerification"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsReportsVerification.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledtCentreDetails = New dtCentreDetailsDataTable()
        MyBase.Tables.Add(Me.tabledtCentreDetails)
        Me.tabledtFamilyDetails = New dtFamilyDetailsDataTable()
        MyBase.Tables.Add(Me.tabledtFamilyDetails)
        Me.tabledtCWAForm = New dtCWAFormDataTable()
        MyBase.Tables.Add(Me.tabledtCWAForm)
        Me.tabledtReportSelection = New dtReportSelectionDataTable()
        MyBase.Tables.Add(Me.tabledtReportSelection)
        Me.tabledtBookings = New dtBookingsDataTable()
        MyBase.Tables.Add(Me.tabledtBookings)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub dtCentreDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As dtCentreDetailsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub dtFamilyDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As dtFamilyDetailsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub dtCWAFormRowChangeEventHandler(ByVal sender As Object, ByVal e As dtCWAFormRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub dtReportSelectionRowChangeEventHandler(ByVal sender As Object, ByVal e As dtReportSelectionRowChangeEvent)
    
    Partial Public Class dtCentreDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCentreDetailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtCentreDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCentreDetailsRowChanging As dtCentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCentreDetailsRowChanged As dtCentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCentreDetailsRowDeleting As dtCentreDetailsRowChangeEventHandler
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtCentreDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtCentreDetails As dtCentreDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtCentreDetails = CType(Me.Table,dtCentreDetailsDataTable)
        End Sub
        
    End Class
    
    Partial Public Class dtFamilyDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtFamilyDetailsRow)
        
        Private columnGuardiansTitle As Global.System.Data.DataColumn
        
        Private columnGuardiansFirstName As Global.System.Data.DataColumn
        
        Private columnGuardiansSurname As Global.System.Data.DataColumn
        
        Private columnGuardiansStreet As Global.System.Data.DataColumn
        
        Private columnGuardiansSuburb As Global.System.Data.DataColumn
        
        Private columnGuardiansDOB As Global.System.Data.DataColumn
        
        Private columnGuardiansHomePhone As Global.System.Data.DataColumn
        
        Private columnGuardiansMobilePhone As Global.System.Data.DataColumn
        
        Private columnGuardiansEmployerName As Global.System.Data.DataColumn
        
        Private columnGuardiansEmployerPhone As Global.System.Data.DataColumn
        
        Private columnEMail As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyPhone1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyMobile1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact2 As Global.System.Data.DataColumn
        
        Private columnEmergenceyPhone2 As Global.System.Data.DataColumn
        
        Private columnEmergenceyMobile2 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact3 As Global.System.Data.DataColumn
        
        Private columnEmergenceyPhone3 As Global.System.Data.DataColumn
        
        Private columnEmergenceyMobile3 As Global.System.Data.DataColumn
        
        Private columnPartnersTitle As Global.System.Data.DataColumn
        
        Private columnPartnersFirstName As Global.System.Data.DataColumn
        
        Private columnPartnersSurname As Global.System.Data.DataColumn
        
        Private columnPartnersStreet As Global.System.Data.DataColumn
        
        Private columnPartnersSuburb As Global.System.Data.DataColumn
        
        Private columnPartnersHomePhone As Global.System.Data.DataColumn
        
        Private columnPartnersMobilePhone As Global.System.Data.DataColumn
        
        Private columnAmbulanceSubscriber As Global.System.Data.DataColumn
        
        Private columnPartnersEmployerName As Global.System.Data.DataColumn
        
        Private columnPartnersEmployerPhone As Global.System.Data.DataColumn
        
        Private columnDoctorsName As Global.System.Data.DataColumn
        
        Private columnDoctorsStreet As Global.System.Data.DataColumn
        
        Private columnDoctorsSuburbID As Global.System.Data.DataColumn
        
        Private columnDoctorsPhone As Global.System.Data.DataColumn
        
        Private columnComments As Global.System.Data.DataColumn
        
        Private columnEziDebit As Global.System.Data.DataColumn
        
        Private columnMedicareNo As Global.System.Data.DataColumn
        
        Private columnHealthCareNo As Global.System.Data.DataColumn
        
        Private columnGuardianCRN As Global.System.Data.DataColumn
        
        Private columnVisible As Global.System.Data.DataColumn
        
        Private columnEmail2 As Global.System.Data.DataColumn
        
        Private columnFamilyGuid As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnSurname As Global.System.Data.DataColumn
        
        Private columnDOB As Global.System.Data.DataColumn
        
        Private columnChildCRN As Global.System.Data.DataColumn
        
        Private columnChildVisible As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnMedication As Global.System.Data.DataColumn
        
        Private columnAllergies As Global.System.Data.DataColumn
        
        Private columnReligionGuid As Global.System.Data.DataColumn
        
        Private columnIndigenousStatus As Global.System.Data.DataColumn
        
        Private columnGuardiansFullName As Global.System.Data.DataColumn
        
        Private columnPartnersFullName As Global.System.Data.DataColumn
        
        Private columnChildsFullName As Global.System.Data.DataColumn
        
        Private columnChildrenGUID As Global.System.Data.DataColumn
        
        Private columnBookingsDay1 As Global.System.Data.DataColumn
        
        Private columnBookingsDay2 As Global.System.Data.DataColumn
        
        Private columnBookingsDay3 As Global.System.Data.DataColumn
        
        Private columnBookingsDay4 As Global.System.Data.DataColumn
        
        Private columnBookingsDay5 As Global.System.Data.DataColumn
        
        Private columnBookingsDay6 As Global.System.Data.DataColumn
        
        Private columnBookingsDay7 As Global.System.Data.DataColumn
        
        Private columnBookingsDay8 As Global.System.Data.DataColumn
        
        Private columnBookingsDay9 As Global.System.Data.DataColumn
        
        Private columnBookingsDay10 As Global.System.Data.DataColumn
        
        Private columnReligion As Global.System.Data.DataColumn
        
        Private columnBookings1 As Global.System.Data.DataColumn
        
        Private columnBookings2 As Global.System.Data.DataColumn
        
        Private columnBookings3 As Global.System.Data.DataColumn
        
        Private columnBookings4 As Global.System.Data.DataColumn
        
        Private columnBookings5 As Global.System.Data.DataColumn
        
        Private columnBookings6 As Global.System.Data.DataColumn
        
        Private columnBookings7 As Global.System.Data.DataColumn
        
        Private columnBookings8 As Global.System.Data.DataColumn
        
        Private columnBookings9 As Global.System.Data.DataColumn
        
        Private columnBookings10 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtFamilyDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansSurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansSurname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansStreetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansStreet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansSuburbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansSuburb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansDOBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansDOB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansHomePhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansHomePhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansMobilePhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansMobilePhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansEmployerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansEmployerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansEmployerPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansEmployerPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyPhone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyPhone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyMobile1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyMobile1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyPhone2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyPhone2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyMobile2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyMobile2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyPhone3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyPhone3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmergenceyMobile3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyMobile3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersSurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersSurname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersStreetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersStreet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersSuburbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersSuburb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersHomePhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersHomePhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersMobilePhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersMobilePhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AmbulanceSubscriberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmbulanceSubscriber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersEmployerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersEmployerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersEmployerPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersEmployerPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DoctorsNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoctorsName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DoctorsStreetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoctorsStreet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DoctorsSuburbIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoctorsSuburbID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DoctorsPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDoctorsPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CommentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EziDebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEziDebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MedicareNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedicareNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property HealthCareNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHealthCareNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardianCRNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardianCRN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Email2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FamilyGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilyGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DOBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ChildCRNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildCRN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ChildVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MedicationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedication
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AllergiesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllergies
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ReligionGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReligionGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IndigenousStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndigenousStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansFullNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansFullName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersFullNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersFullName
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtFamilyDetailsRowChanging As dtFamilyDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtFamilyDetailsRowChanged As dtFamilyDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtFamilyDetailsRowDeleting As dtFamilyDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtFamilyDetailsRowDeleted As dtFamilyDetailsRowChangeEventHandler
        
    End Class
    
    Partial Public Class dtCWAFormDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCWAFormRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnGuardiansTitle As Global.System.Data.DataColumn
        
        Private columnGuardiansFirstName As Global.System.Data.DataColumn
        
        Private columnGuardiansSurname As Global.System.Data.DataColumn
        
        Private columnGuardiansStreet As Global.System.Data.DataColumn
        
        Private columnGuardiansSuburb As Global.System.Data.DataColumn
        
        Private columnGuardiansDOB As Global.System.Data.DataColumn
        
        Private columnGuardiansHomePhone As Global.System.Data.DataColumn
        
        Private columnGuardiansMobilePhone As Global.System.Data.DataColumn
        
        Private columnEMail As Global.System.Data.DataColumn
        
        Private columnComments As Global.System.Data.DataColumn
        
        Private columnGuardianCRN As Global.System.Data.DataColumn
        
        Private columnVisible As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnSurname As Global.System.Data.DataColumn
        
        Private columnDOB As Global.System.Data.DataColumn
        
        Private columnChildCRN As Global.System.Data.DataColumn
        
        Private columnChildVisible As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnBookings1 As Global.System.Data.DataColumn
        
        Private columnBookings2 As Global.System.Data.DataColumn
        
        Private columnBookings3 As Global.System.Data.DataColumn
        
        Private columnBookings4 As Global.System.Data.DataColumn
        
        Private columnBookings5 As Global.System.Data.DataColumn
        
        Private columnBookings6 As Global.System.Data.DataColumn
        
        Private columnBookings7 As Global.System.Data.DataColumn
        
        Private columnBookings8 As Global.System.Data.DataColumn
        
        Private columnBookings9 As Global.System.Data.DataColumn
        
        Private columnBookings10 As Global.System.Data.DataColumn
        
        Private columnGuardiansFullName As Global.System.Data.DataColumn
        
        Private columnPartnersFullName As Global.System.Data.DataColumn
        
        Private columnChildsFullName As Global.System.Data.DataColumn
        
        Private columnBookingsDay1 As Global.System.Data.DataColumn
        
        Private columnBookingsDay2 As Global.System.Data.DataColumn
        
        Private columnBookingsDay3 As Global.System.Data.DataColumn
        
        Private columnBookingsDay4 As Global.System.Data.DataColumn
        
        Private columnBookingsDay5 As Global.System.Data.DataColumn
        
        Private columnBookingsDay6 As Global.System.Data.DataColumn
        
        Private columnBookingsDay7 As Global.System.Data.DataColumn
        
        Private columnBookingsDay8 As Global.System.Data.DataColumn
        
        Private columnBookingsDay9 As Global.System.Data.DataColumn
        
        Private columnBookingsDay10 As Global.System.Data.DataColumn
        
        Private columnBookingsClass1 As Global.System.Data.DataColumn
        
        Private columnBookingsClass2 As Global.System.Data.DataColumn
        
        Private columnBookingsClass3 As Global.System.Data.DataColumn
        
        Private columnBookingsClass4 As Global.System.Data.DataColumn
        
        Private columnBookingsClass5 As Global.System.Data.DataColumn
        
        Private columnBookingsClass6 As Global.System.Data.DataColumn
        
        Private columnBookingsClass7 As Global.System.Data.DataColumn
        
        Private columnBookingsClass8 As Global.System.Data.DataColumn
        
        Private columnBookingsClass9 As Global.System.Data.DataColumn
        
        Private columnBookingsClass10 As Global.System.Data.DataColumn
        
        Private columnBookingsSession1 As Global.System.Data.DataColumn
        
        Private columnBookingsSession2 As Global.System.Data.DataColumn
        
        Private columnBookingsSession3 As Global.System.Data.DataColumn
        
        Private columnBookingsSession4 As Global.System.Data.DataColumn
        
        Private columnBookingsSession5 As Global.System.Data.DataColumn
        
        Private columnBookingsSession6 As Global.System.Data.DataColumn
        
        Private columnBookingsSession7 As Global.System.Data.DataColumn
        
        Private columnBookingsSession8 As Global.System.Data.DataColumn
        
        Private columnBookingsSession9 As Global.System.Data.DataColumn
        
        Private columnBookingsSession10 As Global.System.Data.DataColumn
        
        Private columnBookingType As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtCWAForm"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCWAFormRowChanging As dtCWAFormRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCWAFormRowChanged As dtCWAFormRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCWAFormRowDeleting As dtCWAFormRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCWAFormRowDeleted As dtCWAFormRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtCWAFormDataTable = CType(MyBase.Clone,dtCWAFormDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtCWAFormDataTable()
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtCWAFormRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtCWAForm As dtCWAFormDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtCWAForm = CType(Me.Table,dtCWAFormDataTable)
        End Sub
        
    End Class
    
    Partial Public Class dtReportSelectionDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtReportSelectionRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtReportSelectionDataTable = CType(MyBase.Clone,dtReportSelectionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtReportSelectionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSelectedGuid = MyBase.Columns("SelectedGuid")
            Me.columnid = MyBase.Columns("id")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSelectedGuid = New Global.System.Data.DataColumn("SelectedGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectedGuid)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtReportSelectionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtReportSelectionRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtReportSelectionRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtReportSelection As dtReportSelectionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtReportSelection = CType(Me.Table,dtReportSelectionDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtBookingsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtBookingsRow)
        
        Private columnChildGuid As Global.System.Data.DataColumn
        
        Private columnSurname As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnDayOfWeekNo As Global.System.Data.DataColumn
        
        Private columnSessionType As Global.System.Data.DataColumn
        
        Private columnSessionName As Global.System.Data.DataColumn
        
        Private columnHours As Global.System.Data.DataColumn
        
        Private columnCost As Global.System.Data.DataColumn
        
        Private columnStart As Global.System.Data.DataColumn
        
        Private columnFinish As Global.System.Data.DataColumn
        
        Private columnClassName As Global.System.Data.DataColumn
        
        Private columnarrangementType As Global.System.Data.DataColumn
        
        Private columnnoticeType As Global.System.Data.DataColumn
        
        Private columnsessionIndicator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtBookings"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtBookingsDataTable = CType(MyBase.Clone,dtBookingsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtBookingsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnChildGuid = MyBase.Columns("ChildGuid")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnDayOfWeekNo = MyBase.Columns("DayOfWeekNo")
            Me.columnSessionType = MyBase.Columns("SessionType")
            Me.columnSessionName = MyBase.Columns("SessionName")
            Me.columnHours = MyBase.Columns("Hours")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnStart = MyBase.Columns("Start")
            Me.columnFinish = MyBase.Columns("Finish")
            Me.columnClassName = MyBase.Columns("ClassName")
            Me.columnarrangementType = MyBase.Columns("arrangementType")
            Me.columnnoticeType = MyBase.Columns("noticeType")
            Me.columnsessionIndicator = MyBase.Columns("sessionIndicator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnChildGuid = New Global.System.Data.DataColumn("ChildGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildGuid)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnDayOfWeekNo = New Global.System.Data.DataColumn("DayOfWeekNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDayOfWeekNo)
            Me.columnSessionType = New Global.System.Data.DataColumn("SessionType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionType)
            Me.columnSessionName = New Global.System.Data.DataColumn("SessionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionName)
            Me.columnHours = New Global.System.Data.DataColumn("Hours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHours)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnStart = New Global.System.Data.DataColumn("Start", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStart)
            Me.columnFinish = New Global.System.Data.DataColumn("Finish", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinish)
            Me.columnClassName = New Global.System.Data.DataColumn("ClassName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName)
            Me.columnarrangementType = New Global.System.Data.DataColumn("arrangementType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarrangementType)
            Me.columnnoticeType = New Global.System.Data.DataColumn("noticeType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoticeType)
            Me.columnsessionIndicator = New Global.System.Data.DataColumn("sessionIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsessionIndicator)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtBookingsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtBookingsRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtBookingsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtBookings As dtBookingsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtBookings = CType(Me.Table,dtBookingsDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class dtCentreDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtCentreDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As dtCentreDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As dtCentreDetailsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class dtFamilyDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtFamilyDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As dtFamilyDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As dtFamilyDetailsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class dtCWAFormRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtCWAFormRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As dtCWAFormRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As dtCWAFormRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class dtReportSelectionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtReportSelectionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As dtReportSelectionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As dtReportSelectionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
