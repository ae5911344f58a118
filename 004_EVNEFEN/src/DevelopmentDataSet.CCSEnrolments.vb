' Defines two strongly typed DataTables that belong to DevelopmentDataSet. Each one keeps one
' field per DataColumn. The fields are filled in one of two ways: InitClass builds the schema for
' a new table, and InitVars looks the columns up by name after a clone or after deserialization.
' Rows are created only through NewRowFromBuilder, so they are always the typed row classes, and
' the indexers, FindByID and the typed row events depend on that when they cast.
' GetTypedTableSchema tells XML serialization how to describe a table, and it registers the
' dataset's schema in the caller's schema set only once.
Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCSEnrolmentAdvancesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCSEnrolmentAdvancesRow)
        
        ''' <summary>
        ''' Column accessors like this one return the field that InitClass or InitVars last set, so
        ''' rows can be indexed by DataColumn object instead of by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dateRecoveredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndateRecovered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModifiedOnColumn() As Global.System.Data.DataColumn
            Get
                ' Holds a Date value. AddCCSEnrolmentAdvancesRow puts it at ordinal 9 in the
                ' ItemArray.
                Return Me.columnModifiedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModifiedByColumn() As Global.System.Data.DataColumn
            Get
                ' String column whose MaxLength is set to 50 in InitClass.
                Return Me.columnModifiedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows whose state is Deleted until AcceptChanges removes
                ' them, so this can be larger than the number of live rows.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CCSEnrolmentAdvancesRow
            Get
                ' An index outside 0 to Count-1 throws from the Rows collection. The cast always
                ' succeeds because NewRowFromBuilder produces every row this table holds.
                Return CType(Me.Rows(index),CCSEnrolmentAdvancesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events below are raised by the OnRow overrides, and only when at least
        ''' one handler is attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCSEnrolmentAdvancesRowChanging As CCSEnrolmentAdvancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCSEnrolmentAdvancesRowChanged As CCSEnrolmentAdvancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCSEnrolmentAdvancesRowDeleting As CCSEnrolmentAdvancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCSEnrolmentAdvancesRowDeleted As CCSEnrolmentAdvancesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCCSEnrolmentAdvancesRow(ByVal row As CCSEnrolmentAdvancesRow)
            ' Rows.Add throws if the row already belongs to a table, or if its ID duplicates an
            ' existing ID under the unique constraint on ID.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCCSEnrolmentAdvancesRow(ByVal ChgDate As Date, ByVal ChgUser As Short, ByVal enrolmentAdvancesGuid As String, ByVal enrolmentGuid As String, ByVal CCBEnrolmentID As String, ByVal amount As Decimal, ByVal CCBEnrolmentStartDate As Date, ByVal dateRecovered As Date, ByVal ModifiedOn As Date, ByVal ModifiedBy As String) As CCSEnrolmentAdvancesRow
            ' The new row is created through NewRowFromBuilder, so it is a CCSEnrolmentAdvancesRow
            ' before any values are set.
            Dim rowCCSEnrolmentAdvancesRow As CCSEnrolmentAdvancesRow = CType(Me.NewRow,CCSEnrolmentAdvancesRow)
            ' The array order must match the column order created in InitClass: ID, ChgDate,
            ' ChgUser, the two Guid strings, CCBEnrolmentID, amount, the start date,
            ' dateRecovered, ModifiedOn, ModifiedBy. Nothing in slot 0 leaves ID to the
            ' auto-increment counter, so on an empty table the first call gets ID -1 and the
            ' second gets -2.
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, enrolmentAdvancesGuid, enrolmentGuid, CCBEnrolmentID, amount, CCBEnrolmentStartDate, dateRecovered, ModifiedOn, ModifiedBy}
            ' Assigning the array checks each value against its column's type and MaxLength. For
            ' example, a 16-character CCBEnrolmentID fails here, before the row is added.
            rowCCSEnrolmentAdvancesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCSEnrolmentAdvancesRow)
            Return rowCCSEnrolmentAdvancesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CCSEnrolmentAdvancesRow
            ' Rows.Find searches the primary key, which InitClass sets to ID through Constraint1.
            ' If no row has that ID, the method returns Nothing instead of throwing.
            Return CType(Me.Rows.Find(New Object() {ID}),CCSEnrolmentAdvancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone gets its new instance from CreateInstance and copies the schema but
            ' not the data.
            Dim cln As CCSEnrolmentAdvancesDataTable = CType(MyBase.Clone,CCSEnrolmentAdvancesDataTable)
            ' Rebinding by name makes the clone's column properties return the clone's own
            ' DataColumn objects.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class calls this whenever it needs an empty table of the same kind, so
            ' clones and copies stay typed.
            Return New CCSEnrolmentAdvancesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' The DataColumnCollection name indexer returns Nothing for an unknown name. If a name
            ' here drifts from the one used in InitClass, the field is left Nothing without any
            ' error.
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnenrolmentAdvancesGuid = MyBase.Columns("enrolmentAdvancesGuid")
            Me.columnenrolmentGuid = MyBase.Columns("enrolmentGuid")
            Me.columnCCBEnrolmentID = MyBase.Columns("CCBEnrolmentID")
            Me.columnamount = MyBase.Columns("amount")
            Me.columnCCBEnrolmentStartDate = MyBase.Columns("CCBEnrolmentStartDate")
            Me.columndateRecovered = MyBase.Columns("dateRecovered")
            Me.columnModifiedOn = MyBase.Columns("ModifiedOn")
            Me.columnModifiedBy = MyBase.Columns("ModifiedBy")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' The order in which columns are added fixes their ordinals, and the ItemArray built
            ' in AddCCSEnrolmentAdvancesRow depends on that order.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnenrolmentAdvancesGuid = New Global.System.Data.DataColumn("enrolmentAdvancesGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenrolmentAdvancesGuid)
            Me.columnenrolmentGuid = New Global.System.Data.DataColumn("enrolmentGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenrolmentGuid)
            Me.columnCCBEnrolmentID = New Global.System.Data.DataColumn("CCBEnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBEnrolmentID)
            Me.columnamount = New Global.System.Data.DataColumn("amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnamount)
            Me.columnCCBEnrolmentStartDate = New Global.System.Data.DataColumn("CCBEnrolmentStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBEnrolmentStartDate)
            Me.columndateRecovered = New Global.System.Data.DataColumn("dateRecovered", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndateRecovered)
            Me.columnModifiedOn = New Global.System.Data.DataColumn("ModifiedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedOn)
            Me.columnModifiedBy = New Global.System.Data.DataColumn("ModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedBy)
            ' The final True marks this constraint as the primary key on ID, which Rows.Find in
            ' FindByID needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            ' A seed and step of -1 number new rows -1, -2, -3 and so on, which keeps IDs created
            ' in memory below zero.
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            ' ID can never be null. Together with Unique and the primary key, this means every row
            ' can be found by FindByID.
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            ' Strings longer than these limits are rejected with an exception when they are
            ' assigned. The other columns have no length limit.
            Me.columnenrolmentAdvancesGuid.MaxLength = 36
            Me.columnenrolmentGuid.MaxLength = 36
            Me.columnCCBEnrolmentID.MaxLength = 15
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCCSEnrolmentAdvancesRow() As CCSEnrolmentAdvancesRow
            ' The returned row is detached. It is not in Rows until it is passed to
            ' AddCCSEnrolmentAdvancesRow.
            Return CType(Me.NewRow,CCSEnrolmentAdvancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates passes through here. That is what makes the casts in
            ' Item, FindByID and the event overrides hold.
            Return New CCSEnrolmentAdvancesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' The base class uses this type when it builds typed row arrays, for example the
            ' results of Select.
            Return GetType(CCSEnrolmentAdvancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so handlers of the untyped RowChanged event see the change
            ' before the typed event fires. The Nothing check avoids building the wrapper argument
            ' when no one listens.
            MyBase.OnRowChanged(e)
            If (Not (Me.CCSEnrolmentAdvancesRowChangedEvent) Is Nothing) Then
                RaiseEvent CCSEnrolmentAdvancesRowChanged(Me, New CCSEnrolmentAdvancesRowChangeEvent(CType(e.Row,CCSEnrolmentAdvancesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs before the change is committed, so a handler that throws here stops the change.
            MyBase.OnRowChanging(e)
            If (Not (Me.CCSEnrolmentAdvancesRowChangingEvent) Is Nothing) Then
                RaiseEvent CCSEnrolmentAdvancesRowChanging(Me, New CCSEnrolmentAdvancesRowChangeEvent(CType(e.Row,CCSEnrolmentAdvancesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' When this fires the row is already Deleted. Handlers must read its values with
            ' DataRowVersion.Original, because reading the current version throws.
            MyBase.OnRowDeleted(e)
            If (Not (Me.CCSEnrolmentAdvancesRowDeletedEvent) Is Nothing) Then
                RaiseEvent CCSEnrolmentAdvancesRowDeleted(Me, New CCSEnrolmentAdvancesRowChangeEvent(CType(e.Row,CCSEnrolmentAdvancesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern as the other overrides: the base call first, then the typed event only
            ' when someone is listening.
            MyBase.OnRowDeleting(e)
            If (Not (Me.CCSEnrolmentAdvancesRowDeletingEvent) Is Nothing) Then
                RaiseEvent CCSEnrolmentAdvancesRowDeleting(Me, New CCSEnrolmentAdvancesRowChangeEvent(CType(e.Row,CCSEnrolmentAdvancesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCCSEnrolmentAdvancesRow(ByVal row As CCSEnrolmentAdvancesRow)
            ' Remove discards the row outright instead of marking it Deleted, so the table keeps
            ' no record of the deletion. Use row.Delete when the deletion must still show up in
            ' the changes.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the XML schema type used for this table when it is serialized through the
            ' XmlSchemaProvider mechanism.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway DevelopmentDataSet is created only to read its Namespace and its
            ' serializable schema.
            Dim ds As DevelopmentDataSet = New DevelopmentDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded maxOccurs. The sequence
            ' allows any number of schema elements, followed by one required diffgram element.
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
            ' The fixed attributes carry the dataset namespace and this table's type name, so
            ' readers of the schema can tell which typed table it describes.
            attribute2.FixedValue = "CCSEnrolmentAdvancesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The schema is added at most once. If the set already holds a byte-identical schema
            ' under the same target namespace, the method returns early, and the set is left
            ' unchanged.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once into s1. Each candidate schema is
                    ' rewritten into s2, which SetLength(0) empties first.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Comparing lengths first skips the byte loop for schemas that cannot
                        ' match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop has no body because the comparison itself advances both
                            ' streams. With two 500-byte streams that differ at byte 120, it exits
                            ' with s1.Position short of 500, so the search moves on to the next
                            ' candidate.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the existing
                            ' schema is reused and nothing is added.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every path, including the early
                    ' return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This is reached when the namespace is absent, or when every schema under it differs.
            ' In the second case the set ends up with more than one schema for that namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CCSEnrolmentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCSEnrolmentsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' The default constructor names the table and builds its schema.
            MyBase.New
            Me.TableName = "CCSEnrolments"
            ' BeginInit and EndInit bracket InitClass so that columns and constraints are set up
            ' as one initialization step.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' This constructor copies only table-level settings. It adds no columns, because
            ' InitClass is not called here.
            Me.TableName = table.TableName
            ' Reading table.DataSet requires the source table to belong to a DataSet. A setting is
            ' copied only when it differs from the DataSet's value, so settings equal to the
            ' DataSet's stay inherited.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names rather than as objects.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            ' Prefix and MinimumCapacity are copied unconditionally, since they are not compared
            ' with any DataSet value.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base deserialization restores the columns and rows from info. InitVars then
            ' points the typed column fields at the restored columns by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the ID column cached by InitClass or InitVars, or Nothing if neither has
                ' run on this instance.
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
        Public ReadOnly Property enrolmentGuidColumn() As Global.System.Data.DataColumn
            Get
                ' Like the other accessors, this returns the cached field and does no lookup by
                ' name.
                Return Me.columnenrolmentGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property enrolmentIDColumn() As Global.System.Data.DataColumn
            Get
                ' Reads the field set during initialization. Whether this column is a key depends
                ' on this table's own InitClass, not on the advances table.
                Return Me.columnenrolmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property createdDateTimeColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the cached column, so callers can use it to index rows of this table
                ' without looking the column up by name.
                Return Me.columncreatedDateTime
            End Get
        End Property
        
    End Class
    
End Class
