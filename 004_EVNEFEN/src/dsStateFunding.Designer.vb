Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsStateFunding
    Inherits Global.System.Data.DataSet
    
    Private tabledtEnrolmentsAndSessions As dtEnrolmentsAndSessionsDataTable
    
    Private tabledtQFunding As dtQFundingDataTable
    
    Private tabledtAcquittalResults As dtAcquittalResultsDataTable
    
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
    Public ReadOnly Property dtEnrolmentsAndSessions() As dtEnrolmentsAndSessionsDataTable
        Get
            Return Me.tabledtEnrolmentsAndSessions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtQFunding() As dtQFundingDataTable
        Get
            Return Me.tabledtQFunding
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtAcquittalResults() As dtAcquittalResultsDataTable
        Get
            Return Me.tabledtAcquittalResults
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsStateFunding = CType(MyBase.Clone,dsStateFunding)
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
        Me.tabledtEnrolmentsAndSessions = CType(MyBase.Tables("dtEnrolmentsAndSessions"),dtEnrolmentsAndSessionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtEnrolmentsAndSessions) Is Nothing) Then
                Me.tabledtEnrolmentsAndSessions.InitVars
            End If
        End If
        Me.tabledtQFunding = CType(MyBase.Tables("dtQFunding"),dtQFundingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtQFunding) Is Nothing) Then
                Me.tabledtQFunding.InitVars
            End If
        End If
        Me.tabledtAcquittalResults = CType(MyBase.Tables("dtAcquittalResults"),dtAcquittalResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtAcquittalResults) Is Nothing) Then
                Me.tabledtAcquittalResults.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsStateFunding"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsStateFunding.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledtEnrolmentsAndSessions = New dtEnrolmentsAndSessionsDataTable()
        MyBase.Tables.Add(Me.tabledtEnrolmentsAndSessions)
        Me.tabledtQFunding = New dtQFundingDataTable()
        MyBase.Tables.Add(Me.tabledtQFunding)
        Me.tabledtAcquittalResults = New dtAcquittalResultsDataTable()
        MyBase.Tables.Add(Me.tabledtAcquittalResults)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtEnrolmentsAndSessionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtEnrolmentsAndSessionsRow)
        
        Private columnChild As Global.System.Data.DataColumn
        
        Private columnEnrolmentID As Global.System.Data.DataColumn
        
        Private columnCRN As Global.System.Data.DataColumn
        
        Private columnDOB As Global.System.Data.DataColumn
        
        Private columnSessions As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtEnrolmentsAndSessions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtEnrolmentsAndSessionsDataTable = CType(MyBase.Clone,dtEnrolmentsAndSessionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtEnrolmentsAndSessionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnChild = MyBase.Columns("Child")
            Me.columnEnrolmentID = MyBase.Columns("EnrolmentID")
            Me.columnCRN = MyBase.Columns("CRN")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnSessions = MyBase.Columns("Sessions")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnChild = New Global.System.Data.DataColumn("Child", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChild)
            Me.columnEnrolmentID = New Global.System.Data.DataColumn("EnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentID)
            Me.columnCRN = New Global.System.Data.DataColumn("CRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRN)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnSessions = New Global.System.Data.DataColumn("Sessions", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessions)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtEnrolmentsAndSessionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtEnrolmentsAndSessionsRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtEnrolmentsAndSessionsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtEnrolmentsAndSessions As dtEnrolmentsAndSessionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtEnrolmentsAndSessions = CType(Me.Table,dtEnrolmentsAndSessionsDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtQFundingDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtQFundingRow)
        
        Private columnNo As Global.System.Data.DataColumn
        
        Private columnChild As Global.System.Data.DataColumn
        
        Private columnQFunding As Global.System.Data.DataColumn
        
        Private columnForecast As Global.System.Data.DataColumn
        
        Private columnProgram As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtQFunding"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtQFundingDataTable = CType(MyBase.Clone,dtQFundingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtQFundingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNo = MyBase.Columns("No")
            Me.columnChild = MyBase.Columns("Child")
            Me.columnQFunding = MyBase.Columns("QFunding")
            Me.columnForecast = MyBase.Columns("Forecast")
            Me.columnProgram = MyBase.Columns("Program")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNo = New Global.System.Data.DataColumn("No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo)
            Me.columnChild = New Global.System.Data.DataColumn("Child", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChild)
            Me.columnQFunding = New Global.System.Data.DataColumn("QFunding", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQFunding)
            Me.columnForecast = New Global.System.Data.DataColumn("Forecast", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForecast)
            Me.columnProgram = New Global.System.Data.DataColumn("Program", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgram)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtQFundingRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtQFundingRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtQFundingRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtQFunding As dtQFundingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtQFunding = CType(Me.Table,dtQFundingDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtAcquittalResultsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtAcquittalResultsRow)
        
        Private columnchildName As Global.System.Data.DataColumn
        
        Private columnchildFullTimeEquivalent As Global.System.Data.DataColumn
        
        Private columnchildKfsEligible As Global.System.Data.DataColumn
        
        Private columnchildAffordabilityPaymentRecoup As Global.System.Data.DataColumn
        
        Private columnchildNotRecouped As Global.System.Data.DataColumn
        
        Private columnchildAffordabilityKindyPlusPrior As Global.System.Data.DataColumn
        
        Private columnchildAffordabilityKindyPlusActual As Global.System.Data.DataColumn
        
        Private columnchildAffordabilityKindyPlusAcquittal As Global.System.Data.DataColumn
        
        Private columnchildAffordabilityFtbPrior As Global.System.Data.DataColumn
        
        Private columnchildAffordabilityFtbActual As Global.System.Data.DataColumn
        
        Private columnchildAffordabilityFtbAcquittal As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnchildIdentifier As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtAcquittalResults"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtAcquittalResultsDataTable = CType(MyBase.Clone,dtAcquittalResultsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtAcquittalResultsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnchildName = MyBase.Columns("childName")
            Me.columnchildFullTimeEquivalent = MyBase.Columns("childFullTimeEquivalent")
            Me.columnchildKfsEligible = MyBase.Columns("childKfsEligible")
            Me.columnchildAffordabilityPaymentRecoup = MyBase.Columns("childAffordabilityPaymentRecoup")
            Me.columnchildNotRecouped = MyBase.Columns("childNotRecouped")
            Me.columnchildAffordabilityKindyPlusPrior = MyBase.Columns("childAffordabilityKindyPlusPrior")
            Me.columnchildAffordabilityKindyPlusActual = MyBase.Columns("childAffordabilityKindyPlusActual")
            Me.columnchildAffordabilityKindyPlusAcquittal = MyBase.Columns("childAffordabilityKindyPlusAcquittal")
            Me.columnchildAffordabilityFtbPrior = MyBase.Columns("childAffordabilityFtbPrior")
            Me.columnchildAffordabilityFtbActual = MyBase.Columns("childAffordabilityFtbActual")
            Me.columnchildAffordabilityFtbAcquittal = MyBase.Columns("childAffordabilityFtbAcquittal")
            Me.columnID = MyBase.Columns("ID")
            Me.columnchildIdentifier = MyBase.Columns("childIdentifier")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnchildName = New Global.System.Data.DataColumn("childName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildName)
            Me.columnchildFullTimeEquivalent = New Global.System.Data.DataColumn("childFullTimeEquivalent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildFullTimeEquivalent)
            Me.columnchildKfsEligible = New Global.System.Data.DataColumn("childKfsEligible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildKfsEligible)
            Me.columnchildAffordabilityPaymentRecoup = New Global.System.Data.DataColumn("childAffordabilityPaymentRecoup", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildAffordabilityPaymentRecoup)
            Me.columnchildNotRecouped = New Global.System.Data.DataColumn("childNotRecouped", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildNotRecouped)
            Me.columnchildAffordabilityKindyPlusPrior = New Global.System.Data.DataColumn("childAffordabilityKindyPlusPrior", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildAffordabilityKindyPlusPrior)
            Me.columnchildAffordabilityKindyPlusActual = New Global.System.Data.DataColumn("childAffordabilityKindyPlusActual", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildAffordabilityKindyPlusActual)
            Me.columnchildAffordabilityKindyPlusAcquittal = New Global.System.Data.DataColumn("childAffordabilityKindyPlusAcquittal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildAffordabilityKindyPlusAcquittal)
            Me.columnchildAffordabilityFtbPrior = New Global.System.Data.DataColumn("childAffordabilityFtbPrior", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildAffordabilityFtbPrior)
            Me.columnchildAffordabilityFtbActual = New Global.System.Data.DataColumn("childAffordabilityFtbActual", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildAffordabilityFtbActual)
            Me.columnchildAffordabilityFtbAcquittal = New Global.System.Data.DataColumn("childAffordabilityFtbAcquittal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildAffordabilityFtbAcquittal)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnchildIdentifier = New Global.System.Data.DataColumn("childIdentifier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildIdentifier)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtAcquittalResultsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtAcquittalResultsRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtAcquittalResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtAcquittalResults As dtAcquittalResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtAcquittalResults = CType(Me.Table,dtAcquittalResultsDataTable)
        End Sub
        
    End Class
End Class
