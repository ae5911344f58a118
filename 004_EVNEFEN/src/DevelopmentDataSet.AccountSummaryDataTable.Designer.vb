Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccountSummaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountSummaryRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        Private columnAccountSummaryGUID As Global.System.Data.DataColumn
        
        Private columnChildGUID As Global.System.Data.DataColumn
        
        Private columnFamilyGUID As Global.System.Data.DataColumn
        
        Private columnCentreGUID As Global.System.Data.DataColumn
        
        Private columnYearWeek As Global.System.Data.DataColumn
        
        Private columnWeeklySessionHoursCBC As Global.System.Data.DataColumn
        
        Private columnWeeklySessionHoursBSC As Global.System.Data.DataColumn
        
        Private columnWeeklySessionHoursASC As Global.System.Data.DataColumn
        
        Private columnWeeklySessionHoursVAC As Global.System.Data.DataColumn
        
        Private columnWeeklyFee As Global.System.Data.DataColumn
        
        Private columnCCSAmount As Global.System.Data.DataColumn
        
        Private columnSurchargesCCSYes As Global.System.Data.DataColumn
        
        Private columnSurchargesCCSNo As Global.System.Data.DataColumn
        
        Private columnCreditsCCSYes As Global.System.Data.DataColumn
        
        Private columnCreditsCCSNo As Global.System.Data.DataColumn
        
        Private columnAmountDue As Global.System.Data.DataColumn
        
        Private columnAttendanceID As Global.System.Data.DataColumn
        
        Private columnExcursionsCCSYes As Global.System.Data.DataColumn
        
        Private columnExcursionsCCSNo As Global.System.Data.DataColumn
        
        Private columnAmountPaid As Global.System.Data.DataColumn
        
        Private columnRefundGiven As Global.System.Data.DataColumn
        
        Private columnReceiptNo As Global.System.Data.DataColumn
        
        Private columnISSRecordPresent As Global.System.Data.DataColumn
        
        Private columnCCSPaymentReceived As Global.System.Data.DataColumn
        
        Private columnKFundingSchemeAmount As Global.System.Data.DataColumn
        
        Private columnKFundingSchemeHours As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AccountSummaryRowChanging As AccountSummaryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AccountSummaryRowChanged As AccountSummaryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AccountSummaryRowDeleting As AccountSummaryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AccountSummaryRowDeleted As AccountSummaryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnModifiedOn = New Global.System.Data.DataColumn("ModifiedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedOn)
            Me.columnModifiedBy = New Global.System.Data.DataColumn("ModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedBy)
            Me.columnAccountSummaryGUID = New Global.System.Data.DataColumn("AccountSummaryGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountSummaryGUID)
            Me.columnChildGUID = New Global.System.Data.DataColumn("ChildGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildGUID)
            Me.columnFamilyGUID = New Global.System.Data.DataColumn("FamilyGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyGUID)
            Me.columnCentreGUID = New Global.System.Data.DataColumn("CentreGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreGUID)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnWeeklySessionHoursCBC = New Global.System.Data.DataColumn("WeeklySessionHoursCBC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklySessionHoursCBC)
            Me.columnWeeklySessionHoursBSC = New Global.System.Data.DataColumn("WeeklySessionHoursBSC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklySessionHoursBSC)
            Me.columnWeeklySessionHoursASC = New Global.System.Data.DataColumn("WeeklySessionHoursASC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklySessionHoursASC)
            Me.columnWeeklySessionHoursVAC = New Global.System.Data.DataColumn("WeeklySessionHoursVAC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklySessionHoursVAC)
            Me.columnWeeklyFee = New Global.System.Data.DataColumn("WeeklyFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklyFee)
            Me.columnCCSAmount = New Global.System.Data.DataColumn("CCSAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSAmount)
            Me.columnSurchargesCCSYes = New Global.System.Data.DataColumn("SurchargesCCSYes", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurchargesCCSYes)
            Me.columnSurchargesCCSNo = New Global.System.Data.DataColumn("SurchargesCCSNo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurchargesCCSNo)
            Me.columnCreditsCCSYes = New Global.System.Data.DataColumn("CreditsCCSYes", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditsCCSYes)
            Me.columnCreditsCCSNo = New Global.System.Data.DataColumn("CreditsCCSNo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditsCCSNo)
            Me.columnAmountDue = New Global.System.Data.DataColumn("AmountDue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountDue)
            Me.columnAttendanceID = New Global.System.Data.DataColumn("AttendanceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceID)
            Me.columnExcursionsCCSYes = New Global.System.Data.DataColumn("ExcursionsCCSYes", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcursionsCCSYes)
            Me.columnExcursionsCCSNo = New Global.System.Data.DataColumn("ExcursionsCCSNo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcursionsCCSNo)
            Me.columnAmountPaid = New Global.System.Data.DataColumn("AmountPaid", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountPaid)
            Me.columnRefundGiven = New Global.System.Data.DataColumn("RefundGiven", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefundGiven)
            Me.columnReceiptNo = New Global.System.Data.DataColumn("ReceiptNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceiptNo)
            Me.columnISSRecordPresent = New Global.System.Data.DataColumn("ISSRecordPresent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISSRecordPresent)
            Me.columnCCSPaymentReceived = New Global.System.Data.DataColumn("CCSPaymentReceived", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCSPaymentReceived)
            Me.columnKFundingSchemeAmount = New Global.System.Data.DataColumn("KFundingSchemeAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFundingSchemeAmount)
            Me.columnKFundingSchemeHours = New Global.System.Data.DataColumn("KFundingSchemeHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKFundingSchemeHours)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnModifiedBy.MaxLength = 50
            Me.columnAccountSummaryGUID.MaxLength = 50
            Me.columnChildGUID.MaxLength = 50
            Me.columnFamilyGUID.MaxLength = 50
            Me.columnCentreGUID.MaxLength = 50
            Me.columnYearWeek.MaxLength = 4
            Me.columnAttendanceID.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAccountSummaryRow() As AccountSummaryRow
            Return CType(Me.NewRow,AccountSummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccountSummaryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccountSummaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AccountSummaryRowChanged(Me, New AccountSummaryRowChangeEvent(CType(e.Row,AccountSummaryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AccountSummaryRowChanging(Me, New AccountSummaryRowChangeEvent(CType(e.Row,AccountSummaryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AccountSummaryRowDeleted(Me, New AccountSummaryRowChangeEvent(CType(e.Row,AccountSummaryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AccountSummaryRowDeleting(Me, New AccountSummaryRowChangeEvent(CType(e.Row,AccountSummaryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAccountSummaryRow(ByVal row As AccountSummaryRow)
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
            attribute2.FixedValue = "AccountSummaryDataTable"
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
    Partial Public Class AccountTransactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountTransactionsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnAccountTransactionsGUID As Global.System.Data.DataColumn
        
        Private columnChildGUID As Global.System.Data.DataColumn
        
        Private columnFamilyGUID As Global.System.Data.DataColumn
        
        Private columnThirdPartyGUID As Global.System.Data.DataColumn
        
        Private columnThirdPartyAmount As Global.System.Data.DataColumn
        
        Private columnCentreGUID As Global.System.Data.DataColumn
        
        Private columnYearWeek As Global.System.Data.DataColumn
        
        Private columnTransDate As Global.System.Data.DataColumn
        
        Private columnEntryType As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnAttendedHours As Global.System.Data.DataColumn
        
        Private columnSignedTimeIn As Global.System.Data.DataColumn
        
        Private columnSignedTimeOut As Global.System.Data.DataColumn
        
        Private columnSignatureIn As Global.System.Data.DataColumn
        
        Private columnSignatureOut As Global.System.Data.DataColumn
        
        Private columnSessionHours As Global.System.Data.DataColumn
        
        Private columnSessionTimeIN As Global.System.Data.DataColumn
        
        Private columnSessionTimeOut As Global.System.Data.DataColumn
        
        Private columnSessionName As Global.System.Data.DataColumn
        
        Private columnCCS As Global.System.Data.DataColumn
        
        Private columnKFundingScheme As Global.System.Data.DataColumn
        
        Private columnKFundingSchemeAmount As Global.System.Data.DataColumn
        
        Private columnSpecial As Global.System.Data.DataColumn
        
        Private columnAbsent As Global.System.Data.DataColumn
        
        Private columnAbsenceReason As Global.System.Data.DataColumn
        
        Private columnAbsenceDocumentHeld As Global.System.Data.DataColumn
        
        Private columnExcursionGuid As Global.System.Data.DataColumn
        
        Private columnExcursionCost As Global.System.Data.DataColumn
        
        Private columnExcursionFormReceivedOn As Global.System.Data.DataColumn
        
        Private columnExcursionAllocation As Global.System.Data.DataColumn
        
        Private columnExcursionAllocationMax As Global.System.Data.DataColumn
        
        Private columnComments As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnAutoGenerated As Global.System.Data.DataColumn
        
        Private columnTotalWeeklyFee As Global.System.Data.DataColumn
        
        Private columnReceiptFrom As Global.System.Data.DataColumn
        
        Private columnReceiptTo As Global.System.Data.DataColumn
        
        Private columnCCSAmount As Global.System.Data.DataColumn
        
        Private columnSpecialCCS As Global.System.Data.DataColumn
        
        Private columnSurcharge As Global.System.Data.DataColumn
        
        Private columnFlag As Global.System.Data.DataColumn
        
        Private columnEnrolmentGuid As Global.System.Data.DataColumn
        
        Private columnEZIPaymentReference As Global.System.Data.DataColumn
        
        Private columnPreSchool As Global.System.Data.DataColumn
        
        Private columnPreSchoolHours As Global.System.Data.DataColumn
        
        Private columnPreSchoolIndicator As Global.System.Data.DataColumn
        
        Private columnISCaseID As Global.System.Data.DataColumn
        
        Private columnFeeGenerated As Global.System.Data.DataColumn
        
        Private columnServiceProviderSessionReference As Global.System.Data.DataColumn
        
        Private columnCreditNoteNo As Global.System.Data.DataColumn
        
        Private columnBusRunGuid As Global.System.Data.DataColumn
        
        Private columnCCSProcessingDate As Global.System.Data.DataColumn
        
        Private columnCCSDatePaid As Global.System.Data.DataColumn
        
        Private columnEntryGuid As Global.System.Data.DataColumn
        
        Private columnSignInIdentifyName As Global.System.Data.DataColumn
        
        Private columnSignInIdentifyPhone As Global.System.Data.DataColumn
        
        Private columnSignOutIdentifyName As Global.System.Data.DataColumn
        
        Private columnSignOutIdentifyPhone As Global.System.Data.DataColumn
        
        Private columnSignAbsentSignature As Global.System.Data.DataColumn
        
        Private columnSignAbsentIdentifyName As Global.System.Data.DataColumn
        
        Private columnSignAbsentIdentifyPhone As Global.System.Data.DataColumn
        
        Private columnKioskAttendanceStatus As Global.System.Data.DataColumn
        
        Private columnKioskBookingStatus As Global.System.Data.DataColumn
        
        Private columnKioskLock As Global.System.Data.DataColumn
        
        Private columnTypeOfCare As Global.System.Data.DataColumn
        
        Private columnUploaded As Global.System.Data.DataColumn
        
        Private columnSessionType As Global.System.Data.DataColumn
        
        Private columnToBeDeleted As Global.System.Data.DataColumn
        
        Private columnUploadError As Global.System.Data.DataColumn
        
        Private columnUploadErrorText As Global.System.Data.DataColumn
        
        Private columnBookingAllocation As Global.System.Data.DataColumn
        
        Private columnBookingAllocationMax As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AccountTransactionsRowChanging As AccountTransactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AccountTransactionsRowChanged As AccountTransactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AccountTransactionsRowDeleting As AccountTransactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AccountTransactionsRowDeleted As AccountTransactionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccountTransactions"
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
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AccountTransactionsGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountTransactionsGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FamilyGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilyGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ThirdPartyGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnThirdPartyGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ThirdPartyAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnThirdPartyAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CentreGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YearWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYearWeek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TransDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EntryTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntryType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AttendedHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendedHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SignedTimeInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignedTimeIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SignedTimeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignedTimeOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SignatureInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignatureIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SignatureOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignatureOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SessionHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SessionTimeINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionTimeIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SessionTimeOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionTimeOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SessionNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KFundingSchemeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFundingScheme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KFundingSchemeAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFundingSchemeAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpecialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AbsentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbsent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AbsenceReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbsenceReason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AbsenceDocumentHeldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbsenceDocumentHeld
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExcursionGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcursionGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExcursionCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcursionCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExcursionFormReceivedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcursionFormReceivedOn
            End Get
        End Property
        
    End Class
    
End Class
