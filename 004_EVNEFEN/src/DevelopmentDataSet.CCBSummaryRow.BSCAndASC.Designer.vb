Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCBSummaryRow
        Inherits Global.System.Data.DataRow
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionsCCBNo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExcursionsCCBNoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionsCCBNo' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExcursionsCCBNoColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyHoursBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.WeeklyHoursBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyHoursBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.WeeklyHoursBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyFeeBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.WeeklyFeeBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyFeeBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.WeeklyFeeBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetHoursBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetHoursBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetHoursBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetHoursBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetFeesBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetFeesBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetFeesBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetFeesBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetAmountBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetAmountBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetAmountBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetAmountBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBAmountBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBAmountBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBAmountBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBAmountBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCRAmountBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCRAmountBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCRAmountBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCRAmountBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBSpecialBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBSpecialBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SurchargesCCBYesBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SurchargesCCBYesBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargesCCBYesBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SurchargesCCBYesBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SurchargesCCBNoBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SurchargesCCBNoBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargesCCBNoBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SurchargesCCBNoBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreditsCCBYesBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CreditsCCBYesBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditsCCBYesBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CreditsCCBYesBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreditsCCBNoBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CreditsCCBNoBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditsCCBNoBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CreditsCCBNoBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountDueBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AmountDueBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountDueBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AmountDueBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AttendanceIDBSC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AttendanceIDBSCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttendanceIDBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AttendanceIDBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionsCCBYesBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExcursionsCCBYesBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionsCCBYesBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExcursionsCCBYesBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionsCCBNoBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExcursionsCCBNoBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionsCCBNoBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExcursionsCCBNoBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonBSC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExtendedHoursReasonBSCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonBSC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExtendedHoursReasonBSCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyHoursASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.WeeklyHoursASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyHoursASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.WeeklyHoursASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyFeeASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.WeeklyFeeASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyFeeASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.WeeklyFeeASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetHoursASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetHoursASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetHoursASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetHoursASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetFeesASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetFeesASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetFeesASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetFeesASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetAmountASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetAmountASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetAmountASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetAmountASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBAmountASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBAmountASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBAmountASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBAmountASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCRAmountASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCRAmountASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCRAmountASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCRAmountASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBSpecialASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBSpecialASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SurchargesCCBYesASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SurchargesCCBYesASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargesCCBYesASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SurchargesCCBYesASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SurchargesCCBNoASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SurchargesCCBNoASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargesCCBNoASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SurchargesCCBNoASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreditsCCBYesASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CreditsCCBYesASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditsCCBYesASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CreditsCCBYesASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreditsCCBNoASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CreditsCCBNoASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditsCCBNoASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CreditsCCBNoASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountDueASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AmountDueASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountDueASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AmountDueASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AttendanceIDASC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AttendanceIDASCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttendanceIDASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AttendanceIDASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionsCCBYesASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExcursionsCCBYesASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionsCCBYesASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExcursionsCCBYesASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionsCCBNoASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExcursionsCCBNoASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionsCCBNoASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExcursionsCCBNoASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonASC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExtendedHoursReasonASCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonASC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExtendedHoursReasonASCColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyHoursVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.WeeklyHoursVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyHoursVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.WeeklyHoursVacColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
