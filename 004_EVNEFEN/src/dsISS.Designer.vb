Partial Public Class dsISS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ISCaseViewerDataTable
        Inherits Global.System.Data.TypedTableBase(Of ISCaseViewerRow)
        
        Private columnISCaseID As Global.System.Data.DataColumn
        
        Private columnEnrolmentID As Global.System.Data.DataColumn
        
        Private columnISCaseStartDate As Global.System.Data.DataColumn
        
        Private columnISCaseEndDate As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnISCaseType As Global.System.Data.DataColumn
        
        Private columnISReviewDate As Global.System.Data.DataColumn
        
        Private columnCCBApprovalID As Global.System.Data.DataColumn
        
        Private columnCareProvision As Global.System.Data.DataColumn
        
        Private columnCareEnviromentName As Global.System.Data.DataColumn
        
        Private columnIARegion As Global.System.Data.DataColumn
        
        Private columnIPFirstName As Global.System.Data.DataColumn
        
        Private columnIPLastName As Global.System.Data.DataColumn
        
        Private columnIAOrgName As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnAllowedNonFTFHours As Global.System.Data.DataColumn
        
        Private columnNonFTFHoursBalance As Global.System.Data.DataColumn
        
        Private columnEnrolmentType As Global.System.Data.DataColumn
        
        Private columnEnrolmentStatus As Global.System.Data.DataColumn
        
        Private columnChildFirstName As Global.System.Data.DataColumn
        
        Private columnChildLastName As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCaseViewerRowDeleted As ISCaseViewerRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddISCaseViewerRow(ByVal row As ISCaseViewerRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddISCaseViewerRow( _
                    ByVal ISCaseID As String,  _
                    ByVal EnrolmentID As String,  _
                    ByVal ISCaseStartDate As Date,  _
                    ByVal ISCaseEndDate As Date,  _
                    ByVal Status As String,  _
                    ByVal ISCaseType As String,  _
                    ByVal ISReviewDate As Date,  _
                    ByVal CCBApprovalID As String,  _
                    ByVal CareProvision As String,  _
                    ByVal CareEnviromentName As String,  _
                    ByVal IARegion As String,  _
                    ByVal IPFirstName As String,  _
                    ByVal IPLastName As String,  _
                    ByVal IAOrgName As String,  _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal AllowedNonFTFHours As String,  _
                    ByVal NonFTFHoursBalance As String,  _
                    ByVal EnrolmentType As String,  _
                    ByVal EnrolmentStatus As String,  _
                    ByVal ChildFirstName As String,  _
                    ByVal ChildLastName As String) As ISCaseViewerRow
            Dim rowISCaseViewerRow As ISCaseViewerRow = CType(Me.NewRow,ISCaseViewerRow)
            Dim columnValuesArray() As Object = New Object() {ISCaseID, EnrolmentID, ISCaseStartDate, ISCaseEndDate, Status, ISCaseType, ISReviewDate, CCBApprovalID, CareProvision, CareEnviromentName, IARegion, IPFirstName, IPLastName, IAOrgName, Nothing, ChgDate, ChgUser, AllowedNonFTFHours, NonFTFHoursBalance, EnrolmentType, EnrolmentStatus, ChildFirstName, ChildLastName}
            rowISCaseViewerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowISCaseViewerRow)
            Return rowISCaseViewerRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As ISCaseViewerRow
            Return CType(Me.Rows.Find(New Object() {ID}),ISCaseViewerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ISCaseViewerDataTable = CType(MyBase.Clone,ISCaseViewerDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ISCaseViewerDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnISCaseID = MyBase.Columns("ISCaseID")
            Me.columnEnrolmentID = MyBase.Columns("EnrolmentID")
            Me.columnISCaseStartDate = MyBase.Columns("ISCaseStartDate")
            Me.columnISCaseEndDate = MyBase.Columns("ISCaseEndDate")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnISCaseType = MyBase.Columns("ISCaseType")
            Me.columnISReviewDate = MyBase.Columns("ISReviewDate")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnCareProvision = MyBase.Columns("CareProvision")
            Me.columnCareEnviromentName = MyBase.Columns("CareEnviromentName")
            Me.columnIARegion = MyBase.Columns("IARegion")
            Me.columnIPFirstName = MyBase.Columns("IPFirstName")
            Me.columnIPLastName = MyBase.Columns("IPLastName")
            Me.columnIAOrgName = MyBase.Columns("IAOrgName")
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnAllowedNonFTFHours = MyBase.Columns("AllowedNonFTFHours")
            Me.columnNonFTFHoursBalance = MyBase.Columns("NonFTFHoursBalance")
            Me.columnEnrolmentType = MyBase.Columns("EnrolmentType")
            Me.columnEnrolmentStatus = MyBase.Columns("EnrolmentStatus")
            Me.columnChildFirstName = MyBase.Columns("ChildFirstName")
            Me.columnChildLastName = MyBase.Columns("ChildLastName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnISCaseID = New Global.System.Data.DataColumn("ISCaseID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISCaseID)
            Me.columnEnrolmentID = New Global.System.Data.DataColumn("EnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentID)
            Me.columnISCaseStartDate = New Global.System.Data.DataColumn("ISCaseStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISCaseStartDate)
            Me.columnISCaseEndDate = New Global.System.Data.DataColumn("ISCaseEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISCaseEndDate)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnISCaseType = New Global.System.Data.DataColumn("ISCaseType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISCaseType)
            Me.columnISReviewDate = New Global.System.Data.DataColumn("ISReviewDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISReviewDate)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnCareProvision = New Global.System.Data.DataColumn("CareProvision", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareProvision)
            Me.columnCareEnviromentName = New Global.System.Data.DataColumn("CareEnviromentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCareEnviromentName)
            Me.columnIARegion = New Global.System.Data.DataColumn("IARegion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIARegion)
            Me.columnIPFirstName = New Global.System.Data.DataColumn("IPFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPFirstName)
            Me.columnIPLastName = New Global.System.Data.DataColumn("IPLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPLastName)
            Me.columnIAOrgName = New Global.System.Data.DataColumn("IAOrgName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIAOrgName)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnAllowedNonFTFHours = New Global.System.Data.DataColumn("AllowedNonFTFHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowedNonFTFHours)
            Me.columnNonFTFHoursBalance = New Global.System.Data.DataColumn("NonFTFHoursBalance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNonFTFHoursBalance)
            Me.columnEnrolmentType = New Global.System.Data.DataColumn("EnrolmentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentType)
            Me.columnEnrolmentStatus = New Global.System.Data.DataColumn("EnrolmentStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentStatus)
            Me.columnChildFirstName = New Global.System.Data.DataColumn("ChildFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildFirstName)
            Me.columnChildLastName = New Global.System.Data.DataColumn("ChildLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildLastName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnISCaseID.MaxLength = 15
            Me.columnEnrolmentID.MaxLength = 15
            Me.columnStatus.MaxLength = 30
            Me.columnISCaseType.MaxLength = 30
            Me.columnCCBApprovalID.MaxLength = 15
            Me.columnCareProvision.MaxLength = 30
            Me.columnCareEnviromentName.MaxLength = 100
            Me.columnIARegion.MaxLength = 30
            Me.columnIPFirstName.MaxLength = 50
            Me.columnIPLastName.MaxLength = 50
            Me.columnIAOrgName.MaxLength = 100
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnAllowedNonFTFHours.MaxLength = 10
            Me.columnNonFTFHoursBalance.MaxLength = 10
            Me.columnEnrolmentType.MaxLength = 15
            Me.columnEnrolmentStatus.MaxLength = 30
            Me.columnChildFirstName.MaxLength = 50
            Me.columnChildLastName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewISCaseViewerRow() As ISCaseViewerRow
            Return CType(Me.NewRow,ISCaseViewerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ISCaseViewerRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ISCaseViewerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ISCaseViewerRowChanged(Me, New ISCaseViewerRowChangeEvent(CType(e.Row,ISCaseViewerRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ISCaseViewerRowChanging(Me, New ISCaseViewerRowChangeEvent(CType(e.Row,ISCaseViewerRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ISCaseViewerRowDeleted(Me, New ISCaseViewerRowChangeEvent(CType(e.Row,ISCaseViewerRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ISCaseViewerRowDeleting(Me, New ISCaseViewerRowChangeEvent(CType(e.Row,ISCaseViewerRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveISCaseViewerRow(ByVal row As ISCaseViewerRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsISS = New dsISS()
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
            attribute2.FixedValue = "ISCaseViewerDataTable"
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
    Partial Public Class ISCaseEnrolmentDataTable
        Inherits Global.System.Data.TypedTableBase(Of ISCaseEnrolmentRow)
        
        Private columnEnrolmentId As Global.System.Data.DataColumn
        
        Private columnISCaseId As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnReviewDate As Global.System.Data.DataColumn
        
        Private columnISFFirstName As Global.System.Data.DataColumn
        
        Private columnISFLastName As Global.System.Data.DataColumn
        
        Private columnSetting As Global.System.Data.DataColumn
        
        Private columnISARegion As Global.System.Data.DataColumn
        
        Private columnISAOrgName As Global.System.Data.DataColumn
        
        Private columnTotalISNonFaceToFaceHrsAllowed As Global.System.Data.DataColumn
        
        Private columnISNonFaceToFaceHrsBalance As Global.System.Data.DataColumn
        
        Private columnPrimaryCarerId As Global.System.Data.DataColumn
        
        Private columnPrimaryCarerFirstName As Global.System.Data.DataColumn
        
        Private columnPrimaryCarerLastName As Global.System.Data.DataColumn
        
        Private columnPrimayCarerPostCode As Global.System.Data.DataColumn
        
        Private columnBackup2CarerId As Global.System.Data.DataColumn
        
        Private columnBackup2CarerFirstName As Global.System.Data.DataColumn
        
        Private columnBackup2CarerLastName As Global.System.Data.DataColumn
        
        Private columnBackup2CarerPostCode As Global.System.Data.DataColumn
        
        Private columnBackup3CarerId As Global.System.Data.DataColumn
        
        Private columnBackup3CarerFirstName As Global.System.Data.DataColumn
        
        Private columnBackup3CarerLastName As Global.System.Data.DataColumn
        
        Private columnBackup3CarerPostCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ISCaseEnrolment"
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
        Public ReadOnly Property EnrolmentIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnrolmentId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISCaseIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISCaseId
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
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReviewDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReviewDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISFFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISFFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISFLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISFLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SettingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSetting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISARegionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISARegion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISAOrgNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISAOrgName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalISNonFaceToFaceHrsAllowedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalISNonFaceToFaceHrsAllowed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISNonFaceToFaceHrsBalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISNonFaceToFaceHrsBalance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryCarerIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryCarerId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryCarerFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryCarerFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimaryCarerLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimaryCarerLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrimayCarerPostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimayCarerPostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Backup2CarerIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackup2CarerId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Backup2CarerFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackup2CarerFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Backup2CarerLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackup2CarerLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Backup2CarerPostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackup2CarerPostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Backup3CarerIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackup3CarerId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Backup3CarerFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackup3CarerFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Backup3CarerLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackup3CarerLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Backup3CarerPostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackup3CarerPostCode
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
        
    End Class
    
End Class
