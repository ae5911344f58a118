Option Strict Off
Option Explicit On

Partial Public Class dsReports
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtCentreDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCentreDetailsRow)
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnStreet As Global.System.Data.DataColumn
        
        Private columnSuburb As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnPostCode As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnAddress2 As Global.System.Data.DataColumn
        
        Private columnCentreABN As Global.System.Data.DataColumn
        
        Private columnCentrePhoneFaxDetails As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDLDC As Global.System.Data.DataColumn
        
        Private columnTypeOfCentre As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDBSC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDASC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDVAC As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDOCC As Global.System.Data.DataColumn
        
        Private columnStatementMessage As Global.System.Data.DataColumn
        
        Private columnDigitalSignature As Global.System.Data.DataColumn
        
        Private columnDigitalLogo As Global.System.Data.DataColumn
        
        Private columnBPayBillerCode As Global.System.Data.DataColumn
        
        Private columnCCBApprovalIDPS As Global.System.Data.DataColumn
        
        Private columnCentreServiceID As Global.System.Data.DataColumn
        
        Private columnAnotherNewColumn As Global.System.Data.DataColumn
        
        Private columnBPayCustomerPrefix As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCentreDetailsRowChanged As dtCentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCentreDetailsRowDeleting As dtCentreDetailsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtCentreDetailsRowDeleted As dtCentreDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AdddtCentreDetailsRow(ByVal row As dtCentreDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AdddtCentreDetailsRow( _
                    ByVal Name As String,  _
                    ByVal Street As String,  _
                    ByVal Suburb As String,  _
                    ByVal State As String,  _
                    ByVal PostCode As String,  _
                    ByVal Phone As String,  _
                    ByVal Fax As String,  _
                    ByVal Address2 As String,  _
                    ByVal CentreABN As String,  _
                    ByVal CentrePhoneFaxDetails As String,  _
                    ByVal CCBApprovalIDLDC As String,  _
                    ByVal TypeOfCentre As Short,  _
                    ByVal CCBApprovalIDBSC As String,  _
                    ByVal CCBApprovalIDASC As String,  _
                    ByVal CCBApprovalIDVAC As String,  _
                    ByVal CCBApprovalIDOCC As String,  _
                    ByVal StatementMessage As String,  _
                    ByVal DigitalSignature() As Byte,  _
                    ByVal DigitalLogo() As Byte,  _
                    ByVal BPayBillerCode As String,  _
                    ByVal CCBApprovalIDPS As String,  _
                    ByVal CentreServiceID As String,  _
                    ByVal AnotherNewColumn As String,  _
                    ByVal BPayCustomerPrefix As String) As dtCentreDetailsRow
            Dim rowdtCentreDetailsRow As dtCentreDetailsRow = CType(Me.NewRow,dtCentreDetailsRow)
            Dim columnValuesArray() As Object = New Object() {Name, Street, Suburb, State, PostCode, Phone, Fax, Address2, CentreABN, CentrePhoneFaxDetails, CCBApprovalIDLDC, TypeOfCentre, CCBApprovalIDBSC, CCBApprovalIDASC, CCBApprovalIDVAC, CCBApprovalIDOCC, StatementMessage, DigitalSignature, DigitalLogo, BPayBillerCode, CCBApprovalIDPS, CentreServiceID, AnotherNewColumn, BPayCustomerPrefix}
            rowdtCentreDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtCentreDetailsRow)
            Return rowdtCentreDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtCentreDetailsDataTable = CType(MyBase.Clone,dtCentreDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtCentreDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnStreet = MyBase.Columns("Street")
            Me.columnSuburb = MyBase.Columns("Suburb")
            Me.columnState = MyBase.Columns("State")
            Me.columnPostCode = MyBase.Columns("PostCode")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnCentreABN = MyBase.Columns("CentreABN")
            Me.columnCentrePhoneFaxDetails = MyBase.Columns("CentrePhoneFaxDetails")
            Me.columnCCBApprovalIDLDC = MyBase.Columns("CCBApprovalIDLDC")
            Me.columnTypeOfCentre = MyBase.Columns("TypeOfCentre")
            Me.columnCCBApprovalIDBSC = MyBase.Columns("CCBApprovalIDBSC")
            Me.columnCCBApprovalIDASC = MyBase.Columns("CCBApprovalIDASC")
            Me.columnCCBApprovalIDVAC = MyBase.Columns("CCBApprovalIDVAC")
            Me.columnCCBApprovalIDOCC = MyBase.Columns("CCBApprovalIDOCC")
            Me.columnStatementMessage = MyBase.Columns("StatementMessage")
            Me.columnDigitalSignature = MyBase.Columns("DigitalSignature")
            Me.columnDigitalLogo = MyBase.Columns("DigitalLogo")
            Me.columnBPayBillerCode = MyBase.Columns("BPayBillerCode")
            Me.columnCCBApprovalIDPS = MyBase.Columns("CCBApprovalIDPS")
            Me.columnCentreServiceID = MyBase.Columns("CentreServiceID")
            Me.columnAnotherNewColumn = MyBase.Columns("AnotherNewColumn")
            Me.columnBPayCustomerPrefix = MyBase.Columns("BPayCustomerPrefix")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnStreet = New Global.System.Data.DataColumn("Street", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStreet)
            Me.columnSuburb = New Global.System.Data.DataColumn("Suburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuburb)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnPostCode = New Global.System.Data.DataColumn("PostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostCode)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnCentreABN = New Global.System.Data.DataColumn("CentreABN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreABN)
            Me.columnCentrePhoneFaxDetails = New Global.System.Data.DataColumn("CentrePhoneFaxDetails", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentrePhoneFaxDetails)
            Me.columnCCBApprovalIDLDC = New Global.System.Data.DataColumn("CCBApprovalIDLDC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDLDC)
            Me.columnTypeOfCentre = New Global.System.Data.DataColumn("TypeOfCentre", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeOfCentre)
            Me.columnCCBApprovalIDBSC = New Global.System.Data.DataColumn("CCBApprovalIDBSC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDBSC)
            Me.columnCCBApprovalIDASC = New Global.System.Data.DataColumn("CCBApprovalIDASC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDASC)
            Me.columnCCBApprovalIDVAC = New Global.System.Data.DataColumn("CCBApprovalIDVAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDVAC)
            Me.columnCCBApprovalIDOCC = New Global.System.Data.DataColumn("CCBApprovalIDOCC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDOCC)
            Me.columnStatementMessage = New Global.System.Data.DataColumn("StatementMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatementMessage)
            Me.columnDigitalSignature = New Global.System.Data.DataColumn("DigitalSignature", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDigitalSignature)
            Me.columnDigitalLogo = New Global.System.Data.DataColumn("DigitalLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDigitalLogo)
            Me.columnBPayBillerCode = New Global.System.Data.DataColumn("BPayBillerCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayBillerCode)
            Me.columnCCBApprovalIDPS = New Global.System.Data.DataColumn("CCBApprovalIDPS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalIDPS)
            Me.columnCentreServiceID = New Global.System.Data.DataColumn("CentreServiceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreServiceID)
            Me.columnAnotherNewColumn = New Global.System.Data.DataColumn("AnotherNewColumn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnotherNewColumn)
            Me.columnBPayCustomerPrefix = New Global.System.Data.DataColumn("BPayCustomerPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayCustomerPrefix)
            Me.columnName.MaxLength = 50
            Me.columnStreet.MaxLength = 50
            Me.columnSuburb.MaxLength = 70
            Me.columnState.MaxLength = 3
            Me.columnPostCode.MaxLength = 4
            Me.columnPhone.MaxLength = 20
            Me.columnFax.MaxLength = 20
            Me.columnAddress2.ReadOnly = true
            Me.columnAddress2.MaxLength = 255
            Me.columnCentreABN.ReadOnly = true
            Me.columnCentreABN.MaxLength = 255
            Me.columnCentrePhoneFaxDetails.ReadOnly = true
            Me.columnCentrePhoneFaxDetails.MaxLength = 255
            Me.columnCCBApprovalIDLDC.MaxLength = 15
            Me.columnCCBApprovalIDBSC.ReadOnly = true
            Me.columnCCBApprovalIDBSC.MaxLength = 15
            Me.columnCCBApprovalIDASC.ReadOnly = true
            Me.columnCCBApprovalIDASC.MaxLength = 15
            Me.columnCCBApprovalIDVAC.ReadOnly = true
            Me.columnCCBApprovalIDVAC.MaxLength = 15
            Me.columnCCBApprovalIDOCC.MaxLength = 15
            Me.columnCCBApprovalIDPS.MaxLength = 15
            Me.columnAnotherNewColumn.MaxLength = 15
            Me.columnBPayCustomerPrefix.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewdtCentreDetailsRow() As dtCentreDetailsRow
            Return CType(Me.NewRow,dtCentreDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtCentreDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtCentreDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dtCentreDetailsRowChangedEvent) Is Nothing) Then
                RaiseEvent dtCentreDetailsRowChanged(Me, New dtCentreDetailsRowChangeEvent(CType(e.Row,dtCentreDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dtCentreDetailsRowChangingEvent) Is Nothing) Then
                RaiseEvent dtCentreDetailsRowChanging(Me, New dtCentreDetailsRowChangeEvent(CType(e.Row,dtCentreDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dtCentreDetailsRowDeletedEvent) Is Nothing) Then
                RaiseEvent dtCentreDetailsRowDeleted(Me, New dtCentreDetailsRowChangeEvent(CType(e.Row,dtCentreDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dtCentreDetailsRowDeletingEvent) Is Nothing) Then
                RaiseEvent dtCentreDetailsRowDeleting(Me, New dtCentreDetailsRowChangeEvent(CType(e.Row,dtCentreDetailsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovedtCentreDetailsRow(ByVal row As dtCentreDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReports = New dsReports()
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
            attribute2.FixedValue = "dtCentreDetailsDataTable"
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
        
        Private Sub dtCentreDetailsDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.AnotherNewColumnColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dtFamilyDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtFamilyDetailsRow)
        
        Private columnGuardiansTitle As Global.System.Data.DataColumn
        
        Private columnGuardiansFirstName As Global.System.Data.DataColumn
        
        Private columnGuardiansSurname As Global.System.Data.DataColumn
        
        Private columnGuardiansStreet As Global.System.Data.DataColumn
        
        Private columnSuburb As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnPostCode As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnEMail As Global.System.Data.DataColumn
        
        Private columnInvoiceTo As Global.System.Data.DataColumn
        
        Private columnAddress2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtFamilyDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansSurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansSurname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GuardiansStreetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansStreet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SuburbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuburb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property InvoiceToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiceTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtFamilyDetailsRow
            Get
                Return CType(Me.Rows(index),dtFamilyDetailsRow)
            End Get
        End Property
        
    End Class
    
End Class
