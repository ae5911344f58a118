Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Approvals_FeesHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of Approvals_FeesHeaderRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExcursionIncursionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcursionIncursion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AdditionalCommentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionalComments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AdditionalLevyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionalLevy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LevyAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevyAmount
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
        Public ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WebSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWebSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MyChildContactPeronnelIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyChildContactPeronnelID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AdditionalCommentsPublicationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionalCommentsPublication
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MyChildContactPersonnelIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyChildContactPersonnelId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MyChildContactFirstnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyChildContactFirstname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MyChildContactLastnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyChildContactLastname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MyChildContactPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyChildContactPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MyChildContactEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyChildContactEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FeeStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeeStatus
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Approvals_FeesHeaderRow
            Get
                Return CType(Me.Rows(index),Approvals_FeesHeaderRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Approvals_FeesHeaderRowChanging As Approvals_FeesHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Approvals_FeesHeaderRowChanged As Approvals_FeesHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Approvals_FeesHeaderRowDeleting As Approvals_FeesHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Approvals_FeesHeaderRowDeleted As Approvals_FeesHeaderRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddApprovals_FeesHeaderRow(ByVal row As Approvals_FeesHeaderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddApprovals_FeesHeaderRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal CCBApprovalID As String,  _
                    ByVal UpdateAuthorisedPersonFirstName As String,  _
                    ByVal UpdateAuthorisedPersonLastName As String,  _
                    ByVal UpdateAuthorisedPersonId As String,  _
                    ByVal FeeHeaderRowID As String,  _
                    ByVal LastUpdatedOn As Date,  _
                    ByVal DOE As Date,  _
                    ByVal IsCurrent As Boolean,  _
                    ByVal ExpiryDate As Date,  _
                    ByVal TransportService As String,  _
                    ByVal EducationalPrograms As String,  _
                    ByVal ExcursionIncursion As String,  _
                    ByVal AdditionalComments As Integer,  _
                    ByVal AdditionalLevy As Boolean,  _
                    ByVal LevyAmount As Decimal,  _
                    ByVal Email As String,  _
                    ByVal Phone As String,  _
                    ByVal WebSite As String,  _
                    ByVal MyChildContactPeronnelID As String,  _
                    ByVal AdditionalCommentsPublication As String,  _
                    ByVal MyChildContactPersonnelId As String,  _
                    ByVal MyChildContactFirstname As String,  _
                    ByVal MyChildContactLastname As String,  _
                    ByVal MyChildContactPhone As String,  _
                    ByVal MyChildContactEmail As String,  _
                    ByVal FeeStatus As String,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String) As Approvals_FeesHeaderRow
            Dim rowApprovals_FeesHeaderRow As Approvals_FeesHeaderRow = CType(Me.NewRow,Approvals_FeesHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, CCBApprovalID, UpdateAuthorisedPersonFirstName, UpdateAuthorisedPersonLastName, UpdateAuthorisedPersonId, FeeHeaderRowID, LastUpdatedOn, DOE, IsCurrent, ExpiryDate, TransportService, EducationalPrograms, ExcursionIncursion, AdditionalComments, AdditionalLevy, LevyAmount, Email, Phone, WebSite, MyChildContactPeronnelID, AdditionalCommentsPublication, MyChildContactPersonnelId, MyChildContactFirstname, MyChildContactLastname, MyChildContactPhone, MyChildContactEmail, FeeStatus, ModifiedOn, ModifiedBy}
            rowApprovals_FeesHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowApprovals_FeesHeaderRow)
            Return rowApprovals_FeesHeaderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As Approvals_FeesHeaderRow
            Return CType(Me.Rows.Find(New Object() {ID}),Approvals_FeesHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Approvals_FeesHeaderDataTable = CType(MyBase.Clone,Approvals_FeesHeaderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Approvals_FeesHeaderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnUpdateAuthorisedPersonFirstName = MyBase.Columns("UpdateAuthorisedPersonFirstName")
            Me.columnUpdateAuthorisedPersonLastName = MyBase.Columns("UpdateAuthorisedPersonLastName")
            Me.columnUpdateAuthorisedPersonId = MyBase.Columns("UpdateAuthorisedPersonId")
            Me.columnFeeHeaderRowID = MyBase.Columns("FeeHeaderRowID")
            Me.columnLastUpdatedOn = MyBase.Columns("LastUpdatedOn")
            Me.columnDOE = MyBase.Columns("DOE")
            Me.columnIsCurrent = MyBase.Columns("IsCurrent")
            Me.columnExpiryDate = MyBase.Columns("ExpiryDate")
            Me.columnTransportService = MyBase.Columns("TransportService")
            Me.columnEducationalPrograms = MyBase.Columns("EducationalPrograms")
            Me.columnExcursionIncursion = MyBase.Columns("ExcursionIncursion")
            Me.columnAdditionalComments = MyBase.Columns("AdditionalComments")
            Me.columnAdditionalLevy = MyBase.Columns("AdditionalLevy")
            Me.columnLevyAmount = MyBase.Columns("LevyAmount")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnWebSite = MyBase.Columns("WebSite")
            Me.columnMyChildContactPeronnelID = MyBase.Columns("MyChildContactPeronnelID")
            Me.columnAdditionalCommentsPublication = MyBase.Columns("AdditionalCommentsPublication")
            Me.columnMyChildContactPersonnelId = MyBase.Columns("MyChildContactPersonnelId")
            Me.columnMyChildContactFirstname = MyBase.Columns("MyChildContactFirstname")
            Me.columnMyChildContactLastname = MyBase.Columns("MyChildContactLastname")
            Me.columnMyChildContactPhone = MyBase.Columns("MyChildContactPhone")
            Me.columnMyChildContactEmail = MyBase.Columns("MyChildContactEmail")
            Me.columnFeeStatus = MyBase.Columns("FeeStatus")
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
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnUpdateAuthorisedPersonFirstName = New Global.System.Data.DataColumn("UpdateAuthorisedPersonFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateAuthorisedPersonFirstName)
            Me.columnUpdateAuthorisedPersonLastName = New Global.System.Data.DataColumn("UpdateAuthorisedPersonLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateAuthorisedPersonLastName)
            Me.columnUpdateAuthorisedPersonId = New Global.System.Data.DataColumn("UpdateAuthorisedPersonId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateAuthorisedPersonId)
            Me.columnFeeHeaderRowID = New Global.System.Data.DataColumn("FeeHeaderRowID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeHeaderRowID)
            Me.columnLastUpdatedOn = New Global.System.Data.DataColumn("LastUpdatedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdatedOn)
            Me.columnDOE = New Global.System.Data.DataColumn("DOE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOE)
            Me.columnIsCurrent = New Global.System.Data.DataColumn("IsCurrent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsCurrent)
            Me.columnExpiryDate = New Global.System.Data.DataColumn("ExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpiryDate)
            Me.columnTransportService = New Global.System.Data.DataColumn("TransportService", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransportService)
            Me.columnEducationalPrograms = New Global.System.Data.DataColumn("EducationalPrograms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEducationalPrograms)
            Me.columnExcursionIncursion = New Global.System.Data.DataColumn("ExcursionIncursion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcursionIncursion)
            Me.columnAdditionalComments = New Global.System.Data.DataColumn("AdditionalComments", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdditionalComments)
            Me.columnAdditionalLevy = New Global.System.Data.DataColumn("AdditionalLevy", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdditionalLevy)
            Me.columnLevyAmount = New Global.System.Data.DataColumn("LevyAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLevyAmount)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnWebSite = New Global.System.Data.DataColumn("WebSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebSite)
            Me.columnMyChildContactPeronnelID = New Global.System.Data.DataColumn("MyChildContactPeronnelID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyChildContactPeronnelID)
            Me.columnAdditionalCommentsPublication = New Global.System.Data.DataColumn("AdditionalCommentsPublication", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdditionalCommentsPublication)
            Me.columnMyChildContactPersonnelId = New Global.System.Data.DataColumn("MyChildContactPersonnelId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyChildContactPersonnelId)
            Me.columnMyChildContactFirstname = New Global.System.Data.DataColumn("MyChildContactFirstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyChildContactFirstname)
            Me.columnMyChildContactLastname = New Global.System.Data.DataColumn("MyChildContactLastname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyChildContactLastname)
            Me.columnMyChildContactPhone = New Global.System.Data.DataColumn("MyChildContactPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyChildContactPhone)
            Me.columnMyChildContactEmail = New Global.System.Data.DataColumn("MyChildContactEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyChildContactEmail)
            Me.columnFeeStatus = New Global.System.Data.DataColumn("FeeStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeStatus)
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
            Me.columnCCBApprovalID.MaxLength = 15
            Me.columnUpdateAuthorisedPersonFirstName.MaxLength = 50
            Me.columnUpdateAuthorisedPersonLastName.MaxLength = 50
            Me.columnUpdateAuthorisedPersonId.MaxLength = 20
            Me.columnFeeHeaderRowID.MaxLength = 15
            Me.columnTransportService.MaxLength = 30
            Me.columnEducationalPrograms.MaxLength = 30
            Me.columnExcursionIncursion.MaxLength = 30
            Me.columnEmail.MaxLength = 50
            Me.columnPhone.MaxLength = 30
            Me.columnWebSite.MaxLength = 100
            Me.columnMyChildContactPeronnelID.MaxLength = 15
            Me.columnAdditionalCommentsPublication.MaxLength = 536870910
            Me.columnMyChildContactPersonnelId.MaxLength = 15
            Me.columnMyChildContactFirstname.MaxLength = 15
            Me.columnMyChildContactLastname.MaxLength = 50
            Me.columnMyChildContactPhone.MaxLength = 30
            Me.columnMyChildContactEmail.MaxLength = 50
            Me.columnFeeStatus.MaxLength = 30
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewApprovals_FeesHeaderRow() As Approvals_FeesHeaderRow
            Return CType(Me.NewRow,Approvals_FeesHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Approvals_FeesHeaderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Approvals_FeesHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Approvals_FeesHeaderRowChanged(Me, New Approvals_FeesHeaderRowChangeEvent(CType(e.Row,Approvals_FeesHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Approvals_FeesHeaderRowChanging(Me, New Approvals_FeesHeaderRowChangeEvent(CType(e.Row,Approvals_FeesHeaderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Approvals_FeesHeaderRowDeleted(Me, New Approvals_FeesHeaderRowChangeEvent(CType(e.Row,Approvals_FeesHeaderRow), e.Action))
        End Sub
        
    End Class
    
End Class
