Option Strict Off
Option Explicit On


Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VacancyHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of VacancyHeaderRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VacancyHeaderRowChanging As VacancyHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VacancyHeaderRowChanged As VacancyHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VacancyHeaderRowDeleting As VacancyHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VacancyHeaderRowDeleted As VacancyHeaderRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVacancyHeaderRow(ByVal row As VacancyHeaderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVacancyHeaderRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal VacancyHeaderGUID As String,  _
                    ByVal ApprovalID As String,  _
                    ByVal YearWeek As String,  _
                    ByVal CarerID As String,  _
                    ByVal AuthPersonFName As String,  _
                    ByVal AuthPersonLName As String,  _
                    ByVal AuthPersonID As String,  _
                    ByVal ServiceOperational As Integer,  _
                    ByVal InHomeCare As Boolean,  _
                    ByVal PostCode As String,  _
                    ByVal _0To24 As Boolean,  _
                    ByVal _25To35 As Boolean,  _
                    ByVal _36Plus As Boolean,  _
                    ByVal SchoolChild As Boolean,  _
                    ByVal Permanent As Boolean,  _
                    ByVal Casual As Boolean,  _
                    ByVal FullDay As Boolean,  _
                    ByVal HalfDay As Boolean,  _
                    ByVal Other As Boolean,  _
                    ByVal _50Plus As Boolean,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String) As VacancyHeaderRow
            Dim rowVacancyHeaderRow As VacancyHeaderRow = CType(Me.NewRow,VacancyHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, VacancyHeaderGUID, ApprovalID, YearWeek, CarerID, AuthPersonFName, AuthPersonLName, AuthPersonID, ServiceOperational, InHomeCare, PostCode, _0To24, _25To35, _36Plus, SchoolChild, Permanent, Casual, FullDay, HalfDay, Other, _50Plus, ModifiedOn, ModifiedBy}
            rowVacancyHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVacancyHeaderRow)
            Return rowVacancyHeaderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As VacancyHeaderRow
            Return CType(Me.Rows.Find(New Object() {ID}),VacancyHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VacancyHeaderDataTable = CType(MyBase.Clone,VacancyHeaderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VacancyHeaderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnVacancyHeaderGUID = MyBase.Columns("VacancyHeaderGUID")
            Me.columnApprovalID = MyBase.Columns("ApprovalID")
            Me.columnYearWeek = MyBase.Columns("YearWeek")
            Me.columnCarerID = MyBase.Columns("CarerID")
            Me.columnAuthPersonFName = MyBase.Columns("AuthPersonFName")
            Me.columnAuthPersonLName = MyBase.Columns("AuthPersonLName")
            Me.columnAuthPersonID = MyBase.Columns("AuthPersonID")
            Me.columnServiceOperational = MyBase.Columns("ServiceOperational")
            Me.columnInHomeCare = MyBase.Columns("InHomeCare")
            Me.columnPostCode = MyBase.Columns("PostCode")
            Me.column0To24 = MyBase.Columns("0To24")
            Me.column25To35 = MyBase.Columns("25To35")
            Me.column36Plus = MyBase.Columns("36Plus")
            Me.columnSchoolChild = MyBase.Columns("SchoolChild")
            Me.columnPermanent = MyBase.Columns("Permanent")
            Me.columnCasual = MyBase.Columns("Casual")
            Me.columnFullDay = MyBase.Columns("FullDay")
            Me.columnHalfDay = MyBase.Columns("HalfDay")
            Me.columnOther = MyBase.Columns("Other")
            Me.column50Plus = MyBase.Columns("50Plus")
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
            Me.columnVacancyHeaderGUID = New Global.System.Data.DataColumn("VacancyHeaderGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVacancyHeaderGUID)
            Me.columnApprovalID = New Global.System.Data.DataColumn("ApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApprovalID)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnCarerID = New Global.System.Data.DataColumn("CarerID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarerID)
            Me.columnAuthPersonFName = New Global.System.Data.DataColumn("AuthPersonFName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthPersonFName)
            Me.columnAuthPersonLName = New Global.System.Data.DataColumn("AuthPersonLName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthPersonLName)
            Me.columnAuthPersonID = New Global.System.Data.DataColumn("AuthPersonID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthPersonID)
            Me.columnServiceOperational = New Global.System.Data.DataColumn("ServiceOperational", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceOperational)
            Me.columnInHomeCare = New Global.System.Data.DataColumn("InHomeCare", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInHomeCare)
            Me.columnPostCode = New Global.System.Data.DataColumn("PostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostCode)
            Me.column0To24 = New Global.System.Data.DataColumn("0To24", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.column0To24.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column0To24")
            Me.column0To24.ExtendedProperties.Add("Generator_UserColumnName", "0To24")
            MyBase.Columns.Add(Me.column0To24)
            Me.column25To35 = New Global.System.Data.DataColumn("25To35", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.column25To35.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column25To35")
            Me.column25To35.ExtendedProperties.Add("Generator_UserColumnName", "25To35")
            MyBase.Columns.Add(Me.column25To35)
            Me.column36Plus = New Global.System.Data.DataColumn("36Plus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.column36Plus.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column36Plus")
            Me.column36Plus.ExtendedProperties.Add("Generator_UserColumnName", "36Plus")
            MyBase.Columns.Add(Me.column36Plus)
            Me.columnSchoolChild = New Global.System.Data.DataColumn("SchoolChild", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchoolChild)
            Me.columnPermanent = New Global.System.Data.DataColumn("Permanent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermanent)
            Me.columnCasual = New Global.System.Data.DataColumn("Casual", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCasual)
            Me.columnFullDay = New Global.System.Data.DataColumn("FullDay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullDay)
            Me.columnHalfDay = New Global.System.Data.DataColumn("HalfDay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHalfDay)
            Me.columnOther = New Global.System.Data.DataColumn("Other", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOther)
            Me.column50Plus = New Global.System.Data.DataColumn("50Plus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.column50Plus.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column50Plus")
            Me.column50Plus.ExtendedProperties.Add("Generator_UserColumnName", "50Plus")
            MyBase.Columns.Add(Me.column50Plus)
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
            Me.columnVacancyHeaderGUID.MaxLength = 36
            Me.columnApprovalID.MaxLength = 15
            Me.columnYearWeek.MaxLength = 4
            Me.columnCarerID.MaxLength = 15
            Me.columnAuthPersonFName.MaxLength = 50
            Me.columnAuthPersonLName.MaxLength = 50
            Me.columnAuthPersonID.MaxLength = 50
            Me.columnPostCode.MaxLength = 4
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVacancyHeaderRow() As VacancyHeaderRow
            Return CType(Me.NewRow,VacancyHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VacancyHeaderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VacancyHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VacancyHeaderRowChangedEvent) Is Nothing) Then
                RaiseEvent VacancyHeaderRowChanged(Me, New VacancyHeaderRowChangeEvent(CType(e.Row,VacancyHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VacancyHeaderRowChangingEvent) Is Nothing) Then
                RaiseEvent VacancyHeaderRowChanging(Me, New VacancyHeaderRowChangeEvent(CType(e.Row,VacancyHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VacancyHeaderRowDeletedEvent) Is Nothing) Then
                RaiseEvent VacancyHeaderRowDeleted(Me, New VacancyHeaderRowChangeEvent(CType(e.Row,VacancyHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VacancyHeaderRowDeletingEvent) Is Nothing) Then
                RaiseEvent VacancyHeaderRowDeleting(Me, New VacancyHeaderRowChangeEvent(CType(e.Row,VacancyHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVacancyHeaderRow(ByVal row As VacancyHeaderRow)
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
            attribute2.FixedValue = "VacancyHeaderDataTable"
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
    Partial Public Class WaitingListDaysDataTable
        Inherits Global.System.Data.TypedTableBase(Of WaitingListDaysRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnWaitingListDaysGUID As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnSessionID As Global.System.Data.DataColumn
        
        Private columnExistingChild As Global.System.Data.DataColumn
        
        Private columnMon As Global.System.Data.DataColumn
        
        Private columnTue As Global.System.Data.DataColumn
        
        Private columnWed As Global.System.Data.DataColumn
        
        Private columnThu As Global.System.Data.DataColumn
        
        Private columnFri As Global.System.Data.DataColumn
        
        Private columnDateApplied As Global.System.Data.DataColumn
        
        Private columnDateRequired As Global.System.Data.DataColumn
        
        Private columnPriorityID As Global.System.Data.DataColumn
        
        Private columnComments As Global.System.Data.DataColumn
        
        Private columnDayNumber As Global.System.Data.DataColumn
        
        Private columnChildGuid As Global.System.Data.DataColumn
        
        Private columnPriorityGuid As Global.System.Data.DataColumn
        
        Private columnSessionGuid As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WaitingListDays"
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
        Public ReadOnly Property WaitingListDaysGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaitingListDaysGUID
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
        Public ReadOnly Property SessionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionID
            End Get
        End Property
        
    End Class
    
End Class
