Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsCCMSEnrollments"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsCCMSEnrollments
    Inherits Global.System.Data.DataSet
    
    Private tableCCMSEnrolments As CCMSEnrolmentsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("CCMSEnrolments")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSEnrolmentsDataTable(ds.Tables("CCMSEnrolments")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CCMSEnrolments() As CCMSEnrolmentsDataTable
        Get
            Return Me.tableCCMSEnrolments
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsCCMSEnrollments = CType(MyBase.Clone,dsCCMSEnrollments)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("CCMSEnrolments")) Is Nothing) Then
                MyBase.Tables.Add(New CCMSEnrolmentsDataTable(ds.Tables("CCMSEnrolments")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCCMSEnrolments = CType(MyBase.Tables("CCMSEnrolments"),CCMSEnrolmentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCMSEnrolments) Is Nothing) Then
                Me.tableCCMSEnrolments.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCCMSEnrollments"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCCMSEnrollments.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCCMSEnrolments = New CCMSEnrolmentsDataTable()
        MyBase.Tables.Add(Me.tableCCMSEnrolments)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCCMSEnrolments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsCCMSEnrollments = New dsCCMSEnrollments()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub CCMSEnrolmentsRowChangeEventHandler(ByVal sender As Object, ByVal e As CCMSEnrolmentsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CCMSEnrolmentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSEnrolmentsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnTransactionId As Global.System.Data.DataColumn
        
        Private columnReturnCode As Global.System.Data.DataColumn
        
        Private columnReturnError As Global.System.Data.DataColumn
        
        Private columnReturnMessage As Global.System.Data.DataColumn
        
        Private columnCCBApprovalID As Global.System.Data.DataColumn
        
        Private columnFaCSIAEnrolmentID As Global.System.Data.DataColumn
        
        Private columnServiceProviderEnrolmentReference As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnDeemedExitDate As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnChildCRN As Global.System.Data.DataColumn
        
        Private columnChildFirstName As Global.System.Data.DataColumn
        
        Private columnChildMiddleName As Global.System.Data.DataColumn
        
        Private columnChildLastName As Global.System.Data.DataColumn
        
        Private columnChildDateOfBirth As Global.System.Data.DataColumn
        
        Private columnChildGender As Global.System.Data.DataColumn
        
        Private columnParentGuardianCRN As Global.System.Data.DataColumn
        
        Private columnParentGuardianFirstName As Global.System.Data.DataColumn
        
        Private columnParentGuardianMiddleName As Global.System.Data.DataColumn
        
        Private columnParentGuardianLastName As Global.System.Data.DataColumn
        
        Private columnParentGuardianDateOfBirth As Global.System.Data.DataColumn
        
        Private columnParentGuardianGender As Global.System.Data.DataColumn
        
        Private columnCCBEligibleHours As Global.System.Data.DataColumn
        
        Private columnCCBMethod As Global.System.Data.DataColumn
        
        Private columnCCBType As Global.System.Data.DataColumn
        
        Private columnCCBPercentage As Global.System.Data.DataColumn
        
        Private columnCCBParentChildStatus As Global.System.Data.DataColumn
        
        Private columnCCBParentChildStartDate As Global.System.Data.DataColumn
        
        Private columnCCBDetailsUpdated As Global.System.Data.DataColumn
        
        Private columnYTDAbsences As Global.System.Data.DataColumn
        
        Private columnRequestEnrolmentAdvance As Global.System.Data.DataColumn
        
        Private columnServiceType As Global.System.Data.DataColumn
        
        Private columnEnrolmentAdvanceAmount As Global.System.Data.DataColumn
        
        Private columnEnrolmentAdvanceStatus As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnFamilyID As Global.System.Data.DataColumn
        
        Private columnDisabledByUser As Global.System.Data.DataColumn
        
        Private columnChildFullName As Global.System.Data.DataColumn
        
        Private columnGuardianFullName As Global.System.Data.DataColumn
        
        Private columnTypeOfCare As Global.System.Data.DataColumn
        
        Private columnChild_FirstName As Global.System.Data.DataColumn
        
        Private columnChild_Surname As Global.System.Data.DataColumn
        
        Private columnChild_DOB As Global.System.Data.DataColumn
        
        Private columnFamilies_GuardiansFirstname As Global.System.Data.DataColumn
        
        Private columnFamilies_GuardiansSurname As Global.System.Data.DataColumn
        
        Private columnFamilies_GuardiansHomePhone As Global.System.Data.DataColumn
        
        Private columnFamilies_GuardiansMobilePhone As Global.System.Data.DataColumn
        
        Private columnFamilies_GuardiansDOB As Global.System.Data.DataColumn
        
        Private columnExtendedHoursReasonLDC As Global.System.Data.DataColumn
        
        Private columnCCBSpecialReasonLDC As Global.System.Data.DataColumn
        
        Private columnExtendedHoursReasonBSC As Global.System.Data.DataColumn
        
        Private columnCCBSpecialReasonBSC As Global.System.Data.DataColumn
        
        Private columnExtendedHoursReasonASC As Global.System.Data.DataColumn
        
        Private columnCCBSpecialReasonASC As Global.System.Data.DataColumn
        
        Private columnExtendedHoursReasonVAC As Global.System.Data.DataColumn
        
        Private columnCCBSpecialReasonVAC As Global.System.Data.DataColumn
        
        Private columnExtendedHoursReasonOCC As Global.System.Data.DataColumn
        
        Private columnCCBSpecialReasonOCC As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CCMSEnrolments"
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
        Public ReadOnly Property TransactionIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransactionId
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
        Public ReadOnly Property CCBApprovalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBApprovalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FaCSIAEnrolmentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaCSIAEnrolmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ServiceProviderEnrolmentReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceProviderEnrolmentReference
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeemedExitDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeemedExitDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildCRNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildCRN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildMiddleNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildMiddleName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildDateOfBirthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildDateOfBirth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildGenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildGender
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParentGuardianCRNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentGuardianCRN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParentGuardianFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentGuardianFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParentGuardianMiddleNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentGuardianMiddleName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParentGuardianLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentGuardianLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParentGuardianDateOfBirthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentGuardianDateOfBirth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParentGuardianGenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentGuardianGender
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBEligibleHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBEligibleHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBMethod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBPercentageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBPercentage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBParentChildStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBParentChildStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBParentChildStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBParentChildStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBDetailsUpdatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBDetailsUpdated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YTDAbsencesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYTDAbsences
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RequestEnrolmentAdvanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRequestEnrolmentAdvance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ServiceTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EnrolmentAdvanceAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnrolmentAdvanceAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EnrolmentAdvanceStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnrolmentAdvanceStatus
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FamilyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilyID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DisabledByUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisabledByUser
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
        Public ReadOnly Property GuardianFullNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardianFullName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TypeOfCareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeOfCare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Child_FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChild_FirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Child_SurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChild_Surname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Child_DOBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChild_DOB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Families_GuardiansFirstnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilies_GuardiansFirstname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Families_GuardiansSurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilies_GuardiansSurname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Families_GuardiansHomePhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilies_GuardiansHomePhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Families_GuardiansMobilePhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilies_GuardiansMobilePhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Families_GuardiansDOBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilies_GuardiansDOB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExtendedHoursReasonLDCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedHoursReasonLDC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBSpecialReasonLDCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBSpecialReasonLDC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExtendedHoursReasonBSCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedHoursReasonBSC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBSpecialReasonBSCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBSpecialReasonBSC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExtendedHoursReasonASCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedHoursReasonASC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBSpecialReasonASCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBSpecialReasonASC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExtendedHoursReasonVACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedHoursReasonVAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBSpecialReasonVACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBSpecialReasonVAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExtendedHoursReasonOCCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedHoursReasonOCC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBSpecialReasonOCCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBSpecialReasonOCC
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CCMSEnrolmentsRow
            Get
                Return CType(Me.Rows(index),CCMSEnrolmentsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSEnrolmentsRowChanging As CCMSEnrolmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSEnrolmentsRowChanged As CCMSEnrolmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSEnrolmentsRowDeleting As CCMSEnrolmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSEnrolmentsRowDeleted As CCMSEnrolmentsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCCMSEnrolmentsRow(ByVal row As CCMSEnrolmentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCCMSEnrolmentsRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Integer,  _
                    ByVal TransactionId As String,  _
                    ByVal ReturnCode As String,  _
                    ByVal ReturnError As String,  _
                    ByVal ReturnMessage As String,  _
                    ByVal CCBApprovalID As String,  _
                    ByVal FaCSIAEnrolmentID As String,  _
                    ByVal ServiceProviderEnrolmentReference As String,  _
                    ByVal Type As String,  _
                    ByVal StartDate As Date,  _
                    ByVal EndDate As Date,  _
                    ByVal DeemedExitDate As Date,  _
                    ByVal Status As String,  _
                    ByVal ChildCRN As String,  _
                    ByVal ChildFirstName As String,  _
                    ByVal ChildMiddleName As String,  _
                    ByVal ChildLastName As String,  _
                    ByVal ChildDateOfBirth As Date,  _
                    ByVal ChildGender As String,  _
                    ByVal ParentGuardianCRN As String,  _
                    ByVal ParentGuardianFirstName As String,  _
                    ByVal ParentGuardianMiddleName As String,  _
                    ByVal ParentGuardianLastName As String,  _
                    ByVal ParentGuardianDateOfBirth As Date,  _
                    ByVal ParentGuardianGender As String,  _
                    ByVal CCBEligibleHours As String,  _
                    ByVal CCBMethod As String,  _
                    ByVal CCBType As String,  _
                    ByVal CCBPercentage As Decimal,  _
                    ByVal CCBParentChildStatus As String,  _
                    ByVal CCBParentChildStartDate As Date,  _
                    ByVal CCBDetailsUpdated As Date,  _
                    ByVal YTDAbsences As Short,  _
                    ByVal RequestEnrolmentAdvance As String,  _
                    ByVal ServiceType As String,  _
                    ByVal EnrolmentAdvanceAmount As Decimal,  _
                    ByVal EnrolmentAdvanceStatus As String,  _
                    ByVal ChildID As Integer,  _
                    ByVal FamilyID As Integer,  _
                    ByVal DisabledByUser As Boolean,  _
                    ByVal ChildFullName As String,  _
                    ByVal GuardianFullName As String,  _
                    ByVal TypeOfCare As String,  _
                    ByVal Child_FirstName As String,  _
                    ByVal Child_Surname As String,  _
                    ByVal Child_DOB As Date,  _
                    ByVal Families_GuardiansFirstname As String,  _
                    ByVal Families_GuardiansSurname As String,  _
                    ByVal Families_GuardiansHomePhone As String,  _
                    ByVal Families_GuardiansMobilePhone As String,  _
                    ByVal Families_GuardiansDOB As Date,  _
                    ByVal ExtendedHoursReasonLDC As Short,  _
                    ByVal CCBSpecialReasonLDC As Short,  _
                    ByVal ExtendedHoursReasonBSC As Short,  _
                    ByVal CCBSpecialReasonBSC As Short,  _
                    ByVal ExtendedHoursReasonASC As Short,  _
                    ByVal CCBSpecialReasonASC As Short,  _
                    ByVal ExtendedHoursReasonVAC As Short,  _
                    ByVal CCBSpecialReasonVAC As Short,  _
                    ByVal ExtendedHoursReasonOCC As Short,  _
                    ByVal CCBSpecialReasonOCC As Short) As CCMSEnrolmentsRow
            Dim rowCCMSEnrolmentsRow As CCMSEnrolmentsRow = CType(Me.NewRow,CCMSEnrolmentsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, TransactionId, ReturnCode, ReturnError, ReturnMessage, CCBApprovalID, FaCSIAEnrolmentID, ServiceProviderEnrolmentReference, Type, StartDate, EndDate, DeemedExitDate, Status, ChildCRN, ChildFirstName, ChildMiddleName, ChildLastName, ChildDateOfBirth, ChildGender, ParentGuardianCRN, ParentGuardianFirstName, ParentGuardianMiddleName, ParentGuardianLastName, ParentGuardianDateOfBirth, ParentGuardianGender, CCBEligibleHours, CCBMethod, CCBType, CCBPercentage, CCBParentChildStatus, CCBParentChildStartDate, CCBDetailsUpdated, YTDAbsences, RequestEnrolmentAdvance, ServiceType, EnrolmentAdvanceAmount, EnrolmentAdvanceStatus, ChildID, FamilyID, DisabledByUser, ChildFullName, GuardianFullName, TypeOfCare, Child_FirstName, Child_Surname, Child_DOB, Families_GuardiansFirstname, Families_GuardiansSurname, Families_GuardiansHomePhone, Families_GuardiansMobilePhone, Families_GuardiansDOB, ExtendedHoursReasonLDC, CCBSpecialReasonLDC, ExtendedHoursReasonBSC, CCBSpecialReasonBSC, ExtendedHoursReasonASC, CCBSpecialReasonASC, ExtendedHoursReasonVAC, CCBSpecialReasonVAC, ExtendedHoursReasonOCC, CCBSpecialReasonOCC}
            rowCCMSEnrolmentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCMSEnrolmentsRow)
            Return rowCCMSEnrolmentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CCMSEnrolmentsDataTable = CType(MyBase.Clone,CCMSEnrolmentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CCMSEnrolmentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnTransactionId = MyBase.Columns("TransactionId")
            Me.columnReturnCode = MyBase.Columns("ReturnCode")
            Me.columnReturnError = MyBase.Columns("ReturnError")
            Me.columnReturnMessage = MyBase.Columns("ReturnMessage")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnFaCSIAEnrolmentID = MyBase.Columns("FaCSIAEnrolmentID")
            Me.columnServiceProviderEnrolmentReference = MyBase.Columns("ServiceProviderEnrolmentReference")
            Me.columnType = MyBase.Columns("Type")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnDeemedExitDate = MyBase.Columns("DeemedExitDate")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnChildCRN = MyBase.Columns("ChildCRN")
            Me.columnChildFirstName = MyBase.Columns("ChildFirstName")
            Me.columnChildMiddleName = MyBase.Columns("ChildMiddleName")
            Me.columnChildLastName = MyBase.Columns("ChildLastName")
            Me.columnChildDateOfBirth = MyBase.Columns("ChildDateOfBirth")
            Me.columnChildGender = MyBase.Columns("ChildGender")
            Me.columnParentGuardianCRN = MyBase.Columns("ParentGuardianCRN")
            Me.columnParentGuardianFirstName = MyBase.Columns("ParentGuardianFirstName")
            Me.columnParentGuardianMiddleName = MyBase.Columns("ParentGuardianMiddleName")
            Me.columnParentGuardianLastName = MyBase.Columns("ParentGuardianLastName")
            Me.columnParentGuardianDateOfBirth = MyBase.Columns("ParentGuardianDateOfBirth")
            Me.columnParentGuardianGender = MyBase.Columns("ParentGuardianGender")
            Me.columnCCBEligibleHours = MyBase.Columns("CCBEligibleHours")
            Me.columnCCBMethod = MyBase.Columns("CCBMethod")
            Me.columnCCBType = MyBase.Columns("CCBType")
            Me.columnCCBPercentage = MyBase.Columns("CCBPercentage")
            Me.columnCCBParentChildStatus = MyBase.Columns("CCBParentChildStatus")
            Me.columnCCBParentChildStartDate = MyBase.Columns("CCBParentChildStartDate")
            Me.columnCCBDetailsUpdated = MyBase.Columns("CCBDetailsUpdated")
            Me.columnYTDAbsences = MyBase.Columns("YTDAbsences")
            Me.columnRequestEnrolmentAdvance = MyBase.Columns("RequestEnrolmentAdvance")
            Me.columnServiceType = MyBase.Columns("ServiceType")
            Me.columnEnrolmentAdvanceAmount = MyBase.Columns("EnrolmentAdvanceAmount")
            Me.columnEnrolmentAdvanceStatus = MyBase.Columns("EnrolmentAdvanceStatus")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnFamilyID = MyBase.Columns("FamilyID")
            Me.columnDisabledByUser = MyBase.Columns("DisabledByUser")
            Me.columnChildFullName = MyBase.Columns("ChildFullName")
            Me.columnGuardianFullName = MyBase.Columns("GuardianFullName")
            Me.columnTypeOfCare = MyBase.Columns("TypeOfCare")
            Me.columnChild_FirstName = MyBase.Columns("Child_Firstname")
            Me.columnChild_Surname = MyBase.Columns("Child_Surname")
            Me.columnChild_DOB = MyBase.Columns("Child_DOB")
            Me.columnFamilies_GuardiansFirstname = MyBase.Columns("Families_GuardiansFirstname")
            Me.columnFamilies_GuardiansSurname = MyBase.Columns("Families_GuardiansSurname")
            Me.columnFamilies_GuardiansHomePhone = MyBase.Columns("Families_GuardiansHomePhone")
            Me.columnFamilies_GuardiansMobilePhone = MyBase.Columns("Families_GuardiansMobilePhone")
            Me.columnFamilies_GuardiansDOB = MyBase.Columns("Families_GuardiansDOB")
            Me.columnExtendedHoursReasonLDC = MyBase.Columns("ExtendedHoursReasonLDC")
            Me.columnCCBSpecialReasonLDC = MyBase.Columns("CCBSpecialReasonLDC")
            Me.columnExtendedHoursReasonBSC = MyBase.Columns("ExtendedHoursReasonBSC")
            Me.columnCCBSpecialReasonBSC = MyBase.Columns("CCBSpecialReasonBSC")
            Me.columnExtendedHoursReasonASC = MyBase.Columns("ExtendedHoursReasonASC")
            Me.columnCCBSpecialReasonASC = MyBase.Columns("CCBSpecialReasonASC")
            Me.columnExtendedHoursReasonVAC = MyBase.Columns("ExtendedHoursReasonVAC")
            Me.columnCCBSpecialReasonVAC = MyBase.Columns("CCBSpecialReasonVAC")
            Me.columnExtendedHoursReasonOCC = MyBase.Columns("ExtendedHoursReasonOCC")
            Me.columnCCBSpecialReasonOCC = MyBase.Columns("CCBSpecialReasonOCC")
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
            Me.columnTransactionId = New Global.System.Data.DataColumn("TransactionId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionId)
            Me.columnReturnCode = New Global.System.Data.DataColumn("ReturnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnCode)
            Me.columnReturnError = New Global.System.Data.DataColumn("ReturnError", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnError)
            Me.columnReturnMessage = New Global.System.Data.DataColumn("ReturnMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnMessage)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnFaCSIAEnrolmentID = New Global.System.Data.DataColumn("FaCSIAEnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaCSIAEnrolmentID)
            Me.columnServiceProviderEnrolmentReference = New Global.System.Data.DataColumn("ServiceProviderEnrolmentReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceProviderEnrolmentReference)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnDeemedExitDate = New Global.System.Data.DataColumn("DeemedExitDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeemedExitDate)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnChildCRN = New Global.System.Data.DataColumn("ChildCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildCRN)
            Me.columnChildFirstName = New Global.System.Data.DataColumn("ChildFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildFirstName)
            Me.columnChildMiddleName = New Global.System.Data.DataColumn("ChildMiddleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildMiddleName)
            Me.columnChildLastName = New Global.System.Data.DataColumn("ChildLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildLastName)
            Me.columnChildDateOfBirth = New Global.System.Data.DataColumn("ChildDateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildDateOfBirth)
            Me.columnChildGender = New Global.System.Data.DataColumn("ChildGender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildGender)
            Me.columnParentGuardianCRN = New Global.System.Data.DataColumn("ParentGuardianCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianCRN)
            Me.columnParentGuardianFirstName = New Global.System.Data.DataColumn("ParentGuardianFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianFirstName)
            Me.columnParentGuardianMiddleName = New Global.System.Data.DataColumn("ParentGuardianMiddleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianMiddleName)
            Me.columnParentGuardianLastName = New Global.System.Data.DataColumn("ParentGuardianLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianLastName)
            Me.columnParentGuardianDateOfBirth = New Global.System.Data.DataColumn("ParentGuardianDateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianDateOfBirth)
            Me.columnParentGuardianGender = New Global.System.Data.DataColumn("ParentGuardianGender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianGender)
            Me.columnCCBEligibleHours = New Global.System.Data.DataColumn("CCBEligibleHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBEligibleHours)
            Me.columnCCBMethod = New Global.System.Data.DataColumn("CCBMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBMethod)
            Me.columnCCBType = New Global.System.Data.DataColumn("CCBType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBType)
            Me.columnCCBPercentage = New Global.System.Data.DataColumn("CCBPercentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPercentage)
            Me.columnCCBParentChildStatus = New Global.System.Data.DataColumn("CCBParentChildStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBParentChildStatus)
            Me.columnCCBParentChildStartDate = New Global.System.Data.DataColumn("CCBParentChildStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBParentChildStartDate)
            Me.columnCCBDetailsUpdated = New Global.System.Data.DataColumn("CCBDetailsUpdated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBDetailsUpdated)
            Me.columnYTDAbsences = New Global.System.Data.DataColumn("YTDAbsences", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYTDAbsences)
            Me.columnRequestEnrolmentAdvance = New Global.System.Data.DataColumn("RequestEnrolmentAdvance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestEnrolmentAdvance)
            Me.columnServiceType = New Global.System.Data.DataColumn("ServiceType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceType)
            Me.columnEnrolmentAdvanceAmount = New Global.System.Data.DataColumn("EnrolmentAdvanceAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentAdvanceAmount)
            Me.columnEnrolmentAdvanceStatus = New Global.System.Data.DataColumn("EnrolmentAdvanceStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentAdvanceStatus)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnFamilyID = New Global.System.Data.DataColumn("FamilyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyID)
            Me.columnDisabledByUser = New Global.System.Data.DataColumn("DisabledByUser", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisabledByUser)
            Me.columnChildFullName = New Global.System.Data.DataColumn("ChildFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildFullName)
            Me.columnGuardianFullName = New Global.System.Data.DataColumn("GuardianFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardianFullName)
            Me.columnTypeOfCare = New Global.System.Data.DataColumn("TypeOfCare", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeOfCare)
            Me.columnChild_FirstName = New Global.System.Data.DataColumn("Child_Firstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnChild_FirstName.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Child_FirstName")
            Me.columnChild_FirstName.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Child_FirstNameColumn")
            Me.columnChild_FirstName.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnChild_FirstName")
            Me.columnChild_FirstName.ExtendedProperties.Add("Generator_UserColumnName", "Child_Firstname")
            MyBase.Columns.Add(Me.columnChild_FirstName)
            Me.columnChild_Surname = New Global.System.Data.DataColumn("Child_Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChild_Surname)
            Me.columnChild_DOB = New Global.System.Data.DataColumn("Child_DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChild_DOB)
            Me.columnFamilies_GuardiansFirstname = New Global.System.Data.DataColumn("Families_GuardiansFirstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_GuardiansFirstname)
            Me.columnFamilies_GuardiansSurname = New Global.System.Data.DataColumn("Families_GuardiansSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_GuardiansSurname)
            Me.columnFamilies_GuardiansHomePhone = New Global.System.Data.DataColumn("Families_GuardiansHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_GuardiansHomePhone)
            Me.columnFamilies_GuardiansMobilePhone = New Global.System.Data.DataColumn("Families_GuardiansMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_GuardiansMobilePhone)
            Me.columnFamilies_GuardiansDOB = New Global.System.Data.DataColumn("Families_GuardiansDOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilies_GuardiansDOB)
            Me.columnExtendedHoursReasonLDC = New Global.System.Data.DataColumn("ExtendedHoursReasonLDC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonLDC)
            Me.columnCCBSpecialReasonLDC = New Global.System.Data.DataColumn("CCBSpecialReasonLDC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonLDC)
            Me.columnExtendedHoursReasonBSC = New Global.System.Data.DataColumn("ExtendedHoursReasonBSC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonBSC)
            Me.columnCCBSpecialReasonBSC = New Global.System.Data.DataColumn("CCBSpecialReasonBSC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonBSC)
            Me.columnExtendedHoursReasonASC = New Global.System.Data.DataColumn("ExtendedHoursReasonASC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonASC)
            Me.columnCCBSpecialReasonASC = New Global.System.Data.DataColumn("CCBSpecialReasonASC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonASC)
            Me.columnExtendedHoursReasonVAC = New Global.System.Data.DataColumn("ExtendedHoursReasonVAC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonVAC)
            Me.columnCCBSpecialReasonVAC = New Global.System.Data.DataColumn("CCBSpecialReasonVAC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonVAC)
            Me.columnExtendedHoursReasonOCC = New Global.System.Data.DataColumn("ExtendedHoursReasonOCC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReasonOCC)
            Me.columnCCBSpecialReasonOCC = New Global.System.Data.DataColumn("CCBSpecialReasonOCC", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReasonOCC)
            Me.columnID.AutoIncrement = true
            Me.columnTransactionId.MaxLength = 36
            Me.columnReturnCode.MaxLength = 3
            Me.columnReturnError.MaxLength = 75
            Me.columnReturnMessage.MaxLength = 250
            Me.columnCCBApprovalID.MaxLength = 15
            Me.columnFaCSIAEnrolmentID.MaxLength = 15
            Me.columnServiceProviderEnrolmentReference.MaxLength = 50
            Me.columnType.MaxLength = 15
            Me.columnStatus.MaxLength = 30
            Me.columnChildCRN.MaxLength = 10
            Me.columnChildFirstName.MaxLength = 50
            Me.columnChildMiddleName.MaxLength = 50
            Me.columnChildLastName.MaxLength = 50
            Me.columnChildGender.MaxLength = 1
            Me.columnParentGuardianCRN.MaxLength = 10
            Me.columnParentGuardianFirstName.MaxLength = 50
            Me.columnParentGuardianMiddleName.MaxLength = 50
            Me.columnParentGuardianLastName.MaxLength = 50
            Me.columnParentGuardianGender.MaxLength = 1
            Me.columnCCBEligibleHours.MaxLength = 6
            Me.columnCCBMethod.MaxLength = 30
            Me.columnCCBType.MaxLength = 30
            Me.columnCCBParentChildStatus.MaxLength = 15
            Me.columnRequestEnrolmentAdvance.MaxLength = 1
            Me.columnServiceType.MaxLength = 30
            Me.columnEnrolmentAdvanceStatus.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCCMSEnrolmentsRow() As CCMSEnrolmentsRow
            Return CType(Me.NewRow,CCMSEnrolmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCMSEnrolmentsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCMSEnrolmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CCMSEnrolmentsRowChangedEvent) Is Nothing) Then
                RaiseEvent CCMSEnrolmentsRowChanged(Me, New CCMSEnrolmentsRowChangeEvent(CType(e.Row,CCMSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CCMSEnrolmentsRowChangingEvent) Is Nothing) Then
                RaiseEvent CCMSEnrolmentsRowChanging(Me, New CCMSEnrolmentsRowChangeEvent(CType(e.Row,CCMSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CCMSEnrolmentsRowDeletedEvent) Is Nothing) Then
                RaiseEvent CCMSEnrolmentsRowDeleted(Me, New CCMSEnrolmentsRowChangeEvent(CType(e.Row,CCMSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CCMSEnrolmentsRowDeletingEvent) Is Nothing) Then
                RaiseEvent CCMSEnrolmentsRowDeleting(Me, New CCMSEnrolmentsRowChangeEvent(CType(e.Row,CCMSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCCMSEnrolmentsRow(ByVal row As CCMSEnrolmentsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsCCMSEnrollments = New dsCCMSEnrollments()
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
            attribute2.FixedValue = "CCMSEnrolmentsDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CCMSEnrolmentsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCCMSEnrolments As CCMSEnrolmentsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCCMSEnrolments = CType(Me.Table,CCMSEnrolmentsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChgDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChgDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChgDate' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChgDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChgUser() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChgUserColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChgUser' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChgUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransactionId() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.TransactionIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransactionId' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.TransactionIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReturnCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ReturnCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnCode' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ReturnCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReturnError() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ReturnErrorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnError' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ReturnErrorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReturnMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ReturnMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnMessage' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ReturnMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBApprovalIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalID' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBApprovalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaCSIAEnrolmentID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.FaCSIAEnrolmentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FaCSIAEnrolmentID' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.FaCSIAEnrolmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceProviderEnrolmentReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ServiceProviderEnrolmentReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceProviderEnrolmentReference' in table 'CCMSEnrolments' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ServiceProviderEnrolmentReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeemedExitDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.DeemedExitDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeemedExitDate' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.DeemedExitDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildCRN' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildCRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildFirstName' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildMiddleName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildMiddleNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildMiddleName' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildMiddleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildLastName' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildDateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildDateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildDateOfBirth' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildDateOfBirthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildGender() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildGenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildGender' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildGenderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianCRN' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianCRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianFirstName' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianMiddleName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianMiddleNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianMiddleName' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianMiddleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianLastName' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianDateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianDateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianDateOfBirth' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianDateOfBirthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianGender() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianGenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianGender' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianGenderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBEligibleHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBEligibleHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBEligibleHours' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBEligibleHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBMethod() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBMethodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBMethod' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBMethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBType' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPercentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBPercentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPercentage' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBPercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBParentChildStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBParentChildStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBParentChildStatus' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBParentChildStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBParentChildStartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBParentChildStartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBParentChildStartDate' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBParentChildStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBDetailsUpdated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBDetailsUpdatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBDetailsUpdated' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBDetailsUpdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YTDAbsences() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.YTDAbsencesColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YTDAbsences' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.YTDAbsencesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RequestEnrolmentAdvance() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.RequestEnrolmentAdvanceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RequestEnrolmentAdvance' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.RequestEnrolmentAdvanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ServiceTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceType' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ServiceTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentAdvanceAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.EnrolmentAdvanceAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentAdvanceAmount' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.EnrolmentAdvanceAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentAdvanceStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.EnrolmentAdvanceStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentAdvanceStatus' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.EnrolmentAdvanceStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildID' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.FamilyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyID' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.FamilyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisabledByUser() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.DisabledByUserColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisabledByUser' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.DisabledByUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildFullName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildFullNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildFullName' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildFullNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardianFullName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.GuardianFullNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardianFullName' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.GuardianFullNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TypeOfCare() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.TypeOfCareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeOfCare' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.TypeOfCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Child_FirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.Child_FirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Child_Firstname' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.Child_FirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Child_Surname() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.Child_SurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Child_Surname' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.Child_SurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Child_DOB() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.Child_DOBColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Child_DOB' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.Child_DOBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Families_GuardiansFirstname() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.Families_GuardiansFirstnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Families_GuardiansFirstname' in table 'CCMSEnrolments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.Families_GuardiansFirstnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Families_GuardiansSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.Families_GuardiansSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Families_GuardiansSurname' in table 'CCMSEnrolments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.Families_GuardiansSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Families_GuardiansHomePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.Families_GuardiansHomePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Families_GuardiansHomePhone' in table 'CCMSEnrolments' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.Families_GuardiansHomePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Families_GuardiansMobilePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.Families_GuardiansMobilePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Families_GuardiansMobilePhone' in table 'CCMSEnrolments' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.Families_GuardiansMobilePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Families_GuardiansDOB() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.Families_GuardiansDOBColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Families_GuardiansDOB' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.Families_GuardiansDOBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonLDC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ExtendedHoursReasonLDCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonLDC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ExtendedHoursReasonLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReasonLDC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBSpecialReasonLDCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReasonLDC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBSpecialReasonLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonBSC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ExtendedHoursReasonBSCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonBSC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ExtendedHoursReasonBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReasonBSC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBSpecialReasonBSCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReasonBSC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBSpecialReasonBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonASC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ExtendedHoursReasonASCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonASC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ExtendedHoursReasonASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReasonASC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBSpecialReasonASCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReasonASC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBSpecialReasonASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonVAC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ExtendedHoursReasonVACColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonVAC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ExtendedHoursReasonVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReasonVAC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBSpecialReasonVACColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReasonVAC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBSpecialReasonVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonOCC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ExtendedHoursReasonOCCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonOCC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ExtendedHoursReasonOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReasonOCC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBSpecialReasonOCCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReasonOCC' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBSpecialReasonOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDNull()
            Me(Me.tableCCMSEnrolments.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgDateNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChgDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgDateNull()
            Me(Me.tableCCMSEnrolments.ChgDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgUserNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChgUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgUserNull()
            Me(Me.tableCCMSEnrolments.ChgUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTransactionIdNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.TransactionIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTransactionIdNull()
            Me(Me.tableCCMSEnrolments.TransactionIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReturnCodeNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ReturnCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReturnCodeNull()
            Me(Me.tableCCMSEnrolments.ReturnCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReturnErrorNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ReturnErrorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReturnErrorNull()
            Me(Me.tableCCMSEnrolments.ReturnErrorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReturnMessageNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ReturnMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReturnMessageNull()
            Me(Me.tableCCMSEnrolments.ReturnMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBApprovalIDNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBApprovalIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBApprovalIDNull()
            Me(Me.tableCCMSEnrolments.CCBApprovalIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFaCSIAEnrolmentIDNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.FaCSIAEnrolmentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFaCSIAEnrolmentIDNull()
            Me(Me.tableCCMSEnrolments.FaCSIAEnrolmentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsServiceProviderEnrolmentReferenceNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ServiceProviderEnrolmentReferenceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetServiceProviderEnrolmentReferenceNull()
            Me(Me.tableCCMSEnrolments.ServiceProviderEnrolmentReferenceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTypeNull()
            Me(Me.tableCCMSEnrolments.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStartDateNull()
            Me(Me.tableCCMSEnrolments.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEndDateNull()
            Me(Me.tableCCMSEnrolments.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDeemedExitDateNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.DeemedExitDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDeemedExitDateNull()
            Me(Me.tableCCMSEnrolments.DeemedExitDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStatusNull()
            Me(Me.tableCCMSEnrolments.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildCRNNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChildCRNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildCRNNull()
            Me(Me.tableCCMSEnrolments.ChildCRNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChildFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildFirstNameNull()
            Me(Me.tableCCMSEnrolments.ChildFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildMiddleNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChildMiddleNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildMiddleNameNull()
            Me(Me.tableCCMSEnrolments.ChildMiddleNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildLastNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChildLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildLastNameNull()
            Me(Me.tableCCMSEnrolments.ChildLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildDateOfBirthNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChildDateOfBirthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildDateOfBirthNull()
            Me(Me.tableCCMSEnrolments.ChildDateOfBirthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildGenderNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChildGenderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildGenderNull()
            Me(Me.tableCCMSEnrolments.ChildGenderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentGuardianCRNNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ParentGuardianCRNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentGuardianCRNNull()
            Me(Me.tableCCMSEnrolments.ParentGuardianCRNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentGuardianFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ParentGuardianFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentGuardianFirstNameNull()
            Me(Me.tableCCMSEnrolments.ParentGuardianFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentGuardianMiddleNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ParentGuardianMiddleNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentGuardianMiddleNameNull()
            Me(Me.tableCCMSEnrolments.ParentGuardianMiddleNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentGuardianLastNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ParentGuardianLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentGuardianLastNameNull()
            Me(Me.tableCCMSEnrolments.ParentGuardianLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentGuardianDateOfBirthNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ParentGuardianDateOfBirthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentGuardianDateOfBirthNull()
            Me(Me.tableCCMSEnrolments.ParentGuardianDateOfBirthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentGuardianGenderNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ParentGuardianGenderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentGuardianGenderNull()
            Me(Me.tableCCMSEnrolments.ParentGuardianGenderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBEligibleHoursNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBEligibleHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBEligibleHoursNull()
            Me(Me.tableCCMSEnrolments.CCBEligibleHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBMethodNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBMethodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBMethodNull()
            Me(Me.tableCCMSEnrolments.CCBMethodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBTypeNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBTypeNull()
            Me(Me.tableCCMSEnrolments.CCBTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBPercentageNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBPercentageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBPercentageNull()
            Me(Me.tableCCMSEnrolments.CCBPercentageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBParentChildStatusNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBParentChildStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBParentChildStatusNull()
            Me(Me.tableCCMSEnrolments.CCBParentChildStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBParentChildStartDateNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBParentChildStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBParentChildStartDateNull()
            Me(Me.tableCCMSEnrolments.CCBParentChildStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBDetailsUpdatedNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBDetailsUpdatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBDetailsUpdatedNull()
            Me(Me.tableCCMSEnrolments.CCBDetailsUpdatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYTDAbsencesNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.YTDAbsencesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYTDAbsencesNull()
            Me(Me.tableCCMSEnrolments.YTDAbsencesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRequestEnrolmentAdvanceNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.RequestEnrolmentAdvanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRequestEnrolmentAdvanceNull()
            Me(Me.tableCCMSEnrolments.RequestEnrolmentAdvanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsServiceTypeNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ServiceTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetServiceTypeNull()
            Me(Me.tableCCMSEnrolments.ServiceTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEnrolmentAdvanceAmountNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.EnrolmentAdvanceAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEnrolmentAdvanceAmountNull()
            Me(Me.tableCCMSEnrolments.EnrolmentAdvanceAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEnrolmentAdvanceStatusNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.EnrolmentAdvanceStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEnrolmentAdvanceStatusNull()
            Me(Me.tableCCMSEnrolments.EnrolmentAdvanceStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildIDNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChildIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildIDNull()
            Me(Me.tableCCMSEnrolments.ChildIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFamilyIDNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.FamilyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFamilyIDNull()
            Me(Me.tableCCMSEnrolments.FamilyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDisabledByUserNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.DisabledByUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDisabledByUserNull()
            Me(Me.tableCCMSEnrolments.DisabledByUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildFullNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ChildFullNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildFullNameNull()
            Me(Me.tableCCMSEnrolments.ChildFullNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsGuardianFullNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.GuardianFullNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetGuardianFullNameNull()
            Me(Me.tableCCMSEnrolments.GuardianFullNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTypeOfCareNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.TypeOfCareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTypeOfCareNull()
            Me(Me.tableCCMSEnrolments.TypeOfCareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChild_FirstNameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.Child_FirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChild_FirstNameNull()
            Me(Me.tableCCMSEnrolments.Child_FirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChild_SurnameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.Child_SurnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChild_SurnameNull()
            Me(Me.tableCCMSEnrolments.Child_SurnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChild_DOBNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.Child_DOBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChild_DOBNull()
            Me(Me.tableCCMSEnrolments.Child_DOBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFamilies_GuardiansFirstnameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.Families_GuardiansFirstnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFamilies_GuardiansFirstnameNull()
            Me(Me.tableCCMSEnrolments.Families_GuardiansFirstnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFamilies_GuardiansSurnameNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.Families_GuardiansSurnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFamilies_GuardiansSurnameNull()
            Me(Me.tableCCMSEnrolments.Families_GuardiansSurnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFamilies_GuardiansHomePhoneNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.Families_GuardiansHomePhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFamilies_GuardiansHomePhoneNull()
            Me(Me.tableCCMSEnrolments.Families_GuardiansHomePhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFamilies_GuardiansMobilePhoneNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.Families_GuardiansMobilePhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFamilies_GuardiansMobilePhoneNull()
            Me(Me.tableCCMSEnrolments.Families_GuardiansMobilePhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFamilies_GuardiansDOBNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.Families_GuardiansDOBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFamilies_GuardiansDOBNull()
            Me(Me.tableCCMSEnrolments.Families_GuardiansDOBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsExtendedHoursReasonLDCNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ExtendedHoursReasonLDCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetExtendedHoursReasonLDCNull()
            Me(Me.tableCCMSEnrolments.ExtendedHoursReasonLDCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBSpecialReasonLDCNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBSpecialReasonLDCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBSpecialReasonLDCNull()
            Me(Me.tableCCMSEnrolments.CCBSpecialReasonLDCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsExtendedHoursReasonBSCNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ExtendedHoursReasonBSCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetExtendedHoursReasonBSCNull()
            Me(Me.tableCCMSEnrolments.ExtendedHoursReasonBSCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBSpecialReasonBSCNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBSpecialReasonBSCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBSpecialReasonBSCNull()
            Me(Me.tableCCMSEnrolments.CCBSpecialReasonBSCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsExtendedHoursReasonASCNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ExtendedHoursReasonASCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetExtendedHoursReasonASCNull()
            Me(Me.tableCCMSEnrolments.ExtendedHoursReasonASCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBSpecialReasonASCNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBSpecialReasonASCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBSpecialReasonASCNull()
            Me(Me.tableCCMSEnrolments.CCBSpecialReasonASCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsExtendedHoursReasonVACNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ExtendedHoursReasonVACColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetExtendedHoursReasonVACNull()
            Me(Me.tableCCMSEnrolments.ExtendedHoursReasonVACColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBSpecialReasonVACNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBSpecialReasonVACColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBSpecialReasonVACNull()
            Me(Me.tableCCMSEnrolments.CCBSpecialReasonVACColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsExtendedHoursReasonOCCNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.ExtendedHoursReasonOCCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetExtendedHoursReasonOCCNull()
            Me(Me.tableCCMSEnrolments.ExtendedHoursReasonOCCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBSpecialReasonOCCNull() As Boolean
            Return Me.IsNull(Me.tableCCMSEnrolments.CCBSpecialReasonOCCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBSpecialReasonOCCNull()
            Me(Me.tableCCMSEnrolments.CCBSpecialReasonOCCColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class CCMSEnrolmentsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CCMSEnrolmentsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As CCMSEnrolmentsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As CCMSEnrolmentsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
