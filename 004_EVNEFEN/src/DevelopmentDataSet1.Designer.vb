Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class CentreDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentreDetailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnCentreDetailsGUID = New Global.System.Data.DataColumn("CentreDetailsGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreDetailsGUID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnRegoNo = New Global.System.Data.DataColumn("RegoNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegoNo)
            Me.columnRegoNo1 = New Global.System.Data.DataColumn("RegoNo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegoNo1)
            Me.columnRegoNo2 = New Global.System.Data.DataColumn("RegoNo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegoNo2)
            Me.columnRegoNo3 = New Global.System.Data.DataColumn("RegoNo3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegoNo3)
            Me.columnLicExpiryDate = New Global.System.Data.DataColumn("LicExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicExpiryDate)
            Me.columnLicExpiryDate1 = New Global.System.Data.DataColumn("LicExpiryDate1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicExpiryDate1)
            Me.columnLicExpiryDate2 = New Global.System.Data.DataColumn("LicExpiryDate2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicExpiryDate2)
            Me.columnLicExpiryDate3 = New Global.System.Data.DataColumn("LicExpiryDate3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicExpiryDate3)
            Me.columnGroupCode = New Global.System.Data.DataColumn("GroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupCode)
            Me.columnStreet = New Global.System.Data.DataColumn("Street", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStreet)
            Me.columnSuburbID = New Global.System.Data.DataColumn("SuburbID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuburbID)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnACN = New Global.System.Data.DataColumn("ACN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACN)
            Me.columnABN = New Global.System.Data.DataColumn("ABN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnABN)
            Me.columnTypeOfCentre = New Global.System.Data.DataColumn("TypeOfCentre", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeOfCentre)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnSystemDate = New Global.System.Data.DataColumn("SystemDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemDate)
            Me.columnStandardHourlyRate = New Global.System.Data.DataColumn("StandardHourlyRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardHourlyRate)
            Me.columnUseJETOption = New Global.System.Data.DataColumn("UseJETOption", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseJETOption)
            Me.columnUseBirthdayReminders = New Global.System.Data.DataColumn("UseBirthdayReminders", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseBirthdayReminders)
            Me.columnUseImmunisationReminders = New Global.System.Data.DataColumn("UseImmunisationReminders", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseImmunisationReminders)
            Me.columnUseFamilyReminders = New Global.System.Data.DataColumn("UseFamilyReminders", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseFamilyReminders)
            Me.columnUsePhotos = New Global.System.Data.DataColumn("UsePhotos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsePhotos)
            Me.columnUseMultiCentres = New Global.System.Data.DataColumn("UseMultiCentres", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseMultiCentres)
            Me.columnGridColumnRatio = New Global.System.Data.DataColumn("GridColumnRatio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGridColumnRatio)
            Me.columnUseTransportOption = New Global.System.Data.DataColumn("UseTransportOption", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseTransportOption)
            Me.columnUseExcursionsOption = New Global.System.Data.DataColumn("UseExcursionsOption", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseExcursionsOption)
            Me.columnDeactivateCCMS = New Global.System.Data.DataColumn("DeactivateCCMS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeactivateCCMS)
            Me.columnCCMSTransactionsHaveAccurred = New Global.System.Data.DataColumn("CCMSTransactionsHaveAccurred", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSTransactionsHaveAccurred)
            Me.columnAuthorisedSignatory = New Global.System.Data.DataColumn("AuthorisedSignatory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisedSignatory)
            Me.columnReceiptMessage = New Global.System.Data.DataColumn("ReceiptMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceiptMessage)
            Me.columnSpecialFlag = New Global.System.Data.DataColumn("SpecialFlag", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialFlag)
            Me.columnBackGroundColour = New Global.System.Data.DataColumn("BackGroundColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackGroundColour)
            Me.columnBackGroundColourCode = New Global.System.Data.DataColumn("BackGroundColourCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackGroundColourCode)
            Me.columnEnrolmentUpdatedDate = New Global.System.Data.DataColumn("EnrolmentUpdatedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentUpdatedDate)
            Me.columnCCBApprovalIDLDC = New Global.System.Data.DataColumn("CCBApprovalIDLDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDLDC)
            Me.columnCCBApprovalIDBSC = New Global.System.Data.DataColumn("CCBApprovalIDBSC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDBSC)
            Me.columnCCBApprovalIDASC = New Global.System.Data.DataColumn("CCBApprovalIDASC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDASC)
            Me.columnCCBApprovalIDVAC = New Global.System.Data.DataColumn("CCBApprovalIDVAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDVAC)
            Me.columnCCBApprovalIDOCC = New Global.System.Data.DataColumn("CCBApprovalIDOCC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDOCC)
            Me.columnCCBApprovalIDFDC = New Global.System.Data.DataColumn("CCBApprovalIDFDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDFDC)
            Me.columnCCBApprovalIDPS = New Global.System.Data.DataColumn("CCBApprovalIDPS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDPS)
            Me.columnCCBApprovalIDIHC = New Global.System.Data.DataColumn("CCBApprovalIDIHC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDIHC)
            Me.columnCCBApprovalIDNAN = New Global.System.Data.DataColumn("CCBApprovalIDNAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDNAN)
            Me.columnCCBApprovalDateLDC = New Global.System.Data.DataColumn("CCBApprovalDateLDC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateLDC)
            Me.columnCCBApprovalDateBSC = New Global.System.Data.DataColumn("CCBApprovalDateBSC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateBSC)
            Me.columnCCBApprovalDateASC = New Global.System.Data.DataColumn("CCBApprovalDateASC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateASC)
            Me.columnCCBApprovalDateVAC = New Global.System.Data.DataColumn("CCBApprovalDateVAC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateVAC)
            Me.columnCCBApprovalDateFDC = New Global.System.Data.DataColumn("CCBApprovalDateFDC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateFDC)
            Me.columnCCBApprovalDatePS = New Global.System.Data.DataColumn("CCBApprovalDatePS", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDatePS)
            Me.columnCCBApprovalDateOCC = New Global.System.Data.DataColumn("CCBApprovalDateOCC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateOCC)
            Me.columnCCBApprovalDateIHC = New Global.System.Data.DataColumn("CCBApprovalDateIHC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateIHC)
            Me.columnCCBApprovalDateNAN = New Global.System.Data.DataColumn("CCBApprovalDateNAN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateNAN)
            Me.columnCCMSStartWeek = New Global.System.Data.DataColumn("CCMSStartWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSStartWeek)
            Me.columnCCMSLogonID = New Global.System.Data.DataColumn("CCMSLogonID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSLogonID)
            Me.columnCCMSPassword = New Global.System.Data.DataColumn("CCMSPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSPassword)
            Me.columnCCMSPayeeID = New Global.System.Data.DataColumn("CCMSPayeeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSPayeeID)
            Me.columnCCMSPayeeUsername = New Global.System.Data.DataColumn("CCMSPayeeUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSPayeeUsername)
            Me.columnCCMSPayeePassword = New Global.System.Data.DataColumn("CCMSPayeePassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSPayeePassword)
            Me.columnCCMSOrganisationID = New Global.System.Data.DataColumn("CCMSOrganisationID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSOrganisationID)
            Me.columnKM_StartWeek = New Global.System.Data.DataColumn("KM_StartWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_StartWeek)
            Me.columnKM_RegoNoLDC = New Global.System.Data.DataColumn("KM_RegoNoLDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoLDC)
            Me.columnKM_RegoNoBSC = New Global.System.Data.DataColumn("KM_RegoNoBSC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoBSC)
            Me.columnKM_RegoNoASC = New Global.System.Data.DataColumn("KM_RegoNoASC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoASC)
            Me.columnKM_RegoNoVAC = New Global.System.Data.DataColumn("KM_RegoNoVAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoVAC)
            Me.columnKM_RegoNoOCC = New Global.System.Data.DataColumn("KM_RegoNoOCC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoOCC)
            Me.columnKM_RegoNoFDC = New Global.System.Data.DataColumn("KM_RegoNoFDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoFDC)
            Me.columnKM_RegoNoPS = New Global.System.Data.DataColumn("KM_RegoNoPS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoPS)
            Me.columnKM_RegoNoNAN = New Global.System.Data.DataColumn("KM_RegoNoNAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoNAN)
            Me.columnKM_ExpiryDateLDC = New Global.System.Data.DataColumn("KM_ExpiryDateLDC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateLDC)
            Me.columnKM_ExpiryDateBSC = New Global.System.Data.DataColumn("KM_ExpiryDateBSC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateBSC)
            Me.columnKM_ExpiryDateASC = New Global.System.Data.DataColumn("KM_ExpiryDateASC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateASC)
            Me.columnKM_ExpiryDateVAC = New Global.System.Data.DataColumn("KM_ExpiryDateVAC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateVAC)
            Me.columnKM_ExpiryDateOCC = New Global.System.Data.DataColumn("KM_ExpiryDateOCC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateOCC)
            Me.columnKM_ExpiryDateFDC = New Global.System.Data.DataColumn("KM_ExpiryDateFDC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateFDC)
            Me.columnKM_ExpiryDatePS = New Global.System.Data.DataColumn("KM_ExpiryDatePS", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDatePS)
            Me.columnKM_ExpiryDateNAN = New Global.System.Data.DataColumn("KM_ExpiryDateNAN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateNAN)
            Me.columnCCMSPaymentsLastDownloaded = New Global.System.Data.DataColumn("CCMSPaymentsLastDownloaded", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSPaymentsLastDownloaded)
            Me.columnEziClientCode = New Global.System.Data.DataColumn("EziClientCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziClientCode)
            Me.columnEziBranchCode = New Global.System.Data.DataColumn("EziBranchCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziBranchCode)
            Me.columnEziDebitEmail = New Global.System.Data.DataColumn("EziDebitEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitEmail)
            Me.columnEziDebitManualEntry = New Global.System.Data.DataColumn("EziDebitManualEntry", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitManualEntry)
            Me.columnEziDebitDigitalKey = New Global.System.Data.DataColumn("EziDebitDigitalKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitDigitalKey)
            Me.columnEziDebitDownloadedDate = New Global.System.Data.DataColumn("EziDebitDownloadedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitDownloadedDate)
            Me.columnEMailReportsTo = New Global.System.Data.DataColumn("EMailReportsTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMailReportsTo)
            Me.columnStatementMessage = New Global.System.Data.DataColumn("StatementMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatementMessage)
            Me.columnDisclaimer = New Global.System.Data.DataColumn("Disclaimer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisclaimer)
            Me.columnBankAccountName = New Global.System.Data.DataColumn("BankAccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountName)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBankBSB = New Global.System.Data.DataColumn("BankBSB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankBSB)
            Me.columnBankAccountNo = New Global.System.Data.DataColumn("BankAccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountNo)
            Me.columnBPayBillerCode = New Global.System.Data.DataColumn("BPayBillerCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayBillerCode)
            Me.columnBPayCustomerPrefix = New Global.System.Data.DataColumn("BPayCustomerPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayCustomerPrefix)
            Me.columnDisplaySystemReminder = New Global.System.Data.DataColumn("DisplaySystemReminder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplaySystemReminder)
            Me.columnEmailAddress = New Global.System.Data.DataColumn("EmailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailAddress)
            Me.columnEmailIncoming = New Global.System.Data.DataColumn("EmailIncoming", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailIncoming)
            Me.columnEmailOutgoing = New Global.System.Data.DataColumn("EmailOutgoing", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailOutgoing)
            Me.columnEmailUserName = New Global.System.Data.DataColumn("EmailUserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailUserName)
            Me.columnEmailPassword = New Global.System.Data.DataColumn("EmailPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailPassword)
            Me.columnEmailPort = New Global.System.Data.DataColumn("EmailPort", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailPort)
            Me.columnEmailSSL = New Global.System.Data.DataColumn("EmailSSL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailSSL)
            Me.columnEmailClient = New Global.System.Data.DataColumn("EmailClient", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailClient)
            Me.columnSigPath = New Global.System.Data.DataColumn("SigPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSigPath)
            Me.columnStatementLogoPath = New Global.System.Data.DataColumn("StatementLogoPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatementLogoPath)
            Me.columnLogonImagePath = New Global.System.Data.DataColumn("LogonImagePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogonImagePath)
            Me.columnSignatoryName = New Global.System.Data.DataColumn("SignatoryName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignatoryName)
            Me.columnSignatoryPosition = New Global.System.Data.DataColumn("SignatoryPosition", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignatoryPosition)
            Me.columnProxyUserName = New Global.System.Data.DataColumn("ProxyUserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProxyUserName)
            Me.columnProxyUserPassword = New Global.System.Data.DataColumn("ProxyUserPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProxyUserPassword)
            Me.columnDatabaseVersion = New Global.System.Data.DataColumn("DatabaseVersion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatabaseVersion)
            Me.columnProgramConverted = New Global.System.Data.DataColumn("ProgramConverted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgramConverted)
            Me.columnKFundingScheme = New Global.System.Data.DataColumn("KFundingScheme", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFundingScheme)
            Me.columnKFundingYearlyAmount = New Global.System.Data.DataColumn("KFundingYearlyAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFundingYearlyAmount)
            Me.columnKFundingWeeksPerYear = New Global.System.Data.DataColumn("KFundingWeeksPerYear", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFundingWeeksPerYear)
            Me.columnKFundingDaysPerWeek = New Global.System.Data.DataColumn("KFundingDaysPerWeek", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFundingDaysPerWeek)
            Me.columnKFundingAmountAllocatedPerSession = New Global.System.Data.DataColumn("KFundingAmountAllocatedPerSession", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFundingAmountAllocatedPerSession)
            Me.columnKFundingAmountAllocatedPerWeek = New Global.System.Data.DataColumn("KFundingAmountAllocatedPerWeek", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFundingAmountAllocatedPerWeek)
            Me.columnDisplayCCITSToolBar = New Global.System.Data.DataColumn("DisplayCCITSToolBar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayCCITSToolBar)
            Me.columnDisplayCCMSToolBar = New Global.System.Data.DataColumn("DisplayCCMSToolBar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayCCMSToolBar)
            Me.columnKioskType = New Global.System.Data.DataColumn("KioskType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKioskType)
            Me.columnOasisExcelFilePath = New Global.System.Data.DataColumn("OasisExcelFilePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOasisExcelFilePath)
            Me.columnOasisDigitalKey = New Global.System.Data.DataColumn("OasisDigitalKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOasisDigitalKey)
            Me.columnKMKioskDigitalKey = New Global.System.Data.DataColumn("KMKioskDigitalKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKMKioskDigitalKey)
            Me.columnKioskLastChangesId = New Global.System.Data.DataColumn("KioskLastChangesId", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKioskLastChangesId)
            Me.columnBookingsUploadedDateUtc = New Global.System.Data.DataColumn("BookingsUploadedDateUtc", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsUploadedDateUtc)
            Me.columnEziDebitCustomerId = New Global.System.Data.DataColumn("EziDebitCustomerId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitCustomerId)
            Me.columnEziDebitCustomerReference = New Global.System.Data.DataColumn("EziDebitCustomerReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitCustomerReference)
            Me.columnSupportExpiryDate = New Global.System.Data.DataColumn("SupportExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupportExpiryDate)
            Me.columnKioskExpiryDate = New Global.System.Data.DataColumn("KioskExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKioskExpiryDate)
            Me.columnOpeningTime = New Global.System.Data.DataColumn("OpeningTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpeningTime)
            Me.columnClosingTime = New Global.System.Data.DataColumn("ClosingTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClosingTime)
            Me.columnMaxNumberOfChildren = New Global.System.Data.DataColumn("MaxNumberOfChildren", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxNumberOfChildren)
            Me.columnServiceType = New Global.System.Data.DataColumn("ServiceType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceType)
            Me.columnServiceID = New Global.System.Data.DataColumn("ServiceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceID)
            Me.columnSuburbGuid = New Global.System.Data.DataColumn("SuburbGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuburbGuid)
            Me.columnShowCCSToolBar = New Global.System.Data.DataColumn("ShowCCSToolBar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowCCSToolBar)
            Me.columnDisplayCCMSOptions = New Global.System.Data.DataColumn("DisplayCCMSOptions", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayCCMSOptions)
            Me.columnShowCCMSToolBar = New Global.System.Data.DataColumn("ShowCCMSToolBar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShowCCMSToolBar)
            Me.columnCentreDetailsID = New Global.System.Data.DataColumn("CentreDetailsID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreDetailsID)
            Me.columnUseGlobalBookings = New Global.System.Data.DataColumn("UseGlobalBookings", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseGlobalBookings)
            Me.columnModifiedOn = New Global.System.Data.DataColumn("ModifiedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedOn)
            Me.columnModifiedBy = New Global.System.Data.DataColumn("ModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedBy)
            Me.columnCCSDeviceRegistrationStatus = New Global.System.Data.DataColumn("CCSDeviceRegistrationStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSDeviceRegistrationStatus)
            Me.columnCCSDeviceName = New Global.System.Data.DataColumn("CCSDeviceName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSDeviceName)
            Me.columnCCSDeviceExpiryOn = New Global.System.Data.DataColumn("CCSDeviceExpiryOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSDeviceExpiryOn)
            Me.columnCCSDeviceKeyExpiryOn = New Global.System.Data.DataColumn("CCSDeviceKeyExpiryOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSDeviceKeyExpiryOn)
            Me.columnCCSPRODAOrgId = New Global.System.Data.DataColumn("CCSPRODAOrgId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSPRODAOrgId)
            Me.columnCCSRSAPrivateKeyXML = New Global.System.Data.DataColumn("CCSRSAPrivateKeyXML", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSRSAPrivateKeyXML)
            Me.columnCCSProviderId = New Global.System.Data.DataColumn("CCSProviderId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSProviderId)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnCentreDetailsGUID.MaxLength = 36
            Me.columnName.MaxLength = 50
            Me.columnRegoNo.MaxLength = 20
            Me.columnRegoNo1.MaxLength = 20
            Me.columnRegoNo2.MaxLength = 20
            Me.columnRegoNo3.MaxLength = 20
            Me.columnGroupCode.MaxLength = 20
            Me.columnStreet.MaxLength = 50
            Me.columnPhone.MaxLength = 20
            Me.columnFax.MaxLength = 20
            Me.columnACN.MaxLength = 20
            Me.columnABN.MaxLength = 20
            Me.columnNotes.MaxLength = 536870910
            Me.columnYearWeek.MaxLength = 4
            Me.columnAuthorisedSignatory.MaxLength = 40
            Me.columnReceiptMessage.MaxLength = 40
            Me.columnCCBApprovalIDLDC.MaxLength = 15
            Me.columnCCBApprovalIDBSC.MaxLength = 15
            Me.columnCCBApprovalIDASC.MaxLength = 15
            Me.columnCCBApprovalIDVAC.MaxLength = 15
            Me.columnCCBApprovalIDOCC.MaxLength = 15
            Me.columnCCBApprovalIDFDC.MaxLength = 15
            Me.columnCCBApprovalIDPS.MaxLength = 15
            Me.columnCCBApprovalIDIHC.MaxLength = 15
            Me.columnCCBApprovalIDNAN.MaxLength = 15
            Me.columnCCMSStartWeek.MaxLength = 4
            Me.columnCCMSLogonID.MaxLength = 15
            Me.columnCCMSPassword.MaxLength = 15
            Me.columnCCMSPayeeID.MaxLength = 15
            Me.columnCCMSPayeeUsername.MaxLength = 15
            Me.columnCCMSPayeePassword.MaxLength = 15
            Me.columnCCMSOrganisationID.MaxLength = 15
            Me.columnKM_StartWeek.MaxLength = 4
            Me.columnKM_RegoNoLDC.MaxLength = 20
            Me.columnKM_RegoNoBSC.MaxLength = 20
            Me.columnKM_RegoNoASC.MaxLength = 20
            Me.columnKM_RegoNoVAC.MaxLength = 20
            Me.columnKM_RegoNoOCC.MaxLength = 20
            Me.columnKM_RegoNoFDC.MaxLength = 20
            Me.columnKM_RegoNoPS.MaxLength = 20
            Me.columnKM_RegoNoNAN.MaxLength = 20
            Me.columnEziClientCode.MaxLength = 10
            Me.columnEziBranchCode.MaxLength = 10
            Me.columnEziDebitEmail.MaxLength = 50
            Me.columnEziDebitDigitalKey.MaxLength = 50
            Me.columnEMailReportsTo.MaxLength = 50
            Me.columnStatementMessage.MaxLength = 536870910
            Me.columnDisclaimer.MaxLength = 536870910
            Me.columnBankAccountName.MaxLength = 50
            Me.columnBankName.MaxLength = 50
            Me.columnBankBSB.MaxLength = 20
            Me.columnBankAccountNo.MaxLength = 20
            Me.columnBPayBillerCode.MaxLength = 30
            Me.columnBPayCustomerPrefix.MaxLength = 10
            Me.columnEmailAddress.MaxLength = 50
            Me.columnEmailIncoming.MaxLength = 50
            Me.columnEmailOutgoing.MaxLength = 50
            Me.columnEmailUserName.MaxLength = 50
            Me.columnEmailPassword.MaxLength = 50
            Me.columnEmailClient.MaxLength = 50
            Me.columnSigPath.MaxLength = 75
            Me.columnStatementLogoPath.MaxLength = 75
            Me.columnLogonImagePath.MaxLength = 75
            Me.columnSignatoryName.MaxLength = 75
            Me.columnSignatoryPosition.MaxLength = 75
            Me.columnProxyUserName.MaxLength = 50
            Me.columnProxyUserPassword.MaxLength = 50
            Me.columnProgramConverted.MaxLength = 10
            Me.columnKioskType.MaxLength = 50
            Me.columnOasisExcelFilePath.MaxLength = 75
            Me.columnOasisDigitalKey.MaxLength = 50
            Me.columnKMKioskDigitalKey.MaxLength = 50
            Me.columnEziDebitCustomerId.MaxLength = 100
            Me.columnEziDebitCustomerReference.MaxLength = 100
            Me.columnOpeningTime.MaxLength = 20
            Me.columnClosingTime.MaxLength = 20
            Me.columnServiceType.MaxLength = 50
            Me.columnServiceID.MaxLength = 20
            Me.columnSuburbGuid.MaxLength = 50
            Me.columnModifiedBy.MaxLength = 50
            Me.columnCCSDeviceRegistrationStatus.MaxLength = 50
            Me.columnCCSDeviceName.MaxLength = 50
            Me.columnCCSPRODAOrgId.MaxLength = 50
            Me.columnCCSRSAPrivateKeyXML.MaxLength = 536870910
            Me.columnCCSProviderId.MaxLength = 50
        End Sub
        
    End Class
    
End Class
