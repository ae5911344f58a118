Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class KMOasisKioskBookingDataTable
        Inherits Global.System.Data.TypedTableBase(Of KMOasisKioskBookingRow)
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As KMOasisKioskBookingRow
            Get
                Return CType(Me.Rows(index),KMOasisKioskBookingRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event KMOasisKioskBookingRowChanging As KMOasisKioskBookingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event KMOasisKioskBookingRowChanged As KMOasisKioskBookingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event KMOasisKioskBookingRowDeleting As KMOasisKioskBookingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event KMOasisKioskBookingRowDeleted As KMOasisKioskBookingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddKMOasisKioskBookingRow(ByVal row As KMOasisKioskBookingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddKMOasisKioskBookingRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal ChildGUID As String,  _
                    ByVal ChildID As String,  _
                    ByVal FirstName As String,  _
                    ByVal Surname As String,  _
                    ByVal ChildsName As String,  _
                    ByVal ClassGUID As String,  _
                    ByVal ClassName As String,  _
                    ByVal YearWeek As String,  _
                    ByVal MondayBooked As String,  _
                    ByVal TuesdayBooked As String,  _
                    ByVal WednesdayBooked As String,  _
                    ByVal ThursdayBooked As String,  _
                    ByVal FridayBooked As String,  _
                    ByVal SaturdayBooked As String,  _
                    ByVal SundayBooked As String,  _
                    ByVal MondayReference As String,  _
                    ByVal TuesdayReference As String,  _
                    ByVal WednesdayReference As String,  _
                    ByVal ThursdayReference As String,  _
                    ByVal FridayReference As String,  _
                    ByVal SaturdayReference As String,  _
                    ByVal SundayReference As String,  _
                    ByVal GuardiansFirstName As String,  _
                    ByVal GuardiansSurname As String,  _
                    ByVal GuardiansEmail As String,  _
                    ByVal GuardiansHomePhone As String,  _
                    ByVal GuardiansMobilePhone As String,  _
                    ByVal PartnersFirstName As String,  _
                    ByVal PartnersSurname As String,  _
                    ByVal PartnersPhone1 As String,  _
                    ByVal EmergenceyContact1Name As String,  _
                    ByVal EmergenceyContact1Phone1 As String,  _
                    ByVal EmergenceyContact1Phone2 As String,  _
                    ByVal EmergenceyContact2Name As String,  _
                    ByVal EmergenceyContact2Phone1 As String,  _
                    ByVal EmergenceyContact2Phone2 As String,  _
                    ByVal EmergenceyContact3Name As String,  _
                    ByVal EmergenceyContact3Phone1 As String,  _
                    ByVal EmergenceyContact3Phone2 As String,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String) As KMOasisKioskBookingRow
            Dim rowKMOasisKioskBookingRow As KMOasisKioskBookingRow = CType(Me.NewRow,KMOasisKioskBookingRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, ChildGUID, ChildID, FirstName, Surname, ChildsName, ClassGUID, ClassName, YearWeek, MondayBooked, TuesdayBooked, WednesdayBooked, ThursdayBooked, FridayBooked, SaturdayBooked, SundayBooked, MondayReference, TuesdayReference, WednesdayReference, ThursdayReference, FridayReference, SaturdayReference, SundayReference, GuardiansFirstName, GuardiansSurname, GuardiansEmail, GuardiansHomePhone, GuardiansMobilePhone, PartnersFirstName, PartnersSurname, PartnersPhone1, EmergenceyContact1Name, EmergenceyContact1Phone1, EmergenceyContact1Phone2, EmergenceyContact2Name, EmergenceyContact2Phone1, EmergenceyContact2Phone2, EmergenceyContact3Name, EmergenceyContact3Phone1, EmergenceyContact3Phone2, ModifiedOn, ModifiedBy}
            rowKMOasisKioskBookingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowKMOasisKioskBookingRow)
            Return rowKMOasisKioskBookingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As KMOasisKioskBookingRow
            Return CType(Me.Rows.Find(New Object() {ID}),KMOasisKioskBookingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As KMOasisKioskBookingDataTable = CType(MyBase.Clone,KMOasisKioskBookingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New KMOasisKioskBookingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnChildGUID = MyBase.Columns("ChildGUID")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnChildsName = MyBase.Columns("ChildsName")
            Me.columnClassGUID = MyBase.Columns("ClassGUID")
            Me.columnClassName = MyBase.Columns("ClassName")
            Me.columnYearWeek = MyBase.Columns("YearWeek")
            Me.columnMondayBooked = MyBase.Columns("MondayBooked")
            Me.columnTuesdayBooked = MyBase.Columns("TuesdayBooked")
            Me.columnWednesdayBooked = MyBase.Columns("WednesdayBooked")
            Me.columnThursdayBooked = MyBase.Columns("ThursdayBooked")
            Me.columnFridayBooked = MyBase.Columns("FridayBooked")
            Me.columnSaturdayBooked = MyBase.Columns("SaturdayBooked")
            Me.columnSundayBooked = MyBase.Columns("SundayBooked")
            Me.columnMondayReference = MyBase.Columns("MondayReference")
            Me.columnTuesdayReference = MyBase.Columns("TuesdayReference")
            Me.columnWednesdayReference = MyBase.Columns("WednesdayReference")
            Me.columnThursdayReference = MyBase.Columns("ThursdayReference")
            Me.columnFridayReference = MyBase.Columns("FridayReference")
            Me.columnSaturdayReference = MyBase.Columns("SaturdayReference")
            Me.columnSundayReference = MyBase.Columns("SundayReference")
            Me.columnGuardiansFirstName = MyBase.Columns("GuardiansFirstName")
            Me.columnGuardiansSurname = MyBase.Columns("GuardiansSurname")
            Me.columnGuardiansEmail = MyBase.Columns("GuardiansEmail")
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
            Me.columnChildGUID = New Global.System.Data.DataColumn("ChildGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildGUID)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnChildsName = New Global.System.Data.DataColumn("ChildsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsName)
            Me.columnClassGUID = New Global.System.Data.DataColumn("ClassGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassGUID)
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
            Me.columnMondayReference = New Global.System.Data.DataColumn("MondayReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMondayReference)
            Me.columnTuesdayReference = New Global.System.Data.DataColumn("TuesdayReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTuesdayReference)
            Me.columnWednesdayReference = New Global.System.Data.DataColumn("WednesdayReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWednesdayReference)
            Me.columnThursdayReference = New Global.System.Data.DataColumn("ThursdayReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThursdayReference)
            Me.columnFridayReference = New Global.System.Data.DataColumn("FridayReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFridayReference)
            Me.columnSaturdayReference = New Global.System.Data.DataColumn("SaturdayReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaturdayReference)
            Me.columnSundayReference = New Global.System.Data.DataColumn("SundayReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSundayReference)
            Me.columnGuardiansFirstName = New Global.System.Data.DataColumn("GuardiansFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFirstName)
            Me.columnGuardiansSurname = New Global.System.Data.DataColumn("GuardiansSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSurname)
            Me.columnGuardiansEmail = New Global.System.Data.DataColumn("GuardiansEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmail)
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
            Me.columnChildGUID.MaxLength = 50
            Me.columnChildID.MaxLength = 50
            Me.columnFirstName.MaxLength = 50
            Me.columnSurname.MaxLength = 50
            Me.columnChildsName.MaxLength = 50
            Me.columnClassGUID.MaxLength = 50
            Me.columnClassName.MaxLength = 50
            Me.columnYearWeek.MaxLength = 50
            Me.columnMondayBooked.MaxLength = 50
            Me.columnTuesdayBooked.MaxLength = 50
            Me.columnWednesdayBooked.MaxLength = 50
            Me.columnThursdayBooked.MaxLength = 50
            Me.columnFridayBooked.MaxLength = 50
            Me.columnSaturdayBooked.MaxLength = 50
            Me.columnSundayBooked.MaxLength = 50
            Me.columnMondayReference.MaxLength = 50
            Me.columnTuesdayReference.MaxLength = 50
            Me.columnWednesdayReference.MaxLength = 50
            Me.columnThursdayReference.MaxLength = 50
            Me.columnFridayReference.MaxLength = 50
            Me.columnSaturdayReference.MaxLength = 50
            Me.columnSundayReference.MaxLength = 50
            Me.columnGuardiansFirstName.MaxLength = 50
            Me.columnGuardiansSurname.MaxLength = 50
            Me.columnGuardiansEmail.MaxLength = 100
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
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewKMOasisKioskBookingRow() As KMOasisKioskBookingRow
            Return CType(Me.NewRow,KMOasisKioskBookingRow)
        End Function
        
    End Class
    
End Class
