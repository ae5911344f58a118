Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class CentreDetailsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal ChgDate As Global.System.Nullable(Of Date), ByVal ChgUser As Global.System.Nullable(Of Short), ByVal CentreDetailsGUID As String, ByVal Name As String, ByVal RegoNo As String, ByVal RegoNo1 As String, ByVal RegoNo2 As String, ByVal RegoNo3 As String, ByVal LicExpiryDate As Global.System.Nullable(Of Date), ByVal LicExpiryDate1 As Global.System.Nullable(Of Date), ByVal LicExpiryDate2 As Global.System.Nullable(Of Date), ByVal LicExpiryDate3 As Global.System.Nullable(Of Date), ByVal GroupCode As String, ByVal Street As String, ByVal SuburbID As Global.System.Nullable(Of Integer), ByVal Phone As String, ByVal Fax As String, ByVal ACN As String, ByVal ABN As String, ByVal TypeOfCentre As Global.System.Nullable(Of Short), ByVal Notes As String, ByVal YearWeek As String, ByVal SystemDate As Global.System.Nullable(Of Date), ByVal StandardHourlyRate As Global.System.Nullable(Of Decimal), ByVal UseJETOption As Boolean, ByVal UseBirthdayReminders As Boolean, ByVal UseImmunisationReminders As Boolean, ByVal UseFamilyReminders As Boolean, ByVal UsePhotos As Boolean, ByVal UseMultiCentres As Boolean, ByVal GridColumnRatio As Global.System.Nullable(Of Decimal), ByVal UseTransportOption As Boolean, ByVal UseExcursionsOption As Boolean, ByVal DeactivateCCMS As Boolean, ByVal CCMSTransactionsHaveAccurred As Boolean, ByVal AuthorisedSignatory As String, ByVal ReceiptMessage As String, ByVal SpecialFlag As Global.System.Nullable(Of Short), ByVal BackGroundColour As Global.System.Nullable(Of Integer), ByVal BackGroundColourCode As Global.System.Nullable(Of Integer), ByVal EnrolmentUpdatedDate As Global.System.Nullable(Of Date), ByVal CCBApprovalIDLDC As String, ByVal CCBApprovalIDBSC As String, ByVal CCBApprovalIDASC As String, ByVal CCBApprovalIDVAC As String, ByVal CCBApprovalIDOCC As String, ByVal CCBApprovalIDFDC As String, ByVal CCBApprovalIDPS As String, ByVal CCBApprovalIDIHC As String, ByVal CCBApprovalIDNAN As String, ByVal CCBApprovalDateLDC As Global.System.Nullable(Of Date), ByVal CCBApprovalDateBSC As Global.System.Nullable(Of Date), ByVal CCBApprovalDateASC As Global.System.Nullable(Of Date), ByVal CCBApprovalDateVAC As Global.System.Nullable(Of Date), ByVal CCBApprovalDateFDC As Global.System.Nullable(Of Date), ByVal CCBApprovalDatePS As Global.System.Nullable(Of Date), ByVal CCBApprovalDateOCC As Global.System.Nullable(Of Date), ByVal CCBApprovalDateIHC As Global.System.Nullable(Of Date), ByVal CCBApprovalDateNAN As Global.System.Nullable(Of Date), ByVal CCMSStartWeek As String, ByVal CCMSLogonID As String, ByVal CCMSPassword As String, ByVal CCMSPayeeID As String, ByVal CCMSPayeeUsername As String, ByVal CCMSPayeePassword As String, ByVal CCMSOrganisationID As String, ByVal KM_StartWeek As String, ByVal KM_RegoNoLDC As String, ByVal KM_RegoNoBSC As String, ByVal KM_RegoNoASC As String, ByVal KM_RegoNoVAC As String, ByVal KM_RegoNoOCC As String, ByVal KM_RegoNoFDC As String, ByVal KM_RegoNoPS As String, ByVal KM_RegoNoNAN As String, ByVal KM_ExpiryDateLDC As Global.System.Nullable(Of Date), ByVal KM_ExpiryDateBSC As Global.System.Nullable(Of Date), ByVal KM_ExpiryDateASC As Global.System.Nullable(Of Date), ByVal KM_ExpiryDateVAC As Global.System.Nullable(Of Date), ByVal KM_ExpiryDateOCC As Global.System.Nullable(Of Date), ByVal KM_ExpiryDateFDC As Global.System.Nullable(Of Date), ByVal KM_ExpiryDatePS As Global.System.Nullable(Of Date), ByVal KM_ExpiryDateNAN As Global.System.Nullable(Of Date), ByVal CCMSPaymentsLastDownloaded As Global.System.Nullable(Of Date), ByVal EziClientCode As String, ByVal EziBranchCode As String, ByVal EziDebitEmail As String, ByVal EziDebitManualEntry As Boolean, ByVal EziDebitDigitalKey As String, ByVal EziDebitDownloadedDate As Global.System.Nullable(Of Date), ByVal EMailReportsTo As String, ByVal StatementMessage As String, ByVal Disclaimer As String, ByVal BankAccountName As String, ByVal BankName As String, ByVal BankBSB As String, ByVal BankAccountNo As String, ByVal BPayBillerCode As String, ByVal BPayCustomerPrefix As String, ByVal DisplaySystemReminder As Boolean, ByVal EmailAddress As String, ByVal EmailIncoming As String, ByVal EmailOutgoing As String, ByVal EmailUserName As String, ByVal EmailPassword As String, ByVal EmailPort As Global.System.Nullable(Of Short), ByVal EmailSSL As Boolean, ByVal EmailClient As String, ByVal SigPath As String, ByVal StatementLogoPath As String, ByVal LogonImagePath As String, ByVal SignatoryName As String, ByVal SignatoryPosition As String, ByVal ProxyUserName As String, ByVal ProxyUserPassword As String, ByVal DatabaseVersion As Global.System.Nullable(Of Decimal), ByVal ProgramConverted As String, ByVal KFundingScheme As Boolean, ByVal KFundingYearlyAmount As Global.System.Nullable(Of Decimal), ByVal KFundingWeeksPerYear As Global.System.Nullable(Of Short), ByVal KFundingDaysPerWeek As Global.System.Nullable(Of Short), ByVal KFundingAmountAllocatedPerSession As Global.System.Nullable(Of Decimal), ByVal KFundingAmountAllocatedPerWeek As Global.System.Nullable(Of Decimal), ByVal DisplayCCITSToolBar As Boolean, ByVal DisplayCCMSToolBar As Boolean, ByVal KioskType As String, ByVal OasisExcelFilePath As String, ByVal OasisDigitalKey As String, ByVal KMKioskDigitalKey As String, ByVal KioskLastChangesId As Global.System.Nullable(Of Short), ByVal BookingsUploadedDateUtc As Global.System.Nullable(Of Date), ByVal EziDebitCustomerId As String, ByVal EziDebitCustomerReference As String, ByVal SupportExpiryDate As Global.System.Nullable(Of Date), ByVal KioskExpiryDate As Global.System.Nullable(Of Date), ByVal OpeningTime As String, ByVal ClosingTime As String, ByVal MaxNumberOfChildren As Global.System.Nullable(Of Short), ByVal ServiceType As String, ByVal ServiceID As String, ByVal SuburbGuid As String, ByVal ShowCCSToolBar As Boolean, ByVal DisplayCCMSOptions As Boolean, ByVal ShowCCMSToolBar As Boolean, ByVal CentreDetailsID As Global.System.Nullable(Of Integer), ByVal UseGlobalBookings As Boolean, ByVal ModifiedOn As Global.System.Nullable(Of Date), ByVal ModifiedBy As String, ByVal CCSDeviceRegistrationStatus As String, ByVal CCSDeviceName As String, ByVal CCSDeviceExpiryOn As Global.System.Nullable(Of Date), ByVal CCSDeviceKeyExpiryOn As Global.System.Nullable(Of Date), ByVal CCSPRODAOrgId As String, ByVal CCSRSAPrivateKeyXML As String, ByVal CCSProviderId As String) As Integer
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
            If (CentreDetailsGUID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CentreDetailsGUID,String)
            End If
            If (Name Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Name,String)
            End If
            If (RegoNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(RegoNo,String)
            End If
            If (RegoNo1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(RegoNo1,String)
            End If
            If (RegoNo2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(RegoNo2,String)
            End If
            If (RegoNo3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(RegoNo3,String)
            End If
            If (LicExpiryDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(LicExpiryDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (LicExpiryDate1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(LicExpiryDate1.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (LicExpiryDate2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(LicExpiryDate2.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (LicExpiryDate3.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(LicExpiryDate3.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (GroupCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(GroupCode,String)
            End If
            If (Street Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Street,String)
            End If
            If (SuburbID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(SuburbID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Phone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Phone,String)
            End If
            If (Fax Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Fax,String)
            End If
            If (ACN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ACN,String)
            End If
            If (ABN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(ABN,String)
            End If
            If (TypeOfCentre.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(TypeOfCentre.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Notes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Notes,String)
            End If
            If (YearWeek Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(YearWeek,String)
            End If
            If (SystemDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(SystemDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (StandardHourlyRate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(StandardHourlyRate.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(UseJETOption,Boolean)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(UseBirthdayReminders,Boolean)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(UseImmunisationReminders,Boolean)
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(UseFamilyReminders,Boolean)
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(UsePhotos,Boolean)
            Me.Adapter.InsertCommand.Parameters(29).Value = CType(UseMultiCentres,Boolean)
            If (GridColumnRatio.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(GridColumnRatio.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(31).Value = CType(UseTransportOption,Boolean)
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(UseExcursionsOption,Boolean)
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(DeactivateCCMS,Boolean)
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(CCMSTransactionsHaveAccurred,Boolean)
            If (AuthorisedSignatory Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(AuthorisedSignatory,String)
            End If
            If (ReceiptMessage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(ReceiptMessage,String)
            End If
            If (SpecialFlag.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(SpecialFlag.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (BackGroundColour.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(BackGroundColour.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (BackGroundColourCode.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(BackGroundColourCode.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (EnrolmentUpdatedDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(EnrolmentUpdatedDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalIDLDC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(CCBApprovalIDLDC,String)
            End If
            If (CCBApprovalIDBSC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(CCBApprovalIDBSC,String)
            End If
            If (CCBApprovalIDASC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(CCBApprovalIDASC,String)
            End If
            If (CCBApprovalIDVAC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(CCBApprovalIDVAC,String)
            End If
            If (CCBApprovalIDOCC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(CCBApprovalIDOCC,String)
            End If
            If (CCBApprovalIDFDC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(CCBApprovalIDFDC,String)
            End If
            If (CCBApprovalIDPS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(CCBApprovalIDPS,String)
            End If
            If (CCBApprovalIDIHC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(CCBApprovalIDIHC,String)
            End If
            If (CCBApprovalIDNAN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(CCBApprovalIDNAN,String)
            End If
            If (CCBApprovalDateLDC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(CCBApprovalDateLDC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(CCBApprovalDateBSC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(CCBApprovalDateASC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(CCBApprovalDateVAC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateFDC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(CCBApprovalDateFDC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDatePS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(CCBApprovalDatePS.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateOCC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(CCBApprovalDateOCC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateIHC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(CCBApprovalDateIHC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateNAN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(CCBApprovalDateNAN.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (CCMSStartWeek Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(CCMSStartWeek,String)
            End If
            If (CCMSLogonID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(CCMSLogonID,String)
            End If
            If (CCMSPassword Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(CCMSPassword,String)
            End If
            If (CCMSPayeeID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(CCMSPayeeID,String)
            End If
            If (CCMSPayeeUsername Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(CCMSPayeeUsername,String)
            End If
            If (CCMSPayeePassword Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(CCMSPayeePassword,String)
            End If
            If (CCMSOrganisationID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(CCMSOrganisationID,String)
            End If
            If (KM_StartWeek Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(KM_StartWeek,String)
            End If
            If (KM_RegoNoLDC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(KM_RegoNoLDC,String)
            End If
            If (KM_RegoNoBSC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(KM_RegoNoBSC,String)
            End If
            If (KM_RegoNoASC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(KM_RegoNoASC,String)
            End If
            If (KM_RegoNoVAC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(KM_RegoNoVAC,String)
            End If
            If (KM_RegoNoOCC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(KM_RegoNoOCC,String)
            End If
            If (KM_RegoNoFDC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(KM_RegoNoFDC,String)
            End If
            If (KM_RegoNoPS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(KM_RegoNoPS,String)
            End If
            If (KM_RegoNoNAN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(KM_RegoNoNAN,String)
            End If
            If (KM_ExpiryDateLDC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(KM_ExpiryDateLDC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(KM_ExpiryDateBSC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(KM_ExpiryDateASC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(KM_ExpiryDateVAC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateOCC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(KM_ExpiryDateOCC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateFDC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(KM_ExpiryDateFDC.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDatePS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(KM_ExpiryDatePS.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateNAN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(KM_ExpiryDateNAN.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (CCMSPaymentsLastDownloaded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(CCMSPaymentsLastDownloaded.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (EziClientCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(EziClientCode,String)
            End If
            If (EziBranchCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(EziBranchCode,String)
            End If
            If (EziDebitEmail Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(EziDebitEmail,String)
            End If
            Me.Adapter.InsertCommand.Parameters(87).Value = CType(EziDebitManualEntry,Boolean)
            If (EziDebitDigitalKey Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(EziDebitDigitalKey,String)
            End If
            If (EziDebitDownloadedDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(EziDebitDownloadedDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (EMailReportsTo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(EMailReportsTo,String)
            End If
            If (StatementMessage Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(StatementMessage,String)
            End If
            If (Disclaimer Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(Disclaimer,String)
            End If
            If (BankAccountName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(BankAccountName,String)
            End If
            If (BankName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(BankName,String)
            End If
            If (BankBSB Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(BankBSB,String)
            End If
            If (BankAccountNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(BankAccountNo,String)
            End If
            If (BPayBillerCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(BPayBillerCode,String)
            End If
            If (BPayCustomerPrefix Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(BPayCustomerPrefix,String)
            End If
            Me.Adapter.InsertCommand.Parameters(99).Value = CType(DisplaySystemReminder,Boolean)
            If (EmailAddress Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(EmailAddress,String)
            End If
            If (EmailIncoming Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(EmailIncoming,String)
            End If
            If (EmailOutgoing Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(EmailOutgoing,String)
            End If
            If (EmailUserName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(EmailUserName,String)
            End If
            If (EmailPassword Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(EmailPassword,String)
            End If
            If (EmailPort.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(EmailPort.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(106).Value = CType(EmailSSL,Boolean)
            If (EmailClient Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(EmailClient,String)
            End If
            If (SigPath Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(SigPath,String)
            End If
            If (StatementLogoPath Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(StatementLogoPath,String)
            End If
            If (LogonImagePath Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(LogonImagePath,String)
            End If
            If (SignatoryName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(SignatoryName,String)
            End If
            If (SignatoryPosition Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(SignatoryPosition,String)
            End If
            If (ProxyUserName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(ProxyUserName,String)
            End If
            If (ProxyUserPassword Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(ProxyUserPassword,String)
            End If
            If (DatabaseVersion.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(DatabaseVersion.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (ProgramConverted Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(ProgramConverted,String)
            End If
            Me.Adapter.InsertCommand.Parameters(117).Value = CType(KFundingScheme,Boolean)
            If (KFundingYearlyAmount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(KFundingYearlyAmount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (KFundingWeeksPerYear.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(KFundingWeeksPerYear.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (KFundingDaysPerWeek.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(KFundingDaysPerWeek.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (KFundingAmountAllocatedPerSession.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(KFundingAmountAllocatedPerSession.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (KFundingAmountAllocatedPerWeek.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(KFundingAmountAllocatedPerWeek.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(123).Value = CType(DisplayCCITSToolBar,Boolean)
            Me.Adapter.InsertCommand.Parameters(124).Value = CType(DisplayCCMSToolBar,Boolean)
            If (KioskType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(KioskType,String)
            End If
            If (OasisExcelFilePath Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(OasisExcelFilePath,String)
            End If
            If (OasisDigitalKey Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(OasisDigitalKey,String)
            End If
            If (KMKioskDigitalKey Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(KMKioskDigitalKey,String)
            End If
            If (KioskLastChangesId.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(KioskLastChangesId.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (BookingsUploadedDateUtc.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(BookingsUploadedDateUtc.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (EziDebitCustomerId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(EziDebitCustomerId,String)
            End If
            If (EziDebitCustomerReference Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(EziDebitCustomerReference,String)
            End If
            If (SupportExpiryDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(SupportExpiryDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (KioskExpiryDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(KioskExpiryDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (OpeningTime Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(OpeningTime,String)
            End If
            If (ClosingTime Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(ClosingTime,String)
            End If
            If (MaxNumberOfChildren.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(MaxNumberOfChildren.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (ServiceType Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(ServiceType,String)
            End If
            If (ServiceID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(ServiceID,String)
            End If
            If (SuburbGuid Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(140).Value = CType(SuburbGuid,String)
            End If
            Me.Adapter.InsertCommand.Parameters(141).Value = CType(ShowCCSToolBar,Boolean)
            Me.Adapter.InsertCommand.Parameters(142).Value = CType(DisplayCCMSOptions,Boolean)
            Me.Adapter.InsertCommand.Parameters(143).Value = CType(ShowCCMSToolBar,Boolean)
            If (CentreDetailsID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(144).Value = CType(CentreDetailsID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(145).Value = CType(UseGlobalBookings,Boolean)
            If (ModifiedOn.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(146).Value = CType(ModifiedOn.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (ModifiedBy Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(147).Value = CType(ModifiedBy,String)
            End If
            If (CCSDeviceRegistrationStatus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(148).Value = CType(CCSDeviceRegistrationStatus,String)
            End If
            If (CCSDeviceName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(149).Value = CType(CCSDeviceName,String)
            End If
            If (CCSDeviceExpiryOn.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(150).Value = CType(CCSDeviceExpiryOn.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (CCSDeviceKeyExpiryOn.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(151).Value = CType(CCSDeviceKeyExpiryOn.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (CCSPRODAOrgId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(152).Value = CType(CCSPRODAOrgId,String)
            End If
            If (CCSRSAPrivateKeyXML Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(153).Value = CType(CCSRSAPrivateKeyXML,String)
            End If
            If (CCSProviderId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(154).Value = CType(CCSProviderId,String)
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
