Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FamiliesDataTable
        Inherits Global.System.Data.TypedTableBase(Of FamiliesRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnFamilyGUID As Global.System.Data.DataColumn
        
        Private columnOldRefCode As Global.System.Data.DataColumn
        
        Private columnCentreID As Global.System.Data.DataColumn
        
        Private columnGuardiansTitle As Global.System.Data.DataColumn
        
        Private columnGuardiansFirstName As Global.System.Data.DataColumn
        
        Private columnGuardiansSurname As Global.System.Data.DataColumn
        
        Private columnGuardiansStreet As Global.System.Data.DataColumn
        
        Private columnGuardiansSuburbID As Global.System.Data.DataColumn
        
        Private columnGuardiansDOB As Global.System.Data.DataColumn
        
        Private columnGuardiansHomePhone As Global.System.Data.DataColumn
        
        Private columnGuardiansMobilePhone As Global.System.Data.DataColumn
        
        Private columnGuardiansEmployerName As Global.System.Data.DataColumn
        
        Private columnGuardiansEmployerPhone As Global.System.Data.DataColumn
        
        Private columnParentGuardianServiceClientID As Global.System.Data.DataColumn
        
        Private columnEMail As Global.System.Data.DataColumn
        
        Private columnEmail2 As Global.System.Data.DataColumn
        
        Private columnIncludeEmail1 As Global.System.Data.DataColumn
        
        Private columnIncludeEmail2 As Global.System.Data.DataColumn
        
        Private columnGovNotes As Global.System.Data.DataColumn
        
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
        
        Private columnPartnersSuburbID As Global.System.Data.DataColumn
        
        Private columnPartnersHomePhone As Global.System.Data.DataColumn
        
        Private columnPartnersMobilePhone As Global.System.Data.DataColumn
        
        Private columnAmbulanceSubscriber As Global.System.Data.DataColumn
        
        Private columnAmbulanceSubscriptionNo As Global.System.Data.DataColumn
        
        Private columnPartnersEmployerName As Global.System.Data.DataColumn
        
        Private columnPartnersEmployerPhone As Global.System.Data.DataColumn
        
        Private columnDoctorsName As Global.System.Data.DataColumn
        
        Private columnDoctorsStreet As Global.System.Data.DataColumn
        
        Private columnDoctorsSuburbID As Global.System.Data.DataColumn
        
        Private columnDoctorsPhone As Global.System.Data.DataColumn
        
        Private columnDentistName As Global.System.Data.DataColumn
        
        Private columnDentistPhone As Global.System.Data.DataColumn
        
        Private columnComments As Global.System.Data.DataColumn
        
        Private columnDrawer As Global.System.Data.DataColumn
        
        Private columnBankID As Global.System.Data.DataColumn
        
        Private columnBranch As Global.System.Data.DataColumn
        
        Private columnAcceptArrangements As Global.System.Data.DataColumn
        
        Private columnPrintMedicareReceipts As Global.System.Data.DataColumn
        
        Private columnPrintStatement As Global.System.Data.DataColumn
        
        Private columnEziReference As Global.System.Data.DataColumn
        
        Private columnEziYourSystemReference As Global.System.Data.DataColumn
        
        Private columnEziYourGeneralReference As Global.System.Data.DataColumn
        
        Private columnEziStatusCode As Global.System.Data.DataColumn
        
        Private columnEziStatusDescription As Global.System.Data.DataColumn
        
        Private columnEziDebit As Global.System.Data.DataColumn
        
        Private columnEziDebitMaxAmount As Global.System.Data.DataColumn
        
        Private columnEziContractStartDate As Global.System.Data.DataColumn
        
        Private columnEziSmsPaymentReminder As Global.System.Data.DataColumn
        
        Private columnEziSmsFailedNotification As Global.System.Data.DataColumn
        
        Private columnEziSmsExpiredCard As Global.System.Data.DataColumn
        
        Private columnEziPaymentMethod As Global.System.Data.DataColumn
        
        Private columnCCExpiry As Global.System.Data.DataColumn
        
        Private columnMedicareNo As Global.System.Data.DataColumn
        
        Private columnHealthCareNo As Global.System.Data.DataColumn
        
        Private columnLicenceNo As Global.System.Data.DataColumn
        
        Private columnEziPhone As Global.System.Data.DataColumn
        
        Private columnCRN As Global.System.Data.DataColumn
        
        Private columnChildrenInOtherCare As Global.System.Data.DataColumn
        
        Private columnCCBPercentage As Global.System.Data.DataColumn
        
        Private columnCCBPercentageLock As Global.System.Data.DataColumn
        
        Private columnBPayReferenceNumber As Global.System.Data.DataColumn
        
        Private columnAllowCreditCheck As Global.System.Data.DataColumn
        
        Private columnVisible As Global.System.Data.DataColumn
        
        Private columnCentreGuid As Global.System.Data.DataColumn
        
        Private columnIsPartnerContactKioskVisible As Global.System.Data.DataColumn
        
        Private columnIsEmergencyContact1KioskVisible As Global.System.Data.DataColumn
        
        Private columnIsEmergencyContact2KioskVisible As Global.System.Data.DataColumn
        
        Private columnIsEmergencyContact3KioskVisible As Global.System.Data.DataColumn
        
        Private columnGuardiansSuburbGuid As Global.System.Data.DataColumn
        
        Private columnPartnersSuburbGuid As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FamiliesRowChanging As FamiliesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FamiliesRowChanged As FamiliesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FamiliesRowDeleting As FamiliesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FamiliesRowDeleted As FamiliesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AllowCreditCheckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowCreditCheck
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CentreGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsPartnerContactKioskVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPartnerContactKioskVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsEmergencyContact1KioskVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsEmergencyContact1KioskVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsEmergencyContact2KioskVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsEmergencyContact2KioskVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsEmergencyContact3KioskVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsEmergencyContact3KioskVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GuardiansSuburbGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansSuburbGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PartnersSuburbGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersSuburbGuid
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FamiliesRow
            Get
                Return CType(Me.Rows(index),FamiliesRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddFamiliesRow(ByVal row As FamiliesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddFamiliesRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal FamilyGUID As String,  _
                    ByVal OldRefCode As String,  _
                    ByVal CentreID As Integer,  _
                    ByVal GuardiansTitle As String,  _
                    ByVal GuardiansFirstName As String,  _
                    ByVal GuardiansSurname As String,  _
                    ByVal GuardiansStreet As String,  _
                    ByVal GuardiansSuburbID As Integer,  _
                    ByVal GuardiansDOB As Date,  _
                    ByVal GuardiansHomePhone As String,  _
                    ByVal GuardiansMobilePhone As String,  _
                    ByVal GuardiansEmployerName As String,  _
                    ByVal GuardiansEmployerPhone As String,  _
                    ByVal ParentGuardianServiceClientID As String,  _
                    ByVal EMail As String,  _
                    ByVal Email2 As String,  _
                    ByVal IncludeEmail1 As Boolean,  _
                    ByVal IncludeEmail2 As Boolean,  _
                    ByVal GovNotes As String,  _
                    ByVal EmergenceyContact1 As String,  _
                    ByVal EmergenceyPhone1 As String,  _
                    ByVal EmergenceyMobile1 As String,  _
                    ByVal EmergenceyContact2 As String,  _
                    ByVal EmergenceyPhone2 As String,  _
                    ByVal EmergenceyMobile2 As String,  _
                    ByVal EmergenceyContact3 As String,  _
                    ByVal EmergenceyPhone3 As String,  _
                    ByVal EmergenceyMobile3 As String,  _
                    ByVal PartnersTitle As String,  _
                    ByVal PartnersFirstName As String,  _
                    ByVal PartnersSurname As String,  _
                    ByVal PartnersStreet As String,  _
                    ByVal PartnersSuburbID As Integer,  _
                    ByVal PartnersHomePhone As String,  _
                    ByVal PartnersMobilePhone As String,  _
                    ByVal AmbulanceSubscriber As Boolean,  _
                    ByVal AmbulanceSubscriptionNo As String,  _
                    ByVal PartnersEmployerName As String,  _
                    ByVal PartnersEmployerPhone As String,  _
                    ByVal DoctorsName As String,  _
                    ByVal DoctorsStreet As String,  _
                    ByVal DoctorsSuburbID As Integer,  _
                    ByVal DoctorsPhone As String,  _
                    ByVal DentistName As String,  _
                    ByVal DentistPhone As String,  _
                    ByVal Comments As String,  _
                    ByVal Drawer As String,  _
                    ByVal BankID As Integer,  _
                    ByVal Branch As String,  _
                    ByVal AcceptArrangements As Boolean,  _
                    ByVal PrintMedicareReceipts As Boolean,  _
                    ByVal PrintStatement As Boolean,  _
                    ByVal EziReference As String,  _
                    ByVal EziYourSystemReference As String,  _
                    ByVal EziYourGeneralReference As String,  _
                    ByVal EziStatusCode As String,  _
                    ByVal EziStatusDescription As String,  _
                    ByVal EziDebit As Boolean,  _
                    ByVal EziDebitMaxAmount As Decimal,  _
                    ByVal EziContractStartDate As Date,  _
                    ByVal EziSmsPaymentReminder As Boolean,  _
                    ByVal EziSmsFailedNotification As Boolean,  _
                    ByVal EziSmsExpiredCard As Boolean,  _
                    ByVal EziPaymentMethod As String,  _
                    ByVal CCExpiry As String,  _
                    ByVal MedicareNo As String,  _
                    ByVal HealthCareNo As String,  _
                    ByVal LicenceNo As String,  _
                    ByVal EziPhone As String,  _
                    ByVal CRN As String,  _
                    ByVal ChildrenInOtherCare As Short,  _
                    ByVal CCBPercentage As Decimal,  _
                    ByVal CCBPercentageLock As Boolean,  _
                    ByVal BPayReferenceNumber As String,  _
                    ByVal AllowCreditCheck As Boolean,  _
                    ByVal Visible As Boolean,  _
                    ByVal CentreGuid As String,  _
                    ByVal IsPartnerContactKioskVisible As Boolean,  _
                    ByVal IsEmergencyContact1KioskVisible As Boolean,  _
                    ByVal IsEmergencyContact2KioskVisible As Boolean,  _
                    ByVal IsEmergencyContact3KioskVisible As Boolean,  _
                    ByVal GuardiansSuburbGuid As String,  _
                    ByVal PartnersSuburbGuid As String,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String) As FamiliesRow
            Dim rowFamiliesRow As FamiliesRow = CType(Me.NewRow,FamiliesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, FamilyGUID, OldRefCode, CentreID, GuardiansTitle, GuardiansFirstName, GuardiansSurname, GuardiansStreet, GuardiansSuburbID, GuardiansDOB, GuardiansHomePhone, GuardiansMobilePhone, GuardiansEmployerName, GuardiansEmployerPhone, ParentGuardianServiceClientID, EMail, Email2, IncludeEmail1, IncludeEmail2, GovNotes, EmergenceyContact1, EmergenceyPhone1, EmergenceyMobile1, EmergenceyContact2, EmergenceyPhone2, EmergenceyMobile2, EmergenceyContact3, EmergenceyPhone3, EmergenceyMobile3, PartnersTitle, PartnersFirstName, PartnersSurname, PartnersStreet, PartnersSuburbID, PartnersHomePhone, PartnersMobilePhone, AmbulanceSubscriber, AmbulanceSubscriptionNo, PartnersEmployerName, PartnersEmployerPhone, DoctorsName, DoctorsStreet, DoctorsSuburbID, DoctorsPhone, DentistName, DentistPhone, Comments, Drawer, BankID, Branch, AcceptArrangements, PrintMedicareReceipts, PrintStatement, EziReference, EziYourSystemReference, EziYourGeneralReference, EziStatusCode, EziStatusDescription, EziDebit, EziDebitMaxAmount, EziContractStartDate, EziSmsPaymentReminder, EziSmsFailedNotification, EziSmsExpiredCard, EziPaymentMethod, CCExpiry, MedicareNo, HealthCareNo, LicenceNo, EziPhone, CRN, ChildrenInOtherCare, CCBPercentage, CCBPercentageLock, BPayReferenceNumber, AllowCreditCheck, Visible, CentreGuid, IsPartnerContactKioskVisible, IsEmergencyContact1KioskVisible, IsEmergencyContact2KioskVisible, IsEmergencyContact3KioskVisible, GuardiansSuburbGuid, PartnersSuburbGuid, ModifiedOn, ModifiedBy}
            rowFamiliesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFamiliesRow)
            Return rowFamiliesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As FamiliesRow
            Return CType(Me.Rows.Find(New Object() {ID}),FamiliesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FamiliesDataTable = CType(MyBase.Clone,FamiliesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FamiliesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnFamilyGUID = MyBase.Columns("FamilyGUID")
            Me.columnOldRefCode = MyBase.Columns("OldRefCode")
            Me.columnCentreID = MyBase.Columns("CentreID")
            Me.columnGuardiansTitle = MyBase.Columns("GuardiansTitle")
            Me.columnGuardiansFirstName = MyBase.Columns("GuardiansFirstName")
            Me.columnGuardiansSurname = MyBase.Columns("GuardiansSurname")
            Me.columnGuardiansStreet = MyBase.Columns("GuardiansStreet")
            Me.columnGuardiansSuburbID = MyBase.Columns("GuardiansSuburbID")
            Me.columnGuardiansDOB = MyBase.Columns("GuardiansDOB")
            Me.columnGuardiansHomePhone = MyBase.Columns("GuardiansHomePhone")
            Me.columnGuardiansMobilePhone = MyBase.Columns("GuardiansMobilePhone")
            Me.columnGuardiansEmployerName = MyBase.Columns("GuardiansEmployerName")
            Me.columnGuardiansEmployerPhone = MyBase.Columns("GuardiansEmployerPhone")
            Me.columnParentGuardianServiceClientID = MyBase.Columns("ParentGuardianServiceClientID")
            Me.columnEMail = MyBase.Columns("EMail")
            Me.columnEmail2 = MyBase.Columns("Email2")
            Me.columnIncludeEmail1 = MyBase.Columns("IncludeEmail1")
            Me.columnIncludeEmail2 = MyBase.Columns("IncludeEmail2")
            Me.columnGovNotes = MyBase.Columns("GovNotes")
            Me.columnEmergenceyContact1 = MyBase.Columns("EmergenceyContact1")
            Me.columnEmergenceyPhone1 = MyBase.Columns("EmergenceyPhone1")
            Me.columnEmergenceyMobile1 = MyBase.Columns("EmergenceyMobile1")
            Me.columnEmergenceyContact2 = MyBase.Columns("EmergenceyContact2")
            Me.columnEmergenceyPhone2 = MyBase.Columns("EmergenceyPhone2")
            Me.columnEmergenceyMobile2 = MyBase.Columns("EmergenceyMobile2")
            Me.columnEmergenceyContact3 = MyBase.Columns("EmergenceyContact3")
            Me.columnEmergenceyPhone3 = MyBase.Columns("EmergenceyPhone3")
            Me.columnEmergenceyMobile3 = MyBase.Columns("EmergenceyMobile3")
            Me.columnPartnersTitle = MyBase.Columns("PartnersTitle")
            Me.columnPartnersFirstName = MyBase.Columns("PartnersFirstName")
            Me.columnPartnersSurname = MyBase.Columns("PartnersSurname")
            Me.columnPartnersStreet = MyBase.Columns("PartnersStreet")
            Me.columnPartnersSuburbID = MyBase.Columns("PartnersSuburbID")
            Me.columnPartnersHomePhone = MyBase.Columns("PartnersHomePhone")
            Me.columnPartnersMobilePhone = MyBase.Columns("PartnersMobilePhone")
            Me.columnAmbulanceSubscriber = MyBase.Columns("AmbulanceSubscriber")
            Me.columnAmbulanceSubscriptionNo = MyBase.Columns("AmbulanceSubscriptionNo")
            Me.columnPartnersEmployerName = MyBase.Columns("PartnersEmployerName")
            Me.columnPartnersEmployerPhone = MyBase.Columns("PartnersEmployerPhone")
            Me.columnDoctorsName = MyBase.Columns("DoctorsName")
            Me.columnDoctorsStreet = MyBase.Columns("DoctorsStreet")
            Me.columnDoctorsSuburbID = MyBase.Columns("DoctorsSuburbID")
            Me.columnDoctorsPhone = MyBase.Columns("DoctorsPhone")
            Me.columnDentistName = MyBase.Columns("DentistName")
            Me.columnDentistPhone = MyBase.Columns("DentistPhone")
            Me.columnComments = MyBase.Columns("Comments")
            Me.columnDrawer = MyBase.Columns("Drawer")
            Me.columnBankID = MyBase.Columns("BankID")
            Me.columnBranch = MyBase.Columns("Branch")
            Me.columnAcceptArrangements = MyBase.Columns("AcceptArrangements")
            Me.columnPrintMedicareReceipts = MyBase.Columns("PrintMedicareReceipts")
            Me.columnPrintStatement = MyBase.Columns("PrintStatement")
            Me.columnEziReference = MyBase.Columns("EziReference")
            Me.columnEziYourSystemReference = MyBase.Columns("EziYourSystemReference")
            Me.columnEziYourGeneralReference = MyBase.Columns("EziYourGeneralReference")
            Me.columnEziStatusCode = MyBase.Columns("EziStatusCode")
            Me.columnEziStatusDescription = MyBase.Columns("EziStatusDescription")
            Me.columnEziDebit = MyBase.Columns("EziDebit")
            Me.columnEziDebitMaxAmount = MyBase.Columns("EziDebitMaxAmount")
            Me.columnEziContractStartDate = MyBase.Columns("EziContractStartDate")
            Me.columnEziSmsPaymentReminder = MyBase.Columns("EziSmsPaymentReminder")
            Me.columnEziSmsFailedNotification = MyBase.Columns("EziSmsFailedNotification")
            Me.columnEziSmsExpiredCard = MyBase.Columns("EziSmsExpiredCard")
            Me.columnEziPaymentMethod = MyBase.Columns("EziPaymentMethod")
            Me.columnCCExpiry = MyBase.Columns("CCExpiry")
            Me.columnMedicareNo = MyBase.Columns("MedicareNo")
            Me.columnHealthCareNo = MyBase.Columns("HealthCareNo")
            Me.columnLicenceNo = MyBase.Columns("LicenceNo")
            Me.columnEziPhone = MyBase.Columns("EziPhone")
            Me.columnCRN = MyBase.Columns("CRN")
            Me.columnChildrenInOtherCare = MyBase.Columns("ChildrenInOtherCare")
            Me.columnCCBPercentage = MyBase.Columns("CCBPercentage")
            Me.columnCCBPercentageLock = MyBase.Columns("CCBPercentageLock")
            Me.columnBPayReferenceNumber = MyBase.Columns("BPayReferenceNumber")
            Me.columnAllowCreditCheck = MyBase.Columns("AllowCreditCheck")
            Me.columnVisible = MyBase.Columns("Visible")
            Me.columnCentreGuid = MyBase.Columns("CentreGuid")
            Me.columnIsPartnerContactKioskVisible = MyBase.Columns("IsPartnerContactKioskVisible")
            Me.columnIsEmergencyContact1KioskVisible = MyBase.Columns("IsEmergencyContact1KioskVisible")
            Me.columnIsEmergencyContact2KioskVisible = MyBase.Columns("IsEmergencyContact2KioskVisible")
            Me.columnIsEmergencyContact3KioskVisible = MyBase.Columns("IsEmergencyContact3KioskVisible")
            Me.columnGuardiansSuburbGuid = MyBase.Columns("GuardiansSuburbGuid")
            Me.columnPartnersSuburbGuid = MyBase.Columns("PartnersSuburbGuid")
            Me.columnModifiedOn = MyBase.Columns("ModifiedOn")
            Me.columnModifiedBy = MyBase.Columns("ModifiedBy")
        End Sub
        
    End Class
    
End Class
