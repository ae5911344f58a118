Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Approvals_UsersDataTable
        Inherits Global.System.Data.TypedTableBase(Of Approvals_UsersRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddApprovals_UsersRow(ByVal ChgDate As Date, ByVal ChgUser As Short, ByVal KmUserId As Integer, ByVal CCBApprovalID As String, ByVal DateOfEffect As Date, ByVal IsCurrent As Boolean, ByVal Status As String, ByVal SPPersonnelId As String, ByVal CCMSPersonnelId As String, ByVal NQAId As String, ByVal CarerCRN As String, ByVal Relationship As String, ByVal CarerStatus As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Lastname As String, ByVal Firstname As String, ByVal Title As String, ByVal PositionType As String, ByVal PositionTitle As String, ByVal RoleOfContact As String, ByVal DateOfBirth As Date, ByVal EmailAddress As String, ByVal Qualification1 As String, ByVal Qualification2 As String, ByVal Qualification3 As String, ByVal QualificationOther As String, ByVal IsContact As Boolean, ByVal IsKeyPersonnel As Boolean, ByVal IsAuthorisedPerson As Boolean, ByVal AuthorisationStatus As String, ByVal AuthorisedPersonFirstname As String, ByVal AuthorisedPersonLastname As String, ByVal AuthorisedPersonId As String, ByVal PhoneNumber As String, ByVal AddressLine1 As String, ByVal AddressLine2 As String, ByVal Suburb As String, ByVal State As String, ByVal Postcode As String, ByVal ModifiedOn As Date, ByVal ModifiedBy As String, ByVal KMUserGuid As String) As Approvals_UsersRow
            Dim rowApprovals_UsersRow As Approvals_UsersRow = CType(Me.NewRow,Approvals_UsersRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, KmUserId, CCBApprovalID, DateOfEffect, IsCurrent, Status, SPPersonnelId, CCMSPersonnelId, NQAId, CarerCRN, Relationship, CarerStatus, StartDate, EndDate, Lastname, Firstname, Title, PositionType, PositionTitle, RoleOfContact, DateOfBirth, EmailAddress, Qualification1, Qualification2, Qualification3, QualificationOther, IsContact, IsKeyPersonnel, IsAuthorisedPerson, AuthorisationStatus, AuthorisedPersonFirstname, AuthorisedPersonLastname, AuthorisedPersonId, PhoneNumber, AddressLine1, AddressLine2, Suburb, State, Postcode, ModifiedOn, ModifiedBy, KMUserGuid}
            rowApprovals_UsersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowApprovals_UsersRow)
            Return rowApprovals_UsersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As Approvals_UsersRow
            Return CType(Me.Rows.Find(New Object() {ID}),Approvals_UsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Approvals_UsersDataTable = CType(MyBase.Clone,Approvals_UsersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Approvals_UsersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnKmUserId = MyBase.Columns("KmUserId")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnDateOfEffect = MyBase.Columns("DateOfEffect")
            Me.columnIsCurrent = MyBase.Columns("IsCurrent")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnSPPersonnelId = MyBase.Columns("SPPersonnelId")
            Me.columnCCMSPersonnelId = MyBase.Columns("CCMSPersonnelId")
            Me.columnNQAId = MyBase.Columns("NQAId")
            Me.columnCarerCRN = MyBase.Columns("CarerCRN")
            Me.columnRelationship = MyBase.Columns("Relationship")
            Me.columnCarerStatus = MyBase.Columns("CarerStatus")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnLastname = MyBase.Columns("Lastname")
            Me.columnFirstname = MyBase.Columns("Firstname")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnPositionType = MyBase.Columns("PositionType")
            Me.columnPositionTitle = MyBase.Columns("PositionTitle")
            Me.columnRoleOfContact = MyBase.Columns("RoleOfContact")
            Me.columnDateOfBirth = MyBase.Columns("DateOfBirth")
            Me.columnEmailAddress = MyBase.Columns("EmailAddress")
            Me.columnQualification1 = MyBase.Columns("Qualification1")
            Me.columnQualification2 = MyBase.Columns("Qualification2")
            Me.columnQualification3 = MyBase.Columns("Qualification3")
            Me.columnQualificationOther = MyBase.Columns("QualificationOther")
            Me.columnIsContact = MyBase.Columns("IsContact")
            Me.columnIsKeyPersonnel = MyBase.Columns("IsKeyPersonnel")
            Me.columnIsAuthorisedPerson = MyBase.Columns("IsAuthorisedPerson")
            Me.columnAuthorisationStatus = MyBase.Columns("AuthorisationStatus")
            Me.columnAuthorisedPersonFirstname = MyBase.Columns("AuthorisedPersonFirstname")
            Me.columnAuthorisedPersonLastname = MyBase.Columns("AuthorisedPersonLastname")
            Me.columnAuthorisedPersonId = MyBase.Columns("AuthorisedPersonId")
            Me.columnPhoneNumber = MyBase.Columns("PhoneNumber")
            Me.columnAddressLine1 = MyBase.Columns("AddressLine1")
            Me.columnAddressLine2 = MyBase.Columns("AddressLine2")
            Me.columnSuburb = MyBase.Columns("Suburb")
            Me.columnState = MyBase.Columns("State")
            Me.columnPostcode = MyBase.Columns("Postcode")
            Me.columnModifiedOn = MyBase.Columns("ModifiedOn")
            Me.columnModifiedBy = MyBase.Columns("ModifiedBy")
            Me.columnKMUserGuid = MyBase.Columns("KMUserGuid")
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
            Me.columnKmUserId = New Global.System.Data.DataColumn("KmUserId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKmUserId)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnDateOfEffect = New Global.System.Data.DataColumn("DateOfEffect", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOfEffect)
            Me.columnIsCurrent = New Global.System.Data.DataColumn("IsCurrent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsCurrent)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnSPPersonnelId = New Global.System.Data.DataColumn("SPPersonnelId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPPersonnelId)
            Me.columnCCMSPersonnelId = New Global.System.Data.DataColumn("CCMSPersonnelId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCMSPersonnelId)
            Me.columnNQAId = New Global.System.Data.DataColumn("NQAId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNQAId)
            Me.columnCarerCRN = New Global.System.Data.DataColumn("CarerCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarerCRN)
            Me.columnRelationship = New Global.System.Data.DataColumn("Relationship", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationship)
            Me.columnCarerStatus = New Global.System.Data.DataColumn("CarerStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarerStatus)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnLastname = New Global.System.Data.DataColumn("Lastname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastname)
            Me.columnFirstname = New Global.System.Data.DataColumn("Firstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstname)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnPositionType = New Global.System.Data.DataColumn("PositionType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPositionType)
            Me.columnPositionTitle = New Global.System.Data.DataColumn("PositionTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPositionTitle)
            Me.columnRoleOfContact = New Global.System.Data.DataColumn("RoleOfContact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoleOfContact)
            Me.columnDateOfBirth = New Global.System.Data.DataColumn("DateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOfBirth)
            Me.columnEmailAddress = New Global.System.Data.DataColumn("EmailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailAddress)
            Me.columnQualification1 = New Global.System.Data.DataColumn("Qualification1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQualification1)
            Me.columnQualification2 = New Global.System.Data.DataColumn("Qualification2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQualification2)
            Me.columnQualification3 = New Global.System.Data.DataColumn("Qualification3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQualification3)
            Me.columnQualificationOther = New Global.System.Data.DataColumn("QualificationOther", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQualificationOther)
            Me.columnIsContact = New Global.System.Data.DataColumn("IsContact", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsContact)
            Me.columnIsKeyPersonnel = New Global.System.Data.DataColumn("IsKeyPersonnel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsKeyPersonnel)
            Me.columnIsAuthorisedPerson = New Global.System.Data.DataColumn("IsAuthorisedPerson", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsAuthorisedPerson)
            Me.columnAuthorisationStatus = New Global.System.Data.DataColumn("AuthorisationStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisationStatus)
            Me.columnAuthorisedPersonFirstname = New Global.System.Data.DataColumn("AuthorisedPersonFirstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisedPersonFirstname)
            Me.columnAuthorisedPersonLastname = New Global.System.Data.DataColumn("AuthorisedPersonLastname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisedPersonLastname)
            Me.columnAuthorisedPersonId = New Global.System.Data.DataColumn("AuthorisedPersonId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisedPersonId)
            Me.columnPhoneNumber = New Global.System.Data.DataColumn("PhoneNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoneNumber)
            Me.columnAddressLine1 = New Global.System.Data.DataColumn("AddressLine1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressLine1)
            Me.columnAddressLine2 = New Global.System.Data.DataColumn("AddressLine2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressLine2)
            Me.columnSuburb = New Global.System.Data.DataColumn("Suburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuburb)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnPostcode = New Global.System.Data.DataColumn("Postcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostcode)
            Me.columnModifiedOn = New Global.System.Data.DataColumn("ModifiedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedOn)
            Me.columnModifiedBy = New Global.System.Data.DataColumn("ModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedBy)
            Me.columnKMUserGuid = New Global.System.Data.DataColumn("KMUserGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKMUserGuid)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnCCBApprovalID.MaxLength = 15
            Me.columnStatus.MaxLength = 30
            Me.columnSPPersonnelId.MaxLength = 20
            Me.columnCCMSPersonnelId.MaxLength = 20
            Me.columnNQAId.MaxLength = 20
            Me.columnCarerCRN.MaxLength = 10
            Me.columnRelationship.MaxLength = 30
            Me.columnCarerStatus.MaxLength = 30
            Me.columnLastname.MaxLength = 50
            Me.columnFirstname.MaxLength = 50
            Me.columnTitle.MaxLength = 30
            Me.columnPositionType.MaxLength = 30
            Me.columnPositionTitle.MaxLength = 100
            Me.columnRoleOfContact.MaxLength = 30
            Me.columnEmailAddress.MaxLength = 50
            Me.columnQualification1.MaxLength = 30
            Me.columnQualification2.MaxLength = 30
            Me.columnQualification3.MaxLength = 30
            Me.columnQualificationOther.MaxLength = 255
            Me.columnAuthorisationStatus.MaxLength = 255
            Me.columnAuthorisedPersonFirstname.MaxLength = 50
            Me.columnAuthorisedPersonLastname.MaxLength = 50
            Me.columnAuthorisedPersonId.MaxLength = 20
            Me.columnPhoneNumber.MaxLength = 30
            Me.columnAddressLine1.MaxLength = 60
            Me.columnAddressLine2.MaxLength = 60
            Me.columnSuburb.MaxLength = 50
            Me.columnState.MaxLength = 10
            Me.columnPostcode.MaxLength = 30
            Me.columnModifiedBy.MaxLength = 50
            Me.columnKMUserGuid.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewApprovals_UsersRow() As Approvals_UsersRow
            Return CType(Me.NewRow,Approvals_UsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Approvals_UsersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Approvals_UsersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Approvals_UsersRowChangedEvent) Is Nothing) Then
                RaiseEvent Approvals_UsersRowChanged(Me, New Approvals_UsersRowChangeEvent(CType(e.Row,Approvals_UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Approvals_UsersRowChangingEvent) Is Nothing) Then
                RaiseEvent Approvals_UsersRowChanging(Me, New Approvals_UsersRowChangeEvent(CType(e.Row,Approvals_UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Approvals_UsersRowDeletedEvent) Is Nothing) Then
                RaiseEvent Approvals_UsersRowDeleted(Me, New Approvals_UsersRowChangeEvent(CType(e.Row,Approvals_UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Approvals_UsersRowDeletingEvent) Is Nothing) Then
                RaiseEvent Approvals_UsersRowDeleting(Me, New Approvals_UsersRowChangeEvent(CType(e.Row,Approvals_UsersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveApprovals_UsersRow(ByVal row As Approvals_UsersRow)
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
            attribute2.FixedValue = "Approvals_UsersDataTable"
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
    Partial Public Class BondsDataTable
        Inherits Global.System.Data.TypedTableBase(Of BondsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnBondsGUID As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnEntryType As Global.System.Data.DataColumn
        
        Private columnBondsDate As Global.System.Data.DataColumn
        
        Private columnBond As Global.System.Data.DataColumn
        
        Private columnPayments As Global.System.Data.DataColumn
        
        Private columnBondInvoiceNo As Global.System.Data.DataColumn
        
        Private columnBondPaymentNo As Global.System.Data.DataColumn
        
        Private columnBondCreditNo As Global.System.Data.DataColumn
        
        Private columnBondRefundNo As Global.System.Data.DataColumn
        
        Private columnComments As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnChildGUID As Global.System.Data.DataColumn
        
        Private columnFamilyGUID As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Bonds"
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
        Public ReadOnly Property BondsGUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBondsGUID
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
        Public ReadOnly Property EntryTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntryType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BondsDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBondsDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BondColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBond
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PaymentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BondInvoiceNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBondInvoiceNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BondPaymentNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBondPaymentNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BondCreditNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBondCreditNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BondRefundNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBondRefundNo
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BondsRowChanging As BondsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BondsRowChanged As BondsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BondsRowDeleting As BondsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BondsRowDeleted As BondsRowChangeEventHandler
        
    End Class
    
End Class
