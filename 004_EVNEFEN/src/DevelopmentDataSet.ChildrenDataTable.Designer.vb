Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ChildrenDataTable
        Inherits Global.System.Data.TypedTableBase(Of ChildrenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SchoolGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSchoolGuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WaitListPriorityGuidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaitListPriorityGuid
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ChildrenRow
            Get
                Return CType(Me.Rows(index),ChildrenRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ChildrenRowChanging As ChildrenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ChildrenRowChanged As ChildrenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ChildrenRowDeleting As ChildrenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ChildrenRowDeleted As ChildrenRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddChildrenRow(ByVal row As ChildrenRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddChildrenRow( _
                    ByVal ChgDate As Date,  _
                    ByVal ChgUser As Short,  _
                    ByVal ChildrenGUID As String,  _
                    ByVal FamilyGuid As String,  _
                    ByVal CentreGuid As String,  _
                    ByVal FamilyID As Integer,  _
                    ByVal CRN As String,  _
                    ByVal FirstName As String,  _
                    ByVal Surname As String,  _
                    ByVal DOB As Date,  _
                    ByVal Gender As String,  _
                    ByVal IncludeOnStatement As Boolean,  _
                    ByVal PrintLabel As Boolean,  _
                    ByVal ReligionID As Integer,  _
                    ByVal IndigenousStatus As String,  _
                    ByVal Disabilities As String,  _
                    ByVal NonEnglishBackground As String,  _
                    ByVal ChildServiceClientID As String,  _
                    ByVal EnrolmentLastUpdated As Date,  _
                    ByVal SchoolID As Integer,  _
                    ByVal Active As Boolean,  _
                    ByVal Visible As Boolean,  _
                    ByVal FirstDay As Date,  _
                    ByVal CentreID As Integer,  _
                    ByVal Notes As String,  _
                    ByVal SiblingsInOtherCare As Short,  _
                    ByVal SchoolAge As Boolean,  _
                    ByVal EstimateGCCB As Boolean,  _
                    ByVal EstimatedCCBPercentage As Decimal,  _
                    ByVal NominatedCCBHours As Decimal,  _
                    ByVal EstimatedJETHours As Decimal,  _
                    ByVal HigherJetRate As Boolean,  _
                    ByVal ExtendedHoursReason As Short,  _
                    ByVal CCBSpecialReason As Short,  _
                    ByVal EstimateCCR As Decimal,  _
                    ByVal EstimateCCR50 As Decimal,  _
                    ByVal YTDAbsences As Short,  _
                    ByVal WaitListDateApplied As Date,  _
                    ByVal WaitListDateRequired As Date,  _
                    ByVal WaitListPriority As Integer,  _
                    ByVal WaitListComments As String,  _
                    ByVal Medication As String,  _
                    ByVal Allergies As String,  _
                    ByVal ImmNotes As String,  _
                    ByVal DEComments As String,  _
                    ByVal ReligionGuid As String,  _
                    ByVal SchoolGuid As String,  _
                    ByVal WaitListPriorityGuid As String,  _
                    ByVal ModifiedOn As Date,  _
                    ByVal ModifiedBy As String) As ChildrenRow
            Dim rowChildrenRow As ChildrenRow = CType(Me.NewRow,ChildrenRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, ChildrenGUID, FamilyGuid, CentreGuid, FamilyID, CRN, FirstName, Surname, DOB, Gender, IncludeOnStatement, PrintLabel, ReligionID, IndigenousStatus, Disabilities, NonEnglishBackground, ChildServiceClientID, EnrolmentLastUpdated, SchoolID, Active, Visible, FirstDay, CentreID, Notes, SiblingsInOtherCare, SchoolAge, EstimateGCCB, EstimatedCCBPercentage, NominatedCCBHours, EstimatedJETHours, HigherJetRate, ExtendedHoursReason, CCBSpecialReason, EstimateCCR, EstimateCCR50, YTDAbsences, WaitListDateApplied, WaitListDateRequired, WaitListPriority, WaitListComments, Medication, Allergies, ImmNotes, DEComments, ReligionGuid, SchoolGuid, WaitListPriorityGuid, ModifiedOn, ModifiedBy}
            rowChildrenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChildrenRow)
            Return rowChildrenRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As ChildrenRow
            Return CType(Me.Rows.Find(New Object() {ID}),ChildrenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChildrenDataTable = CType(MyBase.Clone,ChildrenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChildrenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnChildrenGUID = MyBase.Columns("ChildrenGUID")
            Me.columnFamilyGuid = MyBase.Columns("FamilyGuid")
            Me.columnCentreGuid = MyBase.Columns("CentreGuid")
            Me.columnFamilyID = MyBase.Columns("FamilyID")
            Me.columnCRN = MyBase.Columns("CRN")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnSurname = MyBase.Columns("Surname")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnGender = MyBase.Columns("Gender")
            Me.columnIncludeOnStatement = MyBase.Columns("IncludeOnStatement")
            Me.columnPrintLabel = MyBase.Columns("PrintLabel")
            Me.columnReligionID = MyBase.Columns("ReligionID")
            Me.columnIndigenousStatus = MyBase.Columns("IndigenousStatus")
            Me.columnDisabilities = MyBase.Columns("Disabilities")
            Me.columnNonEnglishBackground = MyBase.Columns("NonEnglishBackground")
            Me.columnChildServiceClientID = MyBase.Columns("ChildServiceClientID")
            Me.columnEnrolmentLastUpdated = MyBase.Columns("EnrolmentLastUpdated")
            Me.columnSchoolID = MyBase.Columns("SchoolID")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnVisible = MyBase.Columns("Visible")
            Me.columnFirstDay = MyBase.Columns("FirstDay")
            Me.columnCentreID = MyBase.Columns("CentreID")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnSiblingsInOtherCare = MyBase.Columns("SiblingsInOtherCare")
            Me.columnSchoolAge = MyBase.Columns("SchoolAge")
            Me.columnEstimateGCCB = MyBase.Columns("EstimateGCCB")
            Me.columnEstimatedCCBPercentage = MyBase.Columns("EstimatedCCBPercentage")
            Me.columnNominatedCCBHours = MyBase.Columns("NominatedCCBHours")
            Me.columnEstimatedJETHours = MyBase.Columns("EstimatedJETHours")
            Me.columnHigherJetRate = MyBase.Columns("HigherJetRate")
            Me.columnExtendedHoursReason = MyBase.Columns("ExtendedHoursReason")
            Me.columnCCBSpecialReason = MyBase.Columns("CCBSpecialReason")
            Me.columnEstimateCCR = MyBase.Columns("EstimateCCR")
            Me.columnEstimateCCR50 = MyBase.Columns("EstimateCCR50")
            Me.columnYTDAbsences = MyBase.Columns("YTDAbsences")
            Me.columnWaitListDateApplied = MyBase.Columns("WaitListDateApplied")
            Me.columnWaitListDateRequired = MyBase.Columns("WaitListDateRequired")
            Me.columnWaitListPriority = MyBase.Columns("WaitListPriority")
            Me.columnWaitListComments = MyBase.Columns("WaitListComments")
            Me.columnMedication = MyBase.Columns("Medication")
            Me.columnAllergies = MyBase.Columns("Allergies")
            Me.columnImmNotes = MyBase.Columns("ImmNotes")
            Me.columnDEComments = MyBase.Columns("DEComments")
            Me.columnReligionGuid = MyBase.Columns("ReligionGuid")
            Me.columnSchoolGuid = MyBase.Columns("SchoolGuid")
            Me.columnWaitListPriorityGuid = MyBase.Columns("WaitListPriorityGuid")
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
            Me.columnChildrenGUID = New Global.System.Data.DataColumn("ChildrenGUID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildrenGUID)
            Me.columnFamilyGuid = New Global.System.Data.DataColumn("FamilyGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyGuid)
            Me.columnCentreGuid = New Global.System.Data.DataColumn("CentreGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreGuid)
            Me.columnFamilyID = New Global.System.Data.DataColumn("FamilyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyID)
            Me.columnCRN = New Global.System.Data.DataColumn("CRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRN)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnSurname = New Global.System.Data.DataColumn("Surname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSurname)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnGender = New Global.System.Data.DataColumn("Gender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGender)
            Me.columnIncludeOnStatement = New Global.System.Data.DataColumn("IncludeOnStatement", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeOnStatement)
            Me.columnPrintLabel = New Global.System.Data.DataColumn("PrintLabel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintLabel)
            Me.columnReligionID = New Global.System.Data.DataColumn("ReligionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReligionID)
            Me.columnIndigenousStatus = New Global.System.Data.DataColumn("IndigenousStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndigenousStatus)
            Me.columnDisabilities = New Global.System.Data.DataColumn("Disabilities", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisabilities)
            Me.columnNonEnglishBackground = New Global.System.Data.DataColumn("NonEnglishBackground", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNonEnglishBackground)
            Me.columnChildServiceClientID = New Global.System.Data.DataColumn("ChildServiceClientID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildServiceClientID)
            Me.columnEnrolmentLastUpdated = New Global.System.Data.DataColumn("EnrolmentLastUpdated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentLastUpdated)
            Me.columnSchoolID = New Global.System.Data.DataColumn("SchoolID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchoolID)
            Me.columnActive = New Global.System.Data.DataColumn("Active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActive)
            Me.columnVisible = New Global.System.Data.DataColumn("Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisible)
            Me.columnFirstDay = New Global.System.Data.DataColumn("FirstDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstDay)
            Me.columnCentreID = New Global.System.Data.DataColumn("CentreID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentreID)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnSiblingsInOtherCare = New Global.System.Data.DataColumn("SiblingsInOtherCare", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiblingsInOtherCare)
            Me.columnSchoolAge = New Global.System.Data.DataColumn("SchoolAge", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchoolAge)
            Me.columnEstimateGCCB = New Global.System.Data.DataColumn("EstimateGCCB", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimateGCCB)
            Me.columnEstimatedCCBPercentage = New Global.System.Data.DataColumn("EstimatedCCBPercentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedCCBPercentage)
            Me.columnNominatedCCBHours = New Global.System.Data.DataColumn("NominatedCCBHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNominatedCCBHours)
            Me.columnEstimatedJETHours = New Global.System.Data.DataColumn("EstimatedJETHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedJETHours)
            Me.columnHigherJetRate = New Global.System.Data.DataColumn("HigherJetRate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHigherJetRate)
            Me.columnExtendedHoursReason = New Global.System.Data.DataColumn("ExtendedHoursReason", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReason)
            Me.columnCCBSpecialReason = New Global.System.Data.DataColumn("CCBSpecialReason", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSpecialReason)
            Me.columnEstimateCCR = New Global.System.Data.DataColumn("EstimateCCR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimateCCR)
            Me.columnEstimateCCR50 = New Global.System.Data.DataColumn("EstimateCCR50", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimateCCR50)
            Me.columnYTDAbsences = New Global.System.Data.DataColumn("YTDAbsences", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYTDAbsences)
            Me.columnWaitListDateApplied = New Global.System.Data.DataColumn("WaitListDateApplied", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaitListDateApplied)
            Me.columnWaitListDateRequired = New Global.System.Data.DataColumn("WaitListDateRequired", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaitListDateRequired)
            Me.columnWaitListPriority = New Global.System.Data.DataColumn("WaitListPriority", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaitListPriority)
            Me.columnWaitListComments = New Global.System.Data.DataColumn("WaitListComments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaitListComments)
            Me.columnMedication = New Global.System.Data.DataColumn("Medication", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedication)
            Me.columnAllergies = New Global.System.Data.DataColumn("Allergies", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllergies)
            Me.columnImmNotes = New Global.System.Data.DataColumn("ImmNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImmNotes)
            Me.columnDEComments = New Global.System.Data.DataColumn("DEComments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEComments)
            Me.columnReligionGuid = New Global.System.Data.DataColumn("ReligionGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReligionGuid)
            Me.columnSchoolGuid = New Global.System.Data.DataColumn("SchoolGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSchoolGuid)
            Me.columnWaitListPriorityGuid = New Global.System.Data.DataColumn("WaitListPriorityGuid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaitListPriorityGuid)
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
            Me.columnChildrenGUID.MaxLength = 36
            Me.columnFamilyGuid.MaxLength = 36
            Me.columnCentreGuid.MaxLength = 36
            Me.columnCRN.MaxLength = 20
            Me.columnFirstName.MaxLength = 50
            Me.columnSurname.MaxLength = 50
            Me.columnGender.MaxLength = 1
            Me.columnIndigenousStatus.MaxLength = 30
            Me.columnDisabilities.MaxLength = 30
            Me.columnNonEnglishBackground.MaxLength = 30
            Me.columnChildServiceClientID.MaxLength = 20
            Me.columnNotes.MaxLength = 536870910
            Me.columnWaitListComments.MaxLength = 536870910
            Me.columnMedication.MaxLength = 536870910
            Me.columnAllergies.MaxLength = 536870910
            Me.columnImmNotes.MaxLength = 536870910
            Me.columnDEComments.MaxLength = 536870910
            Me.columnReligionGuid.MaxLength = 50
            Me.columnSchoolGuid.MaxLength = 50
            Me.columnWaitListPriorityGuid.MaxLength = 50
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewChildrenRow() As ChildrenRow
            Return CType(Me.NewRow,ChildrenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChildrenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChildrenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ChildrenRowChangedEvent) Is Nothing) Then
                RaiseEvent ChildrenRowChanged(Me, New ChildrenRowChangeEvent(CType(e.Row,ChildrenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ChildrenRowChangingEvent) Is Nothing) Then
                RaiseEvent ChildrenRowChanging(Me, New ChildrenRowChangeEvent(CType(e.Row,ChildrenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ChildrenRowDeletedEvent) Is Nothing) Then
                RaiseEvent ChildrenRowDeleted(Me, New ChildrenRowChangeEvent(CType(e.Row,ChildrenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ChildrenRowDeletingEvent) Is Nothing) Then
                RaiseEvent ChildrenRowDeleting(Me, New ChildrenRowChangeEvent(CType(e.Row,ChildrenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveChildrenRow(ByVal row As ChildrenRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
