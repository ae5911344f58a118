Partial Public Class dsCentreDetails
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CentreDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentreDetailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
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
            Me.columnShortName1 = New Global.System.Data.DataColumn("ShortName1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortName1)
            Me.columnShortName2 = New Global.System.Data.DataColumn("ShortName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortName2)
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
            Me.columnPRN = New Global.System.Data.DataColumn("PRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRN)
            Me.columnCentreCRN = New Global.System.Data.DataColumn("CentreCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCRN)
            Me.columnCentreCRN1 = New Global.System.Data.DataColumn("CentreCRN1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCRN1)
            Me.columnCentreCRN2 = New Global.System.Data.DataColumn("CentreCRN2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCRN2)
            Me.columnCentreCRN3 = New Global.System.Data.DataColumn("CentreCRN3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCRN3)
            Me.columnTypeOfCentre = New Global.System.Data.DataColumn("TypeOfCentre", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeOfCentre)
            Me.columnCareType1 = New Global.System.Data.DataColumn("CareType1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareType1)
            Me.columnCareType2 = New Global.System.Data.DataColumn("CareType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareType2)
            Me.columnCareType3 = New Global.System.Data.DataColumn("CareType3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareType3)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnSystemDate = New Global.System.Data.DataColumn("SystemDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemDate)
            Me.columnCurrentAbsencesPeriod = New Global.System.Data.DataColumn("CurrentAbsencesPeriod", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentAbsencesPeriod)
            Me.columnNextBondReceiptNo = New Global.System.Data.DataColumn("NextBondReceiptNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNextBondReceiptNo)
            Me.columnUseGlobalBookings = New Global.System.Data.DataColumn("UseGlobalBookings", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseGlobalBookings)
            Me.columnUseReminders = New Global.System.Data.DataColumn("UseReminders", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseReminders)
            Me.columnUsePhotos = New Global.System.Data.DataColumn("UsePhotos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsePhotos)
            Me.columnUseMultiCentres = New Global.System.Data.DataColumn("UseMultiCentres", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseMultiCentres)
            Me.columnUseWideScreen = New Global.System.Data.DataColumn("UseWideScreen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseWideScreen)
            Me.columnBackupDrive = New Global.System.Data.DataColumn("BackupDrive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackupDrive)
            Me.columnDatabaseVersion = New Global.System.Data.DataColumn("DatabaseVersion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatabaseVersion)
            Me.columnAuthorisedSignatory = New Global.System.Data.DataColumn("AuthorisedSignatory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisedSignatory)
            Me.columnReceiptMessage = New Global.System.Data.DataColumn("ReceiptMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceiptMessage)
            Me.columnLabelMessage = New Global.System.Data.DataColumn("LabelMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabelMessage)
            Me.columnBackGroundColour = New Global.System.Data.DataColumn("BackGroundColour", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackGroundColour)
            Me.columnCCBApprovalIDLDC = New Global.System.Data.DataColumn("CCBApprovalIDLDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDLDC)
            Me.columnCCBApprovalDateLDC = New Global.System.Data.DataColumn("CCBApprovalDateLDC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateLDC)
            Me.columnCCBApprovalIDBSC = New Global.System.Data.DataColumn("CCBApprovalIDBSC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDBSC)
            Me.columnCCBApprovalDateBSC = New Global.System.Data.DataColumn("CCBApprovalDateBSC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateBSC)
            Me.columnCCBApprovalIDASC = New Global.System.Data.DataColumn("CCBApprovalIDASC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDASC)
            Me.columnCCBApprovalDateASC = New Global.System.Data.DataColumn("CCBApprovalDateASC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateASC)
            Me.columnCCBApprovalIDVAC = New Global.System.Data.DataColumn("CCBApprovalIDVAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDVAC)
            Me.columnCCBApprovalDateVAC = New Global.System.Data.DataColumn("CCBApprovalDateVAC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateVAC)
            Me.columnCCBApprovalIDOCC = New Global.System.Data.DataColumn("CCBApprovalIDOCC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDOCC)
            Me.columnCCBApprovalDateOCC = New Global.System.Data.DataColumn("CCBApprovalDateOCC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateOCC)
            Me.columnEziClientCode = New Global.System.Data.DataColumn("EziClientCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziClientCode)
            Me.columnEziBranchCode = New Global.System.Data.DataColumn("EziBranchCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziBranchCode)
            Me.columnEziDebitEmail = New Global.System.Data.DataColumn("EziDebitEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitEmail)
            Me.columnEziDebitManualEntry = New Global.System.Data.DataColumn("EziDebitManualEntry", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitManualEntry)
            Me.columnDefaultReceiptFormat = New Global.System.Data.DataColumn("DefaultReceiptFormat", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultReceiptFormat)
            Me.columnDefaultReceiptOrder = New Global.System.Data.DataColumn("DefaultReceiptOrder", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultReceiptOrder)
            Me.columnLabelHeight = New Global.System.Data.DataColumn("LabelHeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabelHeight)
            Me.columnLeftMargin = New Global.System.Data.DataColumn("LeftMargin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeftMargin)
            Me.columnTopMargin = New Global.System.Data.DataColumn("TopMargin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTopMargin)
            Me.columnOpenTime = New Global.System.Data.DataColumn("OpenTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpenTime)
            Me.columnCloseTime = New Global.System.Data.DataColumn("CloseTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseTime)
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
            Me.columnCCMSStartWeek = New Global.System.Data.DataColumn("CCMSStartWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSStartWeek)
            Me.columnCCMSLogonID = New Global.System.Data.DataColumn("CCMSLogonID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSLogonID)
            Me.columnCCMSPassword = New Global.System.Data.DataColumn("CCMSPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSPassword)
            Me.columnCCMSPayeeID = New Global.System.Data.DataColumn("CCMSPayeeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSPayeeID)
            Me.columnCCMSOrganisationID = New Global.System.Data.DataColumn("CCMSOrganisationID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSOrganisationID)
            Me.columnKM_RegoNoLDC = New Global.System.Data.DataColumn("KM_RegoNoLDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoLDC)
            Me.columnKM_RegoNoBSC = New Global.System.Data.DataColumn("KM_RegoNoBSC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoBSC)
            Me.columnKM_RegoNoASC = New Global.System.Data.DataColumn("KM_RegoNoASC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoASC)
            Me.columnKM_RegoNoVAC = New Global.System.Data.DataColumn("KM_RegoNoVAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoVAC)
            Me.columnKM_ExpiryDateLDC = New Global.System.Data.DataColumn("KM_ExpiryDateLDC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateLDC)
            Me.columnKM_ExpiryDateBSC = New Global.System.Data.DataColumn("KM_ExpiryDateBSC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateBSC)
            Me.columnKM_ExpiryDateASC = New Global.System.Data.DataColumn("KM_ExpiryDateASC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateASC)
            Me.columnKM_ExpiryDateVAC = New Global.System.Data.DataColumn("KM_ExpiryDateVAC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateVAC)
            Me.columnCCBApprovalIDFDC = New Global.System.Data.DataColumn("CCBApprovalIDFDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDFDC)
            Me.columnCCBApprovalDateFDC = New Global.System.Data.DataColumn("CCBApprovalDateFDC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateFDC)
            Me.columnCCBApprovalIDIHC = New Global.System.Data.DataColumn("CCBApprovalIDIHC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDIHC)
            Me.columnCCBApprovalDateIHC = New Global.System.Data.DataColumn("CCBApprovalDateIHC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDateIHC)
            Me.columnKM_RegoNoFDC = New Global.System.Data.DataColumn("KM_RegoNoFDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoFDC)
            Me.columnKM_ExpiryDateFDC = New Global.System.Data.DataColumn("KM_ExpiryDateFDC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateFDC)
            Me.columnCCBApprovalIDPS = New Global.System.Data.DataColumn("CCBApprovalIDPS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDPS)
            Me.columnCCBApprovalDatePS = New Global.System.Data.DataColumn("CCBApprovalDatePS", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalDatePS)
            Me.columnKM_RegoNoPS = New Global.System.Data.DataColumn("KM_RegoNoPS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoPS)
            Me.columnKM_ExpiryDatePS = New Global.System.Data.DataColumn("KM_ExpiryDatePS", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDatePS)
            Me.columnKM_RegoNoOCC = New Global.System.Data.DataColumn("KM_RegoNoOCC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_RegoNoOCC)
            Me.columnKM_ExpiryDateOCC = New Global.System.Data.DataColumn("KM_ExpiryDateOCC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKM_ExpiryDateOCC)
            Me.columnChgUser1 = New Global.System.Data.DataColumn("ChgUser1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser1)
            Me.columnCentreCRN11 = New Global.System.Data.DataColumn("CentreCRN11", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCRN11)
            Me.columnCentreCRN21 = New Global.System.Data.DataColumn("CentreCRN21", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCRN21)
            Me.columnCentreCRN31 = New Global.System.Data.DataColumn("CentreCRN31", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreCRN31)
            Me.columnCareType11 = New Global.System.Data.DataColumn("CareType11", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareType11)
            Me.columnCareType21 = New Global.System.Data.DataColumn("CareType21", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareType21)
            Me.columnCareType31 = New Global.System.Data.DataColumn("CareType31", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareType31)
            Me.columnUseReminders1 = New Global.System.Data.DataColumn("UseReminders1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseReminders1)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint2", New Global.System.Data.DataColumn() {Me.columnSuburbID}, false))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnName.MaxLength = 50
            Me.columnRegoNo.MaxLength = 20
            Me.columnRegoNo1.MaxLength = 20
            Me.columnRegoNo2.MaxLength = 20
            Me.columnRegoNo3.MaxLength = 20
            Me.columnGroupCode.MaxLength = 20
            Me.columnShortName1.MaxLength = 15
            Me.columnShortName2.MaxLength = 15
            Me.columnStreet.MaxLength = 50
            Me.columnSuburbID.Unique = true
            Me.columnPhone.MaxLength = 20
            Me.columnFax.MaxLength = 20
            Me.columnACN.MaxLength = 20
            Me.columnABN.MaxLength = 20
            Me.columnPRN.MaxLength = 20
            Me.columnCentreCRN.MaxLength = 10
            Me.columnCentreCRN1.MaxLength = 10
            Me.columnCentreCRN2.MaxLength = 10
            Me.columnCentreCRN3.MaxLength = 10
            Me.columnCareType1.MaxLength = 10
            Me.columnCareType2.MaxLength = 10
            Me.columnCareType3.MaxLength = 10
            Me.columnNotes.MaxLength = 536870910
            Me.columnYearWeek.MaxLength = 4
            Me.columnBackupDrive.MaxLength = 10
            Me.columnAuthorisedSignatory.MaxLength = 40
            Me.columnReceiptMessage.MaxLength = 40
            Me.columnLabelMessage.MaxLength = 50
            Me.columnCCBApprovalIDLDC.MaxLength = 15
            Me.columnCCBApprovalIDBSC.MaxLength = 15
            Me.columnCCBApprovalIDASC.MaxLength = 15
            Me.columnCCBApprovalIDVAC.MaxLength = 15
            Me.columnCCBApprovalIDOCC.MaxLength = 15
            Me.columnEziClientCode.MaxLength = 10
            Me.columnEziBranchCode.MaxLength = 10
            Me.columnEziDebitEmail.MaxLength = 50
            Me.columnLabelHeight.MaxLength = 50
            Me.columnEMailReportsTo.MaxLength = 50
            Me.columnStatementMessage.MaxLength = 536870910
            Me.columnDisclaimer.MaxLength = 536870910
            Me.columnBankAccountName.MaxLength = 50
            Me.columnBankName.MaxLength = 50
            Me.columnBankBSB.MaxLength = 20
            Me.columnBankAccountNo.MaxLength = 20
            Me.columnBPayBillerCode.MaxLength = 30
            Me.columnBPayCustomerPrefix.MaxLength = 10
            Me.columnCCMSStartWeek.MaxLength = 4
            Me.columnCCMSLogonID.MaxLength = 15
            Me.columnCCMSPassword.MaxLength = 15
            Me.columnCCMSPayeeID.MaxLength = 15
            Me.columnCCMSOrganisationID.MaxLength = 15
            Me.columnKM_RegoNoLDC.MaxLength = 20
            Me.columnKM_RegoNoBSC.MaxLength = 20
            Me.columnKM_RegoNoASC.MaxLength = 20
            Me.columnKM_RegoNoVAC.MaxLength = 20
            Me.columnCCBApprovalIDFDC.MaxLength = 15
            Me.columnCCBApprovalIDIHC.MaxLength = 15
            Me.columnKM_RegoNoFDC.MaxLength = 20
            Me.columnCCBApprovalIDPS.MaxLength = 15
            Me.columnKM_RegoNoPS.MaxLength = 20
            Me.columnKM_RegoNoOCC.MaxLength = 20
            Me.columnChgUser1.Caption = "ChgUser"
            Me.columnCentreCRN11.ReadOnly = true
            Me.columnCentreCRN11.Caption = "CentreCRN1"
            Me.columnCentreCRN21.ReadOnly = true
            Me.columnCentreCRN21.Caption = "CentreCRN2"
            Me.columnCentreCRN31.ReadOnly = true
            Me.columnCentreCRN31.Caption = "CentreCRN3"
            Me.columnCareType11.ReadOnly = true
            Me.columnCareType11.Caption = "CareType1"
            Me.columnCareType21.ReadOnly = true
            Me.columnCareType21.Caption = "CareType2"
            Me.columnCareType31.ReadOnly = true
            Me.columnCareType31.Caption = "CareType3"
            Me.columnUseReminders1.ReadOnly = true
            Me.columnUseReminders1.Caption = "UseReminders"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCentreDetailsRow() As CentreDetailsRow
            Return CType(Me.NewRow,CentreDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CentreDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CentreDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CentreDetailsRowChangedEvent) Is Nothing) Then
                RaiseEvent CentreDetailsRowChanged(Me, New CentreDetailsRowChangeEvent(CType(e.Row,CentreDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CentreDetailsRowChangingEvent) Is Nothing) Then
                RaiseEvent CentreDetailsRowChanging(Me, New CentreDetailsRowChangeEvent(CType(e.Row,CentreDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CentreDetailsRowDeletedEvent) Is Nothing) Then
                RaiseEvent CentreDetailsRowDeleted(Me, New CentreDetailsRowChangeEvent(CType(e.Row,CentreDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CentreDetailsRowDeletingEvent) Is Nothing) Then
                RaiseEvent CentreDetailsRowDeleting(Me, New CentreDetailsRowChangeEvent(CType(e.Row,CentreDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCentreDetailsRow(ByVal row As CentreDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
