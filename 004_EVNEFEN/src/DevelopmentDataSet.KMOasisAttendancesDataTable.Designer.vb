Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class KMOasisAttendancesDataTable
        Inherits Global.System.Data.TypedTableBase(Of KMOasisAttendancesRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnSurname As Global.System.Data.DataColumn
        
        Private columnClassID As Global.System.Data.DataColumn
        
        Private columnChildsName As Global.System.Data.DataColumn
        
        Private columnClassName As Global.System.Data.DataColumn
        
        Private columnYearWeek As Global.System.Data.DataColumn
        
        Private columnMondayBooked As Global.System.Data.DataColumn
        
        Private columnTuesdayBooked As Global.System.Data.DataColumn
        
        Private columnWednesdayBooked As Global.System.Data.DataColumn
        
        Private columnThursdayBooked As Global.System.Data.DataColumn
        
        Private columnFridayBooked As Global.System.Data.DataColumn
        
        Private columnSaturdayBooked As Global.System.Data.DataColumn
        
        Private columnSundayBooked As Global.System.Data.DataColumn
        
        Private columnGuardiansEmail As Global.System.Data.DataColumn
        
        Private columnGuardiansFirstName As Global.System.Data.DataColumn
        
        Private columnGuardiansSurname As Global.System.Data.DataColumn
        
        Private columnGuardiansHomePhone As Global.System.Data.DataColumn
        
        Private columnGuardiansMobilePhone As Global.System.Data.DataColumn
        
        Private columnPartnersFirstName As Global.System.Data.DataColumn
        
        Private columnPartnersSurname As Global.System.Data.DataColumn
        
        Private columnPartnersPhone1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact1Name As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact1Phone1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact1Phone2 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact2Name As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact2Phone1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact2Phone2 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact3Name As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact3Phone1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact3Phone2 As Global.System.Data.DataColumn
        
        Private columnSoftwareReference As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GuardiansHomePhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansHomePhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GuardiansMobilePhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuardiansMobilePhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PartnersFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PartnersSurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersSurname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PartnersPhone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartnersPhone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact1NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact1Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact1Phone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact1Phone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact1Phone2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact1Phone2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact2NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact2Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact2Phone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact2Phone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact2Phone2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact2Phone2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact3NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact3Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact3Phone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact3Phone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmergenceyContact3Phone2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmergenceyContact3Phone2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SoftwareReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoftwareReference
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As KMOasisAttendancesRow
            Get
                Return CType(Me.Rows(index),KMOasisAttendancesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event KMOasisAttendancesRowChanging As KMOasisAttendancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event KMOasisAttendancesRowChanged As KMOasisAttendancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event KMOasisAttendancesRowDeleting As KMOasisAttendancesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event KMOasisAttendancesRowDeleted As KMOasisAttendancesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddKMOasisAttendancesRow(ByVal row As KMOasisAttendancesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddKMOasisAttendancesRow(ByVal ChgDate As Date, ByVal ChgUser As Short, ByVal ChildID As String, ByVal FirstName As String, ByVal Surname As String, ByVal ClassID As String, ByVal ChildsName As String, ByVal ClassName As String, ByVal YearWeek As String, ByVal MondayBooked As String, ByVal TuesdayBooked As String, ByVal WednesdayBooked As String, ByVal ThursdayBooked As String, ByVal FridayBooked As String, ByVal SaturdayBooked As String, ByVal SundayBooked As String, ByVal GuardiansEmail As String, ByVal GuardiansFirstName As String, ByVal GuardiansSurname As String, ByVal GuardiansHomePhone As String, ByVal GuardiansMobilePhone As String, ByVal PartnersFirstName As String, ByVal PartnersSurname As String, ByVal PartnersPhone1 As String, ByVal EmergenceyContact1Name As String, ByVal EmergenceyContact1Phone1 As String, ByVal EmergenceyContact1Phone2 As String, ByVal EmergenceyContact2Name As String, ByVal EmergenceyContact2Phone1 As String, ByVal EmergenceyContact2Phone2 As String, ByVal EmergenceyContact3Name As String, ByVal EmergenceyContact3Phone1 As String, ByVal EmergenceyContact3Phone2 As String, ByVal SoftwareReference As String, ByVal ModifiedOn As Date, ByVal ModifiedBy As String) As KMOasisAttendancesRow
            Dim rowKMOasisAttendancesRow As KMOasisAttendancesRow = CType(Me.NewRow,KMOasisAttendancesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, ChildID, FirstName, Surname, ClassID, ChildsName, ClassName, YearWeek, MondayBooked, TuesdayBooked, WednesdayBooked, ThursdayBooked, FridayBooked, SaturdayBooked, SundayBooked, GuardiansEmail, GuardiansFirstName, GuardiansSurname, GuardiansHomePhone, GuardiansMobilePhone, PartnersFirstName, PartnersSurname, PartnersPhone1, EmergenceyContact1Name, EmergenceyContact1Phone1, EmergenceyContact1Phone2, EmergenceyContact2Name, EmergenceyContact2Phone1, EmergenceyContact2Phone2, EmergenceyContact3Name, EmergenceyContact3Phone1, EmergenceyContact3Phone2, SoftwareReference, ModifiedOn, ModifiedBy}
            rowKMOasisAttendancesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowKMOasisAttendancesRow)
            Return rowKMOasisAttendancesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As KMOasisAttendancesRow
            Return CType(Me.Rows.Find(New Object() {ID}),KMOasisAttendancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As KMOasisAttendancesDataTable = CType(MyBase.Clone,KMOasisAttendancesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New KMOasisAttendancesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnClassID = MyBase.Columns("ClassID")
            Me.columnChildsName = MyBase.Columns("ChildsName")
            Me.columnClassName = MyBase.Columns("ClassName")
            Me.columnYearWeek = MyBase.Columns("YearWeek")
            Me.columnMondayBooked = MyBase.Columns("MondayBooked")
            Me.columnTuesdayBooked = MyBase.Columns("TuesdayBooked")
            Me.columnWednesdayBooked = MyBase.Columns("WednesdayBooked")
            Me.columnThursdayBooked = MyBase.Columns("ThursdayBooked")
            Me.columnFridayBooked = MyBase.Columns("FridayBooked")
            Me.columnSaturdayBooked = MyBase.Columns("SaturdayBooked")
            Me.columnSundayBooked = MyBase.Columns("SundayBooked")
            Me.columnGuardiansEmail = MyBase.Columns("GuardiansEmail")
            Me.columnGuardiansFirstName = MyBase.Columns("GuardiansFirstName")
            Me.columnGuardiansSurname = MyBase.Columns("GuardiansSurname")
            Me.columnGuardiansHomePhone = MyBase.Columns("GuardiansHomePhone")
            Me.columnGuardiansMobilePhone = MyBase.Columns("GuardiansMobilePhone")
            Me.columnPartnersFirstName = MyBase.Columns("PartnersFirstName")
            Me.columnPartnersSurname = MyBase.Columns("PartnersSurname")
            Me.columnPartnersPhone1 = MyBase.Columns("PartnersPhone1")
            Me.columnEmergenceyContact1Name = MyBase.Columns("EmergenceyContact1Name")
            Me.columnEmergenceyContact1Phone1 = MyBase.Columns("EmergenceyContact1Phone1")
            Me.columnEmergenceyContact1Phone2 = MyBase.Columns("EmergenceyContact1Phone2")
            Me.columnEmergenceyContact2Name = MyBase.Columns("EmergenceyContact2Name")
            Me.columnEmergenceyContact2Phone1 = MyBase.Columns("EmergenceyContact2Phone1")
            Me.columnEmergenceyContact2Phone2 = MyBase.Columns("EmergenceyContact2Phone2")
            Me.columnEmergenceyContact3Name = MyBase.Columns("EmergenceyContact3Name")
            Me.columnEmergenceyContact3Phone1 = MyBase.Columns("EmergenceyContact3Phone1")
            Me.columnEmergenceyContact3Phone2 = MyBase.Columns("EmergenceyContact3Phone2")
            Me.columnSoftwareReference = MyBase.Columns("SoftwareReference")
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
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnClassID = New Global.System.Data.DataColumn("ClassID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassID)
            Me.columnChildsName = New Global.System.Data.DataColumn("ChildsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsName)
            Me.columnClassName = New Global.System.Data.DataColumn("ClassName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnMondayBooked = New Global.System.Data.DataColumn("MondayBooked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMondayBooked)
            Me.columnTuesdayBooked = New Global.System.Data.DataColumn("TuesdayBooked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTuesdayBooked)
            Me.columnWednesdayBooked = New Global.System.Data.DataColumn("WednesdayBooked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWednesdayBooked)
            Me.columnThursdayBooked = New Global.System.Data.DataColumn("ThursdayBooked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThursdayBooked)
            Me.columnFridayBooked = New Global.System.Data.DataColumn("FridayBooked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFridayBooked)
            Me.columnSaturdayBooked = New Global.System.Data.DataColumn("SaturdayBooked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaturdayBooked)
            Me.columnSundayBooked = New Global.System.Data.DataColumn("SundayBooked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSundayBooked)
            Me.columnGuardiansEmail = New Global.System.Data.DataColumn("GuardiansEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmail)
            Me.columnGuardiansFirstName = New Global.System.Data.DataColumn("GuardiansFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFirstName)
            Me.columnGuardiansSurname = New Global.System.Data.DataColumn("GuardiansSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSurname)
            Me.columnGuardiansHomePhone = New Global.System.Data.DataColumn("GuardiansHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansHomePhone)
            Me.columnGuardiansMobilePhone = New Global.System.Data.DataColumn("GuardiansMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansMobilePhone)
            Me.columnPartnersFirstName = New Global.System.Data.DataColumn("PartnersFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersFirstName)
            Me.columnPartnersSurname = New Global.System.Data.DataColumn("PartnersSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersSurname)
            Me.columnPartnersPhone1 = New Global.System.Data.DataColumn("PartnersPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersPhone1)
            Me.columnEmergenceyContact1Name = New Global.System.Data.DataColumn("EmergenceyContact1Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact1Name)
            Me.columnEmergenceyContact1Phone1 = New Global.System.Data.DataColumn("EmergenceyContact1Phone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact1Phone1)
            Me.columnEmergenceyContact1Phone2 = New Global.System.Data.DataColumn("EmergenceyContact1Phone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact1Phone2)
            Me.columnEmergenceyContact2Name = New Global.System.Data.DataColumn("EmergenceyContact2Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact2Name)
            Me.columnEmergenceyContact2Phone1 = New Global.System.Data.DataColumn("EmergenceyContact2Phone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact2Phone1)
            Me.columnEmergenceyContact2Phone2 = New Global.System.Data.DataColumn("EmergenceyContact2Phone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact2Phone2)
            Me.columnEmergenceyContact3Name = New Global.System.Data.DataColumn("EmergenceyContact3Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact3Name)
            Me.columnEmergenceyContact3Phone1 = New Global.System.Data.DataColumn("EmergenceyContact3Phone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact3Phone1)
            Me.columnEmergenceyContact3Phone2 = New Global.System.Data.DataColumn("EmergenceyContact3Phone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact3Phone2)
            Me.columnSoftwareReference = New Global.System.Data.DataColumn("SoftwareReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoftwareReference)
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
            Me.columnChildID.MaxLength = 50
            Me.columnFirstName.MaxLength = 50
            Me.columnSurname.MaxLength = 50
            Me.columnClassID.MaxLength = 50
            Me.columnChildsName.MaxLength = 50
            Me.columnClassName.MaxLength = 50
            Me.columnYearWeek.MaxLength = 50
            Me.columnMondayBooked.MaxLength = 50
            Me.columnTuesdayBooked.MaxLength = 50
            Me.columnWednesdayBooked.MaxLength = 50
            Me.columnThursdayBooked.MaxLength = 50
            Me.columnFridayBooked.MaxLength = 50
            Me.columnSaturdayBooked.MaxLength = 50
            Me.columnSundayBooked.MaxLength = 50
            Me.columnGuardiansEmail.MaxLength = 100
            Me.columnGuardiansFirstName.MaxLength = 50
            Me.columnGuardiansSurname.MaxLength = 50
            Me.columnGuardiansHomePhone.MaxLength = 50
            Me.columnGuardiansMobilePhone.MaxLength = 50
            Me.columnPartnersFirstName.MaxLength = 50
            Me.columnPartnersSurname.MaxLength = 50
            Me.columnPartnersPhone1.MaxLength = 50
            Me.columnEmergenceyContact1Name.MaxLength = 50
            Me.columnEmergenceyContact1Phone1.MaxLength = 50
            Me.columnEmergenceyContact1Phone2.MaxLength = 50
            Me.columnEmergenceyContact2Name.MaxLength = 50
            Me.columnEmergenceyContact2Phone1.MaxLength = 50
            Me.columnEmergenceyContact2Phone2.MaxLength = 50
            Me.columnEmergenceyContact3Name.MaxLength = 50
            Me.columnEmergenceyContact3Phone1.MaxLength = 50
            Me.columnEmergenceyContact3Phone2.MaxLength = 50
            Me.columnSoftwareReference.MaxLength = 100
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewKMOasisAttendancesRow() As KMOasisAttendancesRow
            Return CType(Me.NewRow,KMOasisAttendancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New KMOasisAttendancesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KMOasisAttendancesRow)
        End Function
        
    End Class
    
End Class
