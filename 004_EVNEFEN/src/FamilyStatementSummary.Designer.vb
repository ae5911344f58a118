Option Strict Off
Option Explicit On

Partial Public Class FamilyStatementSummary
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtFamilyStatementTransDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtFamilyStatementTransRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CHILDIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHILDID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildsNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildsName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InvoiceToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiceTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EnrolmentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnrolmentID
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
        Public ReadOnly Property YTDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYTD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YTD1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnYTD1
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
        Public ReadOnly Property BPayReferenceNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBPayReferenceNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SkipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSkip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SessionTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSessionType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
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
        Public ReadOnly Property Text1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnText1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnText2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReceiptNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceiptNo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtFamilyStatementTransRow
            Get
                Return CType(Me.Rows(index),dtFamilyStatementTransRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dtFamilyStatementTransRowChanging As dtFamilyStatementTransRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dtFamilyStatementTransRowChanged As dtFamilyStatementTransRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dtFamilyStatementTransRowDeleting As dtFamilyStatementTransRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event dtFamilyStatementTransRowDeleted As dtFamilyStatementTransRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AdddtFamilyStatementTransRow(ByVal row As dtFamilyStatementTransRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AdddtFamilyStatementTransRow( _
                    ByVal SessionName As String,  _
                    ByVal YearWeek As String,  _
                    ByVal TransDate As Date,  _
                    ByVal Hours As Decimal,  _
                    ByVal HoursBefore As Decimal,  _
                    ByVal HoursAfter As Decimal,  _
                    ByVal HoursVac As Decimal,  _
                    ByVal Amount As Decimal,  _
                    ByVal AmountBefore As Decimal,  _
                    ByVal AmountVac As Decimal,  _
                    ByVal AmountAfter As Decimal,  _
                    ByVal CCBAmount As Decimal,  _
                    ByVal CCBAmountBefore As Decimal,  _
                    ByVal CCBAmountAfter As Decimal,  _
                    ByVal CCBAmountVac As Decimal,  _
                    ByVal Surcharge As Decimal,  _
                    ByVal FamilyID As Integer,  _
                    ByVal EntryType As Integer,  _
                    ByVal EntryID As Integer,  _
                    ByVal GuardiansTitle As String,  _
                    ByVal GuardiansFirstName As String,  _
                    ByVal GuardiansSurname As String,  _
                    ByVal GuardiansStreet As String,  _
                    ByVal Suburb As String,  _
                    ByVal State As String,  _
                    ByVal PostCode As String,  _
                    ByVal Description As String,  _
                    ByVal ChildsName As String,  _
                    ByVal InvoiceTo As String,  _
                    ByVal Address2 As String,  _
                    ByVal EnrolmentID As String,  _
                    ByVal Absent As Boolean,  _
                    ByVal YTD As Integer,  _
                    ByVal YTD1 As Short,  _
                    ByVal ExcursionCost As Decimal,  _
                    ByVal BPayReferenceNumber As String,  _
                    ByVal Skip As Boolean,  _
                    ByVal SessionType As String,  _
                    ByVal Email As String,  _
                    ByVal Name As String,  _
                    ByVal Text1 As String,  _
                    ByVal Text2 As String,  _
                    ByVal ReceiptNo As String) As dtFamilyStatementTransRow
            Dim dtFamilyStatementTransRowFamilyStatementSummary As dtFamilyStatementTransRow = CType(Me.NewRow,dtFamilyStatementTransRow)
            Dim columnValuesArray() As Object = New Object() {SessionName, YearWeek, TransDate, Hours, HoursBefore, HoursAfter, HoursVac, Amount, AmountBefore, AmountVac, AmountAfter, CCBAmount, CCBAmountBefore, CCBAmountAfter, CCBAmountVac, Surcharge, Nothing, FamilyID, EntryType, EntryID, GuardiansTitle, GuardiansFirstName, GuardiansSurname, GuardiansStreet, Suburb, State, PostCode, Nothing, Description, ChildsName, InvoiceTo, Address2, EnrolmentID, Absent, YTD, YTD1, ExcursionCost, BPayReferenceNumber, Skip, SessionType, Email, Name, Text1, Text2, ReceiptNo}
            dtFamilyStatementTransRowFamilyStatementSummary.ItemArray = columnValuesArray
            Me.Rows.Add(dtFamilyStatementTransRowFamilyStatementSummary)
            Return dtFamilyStatementTransRowFamilyStatementSummary
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtFamilyStatementTransDataTable = CType(MyBase.Clone,dtFamilyStatementTransDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtFamilyStatementTransDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSessionName = MyBase.Columns("SessionName")
            Me.columnYearWeek = MyBase.Columns("YearWeek")
            Me.columnTransDate = MyBase.Columns("TransDate")
            Me.columnHours = MyBase.Columns("Hours")
            Me.columnHoursBefore = MyBase.Columns("HoursBefore")
            Me.columnHoursAfter = MyBase.Columns("HoursAfter")
            Me.columnHoursVac = MyBase.Columns("HoursVac")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnAmountBefore = MyBase.Columns("AmountBefore")
            Me.columnAmountVac = MyBase.Columns("AmountVac")
            Me.columnAmountAfter = MyBase.Columns("AmountAfter")
            Me.columnCCBAmount = MyBase.Columns("CCBAmount")
            Me.columnCCBAmountBefore = MyBase.Columns("CCBAmountBefore")
            Me.columnCCBAmountAfter = MyBase.Columns("CCBAmountAfter")
            Me.columnCCBAmountVac = MyBase.Columns("CCBAmountVac")
            Me.columnSurcharge = MyBase.Columns("Surcharge")
            Me.columnID = MyBase.Columns("ID")
            Me.columnFamilyID = MyBase.Columns("FamilyID")
            Me.columnEntryType = MyBase.Columns("EntryType")
            Me.columnEntryID = MyBase.Columns("EntryID")
            Me.columnGuardiansTitle = MyBase.Columns("GuardiansTitle")
            Me.columnGuardiansFirstName = MyBase.Columns("GuardiansFirstName")
            Me.columnGuardiansSurname = MyBase.Columns("GuardiansSurname")
            Me.columnGuardiansStreet = MyBase.Columns("GuardiansStreet")
            Me.columnSuburb = MyBase.Columns("Suburb")
            Me.columnState = MyBase.Columns("State")
            Me.columnPostCode = MyBase.Columns("PostCode")
            Me.columnCHILDID = MyBase.Columns("CHILDID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnChildsName = MyBase.Columns("ChildsName")
            Me.columnInvoiceTo = MyBase.Columns("InvoiceTo")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnEnrolmentID = MyBase.Columns("EnrolmentID")
            Me.columnAbsent = MyBase.Columns("Absent")
            Me.columnYTD = MyBase.Columns("YTD")
            Me.columnYTD1 = MyBase.Columns("YTD1")
            Me.columnExcursionCost = MyBase.Columns("ExcursionCost")
            Me.columnBPayReferenceNumber = MyBase.Columns("BPayReferenceNumber")
            Me.columnSkip = MyBase.Columns("Skip")
            Me.columnSessionType = MyBase.Columns("SessionType")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnName = MyBase.Columns("Name")
            Me.columnText1 = MyBase.Columns("Text1")
            Me.columnText2 = MyBase.Columns("Text2")
            Me.columnReceiptNo = MyBase.Columns("ReceiptNo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSessionName = New Global.System.Data.DataColumn("SessionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionName)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnTransDate = New Global.System.Data.DataColumn("TransDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransDate)
            Me.columnHours = New Global.System.Data.DataColumn("Hours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHours)
            Me.columnHoursBefore = New Global.System.Data.DataColumn("HoursBefore", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoursBefore)
            Me.columnHoursAfter = New Global.System.Data.DataColumn("HoursAfter", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoursAfter)
            Me.columnHoursVac = New Global.System.Data.DataColumn("HoursVac", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoursVac)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnAmountBefore = New Global.System.Data.DataColumn("AmountBefore", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountBefore)
            Me.columnAmountVac = New Global.System.Data.DataColumn("AmountVac", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountVac)
            Me.columnAmountAfter = New Global.System.Data.DataColumn("AmountAfter", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountAfter)
            Me.columnCCBAmount = New Global.System.Data.DataColumn("CCBAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBAmount)
            Me.columnCCBAmountBefore = New Global.System.Data.DataColumn("CCBAmountBefore", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBAmountBefore)
            Me.columnCCBAmountAfter = New Global.System.Data.DataColumn("CCBAmountAfter", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBAmountAfter)
            Me.columnCCBAmountVac = New Global.System.Data.DataColumn("CCBAmountVac", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBAmountVac)
            Me.columnSurcharge = New Global.System.Data.DataColumn("Surcharge", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurcharge)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnFamilyID = New Global.System.Data.DataColumn("FamilyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyID)
            Me.columnEntryType = New Global.System.Data.DataColumn("EntryType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntryType)
            Me.columnEntryID = New Global.System.Data.DataColumn("EntryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntryID)
            Me.columnGuardiansTitle = New Global.System.Data.DataColumn("GuardiansTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansTitle)
            Me.columnGuardiansFirstName = New Global.System.Data.DataColumn("GuardiansFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFirstName)
            Me.columnGuardiansSurname = New Global.System.Data.DataColumn("GuardiansSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSurname)
            Me.columnGuardiansStreet = New Global.System.Data.DataColumn("GuardiansStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansStreet)
            Me.columnSuburb = New Global.System.Data.DataColumn("Suburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuburb)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnPostCode = New Global.System.Data.DataColumn("PostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostCode)
            Me.columnCHILDID = New Global.System.Data.DataColumn("CHILDID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHILDID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnChildsName = New Global.System.Data.DataColumn("ChildsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsName)
            Me.columnInvoiceTo = New Global.System.Data.DataColumn("InvoiceTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceTo)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnEnrolmentID = New Global.System.Data.DataColumn("EnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentID)
            Me.columnAbsent = New Global.System.Data.DataColumn("Absent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbsent)
            Me.columnYTD = New Global.System.Data.DataColumn("YTD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYTD)
            Me.columnYTD1 = New Global.System.Data.DataColumn("YTD1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYTD1)
            Me.columnExcursionCost = New Global.System.Data.DataColumn("ExcursionCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcursionCost)
            Me.columnBPayReferenceNumber = New Global.System.Data.DataColumn("BPayReferenceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPayReferenceNumber)
            Me.columnSkip = New Global.System.Data.DataColumn("Skip", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSkip)
            Me.columnSessionType = New Global.System.Data.DataColumn("SessionType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSessionType)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnText1 = New Global.System.Data.DataColumn("Text1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnText1)
            Me.columnText2 = New Global.System.Data.DataColumn("Text2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnText2)
            Me.columnReceiptNo = New Global.System.Data.DataColumn("ReceiptNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceiptNo)
            Me.columnSessionName.MaxLength = 50
            Me.columnYearWeek.MaxLength = 4
            Me.columnID.AutoIncrement = true
            Me.columnGuardiansTitle.MaxLength = 10
            Me.columnGuardiansFirstName.MaxLength = 30
            Me.columnGuardiansSurname.MaxLength = 30
            Me.columnGuardiansStreet.MaxLength = 40
            Me.columnSuburb.MaxLength = 70
            Me.columnState.MaxLength = 3
            Me.columnPostCode.MaxLength = 4
            Me.columnCHILDID.AutoIncrement = true
            Me.columnDescription.MaxLength = 75
            Me.columnChildsName.ReadOnly = true
            Me.columnChildsName.MaxLength = 255
            Me.columnInvoiceTo.ReadOnly = true
            Me.columnInvoiceTo.MaxLength = 255
            Me.columnAddress2.ReadOnly = true
            Me.columnAddress2.MaxLength = 255
            Me.columnEnrolmentID.MaxLength = 15
            Me.columnYTD1.Caption = "YTD"
            Me.columnSessionType.ReadOnly = true
            Me.columnName.MaxLength = 50
            Me.columnText1.MaxLength = 50
            Me.columnText2.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewdtFamilyStatementTransRow() As dtFamilyStatementTransRow
            Return CType(Me.NewRow,dtFamilyStatementTransRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtFamilyStatementTransRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtFamilyStatementTransRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dtFamilyStatementTransRowChangedEvent) Is Nothing) Then
                RaiseEvent dtFamilyStatementTransRowChanged(Me, New dtFamilyStatementTransRowChangeEvent(CType(e.Row,dtFamilyStatementTransRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dtFamilyStatementTransRowChangingEvent) Is Nothing) Then
                RaiseEvent dtFamilyStatementTransRowChanging(Me, New dtFamilyStatementTransRowChangeEvent(CType(e.Row,dtFamilyStatementTransRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
