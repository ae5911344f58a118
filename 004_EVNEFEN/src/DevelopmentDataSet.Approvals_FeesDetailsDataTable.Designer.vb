Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Approvals_FeesDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Approvals_FeesDetailsRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Approvals_FeesDetailsRowChanged As Approvals_FeesDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Approvals_FeesDetailsRowDeleting As Approvals_FeesDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Approvals_FeesDetailsRowDeleted As Approvals_FeesDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddApprovals_FeesDetailsRow(ByVal row As Approvals_FeesDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddApprovals_FeesDetailsRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal FeeDetailRowID As String,  _
                    ByVal AgeGroup As String,  _
                    ByVal Period As String,  _
                    ByVal RateMin As Decimal,  _
                    ByVal RateMax As Decimal,  _
                    ByVal NappiesIncluded As Boolean,  _
                    ByVal BreakfastIncluded As Boolean,  _
                    ByVal MorningTeaIncluded As Boolean,  _
                    ByVal LunchIncluded As Boolean,  _
                    ByVal AfternoonTeaIncluded As Boolean,  _
                    ByVal OtherMealsIncluded As Boolean,  _
                    ByVal FeeHeaderRowID As String,  _
                    ByVal CCBApprovalID As String,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String) As Approvals_FeesDetailsRow
            Dim rowApprovals_FeesDetailsRow As Approvals_FeesDetailsRow = CType(Me.NewRow,Approvals_FeesDetailsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, FeeDetailRowID, AgeGroup, Period, RateMin, RateMax, NappiesIncluded, BreakfastIncluded, MorningTeaIncluded, LunchIncluded, AfternoonTeaIncluded, OtherMealsIncluded, FeeHeaderRowID, CCBApprovalID, ModifiedOn, ModifiedBy}
            rowApprovals_FeesDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowApprovals_FeesDetailsRow)
            Return rowApprovals_FeesDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As Approvals_FeesDetailsRow
            Return CType(Me.Rows.Find(New Object() {ID}),Approvals_FeesDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Approvals_FeesDetailsDataTable = CType(MyBase.Clone,Approvals_FeesDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Approvals_FeesDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnFeeDetailRowID = MyBase.Columns("FeeDetailRowID")
            Me.columnAgeGroup = MyBase.Columns("AgeGroup")
            Me.columnPeriod = MyBase.Columns("Period")
            Me.columnRateMin = MyBase.Columns("RateMin")
            Me.columnRateMax = MyBase.Columns("RateMax")
            Me.columnNappiesIncluded = MyBase.Columns("NappiesIncluded")
            Me.columnBreakfastIncluded = MyBase.Columns("BreakfastIncluded")
            Me.columnMorningTeaIncluded = MyBase.Columns("MorningTeaIncluded")
            Me.columnLunchIncluded = MyBase.Columns("LunchIncluded")
            Me.columnAfternoonTeaIncluded = MyBase.Columns("AfternoonTeaIncluded")
            Me.columnOtherMealsIncluded = MyBase.Columns("OtherMealsIncluded")
            Me.columnFeeHeaderRowID = MyBase.Columns("FeeHeaderRowID")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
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
            Me.columnFeeDetailRowID = New Global.System.Data.DataColumn("FeeDetailRowID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeDetailRowID)
            Me.columnAgeGroup = New Global.System.Data.DataColumn("AgeGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgeGroup)
            Me.columnPeriod = New Global.System.Data.DataColumn("Period", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriod)
            Me.columnRateMin = New Global.System.Data.DataColumn("RateMin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRateMin)
            Me.columnRateMax = New Global.System.Data.DataColumn("RateMax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRateMax)
            Me.columnNappiesIncluded = New Global.System.Data.DataColumn("NappiesIncluded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNappiesIncluded)
            Me.columnBreakfastIncluded = New Global.System.Data.DataColumn("BreakfastIncluded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBreakfastIncluded)
            Me.columnMorningTeaIncluded = New Global.System.Data.DataColumn("MorningTeaIncluded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorningTeaIncluded)
            Me.columnLunchIncluded = New Global.System.Data.DataColumn("LunchIncluded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLunchIncluded)
            Me.columnAfternoonTeaIncluded = New Global.System.Data.DataColumn("AfternoonTeaIncluded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAfternoonTeaIncluded)
            Me.columnOtherMealsIncluded = New Global.System.Data.DataColumn("OtherMealsIncluded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherMealsIncluded)
            Me.columnFeeHeaderRowID = New Global.System.Data.DataColumn("FeeHeaderRowID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeHeaderRowID)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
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
            Me.columnFeeDetailRowID.MaxLength = 15
            Me.columnAgeGroup.MaxLength = 30
            Me.columnPeriod.MaxLength = 30
            Me.columnFeeHeaderRowID.MaxLength = 30
            Me.columnCCBApprovalID.MaxLength = 30
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewApprovals_FeesDetailsRow() As Approvals_FeesDetailsRow
            Return CType(Me.NewRow,Approvals_FeesDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Approvals_FeesDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Approvals_FeesDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Approvals_FeesDetailsRowChangedEvent) Is Nothing) Then
                RaiseEvent Approvals_FeesDetailsRowChanged(Me, New Approvals_FeesDetailsRowChangeEvent(CType(e.Row,Approvals_FeesDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Approvals_FeesDetailsRowChangingEvent) Is Nothing) Then
                RaiseEvent Approvals_FeesDetailsRowChanging(Me, New Approvals_FeesDetailsRowChangeEvent(CType(e.Row,Approvals_FeesDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Approvals_FeesDetailsRowDeletedEvent) Is Nothing) Then
                RaiseEvent Approvals_FeesDetailsRowDeleted(Me, New Approvals_FeesDetailsRowChangeEvent(CType(e.Row,Approvals_FeesDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Approvals_FeesDetailsRowDeletingEvent) Is Nothing) Then
                RaiseEvent Approvals_FeesDetailsRowDeleting(Me, New Approvals_FeesDetailsRowChangeEvent(CType(e.Row,Approvals_FeesDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveApprovals_FeesDetailsRow(ByVal row As Approvals_FeesDetailsRow)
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
            attribute2.FixedValue = "Approvals_FeesDetailsDataTable"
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
    Partial Public Class Approvals_FeesHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of Approvals_FeesHeaderRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnCCBApprovalID As Global.System.Data.DataColumn
        
        Private columnUpdateAuthorisedPersonFirstName As Global.System.Data.DataColumn
        
        Private columnUpdateAuthorisedPersonLastName As Global.System.Data.DataColumn
        
        Private columnUpdateAuthorisedPersonId As Global.System.Data.DataColumn
        
        Private columnFeeHeaderRowID As Global.System.Data.DataColumn
        
        Private columnLastUpdatedOn As Global.System.Data.DataColumn
        
        Private columnDOE As Global.System.Data.DataColumn
        
        Private columnIsCurrent As Global.System.Data.DataColumn
        
        Private columnExpiryDate As Global.System.Data.DataColumn
        
        Private columnTransportService As Global.System.Data.DataColumn
        
        Private columnEducationalPrograms As Global.System.Data.DataColumn
        
        Private columnExcursionIncursion As Global.System.Data.DataColumn
        
        Private columnAdditionalComments As Global.System.Data.DataColumn
        
        Private columnAdditionalLevy As Global.System.Data.DataColumn
        
        Private columnLevyAmount As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnWebSite As Global.System.Data.DataColumn
        
        Private columnMyChildContactPeronnelID As Global.System.Data.DataColumn
        
        Private columnAdditionalCommentsPublication As Global.System.Data.DataColumn
        
        Private columnMyChildContactPersonnelId As Global.System.Data.DataColumn
        
        Private columnMyChildContactFirstname As Global.System.Data.DataColumn
        
        Private columnMyChildContactLastname As Global.System.Data.DataColumn
        
        Private columnMyChildContactPhone As Global.System.Data.DataColumn
        
        Private columnMyChildContactEmail As Global.System.Data.DataColumn
        
        Private columnFeeStatus As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Approvals_FeesHeader"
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
        Public ReadOnly Property CCBApprovalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBApprovalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UpdateAuthorisedPersonFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateAuthorisedPersonFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UpdateAuthorisedPersonLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateAuthorisedPersonLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UpdateAuthorisedPersonIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateAuthorisedPersonId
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
        Public ReadOnly Property LastUpdatedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdatedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DOEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsCurrentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsCurrent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TransportServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransportService
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EducationalProgramsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEducationalPrograms
            End Get
        End Property
        
    End Class
    
End Class
