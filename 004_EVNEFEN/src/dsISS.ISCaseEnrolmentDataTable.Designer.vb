Partial Public Class dsISS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ISCaseEnrolmentDataTable
        Inherits Global.System.Data.TypedTableBase(Of ISCaseEnrolmentRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCaseEnrolmentRowChanging As ISCaseEnrolmentRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCaseEnrolmentRowChanged As ISCaseEnrolmentRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCaseEnrolmentRowDeleting As ISCaseEnrolmentRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ISCaseEnrolmentRowDeleted As ISCaseEnrolmentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ISCaseEnrolmentRow
            Get
                Return CType(Me.Rows(index),ISCaseEnrolmentRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddISCaseEnrolmentRow(ByVal row As ISCaseEnrolmentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddISCaseEnrolmentRow( _
                    ByVal EnrolmentId As String,  _
                    ByVal ISCaseId As String,  _
                    ByVal StartDate As String,  _
                    ByVal EndDate As String,  _
                    ByVal Type As String,  _
                    ByVal ReviewDate As String,  _
                    ByVal ISFFirstName As String,  _
                    ByVal ISFLastName As String,  _
                    ByVal Setting As String,  _
                    ByVal ISARegion As String,  _
                    ByVal ISAOrgName As String,  _
                    ByVal TotalISNonFaceToFaceHrsAllowed As String,  _
                    ByVal ISNonFaceToFaceHrsBalance As String,  _
                    ByVal PrimaryCarerId As String,  _
                    ByVal PrimaryCarerFirstName As String,  _
                    ByVal PrimaryCarerLastName As String,  _
                    ByVal PrimayCarerPostCode As String,  _
                    ByVal Backup2CarerId As String,  _
                    ByVal Backup2CarerFirstName As String,  _
                    ByVal Backup2CarerLastName As String,  _
                    ByVal Backup2CarerPostCode As String,  _
                    ByVal Backup3CarerId As String,  _
                    ByVal Backup3CarerFirstName As String,  _
                    ByVal Backup3CarerLastName As String,  _
                    ByVal Backup3CarerPostCode As String) As ISCaseEnrolmentRow
            Dim rowISCaseEnrolmentRow As ISCaseEnrolmentRow = CType(Me.NewRow,ISCaseEnrolmentRow)
            Dim columnValuesArray() As Object = New Object() {EnrolmentId, ISCaseId, StartDate, EndDate, Type, ReviewDate, ISFFirstName, ISFLastName, Setting, ISARegion, ISAOrgName, TotalISNonFaceToFaceHrsAllowed, ISNonFaceToFaceHrsBalance, PrimaryCarerId, PrimaryCarerFirstName, PrimaryCarerLastName, PrimayCarerPostCode, Backup2CarerId, Backup2CarerFirstName, Backup2CarerLastName, Backup2CarerPostCode, Backup3CarerId, Backup3CarerFirstName, Backup3CarerLastName, Backup3CarerPostCode}
            rowISCaseEnrolmentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowISCaseEnrolmentRow)
            Return rowISCaseEnrolmentRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ISCaseEnrolmentDataTable = CType(MyBase.Clone,ISCaseEnrolmentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ISCaseEnrolmentDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEnrolmentId = MyBase.Columns("EnrolmentId")
            Me.columnISCaseId = MyBase.Columns("ISCaseId")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnType = MyBase.Columns("Type")
            Me.columnReviewDate = MyBase.Columns("ReviewDate")
            Me.columnISFFirstName = MyBase.Columns("ISFFirstName")
            Me.columnISFLastName = MyBase.Columns("ISFLastName")
            Me.columnSetting = MyBase.Columns("Setting")
            Me.columnISARegion = MyBase.Columns("ISARegion")
            Me.columnISAOrgName = MyBase.Columns("ISAOrgName")
            Me.columnTotalISNonFaceToFaceHrsAllowed = MyBase.Columns("TotalISNonFaceToFaceHrsAllowed")
            Me.columnISNonFaceToFaceHrsBalance = MyBase.Columns("ISNonFaceToFaceHrsBalance")
            Me.columnPrimaryCarerId = MyBase.Columns("PrimaryCarerId")
            Me.columnPrimaryCarerFirstName = MyBase.Columns("PrimaryCarerFirstName")
            Me.columnPrimaryCarerLastName = MyBase.Columns("PrimaryCarerLastName")
            Me.columnPrimayCarerPostCode = MyBase.Columns("PrimayCarerPostCode")
            Me.columnBackup2CarerId = MyBase.Columns("Backup2CarerId")
            Me.columnBackup2CarerFirstName = MyBase.Columns("Backup2CarerFirstName")
            Me.columnBackup2CarerLastName = MyBase.Columns("Backup2CarerLastName")
            Me.columnBackup2CarerPostCode = MyBase.Columns("Backup2CarerPostCode")
            Me.columnBackup3CarerId = MyBase.Columns("Backup3CarerId")
            Me.columnBackup3CarerFirstName = MyBase.Columns("Backup3CarerFirstName")
            Me.columnBackup3CarerLastName = MyBase.Columns("Backup3CarerLastName")
            Me.columnBackup3CarerPostCode = MyBase.Columns("Backup3CarerPostCode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEnrolmentId = New Global.System.Data.DataColumn("EnrolmentId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentId)
            Me.columnISCaseId = New Global.System.Data.DataColumn("ISCaseId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISCaseId)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnReviewDate = New Global.System.Data.DataColumn("ReviewDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReviewDate)
            Me.columnISFFirstName = New Global.System.Data.DataColumn("ISFFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISFFirstName)
            Me.columnISFLastName = New Global.System.Data.DataColumn("ISFLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISFLastName)
            Me.columnSetting = New Global.System.Data.DataColumn("Setting", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSetting)
            Me.columnISARegion = New Global.System.Data.DataColumn("ISARegion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISARegion)
            Me.columnISAOrgName = New Global.System.Data.DataColumn("ISAOrgName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAOrgName)
            Me.columnTotalISNonFaceToFaceHrsAllowed = New Global.System.Data.DataColumn("TotalISNonFaceToFaceHrsAllowed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalISNonFaceToFaceHrsAllowed)
            Me.columnISNonFaceToFaceHrsBalance = New Global.System.Data.DataColumn("ISNonFaceToFaceHrsBalance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISNonFaceToFaceHrsBalance)
            Me.columnPrimaryCarerId = New Global.System.Data.DataColumn("PrimaryCarerId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryCarerId)
            Me.columnPrimaryCarerFirstName = New Global.System.Data.DataColumn("PrimaryCarerFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryCarerFirstName)
            Me.columnPrimaryCarerLastName = New Global.System.Data.DataColumn("PrimaryCarerLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryCarerLastName)
            Me.columnPrimayCarerPostCode = New Global.System.Data.DataColumn("PrimayCarerPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimayCarerPostCode)
            Me.columnBackup2CarerId = New Global.System.Data.DataColumn("Backup2CarerId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackup2CarerId)
            Me.columnBackup2CarerFirstName = New Global.System.Data.DataColumn("Backup2CarerFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackup2CarerFirstName)
            Me.columnBackup2CarerLastName = New Global.System.Data.DataColumn("Backup2CarerLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackup2CarerLastName)
            Me.columnBackup2CarerPostCode = New Global.System.Data.DataColumn("Backup2CarerPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackup2CarerPostCode)
            Me.columnBackup3CarerId = New Global.System.Data.DataColumn("Backup3CarerId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackup3CarerId)
            Me.columnBackup3CarerFirstName = New Global.System.Data.DataColumn("Backup3CarerFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackup3CarerFirstName)
            Me.columnBackup3CarerLastName = New Global.System.Data.DataColumn("Backup3CarerLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackup3CarerLastName)
            Me.columnBackup3CarerPostCode = New Global.System.Data.DataColumn("Backup3CarerPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackup3CarerPostCode)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewISCaseEnrolmentRow() As ISCaseEnrolmentRow
            Return CType(Me.NewRow,ISCaseEnrolmentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ISCaseEnrolmentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ISCaseEnrolmentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ISCaseEnrolmentRowChanged(Me, New ISCaseEnrolmentRowChangeEvent(CType(e.Row,ISCaseEnrolmentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ISCaseEnrolmentRowChanging(Me, New ISCaseEnrolmentRowChangeEvent(CType(e.Row,ISCaseEnrolmentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ISCaseEnrolmentRowDeleted(Me, New ISCaseEnrolmentRowChangeEvent(CType(e.Row,ISCaseEnrolmentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ISCaseEnrolmentRowDeleting(Me, New ISCaseEnrolmentRowChangeEvent(CType(e.Row,ISCaseEnrolmentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveISCaseEnrolmentRow(ByVal row As ISCaseEnrolmentRow)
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
            attribute2.FixedValue = "ISCaseEnrolmentDataTable"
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
    Partial Public Class DaysOfCareDataTable
        Inherits Global.System.Data.TypedTableBase(Of DaysOfCareRow)
        
        Private columnEnrolmentId As Global.System.Data.DataColumn
        
        Private columnISCaseId As Global.System.Data.DataColumn
        
        Private columnFaHCSIAChildId As Global.System.Data.DataColumn
        
        Private columnDayOfCare As Global.System.Data.DataColumn
        
        Private columnPaymentType As Global.System.Data.DataColumn
        
        Private columnVariableWeek As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DaysOfCare"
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
        Public ReadOnly Property FaHCSIAChildIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaHCSIAChildId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DayOfCareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDayOfCare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaymentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VariableWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVariableWeek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DaysOfCareRow
            Get
                Return CType(Me.Rows(index),DaysOfCareRow)
            End Get
        End Property
        
    End Class
    
End Class
