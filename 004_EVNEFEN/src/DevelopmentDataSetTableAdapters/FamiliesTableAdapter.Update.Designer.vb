Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class FamiliesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal ChgDate As Global.System.Nullable(Of Date), ByVal ChgUser As Global.System.Nullable(Of Short), ByVal FamilyGUID As String, ByVal OldRefCode As String, ByVal CentreID As Global.System.Nullable(Of Integer), ByVal GuardiansTitle As String, ByVal GuardiansFirstName As String, ByVal GuardiansSurname As String, ByVal GuardiansStreet As String, ByVal GuardiansSuburbID As Global.System.Nullable(Of Integer), ByVal GuardiansDOB As Global.System.Nullable(Of Date), ByVal GuardiansHomePhone As String, ByVal GuardiansMobilePhone As String, ByVal GuardiansEmployerName As String, ByVal GuardiansEmployerPhone As String, ByVal ParentGuardianServiceClientID As String, ByVal EMail As String, ByVal Email2 As String, ByVal IncludeEmail1 As Boolean, ByVal IncludeEmail2 As Boolean, ByVal GovNotes As String, ByVal EmergenceyContact1 As String, ByVal EmergenceyPhone1 As String, ByVal EmergenceyMobile1 As String, ByVal EmergenceyContact2 As String, ByVal EmergenceyPhone2 As String, ByVal EmergenceyMobile2 As String, ByVal EmergenceyContact3 As String, ByVal EmergenceyPhone3 As String, ByVal EmergenceyMobile3 As String, ByVal PartnersTitle As String, ByVal PartnersFirstName As String, ByVal PartnersSurname As String, ByVal PartnersStreet As String, ByVal PartnersSuburbID As Global.System.Nullable(Of Integer), ByVal PartnersHomePhone As String, ByVal PartnersMobilePhone As String, ByVal AmbulanceSubscriber As Boolean, ByVal AmbulanceSubscriptionNo As String, ByVal PartnersEmployerName As String, ByVal PartnersEmployerPhone As String, ByVal DoctorsName As String, ByVal DoctorsStreet As String, ByVal DoctorsSuburbID As Global.System.Nullable(Of Integer), ByVal DoctorsPhone As String, ByVal DentistName As String, ByVal DentistPhone As String, ByVal Comments As String, ByVal Drawer As String, ByVal BankID As Global.System.Nullable(Of Integer), ByVal Branch As String, ByVal AcceptArrangements As Boolean, ByVal PrintMedicareReceipts As Boolean, ByVal PrintStatement As Boolean, ByVal EziReference As String, ByVal EziYourSystemReference As String, ByVal EziYourGeneralReference As String, ByVal EziStatusCode As String, ByVal EziStatusDescription As String, ByVal EziDebit As Boolean, ByVal EziDebitMaxAmount As Global.System.Nullable(Of Decimal), ByVal EziContractStartDate As Global.System.Nullable(Of Date), ByVal EziSmsPaymentReminder As Boolean, ByVal EziSmsFailedNotification As Boolean, ByVal EziSmsExpiredCard As Boolean, ByVal EziPaymentMethod As String, ByVal CCExpiry As String, ByVal MedicareNo As String, ByVal HealthCareNo As String, ByVal LicenceNo As String, ByVal EziPhone As String, ByVal CRN As String, ByVal ChildrenInOtherCare As Global.System.Nullable(Of Short), ByVal CCBPercentage As Global.System.Nullable(Of Decimal), ByVal CCBPercentageLock As Boolean, ByVal BPayReferenceNumber As String, ByVal AllowCreditCheck As Boolean, ByVal Visible As Boolean, ByVal CentreGuid As String, ByVal IsPartnerContactKioskVisible As Boolean, ByVal IsEmergencyContact1KioskVisible As Boolean, ByVal IsEmergencyContact2KioskVisible As Boolean, ByVal IsEmergencyContact3KioskVisible As Boolean, ByVal GuardiansSuburbGuid As String, ByVal PartnersSuburbGuid As String, ByVal ModifiedOn As Global.System.Nullable(Of Date), ByVal ModifiedBy As String, ByVal Original_ID As Integer, ByVal Original_ChgDate As Global.System.Nullable(Of Date), ByVal Original_ChgUser As Global.System.Nullable(Of Short), ByVal Original_FamilyGUID As String, ByVal Original_OldRefCode As String, ByVal Original_CentreID As Global.System.Nullable(Of Integer), ByVal Original_GuardiansTitle As String, ByVal Original_GuardiansFirstName As String, ByVal Original_GuardiansSurname As String, ByVal Original_GuardiansStreet As String, ByVal Original_GuardiansSuburbID As Global.System.Nullable(Of Integer), ByVal Original_GuardiansDOB As Global.System.Nullable(Of Date), ByVal Original_GuardiansHomePhone As String, ByVal Original_GuardiansMobilePhone As String, ByVal Original_GuardiansEmployerName As String, ByVal Original_GuardiansEmployerPhone As String, ByVal Original_ParentGuardianServiceClientID As String, ByVal Original_EMail As String, ByVal Original_Email2 As String, ByVal Original_IncludeEmail1 As Boolean, ByVal Original_IncludeEmail2 As Boolean, ByVal Original_EmergenceyContact1 As String, ByVal Original_EmergenceyPhone1 As String, ByVal Original_EmergenceyMobile1 As String, ByVal Original_EmergenceyContact2 As String, ByVal Original_EmergenceyPhone2 As String, ByVal Original_EmergenceyMobile2 As String, ByVal Original_EmergenceyContact3 As String, ByVal Original_EmergenceyPhone3 As String, ByVal Original_EmergenceyMobile3 As String, ByVal Original_PartnersTitle As String, ByVal Original_PartnersFirstName As String, ByVal Original_PartnersSurname As String, ByVal Original_PartnersStreet As String, ByVal Original_PartnersSuburbID As Global.System.Nullable(Of Integer), ByVal Original_PartnersHomePhone As String, ByVal Original_PartnersMobilePhone As String, ByVal Original_AmbulanceSubscriber As Boolean, ByVal Original_AmbulanceSubscriptionNo As String, ByVal Original_PartnersEmployerName As String, ByVal Original_PartnersEmployerPhone As String, ByVal Original_DoctorsName As String, ByVal Original_DoctorsStreet As String, ByVal Original_DoctorsSuburbID As Global.System.Nullable(Of Integer), ByVal Original_DoctorsPhone As String, ByVal Original_DentistName As String, ByVal Original_DentistPhone As String, ByVal Original_Drawer As String, ByVal Original_BankID As Global.System.Nullable(Of Integer), ByVal Original_Branch As String, ByVal Original_AcceptArrangements As Boolean, ByVal Original_PrintMedicareReceipts As Boolean, ByVal Original_PrintStatement As Boolean, ByVal Original_EziReference As String, ByVal Original_EziYourSystemReference As String, ByVal Original_EziYourGeneralReference As String, ByVal Original_EziStatusCode As String, ByVal Original_EziStatusDescription As String, ByVal Original_EziDebit As Boolean, ByVal Original_EziDebitMaxAmount As Global.System.Nullable(Of Decimal), ByVal Original_EziContractStartDate As Global.System.Nullable(Of Date), ByVal Original_EziSmsPaymentReminder As Boolean, ByVal Original_EziSmsFailedNotification As Boolean, ByVal Original_EziSmsExpiredCard As Boolean, ByVal Original_EziPaymentMethod As String, ByVal Original_CCExpiry As String, ByVal Original_MedicareNo As String, ByVal Original_HealthCareNo As String, ByVal Original_LicenceNo As String, ByVal Original_EziPhone As String, ByVal Original_CRN As String, ByVal Original_ChildrenInOtherCare As Global.System.Nullable(Of Short), ByVal Original_CCBPercentage As Global.System.Nullable(Of Decimal), ByVal Original_CCBPercentageLock As Boolean, ByVal Original_BPayReferenceNumber As String, ByVal Original_AllowCreditCheck As Boolean, ByVal Original_Visible As Boolean, ByVal Original_CentreGuid As String, ByVal Original_IsPartnerContactKioskVisible As Boolean, ByVal Original_IsEmergencyContact1KioskVisible As Boolean, ByVal Original_IsEmergencyContact2KioskVisible As Boolean, ByVal Original_IsEmergencyContact3KioskVisible As Boolean, ByVal Original_GuardiansSuburbGuid As String, ByVal Original_PartnersSuburbGuid As String, ByVal Original_ModifiedOn As Global.System.Nullable(Of Date), ByVal Original_ModifiedBy As String) As Integer
            If (ChgDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ChgDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (ChgUser.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ChgUser.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (FamilyGUID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(FamilyGUID,String)
            End If
            If (OldRefCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(OldRefCode,String)
            End If
            If (CentreID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(CentreID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (GuardiansTitle Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(GuardiansTitle,String)
            End If
            If (GuardiansFirstName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(GuardiansFirstName,String)
            End If
            If (GuardiansSurname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(GuardiansSurname,String)
            End If
            If (GuardiansStreet Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(GuardiansStreet,String)
            End If
            If (GuardiansSuburbID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(GuardiansSuburbID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (GuardiansDOB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(GuardiansDOB.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (GuardiansHomePhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(GuardiansHomePhone,String)
            End If
            If (GuardiansMobilePhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(GuardiansMobilePhone,String)
            End If
            If (GuardiansEmployerName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(GuardiansEmployerName,String)
            End If
            If (GuardiansEmployerPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(GuardiansEmployerPhone,String)
            End If
            If (ParentGuardianServiceClientID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(ParentGuardianServiceClientID,String)
            End If
            If (EMail Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(EMail,String)
            End If
            If (Email2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Email2,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(IncludeEmail1,Boolean)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(IncludeEmail2,Boolean)
            If (GovNotes Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(GovNotes,String)
            End If
            If (EmergenceyContact1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(EmergenceyContact1,String)
            End If
            If (EmergenceyPhone1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(EmergenceyPhone1,String)
            End If
            If (EmergenceyMobile1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(EmergenceyMobile1,String)
            End If
            If (EmergenceyContact2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(EmergenceyContact2,String)
            End If
            If (EmergenceyPhone2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(EmergenceyPhone2,String)
            End If
            If (EmergenceyMobile2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(EmergenceyMobile2,String)
            End If
            If (EmergenceyContact3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(EmergenceyContact3,String)
            End If
            If (EmergenceyPhone3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(EmergenceyPhone3,String)
            End If
            If (EmergenceyMobile3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(EmergenceyMobile3,String)
            End If
            If (PartnersTitle Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(PartnersTitle,String)
            End If
            If (PartnersFirstName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(PartnersFirstName,String)
            End If
            If (PartnersSurname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(PartnersSurname,String)
            End If
            If (PartnersStreet Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(PartnersStreet,String)
            End If
            If (PartnersSuburbID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(PartnersSuburbID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (PartnersHomePhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(PartnersHomePhone,String)
            End If
            If (PartnersMobilePhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(PartnersMobilePhone,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(AmbulanceSubscriber,Boolean)
            If (AmbulanceSubscriptionNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(AmbulanceSubscriptionNo,String)
            End If
            If (PartnersEmployerName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(PartnersEmployerName,String)
            End If
            If (PartnersEmployerPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(PartnersEmployerPhone,String)
            End If
            If (DoctorsName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(DoctorsName,String)
            End If
            If (DoctorsStreet Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(DoctorsStreet,String)
            End If
            If (DoctorsSuburbID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(DoctorsSuburbID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (DoctorsPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(DoctorsPhone,String)
            End If
            If (DentistName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(DentistName,String)
            End If
            If (DentistPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(DentistPhone,String)
            End If
            If (Comments Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Comments,String)
            End If
            If (Drawer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Drawer,String)
            End If
            If (BankID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(BankID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Branch Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Branch,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(AcceptArrangements,Boolean)
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(PrintMedicareReceipts,Boolean)
            Me.Adapter.UpdateCommand.Parameters(53).Value = CType(PrintStatement,Boolean)
            If (EziReference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(EziReference,String)
            End If
            If (EziYourSystemReference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(EziYourSystemReference,String)
            End If
            If (EziYourGeneralReference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(EziYourGeneralReference,String)
            End If
            If (EziStatusCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(EziStatusCode,String)
            End If
            If (EziStatusDescription Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(EziStatusDescription,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(EziDebit,Boolean)
            If (EziDebitMaxAmount.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(EziDebitMaxAmount.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (EziContractStartDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(EziContractStartDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(EziSmsPaymentReminder,Boolean)
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(EziSmsFailedNotification,Boolean)
            Me.Adapter.UpdateCommand.Parameters(64).Value = CType(EziSmsExpiredCard,Boolean)
            If (EziPaymentMethod Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(EziPaymentMethod,String)
            End If
            If (CCExpiry Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(CCExpiry,String)
            End If
            If (MedicareNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(MedicareNo,String)
            End If
            If (HealthCareNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(HealthCareNo,String)
            End If
            If (LicenceNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(LicenceNo,String)
            End If
            If (EziPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(EziPhone,String)
            End If
            If (CRN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(CRN,String)
            End If
            If (ChildrenInOtherCare.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(ChildrenInOtherCare.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (CCBPercentage.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(CCBPercentage.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(74).Value = CType(CCBPercentageLock,Boolean)
            If (BPayReferenceNumber Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(BPayReferenceNumber,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(76).Value = CType(AllowCreditCheck,Boolean)
            Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Visible,Boolean)
            If (CentreGuid Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(CentreGuid,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(79).Value = CType(IsPartnerContactKioskVisible,Boolean)
            Me.Adapter.UpdateCommand.Parameters(80).Value = CType(IsEmergencyContact1KioskVisible,Boolean)
            Me.Adapter.UpdateCommand.Parameters(81).Value = CType(IsEmergencyContact2KioskVisible,Boolean)
            Me.Adapter.UpdateCommand.Parameters(82).Value = CType(IsEmergencyContact3KioskVisible,Boolean)
            If (GuardiansSuburbGuid Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(GuardiansSuburbGuid,String)
            End If
            If (PartnersSuburbGuid Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(PartnersSuburbGuid,String)
            End If
            If (ModifiedOn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(ModifiedOn.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (ModifiedBy Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(ModifiedBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_ID,Integer)
            If (Original_ChgDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_ChgDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Original_ChgUser.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_ChgUser.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Original_FamilyGUID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Original_FamilyGUID,String)
            End If
            If (Original_OldRefCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Original_OldRefCode,String)
            End If
            If (Original_CentreID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Original_CentreID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Original_GuardiansTitle Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Original_GuardiansTitle,String)
            End If
            If (Original_GuardiansFirstName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Original_GuardiansFirstName,String)
            End If
            If (Original_GuardiansSurname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Original_GuardiansSurname,String)
            End If
            If (Original_GuardiansStreet Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Original_GuardiansStreet,String)
            End If
            If (Original_GuardiansSuburbID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(Original_GuardiansSuburbID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (Original_GuardiansDOB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Original_GuardiansDOB.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (Original_GuardiansHomePhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(Original_GuardiansHomePhone,String)
            End If
            If (Original_GuardiansMobilePhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Original_GuardiansMobilePhone,String)
            End If
            If (Original_GuardiansEmployerName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(Original_GuardiansEmployerName,String)
            End If
            If (Original_GuardiansEmployerPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(Original_GuardiansEmployerPhone,String)
            End If
            If (Original_ParentGuardianServiceClientID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(Original_ParentGuardianServiceClientID,String)
            End If
            If (Original_EMail Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Original_EMail,String)
            End If
            If (Original_Email2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(Original_Email2,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(124).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(125).Value = CType(Original_IncludeEmail1,Boolean)
            Me.Adapter.UpdateCommand.Parameters(126).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(127).Value = CType(Original_IncludeEmail2,Boolean)
            If (Original_EmergenceyContact1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(Original_EmergenceyContact1,String)
            End If
            If (Original_EmergenceyPhone1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Original_EmergenceyPhone1,String)
            End If
            If (Original_EmergenceyMobile1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(Original_EmergenceyMobile1,String)
            End If
            If (Original_EmergenceyContact2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(Original_EmergenceyContact2,String)
            End If
            If (Original_EmergenceyPhone2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(Original_EmergenceyPhone2,String)
            End If
            If (Original_EmergenceyMobile2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(Original_EmergenceyMobile2,String)
            End If
            If (Original_EmergenceyContact3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(Original_EmergenceyContact3,String)
            End If
            If (Original_EmergenceyPhone3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(Original_EmergenceyPhone3,String)
            End If
            If (Original_EmergenceyMobile3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(Original_EmergenceyMobile3,String)
            End If
            If (Original_PartnersTitle Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(Original_PartnersTitle,String)
            End If
            If (Original_PartnersFirstName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(Original_PartnersFirstName,String)
            End If
            If (Original_PartnersSurname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(Original_PartnersSurname,String)
            End If
            If (Original_PartnersStreet Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(Original_PartnersStreet,String)
            End If
            If (Original_PartnersSuburbID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(Original_PartnersSuburbID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (Original_PartnersHomePhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(Original_PartnersHomePhone,String)
            End If
            If (Original_PartnersMobilePhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(Original_PartnersMobilePhone,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(160).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(161).Value = CType(Original_AmbulanceSubscriber,Boolean)
            If (Original_AmbulanceSubscriptionNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_AmbulanceSubscriptionNo,String)
            End If
            If (Original_PartnersEmployerName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_PartnersEmployerName,String)
            End If
            If (Original_PartnersEmployerPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_PartnersEmployerPhone,String)
            End If
            If (Original_DoctorsName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_DoctorsName,String)
            End If
            If (Original_DoctorsStreet Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_DoctorsStreet,String)
            End If
            If (Original_DoctorsSuburbID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_DoctorsSuburbID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Original_DoctorsPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_DoctorsPhone,String)
            End If
            If (Original_DentistName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_DentistName,String)
            End If
            If (Original_DentistPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_DentistPhone,String)
            End If
            If (Original_Drawer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_Drawer,String)
            End If
            If (Original_BankID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_BankID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (Original_Branch Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_Branch,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(186).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_AcceptArrangements,Boolean)
            Me.Adapter.UpdateCommand.Parameters(188).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_PrintMedicareReceipts,Boolean)
            Me.Adapter.UpdateCommand.Parameters(190).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_PrintStatement,Boolean)
            If (Original_EziReference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_EziReference,String)
            End If
            If (Original_EziYourSystemReference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_EziYourSystemReference,String)
            End If
            If (Original_EziYourGeneralReference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_EziYourGeneralReference,String)
            End If
            If (Original_EziStatusCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_EziStatusCode,String)
            End If
            If (Original_EziStatusDescription Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_EziStatusDescription,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_EziDebit,Boolean)
            If (Original_EziDebitMaxAmount.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_EziDebitMaxAmount.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (Original_EziContractStartDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_EziContractStartDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_EziSmsPaymentReminder,Boolean)
            Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_EziSmsFailedNotification,Boolean)
            Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_EziSmsExpiredCard,Boolean)
            If (Original_EziPaymentMethod Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_EziPaymentMethod,String)
            End If
            If (Original_CCExpiry Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_CCExpiry,String)
            End If
            If (Original_MedicareNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_MedicareNo,String)
            End If
            If (Original_HealthCareNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_HealthCareNo,String)
            End If
            If (Original_LicenceNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_LicenceNo,String)
            End If
            If (Original_EziPhone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_EziPhone,String)
            End If
            If (Original_CRN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_CRN,String)
            End If
            If (Original_ChildrenInOtherCare.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_ChildrenInOtherCare.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBPercentage.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_CCBPercentage.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(232).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_CCBPercentageLock,Boolean)
            If (Original_BPayReferenceNumber Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_BPayReferenceNumber,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(236).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_AllowCreditCheck,Boolean)
            Me.Adapter.UpdateCommand.Parameters(238).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_Visible,Boolean)
            If (Original_CentreGuid Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_CentreGuid,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(242).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_IsPartnerContactKioskVisible,Boolean)
            Me.Adapter.UpdateCommand.Parameters(244).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_IsEmergencyContact1KioskVisible,Boolean)
            Me.Adapter.UpdateCommand.Parameters(246).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_IsEmergencyContact2KioskVisible,Boolean)
            Me.Adapter.UpdateCommand.Parameters(248).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_IsEmergencyContact3KioskVisible,Boolean)
            If (Original_GuardiansSuburbGuid Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_GuardiansSuburbGuid,String)
            End If
            If (Original_PartnersSuburbGuid Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_PartnersSuburbGuid,String)
            End If
            If (Original_ModifiedOn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_ModifiedOn.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (Original_ModifiedBy Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_ModifiedBy,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
