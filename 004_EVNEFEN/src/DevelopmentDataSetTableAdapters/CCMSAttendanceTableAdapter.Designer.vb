Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class CCMSAttendanceTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.MySql.Data.MySqlClient.MySqlConnection
        
        Private _commandCollection() As Global.MySql.Data.MySqlClient.MySqlCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.MySql.Data.MySqlClient.MySqlConnection
            Me._connection.ConnectionString = My.MySettings.Default.DevelopmentConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.MySql.Data.MySqlClient.MySqlCommand(0) {}
            Me._commandCollection(0) = New Global.MySql.Data.MySqlClient.MySqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ID, ChgDate, ChgUser, CCBApprovalId, FaCSIAEnrolmentID, FaCSIAAttendanceI"& _ 
                "D, ServiceProviderAttendanceReference, ServiceProviderAttendanceBatchNumber, We"& _ 
                "ekEnding, ServiceExempt, FeeForChargedStandardHours, FeeForChargedNonStandardHo"& _ 
                "urs, CertifiedStandardHourlyRate, CertifiedNonStandardHourlyRate, FeeForChargedA"& _ 
                "llStandardHours, TotalFee, ChargedStandardHours, ChargedNonStandardHours, Increa"& _ 
                "seEntitlementReason, IncreaseHoursReason, NumberofAbsences, ClaimedPeriodsOf24Ho"& _ 
                "urCare, ChargedJFAStandardHours, ChargedJFANonStandardHours, FeeForChargedJFASta"& _ 
                "ndardHours, FeeForChargedJFANonStandardHours, FeeForAllChargedJFAHours, TotalJFA"& _ 
                "Fee, CCBSchoolChild, ClaimedMultipleChildCount, NominatedHours, AttendanceStatus"& _ 
                ", CCBPaymentStatus, JFAPaymentStatus, CentrelinkInterfaceStatus, CCBTotalFeeRedu"& _ 
                "ction, CCRTotalFeeReduction, CCBAdjustments, CCBPayToService, CCRPayToService, J"& _ 
                "FATotalEntitlement, JFAAdjustments, JFAPayToService, CCBTotalHours, JFATotalHour"& _ 
                "s, CCBType, CCBMethod, CCBPercentage, CCBStandardHoursFeeReduction, CCBNonStanda"& _ 
                "rdHoursFeeReduction, CCBStandardHours, CCBNonStandardHours, CCBCalculationDetail"& _ 
                "s, CCBIneligible, CCBIneligibleReason, CCBLDCPartTimeRate, CCBNumberofAbsencesPa"& _ 
                "id, CCBPeriodof24HourCarePaid, CCBMultipleChildCount, JFAStandardHoursEntitlemen"& _ 
                "t, JFANonStandardHoursEntitlement, JFAStandardHours, JFANonStandardHours, JFACal"& _ 
                "culationDetails, JFAIneligible, JFAIneligibleReason, YTDAbsences, CentrelinkProce"& _ 
                "ssedDate, CCBRecovery, DateUploaded, RecoveryPlanDate, ModifiedOn, ModifiedBy FR"& _ 
                "OM CCMSAttendance"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DevelopmentDataSet.CCMSAttendanceDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DevelopmentDataSet.CCMSAttendanceDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DevelopmentDataSet.CCMSAttendanceDataTable = New DevelopmentDataSet.CCMSAttendanceDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DevelopmentDataSet.CCMSAttendanceDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DevelopmentDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "CCMSAttendance")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
