Option Strict Off
Option Explicit On

Partial Public Class dsCCMSPayments
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCMSPaymentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSPaymentsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnTypeOfError As Global.System.Data.DataColumn
        
        Private columnTransactionID As Global.System.Data.DataColumn
        
        Private columnReturnCode As Global.System.Data.DataColumn
        
        Private columnReturnError As Global.System.Data.DataColumn
        
        Private columnReturnMessage As Global.System.Data.DataColumn
        
        Private columnLastPage As Global.System.Data.DataColumn
        
        Private columnPaymentLineItemID As Global.System.Data.DataColumn
        
        Private columnClearingNumber As Global.System.Data.DataColumn
        
        Private columnPayeeID As Global.System.Data.DataColumn
        
        Private columnCCBApprovalId As Global.System.Data.DataColumn
        
        Private columnDatePaid As Global.System.Data.DataColumn
        
        Private columnFinancialYear As Global.System.Data.DataColumn
        
        Private columnInvoiceNumber As Global.System.Data.DataColumn
        
        Private columnOrganisationInvoiceNumber As Global.System.Data.DataColumn
        
        Private columnPaymentType As Global.System.Data.DataColumn
        
        Private columnRemittanceDescription As Global.System.Data.DataColumn
        
        Private columnProcessingDate As Global.System.Data.DataColumn
        
        Private columnGSTExclusiveAmount As Global.System.Data.DataColumn
        
        Private columnPaymentOrRefund As Global.System.Data.DataColumn
        
        Private columnOffsetIndicator As Global.System.Data.DataColumn
        
        Private columnEnrolmentID As Global.System.Data.DataColumn
        
        Private columnAttendanceID As Global.System.Data.DataColumn
        
        Private columnChildFullName As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnFamilyID As Global.System.Data.DataColumn
        
        Private columnWeekEnding As Global.System.Data.DataColumn
        
        Private columnPaymentAmt As Global.System.Data.DataColumn
        
        Private columnRefundAmt As Global.System.Data.DataColumn
        
        Private columnWeekNumber As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSPaymentsRowChanged As CCMSPaymentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSPaymentsRowDeleting As CCMSPaymentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSPaymentsRowDeleted As CCMSPaymentsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCCMSPaymentsRow(ByVal row As CCMSPaymentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCCMSPaymentsRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Integer,  _
                    ByVal TypeOfError As String,  _
                    ByVal TransactionID As String,  _
                    ByVal ReturnCode As Short,  _
                    ByVal ReturnError As String,  _
                    ByVal ReturnMessage As String,  _
                    ByVal LastPage As String,  _
                    ByVal PaymentLineItemID As String,  _
                    ByVal ClearingNumber As String,  _
                    ByVal PayeeID As String,  _
                    ByVal CCBApprovalId As String,  _
                    ByVal DatePaid As Date,  _
                    ByVal FinancialYear As String,  _
                    ByVal InvoiceNumber As String,  _
                    ByVal OrganisationInvoiceNumber As String,  _
                    ByVal PaymentType As String,  _
                    ByVal RemittanceDescription As String,  _
                    ByVal ProcessingDate As Date,  _
                    ByVal GSTExclusiveAmount As Decimal,  _
                    ByVal PaymentOrRefund As String,  _
                    ByVal OffsetIndicator As String,  _
                    ByVal EnrolmentID As String,  _
                    ByVal AttendanceID As String,  _
                    ByVal ChildFullName As String,  _
                    ByVal ChildID As Integer,  _
                    ByVal FamilyID As Integer,  _
                    ByVal WeekEnding As Date,  _
                    ByVal PaymentAmt As Decimal,  _
                    ByVal RefundAmt As Decimal,  _
                    ByVal WeekNumber As String) As CCMSPaymentsRow
            Dim rowCCMSPaymentsRow As CCMSPaymentsRow = CType(Me.NewRow,CCMSPaymentsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, TypeOfError, TransactionID, ReturnCode, ReturnError, ReturnMessage, LastPage, PaymentLineItemID, ClearingNumber, PayeeID, CCBApprovalId, DatePaid, FinancialYear, InvoiceNumber, OrganisationInvoiceNumber, PaymentType, RemittanceDescription, ProcessingDate, GSTExclusiveAmount, PaymentOrRefund, OffsetIndicator, EnrolmentID, AttendanceID, ChildFullName, ChildID, FamilyID, WeekEnding, PaymentAmt, RefundAmt, WeekNumber}
            rowCCMSPaymentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCMSPaymentsRow)
            Return rowCCMSPaymentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CCMSPaymentsRow
            Return CType(Me.Rows.Find(New Object() {ID}),CCMSPaymentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CCMSPaymentsDataTable = CType(MyBase.Clone,CCMSPaymentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CCMSPaymentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnTypeOfError = MyBase.Columns("TypeOfError")
            Me.columnTransactionID = MyBase.Columns("TransactionID")
            Me.columnReturnCode = MyBase.Columns("ReturnCode")
            Me.columnReturnError = MyBase.Columns("ReturnError")
            Me.columnReturnMessage = MyBase.Columns("ReturnMessage")
            Me.columnLastPage = MyBase.Columns("LastPage")
            Me.columnPaymentLineItemID = MyBase.Columns("PaymentLineItemID")
            Me.columnClearingNumber = MyBase.Columns("ClearingNumber")
            Me.columnPayeeID = MyBase.Columns("PayeeID")
            Me.columnCCBApprovalId = MyBase.Columns("CCBApprovalId")
            Me.columnDatePaid = MyBase.Columns("DatePaid")
            Me.columnFinancialYear = MyBase.Columns("FinancialYear")
            Me.columnInvoiceNumber = MyBase.Columns("InvoiceNumber")
            Me.columnOrganisationInvoiceNumber = MyBase.Columns("OrganisationInvoiceNumber")
            Me.columnPaymentType = MyBase.Columns("PaymentType")
            Me.columnRemittanceDescription = MyBase.Columns("RemittanceDescription")
            Me.columnProcessingDate = MyBase.Columns("ProcessingDate")
            Me.columnGSTExclusiveAmount = MyBase.Columns("GSTExclusiveAmount")
            Me.columnPaymentOrRefund = MyBase.Columns("PaymentOrRefund")
            Me.columnOffsetIndicator = MyBase.Columns("OffsetIndicator")
            Me.columnEnrolmentID = MyBase.Columns("EnrolmentID")
            Me.columnAttendanceID = MyBase.Columns("AttendanceID")
            Me.columnChildFullName = MyBase.Columns("ChildFullName")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnFamilyID = MyBase.Columns("FamilyID")
            Me.columnWeekEnding = MyBase.Columns("WeekEnding")
            Me.columnPaymentAmt = MyBase.Columns("PaymentAmt")
            Me.columnRefundAmt = MyBase.Columns("RefundAmt")
            Me.columnWeekNumber = MyBase.Columns("WeekNumber")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnTypeOfError = New Global.System.Data.DataColumn("TypeOfError", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeOfError)
            Me.columnTransactionID = New Global.System.Data.DataColumn("TransactionID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionID)
            Me.columnReturnCode = New Global.System.Data.DataColumn("ReturnCode", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnCode)
            Me.columnReturnError = New Global.System.Data.DataColumn("ReturnError", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnError)
            Me.columnReturnMessage = New Global.System.Data.DataColumn("ReturnMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnMessage)
            Me.columnLastPage = New Global.System.Data.DataColumn("LastPage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastPage)
            Me.columnPaymentLineItemID = New Global.System.Data.DataColumn("PaymentLineItemID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentLineItemID)
            Me.columnClearingNumber = New Global.System.Data.DataColumn("ClearingNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClearingNumber)
            Me.columnPayeeID = New Global.System.Data.DataColumn("PayeeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayeeID)
            Me.columnCCBApprovalId = New Global.System.Data.DataColumn("CCBApprovalId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalId)
            Me.columnDatePaid = New Global.System.Data.DataColumn("DatePaid", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePaid)
            Me.columnFinancialYear = New Global.System.Data.DataColumn("FinancialYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialYear)
            Me.columnInvoiceNumber = New Global.System.Data.DataColumn("InvoiceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceNumber)
            Me.columnOrganisationInvoiceNumber = New Global.System.Data.DataColumn("OrganisationInvoiceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrganisationInvoiceNumber)
            Me.columnPaymentType = New Global.System.Data.DataColumn("PaymentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentType)
            Me.columnRemittanceDescription = New Global.System.Data.DataColumn("RemittanceDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemittanceDescription)
            Me.columnProcessingDate = New Global.System.Data.DataColumn("ProcessingDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessingDate)
            Me.columnGSTExclusiveAmount = New Global.System.Data.DataColumn("GSTExclusiveAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTExclusiveAmount)
            Me.columnPaymentOrRefund = New Global.System.Data.DataColumn("PaymentOrRefund", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentOrRefund)
            Me.columnOffsetIndicator = New Global.System.Data.DataColumn("OffsetIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOffsetIndicator)
            Me.columnEnrolmentID = New Global.System.Data.DataColumn("EnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentID)
            Me.columnAttendanceID = New Global.System.Data.DataColumn("AttendanceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceID)
            Me.columnChildFullName = New Global.System.Data.DataColumn("ChildFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildFullName)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnFamilyID = New Global.System.Data.DataColumn("FamilyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyID)
            Me.columnWeekEnding = New Global.System.Data.DataColumn("WeekEnding", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekEnding)
            Me.columnPaymentAmt = New Global.System.Data.DataColumn("PaymentAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentAmt)
            Me.columnRefundAmt = New Global.System.Data.DataColumn("RefundAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefundAmt)
            Me.columnWeekNumber = New Global.System.Data.DataColumn("WeekNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekNumber)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnTypeOfError.MaxLength = 30
            Me.columnTransactionID.MaxLength = 36
            Me.columnReturnError.MaxLength = 75
            Me.columnReturnMessage.MaxLength = 250
            Me.columnLastPage.MaxLength = 30
            Me.columnPaymentLineItemID.MaxLength = 15
            Me.columnClearingNumber.MaxLength = 30
            Me.columnPayeeID.MaxLength = 15
            Me.columnCCBApprovalId.MaxLength = 15
            Me.columnFinancialYear.MaxLength = 10
            Me.columnInvoiceNumber.MaxLength = 50
            Me.columnOrganisationInvoiceNumber.MaxLength = 50
            Me.columnPaymentType.MaxLength = 30
            Me.columnRemittanceDescription.MaxLength = 250
            Me.columnPaymentOrRefund.MaxLength = 15
            Me.columnOffsetIndicator.MaxLength = 1
            Me.columnEnrolmentID.MaxLength = 15
            Me.columnAttendanceID.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCCMSPaymentsRow() As CCMSPaymentsRow
            Return CType(Me.NewRow,CCMSPaymentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCMSPaymentsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCMSPaymentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CCMSPaymentsRowChangedEvent) Is Nothing) Then
                RaiseEvent CCMSPaymentsRowChanged(Me, New CCMSPaymentsRowChangeEvent(CType(e.Row,CCMSPaymentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CCMSPaymentsRowChangingEvent) Is Nothing) Then
                RaiseEvent CCMSPaymentsRowChanging(Me, New CCMSPaymentsRowChangeEvent(CType(e.Row,CCMSPaymentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CCMSPaymentsRowDeletedEvent) Is Nothing) Then
                RaiseEvent CCMSPaymentsRowDeleted(Me, New CCMSPaymentsRowChangeEvent(CType(e.Row,CCMSPaymentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CCMSPaymentsRowDeletingEvent) Is Nothing) Then
                RaiseEvent CCMSPaymentsRowDeleting(Me, New CCMSPaymentsRowChangeEvent(CType(e.Row,CCMSPaymentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCCMSPaymentsRow(ByVal row As CCMSPaymentsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsCCMSPayments = New dsCCMSPayments()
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
            attribute2.FixedValue = "CCMSPaymentsDataTable"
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
    Partial Public Class CCMSPayments1DataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSPayments1Row)
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnTypeOfError As Global.System.Data.DataColumn
        
        Private columnTransactionID As Global.System.Data.DataColumn
        
        Private columnReturnCode As Global.System.Data.DataColumn
        
        Private columnReturnError As Global.System.Data.DataColumn
        
        Private columnReturnMessage As Global.System.Data.DataColumn
        
        Private columnLastPage As Global.System.Data.DataColumn
        
        Private columnPaymentLineItemID As Global.System.Data.DataColumn
        
        Private columnClearingNumber As Global.System.Data.DataColumn
        
        Private columnPayeeID As Global.System.Data.DataColumn
        
        Private columnCCBApprovalId As Global.System.Data.DataColumn
        
        Private columnDatePaid As Global.System.Data.DataColumn
        
        Private columnFinancialYear As Global.System.Data.DataColumn
        
        Private columnInvoiceNumber As Global.System.Data.DataColumn
        
        Private columnOrganisationInvoiceNumber As Global.System.Data.DataColumn
        
        Private columnPaymentType As Global.System.Data.DataColumn
        
        Private columnRemittanceDescription As Global.System.Data.DataColumn
        
        Private columnProcessingDate As Global.System.Data.DataColumn
        
        Private columnGSTExclusiveAmount As Global.System.Data.DataColumn
        
        Private columnPaymentOrRefund As Global.System.Data.DataColumn
        
        Private columnOffsetIndicator As Global.System.Data.DataColumn
        
        Private columnEnrolmentID As Global.System.Data.DataColumn
        
        Private columnAttendanceID As Global.System.Data.DataColumn
        
        Private columnChildFullName As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnFamilyID As Global.System.Data.DataColumn
        
        Private columnWeekEnding As Global.System.Data.DataColumn
        
        Private columnPaymentAmt As Global.System.Data.DataColumn
        
        Private columnRefundAmt As Global.System.Data.DataColumn
        
        Private columnWeekNumber As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CCMSPayments1"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChgDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChgDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChgUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChgUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TypeOfErrorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeOfError
            End Get
        End Property
        
    End Class
    
End Class
