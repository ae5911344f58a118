Option Strict Off
Option Explicit On

Partial Public Class dsEziPayments
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EziReportDataTable
        Inherits Global.System.Data.TypedTableBase(Of EziReportRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EziReportRowDeleting As EziReportRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EziReportRowDeleted As EziReportRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEziReportRow(ByVal row As EziReportRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEziReportRow( _
                    ByVal EziPayment_ChgDate As Date,  _
                    ByVal EziPayment_ChgUser As Integer,  _
                    ByVal EziPaymentReference As String,  _
                    ByVal EziUploadDate As Date,  _
                    ByVal EziPaymentAmount As Decimal,  _
                    ByVal EziStatus As String,  _
                    ByVal EziKMStatus As String,  _
                    ByVal FamilyReference As String,  _
                    ByVal EziPayment_FamilyID As Integer,  _
                    ByVal ChildID As Integer,  _
                    ByVal EziDebitDate As String,  _
                    ByVal EziPaymentID As String,  _
                    ByVal EziPayment_EziPaymentMethod As String,  _
                    ByVal EziCustomerAmount As Decimal,  _
                    ByVal EziSetupFee As Decimal,  _
                    ByVal EziTranFeeClient As Decimal,  _
                    ByVal EziTranFeeCust As Decimal,  _
                    ByVal EziSettlementDate As String,  _
                    ByVal EziInvoiceID As String,  _
                    ByVal EziPaymentStatus As String,  _
                    ByVal EziBankReturnCode As Integer,  _
                    ByVal EziBankFailedReason As String,  _
                    ByVal TransactionID As Integer,  _
                    ByVal Families_ChgDate As Date,  _
                    ByVal Families_ChgUser As Integer,  _
                    ByVal OldRefCode As String,  _
                    ByVal Families_CentreID As Integer,  _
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
                    ByVal EMail As String,  _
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
                    ByVal Comments As String,  _
                    ByVal Drawer As String,  _
                    ByVal BankID As Integer,  _
                    ByVal Branch As String,  _
                    ByVal AcceptArrangements As Boolean,  _
                    ByVal PrintMedicareReceipts As Boolean,  _
                    ByVal EziDebit As Boolean,  _
                    ByVal EziDebitMaxAmount As Decimal,  _
                    ByVal EziDebitReferenceCode As String,  _
                    ByVal PrintStatement As Boolean,  _
                    ByVal EziYourSystemReference As String,  _
                    ByVal EziContractStartDate As Date,  _
                    ByVal EziSmsPaymentReminder As Boolean,  _
                    ByVal EziSmsFailedNotification As Boolean,  _
                    ByVal EziSmsExpiredCard As Boolean,  _
                    ByVal EziUserName As String,  _
                    ByVal EziYourGeneralReference As String,  _
                    ByVal Families_EziPaymentMethod As String,  _
                    ByVal EziReference As String,  _
                    ByVal FamilyGUID As String,  _
                    ByVal MedicareNo As String,  _
                    ByVal HealthCareNo As String,  _
                    ByVal LicenceNo As String,  _
                    ByVal Families_CRN As String,  _
                    ByVal ChildrenInOtherCare As Short,  _
                    ByVal CCBPercentage As Decimal,  _
                    ByVal CCBPercentageLock As Boolean,  _
                    ByVal BPayReferenceNumber As String,  _
                    ByVal AllowCreditCheck As Boolean,  _
                    ByVal Families_Visible As Boolean,  _
                    ByVal Children_ChgDate As Date,  _
                    ByVal Children_ChgUser As Integer,  _
                    ByVal Children_FamilyID As Integer,  _
                    ByVal Children_CRN As String,  _
                    ByVal FirstName As String,  _
                    ByVal Surname As String,  _
                    ByVal DOB As Date,  _
                    ByVal Gender As String,  _
                    ByVal IncludeOnStatement As Boolean,  _
                    ByVal PrintLabel As Boolean,  _
                    ByVal PrintReceipt As Boolean,  _
                    ByVal ReligionID As Integer,  _
                    ByVal SchoolAge As Boolean,  _
                    ByVal StartedSchool As Date,  _
                    ByVal SchoolID As Integer,  _
                    ByVal EmployeeSponsored As Boolean,  _
                    ByVal OnWaitingList As Boolean,  _
                    ByVal Applied As Date,  _
                    ByVal Active As Boolean,  _
                    ByVal ActivateOn As Date,  _
                    ByVal DeactivateOn As Date,  _
                    ByVal Children_Visible As Boolean,  _
                    ByVal Priority As Integer,  _
                    ByVal BondOpeningBalance As Decimal,  _
                    ByVal BondCurrentBalance As Decimal,  _
                    ByVal FirstDay As Date,  _
                    ByVal Sickdays As Integer,  _
                    ByVal Children_CentreID As Integer,  _
                    ByVal HoursInOtherCare As Decimal,  _
                    ByVal DefaultBookingType As Integer,  _
                    ByVal Notes As String,  _
                    ByVal NotEligibleForCA As Boolean,  _
                    ByVal Medication As String,  _
                    ByVal Allergies As String,  _
                    ByVal TransportAMID As Integer,  _
                    ByVal TransportPMID As Integer,  _
                    ByVal TransportAMComment As String,  _
                    ByVal TransportPMComment As String,  _
                    ByVal TransportLinkedToBookings As Boolean,  _
                    ByVal MonAM As Boolean,  _
                    ByVal MonPM As Boolean,  _
                    ByVal TueAM As Boolean,  _
                    ByVal TuePM As Boolean,  _
                    ByVal WedAM As Boolean,  _
                    ByVal WedPM As Boolean,  _
                    ByVal ThuAM As Boolean,  _
                    ByVal ThuPM As Boolean,  _
                    ByVal FriAM As Boolean,  _
                    ByVal FriPM As Boolean,  _
                    ByVal SatAM As Boolean,  _
                    ByVal SatPM As Boolean,  _
                    ByVal SunAM As Boolean,  _
                    ByVal SunPM As Boolean,  _
                    ByVal SupLodgement As Boolean,  _
                    ByVal ExcludeFromLodgement As Boolean,  _
                    ByVal BSCApproved As Boolean,  _
                    ByVal ASCApproved As Boolean,  _
                    ByVal VACApproved As Boolean,  _
                    ByVal DEComments As String,  _
                    ByVal MaxJETHours As Decimal,  _
                    ByVal SiblingsInOtherCare As Short,  _
                    ByVal GCCB As Boolean,  _
                    ByVal EnrolmentIDLDC As String,  _
                    ByVal EstimatedCCBPercentageLDC As Decimal,  _
                    ByVal NominatedCCBHoursLDC As Decimal,  _
                    ByVal EstimatedJETHoursLDC As Decimal,  _
                    ByVal ExtendedHoursReasonLDC As Short,  _
                    ByVal CCBSpecialReasonLDC As Short,  _
                    ByVal EnrolmentIDOCC As String,  _
                    ByVal EstimatedCCBPercentageOCC As Decimal,  _
                    ByVal NominatedCCBHoursOCC As Decimal,  _
                    ByVal EstimatedJETHoursOCC As Decimal,  _
                    ByVal SiblingsInOtherCareOCC As Short,  _
                    ByVal ExtendedHoursReasonOCC As Short,  _
                    ByVal CCBSpecialReasonOCC As Short,  _
                    ByVal EnrolmentIDBSC As String,  _
                    ByVal EstimatedCCBPercentageBSC As Decimal,  _
                    ByVal NominatedCCBHoursBSC As Decimal,  _
                    ByVal EstimatedJETHoursBSC As Decimal,  _
                    ByVal SiblingsInOtherCareBSC As Short,  _
                    ByVal ExtendedHoursReasonBSC As Short,  _
                    ByVal CCBSpecialReasonBSC As Short,  _
                    ByVal EnrolmentIDASC As String,  _
                    ByVal EstimatedCCBPercentageASC As Decimal,  _
                    ByVal NominatedCCBHoursASC As Decimal,  _
                    ByVal EstimatedJETHoursASC As Decimal,  _
                    ByVal SiblingsInOtherCareASC As Short,  _
                    ByVal ExtendedHoursReasonASC As Short,  _
                    ByVal CCBSpecialReasonASC As Short,  _
                    ByVal EnrolmentIDVAC As String,  _
                    ByVal EstimatedCCBPercentageVAC As Decimal,  _
                    ByVal NominatedCCBHoursVAC As Decimal,  _
                    ByVal EstimatedJETHoursVAC As Decimal,  _
                    ByVal SiblingsInOtherCareVAC As Short,  _
                    ByVal ExtendedHoursReasonVAC As Short,  _
                    ByVal CCBSpecialReasonVAC As Short,  _
                    ByVal CCMSOB As Decimal,  _
                    ByVal YTDAbsences As Short,  _
                    ByVal ParentName As String,  _
                    ByVal ChildName As String) As EziReportRow
            Dim rowEziReportRow As EziReportRow = CType(Me.NewRow,EziReportRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, EziPayment_ChgDate, EziPayment_ChgUser, EziPaymentReference, EziUploadDate, EziPaymentAmount, EziStatus, EziKMStatus, FamilyReference, EziPayment_FamilyID, ChildID, EziDebitDate, EziPaymentID, EziPayment_EziPaymentMethod, EziCustomerAmount, EziSetupFee, EziTranFeeClient, EziTranFeeCust, EziSettlementDate, EziInvoiceID, EziPaymentStatus, EziBankReturnCode, EziBankFailedReason, TransactionID, Nothing, Families_ChgDate, Families_ChgUser, OldRefCode, Families_CentreID, GuardiansTitle, GuardiansFirstName, GuardiansSurname, GuardiansStreet, GuardiansSuburbID, GuardiansDOB, GuardiansHomePhone, GuardiansMobilePhone, GuardiansEmployerName, GuardiansEmployerPhone, EMail, GovNotes, EmergenceyContact1, EmergenceyPhone1, EmergenceyMobile1, EmergenceyContact2, EmergenceyPhone2, EmergenceyMobile2, EmergenceyContact3, EmergenceyPhone3, EmergenceyMobile3, PartnersTitle, PartnersFirstName, PartnersSurname, PartnersStreet, PartnersSuburbID, PartnersHomePhone, PartnersMobilePhone, AmbulanceSubscriber, AmbulanceSubscriptionNo, PartnersEmployerName, PartnersEmployerPhone, DoctorsName, DoctorsStreet, DoctorsSuburbID, DoctorsPhone, Comments, Drawer, BankID, Branch, AcceptArrangements, PrintMedicareReceipts, EziDebit, EziDebitMaxAmount, EziDebitReferenceCode, PrintStatement, EziYourSystemReference, EziContractStartDate, EziSmsPaymentReminder, EziSmsFailedNotification, EziSmsExpiredCard, EziUserName, EziYourGeneralReference, Families_EziPaymentMethod, EziReference, FamilyGUID, MedicareNo, HealthCareNo, LicenceNo, Families_CRN, ChildrenInOtherCare, CCBPercentage, CCBPercentageLock, BPayReferenceNumber, AllowCreditCheck, Families_Visible, Nothing, Children_ChgDate, Children_ChgUser, Children_FamilyID, Children_CRN, FirstName, Surname, DOB, Gender, IncludeOnStatement, PrintLabel, PrintReceipt, ReligionID, SchoolAge, StartedSchool, SchoolID, EmployeeSponsored, OnWaitingList, Applied, Active, ActivateOn, DeactivateOn, Children_Visible, Priority, BondOpeningBalance, BondCurrentBalance, FirstDay, Sickdays, Children_CentreID, HoursInOtherCare, DefaultBookingType, Notes, NotEligibleForCA, Medication, Allergies, TransportAMID, TransportPMID, TransportAMComment, TransportPMComment, TransportLinkedToBookings, MonAM, MonPM, TueAM, TuePM, WedAM, WedPM, ThuAM, ThuPM, FriAM, FriPM, SatAM, SatPM, SunAM, SunPM, SupLodgement, ExcludeFromLodgement, BSCApproved, ASCApproved, VACApproved, DEComments, MaxJETHours, SiblingsInOtherCare, GCCB, EnrolmentIDLDC, EstimatedCCBPercentageLDC, NominatedCCBHoursLDC, EstimatedJETHoursLDC, ExtendedHoursReasonLDC, CCBSpecialReasonLDC, EnrolmentIDOCC, EstimatedCCBPercentageOCC, NominatedCCBHoursOCC, EstimatedJETHoursOCC, SiblingsInOtherCareOCC, ExtendedHoursReasonOCC, CCBSpecialReasonOCC, EnrolmentIDBSC, EstimatedCCBPercentageBSC, NominatedCCBHoursBSC, EstimatedJETHoursBSC, SiblingsInOtherCareBSC, ExtendedHoursReasonBSC, CCBSpecialReasonBSC, EnrolmentIDASC, EstimatedCCBPercentageASC, NominatedCCBHoursASC, EstimatedJETHoursASC, SiblingsInOtherCareASC, ExtendedHoursReasonASC, CCBSpecialReasonASC, EnrolmentIDVAC, EstimatedCCBPercentageVAC, NominatedCCBHoursVAC, EstimatedJETHoursVAC, SiblingsInOtherCareVAC, ExtendedHoursReasonVAC, CCBSpecialReasonVAC, CCMSOB, YTDAbsences, ParentName, ChildName}
            rowEziReportRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEziReportRow)
            Return rowEziReportRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EziReportDataTable = CType(MyBase.Clone,EziReportDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EziReportDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEziPayment_ID = MyBase.Columns("EziPayment_ID")
            Me.columnEziPayment_ChgDate = MyBase.Columns("EziPayment_ChgDate")
            Me.columnEziPayment_ChgUser = MyBase.Columns("EziPayment_ChgUser")
            Me.columnEziPaymentReference = MyBase.Columns("EziPaymentReference")
            Me.columnEziUploadDate = MyBase.Columns("EziUploadDate")
            Me.columnEziPaymentAmount = MyBase.Columns("EziPaymentAmount")
            Me.columnEziStatus = MyBase.Columns("EziStatus")
            Me.columnEziKMStatus = MyBase.Columns("EziKMStatus")
            Me.columnFamilyReference = MyBase.Columns("FamilyReference")
            Me.columnEziPayment_FamilyID = MyBase.Columns("EziPayment_FamilyID")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnEziDebitDate = MyBase.Columns("EziDebitDate")
            Me.columnEziPaymentID = MyBase.Columns("EziPaymentID")
            Me.columnEziPayment_EziPaymentMethod = MyBase.Columns("EziPayment_EziPaymentMethod")
            Me.columnEziCustomerAmount = MyBase.Columns("EziCustomerAmount")
            Me.columnEziSetupFee = MyBase.Columns("EziSetupFee")
            Me.columnEziTranFeeClient = MyBase.Columns("EziTranFeeClient")
            Me.columnEziTranFeeCust = MyBase.Columns("EziTranFeeCust")
            Me.columnEziSettlementDate = MyBase.Columns("EziSettlementDate")
            Me.columnEziInvoiceID = MyBase.Columns("EziInvoiceID")
            Me.columnEziPaymentStatus = MyBase.Columns("EziPaymentStatus")
            Me.columnEziBankReturnCode = MyBase.Columns("EziBankReturnCode")
            Me.columnEziBankFailedReason = MyBase.Columns("EziBankFailedReason")
            Me.columnTransactionID = MyBase.Columns("TransactionID")
            Me.columnFamilies_ID = MyBase.Columns("Families_ID")
            Me.columnFamilies_ChgDate = MyBase.Columns("Families_ChgDate")
            Me.columnFamilies_ChgUser = MyBase.Columns("Families_ChgUser")
            Me.columnOldRefCode = MyBase.Columns("OldRefCode")
            Me.columnFamilies_CentreID = MyBase.Columns("Families_CentreID")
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
            Me.columnEMail = MyBase.Columns("EMail")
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
            Me.columnComments = MyBase.Columns("Comments")
            Me.columnDrawer = MyBase.Columns("Drawer")
            Me.columnBankID = MyBase.Columns("BankID")
            Me.columnBranch = MyBase.Columns("Branch")
            Me.columnAcceptArrangements = MyBase.Columns("AcceptArrangements")
            Me.columnPrintMedicareReceipts = MyBase.Columns("PrintMedicareReceipts")
            Me.columnEziDebit = MyBase.Columns("EziDebit")
            Me.columnEziDebitMaxAmount = MyBase.Columns("EziDebitMaxAmount")
            Me.columnEziDebitReferenceCode = MyBase.Columns("EziDebitReferenceCode")
            Me.columnPrintStatement = MyBase.Columns("PrintStatement")
            Me.columnEziYourSystemReference = MyBase.Columns("EziYourSystemReference")
            Me.columnEziContractStartDate = MyBase.Columns("EziContractStartDate")
            Me.columnEziSmsPaymentReminder = MyBase.Columns("EziSmsPaymentReminder")
            Me.columnEziSmsFailedNotification = MyBase.Columns("EziSmsFailedNotification")
            Me.columnEziSmsExpiredCard = MyBase.Columns("EziSmsExpiredCard")
            Me.columnEziUserName = MyBase.Columns("EziUserName")
            Me.columnEziYourGeneralReference = MyBase.Columns("EziYourGeneralReference")
            Me.columnFamilies_EziPaymentMethod = MyBase.Columns("Families_EziPaymentMethod")
            Me.columnEziReference = MyBase.Columns("EziReference")
            Me.columnFamilyGUID = MyBase.Columns("FamilyGUID")
            Me.columnMedicareNo = MyBase.Columns("MedicareNo")
            Me.columnHealthCareNo = MyBase.Columns("HealthCareNo")
            Me.columnLicenceNo = MyBase.Columns("LicenceNo")
            Me.columnFamilies_CRN = MyBase.Columns("Families_CRN")
            Me.columnChildrenInOtherCare = MyBase.Columns("ChildrenInOtherCare")
            Me.columnCCBPercentage = MyBase.Columns("CCBPercentage")
            Me.columnCCBPercentageLock = MyBase.Columns("CCBPercentageLock")
            Me.columnBPayReferenceNumber = MyBase.Columns("BPayReferenceNumber")
            Me.columnAllowCreditCheck = MyBase.Columns("AllowCreditCheck")
            Me.columnFamilies_Visible = MyBase.Columns("Families_Visible")
            Me.columnChildren_ID = MyBase.Columns("Children_ID")
            Me.columnChildren_ChgDate = MyBase.Columns("Children_ChgDate")
            Me.columnChildren_ChgUser = MyBase.Columns("Children_ChgUser")
            Me.columnChildren_FamilyID = MyBase.Columns("Children_FamilyID")
            Me.columnChildren_CRN = MyBase.Columns("Children_CRN")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnGender = MyBase.Columns("Gender")
            Me.columnIncludeOnStatement = MyBase.Columns("IncludeOnStatement")
            Me.columnPrintLabel = MyBase.Columns("PrintLabel")
            Me.columnPrintReceipt = MyBase.Columns("PrintReceipt")
            Me.columnReligionID = MyBase.Columns("ReligionID")
            Me.columnSchoolAge = MyBase.Columns("SchoolAge")
            Me.columnStartedSchool = MyBase.Columns("StartedSchool")
            Me.columnSchoolID = MyBase.Columns("SchoolID")
            Me.columnEmployeeSponsored = MyBase.Columns("EmployeeSponsored")
            Me.columnOnWaitingList = MyBase.Columns("OnWaitingList")
            Me.columnApplied = MyBase.Columns("Applied")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnActivateOn = MyBase.Columns("ActivateOn")
            Me.columnDeactivateOn = MyBase.Columns("DeactivateOn")
            Me.columnChildren_Visible = MyBase.Columns("Children_Visible")
            Me.columnPriority = MyBase.Columns("Priority")
            Me.columnBondOpeningBalance = MyBase.Columns("BondOpeningBalance")
            Me.columnBondCurrentBalance = MyBase.Columns("BondCurrentBalance")
            Me.columnFirstDay = MyBase.Columns("FirstDay")
            Me.columnSickdays = MyBase.Columns("Sickdays")
            Me.columnChildren_CentreID = MyBase.Columns("Children_CentreID")
            Me.columnHoursInOtherCare = MyBase.Columns("HoursInOtherCare")
            Me.columnDefaultBookingType = MyBase.Columns("DefaultBookingType")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnNotEligibleForCA = MyBase.Columns("NotEligibleForCA")
            Me.columnMedication = MyBase.Columns("Medication")
            Me.columnAllergies = MyBase.Columns("Allergies")
            Me.columnTransportAMID = MyBase.Columns("TransportAMID")
            Me.columnTransportPMID = MyBase.Columns("TransportPMID")
            Me.columnTransportAMComment = MyBase.Columns("TransportAMComment")
            Me.columnTransportPMComment = MyBase.Columns("TransportPMComment")
            Me.columnTransportLinkedToBookings = MyBase.Columns("TransportLinkedToBookings")
            Me.columnMonAM = MyBase.Columns("MonAM")
            Me.columnMonPM = MyBase.Columns("MonPM")
            Me.columnTueAM = MyBase.Columns("TueAM")
            Me.columnTuePM = MyBase.Columns("TuePM")
            Me.columnWedAM = MyBase.Columns("WedAM")
            Me.columnWedPM = MyBase.Columns("WedPM")
            Me.columnThuAM = MyBase.Columns("ThuAM")
            Me.columnThuPM = MyBase.Columns("ThuPM")
            Me.columnFriAM = MyBase.Columns("FriAM")
            Me.columnFriPM = MyBase.Columns("FriPM")
            Me.columnSatAM = MyBase.Columns("SatAM")
            Me.columnSatPM = MyBase.Columns("SatPM")
            Me.columnSunAM = MyBase.Columns("SunAM")
            Me.columnSunPM = MyBase.Columns("SunPM")
            Me.columnSupLodgement = MyBase.Columns("SupLodgement")
            Me.columnExcludeFromLodgement = MyBase.Columns("ExcludeFromLodgement")
            Me.columnBSCApproved = MyBase.Columns("BSCApproved")
            Me.columnASCApproved = MyBase.Columns("ASCApproved")
            Me.columnVACApproved = MyBase.Columns("VACApproved")
            Me.columnDEComments = MyBase.Columns("DEComments")
            Me.columnMaxJETHours = MyBase.Columns("MaxJETHours")
            Me.columnSiblingsInOtherCare = MyBase.Columns("SiblingsInOtherCare")
            Me.columnGCCB = MyBase.Columns("GCCB")
            Me.columnEnrolmentIDLDC = MyBase.Columns("EnrolmentIDLDC")
            Me.columnEstimatedCCBPercentageLDC = MyBase.Columns("EstimatedCCBPercentageLDC")
            Me.columnNominatedCCBHoursLDC = MyBase.Columns("NominatedCCBHoursLDC")
            Me.columnEstimatedJETHoursLDC = MyBase.Columns("EstimatedJETHoursLDC")
            Me.columnExtendedHoursReasonLDC = MyBase.Columns("ExtendedHoursReasonLDC")
            Me.columnCCBSpecialReasonLDC = MyBase.Columns("CCBSpecialReasonLDC")
            Me.columnEnrolmentIDOCC = MyBase.Columns("EnrolmentIDOCC")
            Me.columnEstimatedCCBPercentageOCC = MyBase.Columns("EstimatedCCBPercentageOCC")
            Me.columnNominatedCCBHoursOCC = MyBase.Columns("NominatedCCBHoursOCC")
            Me.columnEstimatedJETHoursOCC = MyBase.Columns("EstimatedJETHoursOCC")
            Me.columnSiblingsInOtherCareOCC = MyBase.Columns("SiblingsInOtherCareOCC")
            Me.columnExtendedHoursReasonOCC = MyBase.Columns("ExtendedHoursReasonOCC")
            Me.columnCCBSpecialReasonOCC = MyBase.Columns("CCBSpecialReasonOCC")
            Me.columnEnrolmentIDBSC = MyBase.Columns("EnrolmentIDBSC")
            Me.columnEstimatedCCBPercentageBSC = MyBase.Columns("EstimatedCCBPercentageBSC")
            Me.columnNominatedCCBHoursBSC = MyBase.Columns("NominatedCCBHoursBSC")
            Me.columnEstimatedJETHoursBSC = MyBase.Columns("EstimatedJETHoursBSC")
            Me.columnSiblingsInOtherCareBSC = MyBase.Columns("SiblingsInOtherCareBSC")
            Me.columnExtendedHoursReasonBSC = MyBase.Columns("ExtendedHoursReasonBSC")
            Me.columnCCBSpecialReasonBSC = MyBase.Columns("CCBSpecialReasonBSC")
            Me.columnEnrolmentIDASC = MyBase.Columns("EnrolmentIDASC")
            Me.columnEstimatedCCBPercentageASC = MyBase.Columns("EstimatedCCBPercentageASC")
            Me.columnNominatedCCBHoursASC = MyBase.Columns("NominatedCCBHoursASC")
            Me.columnEstimatedJETHoursASC = MyBase.Columns("EstimatedJETHoursASC")
            Me.columnSiblingsInOtherCareASC = MyBase.Columns("SiblingsInOtherCareASC")
            Me.columnExtendedHoursReasonASC = MyBase.Columns("ExtendedHoursReasonASC")
            Me.columnCCBSpecialReasonASC = MyBase.Columns("CCBSpecialReasonASC")
            Me.columnEnrolmentIDVAC = MyBase.Columns("EnrolmentIDVAC")
            Me.columnEstimatedCCBPercentageVAC = MyBase.Columns("EstimatedCCBPercentageVAC")
            Me.columnNominatedCCBHoursVAC = MyBase.Columns("NominatedCCBHoursVAC")
            Me.columnEstimatedJETHoursVAC = MyBase.Columns("EstimatedJETHoursVAC")
            Me.columnSiblingsInOtherCareVAC = MyBase.Columns("SiblingsInOtherCareVAC")
            Me.columnExtendedHoursReasonVAC = MyBase.Columns("ExtendedHoursReasonVAC")
            Me.columnCCBSpecialReasonVAC = MyBase.Columns("CCBSpecialReasonVAC")
            Me.columnCCMSOB = MyBase.Columns("CCMSOB")
            Me.columnYTDAbsences = MyBase.Columns("YTDAbsences")
            Me.columnParentName = MyBase.Columns("ParentName")
            Me.columnChildName = MyBase.Columns("ChildName")
        End Sub
        
    End Class
    
End Class
