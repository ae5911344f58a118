Partial Public Class dsReportListings
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FamiliesPrintxxDataTable
        Inherits Global.System.Data.TypedTableBase(Of FamiliesPrintxxRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function AddFamiliesPrintxxRow(ByVal GuardiansTitle As String, ByVal GuardiansFirstName As String, ByVal GuardiansSurname As String, ByVal GuardiansStreet As String, ByVal GuardiansHomePhone As String, ByVal GuardiansMobilePhone As String, ByVal GuardiansEmployerName As String, ByVal GuardiansEmployerPhone As String, ByVal PartnersTitle As String, ByVal PartnersFirstName As String, ByVal PartnersSurname As String, ByVal PartnersStreet As String, ByVal PartnersHomePhone As String, ByVal PartnersMobilePhone As String, ByVal PartnersEmployerName As String, ByVal PartnersEmployerPhone As String, ByVal Visible As Boolean, ByVal Surname As String, ByVal FirstName As String, ByVal DOB As Date, ByVal GuardiansSuburb As String, ByVal GuardiansState As String, ByVal GuardiansPostcode As String, ByVal CCBApprovalID As String, ByVal FaCSIAEnrolmentID As String, ByVal Type As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CCRMethod As String, ByVal EContact1 As String, ByVal EPhone1 As String, ByVal EMobile1 As String, ByVal EContact2 As String, ByVal EPhone2 As String, ByVal EMobile2 As String, ByVal EContact3 As String, ByVal EPhone3 As String, ByVal EMobile3 As String, ByVal PartnersSuburb As String, ByVal PartnersState As String, ByVal PartnersPostCode As String, ByVal Status As String, ByVal EnrolmentTOC As String, ByVal EMail As String, ByVal MedicareNo As String, ByVal HealthCareNo As String, ByVal AcceptArrangements As Boolean, ByVal Comments As Object, ByVal FamilyNotes As Object, ByVal Comments1 As String, ByVal Email2 As String) As FamiliesPrintxxRow
            Dim rowFamiliesPrintxxRow As FamiliesPrintxxRow = CType(Me.NewRow,FamiliesPrintxxRow)
            Dim columnValuesArray() As Object = New Object() {GuardiansTitle, GuardiansFirstName, GuardiansSurname, GuardiansStreet, GuardiansHomePhone, GuardiansMobilePhone, GuardiansEmployerName, GuardiansEmployerPhone, PartnersTitle, PartnersFirstName, PartnersSurname, PartnersStreet, PartnersHomePhone, PartnersMobilePhone, PartnersEmployerName, PartnersEmployerPhone, Visible, Surname, FirstName, DOB, GuardiansSuburb, GuardiansState, GuardiansPostcode, Nothing, CCBApprovalID, FaCSIAEnrolmentID, Type, StartDate, EndDate, CCRMethod, EContact1, EPhone1, EMobile1, EContact2, EPhone2, EMobile2, EContact3, EPhone3, EMobile3, PartnersSuburb, PartnersState, PartnersPostCode, Status, EnrolmentTOC, EMail, MedicareNo, HealthCareNo, AcceptArrangements, Comments, FamilyNotes, Comments1, Email2}
            rowFamiliesPrintxxRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFamiliesPrintxxRow)
            Return rowFamiliesPrintxxRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FamiliesPrintxxDataTable = CType(MyBase.Clone,FamiliesPrintxxDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FamiliesPrintxxDataTable()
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
            Me.columnID = MyBase.Columns("ID")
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
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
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
            Me.columnID.AutoIncrement = true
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
        Public Function NewFamiliesPrintxxRow() As FamiliesPrintxxRow
            Return CType(Me.NewRow,FamiliesPrintxxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FamiliesPrintxxRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FamiliesPrintxxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FamiliesPrintxxRowChangedEvent) Is Nothing) Then
                RaiseEvent FamiliesPrintxxRowChanged(Me, New FamiliesPrintxxRowChangeEvent(CType(e.Row,FamiliesPrintxxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FamiliesPrintxxRowChangingEvent) Is Nothing) Then
                RaiseEvent FamiliesPrintxxRowChanging(Me, New FamiliesPrintxxRowChangeEvent(CType(e.Row,FamiliesPrintxxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FamiliesPrintxxRowDeletedEvent) Is Nothing) Then
                RaiseEvent FamiliesPrintxxRowDeleted(Me, New FamiliesPrintxxRowChangeEvent(CType(e.Row,FamiliesPrintxxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FamiliesPrintxxRowDeletingEvent) Is Nothing) Then
                RaiseEvent FamiliesPrintxxRowDeleting(Me, New FamiliesPrintxxRowChangeEvent(CType(e.Row,FamiliesPrintxxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveFamiliesPrintxxRow(ByVal row As FamiliesPrintxxRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReportListings = New dsReportListings()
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
            attribute2.FixedValue = "FamiliesPrintxxDataTable"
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
    Partial Public Class FamiliesDisplayDataTable
        Inherits Global.System.Data.TypedTableBase(Of FamiliesDisplayRow)
        
        Private columnGuardiansSurname As Global.System.Data.DataColumn
        
        Private columnGuardiansFirstName As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnClassID As Global.System.Data.DataColumn
        
        Private columnYearWeek As Global.System.Data.DataColumn
        
        Private columnFamilyID As Global.System.Data.DataColumn
        
        Private columnGuardiansTitle As Global.System.Data.DataColumn
        
        Private columnVisible As Global.System.Data.DataColumn
        
        Private columnSurname As Global.System.Data.DataColumn
        
        Private columnDOB As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FamiliesDisplay"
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
        Public ReadOnly Property GuardiansSurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansSurname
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
        Public ReadOnly Property FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ClassIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property YearWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYearWeek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FamilyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFamilyID
            End Get
        End Property
        
        Public Event FamiliesDisplayRowChanging As FamiliesDisplayRowChangeEventHandler
        
        Public Event FamiliesDisplayRowChanged As FamiliesDisplayRowChangeEventHandler
        
        Public Event FamiliesDisplayRowDeleting As FamiliesDisplayRowChangeEventHandler
        
        Public Event FamiliesDisplayRowDeleted As FamiliesDisplayRowChangeEventHandler
        
    End Class
    
End Class
