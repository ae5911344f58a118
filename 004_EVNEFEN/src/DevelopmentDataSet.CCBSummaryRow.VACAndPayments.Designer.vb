Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCBSummaryRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyFeeVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.WeeklyFeeVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyFeeVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.WeeklyFeeVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetHoursVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetHoursVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetHoursVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetHoursVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetFeesVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetFeesVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetFeesVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetFeesVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetAmountVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetAmountVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetAmountVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetAmountVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBAmountVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBAmountVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBAmountVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBAmountVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCRAmountVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCRAmountVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCRAmountVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCRAmountVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBSpecialVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBSpecialVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SurchargesCCBYesVAC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SurchargesCCBYesVACColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargesCCBYesVAC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SurchargesCCBYesVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SurchargesCCBNoVAC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SurchargesCCBNoVACColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargesCCBNoVAC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SurchargesCCBNoVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreditsCCBYesVAC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CreditsCCBYesVACColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditsCCBYesVAC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CreditsCCBYesVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreditsCCBNoVAC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CreditsCCBNoVACColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditsCCBNoVAC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CreditsCCBNoVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountDueVac() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AmountDueVacColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountDueVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AmountDueVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AttendanceIDVac() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AttendanceIDVacColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttendanceIDVac' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AttendanceIDVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionsCCBYesVAC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExcursionsCCBYesVACColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionsCCBYesVAC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExcursionsCCBYesVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionsCCBNoVAC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExcursionsCCBNoVACColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionsCCBNoVAC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExcursionsCCBNoVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonVAC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExtendedHoursReasonVACColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonVAC' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExtendedHoursReasonVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SiblingsInOtherCare() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SiblingsInOtherCareColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiblingsInOtherCare' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SiblingsInOtherCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SchoolAge() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SchoolAgeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchoolAge' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SchoolAgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountPaid() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AmountPaidColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountPaid' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AmountPaidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RefundGiven() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.RefundGivenColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefundGiven' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.RefundGivenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Modified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ModifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modified' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ModifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReceiptNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ReceiptNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReceiptNo' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ReceiptNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CentreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentreID' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CentreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartTimeLoading() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.PartTimeLoadingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartTimeLoading' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.PartTimeLoadingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SchoolAgePercent() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SchoolAgePercentColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchoolAgePercent' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SchoolAgePercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BSCApproved() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.BSCApprovedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BSCApproved' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.BSCApprovedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASCApproved() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ASCApprovedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASCApproved' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ASCApprovedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VACApproved() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.VACApprovedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VACApproved' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.VACApprovedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimateCCR() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.EstimateCCRColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimateCCR' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.EstimateCCRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimateCCR50() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.EstimateCCR50Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimateCCR50' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.EstimateCCR50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSPaymentReceived() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCMSPaymentReceivedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSPaymentReceived' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCMSPaymentReceivedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSPaymentReceivedBefore() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCMSPaymentReceivedBeforeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSPaymentReceivedBefore' in table 'CCBSummary' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCMSPaymentReceivedBeforeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSPaymentReceivedAfter() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCMSPaymentReceivedAfterColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSPaymentReceivedAfter' in table 'CCBSummary' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCMSPaymentReceivedAfterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSPaymentReceivedVac() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCMSPaymentReceivedVacColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSPaymentReceivedVac' in table 'CCBSummary' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCMSPaymentReceivedVacColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISSRecordPresent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ISSRecordPresentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISSRecordPresent' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ISSRecordPresentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingSchemeAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.KFundingSchemeAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingSchemeAmount' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.KFundingSchemeAmountColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
