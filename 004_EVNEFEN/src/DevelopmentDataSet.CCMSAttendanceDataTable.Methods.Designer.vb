Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCMSAttendanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSAttendanceRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnCCBApprovalId = New Global.System.Data.DataColumn("CCBApprovalId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalId)
            Me.columnFaCSIAEnrolmentID = New Global.System.Data.DataColumn("FaCSIAEnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaCSIAEnrolmentID)
            Me.columnFaCSIAAttendanceID = New Global.System.Data.DataColumn("FaCSIAAttendanceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaCSIAAttendanceID)
            Me.columnServiceProviderAttendanceReference = New Global.System.Data.DataColumn("ServiceProviderAttendanceReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceProviderAttendanceReference)
            Me.columnServiceProviderAttendanceBatchNumber = New Global.System.Data.DataColumn("ServiceProviderAttendanceBatchNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceProviderAttendanceBatchNumber)
            Me.columnWeekEnding = New Global.System.Data.DataColumn("WeekEnding", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekEnding)
            Me.columnServiceExempt = New Global.System.Data.DataColumn("ServiceExempt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceExempt)
            Me.columnFeeForChargedStandardHours = New Global.System.Data.DataColumn("FeeForChargedStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForChargedStandardHours)
            Me.columnFeeForChargedNonStandardHours = New Global.System.Data.DataColumn("FeeForChargedNonStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForChargedNonStandardHours)
            Me.columnCertifiedStandardHourlyRate = New Global.System.Data.DataColumn("CertifiedStandardHourlyRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCertifiedStandardHourlyRate)
            Me.columnCertifiedNonStandardHourlyRate = New Global.System.Data.DataColumn("CertifiedNonStandardHourlyRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCertifiedNonStandardHourlyRate)
            Me.columnFeeForChargedAllStandardHours = New Global.System.Data.DataColumn("FeeForChargedAllStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForChargedAllStandardHours)
            Me.columnTotalFee = New Global.System.Data.DataColumn("TotalFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalFee)
            Me.columnChargedStandardHours = New Global.System.Data.DataColumn("ChargedStandardHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargedStandardHours)
            Me.columnChargedNonStandardHours = New Global.System.Data.DataColumn("ChargedNonStandardHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargedNonStandardHours)
            Me.columnIncreaseEntitlementReason = New Global.System.Data.DataColumn("IncreaseEntitlementReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncreaseEntitlementReason)
            Me.columnIncreaseHoursReason = New Global.System.Data.DataColumn("IncreaseHoursReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncreaseHoursReason)
            Me.columnNumberofAbsences = New Global.System.Data.DataColumn("NumberofAbsences", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberofAbsences)
            Me.columnClaimedPeriodsOf24HourCare = New Global.System.Data.DataColumn("ClaimedPeriodsOf24HourCare", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClaimedPeriodsOf24HourCare)
            Me.columnChargedJFAStandardHours = New Global.System.Data.DataColumn("ChargedJFAStandardHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargedJFAStandardHours)
            Me.columnChargedJFANonStandardHours = New Global.System.Data.DataColumn("ChargedJFANonStandardHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargedJFANonStandardHours)
            Me.columnFeeForChargedJFAStandardHours = New Global.System.Data.DataColumn("FeeForChargedJFAStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForChargedJFAStandardHours)
            Me.columnFeeForChargedJFANonStandardHours = New Global.System.Data.DataColumn("FeeForChargedJFANonStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForChargedJFANonStandardHours)
            Me.columnFeeForAllChargedJFAHours = New Global.System.Data.DataColumn("FeeForAllChargedJFAHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForAllChargedJFAHours)
            Me.columnTotalJFAFee = New Global.System.Data.DataColumn("TotalJFAFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalJFAFee)
            Me.columnCCBSchoolChild = New Global.System.Data.DataColumn("CCBSchoolChild", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBSchoolChild)
            Me.columnClaimedMultipleChildCount = New Global.System.Data.DataColumn("ClaimedMultipleChildCount", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClaimedMultipleChildCount)
            Me.columnNominatedHours = New Global.System.Data.DataColumn("NominatedHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNominatedHours)
            Me.columnAttendanceStatus = New Global.System.Data.DataColumn("AttendanceStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceStatus)
            Me.columnCCBPaymentStatus = New Global.System.Data.DataColumn("CCBPaymentStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPaymentStatus)
            Me.columnJFAPaymentStatus = New Global.System.Data.DataColumn("JFAPaymentStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFAPaymentStatus)
            Me.columnCentrelinkInterfaceStatus = New Global.System.Data.DataColumn("CentrelinkInterfaceStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentrelinkInterfaceStatus)
            Me.columnCCBTotalFeeReduction = New Global.System.Data.DataColumn("CCBTotalFeeReduction", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBTotalFeeReduction)
            Me.columnCCRTotalFeeReduction = New Global.System.Data.DataColumn("CCRTotalFeeReduction", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCRTotalFeeReduction)
            Me.columnCCBAdjustments = New Global.System.Data.DataColumn("CCBAdjustments", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBAdjustments)
            Me.columnCCBPayToService = New Global.System.Data.DataColumn("CCBPayToService", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPayToService)
            Me.columnCCRPayToService = New Global.System.Data.DataColumn("CCRPayToService", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCRPayToService)
            Me.columnJFATotalEntitlement = New Global.System.Data.DataColumn("JFATotalEntitlement", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFATotalEntitlement)
            Me.columnJFAAdjustments = New Global.System.Data.DataColumn("JFAAdjustments", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFAAdjustments)
            Me.columnJFAPayToService = New Global.System.Data.DataColumn("JFAPayToService", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFAPayToService)
            Me.columnCCBTotalHours = New Global.System.Data.DataColumn("CCBTotalHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBTotalHours)
            Me.columnJFATotalHours = New Global.System.Data.DataColumn("JFATotalHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFATotalHours)
            Me.columnCCBType = New Global.System.Data.DataColumn("CCBType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBType)
            Me.columnCCBMethod = New Global.System.Data.DataColumn("CCBMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBMethod)
            Me.columnCCBPercentage = New Global.System.Data.DataColumn("CCBPercentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPercentage)
            Me.columnCCBStandardHoursFeeReduction = New Global.System.Data.DataColumn("CCBStandardHoursFeeReduction", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBStandardHoursFeeReduction)
            Me.columnCCBNonStandardHoursFeeReduction = New Global.System.Data.DataColumn("CCBNonStandardHoursFeeReduction", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBNonStandardHoursFeeReduction)
            Me.columnCCBStandardHours = New Global.System.Data.DataColumn("CCBStandardHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBStandardHours)
            Me.columnCCBNonStandardHours = New Global.System.Data.DataColumn("CCBNonStandardHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBNonStandardHours)
            Me.columnCCBCalculationDetails = New Global.System.Data.DataColumn("CCBCalculationDetails", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBCalculationDetails)
            Me.columnCCBIneligible = New Global.System.Data.DataColumn("CCBIneligible", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBIneligible)
            Me.columnCCBIneligibleReason = New Global.System.Data.DataColumn("CCBIneligibleReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBIneligibleReason)
            Me.columnCCBLDCPartTimeRate = New Global.System.Data.DataColumn("CCBLDCPartTimeRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBLDCPartTimeRate)
            Me.columnCCBNumberofAbsencesPaid = New Global.System.Data.DataColumn("CCBNumberofAbsencesPaid", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBNumberofAbsencesPaid)
            Me.columnCCBPeriodof24HourCarePaid = New Global.System.Data.DataColumn("CCBPeriodof24HourCarePaid", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPeriodof24HourCarePaid)
            Me.columnCCBMultipleChildCount = New Global.System.Data.DataColumn("CCBMultipleChildCount", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBMultipleChildCount)
            Me.columnJFAStandardHoursEntitlement = New Global.System.Data.DataColumn("JFAStandardHoursEntitlement", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFAStandardHoursEntitlement)
            Me.columnJFANonStandardHoursEntitlement = New Global.System.Data.DataColumn("JFANonStandardHoursEntitlement", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFANonStandardHoursEntitlement)
            Me.columnJFAStandardHours = New Global.System.Data.DataColumn("JFAStandardHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFAStandardHours)
            Me.columnJFANonStandardHours = New Global.System.Data.DataColumn("JFANonStandardHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFANonStandardHours)
            Me.columnJFACalculationDetails = New Global.System.Data.DataColumn("JFACalculationDetails", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFACalculationDetails)
            Me.columnJFAIneligible = New Global.System.Data.DataColumn("JFAIneligible", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFAIneligible)
            Me.columnJFAIneligibleReason = New Global.System.Data.DataColumn("JFAIneligibleReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFAIneligibleReason)
            Me.columnYTDAbsences = New Global.System.Data.DataColumn("YTDAbsences", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYTDAbsences)
            Me.columnCentrelinkProcessedDate = New Global.System.Data.DataColumn("CentrelinkProcessedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentrelinkProcessedDate)
            Me.columnCCBRecovery = New Global.System.Data.DataColumn("CCBRecovery", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBRecovery)
            Me.columnDateUploaded = New Global.System.Data.DataColumn("DateUploaded", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateUploaded)
            Me.columnRecoveryPlanDate = New Global.System.Data.DataColumn("RecoveryPlanDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecoveryPlanDate)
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
            Me.columnCCBApprovalId.MaxLength = 15
            Me.columnFaCSIAEnrolmentID.MaxLength = 15
            Me.columnFaCSIAAttendanceID.MaxLength = 15
            Me.columnServiceProviderAttendanceReference.MaxLength = 50
            Me.columnServiceProviderAttendanceBatchNumber.MaxLength = 30
            Me.columnServiceExempt.MaxLength = 30
            Me.columnChargedStandardHours.MaxLength = 6
            Me.columnChargedNonStandardHours.MaxLength = 6
            Me.columnIncreaseEntitlementReason.MaxLength = 30
            Me.columnIncreaseHoursReason.MaxLength = 30
            Me.columnChargedJFAStandardHours.MaxLength = 6
            Me.columnChargedJFANonStandardHours.MaxLength = 6
            Me.columnCCBSchoolChild.MaxLength = 1
            Me.columnNominatedHours.MaxLength = 6
            Me.columnAttendanceStatus.MaxLength = 30
            Me.columnCCBPaymentStatus.MaxLength = 30
            Me.columnJFAPaymentStatus.MaxLength = 30
            Me.columnCentrelinkInterfaceStatus.MaxLength = 30
            Me.columnCCBTotalHours.MaxLength = 6
            Me.columnJFATotalHours.MaxLength = 6
            Me.columnCCBType.MaxLength = 30
            Me.columnCCBMethod.MaxLength = 30
            Me.columnCCBStandardHours.MaxLength = 6
            Me.columnCCBNonStandardHours.MaxLength = 6
            Me.columnCCBCalculationDetails.MaxLength = 200
            Me.columnCCBIneligible.MaxLength = 1
            Me.columnCCBIneligibleReason.MaxLength = 200
            Me.columnJFAStandardHours.MaxLength = 6
            Me.columnJFANonStandardHours.MaxLength = 6
            Me.columnJFACalculationDetails.MaxLength = 200
            Me.columnJFAIneligible.MaxLength = 1
            Me.columnJFAIneligibleReason.MaxLength = 200
            Me.columnCCBRecovery.MaxLength = 30
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCCMSAttendanceRow() As CCMSAttendanceRow
            Return CType(Me.NewRow,CCMSAttendanceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCMSAttendanceRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCMSAttendanceRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CCMSAttendanceRowChangedEvent) Is Nothing) Then
                RaiseEvent CCMSAttendanceRowChanged(Me, New CCMSAttendanceRowChangeEvent(CType(e.Row,CCMSAttendanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CCMSAttendanceRowChangingEvent) Is Nothing) Then
                RaiseEvent CCMSAttendanceRowChanging(Me, New CCMSAttendanceRowChangeEvent(CType(e.Row,CCMSAttendanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CCMSAttendanceRowDeletedEvent) Is Nothing) Then
                RaiseEvent CCMSAttendanceRowDeleted(Me, New CCMSAttendanceRowChangeEvent(CType(e.Row,CCMSAttendanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CCMSAttendanceRowDeletingEvent) Is Nothing) Then
                RaiseEvent CCMSAttendanceRowDeleting(Me, New CCMSAttendanceRowChangeEvent(CType(e.Row,CCMSAttendanceRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCCMSAttendanceRow(ByVal row As CCMSAttendanceRow)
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
            attribute2.FixedValue = "CCMSAttendanceDataTable"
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
    Partial Public Class CCMSEnrolmentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSEnrolmentsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnChgDate As Global.System.Data.DataColumn
        
        Private columnChgUser As Global.System.Data.DataColumn
        
        Private columnTransactionId As Global.System.Data.DataColumn
        
        Private columnReturnCode As Global.System.Data.DataColumn
        
        Private columnReturnError As Global.System.Data.DataColumn
        
        Private columnReturnMessage As Global.System.Data.DataColumn
        
        Private columnCCBApprovalID As Global.System.Data.DataColumn
        
        Private columnFaCSIAEnrolmentID As Global.System.Data.DataColumn
        
        Private columnServiceProviderEnrolmentReference As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        Private columnFormalisedDate As Global.System.Data.DataColumn
        
        Private columnDeemedExitDate As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnChildCRN As Global.System.Data.DataColumn
        
        Private columnChildFirstName As Global.System.Data.DataColumn
        
        Private columnChildMiddleName As Global.System.Data.DataColumn
        
        Private columnChildLastName As Global.System.Data.DataColumn
        
        Private columnChildDateOfBirth As Global.System.Data.DataColumn
        
        Private columnChildGender As Global.System.Data.DataColumn
        
        Private columnParentGuardianCRN As Global.System.Data.DataColumn
        
        Private columnParentGuardianFirstName As Global.System.Data.DataColumn
        
        Private columnParentGuardianMiddleName As Global.System.Data.DataColumn
        
        Private columnParentGuardianLastName As Global.System.Data.DataColumn
        
        Private columnParentGuardianDateOfBirth As Global.System.Data.DataColumn
        
        Private columnParentGuardianGender As Global.System.Data.DataColumn
        
        Private columnCCBEligibleHours As Global.System.Data.DataColumn
        
        Private columnCCBMethod As Global.System.Data.DataColumn
        
        Private columnCCRMethod As Global.System.Data.DataColumn
        
        Private columnCCBType As Global.System.Data.DataColumn
        
        Private columnCCBPercentage As Global.System.Data.DataColumn
        
        Private columnCCBParentChildStatus As Global.System.Data.DataColumn
        
        Private columnCCBParentChildStartDate As Global.System.Data.DataColumn
        
        Private columnCCBDetailsUpdated As Global.System.Data.DataColumn
        
        Private columnYTDAbsences As Global.System.Data.DataColumn
        
        Private columnRequestEnrolmentAdvance As Global.System.Data.DataColumn
        
        Private columnServiceType As Global.System.Data.DataColumn
        
        Private columnEnrolmentAdvanceAmount As Global.System.Data.DataColumn
        
        Private columnEnrolmentAdvanceStatus As Global.System.Data.DataColumn
        
        Private columnIndigenousStatus As Global.System.Data.DataColumn
        
        Private columnChildServiceClientID As Global.System.Data.DataColumn
        
        Private columnParentGuardianServiceClientID As Global.System.Data.DataColumn
        
        Private columnAuthorisedPersonFirstName As Global.System.Data.DataColumn
        
        Private columnAuthorisedPersonLastName As Global.System.Data.DataColumn
        
        Private columnAuthorisedPersonId As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnFamilyID As Global.System.Data.DataColumn
        
        Private columnDisabledByUser As Global.System.Data.DataColumn
        
        Private columnDisability As Global.System.Data.DataColumn
        
        Private columnDisablityEffectiveDate As Global.System.Data.DataColumn
        
        Private columnSpecialNeeds As Global.System.Data.DataColumn
        
        Private columnSpecialNeedsEffectiveDate As Global.System.Data.DataColumn
        
        Private columnJetDetailsExist As Global.System.Data.DataColumn
        
        Private columnJFAEligibilityDetailsRequest As Global.System.Data.DataColumn
        
        Private columnNannyEligibilityId As Global.System.Data.DataColumn
        
        Private columnNannyApplicationReferenceNumber As Global.System.Data.DataColumn
        
        Private columnNannyEligibilityStatus As Global.System.Data.DataColumn
        
        Private columnNannyEligibilityEffectiveDate As Global.System.Data.DataColumn
        
        Private columnNannyHouseholdIncome As Global.System.Data.DataColumn
        
        Private columnNannyApprovedHours As Global.System.Data.DataColumn
        
        Private columnNannyCurrentSubsidyPercentage As Global.System.Data.DataColumn
        
        Private columnNannyEligibilityUpdated As Global.System.Data.DataColumn
        
        Private columnModifiedOn As Global.System.Data.DataColumn
        
        Private columnModifiedBy As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CCMSEnrolments"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSEnrolmentsRowChanging As CCMSEnrolmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSEnrolmentsRowChanged As CCMSEnrolmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSEnrolmentsRowDeleting As CCMSEnrolmentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CCMSEnrolmentsRowDeleted As CCMSEnrolmentsRowChangeEventHandler
        
    End Class
    
End Class
