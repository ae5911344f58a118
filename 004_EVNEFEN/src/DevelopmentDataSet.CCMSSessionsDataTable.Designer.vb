Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCMSSessionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSSessionsRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSSessionsRowChanged As CCMSSessionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSSessionsRowDeleting As CCMSSessionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSSessionsRowDeleted As CCMSSessionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCCMSSessionsRow(ByVal row As CCMSSessionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCCMSSessionsRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal AttendanceID As String,  _
                    ByVal ServiceProviderSessionReference As String,  _
                    ByVal SessionDate As Date,  _
                    ByVal SessionType As String,  _
                    ByVal SessionHours As String,  _
                    ByVal SessionStartTime As Date,  _
                    ByVal SessionEndTime As Date,  _
                    ByVal AttendedHours As String,  _
                    ByVal FeeCharged As Decimal,  _
                    ByVal AdditionalAbsenceReason As String,  _
                    ByVal JFASession As String,  _
                    ByVal CarerID As String,  _
                    ByVal TimeIn1 As Date,  _
                    ByVal TimeOut1 As Date,  _
                    ByVal TimeIn2 As Date,  _
                    ByVal TimeOut2 As Date,  _
                    ByVal TimeIn3 As Date,  _
                    ByVal TimeOut3 As Date,  _
                    ByVal TimeIn4 As Date,  _
                    ByVal TimeOut4 As Date,  _
                    ByVal MoreThanFour As String,  _
                    ByVal Start24HrCarePeriod As String,  _
                    ByVal PreSchoolIndicator As String,  _
                    ByVal PreSchoolHours As String,  _
                    ByVal ISCaseID As String,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String) As CCMSSessionsRow
            Dim rowCCMSSessionsRow As CCMSSessionsRow = CType(Me.NewRow,CCMSSessionsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, AttendanceID, ServiceProviderSessionReference, SessionDate, SessionType, SessionHours, SessionStartTime, SessionEndTime, AttendedHours, FeeCharged, AdditionalAbsenceReason, JFASession, CarerID, TimeIn1, TimeOut1, TimeIn2, TimeOut2, TimeIn3, TimeOut3, TimeIn4, TimeOut4, MoreThanFour, Start24HrCarePeriod, PreSchoolIndicator, PreSchoolHours, ISCaseID, ModifiedOn, ModifiedBy}
            rowCCMSSessionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCMSSessionsRow)
            Return rowCCMSSessionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CCMSSessionsRow
            Return CType(Me.Rows.Find(New Object() {ID}),CCMSSessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CCMSSessionsDataTable = CType(MyBase.Clone,CCMSSessionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CCMSSessionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnAttendanceID = MyBase.Columns("AttendanceID")
            Me.columnServiceProviderSessionReference = MyBase.Columns("ServiceProviderSessionReference")
            Me.columnSessionDate = MyBase.Columns("SessionDate")
            Me.columnSessionType = MyBase.Columns("SessionType")
            Me.columnSessionHours = MyBase.Columns("SessionHours")
            Me.columnSessionStartTime = MyBase.Columns("SessionStartTime")
            Me.columnSessionEndTime = MyBase.Columns("SessionEndTime")
            Me.columnAttendedHours = MyBase.Columns("AttendedHours")
            Me.columnFeeCharged = MyBase.Columns("FeeCharged")
            Me.columnAdditionalAbsenceReason = MyBase.Columns("AdditionalAbsenceReason")
            Me.columnJFASession = MyBase.Columns("JFASession")
            Me.columnCarerID = MyBase.Columns("CarerID")
            Me.columnTimeIn1 = MyBase.Columns("TimeIn1")
            Me.columnTimeOut1 = MyBase.Columns("TimeOut1")
            Me.columnTimeIn2 = MyBase.Columns("TimeIn2")
            Me.columnTimeOut2 = MyBase.Columns("TimeOut2")
            Me.columnTimeIn3 = MyBase.Columns("TimeIn3")
            Me.columnTimeOut3 = MyBase.Columns("TimeOut3")
            Me.columnTimeIn4 = MyBase.Columns("TimeIn4")
            Me.columnTimeOut4 = MyBase.Columns("TimeOut4")
            Me.columnMoreThanFour = MyBase.Columns("MoreThanFour")
            Me.columnStart24HrCarePeriod = MyBase.Columns("Start24HrCarePeriod")
            Me.columnPreSchoolIndicator = MyBase.Columns("PreSchoolIndicator")
            Me.columnPreSchoolHours = MyBase.Columns("PreSchoolHours")
            Me.columnISCaseID = MyBase.Columns("ISCaseID")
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
            Me.columnAttendanceID = New Global.System.Data.DataColumn("AttendanceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceID)
            Me.columnServiceProviderSessionReference = New Global.System.Data.DataColumn("ServiceProviderSessionReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceProviderSessionReference)
            Me.columnSessionDate = New Global.System.Data.DataColumn("SessionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionDate)
            Me.columnSessionType = New Global.System.Data.DataColumn("SessionType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionType)
            Me.columnSessionHours = New Global.System.Data.DataColumn("SessionHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionHours)
            Me.columnSessionStartTime = New Global.System.Data.DataColumn("SessionStartTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionStartTime)
            Me.columnSessionEndTime = New Global.System.Data.DataColumn("SessionEndTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionEndTime)
            Me.columnAttendedHours = New Global.System.Data.DataColumn("AttendedHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendedHours)
            Me.columnFeeCharged = New Global.System.Data.DataColumn("FeeCharged", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeCharged)
            Me.columnAdditionalAbsenceReason = New Global.System.Data.DataColumn("AdditionalAbsenceReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdditionalAbsenceReason)
            Me.columnJFASession = New Global.System.Data.DataColumn("JFASession", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFASession)
            Me.columnCarerID = New Global.System.Data.DataColumn("CarerID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarerID)
            Me.columnTimeIn1 = New Global.System.Data.DataColumn("TimeIn1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeIn1)
            Me.columnTimeOut1 = New Global.System.Data.DataColumn("TimeOut1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOut1)
            Me.columnTimeIn2 = New Global.System.Data.DataColumn("TimeIn2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeIn2)
            Me.columnTimeOut2 = New Global.System.Data.DataColumn("TimeOut2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOut2)
            Me.columnTimeIn3 = New Global.System.Data.DataColumn("TimeIn3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeIn3)
            Me.columnTimeOut3 = New Global.System.Data.DataColumn("TimeOut3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOut3)
            Me.columnTimeIn4 = New Global.System.Data.DataColumn("TimeIn4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeIn4)
            Me.columnTimeOut4 = New Global.System.Data.DataColumn("TimeOut4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeOut4)
            Me.columnMoreThanFour = New Global.System.Data.DataColumn("MoreThanFour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoreThanFour)
            Me.columnStart24HrCarePeriod = New Global.System.Data.DataColumn("Start24HrCarePeriod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStart24HrCarePeriod)
            Me.columnPreSchoolIndicator = New Global.System.Data.DataColumn("PreSchoolIndicator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreSchoolIndicator)
            Me.columnPreSchoolHours = New Global.System.Data.DataColumn("PreSchoolHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreSchoolHours)
            Me.columnISCaseID = New Global.System.Data.DataColumn("ISCaseID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISCaseID)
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
            Me.columnAttendanceID.MaxLength = 15
            Me.columnServiceProviderSessionReference.MaxLength = 50
            Me.columnSessionType.MaxLength = 30
            Me.columnSessionHours.MaxLength = 6
            Me.columnAttendedHours.MaxLength = 6
            Me.columnAdditionalAbsenceReason.MaxLength = 30
            Me.columnJFASession.MaxLength = 1
            Me.columnCarerID.MaxLength = 30
            Me.columnMoreThanFour.MaxLength = 1
            Me.columnStart24HrCarePeriod.MaxLength = 1
            Me.columnPreSchoolIndicator.MaxLength = 30
            Me.columnPreSchoolHours.MaxLength = 6
            Me.columnISCaseID.MaxLength = 15
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCCMSSessionsRow() As CCMSSessionsRow
            Return CType(Me.NewRow,CCMSSessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCMSSessionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCMSSessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CCMSSessionsRowChanged(Me, New CCMSSessionsRowChangeEvent(CType(e.Row,CCMSSessionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CCMSSessionsRowChanging(Me, New CCMSSessionsRowChangeEvent(CType(e.Row,CCMSSessionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CCMSSessionsRowDeleted(Me, New CCMSSessionsRowChangeEvent(CType(e.Row,CCMSSessionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CCMSSessionsRowDeleting(Me, New CCMSSessionsRowChangeEvent(CType(e.Row,CCMSSessionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCCMSSessionsRow(ByVal row As CCMSSessionsRow)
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
            attribute2.FixedValue = "CCMSSessionsDataTable"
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
    Partial Public Class CCSEnrolmentAdvancesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCSEnrolmentAdvancesRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnenrolmentAdvancesGuid As Global.System.Data.DataColumn
        
        Private columnenrolmentGuid As Global.System.Data.DataColumn
        
        Private columnCCBEnrolmentID As Global.System.Data.DataColumn
        
        Private columnamount As Global.System.Data.DataColumn
        
        Private columnCCBEnrolmentStartDate As Global.System.Data.DataColumn
        
        Private columndateRecovered As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CCSEnrolmentAdvances"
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
        Public ReadOnly Property enrolmentAdvancesGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenrolmentAdvancesGuid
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
        Public ReadOnly Property CCBEnrolmentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBEnrolmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property amountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnamount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBEnrolmentStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBEnrolmentStartDate
            End Get
        End Property
        
    End Class
    
End Class
