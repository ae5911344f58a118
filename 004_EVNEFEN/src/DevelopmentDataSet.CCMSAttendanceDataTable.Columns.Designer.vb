Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCMSAttendanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSAttendanceRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnCCBApprovalId As Global.System.Data.DataColumn
        
        Private columnFaCSIAEnrolmentID As Global.System.Data.DataColumn
        
        Private columnFaCSIAAttendanceID As Global.System.Data.DataColumn
        
        Private columnServiceProviderAttendanceReference As Global.System.Data.DataColumn
        
        Private columnServiceProviderAttendanceBatchNumber As Global.System.Data.DataColumn
        
        Private columnWeekEnding As Global.System.Data.DataColumn
        
        Private columnServiceExempt As Global.System.Data.DataColumn
        
        Private columnFeeForChargedStandardHours As Global.System.Data.DataColumn
        
        Private columnFeeForChargedNonStandardHours As Global.System.Data.DataColumn
        
        Private columnCertifiedStandardHourlyRate As Global.System.Data.DataColumn
        
        Private columnCertifiedNonStandardHourlyRate As Global.System.Data.DataColumn
        
        Private columnFeeForChargedAllStandardHours As Global.System.Data.DataColumn
        
        Private columnTotalFee As Global.System.Data.DataColumn
        
        Private columnChargedStandardHours As Global.System.Data.DataColumn
        
        Private columnChargedNonStandardHours As Global.System.Data.DataColumn
        
        Private columnIncreaseEntitlementReason As Global.System.Data.DataColumn
        
        Private columnIncreaseHoursReason As Global.System.Data.DataColumn
        
        Private columnNumberofAbsences As Global.System.Data.DataColumn
        
        Private columnClaimedPeriodsOf24HourCare As Global.System.Data.DataColumn
        
        Private columnChargedJFAStandardHours As Global.System.Data.DataColumn
        
        Private columnChargedJFANonStandardHours As Global.System.Data.DataColumn
        
        Private columnFeeForChargedJFAStandardHours As Global.System.Data.DataColumn
        
        Private columnFeeForChargedJFANonStandardHours As Global.System.Data.DataColumn
        
        Private columnFeeForAllChargedJFAHours As Global.System.Data.DataColumn
        
        Private columnTotalJFAFee As Global.System.Data.DataColumn
        
        Private columnCCBSchoolChild As Global.System.Data.DataColumn
        
        Private columnClaimedMultipleChildCount As Global.System.Data.DataColumn
        
        Private columnNominatedHours As Global.System.Data.DataColumn
        
        Private columnAttendanceStatus As Global.System.Data.DataColumn
        
        Private columnCCBPaymentStatus As Global.System.Data.DataColumn
        
        Private columnJFAPaymentStatus As Global.System.Data.DataColumn
        
        Private columnCentrelinkInterfaceStatus As Global.System.Data.DataColumn
        
        Private columnCCBTotalFeeReduction As Global.System.Data.DataColumn
        
        Private columnCCRTotalFeeReduction As Global.System.Data.DataColumn
        
        Private columnCCBAdjustments As Global.System.Data.DataColumn
        
        Private columnCCBPayToService As Global.System.Data.DataColumn
        
        Private columnCCRPayToService As Global.System.Data.DataColumn
        
        Private columnJFATotalEntitlement As Global.System.Data.DataColumn
        
        Private columnJFAAdjustments As Global.System.Data.DataColumn
        
        Private columnJFAPayToService As Global.System.Data.DataColumn
        
        Private columnCCBTotalHours As Global.System.Data.DataColumn
        
        Private columnJFATotalHours As Global.System.Data.DataColumn
        
        Private columnCCBType As Global.System.Data.DataColumn
        
        Private columnCCBMethod As Global.System.Data.DataColumn
        
        Private columnCCBPercentage As Global.System.Data.DataColumn
        
        Private columnCCBStandardHoursFeeReduction As Global.System.Data.DataColumn
        
        Private columnCCBNonStandardHoursFeeReduction As Global.System.Data.DataColumn
        
        Private columnCCBStandardHours As Global.System.Data.DataColumn
        
        Private columnCCBNonStandardHours As Global.System.Data.DataColumn
        
        Private columnCCBCalculationDetails As Global.System.Data.DataColumn
        
        Private columnCCBIneligible As Global.System.Data.DataColumn
        
        Private columnCCBIneligibleReason As Global.System.Data.DataColumn
        
        Private columnCCBLDCPartTimeRate As Global.System.Data.DataColumn
        
        Private columnCCBNumberofAbsencesPaid As Global.System.Data.DataColumn
        
        Private columnCCBPeriodof24HourCarePaid As Global.System.Data.DataColumn
        
        Private columnCCBMultipleChildCount As Global.System.Data.DataColumn
        
        Private columnJFAStandardHoursEntitlement As Global.System.Data.DataColumn
        
        Private columnJFANonStandardHoursEntitlement As Global.System.Data.DataColumn
        
        Private columnJFAStandardHours As Global.System.Data.DataColumn
        
        Private columnJFANonStandardHours As Global.System.Data.DataColumn
        
        Private columnJFACalculationDetails As Global.System.Data.DataColumn
        
        Private columnJFAIneligible As Global.System.Data.DataColumn
        
        Private columnJFAIneligibleReason As Global.System.Data.DataColumn
        
        Private columnYTDAbsences As Global.System.Data.DataColumn
        
        Private columnCentrelinkProcessedDate As Global.System.Data.DataColumn
        
        Private columnCCBRecovery As Global.System.Data.DataColumn
        
        Private columnDateUploaded As Global.System.Data.DataColumn
        
        Private columnRecoveryPlanDate As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSAttendanceRowChanging As CCMSAttendanceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSAttendanceRowChanged As CCMSAttendanceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSAttendanceRowDeleting As CCMSAttendanceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSAttendanceRowDeleted As CCMSAttendanceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBIneligibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBIneligible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBIneligibleReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBIneligibleReason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBLDCPartTimeRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBLDCPartTimeRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBNumberofAbsencesPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBNumberofAbsencesPaid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBPeriodof24HourCarePaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBPeriodof24HourCarePaid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBMultipleChildCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBMultipleChildCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JFAStandardHoursEntitlementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJFAStandardHoursEntitlement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JFANonStandardHoursEntitlementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJFANonStandardHoursEntitlement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JFAStandardHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJFAStandardHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JFANonStandardHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJFANonStandardHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JFACalculationDetailsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJFACalculationDetails
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JFAIneligibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJFAIneligible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JFAIneligibleReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJFAIneligibleReason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YTDAbsencesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYTDAbsences
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CentrelinkProcessedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentrelinkProcessedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBRecoveryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBRecovery
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateUploadedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateUploaded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RecoveryPlanDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecoveryPlanDate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CCMSAttendanceRow
            Get
                Return CType(Me.Rows(index),CCMSAttendanceRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCCMSAttendanceRow(ByVal row As CCMSAttendanceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCCMSAttendanceRow(ByVal ChgDate As Date, ByVal ChgUser As Short, ByVal CCBApprovalId As String, ByVal FaCSIAEnrolmentID As String, ByVal FaCSIAAttendanceID As String, ByVal ServiceProviderAttendanceReference As String, ByVal ServiceProviderAttendanceBatchNumber As String, ByVal WeekEnding As Date, ByVal ServiceExempt As String, ByVal FeeForChargedStandardHours As Decimal, ByVal FeeForChargedNonStandardHours As Decimal, ByVal CertifiedStandardHourlyRate As Decimal, ByVal CertifiedNonStandardHourlyRate As Decimal, ByVal FeeForChargedAllStandardHours As Decimal, ByVal TotalFee As Decimal, ByVal ChargedStandardHours As String, ByVal ChargedNonStandardHours As String, ByVal IncreaseEntitlementReason As String, ByVal IncreaseHoursReason As String, ByVal NumberofAbsences As Short, ByVal ClaimedPeriodsOf24HourCare As Short, ByVal ChargedJFAStandardHours As String, ByVal ChargedJFANonStandardHours As String, ByVal FeeForChargedJFAStandardHours As Decimal, ByVal FeeForChargedJFANonStandardHours As Decimal, ByVal FeeForAllChargedJFAHours As Decimal, ByVal TotalJFAFee As Decimal, ByVal CCBSchoolChild As String, ByVal ClaimedMultipleChildCount As Short, ByVal NominatedHours As String, ByVal AttendanceStatus As String, ByVal CCBPaymentStatus As String, ByVal JFAPaymentStatus As String, ByVal CentrelinkInterfaceStatus As String, ByVal CCBTotalFeeReduction As Decimal, ByVal CCRTotalFeeReduction As Decimal, ByVal CCBAdjustments As Decimal, ByVal CCBPayToService As Decimal, ByVal CCRPayToService As Decimal, ByVal JFATotalEntitlement As Decimal, ByVal JFAAdjustments As Decimal, ByVal JFAPayToService As Decimal, ByVal CCBTotalHours As String, ByVal JFATotalHours As String, ByVal CCBType As String, ByVal CCBMethod As String, ByVal CCBPercentage As Decimal, ByVal CCBStandardHoursFeeReduction As Decimal, ByVal CCBNonStandardHoursFeeReduction As Decimal, ByVal CCBStandardHours As String, ByVal CCBNonStandardHours As String, ByVal CCBCalculationDetails As String, ByVal CCBIneligible As String, ByVal CCBIneligibleReason As String, ByVal CCBLDCPartTimeRate As Decimal, ByVal CCBNumberofAbsencesPaid As Short, ByVal CCBPeriodof24HourCarePaid As Short, ByVal CCBMultipleChildCount As Short, ByVal JFAStandardHoursEntitlement As Decimal, ByVal JFANonStandardHoursEntitlement As Decimal, ByVal JFAStandardHours As String, ByVal JFANonStandardHours As String, ByVal JFACalculationDetails As String, ByVal JFAIneligible As String, ByVal JFAIneligibleReason As String, ByVal YTDAbsences As Short, ByVal CentrelinkProcessedDate As Date, ByVal CCBRecovery As String, ByVal DateUploaded As Date, ByVal RecoveryPlanDate As Date, ByVal ModifiedOn As Date, ByVal ModifiedBy As String) As CCMSAttendanceRow
            Dim rowCCMSAttendanceRow As CCMSAttendanceRow = CType(Me.NewRow,CCMSAttendanceRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, CCBApprovalId, FaCSIAEnrolmentID, FaCSIAAttendanceID, ServiceProviderAttendanceReference, ServiceProviderAttendanceBatchNumber, WeekEnding, ServiceExempt, FeeForChargedStandardHours, FeeForChargedNonStandardHours, CertifiedStandardHourlyRate, CertifiedNonStandardHourlyRate, FeeForChargedAllStandardHours, TotalFee, ChargedStandardHours, ChargedNonStandardHours, IncreaseEntitlementReason, IncreaseHoursReason, NumberofAbsences, ClaimedPeriodsOf24HourCare, ChargedJFAStandardHours, ChargedJFANonStandardHours, FeeForChargedJFAStandardHours, FeeForChargedJFANonStandardHours, FeeForAllChargedJFAHours, TotalJFAFee, CCBSchoolChild, ClaimedMultipleChildCount, NominatedHours, AttendanceStatus, CCBPaymentStatus, JFAPaymentStatus, CentrelinkInterfaceStatus, CCBTotalFeeReduction, CCRTotalFeeReduction, CCBAdjustments, CCBPayToService, CCRPayToService, JFATotalEntitlement, JFAAdjustments, JFAPayToService, CCBTotalHours, JFATotalHours, CCBType, CCBMethod, CCBPercentage, CCBStandardHoursFeeReduction, CCBNonStandardHoursFeeReduction, CCBStandardHours, CCBNonStandardHours, CCBCalculationDetails, CCBIneligible, CCBIneligibleReason, CCBLDCPartTimeRate, CCBNumberofAbsencesPaid, CCBPeriodof24HourCarePaid, CCBMultipleChildCount, JFAStandardHoursEntitlement, JFANonStandardHoursEntitlement, JFAStandardHours, JFANonStandardHours, JFACalculationDetails, JFAIneligible, JFAIneligibleReason, YTDAbsences, CentrelinkProcessedDate, CCBRecovery, DateUploaded, RecoveryPlanDate, ModifiedOn, ModifiedBy}
            rowCCMSAttendanceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCMSAttendanceRow)
            Return rowCCMSAttendanceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CCMSAttendanceRow
            Return CType(Me.Rows.Find(New Object() {ID}),CCMSAttendanceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CCMSAttendanceDataTable = CType(MyBase.Clone,CCMSAttendanceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CCMSAttendanceDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnCCBApprovalId = MyBase.Columns("CCBApprovalId")
            Me.columnFaCSIAEnrolmentID = MyBase.Columns("FaCSIAEnrolmentID")
            Me.columnFaCSIAAttendanceID = MyBase.Columns("FaCSIAAttendanceID")
            Me.columnServiceProviderAttendanceReference = MyBase.Columns("ServiceProviderAttendanceReference")
            Me.columnServiceProviderAttendanceBatchNumber = MyBase.Columns("ServiceProviderAttendanceBatchNumber")
            Me.columnWeekEnding = MyBase.Columns("WeekEnding")
            Me.columnServiceExempt = MyBase.Columns("ServiceExempt")
            Me.columnFeeForChargedStandardHours = MyBase.Columns("FeeForChargedStandardHours")
            Me.columnFeeForChargedNonStandardHours = MyBase.Columns("FeeForChargedNonStandardHours")
            Me.columnCertifiedStandardHourlyRate = MyBase.Columns("CertifiedStandardHourlyRate")
            Me.columnCertifiedNonStandardHourlyRate = MyBase.Columns("CertifiedNonStandardHourlyRate")
            Me.columnFeeForChargedAllStandardHours = MyBase.Columns("FeeForChargedAllStandardHours")
            Me.columnTotalFee = MyBase.Columns("TotalFee")
            Me.columnChargedStandardHours = MyBase.Columns("ChargedStandardHours")
            Me.columnChargedNonStandardHours = MyBase.Columns("ChargedNonStandardHours")
            Me.columnIncreaseEntitlementReason = MyBase.Columns("IncreaseEntitlementReason")
            Me.columnIncreaseHoursReason = MyBase.Columns("IncreaseHoursReason")
            Me.columnNumberofAbsences = MyBase.Columns("NumberofAbsences")
            Me.columnClaimedPeriodsOf24HourCare = MyBase.Columns("ClaimedPeriodsOf24HourCare")
            Me.columnChargedJFAStandardHours = MyBase.Columns("ChargedJFAStandardHours")
            Me.columnChargedJFANonStandardHours = MyBase.Columns("ChargedJFANonStandardHours")
            Me.columnFeeForChargedJFAStandardHours = MyBase.Columns("FeeForChargedJFAStandardHours")
            Me.columnFeeForChargedJFANonStandardHours = MyBase.Columns("FeeForChargedJFANonStandardHours")
            Me.columnFeeForAllChargedJFAHours = MyBase.Columns("FeeForAllChargedJFAHours")
            Me.columnTotalJFAFee = MyBase.Columns("TotalJFAFee")
            Me.columnCCBSchoolChild = MyBase.Columns("CCBSchoolChild")
            Me.columnClaimedMultipleChildCount = MyBase.Columns("ClaimedMultipleChildCount")
            Me.columnNominatedHours = MyBase.Columns("NominatedHours")
            Me.columnAttendanceStatus = MyBase.Columns("AttendanceStatus")
            Me.columnCCBPaymentStatus = MyBase.Columns("CCBPaymentStatus")
            Me.columnJFAPaymentStatus = MyBase.Columns("JFAPaymentStatus")
            Me.columnCentrelinkInterfaceStatus = MyBase.Columns("CentrelinkInterfaceStatus")
            Me.columnCCBTotalFeeReduction = MyBase.Columns("CCBTotalFeeReduction")
            Me.columnCCRTotalFeeReduction = MyBase.Columns("CCRTotalFeeReduction")
            Me.columnCCBAdjustments = MyBase.Columns("CCBAdjustments")
            Me.columnCCBPayToService = MyBase.Columns("CCBPayToService")
            Me.columnCCRPayToService = MyBase.Columns("CCRPayToService")
            Me.columnJFATotalEntitlement = MyBase.Columns("JFATotalEntitlement")
            Me.columnJFAAdjustments = MyBase.Columns("JFAAdjustments")
            Me.columnJFAPayToService = MyBase.Columns("JFAPayToService")
            Me.columnCCBTotalHours = MyBase.Columns("CCBTotalHours")
            Me.columnJFATotalHours = MyBase.Columns("JFATotalHours")
            Me.columnCCBType = MyBase.Columns("CCBType")
            Me.columnCCBMethod = MyBase.Columns("CCBMethod")
            Me.columnCCBPercentage = MyBase.Columns("CCBPercentage")
            Me.columnCCBStandardHoursFeeReduction = MyBase.Columns("CCBStandardHoursFeeReduction")
            Me.columnCCBNonStandardHoursFeeReduction = MyBase.Columns("CCBNonStandardHoursFeeReduction")
            Me.columnCCBStandardHours = MyBase.Columns("CCBStandardHours")
            Me.columnCCBNonStandardHours = MyBase.Columns("CCBNonStandardHours")
            Me.columnCCBCalculationDetails = MyBase.Columns("CCBCalculationDetails")
            Me.columnCCBIneligible = MyBase.Columns("CCBIneligible")
            Me.columnCCBIneligibleReason = MyBase.Columns("CCBIneligibleReason")
            Me.columnCCBLDCPartTimeRate = MyBase.Columns("CCBLDCPartTimeRate")
            Me.columnCCBNumberofAbsencesPaid = MyBase.Columns("CCBNumberofAbsencesPaid")
            Me.columnCCBPeriodof24HourCarePaid = MyBase.Columns("CCBPeriodof24HourCarePaid")
            Me.columnCCBMultipleChildCount = MyBase.Columns("CCBMultipleChildCount")
            Me.columnJFAStandardHoursEntitlement = MyBase.Columns("JFAStandardHoursEntitlement")
            Me.columnJFANonStandardHoursEntitlement = MyBase.Columns("JFANonStandardHoursEntitlement")
            Me.columnJFAStandardHours = MyBase.Columns("JFAStandardHours")
            Me.columnJFANonStandardHours = MyBase.Columns("JFANonStandardHours")
            Me.columnJFACalculationDetails = MyBase.Columns("JFACalculationDetails")
            Me.columnJFAIneligible = MyBase.Columns("JFAIneligible")
            Me.columnJFAIneligibleReason = MyBase.Columns("JFAIneligibleReason")
            Me.columnYTDAbsences = MyBase.Columns("YTDAbsences")
            Me.columnCentrelinkProcessedDate = MyBase.Columns("CentrelinkProcessedDate")
            Me.columnCCBRecovery = MyBase.Columns("CCBRecovery")
            Me.columnDateUploaded = MyBase.Columns("DateUploaded")
            Me.columnRecoveryPlanDate = MyBase.Columns("RecoveryPlanDate")
            Me.columnModifiedOn = MyBase.Columns("ModifiedOn")
            Me.columnModifiedBy = MyBase.Columns("ModifiedBy")
        End Sub
        
    End Class
    
End Class
