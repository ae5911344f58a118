Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsEmergencyReport
    Inherits Global.System.Data.DataSet
    
    Private tabledtEmergencyDetails As dtEmergencyDetailsDataTable
    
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
    Public ReadOnly Property dtEmergencyDetails() As dtEmergencyDetailsDataTable
        Get
            Return Me.tabledtEmergencyDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsEmergencyReport = CType(MyBase.Clone,dsEmergencyReport)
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
        Me.tabledtEmergencyDetails = CType(MyBase.Tables("dtEmergencyDetails"),dtEmergencyDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtEmergencyDetails) Is Nothing) Then
                Me.tabledtEmergencyDetails.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsEmergencyReport"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsEmergencyReport.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledtEmergencyDetails = New dtEmergencyDetailsDataTable()
        MyBase.Tables.Add(Me.tabledtEmergencyDetails)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class dtEmergencyDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtEmergencyDetailsRow)
        
        Private columnClassName As Global.System.Data.DataColumn
        
        Private columnChildsFullname As Global.System.Data.DataColumn
        
        Private columnChildSurname As Global.System.Data.DataColumn
        
        Private columnChildFirstname As Global.System.Data.DataColumn
        
        Private columnChildDOB As Global.System.Data.DataColumn
        
        Private columnChildAge As Global.System.Data.DataColumn
        
        Private columnAllergies As Global.System.Data.DataColumn
        
        Private columnMedication As Global.System.Data.DataColumn
        
        Private columnGuardian As Global.System.Data.DataColumn
        
        Private columnGuardiansHomePhone As Global.System.Data.DataColumn
        
        Private columnGuardiansMobilePhone As Global.System.Data.DataColumn
        
        Private columnGuardiansEmployerPhone As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnEmail2 As Global.System.Data.DataColumn
        
        Private columnPartner As Global.System.Data.DataColumn
        
        Private columnPartnersHomePhone As Global.System.Data.DataColumn
        
        Private columnPartnersMobilePhone As Global.System.Data.DataColumn
        
        Private columnPartnersEmployerPhone As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyPhone1 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact2 As Global.System.Data.DataColumn
        
        Private columnEmergenceyPhone2 As Global.System.Data.DataColumn
        
        Private columnEmergenceyContact3 As Global.System.Data.DataColumn
        
        Private columnEmergenceyPhone3 As Global.System.Data.DataColumn
        
        Private columnDoctorsName As Global.System.Data.DataColumn
        
        Private columnDoctorsPhone As Global.System.Data.DataColumn
        
        Private columnDentistName As Global.System.Data.DataColumn
        
        Private columnDentistPhone As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtEmergencyDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtEmergencyDetailsDataTable = CType(MyBase.Clone,dtEmergencyDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtEmergencyDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnClassName = MyBase.Columns("ClassName")
            Me.columnChildsFullname = MyBase.Columns("ChildsFullname")
            Me.columnChildSurname = MyBase.Columns("ChildSurname")
            Me.columnChildFirstname = MyBase.Columns("ChildFirstname")
            Me.columnChildDOB = MyBase.Columns("ChildDOB")
            Me.columnChildAge = MyBase.Columns("ChildAge")
            Me.columnAllergies = MyBase.Columns("Allergies")
            Me.columnMedication = MyBase.Columns("Medication")
            Me.columnGuardian = MyBase.Columns("Guardian")
            Me.columnGuardiansHomePhone = MyBase.Columns("GuardiansHomePhone")
            Me.columnGuardiansMobilePhone = MyBase.Columns("GuardiansMobilePhone")
            Me.columnGuardiansEmployerPhone = MyBase.Columns("GuardiansEmployerPhone")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnEmail2 = MyBase.Columns("Email2")
            Me.columnPartner = MyBase.Columns("Partner")
            Me.columnPartnersHomePhone = MyBase.Columns("PartnersHomePhone")
            Me.columnPartnersMobilePhone = MyBase.Columns("PartnersMobilePhone")
            Me.columnPartnersEmployerPhone = MyBase.Columns("PartnersEmployerPhone")
            Me.columnEmergenceyContact1 = MyBase.Columns("EmergenceyContact1")
            Me.columnEmergenceyPhone1 = MyBase.Columns("EmergenceyPhone1")
            Me.columnEmergenceyContact2 = MyBase.Columns("EmergenceyContact2")
            Me.columnEmergenceyPhone2 = MyBase.Columns("EmergenceyPhone2")
            Me.columnEmergenceyContact3 = MyBase.Columns("EmergenceyContact3")
            Me.columnEmergenceyPhone3 = MyBase.Columns("EmergenceyPhone3")
            Me.columnDoctorsName = MyBase.Columns("DoctorsName")
            Me.columnDoctorsPhone = MyBase.Columns("DoctorsPhone")
            Me.columnDentistName = MyBase.Columns("DentistName")
            Me.columnDentistPhone = MyBase.Columns("DentistPhone")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnClassName = New Global.System.Data.DataColumn("ClassName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName)
            Me.columnChildsFullname = New Global.System.Data.DataColumn("ChildsFullname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildsFullname)
            Me.columnChildSurname = New Global.System.Data.DataColumn("ChildSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildSurname)
            Me.columnChildFirstname = New Global.System.Data.DataColumn("ChildFirstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildFirstname)
            Me.columnChildDOB = New Global.System.Data.DataColumn("ChildDOB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildDOB)
            Me.columnChildAge = New Global.System.Data.DataColumn("ChildAge", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildAge)
            Me.columnAllergies = New Global.System.Data.DataColumn("Allergies", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllergies)
            Me.columnMedication = New Global.System.Data.DataColumn("Medication", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedication)
            Me.columnGuardian = New Global.System.Data.DataColumn("Guardian", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardian)
            Me.columnGuardiansHomePhone = New Global.System.Data.DataColumn("GuardiansHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansHomePhone)
            Me.columnGuardiansMobilePhone = New Global.System.Data.DataColumn("GuardiansMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansMobilePhone)
            Me.columnGuardiansEmployerPhone = New Global.System.Data.DataColumn("GuardiansEmployerPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuardiansEmployerPhone)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnEmail2 = New Global.System.Data.DataColumn("Email2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail2)
            Me.columnPartner = New Global.System.Data.DataColumn("Partner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartner)
            Me.columnPartnersHomePhone = New Global.System.Data.DataColumn("PartnersHomePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersHomePhone)
            Me.columnPartnersMobilePhone = New Global.System.Data.DataColumn("PartnersMobilePhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersMobilePhone)
            Me.columnPartnersEmployerPhone = New Global.System.Data.DataColumn("PartnersEmployerPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartnersEmployerPhone)
            Me.columnEmergenceyContact1 = New Global.System.Data.DataColumn("EmergenceyContact1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact1)
            Me.columnEmergenceyPhone1 = New Global.System.Data.DataColumn("EmergenceyPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone1)
            Me.columnEmergenceyContact2 = New Global.System.Data.DataColumn("EmergenceyContact2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact2)
            Me.columnEmergenceyPhone2 = New Global.System.Data.DataColumn("EmergenceyPhone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone2)
            Me.columnEmergenceyContact3 = New Global.System.Data.DataColumn("EmergenceyContact3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyContact3)
            Me.columnEmergenceyPhone3 = New Global.System.Data.DataColumn("EmergenceyPhone3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergenceyPhone3)
            Me.columnDoctorsName = New Global.System.Data.DataColumn("DoctorsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsName)
            Me.columnDoctorsPhone = New Global.System.Data.DataColumn("DoctorsPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDoctorsPhone)
            Me.columnDentistName = New Global.System.Data.DataColumn("DentistName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDentistName)
            Me.columnDentistPhone = New Global.System.Data.DataColumn("DentistPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDentistPhone)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtEmergencyDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtEmergencyDetailsRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class dtEmergencyDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtEmergencyDetails As dtEmergencyDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtEmergencyDetails = CType(Me.Table,dtEmergencyDetailsDataTable)
        End Sub
        
    End Class
End Class
