Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class EntitlementAdjustmentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of EntitlementAdjustmentsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FaCSIAAttendanceIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaCSIAAttendanceId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ServiceProviderCPOFRReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceProviderCPOFRReference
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
        Public ReadOnly Property ReasonForAdjustmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReasonForAdjustment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AdjustmentIncurredDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustmentIncurredDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AmountNotPassedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmountNotPassedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBAdjustmentAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBAdjustmentAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCRAdjustmentAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCRAdjustmentAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CPOFRStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPOFRStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CPOFRCLKInterfaceStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPOFRCLKInterfaceStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CPOFRCCBAdjustmentPaymentStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPOFRCCBAdjustmentPaymentStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CPOFRCCRAdjustmentPaymentStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPOFRCCRAdjustmentPaymentStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CreateAuthorisedPersonFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateAuthorisedPersonFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CreateAuthorisedPersonLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateAuthorisedPersonLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CreateAuthorisedIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateAuthorisedID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CancellationRequestResultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancellationRequestResult
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CancelAuthorisedPersonFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelAuthorisedPersonFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CancelAuthorisedPersonLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelAuthorisedPersonLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CancelAuthorisedIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCancelAuthorisedID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReversalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReversalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModifiedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifiedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModifiedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifiedBy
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As EntitlementAdjustmentsRow
            Get
                Return CType(Me.Rows(index),EntitlementAdjustmentsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EntitlementAdjustmentsRowChanging As EntitlementAdjustmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EntitlementAdjustmentsRowChanged As EntitlementAdjustmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EntitlementAdjustmentsRowDeleting As EntitlementAdjustmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EntitlementAdjustmentsRowDeleted As EntitlementAdjustmentsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEntitlementAdjustmentsRow(ByVal row As EntitlementAdjustmentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEntitlementAdjustmentsRow(ByVal ChgDate As Date, ByVal ChgUser As Short, ByVal EntitlementAdjustmentID As String, ByVal TransactionID As String, ByVal CCBApprovalID As String, ByVal FaCSIAEnrolmentId As String, ByVal FaCSIAAttendanceId As String, ByVal ServiceProviderCPOFRReference As String, ByVal WeekEnding As Date, ByVal ReasonForAdjustment As String, ByVal AdjustmentIncurredDate As Date, ByVal AmountNotPassedOn As Decimal, ByVal CCBAdjustmentAmount As Decimal, ByVal CCRAdjustmentAmount As Decimal, ByVal CPOFRStatus As String, ByVal CPOFRCLKInterfaceStatus As String, ByVal CPOFRCCBAdjustmentPaymentStatus As String, ByVal CPOFRCCRAdjustmentPaymentStatus As String, ByVal CreateAuthorisedPersonFirstName As String, ByVal CreateAuthorisedPersonLastName As String, ByVal CreateAuthorisedID As String, ByVal CancellationRequestResult As String, ByVal CancelAuthorisedPersonFirstName As String, ByVal CancelAuthorisedPersonLastName As String, ByVal CancelAuthorisedID As String, ByVal ReversalID As String, ByVal ModifiedOn As Date, ByVal ModifiedBy As String) As EntitlementAdjustmentsRow
            Dim rowEntitlementAdjustmentsRow As EntitlementAdjustmentsRow = CType(Me.NewRow,EntitlementAdjustmentsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, EntitlementAdjustmentID, TransactionID, CCBApprovalID, FaCSIAEnrolmentId, FaCSIAAttendanceId, ServiceProviderCPOFRReference, WeekEnding, ReasonForAdjustment, AdjustmentIncurredDate, AmountNotPassedOn, CCBAdjustmentAmount, CCRAdjustmentAmount, CPOFRStatus, CPOFRCLKInterfaceStatus, CPOFRCCBAdjustmentPaymentStatus, CPOFRCCRAdjustmentPaymentStatus, CreateAuthorisedPersonFirstName, CreateAuthorisedPersonLastName, CreateAuthorisedID, CancellationRequestResult, CancelAuthorisedPersonFirstName, CancelAuthorisedPersonLastName, CancelAuthorisedID, ReversalID, ModifiedOn, ModifiedBy}
            rowEntitlementAdjustmentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEntitlementAdjustmentsRow)
            Return rowEntitlementAdjustmentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As EntitlementAdjustmentsRow
            Return CType(Me.Rows.Find(New Object() {ID}),EntitlementAdjustmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public  Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EntitlementAdjustmentsDataTable = CType(MyBase.Clone,EntitlementAdjustmentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected  Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EntitlementAdjustmentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnEntitlementAdjustmentID = MyBase.Columns("EntitlementAdjustmentID")
            Me.columnTransactionID = MyBase.Columns("TransactionID")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnFaCSIAEnrolmentId = MyBase.Columns("FaCSIAEnrolmentId")
            Me.columnFaCSIAAttendanceId = MyBase.Columns("FaCSIAAttendanceId")
            Me.columnServiceProviderCPOFRReference = MyBase.Columns("ServiceProviderCPOFRReference")
            Me.columnWeekEnding = MyBase.Columns("WeekEnding")
            Me.columnReasonForAdjustment = MyBase.Columns("ReasonForAdjustment")
            Me.columnAdjustmentIncurredDate = MyBase.Columns("AdjustmentIncurredDate")
            Me.columnAmountNotPassedOn = MyBase.Columns("AmountNotPassedOn")
            Me.columnCCBAdjustmentAmount = MyBase.Columns("CCBAdjustmentAmount")
            Me.columnCCRAdjustmentAmount = MyBase.Columns("CCRAdjustmentAmount")
            Me.columnCPOFRStatus = MyBase.Columns("CPOFRStatus")
            Me.columnCPOFRCLKInterfaceStatus = MyBase.Columns("CPOFRCLKInterfaceStatus")
            Me.columnCPOFRCCBAdjustmentPaymentStatus = MyBase.Columns("CPOFRCCBAdjustmentPaymentStatus")
            Me.columnCPOFRCCRAdjustmentPaymentStatus = MyBase.Columns("CPOFRCCRAdjustmentPaymentStatus")
            Me.columnCreateAuthorisedPersonFirstName = MyBase.Columns("CreateAuthorisedPersonFirstName")
            Me.columnCreateAuthorisedPersonLastName = MyBase.Columns("CreateAuthorisedPersonLastName")
            Me.columnCreateAuthorisedID = MyBase.Columns("CreateAuthorisedID")
            Me.columnCancellationRequestResult = MyBase.Columns("CancellationRequestResult")
            Me.columnCancelAuthorisedPersonFirstName = MyBase.Columns("CancelAuthorisedPersonFirstName")
            Me.columnCancelAuthorisedPersonLastName = MyBase.Columns("CancelAuthorisedPersonLastName")
            Me.columnCancelAuthorisedID = MyBase.Columns("CancelAuthorisedID")
            Me.columnReversalID = MyBase.Columns("ReversalID")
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
            Me.columnEntitlementAdjustmentID = New Global.System.Data.DataColumn("EntitlementAdjustmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntitlementAdjustmentID)
            Me.columnTransactionID = New Global.System.Data.DataColumn("TransactionID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionID)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnFaCSIAEnrolmentId = New Global.System.Data.DataColumn("FaCSIAEnrolmentId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaCSIAEnrolmentId)
            Me.columnFaCSIAAttendanceId = New Global.System.Data.DataColumn("FaCSIAAttendanceId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaCSIAAttendanceId)
            Me.columnServiceProviderCPOFRReference = New Global.System.Data.DataColumn("ServiceProviderCPOFRReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceProviderCPOFRReference)
            Me.columnWeekEnding = New Global.System.Data.DataColumn("WeekEnding", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekEnding)
            Me.columnReasonForAdjustment = New Global.System.Data.DataColumn("ReasonForAdjustment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReasonForAdjustment)
            Me.columnAdjustmentIncurredDate = New Global.System.Data.DataColumn("AdjustmentIncurredDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustmentIncurredDate)
            Me.columnAmountNotPassedOn = New Global.System.Data.DataColumn("AmountNotPassedOn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountNotPassedOn)
            Me.columnCCBAdjustmentAmount = New Global.System.Data.DataColumn("CCBAdjustmentAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBAdjustmentAmount)
            Me.columnCCRAdjustmentAmount = New Global.System.Data.DataColumn("CCRAdjustmentAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCRAdjustmentAmount)
            Me.columnCPOFRStatus = New Global.System.Data.DataColumn("CPOFRStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPOFRStatus)
            Me.columnCPOFRCLKInterfaceStatus = New Global.System.Data.DataColumn("CPOFRCLKInterfaceStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPOFRCLKInterfaceStatus)
            Me.columnCPOFRCCBAdjustmentPaymentStatus = New Global.System.Data.DataColumn("CPOFRCCBAdjustmentPaymentStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPOFRCCBAdjustmentPaymentStatus)
            Me.columnCPOFRCCRAdjustmentPaymentStatus = New Global.System.Data.DataColumn("CPOFRCCRAdjustmentPaymentStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPOFRCCRAdjustmentPaymentStatus)
            Me.columnCreateAuthorisedPersonFirstName = New Global.System.Data.DataColumn("CreateAuthorisedPersonFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateAuthorisedPersonFirstName)
            Me.columnCreateAuthorisedPersonLastName = New Global.System.Data.DataColumn("CreateAuthorisedPersonLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateAuthorisedPersonLastName)
            Me.columnCreateAuthorisedID = New Global.System.Data.DataColumn("CreateAuthorisedID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateAuthorisedID)
            Me.columnCancellationRequestResult = New Global.System.Data.DataColumn("CancellationRequestResult", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancellationRequestResult)
            Me.columnCancelAuthorisedPersonFirstName = New Global.System.Data.DataColumn("CancelAuthorisedPersonFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelAuthorisedPersonFirstName)
            Me.columnCancelAuthorisedPersonLastName = New Global.System.Data.DataColumn("CancelAuthorisedPersonLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelAuthorisedPersonLastName)
            Me.columnCancelAuthorisedID = New Global.System.Data.DataColumn("CancelAuthorisedID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCancelAuthorisedID)
            Me.columnReversalID = New Global.System.Data.DataColumn("ReversalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReversalID)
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
            Me.columnEntitlementAdjustmentID.MaxLength = 15
            Me.columnTransactionID.MaxLength = 36
            Me.columnCCBApprovalID.MaxLength = 15
            Me.columnFaCSIAEnrolmentId.MaxLength = 15
            Me.columnFaCSIAAttendanceId.MaxLength = 15
            Me.columnServiceProviderCPOFRReference.MaxLength = 30
            Me.columnReasonForAdjustment.MaxLength = 30
            Me.columnCPOFRStatus.MaxLength = 30
            Me.columnCPOFRCLKInterfaceStatus.MaxLength = 30
            Me.columnCPOFRCCBAdjustmentPaymentStatus.MaxLength = 30
            Me.columnCPOFRCCRAdjustmentPaymentStatus.MaxLength = 30
            Me.columnCreateAuthorisedPersonFirstName.MaxLength = 50
            Me.columnCreateAuthorisedPersonLastName.MaxLength = 50
            Me.columnCreateAuthorisedID.MaxLength = 30
            Me.columnCancellationRequestResult.MaxLength = 30
            Me.columnCancelAuthorisedPersonFirstName.MaxLength = 50
            Me.columnCancelAuthorisedPersonLastName.MaxLength = 50
            Me.columnCancelAuthorisedID.MaxLength = 30
            Me.columnReversalID.MaxLength = 15
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEntitlementAdjustmentsRow() As EntitlementAdjustmentsRow
            Return CType(Me.NewRow,EntitlementAdjustmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected  Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EntitlementAdjustmentsRow(builder)
        End Function
        
    End Class
    
End Class
