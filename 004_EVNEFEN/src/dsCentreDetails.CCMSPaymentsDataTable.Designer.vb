Partial Public Class dsCentreDetails
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCMSPaymentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSPaymentsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaymentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GSTExclusiveAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTExclusiveAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaymentOrRefundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentOrRefund
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EnrolmentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnrolmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AttendanceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendanceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WeekEndingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeekEnding
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildFullNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildFullName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TransactionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransactionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReturnCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReturnErrorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnError
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReturnMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastPageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastPage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaymentLineItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentLineItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClearingNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClearingNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PayeeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayeeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FinancialYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinancialYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InvoiceNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiceNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OrganisationInvoiceNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrganisationInvoiceNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RemittanceDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemittanceDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProcessingDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcessingDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OffsetIndicatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOffsetIndicator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CCMSPaymentsRow
            Get
                Return CType(Me.Rows(index),CCMSPaymentsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCCMSPaymentsRow(ByVal row As CCMSPaymentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCCMSPaymentsRow( _
                    ByVal CCBApprovalId As String,  _
                    ByVal DatePaid As Date,  _
                    ByVal PaymentType As String,  _
                    ByVal GSTExclusiveAmount As Decimal,  _
                    ByVal PaymentOrRefund As String,  _
                    ByVal EnrolmentID As String,  _
                    ByVal AttendanceID As String,  _
                    ByVal WeekEnding As Date,  _
                    ByVal ChildFullName As String,  _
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
                    ByVal FinancialYear As String,  _
                    ByVal InvoiceNumber As String,  _
                    ByVal OrganisationInvoiceNumber As String,  _
                    ByVal RemittanceDescription As String,  _
                    ByVal ProcessingDate As Date,  _
                    ByVal OffsetIndicator As String) As CCMSPaymentsRow
            Dim rowCCMSPaymentsRow As CCMSPaymentsRow = CType(Me.NewRow,CCMSPaymentsRow)
            Dim columnValuesArray() As Object = New Object() {CCBApprovalId, DatePaid, PaymentType, GSTExclusiveAmount, PaymentOrRefund, EnrolmentID, AttendanceID, WeekEnding, ChildFullName, Nothing, ChgDate, ChgUser, TypeOfError, TransactionID, ReturnCode, ReturnError, ReturnMessage, LastPage, PaymentLineItemID, ClearingNumber, PayeeID, FinancialYear, InvoiceNumber, OrganisationInvoiceNumber, RemittanceDescription, ProcessingDate, OffsetIndicator, Nothing}
            rowCCMSPaymentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCMSPaymentsRow)
            Return rowCCMSPaymentsRow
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
            Me.columnCCBApprovalId = MyBase.Columns("CCBApprovalId")
            Me.columnDatePaid = MyBase.Columns("DatePaid")
            Me.columnPaymentType = MyBase.Columns("PaymentType")
            Me.columnGSTExclusiveAmount = MyBase.Columns("GSTExclusiveAmount")
            Me.columnPaymentOrRefund = MyBase.Columns("PaymentOrRefund")
            Me.columnEnrolmentID = MyBase.Columns("EnrolmentID")
            Me.columnAttendanceID = MyBase.Columns("AttendanceID")
            Me.columnWeekEnding = MyBase.Columns("WeekEnding")
            Me.columnChildFullName = MyBase.Columns("ChildFullName")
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
            Me.columnFinancialYear = MyBase.Columns("FinancialYear")
            Me.columnInvoiceNumber = MyBase.Columns("InvoiceNumber")
            Me.columnOrganisationInvoiceNumber = MyBase.Columns("OrganisationInvoiceNumber")
            Me.columnRemittanceDescription = MyBase.Columns("RemittanceDescription")
            Me.columnProcessingDate = MyBase.Columns("ProcessingDate")
            Me.columnOffsetIndicator = MyBase.Columns("OffsetIndicator")
            Me.columnChildID = MyBase.Columns("ChildID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCCBApprovalId = New Global.System.Data.DataColumn("CCBApprovalId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalId)
            Me.columnDatePaid = New Global.System.Data.DataColumn("DatePaid", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePaid)
            Me.columnPaymentType = New Global.System.Data.DataColumn("PaymentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentType)
            Me.columnGSTExclusiveAmount = New Global.System.Data.DataColumn("GSTExclusiveAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTExclusiveAmount)
            Me.columnPaymentOrRefund = New Global.System.Data.DataColumn("PaymentOrRefund", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentOrRefund)
            Me.columnEnrolmentID = New Global.System.Data.DataColumn("EnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentID)
            Me.columnAttendanceID = New Global.System.Data.DataColumn("AttendanceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceID)
            Me.columnWeekEnding = New Global.System.Data.DataColumn("WeekEnding", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekEnding)
            Me.columnChildFullName = New Global.System.Data.DataColumn("ChildFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildFullName)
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
            Me.columnFinancialYear = New Global.System.Data.DataColumn("FinancialYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinancialYear)
            Me.columnInvoiceNumber = New Global.System.Data.DataColumn("InvoiceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceNumber)
            Me.columnOrganisationInvoiceNumber = New Global.System.Data.DataColumn("OrganisationInvoiceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrganisationInvoiceNumber)
            Me.columnRemittanceDescription = New Global.System.Data.DataColumn("RemittanceDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemittanceDescription)
            Me.columnProcessingDate = New Global.System.Data.DataColumn("ProcessingDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessingDate)
            Me.columnOffsetIndicator = New Global.System.Data.DataColumn("OffsetIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOffsetIndicator)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnCCBApprovalId.MaxLength = 15
            Me.columnPaymentType.MaxLength = 30
            Me.columnPaymentOrRefund.MaxLength = 15
            Me.columnEnrolmentID.MaxLength = 15
            Me.columnAttendanceID.MaxLength = 15
            Me.columnChildFullName.ReadOnly = true
            Me.columnChildFullName.MaxLength = 255
            Me.columnID.AutoIncrement = true
            Me.columnTypeOfError.MaxLength = 30
            Me.columnTransactionID.MaxLength = 36
            Me.columnReturnError.MaxLength = 75
            Me.columnReturnMessage.MaxLength = 250
            Me.columnLastPage.MaxLength = 30
            Me.columnPaymentLineItemID.MaxLength = 15
            Me.columnClearingNumber.MaxLength = 30
            Me.columnPayeeID.MaxLength = 15
            Me.columnFinancialYear.MaxLength = 10
            Me.columnInvoiceNumber.MaxLength = 50
            Me.columnOrganisationInvoiceNumber.MaxLength = 50
            Me.columnRemittanceDescription.MaxLength = 250
            Me.columnOffsetIndicator.MaxLength = 1
            Me.columnChildID.AutoIncrement = true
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
        
    End Class
    
End Class
