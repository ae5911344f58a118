Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsFamilyStatements
    Inherits Global.System.Data.DataSet
    
    Private tabledtCentreDetails As dtCentreDetailsDataTable
    
    Private tabledtTransactionDetails As dtTransactionDetailsDataTable
    
    Private tabledtTransactionSummaryCCSAudit As dtTransactionSummaryCCSAuditDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtCentreDetails() As dtCentreDetailsDataTable
        Get
            Return Me.tabledtCentreDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtTransactionDetails() As dtTransactionDetailsDataTable
        Get
            Return Me.tabledtTransactionDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtTransactionSummaryCCSAudit() As dtTransactionSummaryCCSAuditDataTable
        Get
            Return Me.tabledtTransactionSummaryCCSAudit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsFamilyStatements = CType(MyBase.Clone,dsFamilyStatements)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabledtCentreDetails = CType(MyBase.Tables("dtCentreDetails"),dtCentreDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtCentreDetails) Is Nothing) Then
                Me.tabledtCentreDetails.InitVars
            End If
        End If
        Me.tabledtTransactionDetails = CType(MyBase.Tables("dtTransactionDetails"),dtTransactionDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtTransactionDetails) Is Nothing) Then
                Me.tabledtTransactionDetails.InitVars
            End If
        End If
        Me.tabledtTransactionSummaryCCSAudit = CType(MyBase.Tables("dtTransactionSummaryCCSAudit"),dtTransactionSummaryCCSAuditDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtTransactionSummaryCCSAudit) Is Nothing) Then
                Me.tabledtTransactionSummaryCCSAudit.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsFamilyStatements"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsFamilyStatements.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledtCentreDetails = New dtCentreDetailsDataTable()
        MyBase.Tables.Add(Me.tabledtCentreDetails)
        Me.tabledtTransactionDetails = New dtTransactionDetailsDataTable()
        MyBase.Tables.Add(Me.tabledtTransactionDetails)
        Me.tabledtTransactionSummaryCCSAudit = New dtTransactionSummaryCCSAuditDataTable()
        MyBase.Tables.Add(Me.tabledtTransactionSummaryCCSAudit)
        'The weekly rows of the summary statement (CCSStatementMakerSummary).
        Dim summary = MyBase.Tables.Add("dtTransactionSummary")
        For Each column In {"GuardiansName", "GuardiansAddress1", "GuardiansAddress2", "BPayReferenceNumber", "ChildsName", "ChildsAbsences", "ChildsBond",
                            "WeekEnding", "Hours", "Fees", "FeeRelief", "ThirdPartyAmount", "Surcharges", "AmountDue", "AmountPaid", "StateFundingAmount", "Receipt", "RunningBalance"}
            summary.Columns.Add(column, GetType(String))
        Next
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtCentreDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCentreDetailsRow)
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnCentreABN As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnCentrePhoneFaxDetails As Global.System.Data.DataColumn
        
        Private columnCentreServiceID As Global.System.Data.DataColumn
        
        Private columnSignatoryName As Global.System.Data.DataColumn
        
        Private columnSignatoryPosition As Global.System.Data.DataColumn
        
        Private columnStatementMessage As Global.System.Data.DataColumn
        
        Private columnBPayBillerCode As Global.System.Data.DataColumn
        
        Private columnBPayCustomerPrefix As Global.System.Data.DataColumn
        
        Private columnDigitalSignature As Global.System.Data.DataColumn
        
        Private columnDigitalLogo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtCentreDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtCentreDetailsDataTable = CType(MyBase.Clone,dtCentreDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtCentreDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnCentreABN = MyBase.Columns("CentreABN")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnCentrePhoneFaxDetails = MyBase.Columns("CentrePhoneFaxDetails")
            Me.columnCentreServiceID = MyBase.Columns("CentreServiceID")
            Me.columnSignatoryName = MyBase.Columns("SignatoryName")
            Me.columnSignatoryPosition = MyBase.Columns("SignatoryPosition")
            Me.columnStatementMessage = MyBase.Columns("StatementMessage")
            Me.columnBPayBillerCode = MyBase.Columns("BPayBillerCode")
            Me.columnBPayCustomerPrefix = MyBase.Columns("BPayCustomerPrefix")
            Me.columnDigitalSignature = MyBase.Columns("DigitalSignature")
            Me.columnDigitalLogo = MyBase.Columns("DigitalLogo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnCentreABN = New Global.System.Data.DataColumn("CentreABN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreABN)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnCentrePhoneFaxDetails = New Global.System.Data.DataColumn("CentrePhoneFaxDetails", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentrePhoneFaxDetails)
            Me.columnCentreServiceID = New Global.System.Data.DataColumn("CentreServiceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreServiceID)
            Me.columnSignatoryName = New Global.System.Data.DataColumn("SignatoryName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignatoryName)
            Me.columnSignatoryPosition = New Global.System.Data.DataColumn("SignatoryPosition", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSignatoryPosition)
            Me.columnStatementMessage = New Global.System.Data.DataColumn("StatementMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatementMessage)
            Me.columnBPayBillerCode = New Global.System.Data.DataColumn("BPayBillerCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayBillerCode)
            Me.columnBPayCustomerPrefix = New Global.System.Data.DataColumn("BPayCustomerPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayCustomerPrefix)
            Me.columnDigitalSignature = New Global.System.Data.DataColumn("DigitalSignature", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDigitalSignature)
            Me.columnDigitalLogo = New Global.System.Data.DataColumn("DigitalLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDigitalLogo)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtCentreDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtCentreDetailsRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtCentreDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtCentreDetails As dtCentreDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtCentreDetails = CType(Me.Table,dtCentreDetailsDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtTransactionDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtTransactionDetailsRow)
        
        Private columnTransDate As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnAbsent As Global.System.Data.DataColumn
        
        Private columnHours As Global.System.Data.DataColumn
        
        Private columnFees As Global.System.Data.DataColumn
        
        Private columnPayments As Global.System.Data.DataColumn
        
        Private columnFeeRelief As Global.System.Data.DataColumn
        
        Private columnBalance As Global.System.Data.DataColumn
        
        Private columnFamilyBalance As Global.System.Data.DataColumn
        
        Private columnInvoiceTo As Global.System.Data.DataColumn
        
        Private columnGuardiansAddress1 As Global.System.Data.DataColumn
        
        Private columnGuardiansAddress2 As Global.System.Data.DataColumn
        
        Private columnChildsBond As Global.System.Data.DataColumn
        
        Private columnChildsAbsences As Global.System.Data.DataColumn
        
        Private columnChildsName As Global.System.Data.DataColumn
        
        Private columnBPayReferenceNumber As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtTransactionDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtTransactionDetailsDataTable = CType(MyBase.Clone,dtTransactionDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtTransactionDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTransDate = MyBase.Columns("TransDate")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnAbsent = MyBase.Columns("Absent")
            Me.columnHours = MyBase.Columns("Hours")
            Me.columnFees = MyBase.Columns("Fees")
            Me.columnPayments = MyBase.Columns("Payments")
            Me.columnFeeRelief = MyBase.Columns("FeeRelief")
            Me.columnBalance = MyBase.Columns("Balance")
            Me.columnFamilyBalance = MyBase.Columns("FamilyBalance")
            Me.columnInvoiceTo = MyBase.Columns("InvoiceTo")
            Me.columnGuardiansAddress1 = MyBase.Columns("GuardiansAddress1")
            Me.columnGuardiansAddress2 = MyBase.Columns("GuardiansAddress2")
            Me.columnChildsBond = MyBase.Columns("ChildsBond")
            Me.columnChildsAbsences = MyBase.Columns("ChildsAbsences")
            Me.columnChildsName = MyBase.Columns("ChildsName")
            Me.columnBPayReferenceNumber = MyBase.Columns("BPayReferenceNumber")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTransDate = New Global.System.Data.DataColumn("TransDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransDate)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnAbsent = New Global.System.Data.DataColumn("Absent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbsent)
            Me.columnHours = New Global.System.Data.DataColumn("Hours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHours)
            Me.columnFees = New Global.System.Data.DataColumn("Fees", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFees)
            Me.columnPayments = New Global.System.Data.DataColumn("Payments", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayments)
            Me.columnFeeRelief = New Global.System.Data.DataColumn("FeeRelief", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeRelief)
            Me.columnBalance = New Global.System.Data.DataColumn("Balance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
            Me.columnFamilyBalance = New Global.System.Data.DataColumn("FamilyBalance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyBalance)
            Me.columnInvoiceTo = New Global.System.Data.DataColumn("InvoiceTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceTo)
            Me.columnGuardiansAddress1 = New Global.System.Data.DataColumn("GuardiansAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansAddress1)
            Me.columnGuardiansAddress2 = New Global.System.Data.DataColumn("GuardiansAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansAddress2)
            Me.columnChildsBond = New Global.System.Data.DataColumn("ChildsBond", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsBond)
            Me.columnChildsAbsences = New Global.System.Data.DataColumn("ChildsAbsences", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsAbsences)
            Me.columnChildsName = New Global.System.Data.DataColumn("ChildsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsName)
            Me.columnBPayReferenceNumber = New Global.System.Data.DataColumn("BPayReferenceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayReferenceNumber)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtTransactionDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtTransactionDetailsRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtTransactionDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtTransactionDetails As dtTransactionDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtTransactionDetails = CType(Me.Table,dtTransactionDetailsDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtTransactionSummaryCCSAuditDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtTransactionSummaryCCSAuditRow)
        
        Private columnGuardiansName As Global.System.Data.DataColumn
        
        Private columnChildsName As Global.System.Data.DataColumn
        
        Private columnWeekEnding As Global.System.Data.DataColumn
        
        Private columnHours As Global.System.Data.DataColumn
        
        Private columnFees As Global.System.Data.DataColumn
        
        Private columnFeeRelief As Global.System.Data.DataColumn
        
        Private columnThirdPartyAmount As Global.System.Data.DataColumn
        
        Private columnSurcharges As Global.System.Data.DataColumn
        
        Private columnAmountDue As Global.System.Data.DataColumn
        
        Private columnAmountPaid As Global.System.Data.DataColumn
        
        Private columnStateFunding As Global.System.Data.DataColumn
        
        Private columnReceipt As Global.System.Data.DataColumn
        
        Private columnRunningBalance As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtTransactionSummaryCCSAudit"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtTransactionSummaryCCSAuditDataTable = CType(MyBase.Clone,dtTransactionSummaryCCSAuditDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtTransactionSummaryCCSAuditDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnGuardiansName = MyBase.Columns("GuardiansName")
            Me.columnChildsName = MyBase.Columns("ChildsName")
            Me.columnWeekEnding = MyBase.Columns("WeekEnding")
            Me.columnHours = MyBase.Columns("Hours")
            Me.columnFees = MyBase.Columns("Fees")
            Me.columnFeeRelief = MyBase.Columns("FeeRelief")
            Me.columnThirdPartyAmount = MyBase.Columns("ThirdPartyAmount")
            Me.columnSurcharges = MyBase.Columns("Surcharges")
            Me.columnAmountDue = MyBase.Columns("AmountDue")
            Me.columnAmountPaid = MyBase.Columns("AmountPaid")
            Me.columnStateFunding = MyBase.Columns("StateFunding")
            Me.columnReceipt = MyBase.Columns("Receipt")
            Me.columnRunningBalance = MyBase.Columns("RunningBalance")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnGuardiansName = New Global.System.Data.DataColumn("GuardiansName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansName)
            Me.columnChildsName = New Global.System.Data.DataColumn("ChildsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsName)
            Me.columnWeekEnding = New Global.System.Data.DataColumn("WeekEnding", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekEnding)
            Me.columnHours = New Global.System.Data.DataColumn("Hours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHours)
            Me.columnFees = New Global.System.Data.DataColumn("Fees", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFees)
            Me.columnFeeRelief = New Global.System.Data.DataColumn("FeeRelief", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeRelief)
            Me.columnThirdPartyAmount = New Global.System.Data.DataColumn("ThirdPartyAmount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThirdPartyAmount)
            Me.columnSurcharges = New Global.System.Data.DataColumn("Surcharges", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurcharges)
            Me.columnAmountDue = New Global.System.Data.DataColumn("AmountDue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountDue)
            Me.columnAmountPaid = New Global.System.Data.DataColumn("AmountPaid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountPaid)
            Me.columnStateFunding = New Global.System.Data.DataColumn("StateFunding", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateFunding)
            Me.columnReceipt = New Global.System.Data.DataColumn("Receipt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceipt)
            Me.columnRunningBalance = New Global.System.Data.DataColumn("RunningBalance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRunningBalance)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtTransactionSummaryCCSAuditRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtTransactionSummaryCCSAuditRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtTransactionSummaryCCSAuditRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtTransactionSummaryCCSAudit As dtTransactionSummaryCCSAuditDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtTransactionSummaryCCSAudit = CType(Me.Table,dtTransactionSummaryCCSAuditDataTable)
        End Sub
        
    End Class
End Class
