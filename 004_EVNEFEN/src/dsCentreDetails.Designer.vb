Option Strict Off
Option Explicit On

Partial Public Class dsCentreDetails
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CentreDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentreDetailsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnRegoNo As Global.System.Data.DataColumn
        
        Private columnRegoNo1 As Global.System.Data.DataColumn
        
        Private columnRegoNo2 As Global.System.Data.DataColumn
        
        Private columnRegoNo3 As Global.System.Data.DataColumn
        
        Private columnLicExpiryDate As Global.System.Data.DataColumn
        
        Private columnLicExpiryDate1 As Global.System.Data.DataColumn
        
        Private columnLicExpiryDate2 As Global.System.Data.DataColumn
        
        Private columnLicExpiryDate3 As Global.System.Data.DataColumn
        
        Private columnGroupCode As Global.System.Data.DataColumn
        
        Private columnShortName1 As Global.System.Data.DataColumn
        
        Private columnShortName2 As Global.System.Data.DataColumn
        
        Private columnStreet As Global.System.Data.DataColumn
        
        Private columnSuburbID As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnACN As Global.System.Data.DataColumn
        
        Private columnABN As Global.System.Data.DataColumn
        
        Private columnPRN As Global.System.Data.DataColumn
        
        Private columnCentreCRN As Global.System.Data.DataColumn
        
        Private columnCentreCRN1 As Global.System.Data.DataColumn
        
        Private columnCentreCRN2 As Global.System.Data.DataColumn
        
        Private columnCentreCRN3 As Global.System.Data.DataColumn
        
        Private columnTypeOfCentre As Global.System.Data.DataColumn
        
        Private columnCareType1 As Global.System.Data.DataColumn
        
        Private columnCareType2 As Global.System.Data.DataColumn
        
        Private columnCareType3 As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnYearWeek As Global.System.Data.DataColumn
        
        Private columnSystemDate As Global.System.Data.DataColumn
        
        Private columnCurrentAbsencesPeriod As Global.System.Data.DataColumn
        
        Private columnNextBondReceiptNo As Global.System.Data.DataColumn
        
        Private columnUseGlobalBookings As Global.System.Data.DataColumn
        
        Private columnUseReminders As Global.System.Data.DataColumn
        
        Private columnUsePhotos As Global.System.Data.DataColumn
        
        Private columnUseMultiCentres As Global.System.Data.DataColumn
        
        Private columnUseWideScreen As Global.System.Data.DataColumn
        
        Private columnBackupDrive As Global.System.Data.DataColumn
        
        Private columnDatabaseVersion As Global.System.Data.DataColumn
        
        Private columnAuthorisedSignatory As Global.System.Data.DataColumn
        
        Private columnReceiptMessage As Global.System.Data.DataColumn
        
        Private columnLabelMessage As Global.System.Data.DataColumn
        
        Private columnBackGroundColour As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDLDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateLDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDBSC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateBSC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDASC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateASC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDVAC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateVAC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDOCC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateOCC As Global.System.Data.DataColumn
        
        Private columnEziClientCode As Global.System.Data.DataColumn
        
        Private columnEziBranchCode As Global.System.Data.DataColumn
        
        Private columnEziDebitEmail As Global.System.Data.DataColumn
        
        Private columnEziDebitManualEntry As Global.System.Data.DataColumn
        
        Private columnDefaultReceiptFormat As Global.System.Data.DataColumn
        
        Private columnDefaultReceiptOrder As Global.System.Data.DataColumn
        
        Private columnLabelHeight As Global.System.Data.DataColumn
        
        Private columnLeftMargin As Global.System.Data.DataColumn
        
        Private columnTopMargin As Global.System.Data.DataColumn
        
        Private columnOpenTime As Global.System.Data.DataColumn
        
        Private columnCloseTime As Global.System.Data.DataColumn
        
        Private columnEMailReportsTo As Global.System.Data.DataColumn
        
        Private columnStatementMessage As Global.System.Data.DataColumn
        
        Private columnDisclaimer As Global.System.Data.DataColumn
        
        Private columnBankAccountName As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnBankBSB As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnBPayBillerCode As Global.System.Data.DataColumn
        
        Private columnBPayCustomerPrefix As Global.System.Data.DataColumn
        
        Private columnCCMSStartWeek As Global.System.Data.DataColumn
        
        Private columnCCMSLogonID As Global.System.Data.DataColumn
        
        Private columnCCMSPassword As Global.System.Data.DataColumn
        
        Private columnCCMSPayeeID As Global.System.Data.DataColumn
        
        Private columnCCMSOrganisationID As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoLDC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoBSC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoASC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoVAC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateLDC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateBSC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateASC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateVAC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDFDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateFDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDIHC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateIHC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoFDC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateFDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDPS As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDatePS As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoPS As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDatePS As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoOCC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateOCC As Global.System.Data.DataColumn
        
        Private columnChgUser1 As Global.System.Data.DataColumn
        
        Private columnCentreCRN11 As Global.System.Data.DataColumn
        
        Private columnCentreCRN21 As Global.System.Data.DataColumn
        
        Private columnCentreCRN31 As Global.System.Data.DataColumn
        
        Private columnCareType11 As Global.System.Data.DataColumn
        
        Private columnCareType21 As Global.System.Data.DataColumn
        
        Private columnCareType31 As Global.System.Data.DataColumn
        
        Private columnUseReminders1 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CentreDetailsRowChanged As CentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CentreDetailsRowDeleting As CentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CentreDetailsRowDeleted As CentreDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCentreDetailsRow(ByVal row As CentreDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCentreDetailsRow(ByVal ChgDate As Date, ByVal ChgUser As Integer, ByVal Name As String, ByVal RegoNo As String, ByVal RegoNo1 As String, ByVal RegoNo2 As String, ByVal RegoNo3 As String, ByVal LicExpiryDate As Date, ByVal LicExpiryDate1 As Date, ByVal LicExpiryDate2 As Date, ByVal LicExpiryDate3 As Date, ByVal GroupCode As String, ByVal ShortName1 As String, ByVal ShortName2 As String, ByVal Street As String, ByVal SuburbID As Integer, ByVal Phone As String, ByVal Fax As String, ByVal ACN As String, ByVal ABN As String, ByVal PRN As String, ByVal CentreCRN As String, ByVal CentreCRN1 As String, ByVal CentreCRN2 As String, ByVal CentreCRN3 As String, ByVal TypeOfCentre As Short, ByVal CareType1 As String, ByVal CareType2 As String, ByVal CareType3 As String, ByVal Notes As String, ByVal YearWeek As String, ByVal SystemDate As Date, ByVal CurrentAbsencesPeriod As Integer, ByVal NextBondReceiptNo As Integer, ByVal UseGlobalBookings As Boolean, ByVal UseReminders As Boolean, ByVal UsePhotos As Boolean, ByVal UseMultiCentres As Boolean, ByVal UseWideScreen As Boolean, ByVal BackupDrive As String, ByVal DatabaseVersion As Decimal, ByVal AuthorisedSignatory As String, ByVal ReceiptMessage As String, ByVal LabelMessage As String, ByVal BackGroundColour As Integer, ByVal CCBApprovalIDLDC As String, ByVal CCBApprovalDateLDC As Date, ByVal CCBApprovalIDBSC As String, ByVal CCBApprovalDateBSC As Date, ByVal CCBApprovalIDASC As String, ByVal CCBApprovalDateASC As Date, ByVal CCBApprovalIDVAC As String, ByVal CCBApprovalDateVAC As Date, ByVal CCBApprovalIDOCC As String, ByVal CCBApprovalDateOCC As Date, ByVal EziClientCode As String, ByVal EziBranchCode As String, ByVal EziDebitEmail As String, ByVal EziDebitManualEntry As Boolean, ByVal DefaultReceiptFormat As Short, ByVal DefaultReceiptOrder As Short, ByVal LabelHeight As String, ByVal LeftMargin As Decimal, ByVal TopMargin As Decimal, ByVal OpenTime As Date, ByVal CloseTime As Date, ByVal EMailReportsTo As String, ByVal StatementMessage As String, ByVal Disclaimer As String, ByVal BankAccountName As String, ByVal BankName As String, ByVal BankBSB As String, ByVal BankAccountNo As String, ByVal BPayBillerCode As String, ByVal BPayCustomerPrefix As String, ByVal CCMSStartWeek As String, ByVal CCMSLogonID As String, ByVal CCMSPassword As String, ByVal CCMSPayeeID As String, ByVal CCMSOrganisationID As String, ByVal KM_RegoNoLDC As String, ByVal KM_RegoNoBSC As String, ByVal KM_RegoNoASC As String, ByVal KM_RegoNoVAC As String, ByVal KM_ExpiryDateLDC As Date, ByVal KM_ExpiryDateBSC As Date, ByVal KM_ExpiryDateASC As Date, ByVal KM_ExpiryDateVAC As Date, ByVal CCBApprovalIDFDC As String, ByVal CCBApprovalDateFDC As Date, ByVal CCBApprovalIDIHC As String, ByVal CCBApprovalDateIHC As Date, ByVal KM_RegoNoFDC As String, ByVal KM_ExpiryDateFDC As Date, ByVal CCBApprovalIDPS As String, ByVal CCBApprovalDatePS As Date, ByVal KM_RegoNoPS As String, ByVal KM_ExpiryDatePS As Date, ByVal KM_RegoNoOCC As String, ByVal KM_ExpiryDateOCC As Date, ByVal ChgUser1 As Short, ByVal CentreCRN11() As Byte, ByVal CentreCRN21() As Byte, ByVal CentreCRN31() As Byte, ByVal CareType11() As Byte, ByVal CareType21() As Byte, ByVal CareType31() As Byte, ByVal UseReminders1() As Byte) As CentreDetailsRow
            Dim rowCentreDetailsRow As CentreDetailsRow = CType(Me.NewRow,CentreDetailsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, Name, RegoNo, RegoNo1, RegoNo2, RegoNo3, LicExpiryDate, LicExpiryDate1, LicExpiryDate2, LicExpiryDate3, GroupCode, ShortName1, ShortName2, Street, SuburbID, Phone, Fax, ACN, ABN, PRN, CentreCRN, CentreCRN1, CentreCRN2, CentreCRN3, TypeOfCentre, CareType1, CareType2, CareType3, Notes, YearWeek, SystemDate, CurrentAbsencesPeriod, NextBondReceiptNo, UseGlobalBookings, UseReminders, UsePhotos, UseMultiCentres, UseWideScreen, BackupDrive, DatabaseVersion, AuthorisedSignatory, ReceiptMessage, LabelMessage, BackGroundColour, CCBApprovalIDLDC, CCBApprovalDateLDC, CCBApprovalIDBSC, CCBApprovalDateBSC, CCBApprovalIDASC, CCBApprovalDateASC, CCBApprovalIDVAC, CCBApprovalDateVAC, CCBApprovalIDOCC, CCBApprovalDateOCC, EziClientCode, EziBranchCode, EziDebitEmail, EziDebitManualEntry, DefaultReceiptFormat, DefaultReceiptOrder, LabelHeight, LeftMargin, TopMargin, OpenTime, CloseTime, EMailReportsTo, StatementMessage, Disclaimer, BankAccountName, BankName, BankBSB, BankAccountNo, BPayBillerCode, BPayCustomerPrefix, CCMSStartWeek, CCMSLogonID, CCMSPassword, CCMSPayeeID, CCMSOrganisationID, KM_RegoNoLDC, KM_RegoNoBSC, KM_RegoNoASC, KM_RegoNoVAC, KM_ExpiryDateLDC, KM_ExpiryDateBSC, KM_ExpiryDateASC, KM_ExpiryDateVAC, CCBApprovalIDFDC, CCBApprovalDateFDC, CCBApprovalIDIHC, CCBApprovalDateIHC, KM_RegoNoFDC, KM_ExpiryDateFDC, CCBApprovalIDPS, CCBApprovalDatePS, KM_RegoNoPS, KM_ExpiryDatePS, KM_RegoNoOCC, KM_ExpiryDateOCC, ChgUser1, CentreCRN11, CentreCRN21, CentreCRN31, CareType11, CareType21, CareType31, UseReminders1}
            rowCentreDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCentreDetailsRow)
            Return rowCentreDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CentreDetailsRow
            Return CType(Me.Rows.Find(New Object() {ID}),CentreDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CentreDetailsDataTable = CType(MyBase.Clone,CentreDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CentreDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnName = MyBase.Columns("Name")
            Me.columnRegoNo = MyBase.Columns("RegoNo")
            Me.columnRegoNo1 = MyBase.Columns("RegoNo1")
            Me.columnRegoNo2 = MyBase.Columns("RegoNo2")
            Me.columnRegoNo3 = MyBase.Columns("RegoNo3")
            Me.columnLicExpiryDate = MyBase.Columns("LicExpiryDate")
            Me.columnLicExpiryDate1 = MyBase.Columns("LicExpiryDate1")
            Me.columnLicExpiryDate2 = MyBase.Columns("LicExpiryDate2")
            Me.columnLicExpiryDate3 = MyBase.Columns("LicExpiryDate3")
            Me.columnGroupCode = MyBase.Columns("GroupCode")
            Me.columnShortName1 = MyBase.Columns("ShortName1")
            Me.columnShortName2 = MyBase.Columns("ShortName2")
            Me.columnStreet = MyBase.Columns("Street")
            Me.columnSuburbID = MyBase.Columns("SuburbID")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnACN = MyBase.Columns("ACN")
            Me.columnABN = MyBase.Columns("ABN")
            Me.columnPRN = MyBase.Columns("PRN")
            Me.columnCentreCRN = MyBase.Columns("CentreCRN")
            Me.columnCentreCRN1 = MyBase.Columns("CentreCRN1")
            Me.columnCentreCRN2 = MyBase.Columns("CentreCRN2")
            Me.columnCentreCRN3 = MyBase.Columns("CentreCRN3")
            Me.columnTypeOfCentre = MyBase.Columns("TypeOfCentre")
            Me.columnCareType1 = MyBase.Columns("CareType1")
            Me.columnCareType2 = MyBase.Columns("CareType2")
            Me.columnCareType3 = MyBase.Columns("CareType3")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnYearWeek = MyBase.Columns("YearWeek")
            Me.columnSystemDate = MyBase.Columns("SystemDate")
            Me.columnCurrentAbsencesPeriod = MyBase.Columns("CurrentAbsencesPeriod")
            Me.columnNextBondReceiptNo = MyBase.Columns("NextBondReceiptNo")
            Me.columnUseGlobalBookings = MyBase.Columns("UseGlobalBookings")
            Me.columnUseReminders = MyBase.Columns("UseReminders")
            Me.columnUsePhotos = MyBase.Columns("UsePhotos")
            Me.columnUseMultiCentres = MyBase.Columns("UseMultiCentres")
            Me.columnUseWideScreen = MyBase.Columns("UseWideScreen")
            Me.columnBackupDrive = MyBase.Columns("BackupDrive")
            Me.columnDatabaseVersion = MyBase.Columns("DatabaseVersion")
            Me.columnAuthorisedSignatory = MyBase.Columns("AuthorisedSignatory")
            Me.columnReceiptMessage = MyBase.Columns("ReceiptMessage")
            Me.columnLabelMessage = MyBase.Columns("LabelMessage")
            Me.columnBackGroundColour = MyBase.Columns("BackGroundColour")
            Me.columnCCBApprovalIDLDC = MyBase.Columns("CCBApprovalIDLDC")
            Me.columnCCBApprovalDateLDC = MyBase.Columns("CCBApprovalDateLDC")
            Me.columnCCBApprovalIDBSC = MyBase.Columns("CCBApprovalIDBSC")
            Me.columnCCBApprovalDateBSC = MyBase.Columns("CCBApprovalDateBSC")
            Me.columnCCBApprovalIDASC = MyBase.Columns("CCBApprovalIDASC")
            Me.columnCCBApprovalDateASC = MyBase.Columns("CCBApprovalDateASC")
            Me.columnCCBApprovalIDVAC = MyBase.Columns("CCBApprovalIDVAC")
            Me.columnCCBApprovalDateVAC = MyBase.Columns("CCBApprovalDateVAC")
            Me.columnCCBApprovalIDOCC = MyBase.Columns("CCBApprovalIDOCC")
            Me.columnCCBApprovalDateOCC = MyBase.Columns("CCBApprovalDateOCC")
            Me.columnEziClientCode = MyBase.Columns("EziClientCode")
            Me.columnEziBranchCode = MyBase.Columns("EziBranchCode")
            Me.columnEziDebitEmail = MyBase.Columns("EziDebitEmail")
            Me.columnEziDebitManualEntry = MyBase.Columns("EziDebitManualEntry")
            Me.columnDefaultReceiptFormat = MyBase.Columns("DefaultReceiptFormat")
            Me.columnDefaultReceiptOrder = MyBase.Columns("DefaultReceiptOrder")
            Me.columnLabelHeight = MyBase.Columns("LabelHeight")
            Me.columnLeftMargin = MyBase.Columns("LeftMargin")
            Me.columnTopMargin = MyBase.Columns("TopMargin")
            Me.columnOpenTime = MyBase.Columns("OpenTime")
            Me.columnCloseTime = MyBase.Columns("CloseTime")
            Me.columnEMailReportsTo = MyBase.Columns("EMailReportsTo")
            Me.columnStatementMessage = MyBase.Columns("StatementMessage")
            Me.columnDisclaimer = MyBase.Columns("Disclaimer")
            Me.columnBankAccountName = MyBase.Columns("BankAccountName")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankBSB = MyBase.Columns("BankBSB")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnBPayBillerCode = MyBase.Columns("BPayBillerCode")
            Me.columnBPayCustomerPrefix = MyBase.Columns("BPayCustomerPrefix")
            Me.columnCCMSStartWeek = MyBase.Columns("CCMSStartWeek")
            Me.columnCCMSLogonID = MyBase.Columns("CCMSLogonID")
            Me.columnCCMSPassword = MyBase.Columns("CCMSPassword")
            Me.columnCCMSPayeeID = MyBase.Columns("CCMSPayeeID")
            Me.columnCCMSOrganisationID = MyBase.Columns("CCMSOrganisationID")
            Me.columnKM_RegoNoLDC = MyBase.Columns("KM_RegoNoLDC")
            Me.columnKM_RegoNoBSC = MyBase.Columns("KM_RegoNoBSC")
            Me.columnKM_RegoNoASC = MyBase.Columns("KM_RegoNoASC")
            Me.columnKM_RegoNoVAC = MyBase.Columns("KM_RegoNoVAC")
            Me.columnKM_ExpiryDateLDC = MyBase.Columns("KM_ExpiryDateLDC")
            Me.columnKM_ExpiryDateBSC = MyBase.Columns("KM_ExpiryDateBSC")
            Me.columnKM_ExpiryDateASC = MyBase.Columns("KM_ExpiryDateASC")
            Me.columnKM_ExpiryDateVAC = MyBase.Columns("KM_ExpiryDateVAC")
            Me.columnCCBApprovalIDFDC = MyBase.Columns("CCBApprovalIDFDC")
            Me.columnCCBApprovalDateFDC = MyBase.Columns("CCBApprovalDateFDC")
            Me.columnCCBApprovalIDIHC = MyBase.Columns("CCBApprovalIDIHC")
            Me.columnCCBApprovalDateIHC = MyBase.Columns("CCBApprovalDateIHC")
            Me.columnKM_RegoNoFDC = MyBase.Columns("KM_RegoNoFDC")
            Me.columnKM_ExpiryDateFDC = MyBase.Columns("KM_ExpiryDateFDC")
            Me.columnCCBApprovalIDPS = MyBase.Columns("CCBApprovalIDPS")
            Me.columnCCBApprovalDatePS = MyBase.Columns("CCBApprovalDatePS")
            Me.columnKM_RegoNoPS = MyBase.Columns("KM_RegoNoPS")
            Me.columnKM_ExpiryDatePS = MyBase.Columns("KM_ExpiryDatePS")
            Me.columnKM_RegoNoOCC = MyBase.Columns("KM_RegoNoOCC")
            Me.columnKM_ExpiryDateOCC = MyBase.Columns("KM_ExpiryDateOCC")
            Me.columnChgUser1 = MyBase.Columns("ChgUser1")
            Me.columnCentreCRN11 = MyBase.Columns("CentreCRN11")
            Me.columnCentreCRN21 = MyBase.Columns("CentreCRN21")
            Me.columnCentreCRN31 = MyBase.Columns("CentreCRN31")
            Me.columnCareType11 = MyBase.Columns("CareType11")
            Me.columnCareType21 = MyBase.Columns("CareType21")
            Me.columnCareType31 = MyBase.Columns("CareType31")
            Me.columnUseReminders1 = MyBase.Columns("UseReminders1")
        End Sub
        
    End Class
    
End Class
