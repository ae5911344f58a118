Option Strict Off
Option Explicit On

Partial Public Class dsEziPayments
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EziReportDataTable
        Inherits Global.System.Data.TypedTableBase(Of EziReportRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEziPayment_ID = New Global.System.Data.DataColumn("EziPayment_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPayment_ID)
            Me.columnEziPayment_ChgDate = New Global.System.Data.DataColumn("EziPayment_ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPayment_ChgDate)
            Me.columnEziPayment_ChgUser = New Global.System.Data.DataColumn("EziPayment_ChgUser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPayment_ChgUser)
            Me.columnEziPaymentReference = New Global.System.Data.DataColumn("EziPaymentReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentReference)
            Me.columnEziUploadDate = New Global.System.Data.DataColumn("EziUploadDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziUploadDate)
            Me.columnEziPaymentAmount = New Global.System.Data.DataColumn("EziPaymentAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentAmount)
            Me.columnEziStatus = New Global.System.Data.DataColumn("EziStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziStatus)
            Me.columnEziKMStatus = New Global.System.Data.DataColumn("EziKMStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziKMStatus)
            Me.columnFamilyReference = New Global.System.Data.DataColumn("FamilyReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyReference)
            Me.columnEziPayment_FamilyID = New Global.System.Data.DataColumn("EziPayment_FamilyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPayment_FamilyID)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnEziDebitDate = New Global.System.Data.DataColumn("EziDebitDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitDate)
            Me.columnEziPaymentID = New Global.System.Data.DataColumn("EziPaymentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentID)
            Me.columnEziPayment_EziPaymentMethod = New Global.System.Data.DataColumn("EziPayment_EziPaymentMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPayment_EziPaymentMethod)
            Me.columnEziCustomerAmount = New Global.System.Data.DataColumn("EziCustomerAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziCustomerAmount)
            Me.columnEziSetupFee = New Global.System.Data.DataColumn("EziSetupFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziSetupFee)
            Me.columnEziTranFeeClient = New Global.System.Data.DataColumn("EziTranFeeClient", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziTranFeeClient)
            Me.columnEziTranFeeCust = New Global.System.Data.DataColumn("EziTranFeeCust", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziTranFeeCust)
            Me.columnEziSettlementDate = New Global.System.Data.DataColumn("EziSettlementDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziSettlementDate)
            Me.columnEziInvoiceID = New Global.System.Data.DataColumn("EziInvoiceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziInvoiceID)
            Me.columnEziPaymentStatus = New Global.System.Data.DataColumn("EziPaymentStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentStatus)
            Me.columnEziBankReturnCode = New Global.System.Data.DataColumn("EziBankReturnCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziBankReturnCode)
            Me.columnEziBankFailedReason = New Global.System.Data.DataColumn("EziBankFailedReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziBankFailedReason)
            Me.columnTransactionID = New Global.System.Data.DataColumn("TransactionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionID)
            Me.columnFamilies_ID = New Global.System.Data.DataColumn("Families_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_ID)
            Me.columnFamilies_ChgDate = New Global.System.Data.DataColumn("Families_ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_ChgDate)
            Me.columnFamilies_ChgUser = New Global.System.Data.DataColumn("Families_ChgUser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_ChgUser)
            Me.columnOldRefCode = New Global.System.Data.DataColumn("OldRefCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOldRefCode)
            Me.columnFamilies_CentreID = New Global.System.Data.DataColumn("Families_CentreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_CentreID)
            Me.columnGuardiansTitle = New Global.System.Data.DataColumn("GuardiansTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansTitle)
            Me.columnGuardiansFirstName = New Global.System.Data.DataColumn("GuardiansFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFirstName)
            Me.columnGuardiansSurname = New Global.System.Data.DataColumn("GuardiansSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSurname)
            Me.columnGuardiansStreet = New Global.System.Data.DataColumn("GuardiansStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansStreet)
            Me.columnGuardiansSuburbID = New Global.System.Data.DataColumn("GuardiansSuburbID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSuburbID)
            Me.columnGuardiansDOB = New Global.System.Data.DataColumn("GuardiansDOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansDOB)
            Me.columnGuardiansHomePhone = New Global.System.Data.DataColumn("GuardiansHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansHomePhone)
            Me.columnGuardiansMobilePhone = New Global.System.Data.DataColumn("GuardiansMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansMobilePhone)
            Me.columnGuardiansEmployerName = New Global.System.Data.DataColumn("GuardiansEmployerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmployerName)
            Me.columnGuardiansEmployerPhone = New Global.System.Data.DataColumn("GuardiansEmployerPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmployerPhone)
            Me.columnEMail = New Global.System.Data.DataColumn("EMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMail)
            Me.columnGovNotes = New Global.System.Data.DataColumn("GovNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGovNotes)
            Me.columnEmergenceyContact1 = New Global.System.Data.DataColumn("EmergenceyContact1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact1)
            Me.columnEmergenceyPhone1 = New Global.System.Data.DataColumn("EmergenceyPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone1)
            Me.columnEmergenceyMobile1 = New Global.System.Data.DataColumn("EmergenceyMobile1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyMobile1)
            Me.columnEmergenceyContact2 = New Global.System.Data.DataColumn("EmergenceyContact2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact2)
            Me.columnEmergenceyPhone2 = New Global.System.Data.DataColumn("EmergenceyPhone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone2)
            Me.columnEmergenceyMobile2 = New Global.System.Data.DataColumn("EmergenceyMobile2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyMobile2)
            Me.columnEmergenceyContact3 = New Global.System.Data.DataColumn("EmergenceyContact3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact3)
            Me.columnEmergenceyPhone3 = New Global.System.Data.DataColumn("EmergenceyPhone3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone3)
            Me.columnEmergenceyMobile3 = New Global.System.Data.DataColumn("EmergenceyMobile3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyMobile3)
            Me.columnPartnersTitle = New Global.System.Data.DataColumn("PartnersTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersTitle)
            Me.columnPartnersFirstName = New Global.System.Data.DataColumn("PartnersFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersFirstName)
            Me.columnPartnersSurname = New Global.System.Data.DataColumn("PartnersSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersSurname)
            Me.columnPartnersStreet = New Global.System.Data.DataColumn("PartnersStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersStreet)
            Me.columnPartnersSuburbID = New Global.System.Data.DataColumn("PartnersSuburbID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersSuburbID)
            Me.columnPartnersHomePhone = New Global.System.Data.DataColumn("PartnersHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersHomePhone)
            Me.columnPartnersMobilePhone = New Global.System.Data.DataColumn("PartnersMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersMobilePhone)
            Me.columnAmbulanceSubscriber = New Global.System.Data.DataColumn("AmbulanceSubscriber", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmbulanceSubscriber)
            Me.columnAmbulanceSubscriptionNo = New Global.System.Data.DataColumn("AmbulanceSubscriptionNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmbulanceSubscriptionNo)
            Me.columnPartnersEmployerName = New Global.System.Data.DataColumn("PartnersEmployerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersEmployerName)
            Me.columnPartnersEmployerPhone = New Global.System.Data.DataColumn("PartnersEmployerPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersEmployerPhone)
            Me.columnDoctorsName = New Global.System.Data.DataColumn("DoctorsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsName)
            Me.columnDoctorsStreet = New Global.System.Data.DataColumn("DoctorsStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsStreet)
            Me.columnDoctorsSuburbID = New Global.System.Data.DataColumn("DoctorsSuburbID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsSuburbID)
            Me.columnDoctorsPhone = New Global.System.Data.DataColumn("DoctorsPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsPhone)
            Me.columnComments = New Global.System.Data.DataColumn("Comments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComments)
            Me.columnDrawer = New Global.System.Data.DataColumn("Drawer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDrawer)
            Me.columnBankID = New Global.System.Data.DataColumn("BankID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankID)
            Me.columnBranch = New Global.System.Data.DataColumn("Branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranch)
            Me.columnAcceptArrangements = New Global.System.Data.DataColumn("AcceptArrangements", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcceptArrangements)
            Me.columnPrintMedicareReceipts = New Global.System.Data.DataColumn("PrintMedicareReceipts", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintMedicareReceipts)
            Me.columnEziDebit = New Global.System.Data.DataColumn("EziDebit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebit)
            Me.columnEziDebitMaxAmount = New Global.System.Data.DataColumn("EziDebitMaxAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitMaxAmount)
            Me.columnEziDebitReferenceCode = New Global.System.Data.DataColumn("EziDebitReferenceCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitReferenceCode)
            Me.columnPrintStatement = New Global.System.Data.DataColumn("PrintStatement", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintStatement)
            Me.columnEziYourSystemReference = New Global.System.Data.DataColumn("EziYourSystemReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziYourSystemReference)
            Me.columnEziContractStartDate = New Global.System.Data.DataColumn("EziContractStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziContractStartDate)
            Me.columnEziSmsPaymentReminder = New Global.System.Data.DataColumn("EziSmsPaymentReminder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziSmsPaymentReminder)
            Me.columnEziSmsFailedNotification = New Global.System.Data.DataColumn("EziSmsFailedNotification", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziSmsFailedNotification)
            Me.columnEziSmsExpiredCard = New Global.System.Data.DataColumn("EziSmsExpiredCard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziSmsExpiredCard)
            Me.columnEziUserName = New Global.System.Data.DataColumn("EziUserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziUserName)
            Me.columnEziYourGeneralReference = New Global.System.Data.DataColumn("EziYourGeneralReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziYourGeneralReference)
            Me.columnFamilies_EziPaymentMethod = New Global.System.Data.DataColumn("Families_EziPaymentMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_EziPaymentMethod)
            Me.columnEziReference = New Global.System.Data.DataColumn("EziReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziReference)
            Me.columnFamilyGUID = New Global.System.Data.DataColumn("FamilyGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyGUID)
            Me.columnMedicareNo = New Global.System.Data.DataColumn("MedicareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareNo)
            Me.columnHealthCareNo = New Global.System.Data.DataColumn("HealthCareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHealthCareNo)
            Me.columnLicenceNo = New Global.System.Data.DataColumn("LicenceNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenceNo)
            Me.columnFamilies_CRN = New Global.System.Data.DataColumn("Families_CRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_CRN)
            Me.columnChildrenInOtherCare = New Global.System.Data.DataColumn("ChildrenInOtherCare", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildrenInOtherCare)
            Me.columnCCBPercentage = New Global.System.Data.DataColumn("CCBPercentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPercentage)
            Me.columnCCBPercentageLock = New Global.System.Data.DataColumn("CCBPercentageLock", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPercentageLock)
            Me.columnBPayReferenceNumber = New Global.System.Data.DataColumn("BPayReferenceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayReferenceNumber)
            Me.columnAllowCreditCheck = New Global.System.Data.DataColumn("AllowCreditCheck", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowCreditCheck)
            Me.columnFamilies_Visible = New Global.System.Data.DataColumn("Families_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_Visible)
            Me.columnChildren_ID = New Global.System.Data.DataColumn("Children_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildren_ID)
            Me.columnChildren_ChgDate = New Global.System.Data.DataColumn("Children_ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildren_ChgDate)
            Me.columnChildren_ChgUser = New Global.System.Data.DataColumn("Children_ChgUser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildren_ChgUser)
            Me.columnChildren_FamilyID = New Global.System.Data.DataColumn("Children_FamilyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildren_FamilyID)
            Me.columnChildren_CRN = New Global.System.Data.DataColumn("Children_CRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildren_CRN)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnGender = New Global.System.Data.DataColumn("Gender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGender)
            Me.columnIncludeOnStatement = New Global.System.Data.DataColumn("IncludeOnStatement", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeOnStatement)
            Me.columnPrintLabel = New Global.System.Data.DataColumn("PrintLabel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintLabel)
            Me.columnPrintReceipt = New Global.System.Data.DataColumn("PrintReceipt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintReceipt)
            Me.columnReligionID = New Global.System.Data.DataColumn("ReligionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReligionID)
            Me.columnSchoolAge = New Global.System.Data.DataColumn("SchoolAge", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchoolAge)
            Me.columnStartedSchool = New Global.System.Data.DataColumn("StartedSchool", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartedSchool)
            Me.columnSchoolID = New Global.System.Data.DataColumn("SchoolID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchoolID)
            Me.columnEmployeeSponsored = New Global.System.Data.DataColumn("EmployeeSponsored", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeSponsored)
            Me.columnOnWaitingList = New Global.System.Data.DataColumn("OnWaitingList", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOnWaitingList)
            Me.columnApplied = New Global.System.Data.DataColumn("Applied", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApplied)
            Me.columnActive = New Global.System.Data.DataColumn("Active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActive)
            Me.columnActivateOn = New Global.System.Data.DataColumn("ActivateOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActivateOn)
            Me.columnDeactivateOn = New Global.System.Data.DataColumn("DeactivateOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeactivateOn)
            Me.columnChildren_Visible = New Global.System.Data.DataColumn("Children_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildren_Visible)
            Me.columnPriority = New Global.System.Data.DataColumn("Priority", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriority)
            Me.columnBondOpeningBalance = New Global.System.Data.DataColumn("BondOpeningBalance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBondOpeningBalance)
            Me.columnBondCurrentBalance = New Global.System.Data.DataColumn("BondCurrentBalance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBondCurrentBalance)
            Me.columnFirstDay = New Global.System.Data.DataColumn("FirstDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstDay)
            Me.columnSickdays = New Global.System.Data.DataColumn("Sickdays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSickdays)
            Me.columnChildren_CentreID = New Global.System.Data.DataColumn("Children_CentreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildren_CentreID)
            Me.columnHoursInOtherCare = New Global.System.Data.DataColumn("HoursInOtherCare", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoursInOtherCare)
            Me.columnDefaultBookingType = New Global.System.Data.DataColumn("DefaultBookingType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultBookingType)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnNotEligibleForCA = New Global.System.Data.DataColumn("NotEligibleForCA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotEligibleForCA)
            Me.columnMedication = New Global.System.Data.DataColumn("Medication", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedication)
            Me.columnAllergies = New Global.System.Data.DataColumn("Allergies", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllergies)
            Me.columnTransportAMID = New Global.System.Data.DataColumn("TransportAMID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportAMID)
            Me.columnTransportPMID = New Global.System.Data.DataColumn("TransportPMID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportPMID)
            Me.columnTransportAMComment = New Global.System.Data.DataColumn("TransportAMComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportAMComment)
            Me.columnTransportPMComment = New Global.System.Data.DataColumn("TransportPMComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportPMComment)
            Me.columnTransportLinkedToBookings = New Global.System.Data.DataColumn("TransportLinkedToBookings", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportLinkedToBookings)
            Me.columnMonAM = New Global.System.Data.DataColumn("MonAM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonAM)
            Me.columnMonPM = New Global.System.Data.DataColumn("MonPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonPM)
            Me.columnTueAM = New Global.System.Data.DataColumn("TueAM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTueAM)
            Me.columnTuePM = New Global.System.Data.DataColumn("TuePM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTuePM)
            Me.columnWedAM = New Global.System.Data.DataColumn("WedAM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedAM)
            Me.columnWedPM = New Global.System.Data.DataColumn("WedPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWedPM)
            Me.columnThuAM = New Global.System.Data.DataColumn("ThuAM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuAM)
            Me.columnThuPM = New Global.System.Data.DataColumn("ThuPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThuPM)
            Me.columnFriAM = New Global.System.Data.DataColumn("FriAM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriAM)
            Me.columnFriPM = New Global.System.Data.DataColumn("FriPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFriPM)
            Me.columnSatAM = New Global.System.Data.DataColumn("SatAM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSatAM)
            Me.columnSatPM = New Global.System.Data.DataColumn("SatPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSatPM)
            Me.columnSunAM = New Global.System.Data.DataColumn("SunAM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSunAM)
            Me.columnSunPM = New Global.System.Data.DataColumn("SunPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSunPM)
            Me.columnSupLodgement = New Global.System.Data.DataColumn("SupLodgement", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupLodgement)
            Me.columnExcludeFromLodgement = New Global.System.Data.DataColumn("ExcludeFromLodgement", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcludeFromLodgement)
            Me.columnBSCApproved = New Global.System.Data.DataColumn("BSCApproved", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBSCApproved)
            Me.columnASCApproved = New Global.System.Data.DataColumn("ASCApproved", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnASCApproved)
            Me.columnVACApproved = New Global.System.Data.DataColumn("VACApproved", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVACApproved)
            Me.columnDEComments = New Global.System.Data.DataColumn("DEComments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEComments)
            Me.columnMaxJETHours = New Global.System.Data.DataColumn("MaxJETHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxJETHours)
            Me.columnSiblingsInOtherCare = New Global.System.Data.DataColumn("SiblingsInOtherCare", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiblingsInOtherCare)
            Me.columnGCCB = New Global.System.Data.DataColumn("GCCB", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGCCB)
            Me.columnEnrolmentIDLDC = New Global.System.Data.DataColumn("EnrolmentIDLDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentIDLDC)
            Me.columnEstimatedCCBPercentageLDC = New Global.System.Data.DataColumn("EstimatedCCBPercentageLDC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedCCBPercentageLDC)
            Me.columnNominatedCCBHoursLDC = New Global.System.Data.DataColumn("NominatedCCBHoursLDC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNominatedCCBHoursLDC)
            Me.columnEstimatedJETHoursLDC = New Global.System.Data.DataColumn("EstimatedJETHoursLDC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedJETHoursLDC)
            Me.columnExtendedHoursReasonLDC = New Global.System.Data.DataColumn("ExtendedHoursReasonLDC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonLDC)
            Me.columnCCBSpecialReasonLDC = New Global.System.Data.DataColumn("CCBSpecialReasonLDC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonLDC)
            Me.columnEnrolmentIDOCC = New Global.System.Data.DataColumn("EnrolmentIDOCC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentIDOCC)
            Me.columnEstimatedCCBPercentageOCC = New Global.System.Data.DataColumn("EstimatedCCBPercentageOCC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedCCBPercentageOCC)
            Me.columnNominatedCCBHoursOCC = New Global.System.Data.DataColumn("NominatedCCBHoursOCC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNominatedCCBHoursOCC)
            Me.columnEstimatedJETHoursOCC = New Global.System.Data.DataColumn("EstimatedJETHoursOCC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedJETHoursOCC)
            Me.columnSiblingsInOtherCareOCC = New Global.System.Data.DataColumn("SiblingsInOtherCareOCC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiblingsInOtherCareOCC)
            Me.columnExtendedHoursReasonOCC = New Global.System.Data.DataColumn("ExtendedHoursReasonOCC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonOCC)
            Me.columnCCBSpecialReasonOCC = New Global.System.Data.DataColumn("CCBSpecialReasonOCC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonOCC)
            Me.columnEnrolmentIDBSC = New Global.System.Data.DataColumn("EnrolmentIDBSC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentIDBSC)
            Me.columnEstimatedCCBPercentageBSC = New Global.System.Data.DataColumn("EstimatedCCBPercentageBSC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedCCBPercentageBSC)
            Me.columnNominatedCCBHoursBSC = New Global.System.Data.DataColumn("NominatedCCBHoursBSC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNominatedCCBHoursBSC)
            Me.columnEstimatedJETHoursBSC = New Global.System.Data.DataColumn("EstimatedJETHoursBSC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedJETHoursBSC)
            Me.columnSiblingsInOtherCareBSC = New Global.System.Data.DataColumn("SiblingsInOtherCareBSC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiblingsInOtherCareBSC)
            Me.columnExtendedHoursReasonBSC = New Global.System.Data.DataColumn("ExtendedHoursReasonBSC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonBSC)
            Me.columnCCBSpecialReasonBSC = New Global.System.Data.DataColumn("CCBSpecialReasonBSC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonBSC)
            Me.columnEnrolmentIDASC = New Global.System.Data.DataColumn("EnrolmentIDASC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentIDASC)
            Me.columnEstimatedCCBPercentageASC = New Global.System.Data.DataColumn("EstimatedCCBPercentageASC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedCCBPercentageASC)
            Me.columnNominatedCCBHoursASC = New Global.System.Data.DataColumn("NominatedCCBHoursASC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNominatedCCBHoursASC)
            Me.columnEstimatedJETHoursASC = New Global.System.Data.DataColumn("EstimatedJETHoursASC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedJETHoursASC)
            Me.columnSiblingsInOtherCareASC = New Global.System.Data.DataColumn("SiblingsInOtherCareASC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiblingsInOtherCareASC)
            Me.columnExtendedHoursReasonASC = New Global.System.Data.DataColumn("ExtendedHoursReasonASC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonASC)
            Me.columnCCBSpecialReasonASC = New Global.System.Data.DataColumn("CCBSpecialReasonASC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonASC)
            Me.columnEnrolmentIDVAC = New Global.System.Data.DataColumn("EnrolmentIDVAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentIDVAC)
            Me.columnEstimatedCCBPercentageVAC = New Global.System.Data.DataColumn("EstimatedCCBPercentageVAC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedCCBPercentageVAC)
            Me.columnNominatedCCBHoursVAC = New Global.System.Data.DataColumn("NominatedCCBHoursVAC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNominatedCCBHoursVAC)
            Me.columnEstimatedJETHoursVAC = New Global.System.Data.DataColumn("EstimatedJETHoursVAC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedJETHoursVAC)
            Me.columnSiblingsInOtherCareVAC = New Global.System.Data.DataColumn("SiblingsInOtherCareVAC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiblingsInOtherCareVAC)
            Me.columnExtendedHoursReasonVAC = New Global.System.Data.DataColumn("ExtendedHoursReasonVAC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonVAC)
            Me.columnCCBSpecialReasonVAC = New Global.System.Data.DataColumn("CCBSpecialReasonVAC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonVAC)
            Me.columnCCMSOB = New Global.System.Data.DataColumn("CCMSOB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSOB)
            Me.columnYTDAbsences = New Global.System.Data.DataColumn("YTDAbsences", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYTDAbsences)
            Me.columnParentName = New Global.System.Data.DataColumn("ParentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentName)
            Me.columnChildName = New Global.System.Data.DataColumn("ChildName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildName)
            Me.columnEziPayment_ID.AutoIncrement = true
            Me.columnEziPayment_ID.Caption = "EziPayment.ID"
            Me.columnEziPayment_ChgDate.Caption = "EziPayment.ChgDate"
            Me.columnEziPayment_ChgUser.Caption = "EziPayment.ChgUser"
            Me.columnEziPaymentReference.MaxLength = 50
            Me.columnEziStatus.MaxLength = 10
            Me.columnEziKMStatus.MaxLength = 20
            Me.columnFamilyReference.MaxLength = 100
            Me.columnEziPayment_FamilyID.Caption = "EziPayment.FamilyID"
            Me.columnEziDebitDate.MaxLength = 20
            Me.columnEziPaymentID.MaxLength = 100
            Me.columnEziPayment_EziPaymentMethod.Caption = "EziPayment.EziPaymentMethod"
            Me.columnEziPayment_EziPaymentMethod.MaxLength = 5
            Me.columnEziSettlementDate.MaxLength = 20
            Me.columnEziInvoiceID.MaxLength = 50
            Me.columnEziPaymentStatus.MaxLength = 2
            Me.columnEziBankFailedReason.MaxLength = 100
            Me.columnFamilies_ID.AutoIncrement = true
            Me.columnFamilies_ID.Caption = "Families.ID"
            Me.columnFamilies_ChgDate.Caption = "Families.ChgDate"
            Me.columnFamilies_ChgUser.Caption = "Families.ChgUser"
            Me.columnOldRefCode.MaxLength = 10
            Me.columnFamilies_CentreID.Caption = "Families.CentreID"
            Me.columnGuardiansTitle.MaxLength = 10
            Me.columnGuardiansFirstName.MaxLength = 30
            Me.columnGuardiansSurname.MaxLength = 30
            Me.columnGuardiansStreet.MaxLength = 40
            Me.columnGuardiansHomePhone.MaxLength = 20
            Me.columnGuardiansMobilePhone.MaxLength = 20
            Me.columnGuardiansEmployerName.MaxLength = 40
            Me.columnGuardiansEmployerPhone.MaxLength = 20
            Me.columnEMail.MaxLength = 50
            Me.columnGovNotes.MaxLength = 536870910
            Me.columnEmergenceyContact1.MaxLength = 40
            Me.columnEmergenceyPhone1.MaxLength = 20
            Me.columnEmergenceyMobile1.MaxLength = 20
            Me.columnEmergenceyContact2.MaxLength = 40
            Me.columnEmergenceyPhone2.MaxLength = 20
            Me.columnEmergenceyMobile2.MaxLength = 20
            Me.columnEmergenceyContact3.MaxLength = 40
            Me.columnEmergenceyPhone3.MaxLength = 20
            Me.columnEmergenceyMobile3.MaxLength = 20
            Me.columnPartnersTitle.MaxLength = 10
            Me.columnPartnersFirstName.MaxLength = 30
            Me.columnPartnersSurname.MaxLength = 30
            Me.columnPartnersStreet.MaxLength = 40
            Me.columnPartnersHomePhone.MaxLength = 20
            Me.columnPartnersMobilePhone.MaxLength = 20
            Me.columnAmbulanceSubscriptionNo.MaxLength = 15
            Me.columnPartnersEmployerName.MaxLength = 40
            Me.columnPartnersEmployerPhone.MaxLength = 20
            Me.columnDoctorsName.MaxLength = 40
            Me.columnDoctorsStreet.MaxLength = 35
            Me.columnDoctorsPhone.MaxLength = 20
            Me.columnComments.MaxLength = 536870910
            Me.columnDrawer.MaxLength = 50
            Me.columnBranch.MaxLength = 30
            Me.columnEziDebitReferenceCode.MaxLength = 30
            Me.columnEziYourSystemReference.MaxLength = 50
            Me.columnEziUserName.MaxLength = 50
            Me.columnEziYourGeneralReference.MaxLength = 50
            Me.columnFamilies_EziPaymentMethod.Caption = "Families.EziPaymentMethod"
            Me.columnFamilies_EziPaymentMethod.MaxLength = 1
            Me.columnEziReference.MaxLength = 50
            Me.columnFamilyGUID.MaxLength = 36
            Me.columnMedicareNo.MaxLength = 15
            Me.columnHealthCareNo.MaxLength = 50
            Me.columnLicenceNo.MaxLength = 50
            Me.columnFamilies_CRN.Caption = "Families.CRN"
            Me.columnFamilies_CRN.MaxLength = 14
            Me.columnBPayReferenceNumber.MaxLength = 20
            Me.columnFamilies_Visible.Caption = "Families.Visible"
            Me.columnChildren_ID.AutoIncrement = true
            Me.columnChildren_ID.Caption = "Children.ID"
            Me.columnChildren_ChgDate.Caption = "Children.ChgDate"
            Me.columnChildren_ChgUser.Caption = "Children.ChgUser"
            Me.columnChildren_FamilyID.Caption = "Children.FamilyID"
            Me.columnChildren_CRN.Caption = "Children.CRN"
            Me.columnChildren_CRN.MaxLength = 20
            Me.columnFirstName.MaxLength = 50
            Me.columnSurname.MaxLength = 50
            Me.columnGender.MaxLength = 1
            Me.columnChildren_Visible.Caption = "Children.Visible"
            Me.columnChildren_CentreID.Caption = "Children.CentreID"
            Me.columnNotes.MaxLength = 536870910
            Me.columnMedication.MaxLength = 536870910
            Me.columnAllergies.MaxLength = 536870910
            Me.columnTransportAMComment.MaxLength = 90
            Me.columnTransportPMComment.MaxLength = 90
            Me.columnDEComments.MaxLength = 536870910
            Me.columnEnrolmentIDLDC.MaxLength = 15
            Me.columnEnrolmentIDOCC.MaxLength = 15
            Me.columnEnrolmentIDBSC.MaxLength = 15
            Me.columnEnrolmentIDASC.MaxLength = 15
            Me.columnEnrolmentIDVAC.MaxLength = 15
        End Sub
        
    End Class
    
End Class
