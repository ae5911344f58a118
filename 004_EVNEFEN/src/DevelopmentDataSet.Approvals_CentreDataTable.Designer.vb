Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Approvals_CentreDataTable
        Inherits Global.System.Data.TypedTableBase(Of Approvals_CentreRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnKmUserId As Global.System.Data.DataColumn
        
        Private columnCCBApprovalID As Global.System.Data.DataColumn
        
        Private columnServiceType As Global.System.Data.DataColumn
        
        Private columnApprovalSourceSystemCode As Global.System.Data.DataColumn
        
        Private columnCCBStartDate As Global.System.Data.DataColumn
        
        Private columnCCBEndDate As Global.System.Data.DataColumn
        
        Private columnCCBApprovalStatus As Global.System.Data.DataColumn
        
        Private columnCCBPendingClosureDate As Global.System.Data.DataColumn
        
        Private columnServiceName As Global.System.Data.DataColumn
        
        Private columnServiceAddress1 As Global.System.Data.DataColumn
        
        Private columnServiceAddress2 As Global.System.Data.DataColumn
        
        Private columnServiceSuburb As Global.System.Data.DataColumn
        
        Private columnServiceState As Global.System.Data.DataColumn
        
        Private columnServicePostcode As Global.System.Data.DataColumn
        
        Private columnServiceABN As Global.System.Data.DataColumn
        
        Private columnServicePhoneNumber As Global.System.Data.DataColumn
        
        Private columnServiceFaxNumber As Global.System.Data.DataColumn
        
        Private columnServiceEmail As Global.System.Data.DataColumn
        
        Private columnServiceWebAddress As Global.System.Data.DataColumn
        
        Private columnOperatorName As Global.System.Data.DataColumn
        
        Private columnOperatorAddress1 As Global.System.Data.DataColumn
        
        Private columnOperatorAddress2 As Global.System.Data.DataColumn
        
        Private columnOperatorSuburb As Global.System.Data.DataColumn
        
        Private columnOperatorState As Global.System.Data.DataColumn
        
        Private columnOperatorPostcode As Global.System.Data.DataColumn
        
        Private columnPostalAddress1 As Global.System.Data.DataColumn
        
        Private columnPostalAddress2 As Global.System.Data.DataColumn
        
        Private columnPostalSuburb As Global.System.Data.DataColumn
        
        Private columnPostalState As Global.System.Data.DataColumn
        
        Private columnPostalPostcode As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnKmUserId = MyBase.Columns("KmUserId")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnServiceType = MyBase.Columns("ServiceType")
            Me.columnApprovalSourceSystemCode = MyBase.Columns("ApprovalSourceSystemCode")
            Me.columnCCBStartDate = MyBase.Columns("CCBStartDate")
            Me.columnCCBEndDate = MyBase.Columns("CCBEndDate")
            Me.columnCCBApprovalStatus = MyBase.Columns("CCBApprovalStatus")
            Me.columnCCBPendingClosureDate = MyBase.Columns("CCBPendingClosureDate")
            Me.columnServiceName = MyBase.Columns("ServiceName")
            Me.columnServiceAddress1 = MyBase.Columns("ServiceAddress1")
            Me.columnServiceAddress2 = MyBase.Columns("ServiceAddress2")
            Me.columnServiceSuburb = MyBase.Columns("ServiceSuburb")
            Me.columnServiceState = MyBase.Columns("ServiceState")
            Me.columnServicePostcode = MyBase.Columns("ServicePostcode")
            Me.columnServiceABN = MyBase.Columns("ServiceABN")
            Me.columnServicePhoneNumber = MyBase.Columns("ServicePhoneNumber")
            Me.columnServiceFaxNumber = MyBase.Columns("ServiceFaxNumber")
            Me.columnServiceEmail = MyBase.Columns("ServiceEmail")
            Me.columnServiceWebAddress = MyBase.Columns("ServiceWebAddress")
            Me.columnOperatorName = MyBase.Columns("OperatorName")
            Me.columnOperatorAddress1 = MyBase.Columns("OperatorAddress1")
            Me.columnOperatorAddress2 = MyBase.Columns("OperatorAddress2")
            Me.columnOperatorSuburb = MyBase.Columns("OperatorSuburb")
            Me.columnOperatorState = MyBase.Columns("OperatorState")
            Me.columnOperatorPostcode = MyBase.Columns("OperatorPostcode")
            Me.columnPostalAddress1 = MyBase.Columns("PostalAddress1")
            Me.columnPostalAddress2 = MyBase.Columns("PostalAddress2")
            Me.columnPostalSuburb = MyBase.Columns("PostalSuburb")
            Me.columnPostalState = MyBase.Columns("PostalState")
            Me.columnPostalPostcode = MyBase.Columns("PostalPostcode")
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
            Me.columnKmUserId = New Global.System.Data.DataColumn("KmUserId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKmUserId)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnServiceType = New Global.System.Data.DataColumn("ServiceType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceType)
            Me.columnApprovalSourceSystemCode = New Global.System.Data.DataColumn("ApprovalSourceSystemCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApprovalSourceSystemCode)
            Me.columnCCBStartDate = New Global.System.Data.DataColumn("CCBStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBStartDate)
            Me.columnCCBEndDate = New Global.System.Data.DataColumn("CCBEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBEndDate)
            Me.columnCCBApprovalStatus = New Global.System.Data.DataColumn("CCBApprovalStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalStatus)
            Me.columnCCBPendingClosureDate = New Global.System.Data.DataColumn("CCBPendingClosureDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPendingClosureDate)
            Me.columnServiceName = New Global.System.Data.DataColumn("ServiceName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceName)
            Me.columnServiceAddress1 = New Global.System.Data.DataColumn("ServiceAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceAddress1)
            Me.columnServiceAddress2 = New Global.System.Data.DataColumn("ServiceAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceAddress2)
            Me.columnServiceSuburb = New Global.System.Data.DataColumn("ServiceSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceSuburb)
            Me.columnServiceState = New Global.System.Data.DataColumn("ServiceState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceState)
            Me.columnServicePostcode = New Global.System.Data.DataColumn("ServicePostcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServicePostcode)
            Me.columnServiceABN = New Global.System.Data.DataColumn("ServiceABN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceABN)
            Me.columnServicePhoneNumber = New Global.System.Data.DataColumn("ServicePhoneNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServicePhoneNumber)
            Me.columnServiceFaxNumber = New Global.System.Data.DataColumn("ServiceFaxNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceFaxNumber)
            Me.columnServiceEmail = New Global.System.Data.DataColumn("ServiceEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceEmail)
            Me.columnServiceWebAddress = New Global.System.Data.DataColumn("ServiceWebAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceWebAddress)
            Me.columnOperatorName = New Global.System.Data.DataColumn("OperatorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorName)
            Me.columnOperatorAddress1 = New Global.System.Data.DataColumn("OperatorAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorAddress1)
            Me.columnOperatorAddress2 = New Global.System.Data.DataColumn("OperatorAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorAddress2)
            Me.columnOperatorSuburb = New Global.System.Data.DataColumn("OperatorSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorSuburb)
            Me.columnOperatorState = New Global.System.Data.DataColumn("OperatorState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorState)
            Me.columnOperatorPostcode = New Global.System.Data.DataColumn("OperatorPostcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorPostcode)
            Me.columnPostalAddress1 = New Global.System.Data.DataColumn("PostalAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalAddress1)
            Me.columnPostalAddress2 = New Global.System.Data.DataColumn("PostalAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalAddress2)
            Me.columnPostalSuburb = New Global.System.Data.DataColumn("PostalSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalSuburb)
            Me.columnPostalState = New Global.System.Data.DataColumn("PostalState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalState)
            Me.columnPostalPostcode = New Global.System.Data.DataColumn("PostalPostcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalPostcode)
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
            Me.columnCCBApprovalID.MaxLength = 15
            Me.columnServiceType.MaxLength = 30
            Me.columnApprovalSourceSystemCode.MaxLength = 30
            Me.columnCCBApprovalStatus.MaxLength = 30
            Me.columnCCBPendingClosureDate.MaxLength = 10
            Me.columnServiceName.MaxLength = 255
            Me.columnServiceAddress1.MaxLength = 60
            Me.columnServiceAddress2.MaxLength = 100
            Me.columnServiceSuburb.MaxLength = 50
            Me.columnServiceState.MaxLength = 10
            Me.columnServicePostcode.MaxLength = 30
            Me.columnServiceABN.MaxLength = 11
            Me.columnServicePhoneNumber.MaxLength = 30
            Me.columnServiceFaxNumber.MaxLength = 40
            Me.columnServiceEmail.MaxLength = 50
            Me.columnServiceWebAddress.MaxLength = 255
            Me.columnOperatorName.MaxLength = 255
            Me.columnOperatorAddress1.MaxLength = 60
            Me.columnOperatorAddress2.MaxLength = 100
            Me.columnOperatorSuburb.MaxLength = 50
            Me.columnOperatorState.MaxLength = 10
            Me.columnOperatorPostcode.MaxLength = 30
            Me.columnPostalAddress1.MaxLength = 60
            Me.columnPostalAddress2.MaxLength = 100
            Me.columnPostalSuburb.MaxLength = 50
            Me.columnPostalState.MaxLength = 10
            Me.columnPostalPostcode.MaxLength = 30
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewApprovals_CentreRow() As Approvals_CentreRow
            Return CType(Me.NewRow,Approvals_CentreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Approvals_CentreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Approvals_CentreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Approvals_CentreRowChangedEvent) Is Nothing) Then
                RaiseEvent Approvals_CentreRowChanged(Me, New Approvals_CentreRowChangeEvent(CType(e.Row,Approvals_CentreRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Approvals_CentreRowChangingEvent) Is Nothing) Then
                RaiseEvent Approvals_CentreRowChanging(Me, New Approvals_CentreRowChangeEvent(CType(e.Row,Approvals_CentreRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Approvals_CentreRowDeletedEvent) Is Nothing) Then
                RaiseEvent Approvals_CentreRowDeleted(Me, New Approvals_CentreRowChangeEvent(CType(e.Row,Approvals_CentreRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Approvals_CentreRowDeletingEvent) Is Nothing) Then
                RaiseEvent Approvals_CentreRowDeleting(Me, New Approvals_CentreRowChangeEvent(CType(e.Row,Approvals_CentreRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveApprovals_CentreRow(ByVal row As Approvals_CentreRow)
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
            attribute2.FixedValue = "Approvals_CentreDataTable"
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
    Partial Public Class Approvals_FeesDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Approvals_FeesDetailsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnFeeDetailRowID As Global.System.Data.DataColumn
        
        Private columnAgeGroup As Global.System.Data.DataColumn
        
        Private columnPeriod As Global.System.Data.DataColumn
        
        Private columnRateMin As Global.System.Data.DataColumn
        
        Private columnRateMax As Global.System.Data.DataColumn
        
        Private columnNappiesIncluded As Global.System.Data.DataColumn
        
        Private columnBreakfastIncluded As Global.System.Data.DataColumn
        
        Private columnMorningTeaIncluded As Global.System.Data.DataColumn
        
        Private columnLunchIncluded As Global.System.Data.DataColumn
        
        Private columnAfternoonTeaIncluded As Global.System.Data.DataColumn
        
        Private columnOtherMealsIncluded As Global.System.Data.DataColumn
        
        Private columnFeeHeaderRowID As Global.System.Data.DataColumn
        
        Private columnCCBApprovalID As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Approvals_FeesDetails"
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
        Public ReadOnly Property FeeDetailRowIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeeDetailRowID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AgeGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgeGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RateMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRateMin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RateMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRateMax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NappiesIncludedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNappiesIncluded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BreakfastIncludedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreakfastIncluded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MorningTeaIncludedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMorningTeaIncluded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LunchIncludedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLunchIncluded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AfternoonTeaIncludedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAfternoonTeaIncluded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OtherMealsIncludedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherMealsIncluded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FeeHeaderRowIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeeHeaderRowID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Approvals_FeesDetailsRow
            Get
                Return CType(Me.Rows(index),Approvals_FeesDetailsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Approvals_FeesDetailsRowChanging As Approvals_FeesDetailsRowChangeEventHandler
        
    End Class
    
End Class
