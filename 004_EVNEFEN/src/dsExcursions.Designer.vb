Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsExcursions
    Inherits Global.System.Data.DataSet
    
    Private tabledtRoll As dtRollDataTable
    
    Private tabledtConfirmations As dtConfirmationsDataTable
    
    Private tabledtProrityListing As dtProrityListingDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtRoll() As dtRollDataTable
        Get
            Return Me.tabledtRoll
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtConfirmations() As dtConfirmationsDataTable
        Get
            Return Me.tabledtConfirmations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtProrityListing() As dtProrityListingDataTable
        Get
            Return Me.tabledtProrityListing
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsExcursions = CType(MyBase.Clone,dsExcursions)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabledtRoll = CType(MyBase.Tables("dtRoll"),dtRollDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtRoll) Is Nothing) Then
                Me.tabledtRoll.InitVars
            End If
        End If
        Me.tabledtConfirmations = CType(MyBase.Tables("dtConfirmations"),dtConfirmationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtConfirmations) Is Nothing) Then
                Me.tabledtConfirmations.InitVars
            End If
        End If
        Me.tabledtProrityListing = CType(MyBase.Tables("dtProrityListing"),dtProrityListingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtProrityListing) Is Nothing) Then
                Me.tabledtProrityListing.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsExcursions"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsExcursions.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledtRoll = New dtRollDataTable()
        MyBase.Tables.Add(Me.tabledtRoll)
        Me.tabledtConfirmations = New dtConfirmationsDataTable()
        MyBase.Tables.Add(Me.tabledtConfirmations)
        Me.tabledtProrityListing = New dtProrityListingDataTable()
        MyBase.Tables.Add(Me.tabledtProrityListing)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtRollDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtRollRow)
        
        Private columnTransdate As Global.System.Data.DataColumn
        
        Private columnExcursionName As Global.System.Data.DataColumn
        
        Private columnChildsName As Global.System.Data.DataColumn
        
        Private columnGuardiansName As Global.System.Data.DataColumn
        
        Private columnGuardiansPhone As Global.System.Data.DataColumn
        
        Private columnGuardiansMobile As Global.System.Data.DataColumn
        
        Private columnGuardiansWorkPhone As Global.System.Data.DataColumn
        
        Private columnPartnersName As Global.System.Data.DataColumn
        
        Private columnPartnersPhone As Global.System.Data.DataColumn
        
        Private columnPartnersMobile As Global.System.Data.DataColumn
        
        Private columnPartnersWorkPhone As Global.System.Data.DataColumn
        
        Private columnEmergencyContact1Name As Global.System.Data.DataColumn
        
        Private columnEmergencyContact1Phone As Global.System.Data.DataColumn
        
        Private columnEmergencyContact1Mobile As Global.System.Data.DataColumn
        
        Private columnEmergencyContact2Name As Global.System.Data.DataColumn
        
        Private columnEmergencyContact2Phone As Global.System.Data.DataColumn
        
        Private columnEmergencyContact2Mobile As Global.System.Data.DataColumn
        
        Private columnMed_All As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtRoll"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtRollDataTable = CType(MyBase.Clone,dtRollDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtRollDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTransdate = MyBase.Columns("Transdate")
            Me.columnExcursionName = MyBase.Columns("ExcursionName")
            Me.columnChildsName = MyBase.Columns("ChildsName")
            Me.columnGuardiansName = MyBase.Columns("GuardiansName")
            Me.columnGuardiansPhone = MyBase.Columns("GuardiansPhone")
            Me.columnGuardiansMobile = MyBase.Columns("GuardiansMobile")
            Me.columnGuardiansWorkPhone = MyBase.Columns("GuardiansWorkPhone")
            Me.columnPartnersName = MyBase.Columns("PartnersName")
            Me.columnPartnersPhone = MyBase.Columns("PartnersPhone")
            Me.columnPartnersMobile = MyBase.Columns("PartnersMobile")
            Me.columnPartnersWorkPhone = MyBase.Columns("PartnersWorkPhone")
            Me.columnEmergencyContact1Name = MyBase.Columns("EmergencyContact1Name")
            Me.columnEmergencyContact1Phone = MyBase.Columns("EmergencyContact1Phone")
            Me.columnEmergencyContact1Mobile = MyBase.Columns("EmergencyContact1Mobile")
            Me.columnEmergencyContact2Name = MyBase.Columns("EmergencyContact2Name")
            Me.columnEmergencyContact2Phone = MyBase.Columns("EmergencyContact2Phone")
            Me.columnEmergencyContact2Mobile = MyBase.Columns("EmergencyContact2Mobile")
            Me.columnMed_All = MyBase.Columns("Med_All")
            Me.columnStatus = MyBase.Columns("Status")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTransdate = New Global.System.Data.DataColumn("Transdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransdate)
            Me.columnExcursionName = New Global.System.Data.DataColumn("ExcursionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcursionName)
            Me.columnChildsName = New Global.System.Data.DataColumn("ChildsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsName)
            Me.columnGuardiansName = New Global.System.Data.DataColumn("GuardiansName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansName)
            Me.columnGuardiansPhone = New Global.System.Data.DataColumn("GuardiansPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansPhone)
            Me.columnGuardiansMobile = New Global.System.Data.DataColumn("GuardiansMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansMobile)
            Me.columnGuardiansWorkPhone = New Global.System.Data.DataColumn("GuardiansWorkPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansWorkPhone)
            Me.columnPartnersName = New Global.System.Data.DataColumn("PartnersName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersName)
            Me.columnPartnersPhone = New Global.System.Data.DataColumn("PartnersPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersPhone)
            Me.columnPartnersMobile = New Global.System.Data.DataColumn("PartnersMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersMobile)
            Me.columnPartnersWorkPhone = New Global.System.Data.DataColumn("PartnersWorkPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersWorkPhone)
            Me.columnEmergencyContact1Name = New Global.System.Data.DataColumn("EmergencyContact1Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergencyContact1Name)
            Me.columnEmergencyContact1Phone = New Global.System.Data.DataColumn("EmergencyContact1Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergencyContact1Phone)
            Me.columnEmergencyContact1Mobile = New Global.System.Data.DataColumn("EmergencyContact1Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergencyContact1Mobile)
            Me.columnEmergencyContact2Name = New Global.System.Data.DataColumn("EmergencyContact2Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergencyContact2Name)
            Me.columnEmergencyContact2Phone = New Global.System.Data.DataColumn("EmergencyContact2Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergencyContact2Phone)
            Me.columnEmergencyContact2Mobile = New Global.System.Data.DataColumn("EmergencyContact2Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergencyContact2Mobile)
            Me.columnMed_All = New Global.System.Data.DataColumn("Med_All", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMed_All)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtRollRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtRollRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtRollRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtRoll As dtRollDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtRoll = CType(Me.Table,dtRollDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtConfirmationsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtConfirmationsRow)
        
        Private columnGuardiansFullName As Global.System.Data.DataColumn
        
        Private columnGuardiansStreet As Global.System.Data.DataColumn
        
        Private columnGuardiansSuburb As Global.System.Data.DataColumn
        
        Private columnChildsFullName As Global.System.Data.DataColumn
        
        Private columnBookingDate As Global.System.Data.DataColumn
        
        Private columnClassAndSession As Global.System.Data.DataColumn
        
        Private columnBookingStatus As Global.System.Data.DataColumn
        
        Private columnExcursion As Global.System.Data.DataColumn
        
        Private columnExcursionStatus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtConfirmations"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtConfirmationsDataTable = CType(MyBase.Clone,dtConfirmationsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtConfirmationsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnGuardiansFullName = MyBase.Columns("GuardiansFullName")
            Me.columnGuardiansStreet = MyBase.Columns("GuardiansStreet")
            Me.columnGuardiansSuburb = MyBase.Columns("GuardiansSuburb")
            Me.columnChildsFullName = MyBase.Columns("ChildsFullName")
            Me.columnBookingDate = MyBase.Columns("BookingDate")
            Me.columnClassAndSession = MyBase.Columns("ClassAndSession")
            Me.columnBookingStatus = MyBase.Columns("BookingStatus")
            Me.columnExcursion = MyBase.Columns("Excursion")
            Me.columnExcursionStatus = MyBase.Columns("ExcursionStatus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnGuardiansFullName = New Global.System.Data.DataColumn("GuardiansFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansFullName)
            Me.columnGuardiansStreet = New Global.System.Data.DataColumn("GuardiansStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansStreet)
            Me.columnGuardiansSuburb = New Global.System.Data.DataColumn("GuardiansSuburb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansSuburb)
            Me.columnChildsFullName = New Global.System.Data.DataColumn("ChildsFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsFullName)
            Me.columnBookingDate = New Global.System.Data.DataColumn("BookingDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingDate)
            Me.columnClassAndSession = New Global.System.Data.DataColumn("ClassAndSession", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassAndSession)
            Me.columnBookingStatus = New Global.System.Data.DataColumn("BookingStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBookingStatus)
            Me.columnExcursion = New Global.System.Data.DataColumn("Excursion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcursion)
            Me.columnExcursionStatus = New Global.System.Data.DataColumn("ExcursionStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcursionStatus)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtConfirmationsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtConfirmationsRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtConfirmationsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtConfirmations As dtConfirmationsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtConfirmations = CType(Me.Table,dtConfirmationsDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtProrityListingDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtProrityListingRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtProrityListing"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtProrityListingDataTable = CType(MyBase.Clone,dtProrityListingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtProrityListingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtProrityListingRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtProrityListingRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtProrityListingRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtProrityListing As dtProrityListingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtProrityListing = CType(Me.Table,dtProrityListingDataTable)
        End Sub
        
    End Class
End Class
