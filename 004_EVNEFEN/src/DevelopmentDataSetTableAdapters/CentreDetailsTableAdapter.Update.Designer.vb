Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class CentreDetailsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal ChgDate As Global.System.Nullable(Of Date),  _
                    ByVal ChgUser As Global.System.Nullable(Of Short),  _
                    ByVal CentreDetailsGUID As String,  _
                    ByVal Name As String,  _
                    ByVal RegoNo As String,  _
                    ByVal RegoNo1 As String,  _
                    ByVal RegoNo2 As String,  _
                    ByVal RegoNo3 As String,  _
                    ByVal LicExpiryDate As Global.System.Nullable(Of Date),  _
                    ByVal LicExpiryDate1 As Global.System.Nullable(Of Date),  _
                    ByVal LicExpiryDate2 As Global.System.Nullable(Of Date),  _
                    ByVal LicExpiryDate3 As Global.System.Nullable(Of Date),  _
                    ByVal GroupCode As String,  _
                    ByVal Street As String,  _
                    ByVal SuburbID As Global.System.Nullable(Of Integer),  _
                    ByVal Phone As String,  _
                    ByVal Fax As String,  _
                    ByVal ACN As String,  _
                    ByVal ABN As String,  _
                    ByVal TypeOfCentre As Global.System.Nullable(Of Short),  _
                    ByVal Notes As String,  _
                    ByVal YearWeek As String,  _
                    ByVal SystemDate As Global.System.Nullable(Of Date),  _
                    ByVal StandardHourlyRate As Global.System.Nullable(Of Decimal),  _
                    ByVal UseJETOption As Boolean,  _
                    ByVal UseBirthdayReminders As Boolean,  _
                    ByVal UseImmunisationReminders As Boolean,  _
                    ByVal UseFamilyReminders As Boolean,  _
                    ByVal UsePhotos As Boolean,  _
                    ByVal UseMultiCentres As Boolean,  _
                    ByVal GridColumnRatio As Global.System.Nullable(Of Decimal),  _
                    ByVal UseTransportOption As Boolean,  _
                    ByVal UseExcursionsOption As Boolean,  _
                    ByVal DeactivateCCMS As Boolean,  _
                    ByVal CCMSTransactionsHaveAccurred As Boolean,  _
                    ByVal AuthorisedSignatory As String,  _
                    ByVal ReceiptMessage As String,  _
                    ByVal SpecialFlag As Global.System.Nullable(Of Short),  _
                    ByVal BackGroundColour As Global.System.Nullable(Of Integer),  _
                    ByVal BackGroundColourCode As Global.System.Nullable(Of Integer),  _
                    ByVal EnrolmentUpdatedDate As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalIDLDC As String,  _
                    ByVal CCBApprovalIDBSC As String,  _
                    ByVal CCBApprovalIDASC As String,  _
                    ByVal CCBApprovalIDVAC As String,  _
                    ByVal CCBApprovalIDOCC As String,  _
                    ByVal CCBApprovalIDFDC As String,  _
                    ByVal CCBApprovalIDPS As String,  _
                    ByVal CCBApprovalIDIHC As String,  _
                    ByVal CCBApprovalIDNAN As String,  _
                    ByVal CCBApprovalDateLDC As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalDateBSC As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalDateASC As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalDateVAC As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalDateFDC As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalDatePS As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalDateOCC As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalDateIHC As Global.System.Nullable(Of Date),  _
                    ByVal CCBApprovalDateNAN As Global.System.Nullable(Of Date),  _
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
                    ByVal KM_ExpiryDateLDC As Global.System.Nullable(Of Date),  _
                    ByVal KM_ExpiryDateBSC As Global.System.Nullable(Of Date),  _
                    ByVal KM_ExpiryDateASC As Global.System.Nullable(Of Date),  _
                    ByVal KM_ExpiryDateVAC As Global.System.Nullable(Of Date),  _
                    ByVal KM_ExpiryDateOCC As Global.System.Nullable(Of Date),  _
                    ByVal KM_ExpiryDateFDC As Global.System.Nullable(Of Date),  _
                    ByVal KM_ExpiryDatePS As Global.System.Nullable(Of Date),  _
                    ByVal KM_ExpiryDateNAN As Global.System.Nullable(Of Date),  _
                    ByVal CCMSPaymentsLastDownloaded As Global.System.Nullable(Of Date),  _
                    ByVal EziClientCode As String,  _
                    ByVal EziBranchCode As String,  _
                    ByVal EziDebitEmail As String,  _
                    ByVal EziDebitManualEntry As Boolean,  _
                    ByVal EziDebitDigitalKey As String,  _
                    ByVal EziDebitDownloadedDate As Global.System.Nullable(Of Date),  _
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
                    ByVal EmailPort As Global.System.Nullable(Of Short),  _
                    ByVal EmailSSL As Boolean,  _
                    ByVal EmailClient As String,  _
                    ByVal SigPath As String,  _
                    ByVal StatementLogoPath As String,  _
                    ByVal LogonImagePath As String,  _
                    ByVal SignatoryName As String,  _
                    ByVal SignatoryPosition As String,  _
                    ByVal ProxyUserName As String,  _
                    ByVal ProxyUserPassword As String,  _
                    ByVal DatabaseVersion As Global.System.Nullable(Of Decimal),  _
                    ByVal ProgramConverted As String,  _
                    ByVal KFundingScheme As Boolean,  _
                    ByVal KFundingYearlyAmount As Global.System.Nullable(Of Decimal),  _
                    ByVal KFundingWeeksPerYear As Global.System.Nullable(Of Short),  _
                    ByVal KFundingDaysPerWeek As Global.System.Nullable(Of Short),  _
                    ByVal KFundingAmountAllocatedPerSession As Global.System.Nullable(Of Decimal),  _
                    ByVal KFundingAmountAllocatedPerWeek As Global.System.Nullable(Of Decimal),  _
                    ByVal DisplayCCITSToolBar As Boolean,  _
                    ByVal DisplayCCMSToolBar As Boolean,  _
                    ByVal KioskType As String,  _
                    ByVal OasisExcelFilePath As String,  _
                    ByVal OasisDigitalKey As String,  _
                    ByVal KMKioskDigitalKey As String,  _
                    ByVal KioskLastChangesId As Global.System.Nullable(Of Short),  _
                    ByVal BookingsUploadedDateUtc As Global.System.Nullable(Of Date),  _
                    ByVal EziDebitCustomerId As String,  _
                    ByVal EziDebitCustomerReference As String,  _
                    ByVal SupportExpiryDate As Global.System.Nullable(Of Date),  _
                    ByVal KioskExpiryDate As Global.System.Nullable(Of Date),  _
                    ByVal OpeningTime As String,  _
                    ByVal ClosingTime As String,  _
                    ByVal MaxNumberOfChildren As Global.System.Nullable(Of Short),  _
                    ByVal ServiceType As String,  _
                    ByVal ServiceID As String,  _
                    ByVal SuburbGuid As String,  _
                    ByVal ShowCCSToolBar As Boolean,  _
                    ByVal DisplayCCMSOptions As Boolean,  _
                    ByVal ShowCCMSToolBar As Boolean,  _
                    ByVal CentreDetailsID As Global.System.Nullable(Of Integer),  _
                    ByVal UseGlobalBookings As Boolean,  _
                    ByVal ModifiedOn As Global.System.Nullable(Of Date),  _
                    ByVal ModifiedBy As String,  _
                    ByVal CCSDeviceRegistrationStatus As String,  _
                    ByVal CCSDeviceName As String,  _
                    ByVal CCSDeviceExpiryOn As Global.System.Nullable(Of Date),  _
                    ByVal CCSDeviceKeyExpiryOn As Global.System.Nullable(Of Date),  _
                    ByVal CCSPRODAOrgId As String,  _
                    ByVal CCSRSAPrivateKeyXML As String,  _
                    ByVal CCSProviderId As String,  _
                    ByVal Original_ID As Integer,  _
                    ByVal Original_ChgDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_ChgUser As Global.System.Nullable(Of Short),  _
                    ByVal Original_CentreDetailsGUID As String,  _
                    ByVal Original_Name As String,  _
                    ByVal Original_RegoNo As String,  _
                    ByVal Original_RegoNo1 As String,  _
                    ByVal Original_RegoNo2 As String,  _
                    ByVal Original_RegoNo3 As String,  _
                    ByVal Original_LicExpiryDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_LicExpiryDate1 As Global.System.Nullable(Of Date),  _
                    ByVal Original_LicExpiryDate2 As Global.System.Nullable(Of Date),  _
                    ByVal Original_LicExpiryDate3 As Global.System.Nullable(Of Date),  _
                    ByVal Original_GroupCode As String,  _
                    ByVal Original_Street As String,  _
                    ByVal Original_SuburbID As Global.System.Nullable(Of Integer),  _
                    ByVal Original_Phone As String,  _
                    ByVal Original_Fax As String,  _
                    ByVal Original_ACN As String,  _
                    ByVal Original_ABN As String,  _
                    ByVal Original_TypeOfCentre As Global.System.Nullable(Of Short),  _
                    ByVal Original_YearWeek As String,  _
                    ByVal Original_SystemDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_StandardHourlyRate As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_UseJETOption As Boolean,  _
                    ByVal Original_UseBirthdayReminders As Boolean,  _
                    ByVal Original_UseImmunisationReminders As Boolean,  _
                    ByVal Original_UseFamilyReminders As Boolean,  _
                    ByVal Original_UsePhotos As Boolean,  _
                    ByVal Original_UseMultiCentres As Boolean,  _
                    ByVal Original_GridColumnRatio As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_UseTransportOption As Boolean,  _
                    ByVal Original_UseExcursionsOption As Boolean,  _
                    ByVal Original_DeactivateCCMS As Boolean,  _
                    ByVal Original_CCMSTransactionsHaveAccurred As Boolean,  _
                    ByVal Original_AuthorisedSignatory As String,  _
                    ByVal Original_ReceiptMessage As String,  _
                    ByVal Original_SpecialFlag As Global.System.Nullable(Of Short),  _
                    ByVal Original_BackGroundColour As Global.System.Nullable(Of Integer),  _
                    ByVal Original_BackGroundColourCode As Global.System.Nullable(Of Integer),  _
                    ByVal Original_EnrolmentUpdatedDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalIDLDC As String,  _
                    ByVal Original_CCBApprovalIDBSC As String,  _
                    ByVal Original_CCBApprovalIDASC As String,  _
                    ByVal Original_CCBApprovalIDVAC As String,  _
                    ByVal Original_CCBApprovalIDOCC As String,  _
                    ByVal Original_CCBApprovalIDFDC As String,  _
                    ByVal Original_CCBApprovalIDPS As String,  _
                    ByVal Original_CCBApprovalIDIHC As String,  _
                    ByVal Original_CCBApprovalIDNAN As String,  _
                    ByVal Original_CCBApprovalDateLDC As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalDateBSC As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalDateASC As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalDateVAC As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalDateFDC As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalDatePS As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalDateOCC As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalDateIHC As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCBApprovalDateNAN As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCMSStartWeek As String,  _
                    ByVal Original_CCMSLogonID As String,  _
                    ByVal Original_CCMSPassword As String,  _
                    ByVal Original_CCMSPayeeID As String,  _
                    ByVal Original_CCMSPayeeUsername As String,  _
                    ByVal Original_CCMSPayeePassword As String,  _
                    ByVal Original_CCMSOrganisationID As String,  _
                    ByVal Original_KM_StartWeek As String,  _
                    ByVal Original_KM_RegoNoLDC As String,  _
                    ByVal Original_KM_RegoNoBSC As String,  _
                    ByVal Original_KM_RegoNoASC As String,  _
                    ByVal Original_KM_RegoNoVAC As String,  _
                    ByVal Original_KM_RegoNoOCC As String,  _
                    ByVal Original_KM_RegoNoFDC As String,  _
                    ByVal Original_KM_RegoNoPS As String,  _
                    ByVal Original_KM_RegoNoNAN As String,  _
                    ByVal Original_KM_ExpiryDateLDC As Global.System.Nullable(Of Date),  _
                    ByVal Original_KM_ExpiryDateBSC As Global.System.Nullable(Of Date),  _
                    ByVal Original_KM_ExpiryDateASC As Global.System.Nullable(Of Date),  _
                    ByVal Original_KM_ExpiryDateVAC As Global.System.Nullable(Of Date),  _
                    ByVal Original_KM_ExpiryDateOCC As Global.System.Nullable(Of Date),  _
                    ByVal Original_KM_ExpiryDateFDC As Global.System.Nullable(Of Date),  _
                    ByVal Original_KM_ExpiryDatePS As Global.System.Nullable(Of Date),  _
                    ByVal Original_KM_ExpiryDateNAN As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCMSPaymentsLastDownloaded As Global.System.Nullable(Of Date),  _
                    ByVal Original_EziClientCode As String,  _
                    ByVal Original_EziBranchCode As String,  _
                    ByVal Original_EziDebitEmail As String,  _
                    ByVal Original_EziDebitManualEntry As Boolean,  _
                    ByVal Original_EziDebitDigitalKey As String,  _
                    ByVal Original_EziDebitDownloadedDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_EMailReportsTo As String,  _
                    ByVal Original_BankAccountName As String,  _
                    ByVal Original_BankName As String,  _
                    ByVal Original_BankBSB As String,  _
                    ByVal Original_BankAccountNo As String,  _
                    ByVal Original_BPayBillerCode As String,  _
                    ByVal Original_BPayCustomerPrefix As String,  _
                    ByVal Original_DisplaySystemReminder As Boolean,  _
                    ByVal Original_EmailAddress As String,  _
                    ByVal Original_EmailIncoming As String,  _
                    ByVal Original_EmailOutgoing As String,  _
                    ByVal Original_EmailUserName As String,  _
                    ByVal Original_EmailPassword As String,  _
                    ByVal Original_EmailPort As Global.System.Nullable(Of Short),  _
                    ByVal Original_EmailSSL As Boolean,  _
                    ByVal Original_EmailClient As String,  _
                    ByVal Original_SigPath As String,  _
                    ByVal Original_StatementLogoPath As String,  _
                    ByVal Original_LogonImagePath As String,  _
                    ByVal Original_SignatoryName As String,  _
                    ByVal Original_SignatoryPosition As String,  _
                    ByVal Original_ProxyUserName As String,  _
                    ByVal Original_ProxyUserPassword As String,  _
                    ByVal Original_DatabaseVersion As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_ProgramConverted As String,  _
                    ByVal Original_KFundingScheme As Boolean,  _
                    ByVal Original_KFundingYearlyAmount As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_KFundingWeeksPerYear As Global.System.Nullable(Of Short),  _
                    ByVal Original_KFundingDaysPerWeek As Global.System.Nullable(Of Short),  _
                    ByVal Original_KFundingAmountAllocatedPerSession As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_KFundingAmountAllocatedPerWeek As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_DisplayCCITSToolBar As Boolean,  _
                    ByVal Original_DisplayCCMSToolBar As Boolean,  _
                    ByVal Original_KioskType As String,  _
                    ByVal Original_OasisExcelFilePath As String,  _
                    ByVal Original_OasisDigitalKey As String,  _
                    ByVal Original_KMKioskDigitalKey As String,  _
                    ByVal Original_KioskLastChangesId As Global.System.Nullable(Of Short),  _
                    ByVal Original_BookingsUploadedDateUtc As Global.System.Nullable(Of Date),  _
                    ByVal Original_EziDebitCustomerId As String,  _
                    ByVal Original_EziDebitCustomerReference As String,  _
                    ByVal Original_SupportExpiryDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_KioskExpiryDate As Global.System.Nullable(Of Date),  _
                    ByVal Original_OpeningTime As String,  _
                    ByVal Original_ClosingTime As String,  _
                    ByVal Original_MaxNumberOfChildren As Global.System.Nullable(Of Short),  _
                    ByVal Original_ServiceType As String,  _
                    ByVal Original_ServiceID As String,  _
                    ByVal Original_SuburbGuid As String,  _
                    ByVal Original_ShowCCSToolBar As Boolean,  _
                    ByVal Original_DisplayCCMSOptions As Boolean,  _
                    ByVal Original_ShowCCMSToolBar As Boolean,  _
                    ByVal Original_CentreDetailsID As Global.System.Nullable(Of Integer),  _
                    ByVal Original_UseGlobalBookings As Boolean,  _
                    ByVal Original_ModifiedOn As Global.System.Nullable(Of Date),  _
                    ByVal Original_ModifiedBy As String,  _
                    ByVal Original_CCSDeviceRegistrationStatus As String,  _
                    ByVal Original_CCSDeviceName As String,  _
                    ByVal Original_CCSDeviceExpiryOn As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCSDeviceKeyExpiryOn As Global.System.Nullable(Of Date),  _
                    ByVal Original_CCSPRODAOrgId As String,  _
                    ByVal Original_CCSProviderId As String) As Integer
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
            If (CentreDetailsGUID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CentreDetailsGUID,String)
            End If
            If (Name Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Name,String)
            End If
            If (RegoNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(RegoNo,String)
            End If
            If (RegoNo1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(RegoNo1,String)
            End If
            If (RegoNo2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(RegoNo2,String)
            End If
            If (RegoNo3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(RegoNo3,String)
            End If
            If (LicExpiryDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(LicExpiryDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (LicExpiryDate1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(LicExpiryDate1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (LicExpiryDate2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(LicExpiryDate2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (LicExpiryDate3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(LicExpiryDate3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (GroupCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(GroupCode,String)
            End If
            If (Street Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Street,String)
            End If
            If (SuburbID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(SuburbID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Phone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Phone,String)
            End If
            If (Fax Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Fax,String)
            End If
            If (ACN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ACN,String)
            End If
            If (ABN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(ABN,String)
            End If
            If (TypeOfCentre.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(TypeOfCentre.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Notes Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Notes,String)
            End If
            If (YearWeek Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(YearWeek,String)
            End If
            If (SystemDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(SystemDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (StandardHourlyRate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(StandardHourlyRate.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(UseJETOption,Boolean)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(UseBirthdayReminders,Boolean)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(UseImmunisationReminders,Boolean)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(UseFamilyReminders,Boolean)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(UsePhotos,Boolean)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(UseMultiCentres,Boolean)
            If (GridColumnRatio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(GridColumnRatio.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(UseTransportOption,Boolean)
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(UseExcursionsOption,Boolean)
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(DeactivateCCMS,Boolean)
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(CCMSTransactionsHaveAccurred,Boolean)
            If (AuthorisedSignatory Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(AuthorisedSignatory,String)
            End If
            If (ReceiptMessage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(ReceiptMessage,String)
            End If
            If (SpecialFlag.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(SpecialFlag.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (BackGroundColour.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(BackGroundColour.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (BackGroundColourCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(BackGroundColourCode.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (EnrolmentUpdatedDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(EnrolmentUpdatedDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalIDLDC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(CCBApprovalIDLDC,String)
            End If
            If (CCBApprovalIDBSC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(CCBApprovalIDBSC,String)
            End If
            If (CCBApprovalIDASC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(CCBApprovalIDASC,String)
            End If
            If (CCBApprovalIDVAC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(CCBApprovalIDVAC,String)
            End If
            If (CCBApprovalIDOCC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(CCBApprovalIDOCC,String)
            End If
            If (CCBApprovalIDFDC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(CCBApprovalIDFDC,String)
            End If
            If (CCBApprovalIDPS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(CCBApprovalIDPS,String)
            End If
            If (CCBApprovalIDIHC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(CCBApprovalIDIHC,String)
            End If
            If (CCBApprovalIDNAN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(CCBApprovalIDNAN,String)
            End If
            If (CCBApprovalDateLDC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(CCBApprovalDateLDC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateBSC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(CCBApprovalDateBSC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateASC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(CCBApprovalDateASC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateVAC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(CCBApprovalDateVAC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateFDC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(CCBApprovalDateFDC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDatePS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(CCBApprovalDatePS.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateOCC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(CCBApprovalDateOCC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateIHC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(CCBApprovalDateIHC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (CCBApprovalDateNAN.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(CCBApprovalDateNAN.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (CCMSStartWeek Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(CCMSStartWeek,String)
            End If
            If (CCMSLogonID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(CCMSLogonID,String)
            End If
            If (CCMSPassword Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(CCMSPassword,String)
            End If
            If (CCMSPayeeID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(CCMSPayeeID,String)
            End If
            If (CCMSPayeeUsername Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(CCMSPayeeUsername,String)
            End If
            If (CCMSPayeePassword Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(CCMSPayeePassword,String)
            End If
            If (CCMSOrganisationID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(CCMSOrganisationID,String)
            End If
            If (KM_StartWeek Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(KM_StartWeek,String)
            End If
            If (KM_RegoNoLDC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(KM_RegoNoLDC,String)
            End If
            If (KM_RegoNoBSC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(KM_RegoNoBSC,String)
            End If
            If (KM_RegoNoASC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(KM_RegoNoASC,String)
            End If
            If (KM_RegoNoVAC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(KM_RegoNoVAC,String)
            End If
            If (KM_RegoNoOCC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(KM_RegoNoOCC,String)
            End If
            If (KM_RegoNoFDC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(KM_RegoNoFDC,String)
            End If
            If (KM_RegoNoPS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(KM_RegoNoPS,String)
            End If
            If (KM_RegoNoNAN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(KM_RegoNoNAN,String)
            End If
            If (KM_ExpiryDateLDC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(KM_ExpiryDateLDC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateBSC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(KM_ExpiryDateBSC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateASC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(KM_ExpiryDateASC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateVAC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(KM_ExpiryDateVAC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateOCC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(KM_ExpiryDateOCC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateFDC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(KM_ExpiryDateFDC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDatePS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(KM_ExpiryDatePS.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (KM_ExpiryDateNAN.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(KM_ExpiryDateNAN.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (CCMSPaymentsLastDownloaded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(CCMSPaymentsLastDownloaded.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (EziClientCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(EziClientCode,String)
            End If
            If (EziBranchCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(EziBranchCode,String)
            End If
            If (EziDebitEmail Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(EziDebitEmail,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(87).Value = CType(EziDebitManualEntry,Boolean)
            If (EziDebitDigitalKey Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(EziDebitDigitalKey,String)
            End If
            If (EziDebitDownloadedDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(EziDebitDownloadedDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (EMailReportsTo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(EMailReportsTo,String)
            End If
            If (StatementMessage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(StatementMessage,String)
            End If
            If (Disclaimer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Disclaimer,String)
            End If
            If (BankAccountName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(BankAccountName,String)
            End If
            If (BankName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(BankName,String)
            End If
            If (BankBSB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(BankBSB,String)
            End If
            If (BankAccountNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(BankAccountNo,String)
            End If
            If (BPayBillerCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(BPayBillerCode,String)
            End If
            If (BPayCustomerPrefix Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(BPayCustomerPrefix,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(99).Value = CType(DisplaySystemReminder,Boolean)
            If (EmailAddress Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(EmailAddress,String)
            End If
            If (EmailIncoming Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(EmailIncoming,String)
            End If
            If (EmailOutgoing Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(EmailOutgoing,String)
            End If
            If (EmailUserName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(EmailUserName,String)
            End If
            If (EmailPassword Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(EmailPassword,String)
            End If
            If (EmailPort.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(EmailPort.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(106).Value = CType(EmailSSL,Boolean)
            If (EmailClient Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(EmailClient,String)
            End If
            If (SigPath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(SigPath,String)
            End If
            If (StatementLogoPath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(StatementLogoPath,String)
            End If
            If (LogonImagePath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(LogonImagePath,String)
            End If
            If (SignatoryName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(SignatoryName,String)
            End If
            If (SignatoryPosition Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(SignatoryPosition,String)
            End If
            If (ProxyUserName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(ProxyUserName,String)
            End If
            If (ProxyUserPassword Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(ProxyUserPassword,String)
            End If
            If (DatabaseVersion.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(DatabaseVersion.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (ProgramConverted Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(ProgramConverted,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(117).Value = CType(KFundingScheme,Boolean)
            If (KFundingYearlyAmount.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(KFundingYearlyAmount.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (KFundingWeeksPerYear.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(KFundingWeeksPerYear.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (KFundingDaysPerWeek.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(KFundingDaysPerWeek.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (KFundingAmountAllocatedPerSession.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(KFundingAmountAllocatedPerSession.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (KFundingAmountAllocatedPerWeek.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(KFundingAmountAllocatedPerWeek.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(123).Value = CType(DisplayCCITSToolBar,Boolean)
            Me.Adapter.UpdateCommand.Parameters(124).Value = CType(DisplayCCMSToolBar,Boolean)
            If (KioskType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(KioskType,String)
            End If
            If (OasisExcelFilePath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(OasisExcelFilePath,String)
            End If
            If (OasisDigitalKey Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(OasisDigitalKey,String)
            End If
            If (KMKioskDigitalKey Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(KMKioskDigitalKey,String)
            End If
            If (KioskLastChangesId.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(KioskLastChangesId.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (BookingsUploadedDateUtc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(BookingsUploadedDateUtc.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (EziDebitCustomerId Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(EziDebitCustomerId,String)
            End If
            If (EziDebitCustomerReference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(EziDebitCustomerReference,String)
            End If
            If (SupportExpiryDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(SupportExpiryDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (KioskExpiryDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(KioskExpiryDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (OpeningTime Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(OpeningTime,String)
            End If
            If (ClosingTime Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(ClosingTime,String)
            End If
            If (MaxNumberOfChildren.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(MaxNumberOfChildren.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (ServiceType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(ServiceType,String)
            End If
            If (ServiceID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(ServiceID,String)
            End If
            If (SuburbGuid Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(SuburbGuid,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(141).Value = CType(ShowCCSToolBar,Boolean)
            Me.Adapter.UpdateCommand.Parameters(142).Value = CType(DisplayCCMSOptions,Boolean)
            Me.Adapter.UpdateCommand.Parameters(143).Value = CType(ShowCCMSToolBar,Boolean)
            If (CentreDetailsID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(CentreDetailsID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(145).Value = CType(UseGlobalBookings,Boolean)
            If (ModifiedOn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(ModifiedOn.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (ModifiedBy Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(ModifiedBy,String)
            End If
            If (CCSDeviceRegistrationStatus Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(CCSDeviceRegistrationStatus,String)
            End If
            If (CCSDeviceName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(CCSDeviceName,String)
            End If
            If (CCSDeviceExpiryOn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(CCSDeviceExpiryOn.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (CCSDeviceKeyExpiryOn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(CCSDeviceKeyExpiryOn.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (CCSPRODAOrgId Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(CCSPRODAOrgId,String)
            End If
            If (CCSRSAPrivateKeyXML Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(CCSRSAPrivateKeyXML,String)
            End If
            If (CCSProviderId Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(CCSProviderId,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(155).Value = CType(Original_ID,Integer)
            If (Original_ChgDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(Original_ChgDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (Original_ChgUser.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(Original_ChgUser.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (Original_CentreDetailsGUID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(Original_CentreDetailsGUID,String)
            End If
            If (Original_Name Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_Name,String)
            End If
            If (Original_RegoNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_RegoNo,String)
            End If
            If (Original_RegoNo1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_RegoNo1,String)
            End If
            If (Original_RegoNo2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_RegoNo2,String)
            End If
            If (Original_RegoNo3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_RegoNo3,String)
            End If
            If (Original_LicExpiryDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_LicExpiryDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Original_LicExpiryDate1.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_LicExpiryDate1.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Original_LicExpiryDate2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_LicExpiryDate2.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (Original_LicExpiryDate3.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_LicExpiryDate3.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Original_GroupCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_GroupCode,String)
            End If
            If (Original_Street Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_Street,String)
            End If
            If (Original_SuburbID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_SuburbID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Original_Phone Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_Phone,String)
            End If
            If (Original_Fax Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_Fax,String)
            End If
            If (Original_ACN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_ACN,String)
            End If
            If (Original_ABN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_ABN,String)
            End If
            If (Original_TypeOfCentre.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_TypeOfCentre.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (Original_YearWeek Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_YearWeek,String)
            End If
            If (Original_SystemDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_SystemDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (Original_StandardHourlyRate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_StandardHourlyRate.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_UseJETOption,Boolean)
            Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_UseBirthdayReminders,Boolean)
            Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_UseImmunisationReminders,Boolean)
            Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_UseFamilyReminders,Boolean)
            Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_UsePhotos,Boolean)
            Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_UseMultiCentres,Boolean)
            If (Original_GridColumnRatio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_GridColumnRatio.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_UseTransportOption,Boolean)
            Me.Adapter.UpdateCommand.Parameters(218).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_UseExcursionsOption,Boolean)
            Me.Adapter.UpdateCommand.Parameters(220).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_DeactivateCCMS,Boolean)
            Me.Adapter.UpdateCommand.Parameters(222).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_CCMSTransactionsHaveAccurred,Boolean)
            If (Original_AuthorisedSignatory Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_AuthorisedSignatory,String)
            End If
            If (Original_ReceiptMessage Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_ReceiptMessage,String)
            End If
            If (Original_SpecialFlag.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_SpecialFlag.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (Original_BackGroundColour.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = CType(Original_BackGroundColour.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(231).Value = Global.System.DBNull.Value
            End If
            If (Original_BackGroundColourCode.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = CType(Original_BackGroundColourCode.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(232).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(233).Value = Global.System.DBNull.Value
            End If
            If (Original_EnrolmentUpdatedDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = CType(Original_EnrolmentUpdatedDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(235).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalIDLDC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(236).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(237).Value = CType(Original_CCBApprovalIDLDC,String)
            End If
            If (Original_CCBApprovalIDBSC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(238).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(239).Value = CType(Original_CCBApprovalIDBSC,String)
            End If
            If (Original_CCBApprovalIDASC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(241).Value = CType(Original_CCBApprovalIDASC,String)
            End If
            If (Original_CCBApprovalIDVAC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(242).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(243).Value = CType(Original_CCBApprovalIDVAC,String)
            End If
            If (Original_CCBApprovalIDOCC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(244).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(245).Value = CType(Original_CCBApprovalIDOCC,String)
            End If
            If (Original_CCBApprovalIDFDC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(246).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(247).Value = CType(Original_CCBApprovalIDFDC,String)
            End If
            If (Original_CCBApprovalIDPS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(248).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(249).Value = CType(Original_CCBApprovalIDPS,String)
            End If
            If (Original_CCBApprovalIDIHC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(251).Value = CType(Original_CCBApprovalIDIHC,String)
            End If
            If (Original_CCBApprovalIDNAN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(253).Value = CType(Original_CCBApprovalIDNAN,String)
            End If
            If (Original_CCBApprovalDateLDC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = CType(Original_CCBApprovalDateLDC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalDateBSC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = CType(Original_CCBApprovalDateBSC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(257).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalDateASC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = CType(Original_CCBApprovalDateASC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(258).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(259).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalDateVAC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(Original_CCBApprovalDateVAC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(261).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalDateFDC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(Original_CCBApprovalDateFDC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(263).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalDatePS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(Original_CCBApprovalDatePS.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(265).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalDateOCC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(Original_CCBApprovalDateOCC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(267).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalDateIHC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = CType(Original_CCBApprovalDateIHC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(268).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(269).Value = Global.System.DBNull.Value
            End If
            If (Original_CCBApprovalDateNAN.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(Original_CCBApprovalDateNAN.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(271).Value = Global.System.DBNull.Value
            End If
            If (Original_CCMSStartWeek Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(Original_CCMSStartWeek,String)
            End If
            If (Original_CCMSLogonID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(Original_CCMSLogonID,String)
            End If
            If (Original_CCMSPassword Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(Original_CCMSPassword,String)
            End If
            If (Original_CCMSPayeeID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(Original_CCMSPayeeID,String)
            End If
            If (Original_CCMSPayeeUsername Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(281).Value = CType(Original_CCMSPayeeUsername,String)
            End If
            If (Original_CCMSPayeePassword Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(282).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(283).Value = CType(Original_CCMSPayeePassword,String)
            End If
            If (Original_CCMSOrganisationID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(284).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(Original_CCMSOrganisationID,String)
            End If
            If (Original_KM_StartWeek Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(286).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(Original_KM_StartWeek,String)
            End If
            If (Original_KM_RegoNoLDC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(289).Value = CType(Original_KM_RegoNoLDC,String)
            End If
            If (Original_KM_RegoNoBSC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(290).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(291).Value = CType(Original_KM_RegoNoBSC,String)
            End If
            If (Original_KM_RegoNoASC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(293).Value = CType(Original_KM_RegoNoASC,String)
            End If
            If (Original_KM_RegoNoVAC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(Original_KM_RegoNoVAC,String)
            End If
            If (Original_KM_RegoNoOCC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(297).Value = CType(Original_KM_RegoNoOCC,String)
            End If
            If (Original_KM_RegoNoFDC Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(298).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(299).Value = CType(Original_KM_RegoNoFDC,String)
            End If
            If (Original_KM_RegoNoPS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(300).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(301).Value = CType(Original_KM_RegoNoPS,String)
            End If
            If (Original_KM_RegoNoNAN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(302).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(303).Value = CType(Original_KM_RegoNoNAN,String)
            End If
            If (Original_KM_ExpiryDateLDC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = CType(Original_KM_ExpiryDateLDC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(304).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(305).Value = Global.System.DBNull.Value
            End If
            If (Original_KM_ExpiryDateBSC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = CType(Original_KM_ExpiryDateBSC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(306).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(307).Value = Global.System.DBNull.Value
            End If
            If (Original_KM_ExpiryDateASC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = CType(Original_KM_ExpiryDateASC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(308).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(309).Value = Global.System.DBNull.Value
            End If
            If (Original_KM_ExpiryDateVAC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = CType(Original_KM_ExpiryDateVAC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(310).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(311).Value = Global.System.DBNull.Value
            End If
            If (Original_KM_ExpiryDateOCC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = CType(Original_KM_ExpiryDateOCC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(312).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(313).Value = Global.System.DBNull.Value
            End If
            If (Original_KM_ExpiryDateFDC.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = CType(Original_KM_ExpiryDateFDC.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(314).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(315).Value = Global.System.DBNull.Value
            End If
            If (Original_KM_ExpiryDatePS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = CType(Original_KM_ExpiryDatePS.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(316).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(317).Value = Global.System.DBNull.Value
            End If
            If (Original_KM_ExpiryDateNAN.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = CType(Original_KM_ExpiryDateNAN.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(318).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(319).Value = Global.System.DBNull.Value
            End If
            If (Original_CCMSPaymentsLastDownloaded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = CType(Original_CCMSPaymentsLastDownloaded.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(320).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(321).Value = Global.System.DBNull.Value
            End If
            If (Original_EziClientCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(322).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(323).Value = CType(Original_EziClientCode,String)
            End If
            If (Original_EziBranchCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(324).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(325).Value = CType(Original_EziBranchCode,String)
            End If
            If (Original_EziDebitEmail Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(326).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(327).Value = CType(Original_EziDebitEmail,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(328).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(329).Value = CType(Original_EziDebitManualEntry,Boolean)
            If (Original_EziDebitDigitalKey Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(330).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(331).Value = CType(Original_EziDebitDigitalKey,String)
            End If
            If (Original_EziDebitDownloadedDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = CType(Original_EziDebitDownloadedDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(332).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(333).Value = Global.System.DBNull.Value
            End If
            If (Original_EMailReportsTo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(334).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(335).Value = CType(Original_EMailReportsTo,String)
            End If
            If (Original_BankAccountName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(336).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(337).Value = CType(Original_BankAccountName,String)
            End If
            If (Original_BankName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(338).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(339).Value = CType(Original_BankName,String)
            End If
            If (Original_BankBSB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(340).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(341).Value = CType(Original_BankBSB,String)
            End If
            If (Original_BankAccountNo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(342).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(343).Value = CType(Original_BankAccountNo,String)
            End If
            If (Original_BPayBillerCode Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(344).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(345).Value = CType(Original_BPayBillerCode,String)
            End If
            If (Original_BPayCustomerPrefix Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(346).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(347).Value = CType(Original_BPayCustomerPrefix,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(348).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(349).Value = CType(Original_DisplaySystemReminder,Boolean)
            If (Original_EmailAddress Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(350).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(351).Value = CType(Original_EmailAddress,String)
            End If
            If (Original_EmailIncoming Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(352).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(353).Value = CType(Original_EmailIncoming,String)
            End If
            If (Original_EmailOutgoing Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(354).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(355).Value = CType(Original_EmailOutgoing,String)
            End If
            If (Original_EmailUserName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(356).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(357).Value = CType(Original_EmailUserName,String)
            End If
            If (Original_EmailPassword Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(358).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(359).Value = CType(Original_EmailPassword,String)
            End If
            If (Original_EmailPort.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = CType(Original_EmailPort.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(360).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(361).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(362).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(363).Value = CType(Original_EmailSSL,Boolean)
            If (Original_EmailClient Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(364).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(365).Value = CType(Original_EmailClient,String)
            End If
            If (Original_SigPath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(366).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(367).Value = CType(Original_SigPath,String)
            End If
            If (Original_StatementLogoPath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(368).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(369).Value = CType(Original_StatementLogoPath,String)
            End If
            If (Original_LogonImagePath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(370).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(371).Value = CType(Original_LogonImagePath,String)
            End If
            If (Original_SignatoryName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(372).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(373).Value = CType(Original_SignatoryName,String)
            End If
            If (Original_SignatoryPosition Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(374).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(375).Value = CType(Original_SignatoryPosition,String)
            End If
            If (Original_ProxyUserName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(376).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(377).Value = CType(Original_ProxyUserName,String)
            End If
            If (Original_ProxyUserPassword Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(378).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(379).Value = CType(Original_ProxyUserPassword,String)
            End If
            If (Original_DatabaseVersion.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = CType(Original_DatabaseVersion.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(380).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(381).Value = Global.System.DBNull.Value
            End If
            If (Original_ProgramConverted Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(383).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(382).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(383).Value = CType(Original_ProgramConverted,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(384).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(385).Value = CType(Original_KFundingScheme,Boolean)
            If (Original_KFundingYearlyAmount.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(387).Value = CType(Original_KFundingYearlyAmount.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(386).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(387).Value = Global.System.DBNull.Value
            End If
            If (Original_KFundingWeeksPerYear.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(389).Value = CType(Original_KFundingWeeksPerYear.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(388).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(389).Value = Global.System.DBNull.Value
            End If
            If (Original_KFundingDaysPerWeek.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(391).Value = CType(Original_KFundingDaysPerWeek.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(390).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(391).Value = Global.System.DBNull.Value
            End If
            If (Original_KFundingAmountAllocatedPerSession.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(393).Value = CType(Original_KFundingAmountAllocatedPerSession.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(392).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(393).Value = Global.System.DBNull.Value
            End If
            If (Original_KFundingAmountAllocatedPerWeek.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(395).Value = CType(Original_KFundingAmountAllocatedPerWeek.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(394).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(395).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(396).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(397).Value = CType(Original_DisplayCCITSToolBar,Boolean)
            Me.Adapter.UpdateCommand.Parameters(398).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(399).Value = CType(Original_DisplayCCMSToolBar,Boolean)
            If (Original_KioskType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(401).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(400).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(401).Value = CType(Original_KioskType,String)
            End If
            If (Original_OasisExcelFilePath Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(403).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(402).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(403).Value = CType(Original_OasisExcelFilePath,String)
            End If
            If (Original_OasisDigitalKey Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(404).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(405).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(404).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(405).Value = CType(Original_OasisDigitalKey,String)
            End If
            If (Original_KMKioskDigitalKey Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(406).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(407).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(406).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(407).Value = CType(Original_KMKioskDigitalKey,String)
            End If
            If (Original_KioskLastChangesId.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(408).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(409).Value = CType(Original_KioskLastChangesId.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(408).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(409).Value = Global.System.DBNull.Value
            End If
            If (Original_BookingsUploadedDateUtc.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(410).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(411).Value = CType(Original_BookingsUploadedDateUtc.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(410).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(411).Value = Global.System.DBNull.Value
            End If
            If (Original_EziDebitCustomerId Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(412).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(413).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(412).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(413).Value = CType(Original_EziDebitCustomerId,String)
            End If
            If (Original_EziDebitCustomerReference Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(414).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(415).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(414).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(415).Value = CType(Original_EziDebitCustomerReference,String)
            End If
            If (Original_SupportExpiryDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(416).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(417).Value = CType(Original_SupportExpiryDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(416).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(417).Value = Global.System.DBNull.Value
            End If
            If (Original_KioskExpiryDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(418).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(419).Value = CType(Original_KioskExpiryDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(418).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(419).Value = Global.System.DBNull.Value
            End If
            If (Original_OpeningTime Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(420).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(421).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(420).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(421).Value = CType(Original_OpeningTime,String)
            End If
            If (Original_ClosingTime Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(422).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(423).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(422).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(423).Value = CType(Original_ClosingTime,String)
            End If
            If (Original_MaxNumberOfChildren.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(424).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(425).Value = CType(Original_MaxNumberOfChildren.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(424).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(425).Value = Global.System.DBNull.Value
            End If
            If (Original_ServiceType Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(426).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(427).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(426).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(427).Value = CType(Original_ServiceType,String)
            End If
            If (Original_ServiceID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(428).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(429).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(428).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(429).Value = CType(Original_ServiceID,String)
            End If
            If (Original_SuburbGuid Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(430).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(431).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(430).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(431).Value = CType(Original_SuburbGuid,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(432).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(433).Value = CType(Original_ShowCCSToolBar,Boolean)
            Me.Adapter.UpdateCommand.Parameters(434).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(435).Value = CType(Original_DisplayCCMSOptions,Boolean)
            Me.Adapter.UpdateCommand.Parameters(436).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(437).Value = CType(Original_ShowCCMSToolBar,Boolean)
            If (Original_CentreDetailsID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(438).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(439).Value = CType(Original_CentreDetailsID.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(438).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(439).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(440).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(441).Value = CType(Original_UseGlobalBookings,Boolean)
            If (Original_ModifiedOn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(442).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(443).Value = CType(Original_ModifiedOn.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(442).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(443).Value = Global.System.DBNull.Value
            End If
            If (Original_ModifiedBy Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(444).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(445).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(444).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(445).Value = CType(Original_ModifiedBy,String)
            End If
            If (Original_CCSDeviceRegistrationStatus Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(446).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(447).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(446).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(447).Value = CType(Original_CCSDeviceRegistrationStatus,String)
            End If
            If (Original_CCSDeviceName Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(448).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(449).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(448).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(449).Value = CType(Original_CCSDeviceName,String)
            End If
            If (Original_CCSDeviceExpiryOn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(450).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(451).Value = CType(Original_CCSDeviceExpiryOn.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(450).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(451).Value = Global.System.DBNull.Value
            End If
            If (Original_CCSDeviceKeyExpiryOn.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(452).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(453).Value = CType(Original_CCSDeviceKeyExpiryOn.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(452).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(453).Value = Global.System.DBNull.Value
            End If
            If (Original_CCSPRODAOrgId Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(454).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(455).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(454).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(455).Value = CType(Original_CCSPRODAOrgId,String)
            End If
            If (Original_CCSProviderId Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(456).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(457).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(456).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(457).Value = CType(Original_CCSProviderId,String)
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
