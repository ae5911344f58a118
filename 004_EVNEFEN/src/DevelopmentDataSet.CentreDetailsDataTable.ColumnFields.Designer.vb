Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCSSessionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCSSessionsRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCSSessionsRowDeleted As CCSSessionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCCSSessionsRow(ByVal row As CCSSessionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCCSSessionsRow(ByVal ChgDate As Date, ByVal ChgUser As Short, ByVal UserName As String) As CCSSessionsRow
            Dim rowCCSSessionsRow As CCSSessionsRow = CType(Me.NewRow,CCSSessionsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, UserName}
            rowCCSSessionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCSSessionsRow)
            Return rowCCSSessionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CCSSessionsRow
            Return CType(Me.Rows.Find(New Object() {ID}),CCSSessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CCSSessionsDataTable = CType(MyBase.Clone,CCSSessionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CCSSessionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnUserName = MyBase.Columns("UserName")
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
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnUserName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCCSSessionsRow() As CCSSessionsRow
            Return CType(Me.NewRow,CCSSessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCSSessionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCSSessionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CCSSessionsRowChangedEvent) Is Nothing) Then
                RaiseEvent CCSSessionsRowChanged(Me, New CCSSessionsRowChangeEvent(CType(e.Row,CCSSessionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CCSSessionsRowChangingEvent) Is Nothing) Then
                RaiseEvent CCSSessionsRowChanging(Me, New CCSSessionsRowChangeEvent(CType(e.Row,CCSSessionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CCSSessionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent CCSSessionsRowDeleted(Me, New CCSSessionsRowChangeEvent(CType(e.Row,CCSSessionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CCSSessionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent CCSSessionsRowDeleting(Me, New CCSSessionsRowChangeEvent(CType(e.Row,CCSSessionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCCSSessionsRow(ByVal row As CCSSessionsRow)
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
            attribute2.FixedValue = "CCSSessionsDataTable"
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
    Partial Public Class CentreDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentreDetailsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnCentreDetailsGUID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnRegoNo As Global.System.Data.DataColumn
        
        Private columnRegoNo1 As Global.System.Data.DataColumn
        
        Private columnRegoNo2 As Global.System.Data.DataColumn
        
        Private columnRegoNo3 As Global.System.Data.DataColumn
        
        Private columnLicExpiryDate As Global.System.Data.DataColumn
        
        Private columnLicExpiryDate1 As Global.System.Data.DataColumn
        
        Private columnLicExpiryDate2 As Global.System.Data.DataColumn
        
        Private columnLicExpiryDate3 As Global.System.Data.DataColumn
        
        Private columnGroupCode As Global.System.Data.DataColumn
        
        Private columnStreet As Global.System.Data.DataColumn
        
        Private columnSuburbID As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnACN As Global.System.Data.DataColumn
        
        Private columnABN As Global.System.Data.DataColumn
        
        Private columnTypeOfCentre As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnYearWeek As Global.System.Data.DataColumn
        
        Private columnSystemDate As Global.System.Data.DataColumn
        
        Private columnStandardHourlyRate As Global.System.Data.DataColumn
        
        Private columnUseJETOption As Global.System.Data.DataColumn
        
        Private columnUseBirthdayReminders As Global.System.Data.DataColumn
        
        Private columnUseImmunisationReminders As Global.System.Data.DataColumn
        
        Private columnUseFamilyReminders As Global.System.Data.DataColumn
        
        Private columnUsePhotos As Global.System.Data.DataColumn
        
        Private columnUseMultiCentres As Global.System.Data.DataColumn
        
        Private columnGridColumnRatio As Global.System.Data.DataColumn
        
        Private columnUseTransportOption As Global.System.Data.DataColumn
        
        Private columnUseExcursionsOption As Global.System.Data.DataColumn
        
        Private columnDeactivateCCMS As Global.System.Data.DataColumn
        
        Private columnCCMSTransactionsHaveAccurred As Global.System.Data.DataColumn
        
        Private columnAuthorisedSignatory As Global.System.Data.DataColumn
        
        Private columnReceiptMessage As Global.System.Data.DataColumn
        
        Private columnSpecialFlag As Global.System.Data.DataColumn
        
        Private columnBackGroundColour As Global.System.Data.DataColumn
        
        Private columnBackGroundColourCode As Global.System.Data.DataColumn
        
        Private columnEnrolmentUpdatedDate As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDLDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDBSC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDASC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDVAC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDOCC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDFDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDPS As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDIHC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDNAN As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateLDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateBSC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateASC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateVAC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateFDC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDatePS As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateOCC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateIHC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalDateNAN As Global.System.Data.DataColumn
        
        Private columnCCMSStartWeek As Global.System.Data.DataColumn
        
        Private columnCCMSLogonID As Global.System.Data.DataColumn
        
        Private columnCCMSPassword As Global.System.Data.DataColumn
        
        Private columnCCMSPayeeID As Global.System.Data.DataColumn
        
        Private columnCCMSPayeeUsername As Global.System.Data.DataColumn
        
        Private columnCCMSPayeePassword As Global.System.Data.DataColumn
        
        Private columnCCMSOrganisationID As Global.System.Data.DataColumn
        
        Private columnKM_StartWeek As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoLDC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoBSC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoASC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoVAC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoOCC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoFDC As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoPS As Global.System.Data.DataColumn
        
        Private columnKM_RegoNoNAN As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateLDC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateBSC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateASC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateVAC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateOCC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateFDC As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDatePS As Global.System.Data.DataColumn
        
        Private columnKM_ExpiryDateNAN As Global.System.Data.DataColumn
        
        Private columnCCMSPaymentsLastDownloaded As Global.System.Data.DataColumn
        
        Private columnEziClientCode As Global.System.Data.DataColumn
        
        Private columnEziBranchCode As Global.System.Data.DataColumn
        
        Private columnEziDebitEmail As Global.System.Data.DataColumn
        
        Private columnEziDebitManualEntry As Global.System.Data.DataColumn
        
        Private columnEziDebitDigitalKey As Global.System.Data.DataColumn
        
        Private columnEziDebitDownloadedDate As Global.System.Data.DataColumn
        
        Private columnEMailReportsTo As Global.System.Data.DataColumn
        
        Private columnStatementMessage As Global.System.Data.DataColumn
        
        Private columnDisclaimer As Global.System.Data.DataColumn
        
        Private columnBankAccountName As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnBankBSB As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnBPayBillerCode As Global.System.Data.DataColumn
        
        Private columnBPayCustomerPrefix As Global.System.Data.DataColumn
        
        Private columnDisplaySystemReminder As Global.System.Data.DataColumn
        
        Private columnEmailAddress As Global.System.Data.DataColumn
        
        Private columnEmailIncoming As Global.System.Data.DataColumn
        
        Private columnEmailOutgoing As Global.System.Data.DataColumn
        
        Private columnEmailUserName As Global.System.Data.DataColumn
        
        Private columnEmailPassword As Global.System.Data.DataColumn
        
        Private columnEmailPort As Global.System.Data.DataColumn
        
        Private columnEmailSSL As Global.System.Data.DataColumn
        
        Private columnEmailClient As Global.System.Data.DataColumn
        
        Private columnSigPath As Global.System.Data.DataColumn
        
        Private columnStatementLogoPath As Global.System.Data.DataColumn
        
        Private columnLogonImagePath As Global.System.Data.DataColumn
        
        Private columnSignatoryName As Global.System.Data.DataColumn
        
        Private columnSignatoryPosition As Global.System.Data.DataColumn
        
        Private columnProxyUserName As Global.System.Data.DataColumn
        
        Private columnProxyUserPassword As Global.System.Data.DataColumn
        
        Private columnDatabaseVersion As Global.System.Data.DataColumn
        
        Private columnProgramConverted As Global.System.Data.DataColumn
        
        Private columnKFundingScheme As Global.System.Data.DataColumn
        
        Private columnKFundingYearlyAmount As Global.System.Data.DataColumn
        
        Private columnKFundingWeeksPerYear As Global.System.Data.DataColumn
        
        Private columnKFundingDaysPerWeek As Global.System.Data.DataColumn
        
        Private columnKFundingAmountAllocatedPerSession As Global.System.Data.DataColumn
        
        Private columnKFundingAmountAllocatedPerWeek As Global.System.Data.DataColumn
        
        Private columnDisplayCCITSToolBar As Global.System.Data.DataColumn
        
        Private columnDisplayCCMSToolBar As Global.System.Data.DataColumn
        
        Private columnKioskType As Global.System.Data.DataColumn
        
        Private columnOasisExcelFilePath As Global.System.Data.DataColumn
        
        Private columnOasisDigitalKey As Global.System.Data.DataColumn
        
        Private columnKMKioskDigitalKey As Global.System.Data.DataColumn
        
        Private columnKioskLastChangesId As Global.System.Data.DataColumn
        
        Private columnBookingsUploadedDateUtc As Global.System.Data.DataColumn
        
        Private columnEziDebitCustomerId As Global.System.Data.DataColumn
        
        Private columnEziDebitCustomerReference As Global.System.Data.DataColumn
        
        Private columnSupportExpiryDate As Global.System.Data.DataColumn
        
        Private columnKioskExpiryDate As Global.System.Data.DataColumn
        
        Private columnOpeningTime As Global.System.Data.DataColumn
        
        Private columnClosingTime As Global.System.Data.DataColumn
        
        Private columnMaxNumberOfChildren As Global.System.Data.DataColumn
        
        Private columnServiceType As Global.System.Data.DataColumn
        
        Private columnServiceID As Global.System.Data.DataColumn
        
        Private columnSuburbGuid As Global.System.Data.DataColumn
        
        Private columnShowCCSToolBar As Global.System.Data.DataColumn
        
        Private columnDisplayCCMSOptions As Global.System.Data.DataColumn
        
        Private columnShowCCMSToolBar As Global.System.Data.DataColumn
        
        Private columnCentreDetailsID As Global.System.Data.DataColumn
        
        Private columnUseGlobalBookings As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        Private columnCCSDeviceRegistrationStatus As Global.System.Data.DataColumn
        
        Private columnCCSDeviceName As Global.System.Data.DataColumn
        
        Private columnCCSDeviceExpiryOn As Global.System.Data.DataColumn
        
        Private columnCCSDeviceKeyExpiryOn As Global.System.Data.DataColumn
        
        Private columnCCSPRODAOrgId As Global.System.Data.DataColumn
        
        Private columnCCSRSAPrivateKeyXML As Global.System.Data.DataColumn
        
        Private columnCCSProviderId As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CentreDetails"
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
        Public ReadOnly Property CentreDetailsGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentreDetailsGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RegoNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegoNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RegoNo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegoNo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RegoNo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegoNo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RegoNo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegoNo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LicExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LicExpiryDate1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicExpiryDate1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LicExpiryDate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicExpiryDate2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LicExpiryDate3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicExpiryDate3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GroupCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StreetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStreet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SuburbIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuburbID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ACNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ABNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnABN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TypeOfCentreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeOfCentre
            End Get
        End Property
        
    End Class
    
End Class
