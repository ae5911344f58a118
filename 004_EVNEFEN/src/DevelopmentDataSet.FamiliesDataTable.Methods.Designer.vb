Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FamiliesDataTable
        Inherits Global.System.Data.TypedTableBase(Of FamiliesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnFamilyGUID = New Global.System.Data.DataColumn("FamilyGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyGUID)
            Me.columnOldRefCode = New Global.System.Data.DataColumn("OldRefCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOldRefCode)
            Me.columnCentreID = New Global.System.Data.DataColumn("CentreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreID)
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
            Me.columnParentGuardianServiceClientID = New Global.System.Data.DataColumn("ParentGuardianServiceClientID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianServiceClientID)
            Me.columnEMail = New Global.System.Data.DataColumn("EMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMail)
            Me.columnEmail2 = New Global.System.Data.DataColumn("Email2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail2)
            Me.columnIncludeEmail1 = New Global.System.Data.DataColumn("IncludeEmail1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeEmail1)
            Me.columnIncludeEmail2 = New Global.System.Data.DataColumn("IncludeEmail2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeEmail2)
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
            Me.columnDentistName = New Global.System.Data.DataColumn("DentistName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDentistName)
            Me.columnDentistPhone = New Global.System.Data.DataColumn("DentistPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDentistPhone)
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
            Me.columnPrintStatement = New Global.System.Data.DataColumn("PrintStatement", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintStatement)
            Me.columnEziReference = New Global.System.Data.DataColumn("EziReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziReference)
            Me.columnEziYourSystemReference = New Global.System.Data.DataColumn("EziYourSystemReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziYourSystemReference)
            Me.columnEziYourGeneralReference = New Global.System.Data.DataColumn("EziYourGeneralReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziYourGeneralReference)
            Me.columnEziStatusCode = New Global.System.Data.DataColumn("EziStatusCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziStatusCode)
            Me.columnEziStatusDescription = New Global.System.Data.DataColumn("EziStatusDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziStatusDescription)
            Me.columnEziDebit = New Global.System.Data.DataColumn("EziDebit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebit)
            Me.columnEziDebitMaxAmount = New Global.System.Data.DataColumn("EziDebitMaxAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitMaxAmount)
            Me.columnEziContractStartDate = New Global.System.Data.DataColumn("EziContractStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziContractStartDate)
            Me.columnEziSmsPaymentReminder = New Global.System.Data.DataColumn("EziSmsPaymentReminder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziSmsPaymentReminder)
            Me.columnEziSmsFailedNotification = New Global.System.Data.DataColumn("EziSmsFailedNotification", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziSmsFailedNotification)
            Me.columnEziSmsExpiredCard = New Global.System.Data.DataColumn("EziSmsExpiredCard", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziSmsExpiredCard)
            Me.columnEziPaymentMethod = New Global.System.Data.DataColumn("EziPaymentMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentMethod)
            Me.columnCCExpiry = New Global.System.Data.DataColumn("CCExpiry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCExpiry)
            Me.columnMedicareNo = New Global.System.Data.DataColumn("MedicareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareNo)
            Me.columnHealthCareNo = New Global.System.Data.DataColumn("HealthCareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHealthCareNo)
            Me.columnLicenceNo = New Global.System.Data.DataColumn("LicenceNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenceNo)
            Me.columnEziPhone = New Global.System.Data.DataColumn("EziPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPhone)
            Me.columnCRN = New Global.System.Data.DataColumn("CRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRN)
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
            Me.columnVisible = New Global.System.Data.DataColumn("Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisible)
            Me.columnCentreGuid = New Global.System.Data.DataColumn("CentreGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreGuid)
            Me.columnIsPartnerContactKioskVisible = New Global.System.Data.DataColumn("IsPartnerContactKioskVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPartnerContactKioskVisible)
            Me.columnIsEmergencyContact1KioskVisible = New Global.System.Data.DataColumn("IsEmergencyContact1KioskVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsEmergencyContact1KioskVisible)
            Me.columnIsEmergencyContact2KioskVisible = New Global.System.Data.DataColumn("IsEmergencyContact2KioskVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsEmergencyContact2KioskVisible)
            Me.columnIsEmergencyContact3KioskVisible = New Global.System.Data.DataColumn("IsEmergencyContact3KioskVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsEmergencyContact3KioskVisible)
            Me.columnGuardiansSuburbGuid = New Global.System.Data.DataColumn("GuardiansSuburbGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSuburbGuid)
            Me.columnPartnersSuburbGuid = New Global.System.Data.DataColumn("PartnersSuburbGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersSuburbGuid)
            Me.columnModifiedOn = New Global.System.Data.DataColumn("ModifiedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedOn)
            Me.columnModifiedBy = New Global.System.Data.DataColumn("ModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedBy)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnFamilyGUID.MaxLength = 36
            Me.columnOldRefCode.MaxLength = 10
            Me.columnGuardiansTitle.MaxLength = 10
            Me.columnGuardiansFirstName.MaxLength = 30
            Me.columnGuardiansSurname.MaxLength = 30
            Me.columnGuardiansStreet.MaxLength = 40
            Me.columnGuardiansHomePhone.MaxLength = 20
            Me.columnGuardiansMobilePhone.MaxLength = 20
            Me.columnGuardiansEmployerName.MaxLength = 40
            Me.columnGuardiansEmployerPhone.MaxLength = 20
            Me.columnParentGuardianServiceClientID.MaxLength = 20
            Me.columnEMail.MaxLength = 50
            Me.columnEmail2.MaxLength = 50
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
            Me.columnDentistName.MaxLength = 40
            Me.columnDentistPhone.MaxLength = 20
            Me.columnComments.MaxLength = 536870910
            Me.columnDrawer.MaxLength = 50
            Me.columnBranch.MaxLength = 30
            Me.columnEziReference.MaxLength = 50
            Me.columnEziYourSystemReference.MaxLength = 50
            Me.columnEziYourGeneralReference.MaxLength = 50
            Me.columnEziStatusCode.MaxLength = 50
            Me.columnEziStatusDescription.MaxLength = 50
            Me.columnEziPaymentMethod.MaxLength = 1
            Me.columnCCExpiry.MaxLength = 50
            Me.columnMedicareNo.MaxLength = 15
            Me.columnHealthCareNo.MaxLength = 50
            Me.columnLicenceNo.MaxLength = 50
            Me.columnEziPhone.MaxLength = 20
            Me.columnCRN.MaxLength = 14
            Me.columnBPayReferenceNumber.MaxLength = 20
            Me.columnCentreGuid.MaxLength = 36
            Me.columnGuardiansSuburbGuid.MaxLength = 50
            Me.columnPartnersSuburbGuid.MaxLength = 50
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewFamiliesRow() As FamiliesRow
            Return CType(Me.NewRow,FamiliesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FamiliesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FamiliesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FamiliesRowChangedEvent) Is Nothing) Then
                RaiseEvent FamiliesRowChanged(Me, New FamiliesRowChangeEvent(CType(e.Row,FamiliesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FamiliesRowChangingEvent) Is Nothing) Then
                RaiseEvent FamiliesRowChanging(Me, New FamiliesRowChangeEvent(CType(e.Row,FamiliesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FamiliesRowDeletedEvent) Is Nothing) Then
                RaiseEvent FamiliesRowDeleted(Me, New FamiliesRowChangeEvent(CType(e.Row,FamiliesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FamiliesRowDeletingEvent) Is Nothing) Then
                RaiseEvent FamiliesRowDeleting(Me, New FamiliesRowChangeEvent(CType(e.Row,FamiliesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveFamiliesRow(ByVal row As FamiliesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DevelopmentDataSet = New DevelopmentDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FamiliesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ISCarersDataTable
        Inherits Global.System.Data.TypedTableBase(Of ISCarersRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnPrimaryCarer As Global.System.Data.DataColumn
        
        Private columnSPPersonnelID As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnLastName As Global.System.Data.DataColumn
        
        Private columnPostCode As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ISCarers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCarersRowChanging As ISCarersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCarersRowChanged As ISCarersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCarersRowDeleting As ISCarersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCarersRowDeleted As ISCarersRowChangeEventHandler
        
    End Class
    
End Class
