Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCSEnrolmentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCSEnrolmentsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        Private columnenrolmentGuid As Global.System.Data.DataColumn
        
        Private columnenrolmentID As Global.System.Data.DataColumn
        
        Private columncreatedDateTime As Global.System.Data.DataColumn
        
        Private columnlastUpdatedDateTime As Global.System.Data.DataColumn
        
        Private columnnoticeType As Global.System.Data.DataColumn
        
        Private columnlateSubmissionReason As Global.System.Data.DataColumn
        
        Private columnarrangementType As Global.System.Data.DataColumn
        
        Private columnarrangementStartDate As Global.System.Data.DataColumn
        
        Private columnarrangementEndDate As Global.System.Data.DataColumn
        
        Private columnsigningPartyIndividualLastName As Global.System.Data.DataColumn
        
        Private columnsigningPartyIndividualFirstName As Global.System.Data.DataColumn
        
        Private columnsigningPartyOrganisationName As Global.System.Data.DataColumn
        
        Private columnindividualLastName As Global.System.Data.DataColumn
        
        Private columnindividualFirstName As Global.System.Data.DataColumn
        
        Private columnindividualDateOfBirth As Global.System.Data.DataColumn
        
        Private columnindividualCRN As Global.System.Data.DataColumn
        
        Private columnchildLastName As Global.System.Data.DataColumn
        
        Private columnchildFirstName As Global.System.Data.DataColumn
        
        Private columnchildDateOfBirth As Global.System.Data.DataColumn
        
        Private columnchildCRN As Global.System.Data.DataColumn
        
        Private columnisChildInStateCare As Global.System.Data.DataColumn
        
        Private columnusualEducatorPersonID As Global.System.Data.DataColumn
        
        Private columnusualEducatorAddressLine1 As Global.System.Data.DataColumn
        
        Private columnusualEducatorAddressLine2 As Global.System.Data.DataColumn
        
        Private columnusualEducatorAddressSuburb As Global.System.Data.DataColumn
        
        Private columnusualEducatorAddressState As Global.System.Data.DataColumn
        
        Private columnusualEducatorAddressPostCode As Global.System.Data.DataColumn
        
        Private columnsessionIndicator As Global.System.Data.DataColumn
        
        Private columnnumberOfWeeksCycle As Global.System.Data.DataColumn
        
        Private columnisRecordOverwritten As Global.System.Data.DataColumn
        
        Private columncentreGuid As Global.System.Data.DataColumn
        
        Private columnchildGuid As Global.System.Data.DataColumn
        
        Private columnlatestStatus As Global.System.Data.DataColumn
        
        Private columnlatestStatusReason As Global.System.Data.DataColumn
        
        Private columnlatestStatusDateTime As Global.System.Data.DataColumn
        
        Private columnlastEnrolmentSubmittedTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnModifiedOn = New Global.System.Data.DataColumn("ModifiedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedOn)
            Me.columnModifiedBy = New Global.System.Data.DataColumn("ModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedBy)
            Me.columnenrolmentGuid = New Global.System.Data.DataColumn("enrolmentGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenrolmentGuid)
            Me.columnenrolmentID = New Global.System.Data.DataColumn("enrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenrolmentID)
            Me.columncreatedDateTime = New Global.System.Data.DataColumn("createdDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreatedDateTime)
            Me.columnlastUpdatedDateTime = New Global.System.Data.DataColumn("lastUpdatedDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastUpdatedDateTime)
            Me.columnnoticeType = New Global.System.Data.DataColumn("noticeType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoticeType)
            Me.columnlateSubmissionReason = New Global.System.Data.DataColumn("lateSubmissionReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlateSubmissionReason)
            Me.columnarrangementType = New Global.System.Data.DataColumn("arrangementType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarrangementType)
            Me.columnarrangementStartDate = New Global.System.Data.DataColumn("arrangementStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarrangementStartDate)
            Me.columnarrangementEndDate = New Global.System.Data.DataColumn("arrangementEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarrangementEndDate)
            Me.columnsigningPartyIndividualLastName = New Global.System.Data.DataColumn("signingPartyIndividualLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsigningPartyIndividualLastName)
            Me.columnsigningPartyIndividualFirstName = New Global.System.Data.DataColumn("signingPartyIndividualFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsigningPartyIndividualFirstName)
            Me.columnsigningPartyOrganisationName = New Global.System.Data.DataColumn("signingPartyOrganisationName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsigningPartyOrganisationName)
            Me.columnindividualLastName = New Global.System.Data.DataColumn("individualLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindividualLastName)
            Me.columnindividualFirstName = New Global.System.Data.DataColumn("individualFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindividualFirstName)
            Me.columnindividualDateOfBirth = New Global.System.Data.DataColumn("individualDateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindividualDateOfBirth)
            Me.columnindividualCRN = New Global.System.Data.DataColumn("individualCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindividualCRN)
            Me.columnchildLastName = New Global.System.Data.DataColumn("childLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildLastName)
            Me.columnchildFirstName = New Global.System.Data.DataColumn("childFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildFirstName)
            Me.columnchildDateOfBirth = New Global.System.Data.DataColumn("childDateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildDateOfBirth)
            Me.columnchildCRN = New Global.System.Data.DataColumn("childCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildCRN)
            Me.columnisChildInStateCare = New Global.System.Data.DataColumn("isChildInStateCare", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnisChildInStateCare)
            Me.columnusualEducatorPersonID = New Global.System.Data.DataColumn("usualEducatorPersonID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusualEducatorPersonID)
            Me.columnusualEducatorAddressLine1 = New Global.System.Data.DataColumn("usualEducatorAddressLine1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusualEducatorAddressLine1)
            Me.columnusualEducatorAddressLine2 = New Global.System.Data.DataColumn("usualEducatorAddressLine2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusualEducatorAddressLine2)
            Me.columnusualEducatorAddressSuburb = New Global.System.Data.DataColumn("usualEducatorAddressSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusualEducatorAddressSuburb)
            Me.columnusualEducatorAddressState = New Global.System.Data.DataColumn("usualEducatorAddressState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusualEducatorAddressState)
            Me.columnusualEducatorAddressPostCode = New Global.System.Data.DataColumn("usualEducatorAddressPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusualEducatorAddressPostCode)
            Me.columnsessionIndicator = New Global.System.Data.DataColumn("sessionIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsessionIndicator)
            Me.columnnumberOfWeeksCycle = New Global.System.Data.DataColumn("numberOfWeeksCycle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumberOfWeeksCycle)
            Me.columnisRecordOverwritten = New Global.System.Data.DataColumn("isRecordOverwritten", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnisRecordOverwritten)
            Me.columncentreGuid = New Global.System.Data.DataColumn("centreGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncentreGuid)
            Me.columnchildGuid = New Global.System.Data.DataColumn("childGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchildGuid)
            Me.columnlatestStatus = New Global.System.Data.DataColumn("latestStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlatestStatus)
            Me.columnlatestStatusReason = New Global.System.Data.DataColumn("latestStatusReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlatestStatusReason)
            Me.columnlatestStatusDateTime = New Global.System.Data.DataColumn("latestStatusDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlatestStatusDateTime)
            Me.columnlastEnrolmentSubmittedTime = New Global.System.Data.DataColumn("lastEnrolmentSubmittedTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastEnrolmentSubmittedTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnModifiedBy.MaxLength = 50
            Me.columnenrolmentGuid.MaxLength = 36
            Me.columnenrolmentID.MaxLength = 20
            Me.columnnoticeType.MaxLength = 4
            Me.columnlateSubmissionReason.MaxLength = 536870910
            Me.columnarrangementType.MaxLength = 6
            Me.columnsigningPartyIndividualLastName.MaxLength = 40
            Me.columnsigningPartyIndividualFirstName.MaxLength = 40
            Me.columnsigningPartyOrganisationName.MaxLength = 160
            Me.columnindividualLastName.MaxLength = 40
            Me.columnindividualFirstName.MaxLength = 40
            Me.columnindividualCRN.MaxLength = 10
            Me.columnchildLastName.MaxLength = 40
            Me.columnchildFirstName.MaxLength = 40
            Me.columnchildCRN.MaxLength = 10
            Me.columnusualEducatorPersonID.MaxLength = 20
            Me.columnusualEducatorAddressLine1.MaxLength = 60
            Me.columnusualEducatorAddressLine2.MaxLength = 40
            Me.columnusualEducatorAddressSuburb.MaxLength = 40
            Me.columnusualEducatorAddressState.MaxLength = 3
            Me.columnusualEducatorAddressPostCode.MaxLength = 4
            Me.columnsessionIndicator.MaxLength = 1
            Me.columnnumberOfWeeksCycle.MaxLength = 1
            Me.columncentreGuid.MaxLength = 36
            Me.columnchildGuid.MaxLength = 36
            Me.columnlatestStatus.MaxLength = 50
            Me.columnlatestStatusReason.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCCSEnrolmentsRow() As CCSEnrolmentsRow
            Return CType(Me.NewRow,CCSEnrolmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCSEnrolmentsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCSEnrolmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CCSEnrolmentsRowChangedEvent) Is Nothing) Then
                RaiseEvent CCSEnrolmentsRowChanged(Me, New CCSEnrolmentsRowChangeEvent(CType(e.Row,CCSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CCSEnrolmentsRowChangingEvent) Is Nothing) Then
                RaiseEvent CCSEnrolmentsRowChanging(Me, New CCSEnrolmentsRowChangeEvent(CType(e.Row,CCSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CCSEnrolmentsRowDeletedEvent) Is Nothing) Then
                RaiseEvent CCSEnrolmentsRowDeleted(Me, New CCSEnrolmentsRowChangeEvent(CType(e.Row,CCSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CCSEnrolmentsRowDeletingEvent) Is Nothing) Then
                RaiseEvent CCSEnrolmentsRowDeleting(Me, New CCSEnrolmentsRowChangeEvent(CType(e.Row,CCSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCCSEnrolmentsRow(ByVal row As CCSEnrolmentsRow)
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
            attribute2.FixedValue = "CCSEnrolmentsDataTable"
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
    Partial Public Class CCSEnrolmentSessionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCSEnrolmentSessionsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        Private columnenrolmentSessionsGuid As Global.System.Data.DataColumn
        
        Private columnenrolmentGuid As Global.System.Data.DataColumn
        
        Private columnenrolmentID As Global.System.Data.DataColumn
        
        Private columncycleWeekNumber As Global.System.Data.DataColumn
        
        Private columnsessionType As Global.System.Data.DataColumn
        
        Private columnsessionDay As Global.System.Data.DataColumn
        
        Private columnstartTime As Global.System.Data.DataColumn
        
        Private columnendTime As Global.System.Data.DataColumn
        
        Private columnstandardAmount As Global.System.Data.DataColumn
        
        Private columnsessionUnitOfMeasure As Global.System.Data.DataColumn
        
        Private columncasualSessionDescription As Global.System.Data.DataColumn
        
        Private columnhoursInCasualSession As Global.System.Data.DataColumn
        
        Private columnsessionID As Global.System.Data.DataColumn
        
        Private columnSessionsGuid As Global.System.Data.DataColumn
        
        Private columnchildGuid As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CCSEnrolmentSessions"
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property enrolmentSessionsGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenrolmentSessionsGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property enrolmentGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenrolmentGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property enrolmentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenrolmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cycleWeekNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncycleWeekNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sessionTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsessionType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sessionDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsessionDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property startTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstartTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property endTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnendTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property standardAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstandardAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sessionUnitOfMeasureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsessionUnitOfMeasure
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property casualSessionDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncasualSessionDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property hoursInCasualSessionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhoursInCasualSession
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sessionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsessionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SessionsGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionsGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property childGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchildGuid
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CCSEnrolmentSessionsRow
            Get
                Return CType(Me.Rows(index),CCSEnrolmentSessionsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCSEnrolmentSessionsRowChanging As CCSEnrolmentSessionsRowChangeEventHandler
        
    End Class
    
End Class
