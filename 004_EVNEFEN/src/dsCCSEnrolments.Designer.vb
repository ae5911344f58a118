Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsCCSEnrolments
    Inherits Global.System.Data.DataSet
    
    Private tabledsCCSEnrolmentFromScreen As dsCCSEnrolmentFromScreenDataTable
    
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
    Public ReadOnly Property dsCCSEnrolmentFromScreen() As dsCCSEnrolmentFromScreenDataTable
        Get
            Return Me.tabledsCCSEnrolmentFromScreen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsCCSEnrolments = CType(MyBase.Clone,dsCCSEnrolments)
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
        Me.tabledsCCSEnrolmentFromScreen = CType(MyBase.Tables("dsCCSEnrolmentFromScreen"),dsCCSEnrolmentFromScreenDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledsCCSEnrolmentFromScreen) Is Nothing) Then
                Me.tabledsCCSEnrolmentFromScreen.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCCSEnrolments"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCCSEnrolments.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledsCCSEnrolmentFromScreen = New dsCCSEnrolmentFromScreenDataTable()
        MyBase.Tables.Add(Me.tabledsCCSEnrolmentFromScreen)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dsCCSEnrolmentFromScreenDataTable
        Inherits Global.System.Data.TypedTableBase(Of dsCCSEnrolmentFromScreenRow)
        
        Private columnChildrenGuid As Global.System.Data.DataColumn
        
        Private columnChildsFullName As Global.System.Data.DataColumn
        
        Private columnindividualFullName As Global.System.Data.DataColumn
        
        Private columnenrolmentID As Global.System.Data.DataColumn
        
        Private columnarrangementStartDate As Global.System.Data.DataColumn
        
        Private columnarrangementEndDate As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columnarrangementType As Global.System.Data.DataColumn
        
        Private columnreason As Global.System.Data.DataColumn
        
        Private columnlastEnrolmentSubmittedTime As Global.System.Data.DataColumn
        
        Private columnNoOfWeeks As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dsCCSEnrolmentFromScreen"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dsCCSEnrolmentFromScreenDataTable = CType(MyBase.Clone,dsCCSEnrolmentFromScreenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dsCCSEnrolmentFromScreenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnChildrenGuid = MyBase.Columns("ChildrenGuid")
            Me.columnChildsFullName = MyBase.Columns("ChildsFullName")
            Me.columnindividualFullName = MyBase.Columns("individualFullName")
            Me.columnenrolmentID = MyBase.Columns("enrolmentID")
            Me.columnarrangementStartDate = MyBase.Columns("arrangementStartDate")
            Me.columnarrangementEndDate = MyBase.Columns("arrangementEndDate")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnarrangementType = MyBase.Columns("arrangementType")
            Me.columnreason = MyBase.Columns("reason")
            Me.columnlastEnrolmentSubmittedTime = MyBase.Columns("lastEnrolmentSubmittedTime")
            Me.columnNoOfWeeks = MyBase.Columns("NoOfWeeks")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnChildrenGuid = New Global.System.Data.DataColumn("ChildrenGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildrenGuid)
            Me.columnChildsFullName = New Global.System.Data.DataColumn("ChildsFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsFullName)
            Me.columnindividualFullName = New Global.System.Data.DataColumn("individualFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindividualFullName)
            Me.columnenrolmentID = New Global.System.Data.DataColumn("enrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenrolmentID)
            Me.columnarrangementStartDate = New Global.System.Data.DataColumn("arrangementStartDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarrangementStartDate)
            Me.columnarrangementEndDate = New Global.System.Data.DataColumn("arrangementEndDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarrangementEndDate)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnarrangementType = New Global.System.Data.DataColumn("arrangementType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarrangementType)
            Me.columnreason = New Global.System.Data.DataColumn("reason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreason)
            Me.columnlastEnrolmentSubmittedTime = New Global.System.Data.DataColumn("lastEnrolmentSubmittedTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastEnrolmentSubmittedTime)
            Me.columnNoOfWeeks = New Global.System.Data.DataColumn("NoOfWeeks", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoOfWeeks)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dsCCSEnrolmentFromScreenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dsCCSEnrolmentFromScreenRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dsCCSEnrolmentFromScreenRow
        Inherits Global.System.Data.DataRow
        
        Private tabledsCCSEnrolmentFromScreen As dsCCSEnrolmentFromScreenDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledsCCSEnrolmentFromScreen = CType(Me.Table,dsCCSEnrolmentFromScreenDataTable)
        End Sub
        
    End Class
End Class
