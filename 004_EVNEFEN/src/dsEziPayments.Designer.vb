Option Strict Off
Option Explicit On

<System.Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Xml.Serialization.XmlRootAttribute("dsEziPayments"),  _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsEziPayments
    Inherits System.Data.DataSet
    
    Private tableEziReport As EziReportDataTable
    
    Private tableEziCustomersReport As EziCustomersReportDataTable
    
    Private tableEziDebitReport As EziDebitReportDataTable
    
    Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As System.Data.DataSet = New System.Data.DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("EziReport")) Is Nothing) Then
                MyBase.Tables.Add(New EziReportDataTable(ds.Tables("EziReport")))
            End If
            If (Not (ds.Tables("EziCustomersReport")) Is Nothing) Then
                MyBase.Tables.Add(New EziCustomersReportDataTable(ds.Tables("EziCustomersReport")))
            End If
            If (Not (ds.Tables("EziDebitReport")) Is Nothing) Then
                MyBase.Tables.Add(New EziDebitReportDataTable(ds.Tables("EziDebitReport")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EziReport() As EziReportDataTable
        Get
            Return Me.tableEziReport
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EziCustomersReport() As EziCustomersReportDataTable
        Get
            Return Me.tableEziCustomersReport
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.Browsable(false),  _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EziDebitReport() As EziDebitReportDataTable
        Get
            Return Me.tableEziDebitReport
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.BrowsableAttribute(true),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As dsEziPayments = CType(MyBase.Clone,dsEziPayments)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As System.Data.DataSet = New System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("EziReport")) Is Nothing) Then
                MyBase.Tables.Add(New EziReportDataTable(ds.Tables("EziReport")))
            End If
            If (Not (ds.Tables("EziCustomersReport")) Is Nothing) Then
                MyBase.Tables.Add(New EziCustomersReportDataTable(ds.Tables("EziCustomersReport")))
            End If
            If (Not (ds.Tables("EziDebitReport")) Is Nothing) Then
                MyBase.Tables.Add(New EziDebitReportDataTable(ds.Tables("EziDebitReport")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableEziReport = CType(MyBase.Tables("EziReport"),EziReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEziReport) Is Nothing) Then
                Me.tableEziReport.InitVars
            End If
        End If
        Me.tableEziCustomersReport = CType(MyBase.Tables("EziCustomersReport"),EziCustomersReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEziCustomersReport) Is Nothing) Then
                Me.tableEziCustomersReport.InitVars
            End If
        End If
        Me.tableEziDebitReport = CType(MyBase.Tables("EziDebitReport"),EziDebitReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEziDebitReport) Is Nothing) Then
                Me.tableEziDebitReport.InitVars
            End If
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsEziPayments"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsEziPayments.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableEziReport = New EziReportDataTable()
        MyBase.Tables.Add(Me.tableEziReport)
        Me.tableEziCustomersReport = New EziCustomersReportDataTable()
        MyBase.Tables.Add(Me.tableEziCustomersReport)
        Me.tableEziDebitReport = New EziDebitReportDataTable()
        MyBase.Tables.Add(Me.tableEziDebitReport)
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEziReport() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEziCustomersReport() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEziDebitReport() As Boolean
        Return false
    End Function
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsEziPayments = New dsEziPayments()
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
        Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Try 
                Dim schema As System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EziReportDataTable
        Inherits System.Data.TypedTableBase(Of EziReportRow)
        
        Private columnEziPayment_ID As System.Data.DataColumn
        
        Private columnEziPayment_ChgDate As System.Data.DataColumn
        
        Private columnEziPayment_ChgUser As System.Data.DataColumn
        
        Private columnEziPaymentReference As System.Data.DataColumn
        
        Private columnEziUploadDate As System.Data.DataColumn
        
        Private columnEziPaymentAmount As System.Data.DataColumn
        
        Private columnEziStatus As System.Data.DataColumn
        
        Private columnEziKMStatus As System.Data.DataColumn
        
        Private columnFamilyReference As System.Data.DataColumn
        
        Private columnEziPayment_FamilyID As System.Data.DataColumn
        
        Private columnChildID As System.Data.DataColumn
        
        Private columnEziDebitDate As System.Data.DataColumn
        
        Private columnEziPaymentID As System.Data.DataColumn
        
        Private columnEziPayment_EziPaymentMethod As System.Data.DataColumn
        
        Private columnEziCustomerAmount As System.Data.DataColumn
        
        Private columnEziSetupFee As System.Data.DataColumn
        
        Private columnEziTranFeeClient As System.Data.DataColumn
        
        Private columnEziTranFeeCust As System.Data.DataColumn
        
        Private columnEziSettlementDate As System.Data.DataColumn
        
        Private columnEziInvoiceID As System.Data.DataColumn
        
        Private columnEziPaymentStatus As System.Data.DataColumn
        
        Private columnEziBankReturnCode As System.Data.DataColumn
        
        Private columnEziBankFailedReason As System.Data.DataColumn
        
        Private columnTransactionID As System.Data.DataColumn
        
        Private columnFamilies_ID As System.Data.DataColumn
        
        Private columnFamilies_ChgDate As System.Data.DataColumn
        
        Private columnFamilies_ChgUser As System.Data.DataColumn
        
        Private columnOldRefCode As System.Data.DataColumn
        
        Private columnFamilies_CentreID As System.Data.DataColumn
        
        Private columnGuardiansTitle As System.Data.DataColumn
        
        Private columnGuardiansFirstName As System.Data.DataColumn
        
        Private columnGuardiansSurname As System.Data.DataColumn
        
        Private columnGuardiansStreet As System.Data.DataColumn
        
        Private columnGuardiansSuburbID As System.Data.DataColumn
        
        Private columnGuardiansDOB As System.Data.DataColumn
        
        Private columnGuardiansHomePhone As System.Data.DataColumn
        
        Private columnGuardiansMobilePhone As System.Data.DataColumn
        
        Private columnGuardiansEmployerName As System.Data.DataColumn
        
        Private columnGuardiansEmployerPhone As System.Data.DataColumn
        
        Private columnEMail As System.Data.DataColumn
        
        Private columnGovNotes As System.Data.DataColumn
        
        Private columnEmergenceyContact1 As System.Data.DataColumn
        
        Private columnEmergenceyPhone1 As System.Data.DataColumn
        
        Private columnEmergenceyMobile1 As System.Data.DataColumn
        
        Private columnEmergenceyContact2 As System.Data.DataColumn
        
        Private columnEmergenceyPhone2 As System.Data.DataColumn
        
        Private columnEmergenceyMobile2 As System.Data.DataColumn
        
        Private columnEmergenceyContact3 As System.Data.DataColumn
        
        Private columnEmergenceyPhone3 As System.Data.DataColumn
        
        Private columnEmergenceyMobile3 As System.Data.DataColumn
        
        Private columnPartnersTitle As System.Data.DataColumn
        
        Private columnPartnersFirstName As System.Data.DataColumn
        
        Private columnPartnersSurname As System.Data.DataColumn
        
        Private columnPartnersStreet As System.Data.DataColumn
        
        Private columnPartnersSuburbID As System.Data.DataColumn
        
        Private columnPartnersHomePhone As System.Data.DataColumn
        
        Private columnPartnersMobilePhone As System.Data.DataColumn
        
        Private columnAmbulanceSubscriber As System.Data.DataColumn
        
        Private columnAmbulanceSubscriptionNo As System.Data.DataColumn
        
        Private columnPartnersEmployerName As System.Data.DataColumn
        
        Private columnPartnersEmployerPhone As System.Data.DataColumn
        
        Private columnDoctorsName As System.Data.DataColumn
        
        Private columnDoctorsStreet As System.Data.DataColumn
        
        Private columnDoctorsSuburbID As System.Data.DataColumn
        
        Private columnDoctorsPhone As System.Data.DataColumn
        
        Private columnComments As System.Data.DataColumn
        
        Private columnDrawer As System.Data.DataColumn
        
        Private columnBankID As System.Data.DataColumn
        
        Private columnBranch As System.Data.DataColumn
        
        Private columnAcceptArrangements As System.Data.DataColumn
        
        Private columnPrintMedicareReceipts As System.Data.DataColumn
        
        Private columnEziDebit As System.Data.DataColumn
        
        Private columnEziDebitMaxAmount As System.Data.DataColumn
        
        Private columnEziDebitReferenceCode As System.Data.DataColumn
        
        Private columnPrintStatement As System.Data.DataColumn
        
        Private columnEziYourSystemReference As System.Data.DataColumn
        
        Private columnEziContractStartDate As System.Data.DataColumn
        
        Private columnEziSmsPaymentReminder As System.Data.DataColumn
        
        Private columnEziSmsFailedNotification As System.Data.DataColumn
        
        Private columnEziSmsExpiredCard As System.Data.DataColumn
        
        Private columnEziUserName As System.Data.DataColumn
        
        Private columnEziYourGeneralReference As System.Data.DataColumn
        
        Private columnFamilies_EziPaymentMethod As System.Data.DataColumn
        
        Private columnEziReference As System.Data.DataColumn
        
        Private columnFamilyGUID As System.Data.DataColumn
        
        Private columnMedicareNo As System.Data.DataColumn
        
        Private columnHealthCareNo As System.Data.DataColumn
        
        Private columnLicenceNo As System.Data.DataColumn
        
        Private columnFamilies_CRN As System.Data.DataColumn
        
        Private columnChildrenInOtherCare As System.Data.DataColumn
        
        Private columnCCBPercentage As System.Data.DataColumn
        
        Private columnCCBPercentageLock As System.Data.DataColumn
        
        Private columnBPayReferenceNumber As System.Data.DataColumn
        
        Private columnAllowCreditCheck As System.Data.DataColumn
        
        Private columnFamilies_Visible As System.Data.DataColumn
        
        Private columnChildren_ID As System.Data.DataColumn
        
        Private columnChildren_ChgDate As System.Data.DataColumn
        
        Private columnChildren_ChgUser As System.Data.DataColumn
        
        Private columnChildren_FamilyID As System.Data.DataColumn
        
        Private columnChildren_CRN As System.Data.DataColumn
        
        Private columnFirstName As System.Data.DataColumn
        
        Private columnSurname As System.Data.DataColumn
        
        Private columnDOB As System.Data.DataColumn
        
        Private columnGender As System.Data.DataColumn
        
        Private columnIncludeOnStatement As System.Data.DataColumn
        
        Private columnPrintLabel As System.Data.DataColumn
        
        Private columnPrintReceipt As System.Data.DataColumn
        
        Private columnReligionID As System.Data.DataColumn
        
        Private columnSchoolAge As System.Data.DataColumn
        
        Private columnStartedSchool As System.Data.DataColumn
        
        Private columnSchoolID As System.Data.DataColumn
        
        Private columnEmployeeSponsored As System.Data.DataColumn
        
        Private columnOnWaitingList As System.Data.DataColumn
        
        Private columnApplied As System.Data.DataColumn
        
        Private columnActive As System.Data.DataColumn
        
        Private columnActivateOn As System.Data.DataColumn
        
        Private columnDeactivateOn As System.Data.DataColumn
        
        Private columnChildren_Visible As System.Data.DataColumn
        
        Private columnPriority As System.Data.DataColumn
        
        Private columnBondOpeningBalance As System.Data.DataColumn
        
        Private columnBondCurrentBalance As System.Data.DataColumn
        
        Private columnFirstDay As System.Data.DataColumn
        
        Private columnSickdays As System.Data.DataColumn
        
        Private columnChildren_CentreID As System.Data.DataColumn
        
        Private columnHoursInOtherCare As System.Data.DataColumn
        
        Private columnDefaultBookingType As System.Data.DataColumn
        
        Private columnNotes As System.Data.DataColumn
        
        Private columnNotEligibleForCA As System.Data.DataColumn
        
        Private columnMedication As System.Data.DataColumn
        
        Private columnAllergies As System.Data.DataColumn
        
        Private columnTransportAMID As System.Data.DataColumn
        
        Private columnTransportPMID As System.Data.DataColumn
        
        Private columnTransportAMComment As System.Data.DataColumn
        
        Private columnTransportPMComment As System.Data.DataColumn
        
        Private columnTransportLinkedToBookings As System.Data.DataColumn
        
        Private columnMonAM As System.Data.DataColumn
        
        Private columnMonPM As System.Data.DataColumn
        
        Private columnTueAM As System.Data.DataColumn
        
        Private columnTuePM As System.Data.DataColumn
        
        Private columnWedAM As System.Data.DataColumn
        
        Private columnWedPM As System.Data.DataColumn
        
        Private columnThuAM As System.Data.DataColumn
        
        Private columnThuPM As System.Data.DataColumn
        
        Private columnFriAM As System.Data.DataColumn
        
        Private columnFriPM As System.Data.DataColumn
        
        Private columnSatAM As System.Data.DataColumn
        
        Private columnSatPM As System.Data.DataColumn
        
        Private columnSunAM As System.Data.DataColumn
        
        Private columnSunPM As System.Data.DataColumn
        
        Private columnSupLodgement As System.Data.DataColumn
        
        Private columnExcludeFromLodgement As System.Data.DataColumn
        
        Private columnBSCApproved As System.Data.DataColumn
        
        Private columnASCApproved As System.Data.DataColumn
        
        Private columnVACApproved As System.Data.DataColumn
        
        Private columnDEComments As System.Data.DataColumn
        
        Private columnMaxJETHours As System.Data.DataColumn
        
        Private columnSiblingsInOtherCare As System.Data.DataColumn
        
        Private columnGCCB As System.Data.DataColumn
        
        Private columnEnrolmentIDLDC As System.Data.DataColumn
        
        Private columnEstimatedCCBPercentageLDC As System.Data.DataColumn
        
        Private columnNominatedCCBHoursLDC As System.Data.DataColumn
        
        Private columnEstimatedJETHoursLDC As System.Data.DataColumn
        
        Private columnExtendedHoursReasonLDC As System.Data.DataColumn
        
        Private columnCCBSpecialReasonLDC As System.Data.DataColumn
        
        Private columnEnrolmentIDOCC As System.Data.DataColumn
        
        Private columnEstimatedCCBPercentageOCC As System.Data.DataColumn
        
        Private columnNominatedCCBHoursOCC As System.Data.DataColumn
        
        Private columnEstimatedJETHoursOCC As System.Data.DataColumn
        
        Private columnSiblingsInOtherCareOCC As System.Data.DataColumn
        
        Private columnExtendedHoursReasonOCC As System.Data.DataColumn
        
        Private columnCCBSpecialReasonOCC As System.Data.DataColumn
        
        Private columnEnrolmentIDBSC As System.Data.DataColumn
        
        Private columnEstimatedCCBPercentageBSC As System.Data.DataColumn
        
        Private columnNominatedCCBHoursBSC As System.Data.DataColumn
        
        Private columnEstimatedJETHoursBSC As System.Data.DataColumn
        
        Private columnSiblingsInOtherCareBSC As System.Data.DataColumn
        
        Private columnExtendedHoursReasonBSC As System.Data.DataColumn
        
        Private columnCCBSpecialReasonBSC As System.Data.DataColumn
        
        Private columnEnrolmentIDASC As System.Data.DataColumn
        
        Private columnEstimatedCCBPercentageASC As System.Data.DataColumn
        
        Private columnNominatedCCBHoursASC As System.Data.DataColumn
        
        Private columnEstimatedJETHoursASC As System.Data.DataColumn
        
        Private columnSiblingsInOtherCareASC As System.Data.DataColumn
        
        Private columnExtendedHoursReasonASC As System.Data.DataColumn
        
        Private columnCCBSpecialReasonASC As System.Data.DataColumn
        
        Private columnEnrolmentIDVAC As System.Data.DataColumn
        
        Private columnEstimatedCCBPercentageVAC As System.Data.DataColumn
        
        Private columnNominatedCCBHoursVAC As System.Data.DataColumn
        
        Private columnEstimatedJETHoursVAC As System.Data.DataColumn
        
        Private columnSiblingsInOtherCareVAC As System.Data.DataColumn
        
        Private columnExtendedHoursReasonVAC As System.Data.DataColumn
        
        Private columnCCBSpecialReasonVAC As System.Data.DataColumn
        
        Private columnCCMSOB As System.Data.DataColumn
        
        Private columnYTDAbsences As System.Data.DataColumn
        
        Private columnParentName As System.Data.DataColumn
        
        Private columnChildName As System.Data.DataColumn
                
        Public Event EziReportRowChanging As EziReportRowChangeEventHandler
        
        Public Event EziReportRowChanged As EziReportRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EziReport"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziPayment_IDColumn() As System.Data.DataColumn
            Get
                Return Me.columnEziPayment_ID
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziPayment_ChgDateColumn() As System.Data.DataColumn
            Get
                Return Me.columnEziPayment_ChgDate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziPayment_ChgUserColumn() As System.Data.DataColumn
            Get
                Return Me.columnEziPayment_ChgUser
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziPaymentReferenceColumn() As System.Data.DataColumn
            Get
                Return Me.columnEziPaymentReference
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziUploadDateColumn() As System.Data.DataColumn
            Get
                Return Me.columnEziUploadDate
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziPaymentAmountColumn() As System.Data.DataColumn
            Get
                Return Me.columnEziPaymentAmount
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziStatusColumn() As System.Data.DataColumn
            Get
                Return Me.columnEziStatus
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziKMStatusColumn() As System.Data.DataColumn
            Get
                Return Me.columnEziKMStatus
            End Get
        End Property
        
    End Class
    
End Class
