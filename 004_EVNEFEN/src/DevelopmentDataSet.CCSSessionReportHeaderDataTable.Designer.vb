Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCSSessionReportHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCSSessionReportHeaderRow)

        Private columnID As Global.System.Data.DataColumn

        Private columnModifiedOn As Global.System.Data.DataColumn

        Private columnModifiedBy As Global.System.Data.DataColumn

        Private columnYearWeek As Global.System.Data.DataColumn

        Private columnChildGuid As Global.System.Data.DataColumn

        Private columnEnrolmentGuid As Global.System.Data.DataColumn

        Private columnSessionReportStartDate As Global.System.Data.DataColumn

        Private columnSessionReportEndDate As Global.System.Data.DataColumn

        Private columnUpdatedDateTime As Global.System.Data.DataColumn

        Private columnInitialSubmittedDateTime As Global.System.Data.DataColumn

        Private columnReasonForChange As Global.System.Data.DataColumn

        Private columnReasonForLateChange As Global.System.Data.DataColumn

        Private columnIsNoCareProvided As Global.System.Data.DataColumn

        Private columnSessionReportHeaderGUID As Global.System.Data.DataColumn

        Private columnUploaded As Global.System.Data.DataColumn

        Private columnFeeReductionAmount As Global.System.Data.DataColumn

        Private columnFeeReductionWithdrawalAmount As Global.System.Data.DataColumn

        Private columnFeeReductionAmountSpecified As Global.System.Data.DataColumn

        Private columnFeeReductionWithdrawalAmountSpecified As Global.System.Data.DataColumn

        Private columnIsFeeReductionAmountReduced As Global.System.Data.DataColumn

        Private columnIsFeeReductionAmountReducedSpecified As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddCCSSessionReportHeaderRow( _
                    ByVal ModifiedOn As Date, _
                    ByVal ModifiedBy As String, _
                    ByVal YearWeek As String, _
                    ByVal ChildGuid As String, _
                    ByVal EnrolmentGuid As String, _
                    ByVal SessionReportStartDate As Date, _
                    ByVal SessionReportEndDate As Date, _
                    ByVal UpdatedDateTime As Date, _
                    ByVal InitialSubmittedDateTime As Date, _
                    ByVal ReasonForChange As String, _
                    ByVal ReasonForLateChange As String, _
                    ByVal IsNoCareProvided As Boolean, _
                    ByVal SessionReportHeaderGUID As String, _
                    ByVal Uploaded As Boolean, _
                    ByVal FeeReductionAmount As Decimal, _
                    ByVal FeeReductionWithdrawalAmount As Decimal, _
                    ByVal FeeReductionAmountSpecified As Boolean, _
                    ByVal FeeReductionWithdrawalAmountSpecified As Boolean, _
                    ByVal IsFeeReductionAmountReduced As Boolean, _
                    ByVal IsFeeReductionAmountReducedSpecified As Boolean) As CCSSessionReportHeaderRow
            Dim rowCCSSessionReportHeaderRow As CCSSessionReportHeaderRow = CType(Me.NewRow, CCSSessionReportHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ModifiedOn, ModifiedBy, YearWeek, ChildGuid, EnrolmentGuid, SessionReportStartDate, SessionReportEndDate, UpdatedDateTime, InitialSubmittedDateTime, ReasonForChange, ReasonForLateChange, IsNoCareProvided, SessionReportHeaderGUID, Uploaded, FeeReductionAmount, FeeReductionWithdrawalAmount, FeeReductionAmountSpecified, FeeReductionWithdrawalAmountSpecified, IsFeeReductionAmountReduced, IsFeeReductionAmountReducedSpecified}
            rowCCSSessionReportHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCSSessionReportHeaderRow)
            Return rowCCSSessionReportHeaderRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByID(ByVal ID As Integer) As CCSSessionReportHeaderRow
            Return CType(Me.Rows.Find(New Object() {ID}), CCSSessionReportHeaderRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CCSSessionReportHeaderDataTable = CType(MyBase.Clone, CCSSessionReportHeaderDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CCSSessionReportHeaderDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnModifiedOn = MyBase.Columns("ModifiedOn")
            Me.columnModifiedBy = MyBase.Columns("ModifiedBy")
            Me.columnYearWeek = MyBase.Columns("YearWeek")
            Me.columnChildGuid = MyBase.Columns("ChildGuid")
            Me.columnEnrolmentGuid = MyBase.Columns("EnrolmentGuid")
            Me.columnSessionReportStartDate = MyBase.Columns("SessionReportStartDate")
            Me.columnSessionReportEndDate = MyBase.Columns("SessionReportEndDate")
            Me.columnUpdatedDateTime = MyBase.Columns("UpdatedDateTime")
            Me.columnInitialSubmittedDateTime = MyBase.Columns("InitialSubmittedDateTime")
            Me.columnReasonForChange = MyBase.Columns("ReasonForChange")
            Me.columnReasonForLateChange = MyBase.Columns("ReasonForLateChange")
            Me.columnIsNoCareProvided = MyBase.Columns("IsNoCareProvided")
            Me.columnSessionReportHeaderGUID = MyBase.Columns("SessionReportHeaderGUID")
            Me.columnUploaded = MyBase.Columns("Uploaded")
            Me.columnFeeReductionAmount = MyBase.Columns("FeeReductionAmount")
            Me.columnFeeReductionWithdrawalAmount = MyBase.Columns("FeeReductionWithdrawalAmount")
            Me.columnFeeReductionAmountSpecified = MyBase.Columns("FeeReductionAmountSpecified")
            Me.columnFeeReductionWithdrawalAmountSpecified = MyBase.Columns("FeeReductionWithdrawalAmountSpecified")
            Me.columnIsFeeReductionAmountReduced = MyBase.Columns("IsFeeReductionAmountReduced")
            Me.columnIsFeeReductionAmountReducedSpecified = MyBase.Columns("IsFeeReductionAmountReducedSpecified")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnModifiedOn = New Global.System.Data.DataColumn("ModifiedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedOn)
            Me.columnModifiedBy = New Global.System.Data.DataColumn("ModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedBy)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnChildGuid = New Global.System.Data.DataColumn("ChildGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildGuid)
            Me.columnEnrolmentGuid = New Global.System.Data.DataColumn("EnrolmentGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentGuid)
            Me.columnSessionReportStartDate = New Global.System.Data.DataColumn("SessionReportStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionReportStartDate)
            Me.columnSessionReportEndDate = New Global.System.Data.DataColumn("SessionReportEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionReportEndDate)
            Me.columnUpdatedDateTime = New Global.System.Data.DataColumn("UpdatedDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdatedDateTime)
            Me.columnInitialSubmittedDateTime = New Global.System.Data.DataColumn("InitialSubmittedDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInitialSubmittedDateTime)
            Me.columnReasonForChange = New Global.System.Data.DataColumn("ReasonForChange", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReasonForChange)
            Me.columnReasonForLateChange = New Global.System.Data.DataColumn("ReasonForLateChange", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReasonForLateChange)
            Me.columnIsNoCareProvided = New Global.System.Data.DataColumn("IsNoCareProvided", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsNoCareProvided)
            Me.columnSessionReportHeaderGUID = New Global.System.Data.DataColumn("SessionReportHeaderGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionReportHeaderGUID)
            Me.columnUploaded = New Global.System.Data.DataColumn("Uploaded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUploaded)
            Me.columnFeeReductionAmount = New Global.System.Data.DataColumn("FeeReductionAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeReductionAmount)
            Me.columnFeeReductionWithdrawalAmount = New Global.System.Data.DataColumn("FeeReductionWithdrawalAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeReductionWithdrawalAmount)
            Me.columnFeeReductionAmountSpecified = New Global.System.Data.DataColumn("FeeReductionAmountSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeReductionAmountSpecified)
            Me.columnFeeReductionWithdrawalAmountSpecified = New Global.System.Data.DataColumn("FeeReductionWithdrawalAmountSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeReductionWithdrawalAmountSpecified)
            Me.columnIsFeeReductionAmountReduced = New Global.System.Data.DataColumn("IsFeeReductionAmountReduced", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsFeeReductionAmountReduced)
            Me.columnIsFeeReductionAmountReducedSpecified = New Global.System.Data.DataColumn("IsFeeReductionAmountReducedSpecified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsFeeReductionAmountReducedSpecified)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnModifiedBy.MaxLength = 50
            Me.columnYearWeek.MaxLength = 4
            Me.columnChildGuid.MaxLength = 50
            Me.columnEnrolmentGuid.MaxLength = 50
            Me.columnReasonForChange.MaxLength = 50
            Me.columnReasonForLateChange.MaxLength = 536870910
            Me.columnSessionReportHeaderGUID.MaxLength = 50
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewCCSSessionReportHeaderRow() As CCSSessionReportHeaderRow
            Return CType(Me.NewRow, CCSSessionReportHeaderRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCSSessionReportHeaderRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCSSessionReportHeaderRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CCSSessionReportHeaderRowChangedEvent) Is Nothing) Then
                RaiseEvent CCSSessionReportHeaderRowChanged(Me, New CCSSessionReportHeaderRowChangeEvent(CType(e.Row, CCSSessionReportHeaderRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CCSSessionReportHeaderRowChangingEvent) Is Nothing) Then
                RaiseEvent CCSSessionReportHeaderRowChanging(Me, New CCSSessionReportHeaderRowChangeEvent(CType(e.Row, CCSSessionReportHeaderRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CCSSessionReportHeaderRowDeletedEvent) Is Nothing) Then
                RaiseEvent CCSSessionReportHeaderRowDeleted(Me, New CCSSessionReportHeaderRowChangeEvent(CType(e.Row, CCSSessionReportHeaderRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CCSSessionReportHeaderRowDeletingEvent) Is Nothing) Then
                RaiseEvent CCSSessionReportHeaderRowDeleting(Me, New CCSSessionReportHeaderRowChangeEvent(CType(e.Row, CCSSessionReportHeaderRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveCCSSessionReportHeaderRow(ByVal row As CCSSessionReportHeaderRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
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
            attribute2.FixedValue = "CCSSessionReportHeaderDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class CCSSessionReportSessionOfCareDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCSSessionReportSessionOfCareRow)

        Private columnID As Global.System.Data.DataColumn

        Private columnModifiedOn As Global.System.Data.DataColumn

        Private columnModifiedBy As Global.System.Data.DataColumn

        Private columnCCSDate As Global.System.Data.DataColumn

        Private columnStartTime As Global.System.Data.DataColumn

        Private columnEndTime As Global.System.Data.DataColumn

        Private columnSessionFeeDescription As Global.System.Data.DataColumn

        Private columnAmountCharged As Global.System.Data.DataColumn

        Private columnSessionUnitOfMeasure As Global.System.Data.DataColumn

        Private columnIsOtherSubsidyApplied As Global.System.Data.DataColumn

        Private columnIsPreSchoolProgram As Global.System.Data.DataColumn

        Private columnTransportOnlySession As Global.System.Data.DataColumn

        Private columnIsChildAbsent As Global.System.Data.DataColumn

        Private columnAbsenceReason As Global.System.Data.DataColumn

        Private columnAbsenceReasonText As Global.System.Data.DataColumn

        Private columnAbsenceDocumentHeld As Global.System.Data.DataColumn

        Private columnSessionReportHeaderGUID As Global.System.Data.DataColumn

        Private columnSessionReportSessionOfCareGUID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "CCSSessionReportSessionOfCare"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ModifiedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifiedOn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ModifiedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifiedBy
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CCSDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCSDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property StartTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property EndTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SessionFeeDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionFeeDescription
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property AmountChargedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmountCharged
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SessionUnitOfMeasureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionUnitOfMeasure
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IsOtherSubsidyAppliedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsOtherSubsidyApplied
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IsPreSchoolProgramColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPreSchoolProgram
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TransportOnlySessionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransportOnlySession
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IsChildAbsentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsChildAbsent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property AbsenceReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbsenceReason
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property AbsenceReasonTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbsenceReasonText
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property AbsenceDocumentHeldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbsenceDocumentHeld
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SessionReportHeaderGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionReportHeaderGUID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SessionReportSessionOfCareGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionReportSessionOfCareGUID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CCSSessionReportSessionOfCareRow
            Get
                Return CType(Me.Rows(index), CCSSessionReportSessionOfCareRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event CCSSessionReportSessionOfCareRowChanging As CCSSessionReportSessionOfCareRowChangeEventHandler

    End Class

End Class
