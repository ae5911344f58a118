Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CentreDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentreDetailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KFundingWeeksPerYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFundingWeeksPerYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KFundingDaysPerWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFundingDaysPerWeek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KFundingAmountAllocatedPerSessionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFundingAmountAllocatedPerSession
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KFundingAmountAllocatedPerWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFundingAmountAllocatedPerWeek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DisplayCCITSToolBarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayCCITSToolBar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DisplayCCMSToolBarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayCCMSToolBar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KioskTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKioskType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OasisExcelFilePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOasisExcelFilePath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OasisDigitalKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOasisDigitalKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KMKioskDigitalKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKMKioskDigitalKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KioskLastChangesIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKioskLastChangesId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BookingsUploadedDateUtcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBookingsUploadedDateUtc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziDebitCustomerIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEziDebitCustomerId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EziDebitCustomerReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEziDebitCustomerReference
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SupportExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupportExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KioskExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKioskExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OpeningTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpeningTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClosingTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClosingTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxNumberOfChildrenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxNumberOfChildren
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ServiceTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ServiceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SuburbGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuburbGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShowCCSToolBarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowCCSToolBar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DisplayCCMSOptionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayCCMSOptions
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShowCCMSToolBarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowCCMSToolBar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CentreDetailsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreDetailsID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UseGlobalBookingsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseGlobalBookings
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModifiedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifiedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModifiedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifiedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCSDeviceRegistrationStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCSDeviceRegistrationStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCSDeviceNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCSDeviceName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCSDeviceExpiryOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCSDeviceExpiryOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCSDeviceKeyExpiryOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCSDeviceKeyExpiryOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCSPRODAOrgIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCSPRODAOrgId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCSRSAPrivateKeyXMLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCSRSAPrivateKeyXML
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCSProviderIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCSProviderId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CentreDetailsRow
            Get
                Return CType(Me.Rows(index),CentreDetailsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CentreDetailsRowChanging As CentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CentreDetailsRowChanged As CentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CentreDetailsRowDeleting As CentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CentreDetailsRowDeleted As CentreDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCentreDetailsRow(ByVal row As CentreDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCentreDetailsRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal CentreDetailsGUID As String,  _
                    ByVal Name As String,  _
                    ByVal RegoNo As String,  _
                    ByVal RegoNo1 As String,  _
                    ByVal RegoNo2 As String,  _
                    ByVal RegoNo3 As String,  _
                    ByVal LicExpiryDate As Date,  _
                    ByVal LicExpiryDate1 As Date,  _
                    ByVal LicExpiryDate2 As Date,  _
                    ByVal LicExpiryDate3 As Date,  _
                    ByVal GroupCode As String,  _
                    ByVal Street As String,  _
                    ByVal SuburbID As Integer,  _
                    ByVal Phone As String,  _
                    ByVal Fax As String,  _
                    ByVal ACN As String,  _
                    ByVal ABN As String,  _
                    ByVal TypeOfCentre As Short,  _
                    ByVal Notes As String,  _
                    ByVal YearWeek As String,  _
                    ByVal SystemDate As Date,  _
                    ByVal StandardHourlyRate As Decimal,  _
                    ByVal UseJETOption As Boolean,  _
                    ByVal UseBirthdayReminders As Boolean,  _
                    ByVal UseImmunisationReminders As Boolean,  _
                    ByVal UseFamilyReminders As Boolean,  _
                    ByVal UsePhotos As Boolean,  _
                    ByVal UseMultiCentres As Boolean,  _
                    ByVal GridColumnRatio As Decimal,  _
                    ByVal UseTransportOption As Boolean,  _
                    ByVal UseExcursionsOption As Boolean,  _
                    ByVal DeactivateCCMS As Boolean,  _
                    ByVal CCMSTransactionsHaveAccurred As Boolean,  _
                    ByVal AuthorisedSignatory As String,  _
                    ByVal ReceiptMessage As String,  _
                    ByVal SpecialFlag As Short,  _
                    ByVal BackGroundColour As Integer,  _
                    ByVal BackGroundColourCode As Integer,  _
                    ByVal EnrolmentUpdatedDate As Date,  _
                    ByVal CCBApprovalIDLDC As String,  _
                    ByVal CCBApprovalIDBSC As String,  _
                    ByVal CCBApprovalIDASC As String,  _
                    ByVal CCBApprovalIDVAC As String,  _
                    ByVal CCBApprovalIDOCC As String,  _
                    ByVal CCBApprovalIDFDC As String,  _
                    ByVal CCBApprovalIDPS As String,  _
                    ByVal CCBApprovalIDIHC As String,  _
                    ByVal CCBApprovalIDNAN As String,  _
                    ByVal CCBApprovalDateLDC As Date,  _
                    ByVal CCBApprovalDateBSC As Date,  _
                    ByVal CCBApprovalDateASC As Date,  _
                    ByVal CCBApprovalDateVAC As Date,  _
                    ByVal CCBApprovalDateFDC As Date,  _
                    ByVal CCBApprovalDatePS As Date,  _
                    ByVal CCBApprovalDateOCC As Date,  _
                    ByVal CCBApprovalDateIHC As Date,  _
                    ByVal CCBApprovalDateNAN As Date,  _
                    ByVal CCMSStartWeek As String,  _
                    ByVal CCMSLogonID As String,  _
                    ByVal CCMSPassword As String,  _
                    ByVal CCMSPayeeID As String,  _
                    ByVal CCMSPayeeUsername As String,  _
                    ByVal CCMSPayeePassword As String,  _
                    ByVal CCMSOrganisationID As String,  _
                    ByVal KM_StartWeek As String,  _
                    ByVal KM_RegoNoLDC As String,  _
                    ByVal KM_RegoNoBSC As String,  _
                    ByVal KM_RegoNoASC As String,  _
                    ByVal KM_RegoNoVAC As String,  _
                    ByVal KM_RegoNoOCC As String,  _
                    ByVal KM_RegoNoFDC As String,  _
                    ByVal KM_RegoNoPS As String,  _
                    ByVal KM_RegoNoNAN As String,  _
                    ByVal KM_ExpiryDateLDC As Date,  _
                    ByVal KM_ExpiryDateBSC As Date,  _
                    ByVal KM_ExpiryDateASC As Date,  _
                    ByVal KM_ExpiryDateVAC As Date,  _
                    ByVal KM_ExpiryDateOCC As Date,  _
                    ByVal KM_ExpiryDateFDC As Date,  _
                    ByVal KM_ExpiryDatePS As Date,  _
                    ByVal KM_ExpiryDateNAN As Date,  _
                    ByVal CCMSPaymentsLastDownloaded As Date,  _
                    ByVal EziClientCode As String,  _
                    ByVal EziBranchCode As String,  _
                    ByVal EziDebitEmail As String,  _
                    ByVal EziDebitManualEntry As Boolean,  _
                    ByVal EziDebitDigitalKey As String,  _
                    ByVal EziDebitDownloadedDate As Date,  _
                    ByVal EMailReportsTo As String,  _
                    ByVal StatementMessage As String,  _
                    ByVal Disclaimer As String,  _
                    ByVal BankAccountName As String,  _
                    ByVal BankName As String,  _
                    ByVal BankBSB As String,  _
                    ByVal BankAccountNo As String,  _
                    ByVal BPayBillerCode As String,  _
                    ByVal BPayCustomerPrefix As String,  _
                    ByVal DisplaySystemReminder As Boolean,  _
                    ByVal EmailAddress As String,  _
                    ByVal EmailIncoming As String,  _
                    ByVal EmailOutgoing As String,  _
                    ByVal EmailUserName As String,  _
                    ByVal EmailPassword As String,  _
                    ByVal EmailPort As Short,  _
                    ByVal EmailSSL As Boolean,  _
                    ByVal EmailClient As String,  _
                    ByVal SigPath As String,  _
                    ByVal StatementLogoPath As String,  _
                    ByVal LogonImagePath As String,  _
                    ByVal SignatoryName As String,  _
                    ByVal SignatoryPosition As String,  _
                    ByVal ProxyUserName As String,  _
                    ByVal ProxyUserPassword As String,  _
                    ByVal DatabaseVersion As Decimal,  _
                    ByVal ProgramConverted As String,  _
                    ByVal KFundingScheme As Boolean,  _
                    ByVal KFundingYearlyAmount As Decimal,  _
                    ByVal KFundingWeeksPerYear As Short,  _
                    ByVal KFundingDaysPerWeek As Short,  _
                    ByVal KFundingAmountAllocatedPerSession As Decimal,  _
                    ByVal KFundingAmountAllocatedPerWeek As Decimal,  _
                    ByVal DisplayCCITSToolBar As Boolean,  _
                    ByVal DisplayCCMSToolBar As Boolean,  _
                    ByVal KioskType As String,  _
                    ByVal OasisExcelFilePath As String,  _
                    ByVal OasisDigitalKey As String,  _
                    ByVal KMKioskDigitalKey As String,  _
                    ByVal KioskLastChangesId As Short,  _
                    ByVal BookingsUploadedDateUtc As Date,  _
                    ByVal EziDebitCustomerId As String,  _
                    ByVal EziDebitCustomerReference As String,  _
                    ByVal SupportExpiryDate As Date,  _
                    ByVal KioskExpiryDate As Date,  _
                    ByVal OpeningTime As String,  _
                    ByVal ClosingTime As String,  _
                    ByVal MaxNumberOfChildren As Short,  _
                    ByVal ServiceType As String,  _
                    ByVal ServiceID As String,  _
                    ByVal SuburbGuid As String,  _
                    ByVal ShowCCSToolBar As Boolean,  _
                    ByVal DisplayCCMSOptions As Boolean,  _
                    ByVal ShowCCMSToolBar As Boolean,  _
                    ByVal CentreDetailsID As Integer,  _
                    ByVal UseGlobalBookings As Boolean,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String,  _
                    ByVal CCSDeviceRegistrationStatus As String,  _
                    ByVal CCSDeviceName As String,  _
                    ByVal CCSDeviceExpiryOn As Date,  _
                    ByVal CCSDeviceKeyExpiryOn As Date,  _
                    ByVal CCSPRODAOrgId As String,  _
                    ByVal CCSRSAPrivateKeyXML As String,  _
                    ByVal CCSProviderId As String) As CentreDetailsRow
            Dim rowCentreDetailsRow As CentreDetailsRow = CType(Me.NewRow,CentreDetailsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, CentreDetailsGUID, Name, RegoNo, RegoNo1, RegoNo2, RegoNo3, LicExpiryDate, LicExpiryDate1, LicExpiryDate2, LicExpiryDate3, GroupCode, Street, SuburbID, Phone, Fax, ACN, ABN, TypeOfCentre, Notes, YearWeek, SystemDate, StandardHourlyRate, UseJETOption, UseBirthdayReminders, UseImmunisationReminders, UseFamilyReminders, UsePhotos, UseMultiCentres, GridColumnRatio, UseTransportOption, UseExcursionsOption, DeactivateCCMS, CCMSTransactionsHaveAccurred, AuthorisedSignatory, ReceiptMessage, SpecialFlag, BackGroundColour, BackGroundColourCode, EnrolmentUpdatedDate, CCBApprovalIDLDC, CCBApprovalIDBSC, CCBApprovalIDASC, CCBApprovalIDVAC, CCBApprovalIDOCC, CCBApprovalIDFDC, CCBApprovalIDPS, CCBApprovalIDIHC, CCBApprovalIDNAN, CCBApprovalDateLDC, CCBApprovalDateBSC, CCBApprovalDateASC, CCBApprovalDateVAC, CCBApprovalDateFDC, CCBApprovalDatePS, CCBApprovalDateOCC, CCBApprovalDateIHC, CCBApprovalDateNAN, CCMSStartWeek, CCMSLogonID, CCMSPassword, CCMSPayeeID, CCMSPayeeUsername, CCMSPayeePassword, CCMSOrganisationID, KM_StartWeek, KM_RegoNoLDC, KM_RegoNoBSC, KM_RegoNoASC, KM_RegoNoVAC, KM_RegoNoOCC, KM_RegoNoFDC, KM_RegoNoPS, KM_RegoNoNAN, KM_ExpiryDateLDC, KM_ExpiryDateBSC, KM_ExpiryDateASC, KM_ExpiryDateVAC, KM_ExpiryDateOCC, KM_ExpiryDateFDC, KM_ExpiryDatePS, KM_ExpiryDateNAN, CCMSPaymentsLastDownloaded, EziClientCode, EziBranchCode, EziDebitEmail, EziDebitManualEntry, EziDebitDigitalKey, EziDebitDownloadedDate, EMailReportsTo, StatementMessage, Disclaimer, BankAccountName, BankName, BankBSB, BankAccountNo, BPayBillerCode, BPayCustomerPrefix, DisplaySystemReminder, EmailAddress, EmailIncoming, EmailOutgoing, EmailUserName, EmailPassword, EmailPort, EmailSSL, EmailClient, SigPath, StatementLogoPath, LogonImagePath, SignatoryName, SignatoryPosition, ProxyUserName, ProxyUserPassword, DatabaseVersion, ProgramConverted, KFundingScheme, KFundingYearlyAmount, KFundingWeeksPerYear, KFundingDaysPerWeek, KFundingAmountAllocatedPerSession, KFundingAmountAllocatedPerWeek, DisplayCCITSToolBar, DisplayCCMSToolBar, KioskType, OasisExcelFilePath, OasisDigitalKey, KMKioskDigitalKey, KioskLastChangesId, BookingsUploadedDateUtc, EziDebitCustomerId, EziDebitCustomerReference, SupportExpiryDate, KioskExpiryDate, OpeningTime, ClosingTime, MaxNumberOfChildren, ServiceType, ServiceID, SuburbGuid, ShowCCSToolBar, DisplayCCMSOptions, ShowCCMSToolBar, CentreDetailsID, UseGlobalBookings, ModifiedOn, ModifiedBy, CCSDeviceRegistrationStatus, CCSDeviceName, CCSDeviceExpiryOn, CCSDeviceKeyExpiryOn, CCSPRODAOrgId, CCSRSAPrivateKeyXML, CCSProviderId}
            rowCentreDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCentreDetailsRow)
            Return rowCentreDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CentreDetailsRow
            Return CType(Me.Rows.Find(New Object() {ID}),CentreDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CentreDetailsDataTable = CType(MyBase.Clone,CentreDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CentreDetailsDataTable()
        End Function
        
    End Class
    
End Class
