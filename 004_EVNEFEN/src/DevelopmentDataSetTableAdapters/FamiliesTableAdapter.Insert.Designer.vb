Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class FamiliesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal ChgDate As Global.System.Nullable(Of Date), ByVal ChgUser As Global.System.Nullable(Of Short), ByVal FamilyGUID As String, ByVal OldRefCode As String, ByVal CentreID As Global.System.Nullable(Of Integer), ByVal GuardiansTitle As String, ByVal GuardiansFirstName As String, ByVal GuardiansSurname As String, ByVal GuardiansStreet As String, ByVal GuardiansSuburbID As Global.System.Nullable(Of Integer), ByVal GuardiansDOB As Global.System.Nullable(Of Date), ByVal GuardiansHomePhone As String, ByVal GuardiansMobilePhone As String, ByVal GuardiansEmployerName As String, ByVal GuardiansEmployerPhone As String, ByVal ParentGuardianServiceClientID As String, ByVal EMail As String, ByVal Email2 As String, ByVal IncludeEmail1 As Boolean, ByVal IncludeEmail2 As Boolean, ByVal GovNotes As String, ByVal EmergenceyContact1 As String, ByVal EmergenceyPhone1 As String, ByVal EmergenceyMobile1 As String, ByVal EmergenceyContact2 As String, ByVal EmergenceyPhone2 As String, ByVal EmergenceyMobile2 As String, ByVal EmergenceyContact3 As String, ByVal EmergenceyPhone3 As String, ByVal EmergenceyMobile3 As String, ByVal PartnersTitle As String, ByVal PartnersFirstName As String, ByVal PartnersSurname As String, ByVal PartnersStreet As String, ByVal PartnersSuburbID As Global.System.Nullable(Of Integer), ByVal PartnersHomePhone As String, ByVal PartnersMobilePhone As String, ByVal AmbulanceSubscriber As Boolean, ByVal AmbulanceSubscriptionNo As String, ByVal PartnersEmployerName As String, ByVal PartnersEmployerPhone As String, ByVal DoctorsName As String, ByVal DoctorsStreet As String, ByVal DoctorsSuburbID As Global.System.Nullable(Of Integer), ByVal DoctorsPhone As String, ByVal DentistName As String, ByVal DentistPhone As String, ByVal Comments As String, ByVal Drawer As String, ByVal BankID As Global.System.Nullable(Of Integer), ByVal Branch As String, ByVal AcceptArrangements As Boolean, ByVal PrintMedicareReceipts As Boolean, ByVal PrintStatement As Boolean, ByVal EziReference As String, ByVal EziYourSystemReference As String, ByVal EziYourGeneralReference As String, ByVal EziStatusCode As String, ByVal EziStatusDescription As String, ByVal EziDebit As Boolean, ByVal EziDebitMaxAmount As Global.System.Nullable(Of Decimal), ByVal EziContractStartDate As Global.System.Nullable(Of Date), ByVal EziSmsPaymentReminder As Boolean, ByVal EziSmsFailedNotification As Boolean, ByVal EziSmsExpiredCard As Boolean, ByVal EziPaymentMethod As String, ByVal CCExpiry As String, ByVal MedicareNo As String, ByVal HealthCareNo As String, ByVal LicenceNo As String, ByVal EziPhone As String, ByVal CRN As String, ByVal ChildrenInOtherCare As Global.System.Nullable(Of Short), ByVal CCBPercentage As Global.System.Nullable(Of Decimal), ByVal CCBPercentageLock As Boolean, ByVal BPayReferenceNumber As String, ByVal AllowCreditCheck As Boolean, ByVal Visible As Boolean, ByVal CentreGuid As String, ByVal IsPartnerContactKioskVisible As Boolean, ByVal IsEmergencyContact1KioskVisible As Boolean, ByVal IsEmergencyContact2KioskVisible As Boolean, ByVal IsEmergencyContact3KioskVisible As Boolean, ByVal GuardiansSuburbGuid As String, ByVal PartnersSuburbGuid As String, ByVal ModifiedOn As Global.System.Nullable(Of Date), ByVal ModifiedBy As String) As Integer
            If (ChgDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ChgDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (ChgUser.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ChgUser.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (FamilyGUID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(FamilyGUID,String)
            End If
            If (OldRefCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(OldRefCode,String)
            End If
            If (CentreID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(CentreID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (GuardiansTitle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(GuardiansTitle,String)
            End If
            If (GuardiansFirstName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(GuardiansFirstName,String)
            End If
            If (GuardiansSurname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(GuardiansSurname,String)
            End If
            If (GuardiansStreet Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(GuardiansStreet,String)
            End If
            If (GuardiansSuburbID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(GuardiansSuburbID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (GuardiansDOB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(GuardiansDOB.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (GuardiansHomePhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(GuardiansHomePhone,String)
            End If
            If (GuardiansMobilePhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(GuardiansMobilePhone,String)
            End If
            If (GuardiansEmployerName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(GuardiansEmployerName,String)
            End If
            If (GuardiansEmployerPhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(GuardiansEmployerPhone,String)
            End If
            If (ParentGuardianServiceClientID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(ParentGuardianServiceClientID,String)
            End If
            If (EMail Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(EMail,String)
            End If
            If (Email2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Email2,String)
            End If
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(IncludeEmail1,Boolean)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(IncludeEmail2,Boolean)
            If (GovNotes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(GovNotes,String)
            End If
            If (EmergenceyContact1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(EmergenceyContact1,String)
            End If
            If (EmergenceyPhone1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(EmergenceyPhone1,String)
            End If
            If (EmergenceyMobile1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(EmergenceyMobile1,String)
            End If
            If (EmergenceyContact2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(EmergenceyContact2,String)
            End If
            If (EmergenceyPhone2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(EmergenceyPhone2,String)
            End If
            If (EmergenceyMobile2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(EmergenceyMobile2,String)
            End If
            If (EmergenceyContact3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(EmergenceyContact3,String)
            End If
            If (EmergenceyPhone3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(EmergenceyPhone3,String)
            End If
            If (EmergenceyMobile3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(EmergenceyMobile3,String)
            End If
            If (PartnersTitle Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(PartnersTitle,String)
            End If
            If (PartnersFirstName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(PartnersFirstName,String)
            End If
            If (PartnersSurname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(PartnersSurname,String)
            End If
            If (PartnersStreet Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(PartnersStreet,String)
            End If
            If (PartnersSuburbID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(PartnersSuburbID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (PartnersHomePhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(PartnersHomePhone,String)
            End If
            If (PartnersMobilePhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(PartnersMobilePhone,String)
            End If
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(AmbulanceSubscriber,Boolean)
            If (AmbulanceSubscriptionNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(AmbulanceSubscriptionNo,String)
            End If
            If (PartnersEmployerName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(PartnersEmployerName,String)
            End If
            If (PartnersEmployerPhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(PartnersEmployerPhone,String)
            End If
            If (DoctorsName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(DoctorsName,String)
            End If
            If (DoctorsStreet Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(DoctorsStreet,String)
            End If
            If (DoctorsSuburbID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(DoctorsSuburbID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (DoctorsPhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(DoctorsPhone,String)
            End If
            If (DentistName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(DentistName,String)
            End If
            If (DentistPhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(DentistPhone,String)
            End If
            If (Comments Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Comments,String)
            End If
            If (Drawer Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Drawer,String)
            End If
            If (BankID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(BankID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Branch Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Branch,String)
            End If
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(AcceptArrangements,Boolean)
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(PrintMedicareReceipts,Boolean)
            Me.Adapter.InsertCommand.Parameters(53).Value = CType(PrintStatement,Boolean)
            If (EziReference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(EziReference,String)
            End If
            If (EziYourSystemReference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(EziYourSystemReference,String)
            End If
            If (EziYourGeneralReference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(EziYourGeneralReference,String)
            End If
            If (EziStatusCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(EziStatusCode,String)
            End If
            If (EziStatusDescription Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(EziStatusDescription,String)
            End If
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(EziDebit,Boolean)
            If (EziDebitMaxAmount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(EziDebitMaxAmount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (EziContractStartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(EziContractStartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(62).Value = CType(EziSmsPaymentReminder,Boolean)
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(EziSmsFailedNotification,Boolean)
            Me.Adapter.InsertCommand.Parameters(64).Value = CType(EziSmsExpiredCard,Boolean)
            If (EziPaymentMethod Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(EziPaymentMethod,String)
            End If
            If (CCExpiry Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(CCExpiry,String)
            End If
            If (MedicareNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(MedicareNo,String)
            End If
            If (HealthCareNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(HealthCareNo,String)
            End If
            If (LicenceNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(LicenceNo,String)
            End If
            If (EziPhone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(EziPhone,String)
            End If
            If (CRN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(CRN,String)
            End If
            If (ChildrenInOtherCare.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(ChildrenInOtherCare.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (CCBPercentage.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(CCBPercentage.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(74).Value = CType(CCBPercentageLock,Boolean)
            If (BPayReferenceNumber Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(BPayReferenceNumber,String)
            End If
            Me.Adapter.InsertCommand.Parameters(76).Value = CType(AllowCreditCheck,Boolean)
            Me.Adapter.InsertCommand.Parameters(77).Value = CType(Visible,Boolean)
            If (CentreGuid Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(CentreGuid,String)
            End If
            Me.Adapter.InsertCommand.Parameters(79).Value = CType(IsPartnerContactKioskVisible,Boolean)
            Me.Adapter.InsertCommand.Parameters(80).Value = CType(IsEmergencyContact1KioskVisible,Boolean)
            Me.Adapter.InsertCommand.Parameters(81).Value = CType(IsEmergencyContact2KioskVisible,Boolean)
            Me.Adapter.InsertCommand.Parameters(82).Value = CType(IsEmergencyContact3KioskVisible,Boolean)
            If (GuardiansSuburbGuid Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(GuardiansSuburbGuid,String)
            End If
            If (PartnersSuburbGuid Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(PartnersSuburbGuid,String)
            End If
            If (ModifiedOn.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(ModifiedOn.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (ModifiedBy Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(ModifiedBy,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
