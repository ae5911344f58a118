Option Strict Off
Option Explicit On

Partial Public Class dsReportListings
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FamiliesPrintDataTable
        Inherits Global.System.Data.TypedTableBase(Of FamiliesPrintRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PartnersPostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersPostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EnrolmentTOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnrolmentTOC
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
        Public ReadOnly Property MedicareNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedicareNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property HealthCareNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHealthCareNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AcceptArrangementsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAcceptArrangements
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CommentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FamilyNotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilyNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Comments1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnComments1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Email2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FamiliesPrintRow
            Get
                Return CType(Me.Rows(index),FamiliesPrintRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FamiliesPrintRowChanging As FamiliesPrintRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FamiliesPrintRowChanged As FamiliesPrintRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FamiliesPrintRowDeleting As FamiliesPrintRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event FamiliesPrintRowDeleted As FamiliesPrintRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddFamiliesPrintRow(ByVal row As FamiliesPrintRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddFamiliesPrintRow( _
                    ByVal GuardiansTitle As String,  _
                    ByVal GuardiansFirstName As String,  _
                    ByVal GuardiansSurname As String,  _
                    ByVal GuardiansStreet As String,  _
                    ByVal GuardiansHomePhone As String,  _
                    ByVal GuardiansMobilePhone As String,  _
                    ByVal GuardiansEmployerName As String,  _
                    ByVal GuardiansEmployerPhone As String,  _
                    ByVal PartnersTitle As String,  _
                    ByVal PartnersFirstName As String,  _
                    ByVal PartnersSurname As String,  _
                    ByVal PartnersStreet As String,  _
                    ByVal PartnersHomePhone As String,  _
                    ByVal PartnersMobilePhone As String,  _
                    ByVal PartnersEmployerName As String,  _
                    ByVal PartnersEmployerPhone As String,  _
                    ByVal Visible As Boolean,  _
                    ByVal Surname As String,  _
                    ByVal FirstName As String,  _
                    ByVal DOB As Date,  _
                    ByVal GuardiansSuburb As String,  _
                    ByVal GuardiansState As String,  _
                    ByVal GuardiansPostcode As String,  _
                    ByVal FamilyGuid As String,  _
                    ByVal CCBApprovalID As String,  _
                    ByVal FaCSIAEnrolmentID As String,  _
                    ByVal Type As String,  _
                    ByVal StartDate As Date,  _
                    ByVal EndDate As Date,  _
                    ByVal CCRMethod As String,  _
                    ByVal EContact1 As String,  _
                    ByVal EPhone1 As String,  _
                    ByVal EMobile1 As String,  _
                    ByVal EContact2 As String,  _
                    ByVal EPhone2 As String,  _
                    ByVal EMobile2 As String,  _
                    ByVal EContact3 As String,  _
                    ByVal EPhone3 As String,  _
                    ByVal EMobile3 As String,  _
                    ByVal PartnersSuburb As String,  _
                    ByVal PartnersState As String,  _
                    ByVal PartnersPostCode As String,  _
                    ByVal Status As String,  _
                    ByVal EnrolmentTOC As String,  _
                    ByVal EMail As String,  _
                    ByVal MedicareNo As String,  _
                    ByVal HealthCareNo As String,  _
                    ByVal AcceptArrangements As Boolean,  _
                    ByVal Comments As Object,  _
                    ByVal FamilyNotes As Object,  _
                    ByVal Comments1 As String,  _
                    ByVal Email2 As String) As FamiliesPrintRow
            Dim rowFamiliesPrintRow As FamiliesPrintRow = CType(Me.NewRow,FamiliesPrintRow)
            Dim columnValuesArray() As Object = New Object() {GuardiansTitle, GuardiansFirstName, GuardiansSurname, GuardiansStreet, GuardiansHomePhone, GuardiansMobilePhone, GuardiansEmployerName, GuardiansEmployerPhone, PartnersTitle, PartnersFirstName, PartnersSurname, PartnersStreet, PartnersHomePhone, PartnersMobilePhone, PartnersEmployerName, PartnersEmployerPhone, Visible, Surname, FirstName, DOB, GuardiansSuburb, GuardiansState, GuardiansPostcode, FamilyGuid, CCBApprovalID, FaCSIAEnrolmentID, Type, StartDate, EndDate, CCRMethod, EContact1, EPhone1, EMobile1, EContact2, EPhone2, EMobile2, EContact3, EPhone3, EMobile3, PartnersSuburb, PartnersState, PartnersPostCode, Status, EnrolmentTOC, EMail, MedicareNo, HealthCareNo, AcceptArrangements, Comments, FamilyNotes, Comments1, Email2}
            rowFamiliesPrintRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFamiliesPrintRow)
            Return rowFamiliesPrintRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FamiliesPrintDataTable = CType(MyBase.Clone,FamiliesPrintDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FamiliesPrintDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnGuardiansTitle = MyBase.Columns("GuardiansTitle")
            Me.columnGuardiansFirstName = MyBase.Columns("GuardiansFirstName")
            Me.columnGuardiansSurname = MyBase.Columns("GuardiansSurname")
            Me.columnGuardiansStreet = MyBase.Columns("GuardiansStreet")
            Me.columnGuardiansHomePhone = MyBase.Columns("GuardiansHomePhone")
            Me.columnGuardiansMobilePhone = MyBase.Columns("GuardiansMobilePhone")
            Me.columnGuardiansEmployerName = MyBase.Columns("GuardiansEmployerName")
            Me.columnGuardiansEmployerPhone = MyBase.Columns("GuardiansEmployerPhone")
            Me.columnPartnersTitle = MyBase.Columns("PartnersTitle")
            Me.columnPartnersFirstName = MyBase.Columns("PartnersFirstName")
            Me.columnPartnersSurname = MyBase.Columns("PartnersSurname")
            Me.columnPartnersStreet = MyBase.Columns("PartnersStreet")
            Me.columnPartnersHomePhone = MyBase.Columns("PartnersHomePhone")
            Me.columnPartnersMobilePhone = MyBase.Columns("PartnersMobilePhone")
            Me.columnPartnersEmployerName = MyBase.Columns("PartnersEmployerName")
            Me.columnPartnersEmployerPhone = MyBase.Columns("PartnersEmployerPhone")
            Me.columnVisible = MyBase.Columns("Visible")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnGuardiansSuburb = MyBase.Columns("GuardiansSuburb")
            Me.columnGuardiansState = MyBase.Columns("GuardiansState")
            Me.columnGuardiansPostcode = MyBase.Columns("GuardiansPostcode")
            Me.columnFamilyGuid = MyBase.Columns("FamilyGuid")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnFaCSIAEnrolmentID = MyBase.Columns("FaCSIAEnrolmentID")
            Me.columnType = MyBase.Columns("Type")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnCCRMethod = MyBase.Columns("CCRMethod")
            Me.columnEContact1 = MyBase.Columns("EContact1")
            Me.columnEPhone1 = MyBase.Columns("EPhone1")
            Me.columnEMobile1 = MyBase.Columns("EMobile1")
            Me.columnEContact2 = MyBase.Columns("EContact2")
            Me.columnEPhone2 = MyBase.Columns("EPhone2")
            Me.columnEMobile2 = MyBase.Columns("EMobile2")
            Me.columnEContact3 = MyBase.Columns("EContact3")
            Me.columnEPhone3 = MyBase.Columns("EPhone3")
            Me.columnEMobile3 = MyBase.Columns("EMobile3")
            Me.columnPartnersSuburb = MyBase.Columns("PartnersSuburb")
            Me.columnPartnersState = MyBase.Columns("PartnersState")
            Me.columnPartnersPostCode = MyBase.Columns("PartnersPostCode")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnEnrolmentTOC = MyBase.Columns("EnrolmentTOC")
            Me.columnEMail = MyBase.Columns("EMail")
            Me.columnMedicareNo = MyBase.Columns("MedicareNo")
            Me.columnHealthCareNo = MyBase.Columns("HealthCareNo")
            Me.columnAcceptArrangements = MyBase.Columns("AcceptArrangements")
            Me.columnComments = MyBase.Columns("Comments")
            Me.columnFamilyNotes = MyBase.Columns("FamilyNotes")
            Me.columnComments1 = MyBase.Columns("Comments1")
            Me.columnEmail2 = MyBase.Columns("Email2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnGuardiansTitle = New Global.System.Data.DataColumn("GuardiansTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansTitle)
            Me.columnGuardiansFirstName = New Global.System.Data.DataColumn("GuardiansFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFirstName)
            Me.columnGuardiansSurname = New Global.System.Data.DataColumn("GuardiansSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSurname)
            Me.columnGuardiansStreet = New Global.System.Data.DataColumn("GuardiansStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansStreet)
            Me.columnGuardiansHomePhone = New Global.System.Data.DataColumn("GuardiansHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansHomePhone)
            Me.columnGuardiansMobilePhone = New Global.System.Data.DataColumn("GuardiansMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansMobilePhone)
            Me.columnGuardiansEmployerName = New Global.System.Data.DataColumn("GuardiansEmployerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmployerName)
            Me.columnGuardiansEmployerPhone = New Global.System.Data.DataColumn("GuardiansEmployerPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmployerPhone)
            Me.columnPartnersTitle = New Global.System.Data.DataColumn("PartnersTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersTitle)
            Me.columnPartnersFirstName = New Global.System.Data.DataColumn("PartnersFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersFirstName)
            Me.columnPartnersSurname = New Global.System.Data.DataColumn("PartnersSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersSurname)
            Me.columnPartnersStreet = New Global.System.Data.DataColumn("PartnersStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersStreet)
            Me.columnPartnersHomePhone = New Global.System.Data.DataColumn("PartnersHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersHomePhone)
            Me.columnPartnersMobilePhone = New Global.System.Data.DataColumn("PartnersMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersMobilePhone)
            Me.columnPartnersEmployerName = New Global.System.Data.DataColumn("PartnersEmployerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersEmployerName)
            Me.columnPartnersEmployerPhone = New Global.System.Data.DataColumn("PartnersEmployerPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersEmployerPhone)
            Me.columnVisible = New Global.System.Data.DataColumn("Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisible)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnGuardiansSuburb = New Global.System.Data.DataColumn("GuardiansSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSuburb)
            Me.columnGuardiansState = New Global.System.Data.DataColumn("GuardiansState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansState)
            Me.columnGuardiansPostcode = New Global.System.Data.DataColumn("GuardiansPostcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansPostcode)
            Me.columnFamilyGuid = New Global.System.Data.DataColumn("FamilyGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyGuid)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnFaCSIAEnrolmentID = New Global.System.Data.DataColumn("FaCSIAEnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaCSIAEnrolmentID)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnCCRMethod = New Global.System.Data.DataColumn("CCRMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCRMethod)
            Me.columnEContact1 = New Global.System.Data.DataColumn("EContact1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEContact1)
            Me.columnEPhone1 = New Global.System.Data.DataColumn("EPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPhone1)
            Me.columnEMobile1 = New Global.System.Data.DataColumn("EMobile1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMobile1)
            Me.columnEContact2 = New Global.System.Data.DataColumn("EContact2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEContact2)
            Me.columnEPhone2 = New Global.System.Data.DataColumn("EPhone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPhone2)
            Me.columnEMobile2 = New Global.System.Data.DataColumn("EMobile2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMobile2)
            Me.columnEContact3 = New Global.System.Data.DataColumn("EContact3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEContact3)
            Me.columnEPhone3 = New Global.System.Data.DataColumn("EPhone3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPhone3)
            Me.columnEMobile3 = New Global.System.Data.DataColumn("EMobile3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMobile3)
            Me.columnPartnersSuburb = New Global.System.Data.DataColumn("PartnersSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersSuburb)
            Me.columnPartnersState = New Global.System.Data.DataColumn("PartnersState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersState)
            Me.columnPartnersPostCode = New Global.System.Data.DataColumn("PartnersPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersPostCode)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnEnrolmentTOC = New Global.System.Data.DataColumn("EnrolmentTOC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentTOC)
            Me.columnEMail = New Global.System.Data.DataColumn("EMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMail)
            Me.columnMedicareNo = New Global.System.Data.DataColumn("MedicareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareNo)
            Me.columnHealthCareNo = New Global.System.Data.DataColumn("HealthCareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHealthCareNo)
            Me.columnAcceptArrangements = New Global.System.Data.DataColumn("AcceptArrangements", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcceptArrangements)
            Me.columnComments = New Global.System.Data.DataColumn("Comments", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComments)
            Me.columnFamilyNotes = New Global.System.Data.DataColumn("FamilyNotes", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyNotes)
            Me.columnComments1 = New Global.System.Data.DataColumn("Comments1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComments1)
            Me.columnEmail2 = New Global.System.Data.DataColumn("Email2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail2)
            Me.columnGuardiansTitle.MaxLength = 10
            Me.columnGuardiansFirstName.MaxLength = 30
            Me.columnGuardiansSurname.MaxLength = 30
            Me.columnGuardiansStreet.MaxLength = 40
            Me.columnGuardiansHomePhone.MaxLength = 20
            Me.columnGuardiansMobilePhone.MaxLength = 20
            Me.columnGuardiansEmployerName.MaxLength = 40
            Me.columnGuardiansEmployerPhone.MaxLength = 20
            Me.columnPartnersTitle.MaxLength = 10
            Me.columnPartnersFirstName.MaxLength = 30
            Me.columnPartnersSurname.MaxLength = 30
            Me.columnPartnersStreet.MaxLength = 40
            Me.columnPartnersHomePhone.MaxLength = 20
            Me.columnPartnersMobilePhone.MaxLength = 20
            Me.columnPartnersEmployerName.MaxLength = 40
            Me.columnPartnersEmployerPhone.MaxLength = 20
            Me.columnSurname.MaxLength = 50
            Me.columnFirstName.MaxLength = 50
            Me.columnGuardiansSuburb.MaxLength = 50
            Me.columnGuardiansState.MaxLength = 50
            Me.columnGuardiansPostcode.MaxLength = 50
            Me.columnFamilyGuid.Caption = "ID"
            Me.columnCCBApprovalID.MaxLength = 15
            Me.columnFaCSIAEnrolmentID.MaxLength = 15
            Me.columnType.MaxLength = 15
            Me.columnCCRMethod.MaxLength = 30
            Me.columnEContact1.MaxLength = 40
            Me.columnEPhone1.MaxLength = 20
            Me.columnEMobile1.MaxLength = 20
            Me.columnEContact2.MaxLength = 40
            Me.columnEPhone2.MaxLength = 20
            Me.columnEMobile2.MaxLength = 20
            Me.columnEContact3.MaxLength = 40
            Me.columnEPhone3.MaxLength = 20
            Me.columnEMobile3.MaxLength = 20
            Me.columnPartnersSuburb.MaxLength = 50
            Me.columnPartnersState.MaxLength = 50
            Me.columnPartnersPostCode.MaxLength = 50
            Me.columnStatus.MaxLength = 30
            Me.columnEMail.MaxLength = 50
            Me.columnMedicareNo.MaxLength = 15
            Me.columnHealthCareNo.MaxLength = 50
            Me.columnComments1.Caption = "Comments"
            Me.columnComments1.MaxLength = 536870910
            Me.columnEmail2.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewFamiliesPrintRow() As FamiliesPrintRow
            Return CType(Me.NewRow,FamiliesPrintRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FamiliesPrintRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FamiliesPrintRow)
        End Function
        
    End Class
    
End Class
