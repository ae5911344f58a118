Option Strict Off
Option Explicit On

Partial Public Class dsReportsVerification
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtFamilyDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtFamilyDetailsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AdddtFamilyDetailsRow( _
                    ByVal GuardiansTitle As String,  _
                    ByVal GuardiansFirstName As String,  _
                    ByVal GuardiansSurname As String,  _
                    ByVal GuardiansStreet As String,  _
                    ByVal GuardiansSuburb As String,  _
                    ByVal GuardiansDOB As String,  _
                    ByVal GuardiansHomePhone As String,  _
                    ByVal GuardiansMobilePhone As String,  _
                    ByVal GuardiansEmployerName As String,  _
                    ByVal GuardiansEmployerPhone As String,  _
                    ByVal EMail As String,  _
                    ByVal EmergenceyContact1 As String,  _
                    ByVal EmergenceyPhone1 As String,  _
                    ByVal EmergenceyMobile1 As String,  _
                    ByVal EmergenceyContact2 As String,  _
                    ByVal EmergenceyPhone2 As String,  _
                    ByVal EmergenceyMobile2 As String,  _
                    ByVal EmergenceyContact3 As String,  _
                    ByVal EmergenceyPhone3 As String,  _
                    ByVal EmergenceyMobile3 As String,  _
                    ByVal PartnersTitle As String,  _
                    ByVal PartnersFirstName As String,  _
                    ByVal PartnersSurname As String,  _
                    ByVal PartnersStreet As String,  _
                    ByVal PartnersSuburb As String,  _
                    ByVal PartnersHomePhone As String,  _
                    ByVal PartnersMobilePhone As String,  _
                    ByVal AmbulanceSubscriber As String,  _
                    ByVal PartnersEmployerName As String,  _
                    ByVal PartnersEmployerPhone As String,  _
                    ByVal DoctorsName As String,  _
                    ByVal DoctorsStreet As String,  _
                    ByVal DoctorsSuburbID As String,  _
                    ByVal DoctorsPhone As String,  _
                    ByVal Comments As String,  _
                    ByVal EziDebit As String,  _
                    ByVal MedicareNo As String,  _
                    ByVal HealthCareNo As String,  _
                    ByVal GuardianCRN As String,  _
                    ByVal Visible As String,  _
                    ByVal Email2 As String,  _
                    ByVal FamilyGuid As String,  _
                    ByVal FirstName As String,  _
                    ByVal Surname As String,  _
                    ByVal DOB As String,  _
                    ByVal ChildCRN As String,  _
                    ByVal ChildVisible As String,  _
                    ByVal Notes As String,  _
                    ByVal Medication As String,  _
                    ByVal Allergies As String,  _
                    ByVal ReligionGuid As String,  _
                    ByVal IndigenousStatus As String,  _
                    ByVal GuardiansFullName As String,  _
                    ByVal PartnersFullName As String,  _
                    ByVal ChildsFullName As String,  _
                    ByVal ChildrenGUID As String,  _
                    ByVal BookingsDay1 As String,  _
                    ByVal BookingsDay2 As String,  _
                    ByVal BookingsDay3 As String,  _
                    ByVal BookingsDay4 As String,  _
                    ByVal BookingsDay5 As String,  _
                    ByVal BookingsDay6 As String,  _
                    ByVal BookingsDay7 As String,  _
                    ByVal BookingsDay8 As String,  _
                    ByVal BookingsDay9 As String,  _
                    ByVal BookingsDay10 As String,  _
                    ByVal Religion As String,  _
                    ByVal Bookings1 As String,  _
                    ByVal Bookings2 As String,  _
                    ByVal Bookings3 As String,  _
                    ByVal Bookings4 As String,  _
                    ByVal Bookings5 As String,  _
                    ByVal Bookings6 As String,  _
                    ByVal Bookings7 As String,  _
                    ByVal Bookings8 As String,  _
                    ByVal Bookings9 As String,  _
                    ByVal Bookings10 As String) As dtFamilyDetailsRow
            Dim rowdtFamilyDetailsRow As dtFamilyDetailsRow = CType(Me.NewRow,dtFamilyDetailsRow)
            Dim columnValuesArray() As Object = New Object() {GuardiansTitle, GuardiansFirstName, GuardiansSurname, GuardiansStreet, GuardiansSuburb, GuardiansDOB, GuardiansHomePhone, GuardiansMobilePhone, GuardiansEmployerName, GuardiansEmployerPhone, EMail, EmergenceyContact1, EmergenceyPhone1, EmergenceyMobile1, EmergenceyContact2, EmergenceyPhone2, EmergenceyMobile2, EmergenceyContact3, EmergenceyPhone3, EmergenceyMobile3, PartnersTitle, PartnersFirstName, PartnersSurname, PartnersStreet, PartnersSuburb, PartnersHomePhone, PartnersMobilePhone, AmbulanceSubscriber, PartnersEmployerName, PartnersEmployerPhone, DoctorsName, DoctorsStreet, DoctorsSuburbID, DoctorsPhone, Comments, EziDebit, MedicareNo, HealthCareNo, GuardianCRN, Visible, Email2, FamilyGuid, FirstName, Surname, DOB, ChildCRN, ChildVisible, Notes, Medication, Allergies, ReligionGuid, IndigenousStatus, GuardiansFullName, PartnersFullName, ChildsFullName, ChildrenGUID, BookingsDay1, BookingsDay2, BookingsDay3, BookingsDay4, BookingsDay5, BookingsDay6, BookingsDay7, BookingsDay8, BookingsDay9, BookingsDay10, Religion, Bookings1, Bookings2, Bookings3, Bookings4, Bookings5, Bookings6, Bookings7, Bookings8, Bookings9, Bookings10}
            rowdtFamilyDetailsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtFamilyDetailsRow)
            Return rowdtFamilyDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtFamilyDetailsDataTable = CType(MyBase.Clone,dtFamilyDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtFamilyDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnGuardiansTitle = MyBase.Columns("GuardiansTitle")
            Me.columnGuardiansFirstName = MyBase.Columns("GuardiansFirstName")
            Me.columnGuardiansSurname = MyBase.Columns("GuardiansSurname")
            Me.columnGuardiansStreet = MyBase.Columns("GuardiansStreet")
            Me.columnGuardiansSuburb = MyBase.Columns("GuardiansSuburb")
            Me.columnGuardiansDOB = MyBase.Columns("GuardiansDOB")
            Me.columnGuardiansHomePhone = MyBase.Columns("GuardiansHomePhone")
            Me.columnGuardiansMobilePhone = MyBase.Columns("GuardiansMobilePhone")
            Me.columnGuardiansEmployerName = MyBase.Columns("GuardiansEmployerName")
            Me.columnGuardiansEmployerPhone = MyBase.Columns("GuardiansEmployerPhone")
            Me.columnEMail = MyBase.Columns("EMail")
            Me.columnEmergenceyContact1 = MyBase.Columns("EmergenceyContact1")
            Me.columnEmergenceyPhone1 = MyBase.Columns("EmergenceyPhone1")
            Me.columnEmergenceyMobile1 = MyBase.Columns("EmergenceyMobile1")
            Me.columnEmergenceyContact2 = MyBase.Columns("EmergenceyContact2")
            Me.columnEmergenceyPhone2 = MyBase.Columns("EmergenceyPhone2")
            Me.columnEmergenceyMobile2 = MyBase.Columns("EmergenceyMobile2")
            Me.columnEmergenceyContact3 = MyBase.Columns("EmergenceyContact3")
            Me.columnEmergenceyPhone3 = MyBase.Columns("EmergenceyPhone3")
            Me.columnEmergenceyMobile3 = MyBase.Columns("EmergenceyMobile3")
            Me.columnPartnersTitle = MyBase.Columns("PartnersTitle")
            Me.columnPartnersFirstName = MyBase.Columns("PartnersFirstName")
            Me.columnPartnersSurname = MyBase.Columns("PartnersSurname")
            Me.columnPartnersStreet = MyBase.Columns("PartnersStreet")
            Me.columnPartnersSuburb = MyBase.Columns("PartnersSuburb")
            Me.columnPartnersHomePhone = MyBase.Columns("PartnersHomePhone")
            Me.columnPartnersMobilePhone = MyBase.Columns("PartnersMobilePhone")
            Me.columnAmbulanceSubscriber = MyBase.Columns("AmbulanceSubscriber")
            Me.columnPartnersEmployerName = MyBase.Columns("PartnersEmployerName")
            Me.columnPartnersEmployerPhone = MyBase.Columns("PartnersEmployerPhone")
            Me.columnDoctorsName = MyBase.Columns("DoctorsName")
            Me.columnDoctorsStreet = MyBase.Columns("DoctorsStreet")
            Me.columnDoctorsSuburbID = MyBase.Columns("DoctorsSuburbID")
            Me.columnDoctorsPhone = MyBase.Columns("DoctorsPhone")
            Me.columnComments = MyBase.Columns("Comments")
            Me.columnEziDebit = MyBase.Columns("EziDebit")
            Me.columnMedicareNo = MyBase.Columns("MedicareNo")
            Me.columnHealthCareNo = MyBase.Columns("HealthCareNo")
            Me.columnGuardianCRN = MyBase.Columns("GuardianCRN")
            Me.columnVisible = MyBase.Columns("Visible")
            Me.columnEmail2 = MyBase.Columns("Email2")
            Me.columnFamilyGuid = MyBase.Columns("FamilyGuid")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnChildCRN = MyBase.Columns("ChildCRN")
            Me.columnChildVisible = MyBase.Columns("ChildVisible")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnMedication = MyBase.Columns("Medication")
            Me.columnAllergies = MyBase.Columns("Allergies")
            Me.columnReligionGuid = MyBase.Columns("ReligionGuid")
            Me.columnIndigenousStatus = MyBase.Columns("IndigenousStatus")
            Me.columnGuardiansFullName = MyBase.Columns("GuardiansFullName")
            Me.columnPartnersFullName = MyBase.Columns("PartnersFullName")
            Me.columnChildsFullName = MyBase.Columns("ChildsFullName")
            Me.columnChildrenGUID = MyBase.Columns("ChildrenGUID")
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
            Me.columnReligion = MyBase.Columns("Religion")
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
            Me.columnGuardiansSuburb = New Global.System.Data.DataColumn("GuardiansSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSuburb)
            Me.columnGuardiansDOB = New Global.System.Data.DataColumn("GuardiansDOB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansDOB)
            Me.columnGuardiansHomePhone = New Global.System.Data.DataColumn("GuardiansHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansHomePhone)
            Me.columnGuardiansMobilePhone = New Global.System.Data.DataColumn("GuardiansMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansMobilePhone)
            Me.columnGuardiansEmployerName = New Global.System.Data.DataColumn("GuardiansEmployerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmployerName)
            Me.columnGuardiansEmployerPhone = New Global.System.Data.DataColumn("GuardiansEmployerPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmployerPhone)
            Me.columnEMail = New Global.System.Data.DataColumn("EMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMail)
            Me.columnEmergenceyContact1 = New Global.System.Data.DataColumn("EmergenceyContact1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact1)
            Me.columnEmergenceyPhone1 = New Global.System.Data.DataColumn("EmergenceyPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone1)
            Me.columnEmergenceyMobile1 = New Global.System.Data.DataColumn("EmergenceyMobile1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyMobile1)
            Me.columnEmergenceyContact2 = New Global.System.Data.DataColumn("EmergenceyContact2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact2)
            Me.columnEmergenceyPhone2 = New Global.System.Data.DataColumn("EmergenceyPhone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone2)
            Me.columnEmergenceyMobile2 = New Global.System.Data.DataColumn("EmergenceyMobile2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyMobile2)
            Me.columnEmergenceyContact3 = New Global.System.Data.DataColumn("EmergenceyContact3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact3)
            Me.columnEmergenceyPhone3 = New Global.System.Data.DataColumn("EmergenceyPhone3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone3)
            Me.columnEmergenceyMobile3 = New Global.System.Data.DataColumn("EmergenceyMobile3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyMobile3)
            Me.columnPartnersTitle = New Global.System.Data.DataColumn("PartnersTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersTitle)
            Me.columnPartnersFirstName = New Global.System.Data.DataColumn("PartnersFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersFirstName)
            Me.columnPartnersSurname = New Global.System.Data.DataColumn("PartnersSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersSurname)
            Me.columnPartnersStreet = New Global.System.Data.DataColumn("PartnersStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersStreet)
            Me.columnPartnersSuburb = New Global.System.Data.DataColumn("PartnersSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersSuburb)
            Me.columnPartnersHomePhone = New Global.System.Data.DataColumn("PartnersHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersHomePhone)
            Me.columnPartnersMobilePhone = New Global.System.Data.DataColumn("PartnersMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersMobilePhone)
            Me.columnAmbulanceSubscriber = New Global.System.Data.DataColumn("AmbulanceSubscriber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmbulanceSubscriber)
            Me.columnPartnersEmployerName = New Global.System.Data.DataColumn("PartnersEmployerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersEmployerName)
            Me.columnPartnersEmployerPhone = New Global.System.Data.DataColumn("PartnersEmployerPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersEmployerPhone)
            Me.columnDoctorsName = New Global.System.Data.DataColumn("DoctorsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsName)
            Me.columnDoctorsStreet = New Global.System.Data.DataColumn("DoctorsStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsStreet)
            Me.columnDoctorsSuburbID = New Global.System.Data.DataColumn("DoctorsSuburbID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsSuburbID)
            Me.columnDoctorsPhone = New Global.System.Data.DataColumn("DoctorsPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsPhone)
            Me.columnComments = New Global.System.Data.DataColumn("Comments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComments)
            Me.columnEziDebit = New Global.System.Data.DataColumn("EziDebit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEziDebit)
            Me.columnMedicareNo = New Global.System.Data.DataColumn("MedicareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareNo)
            Me.columnHealthCareNo = New Global.System.Data.DataColumn("HealthCareNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHealthCareNo)
            Me.columnGuardianCRN = New Global.System.Data.DataColumn("GuardianCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardianCRN)
            Me.columnVisible = New Global.System.Data.DataColumn("Visible", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisible)
            Me.columnEmail2 = New Global.System.Data.DataColumn("Email2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail2)
            Me.columnFamilyGuid = New Global.System.Data.DataColumn("FamilyGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyGuid)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnChildCRN = New Global.System.Data.DataColumn("ChildCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildCRN)
            Me.columnChildVisible = New Global.System.Data.DataColumn("ChildVisible", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildVisible)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnMedication = New Global.System.Data.DataColumn("Medication", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedication)
            Me.columnAllergies = New Global.System.Data.DataColumn("Allergies", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllergies)
            Me.columnReligionGuid = New Global.System.Data.DataColumn("ReligionGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReligionGuid)
            Me.columnIndigenousStatus = New Global.System.Data.DataColumn("IndigenousStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndigenousStatus)
            Me.columnGuardiansFullName = New Global.System.Data.DataColumn("GuardiansFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFullName)
            Me.columnPartnersFullName = New Global.System.Data.DataColumn("PartnersFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersFullName)
            Me.columnChildsFullName = New Global.System.Data.DataColumn("ChildsFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsFullName)
            Me.columnChildrenGUID = New Global.System.Data.DataColumn("ChildrenGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildrenGUID)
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
            Me.columnReligion = New Global.System.Data.DataColumn("Religion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReligion)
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
            Me.columnBookingsDay2.Caption = "BookingsDay1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewdtFamilyDetailsRow() As dtFamilyDetailsRow
            Return CType(Me.NewRow,dtFamilyDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtFamilyDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtFamilyDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent dtFamilyDetailsRowChanged(Me, New dtFamilyDetailsRowChangeEvent(CType(e.Row,dtFamilyDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent dtFamilyDetailsRowChanging(Me, New dtFamilyDetailsRowChangeEvent(CType(e.Row,dtFamilyDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent dtFamilyDetailsRowDeleted(Me, New dtFamilyDetailsRowChangeEvent(CType(e.Row,dtFamilyDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent dtFamilyDetailsRowDeleting(Me, New dtFamilyDetailsRowChangeEvent(CType(e.Row,dtFamilyDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovedtFamilyDetailsRow(ByVal row As dtFamilyDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
