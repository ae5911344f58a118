Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EziPaymentDataTable
        Inherits Global.System.Data.TypedTableBase(Of EziPaymentRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnEziPaymentGUID As Global.System.Data.DataColumn
        
        Private columnEziPaymentReference As Global.System.Data.DataColumn
        
        Private columnEziYourSystemReference As Global.System.Data.DataColumn
        
        Private columnEziYourGeneralReference As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnEziUploadDate As Global.System.Data.DataColumn
        
        Private columnEziPaymentAmount As Global.System.Data.DataColumn
        
        Private columnEziStatus As Global.System.Data.DataColumn
        
        Private columnEziStatusDescription As Global.System.Data.DataColumn
        
        Private columnEziKMStatus As Global.System.Data.DataColumn
        
        Private columnFamilyReference As Global.System.Data.DataColumn
        
        Private columnFamilyID As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnEziDebitDate As Global.System.Data.DataColumn
        
        Private columnEziPaymentID As Global.System.Data.DataColumn
        
        Private columnEziPaymentMethod As Global.System.Data.DataColumn
        
        Private columnEziPaymentSource As Global.System.Data.DataColumn
        
        Private columnEziCustomerAmount As Global.System.Data.DataColumn
        
        Private columnEziScheduledAmount As Global.System.Data.DataColumn
        
        Private columnEziSetupFee As Global.System.Data.DataColumn
        
        Private columnEziTranFeeClient As Global.System.Data.DataColumn
        
        Private columnEziTranFeeCust As Global.System.Data.DataColumn
        
        Private columnEziSettlementDate As Global.System.Data.DataColumn
        
        Private columnEziInvoiceID As Global.System.Data.DataColumn
        
        Private columnEziPaymentStatus As Global.System.Data.DataColumn
        
        Private columnEziBankReturnCode As Global.System.Data.DataColumn
        
        Private columnEziBankFailedReason As Global.System.Data.DataColumn
        
        Private columnTransactionID As Global.System.Data.DataColumn
        
        Private columnEziCustomerName As Global.System.Data.DataColumn
        
        Private columnBankReceiptID As Global.System.Data.DataColumn
        
        Private columnPaymentStatusDescription As Global.System.Data.DataColumn
        
        Private columnEzidebitCustomerID As Global.System.Data.DataColumn
        
        Private columnEziCustName As Global.System.Data.DataColumn
        
        Private columnFamilyGuid As Global.System.Data.DataColumn
        
        Private columnChildGuid As Global.System.Data.DataColumn
        
        Private columnTransactionGuid As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EziPaymentRowDeleted As EziPaymentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEziPaymentRow(ByVal row As EziPaymentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEziPaymentRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal EziPaymentGUID As String,  _
                    ByVal EziPaymentReference As String,  _
                    ByVal EziYourSystemReference As String,  _
                    ByVal EziYourGeneralReference As String,  _
                    ByVal UserName As String,  _
                    ByVal EziUploadDate As Date,  _
                    ByVal EziPaymentAmount As Decimal,  _
                    ByVal EziStatus As String,  _
                    ByVal EziStatusDescription As String,  _
                    ByVal EziKMStatus As String,  _
                    ByVal FamilyReference As String,  _
                    ByVal FamilyID As Integer,  _
                    ByVal ChildID As Integer,  _
                    ByVal EziDebitDate As String,  _
                    ByVal EziPaymentID As String,  _
                    ByVal EziPaymentMethod As String,  _
                    ByVal EziPaymentSource As String,  _
                    ByVal EziCustomerAmount As Decimal,  _
                    ByVal EziScheduledAmount As Decimal,  _
                    ByVal EziSetupFee As Decimal,  _
                    ByVal EziTranFeeClient As Decimal,  _
                    ByVal EziTranFeeCust As Decimal,  _
                    ByVal EziSettlementDate As String,  _
                    ByVal EziInvoiceID As String,  _
                    ByVal EziPaymentStatus As String,  _
                    ByVal EziBankReturnCode As Integer,  _
                    ByVal EziBankFailedReason As String,  _
                    ByVal TransactionID As Integer,  _
                    ByVal EziCustomerName As String,  _
                    ByVal BankReceiptID As String,  _
                    ByVal PaymentStatusDescription As String,  _
                    ByVal EzidebitCustomerID As String,  _
                    ByVal EziCustName As String,  _
                    ByVal FamilyGuid As String,  _
                    ByVal ChildGuid As String,  _
                    ByVal TransactionGuid As String,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String) As EziPaymentRow
            Dim rowEziPaymentRow As EziPaymentRow = CType(Me.NewRow,EziPaymentRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, EziPaymentGUID, EziPaymentReference, EziYourSystemReference, EziYourGeneralReference, UserName, EziUploadDate, EziPaymentAmount, EziStatus, EziStatusDescription, EziKMStatus, FamilyReference, FamilyID, ChildID, EziDebitDate, EziPaymentID, EziPaymentMethod, EziPaymentSource, EziCustomerAmount, EziScheduledAmount, EziSetupFee, EziTranFeeClient, EziTranFeeCust, EziSettlementDate, EziInvoiceID, EziPaymentStatus, EziBankReturnCode, EziBankFailedReason, TransactionID, EziCustomerName, BankReceiptID, PaymentStatusDescription, EzidebitCustomerID, EziCustName, FamilyGuid, ChildGuid, TransactionGuid, ModifiedOn, ModifiedBy}
            rowEziPaymentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEziPaymentRow)
            Return rowEziPaymentRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As EziPaymentRow
            Return CType(Me.Rows.Find(New Object() {ID}),EziPaymentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EziPaymentDataTable = CType(MyBase.Clone,EziPaymentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EziPaymentDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnEziPaymentGUID = MyBase.Columns("EziPaymentGUID")
            Me.columnEziPaymentReference = MyBase.Columns("EziPaymentReference")
            Me.columnEziYourSystemReference = MyBase.Columns("EziYourSystemReference")
            Me.columnEziYourGeneralReference = MyBase.Columns("EziYourGeneralReference")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnEziUploadDate = MyBase.Columns("EziUploadDate")
            Me.columnEziPaymentAmount = MyBase.Columns("EziPaymentAmount")
            Me.columnEziStatus = MyBase.Columns("EziStatus")
            Me.columnEziStatusDescription = MyBase.Columns("EziStatusDescription")
            Me.columnEziKMStatus = MyBase.Columns("EziKMStatus")
            Me.columnFamilyReference = MyBase.Columns("FamilyReference")
            Me.columnFamilyID = MyBase.Columns("FamilyID")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnEziDebitDate = MyBase.Columns("EziDebitDate")
            Me.columnEziPaymentID = MyBase.Columns("EziPaymentID")
            Me.columnEziPaymentMethod = MyBase.Columns("EziPaymentMethod")
            Me.columnEziPaymentSource = MyBase.Columns("EziPaymentSource")
            Me.columnEziCustomerAmount = MyBase.Columns("EziCustomerAmount")
            Me.columnEziScheduledAmount = MyBase.Columns("EziScheduledAmount")
            Me.columnEziSetupFee = MyBase.Columns("EziSetupFee")
            Me.columnEziTranFeeClient = MyBase.Columns("EziTranFeeClient")
            Me.columnEziTranFeeCust = MyBase.Columns("EziTranFeeCust")
            Me.columnEziSettlementDate = MyBase.Columns("EziSettlementDate")
            Me.columnEziInvoiceID = MyBase.Columns("EziInvoiceID")
            Me.columnEziPaymentStatus = MyBase.Columns("EziPaymentStatus")
            Me.columnEziBankReturnCode = MyBase.Columns("EziBankReturnCode")
            Me.columnEziBankFailedReason = MyBase.Columns("EziBankFailedReason")
            Me.columnTransactionID = MyBase.Columns("TransactionID")
            Me.columnEziCustomerName = MyBase.Columns("EziCustomerName")
            Me.columnBankReceiptID = MyBase.Columns("BankReceiptID")
            Me.columnPaymentStatusDescription = MyBase.Columns("PaymentStatusDescription")
            Me.columnEzidebitCustomerID = MyBase.Columns("EzidebitCustomerID")
            Me.columnEziCustName = MyBase.Columns("EziCustName")
            Me.columnFamilyGuid = MyBase.Columns("FamilyGuid")
            Me.columnChildGuid = MyBase.Columns("ChildGuid")
            Me.columnTransactionGuid = MyBase.Columns("TransactionGuid")
            Me.columnModifiedOn = MyBase.Columns("ModifiedOn")
            Me.columnModifiedBy = MyBase.Columns("ModifiedBy")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnEziPaymentGUID = New Global.System.Data.DataColumn("EziPaymentGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentGUID)
            Me.columnEziPaymentReference = New Global.System.Data.DataColumn("EziPaymentReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentReference)
            Me.columnEziYourSystemReference = New Global.System.Data.DataColumn("EziYourSystemReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziYourSystemReference)
            Me.columnEziYourGeneralReference = New Global.System.Data.DataColumn("EziYourGeneralReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziYourGeneralReference)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnEziUploadDate = New Global.System.Data.DataColumn("EziUploadDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziUploadDate)
            Me.columnEziPaymentAmount = New Global.System.Data.DataColumn("EziPaymentAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentAmount)
            Me.columnEziStatus = New Global.System.Data.DataColumn("EziStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziStatus)
            Me.columnEziStatusDescription = New Global.System.Data.DataColumn("EziStatusDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziStatusDescription)
            Me.columnEziKMStatus = New Global.System.Data.DataColumn("EziKMStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziKMStatus)
            Me.columnFamilyReference = New Global.System.Data.DataColumn("FamilyReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyReference)
            Me.columnFamilyID = New Global.System.Data.DataColumn("FamilyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyID)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnEziDebitDate = New Global.System.Data.DataColumn("EziDebitDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebitDate)
            Me.columnEziPaymentID = New Global.System.Data.DataColumn("EziPaymentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentID)
            Me.columnEziPaymentMethod = New Global.System.Data.DataColumn("EziPaymentMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentMethod)
            Me.columnEziPaymentSource = New Global.System.Data.DataColumn("EziPaymentSource", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziPaymentSource)
            Me.columnEziCustomerAmount = New Global.System.Data.DataColumn("EziCustomerAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziCustomerAmount)
            Me.columnEziScheduledAmount = New Global.System.Data.DataColumn("EziScheduledAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziScheduledAmount)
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
            Me.columnEziCustomerName = New Global.System.Data.DataColumn("EziCustomerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziCustomerName)
            Me.columnBankReceiptID = New Global.System.Data.DataColumn("BankReceiptID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankReceiptID)
            Me.columnPaymentStatusDescription = New Global.System.Data.DataColumn("PaymentStatusDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentStatusDescription)
            Me.columnEzidebitCustomerID = New Global.System.Data.DataColumn("EzidebitCustomerID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEzidebitCustomerID)
            Me.columnEziCustName = New Global.System.Data.DataColumn("EziCustName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziCustName)
            Me.columnFamilyGuid = New Global.System.Data.DataColumn("FamilyGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyGuid)
            Me.columnChildGuid = New Global.System.Data.DataColumn("ChildGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildGuid)
            Me.columnTransactionGuid = New Global.System.Data.DataColumn("TransactionGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionGuid)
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
            Me.columnEziPaymentGUID.MaxLength = 36
            Me.columnEziPaymentReference.MaxLength = 50
            Me.columnEziYourSystemReference.MaxLength = 50
            Me.columnEziYourGeneralReference.MaxLength = 50
            Me.columnUserName.MaxLength = 50
            Me.columnEziStatus.MaxLength = 10
            Me.columnEziStatusDescription.MaxLength = 50
            Me.columnEziKMStatus.MaxLength = 20
            Me.columnFamilyReference.MaxLength = 100
            Me.columnEziDebitDate.MaxLength = 20
            Me.columnEziPaymentID.MaxLength = 100
            Me.columnEziPaymentMethod.MaxLength = 5
            Me.columnEziPaymentSource.MaxLength = 50
            Me.columnEziSettlementDate.MaxLength = 20
            Me.columnEziInvoiceID.MaxLength = 50
            Me.columnEziPaymentStatus.MaxLength = 2
            Me.columnEziBankFailedReason.MaxLength = 100
            Me.columnEziCustomerName.MaxLength = 50
            Me.columnBankReceiptID.MaxLength = 50
            Me.columnPaymentStatusDescription.MaxLength = 100
            Me.columnEzidebitCustomerID.MaxLength = 50
            Me.columnEziCustName.MaxLength = 100
            Me.columnFamilyGuid.MaxLength = 50
            Me.columnChildGuid.MaxLength = 50
            Me.columnTransactionGuid.MaxLength = 50
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEziPaymentRow() As EziPaymentRow
            Return CType(Me.NewRow,EziPaymentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EziPaymentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EziPaymentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EziPaymentRowChanged(Me, New EziPaymentRowChangeEvent(CType(e.Row,EziPaymentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EziPaymentRowChanging(Me, New EziPaymentRowChangeEvent(CType(e.Row,EziPaymentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EziPaymentRowDeleted(Me, New EziPaymentRowChangeEvent(CType(e.Row,EziPaymentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EziPaymentRowDeleting(Me, New EziPaymentRowChangeEvent(CType(e.Row,EziPaymentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveEziPaymentRow(ByVal row As EziPaymentRow)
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
            attribute2.FixedValue = "EziPaymentDataTable"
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
    
End Class
