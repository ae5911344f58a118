Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCMSAttendanceRow
        Inherits Global.System.Data.DataRow
        
        Private tableCCMSAttendance As CCMSAttendanceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChargedStandardHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.ChargedStandardHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargedStandardHours' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.ChargedStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChargedNonStandardHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.ChargedNonStandardHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargedNonStandardHours' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.ChargedNonStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IncreaseEntitlementReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.IncreaseEntitlementReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncreaseEntitlementReason' in table 'CCMSAttendance' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.IncreaseEntitlementReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IncreaseHoursReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.IncreaseHoursReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncreaseHoursReason' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.IncreaseHoursReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberofAbsences() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.NumberofAbsencesColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumberofAbsences' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.NumberofAbsencesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClaimedPeriodsOf24HourCare() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.ClaimedPeriodsOf24HourCareColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClaimedPeriodsOf24HourCare' in table 'CCMSAttendance' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.ClaimedPeriodsOf24HourCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChargedJFAStandardHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.ChargedJFAStandardHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargedJFAStandardHours' in table 'CCMSAttendance' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.ChargedJFAStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChargedJFANonStandardHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.ChargedJFANonStandardHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargedJFANonStandardHours' in table 'CCMSAttendance' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.ChargedJFANonStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FeeForChargedJFAStandardHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.FeeForChargedJFAStandardHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeeForChargedJFAStandardHours' in table 'CCMSAttendance' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.FeeForChargedJFAStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FeeForChargedJFANonStandardHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.FeeForChargedJFANonStandardHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeeForChargedJFANonStandardHours' in table 'CCMSAttendance' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.FeeForChargedJFANonStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FeeForAllChargedJFAHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.FeeForAllChargedJFAHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeeForAllChargedJFAHours' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.FeeForAllChargedJFAHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalJFAFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.TotalJFAFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalJFAFee' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.TotalJFAFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSchoolChild() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBSchoolChildColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSchoolChild' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBSchoolChildColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClaimedMultipleChildCount() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.ClaimedMultipleChildCountColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClaimedMultipleChildCount' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.ClaimedMultipleChildCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NominatedHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.NominatedHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NominatedHours' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.NominatedHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AttendanceStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.AttendanceStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttendanceStatus' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.AttendanceStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPaymentStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBPaymentStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPaymentStatus' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBPaymentStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JFAPaymentStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.JFAPaymentStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JFAPaymentStatus' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.JFAPaymentStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentrelinkInterfaceStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CentrelinkInterfaceStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentrelinkInterfaceStatus' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CentrelinkInterfaceStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBTotalFeeReduction() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBTotalFeeReductionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBTotalFeeReduction' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBTotalFeeReductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCRTotalFeeReduction() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCRTotalFeeReductionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCRTotalFeeReduction' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCRTotalFeeReductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBAdjustments() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBAdjustmentsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBAdjustments' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBAdjustmentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPayToService() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBPayToServiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPayToService' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBPayToServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCRPayToService() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCRPayToServiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCRPayToService' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCRPayToServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JFATotalEntitlement() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.JFATotalEntitlementColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JFATotalEntitlement' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.JFATotalEntitlementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JFAAdjustments() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.JFAAdjustmentsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JFAAdjustments' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.JFAAdjustmentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JFAPayToService() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.JFAPayToServiceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JFAPayToService' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.JFAPayToServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBTotalHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBTotalHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBTotalHours' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBTotalHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JFATotalHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.JFATotalHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JFATotalHours' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.JFATotalHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBType' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBMethod() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBMethodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBMethod' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBMethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPercentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBPercentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPercentage' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBPercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBStandardHoursFeeReduction() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBStandardHoursFeeReductionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBStandardHoursFeeReduction' in table 'CCMSAttendance' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBStandardHoursFeeReductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBNonStandardHoursFeeReduction() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBNonStandardHoursFeeReductionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBNonStandardHoursFeeReduction' in table 'CCMSAttendance' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBNonStandardHoursFeeReductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBStandardHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSAttendance.CCBStandardHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBStandardHours' in table 'CCMSAttendance' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSAttendance.CCBStandardHoursColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
