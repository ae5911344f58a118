Partial Public Class dsReportsVerification
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtCWAFormDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtCWAFormRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnGuardiansTitle = MyBase.Columns("GuardiansTitle")
            Me.columnGuardiansFirstName = MyBase.Columns("GuardiansFirstName")
            Me.columnGuardiansSurname = MyBase.Columns("GuardiansSurname")
            Me.columnGuardiansStreet = MyBase.Columns("GuardiansStreet")
            Me.columnGuardiansSuburb = MyBase.Columns("GuardiansSuburb")
            Me.columnGuardiansDOB = MyBase.Columns("GuardiansDOB")
            Me.columnGuardiansHomePhone = MyBase.Columns("GuardiansHomePhone")
            Me.columnGuardiansMobilePhone = MyBase.Columns("GuardiansMobilePhone")
            Me.columnEMail = MyBase.Columns("EMail")
            Me.columnComments = MyBase.Columns("Comments")
            Me.columnGuardianCRN = MyBase.Columns("GuardianCRN")
            Me.columnVisible = MyBase.Columns("Visible")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnChildCRN = MyBase.Columns("ChildCRN")
            Me.columnChildVisible = MyBase.Columns("ChildVisible")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnBookings1 = MyBase.Columns("Bookings1")
            Me.columnBookings2 = MyBase.Columns("Bookings2")
            Me.columnBookings3 = MyBase.Columns("Bookings3")
            Me.columnBookings4 = MyBase.Columns("Bookings4")
            Me.columnBookings5 = MyBase.Columns("Bookings5")
            Me.columnBookings6 = MyBase.Columns("Bookings6")
            Me.columnBookings7 = MyBase.Columns("Bookings7")
            Me.columnBookings8 = MyBase.Columns("Bookings8")
            Me.columnBookings9 = MyBase.Columns("Bookings9")
            Me.columnBookings10 = MyBase.Columns("Bookings10")
            Me.columnGuardiansFullName = MyBase.Columns("GuardiansFullName")
            Me.columnPartnersFullName = MyBase.Columns("PartnersFullName")
            Me.columnChildsFullName = MyBase.Columns("ChildsFullName")
            Me.columnBookingsDay1 = MyBase.Columns("BookingsDay1")
            Me.columnBookingsDay2 = MyBase.Columns("BookingsDay2")
            Me.columnBookingsDay3 = MyBase.Columns("BookingsDay3")
            Me.columnBookingsDay4 = MyBase.Columns("BookingsDay4")
            Me.columnBookingsDay5 = MyBase.Columns("BookingsDay5")
            Me.columnBookingsDay6 = MyBase.Columns("BookingsDay6")
            Me.columnBookingsDay7 = MyBase.Columns("BookingsDay7")
            Me.columnBookingsDay8 = MyBase.Columns("BookingsDay8")
            Me.columnBookingsDay9 = MyBase.Columns("BookingsDay9")
            Me.columnBookingsDay10 = MyBase.Columns("BookingsDay10")
            Me.columnBookingsClass1 = MyBase.Columns("BookingsClass1")
            Me.columnBookingsClass2 = MyBase.Columns("BookingsClass2")
            Me.columnBookingsClass3 = MyBase.Columns("BookingsClass3")
            Me.columnBookingsClass4 = MyBase.Columns("BookingsClass4")
            Me.columnBookingsClass5 = MyBase.Columns("BookingsClass5")
            Me.columnBookingsClass6 = MyBase.Columns("BookingsClass6")
            Me.columnBookingsClass7 = MyBase.Columns("BookingsClass7")
            Me.columnBookingsClass8 = MyBase.Columns("BookingsClass8")
            Me.columnBookingsClass9 = MyBase.Columns("BookingsClass9")
            Me.columnBookingsClass10 = MyBase.Columns("BookingsClass10")
            Me.columnBookingsSession1 = MyBase.Columns("BookingsSession1")
            Me.columnBookingsSession2 = MyBase.Columns("BookingsSession2")
            Me.columnBookingsSession3 = MyBase.Columns("BookingsSession3")
            Me.columnBookingsSession4 = MyBase.Columns("BookingsSession4")
            Me.columnBookingsSession5 = MyBase.Columns("BookingsSession5")
            Me.columnBookingsSession6 = MyBase.Columns("BookingsSession6")
            Me.columnBookingsSession7 = MyBase.Columns("BookingsSession7")
            Me.columnBookingsSession8 = MyBase.Columns("BookingsSession8")
            Me.columnBookingsSession9 = MyBase.Columns("BookingsSession9")
            Me.columnBookingsSession10 = MyBase.Columns("BookingsSession10")
            Me.columnBookingType = MyBase.Columns("BookingType")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnGuardiansTitle = New Global.System.Data.DataColumn("GuardiansTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansTitle)
            Me.columnGuardiansFirstName = New Global.System.Data.DataColumn("GuardiansFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFirstName)
            Me.columnGuardiansSurname = New Global.System.Data.DataColumn("GuardiansSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSurname)
            Me.columnGuardiansStreet = New Global.System.Data.DataColumn("GuardiansStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansStreet)
            Me.columnGuardiansSuburb = New Global.System.Data.DataColumn("GuardiansSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSuburb)
            Me.columnGuardiansDOB = New Global.System.Data.DataColumn("GuardiansDOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansDOB)
            Me.columnGuardiansHomePhone = New Global.System.Data.DataColumn("GuardiansHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansHomePhone)
            Me.columnGuardiansMobilePhone = New Global.System.Data.DataColumn("GuardiansMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansMobilePhone)
            Me.columnEMail = New Global.System.Data.DataColumn("EMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMail)
            Me.columnComments = New Global.System.Data.DataColumn("Comments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComments)
            Me.columnGuardianCRN = New Global.System.Data.DataColumn("GuardianCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardianCRN)
            Me.columnVisible = New Global.System.Data.DataColumn("Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisible)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnChildCRN = New Global.System.Data.DataColumn("ChildCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildCRN)
            Me.columnChildVisible = New Global.System.Data.DataColumn("ChildVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildVisible)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnBookings1 = New Global.System.Data.DataColumn("Bookings1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings1)
            Me.columnBookings2 = New Global.System.Data.DataColumn("Bookings2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings2)
            Me.columnBookings3 = New Global.System.Data.DataColumn("Bookings3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings3)
            Me.columnBookings4 = New Global.System.Data.DataColumn("Bookings4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings4)
            Me.columnBookings5 = New Global.System.Data.DataColumn("Bookings5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings5)
            Me.columnBookings6 = New Global.System.Data.DataColumn("Bookings6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings6)
            Me.columnBookings7 = New Global.System.Data.DataColumn("Bookings7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings7)
            Me.columnBookings8 = New Global.System.Data.DataColumn("Bookings8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings8)
            Me.columnBookings9 = New Global.System.Data.DataColumn("Bookings9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings9)
            Me.columnBookings10 = New Global.System.Data.DataColumn("Bookings10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookings10)
            Me.columnGuardiansFullName = New Global.System.Data.DataColumn("GuardiansFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFullName)
            Me.columnPartnersFullName = New Global.System.Data.DataColumn("PartnersFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersFullName)
            Me.columnChildsFullName = New Global.System.Data.DataColumn("ChildsFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsFullName)
            Me.columnBookingsDay1 = New Global.System.Data.DataColumn("BookingsDay1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay1)
            Me.columnBookingsDay2 = New Global.System.Data.DataColumn("BookingsDay2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay2)
            Me.columnBookingsDay3 = New Global.System.Data.DataColumn("BookingsDay3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay3)
            Me.columnBookingsDay4 = New Global.System.Data.DataColumn("BookingsDay4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay4)
            Me.columnBookingsDay5 = New Global.System.Data.DataColumn("BookingsDay5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay5)
            Me.columnBookingsDay6 = New Global.System.Data.DataColumn("BookingsDay6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay6)
            Me.columnBookingsDay7 = New Global.System.Data.DataColumn("BookingsDay7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay7)
            Me.columnBookingsDay8 = New Global.System.Data.DataColumn("BookingsDay8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay8)
            Me.columnBookingsDay9 = New Global.System.Data.DataColumn("BookingsDay9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay9)
            Me.columnBookingsDay10 = New Global.System.Data.DataColumn("BookingsDay10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsDay10)
            Me.columnBookingsClass1 = New Global.System.Data.DataColumn("BookingsClass1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass1)
            Me.columnBookingsClass2 = New Global.System.Data.DataColumn("BookingsClass2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass2)
            Me.columnBookingsClass3 = New Global.System.Data.DataColumn("BookingsClass3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass3)
            Me.columnBookingsClass4 = New Global.System.Data.DataColumn("BookingsClass4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass4)
            Me.columnBookingsClass5 = New Global.System.Data.DataColumn("BookingsClass5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass5)
            Me.columnBookingsClass6 = New Global.System.Data.DataColumn("BookingsClass6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass6)
            Me.columnBookingsClass7 = New Global.System.Data.DataColumn("BookingsClass7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass7)
            Me.columnBookingsClass8 = New Global.System.Data.DataColumn("BookingsClass8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass8)
            Me.columnBookingsClass9 = New Global.System.Data.DataColumn("BookingsClass9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass9)
            Me.columnBookingsClass10 = New Global.System.Data.DataColumn("BookingsClass10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsClass10)
            Me.columnBookingsSession1 = New Global.System.Data.DataColumn("BookingsSession1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession1)
            Me.columnBookingsSession2 = New Global.System.Data.DataColumn("BookingsSession2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession2)
            Me.columnBookingsSession3 = New Global.System.Data.DataColumn("BookingsSession3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession3)
            Me.columnBookingsSession4 = New Global.System.Data.DataColumn("BookingsSession4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession4)
            Me.columnBookingsSession5 = New Global.System.Data.DataColumn("BookingsSession5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession5)
            Me.columnBookingsSession6 = New Global.System.Data.DataColumn("BookingsSession6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession6)
            Me.columnBookingsSession7 = New Global.System.Data.DataColumn("BookingsSession7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession7)
            Me.columnBookingsSession8 = New Global.System.Data.DataColumn("BookingsSession8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession8)
            Me.columnBookingsSession9 = New Global.System.Data.DataColumn("BookingsSession9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession9)
            Me.columnBookingsSession10 = New Global.System.Data.DataColumn("BookingsSession10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingsSession10)
            Me.columnBookingType = New Global.System.Data.DataColumn("BookingType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingType)
            Me.columnID.AutoIncrement = true
            Me.columnGuardiansTitle.MaxLength = 10
            Me.columnGuardiansFirstName.MaxLength = 30
            Me.columnGuardiansSurname.MaxLength = 30
            Me.columnGuardiansStreet.MaxLength = 40
            Me.columnGuardiansSuburb.MaxLength = 50
            Me.columnGuardiansHomePhone.MaxLength = 20
            Me.columnGuardiansMobilePhone.MaxLength = 20
            Me.columnEMail.MaxLength = 50
            Me.columnComments.MaxLength = 536870910
            Me.columnGuardianCRN.MaxLength = 14
            Me.columnFirstName.MaxLength = 50
            Me.columnSurname.MaxLength = 50
            Me.columnChildCRN.MaxLength = 20
            Me.columnNotes.MaxLength = 536870910
            Me.columnChildID.AutoIncrement = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewdtCWAFormRow() As dtCWAFormRow
            Return CType(Me.NewRow,dtCWAFormRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtCWAFormRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtCWAFormRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dtCWAFormRowChanged(Me, New dtCWAFormRowChangeEvent(CType(e.Row,dtCWAFormRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dtCWAFormRowChanging(Me, New dtCWAFormRowChangeEvent(CType(e.Row,dtCWAFormRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent dtCWAFormRowDeleted(Me, New dtCWAFormRowChangeEvent(CType(e.Row,dtCWAFormRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent dtCWAFormRowDeleting(Me, New dtCWAFormRowChangeEvent(CType(e.Row,dtCWAFormRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovedtCWAFormRow(ByVal row As dtCWAFormRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsReportsVerification = New dsReportsVerification()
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
            attribute2.FixedValue = "dtCWAFormDataTable"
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
    Partial Public Class dtReportSelectionDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtReportSelectionRow)
        
        Private columnSelectedGuid As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtReportSelection"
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
        Public ReadOnly Property SelectedGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelectedGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtReportSelectionRow
            Get
                Return CType(Me.Rows(index),dtReportSelectionRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtReportSelectionRowChanging As dtReportSelectionRowChangeEventHandler
        
    End Class
    
End Class
