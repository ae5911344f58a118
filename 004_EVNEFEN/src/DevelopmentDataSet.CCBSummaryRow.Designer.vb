Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BookingsTemplateRow
        Inherits Global.System.Data.DataRow
        
        Private tableBookingsTemplate As BookingsTemplateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKFundingSchemeNull() As Boolean
            Return Me.IsNull(Me.tableBookingsTemplate.KFundingSchemeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKFundingSchemeNull()
            Me(Me.tableBookingsTemplate.KFundingSchemeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTypeIDNull() As Boolean
            Return Me.IsNull(Me.tableBookingsTemplate.TypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTypeIDNull()
            Me(Me.tableBookingsTemplate.TypeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSessionGUIDNull() As Boolean
            Return Me.IsNull(Me.tableBookingsTemplate.SessionGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSessionGUIDNull()
            Me(Me.tableBookingsTemplate.SessionGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPreSchoolHoursNull() As Boolean
            Return Me.IsNull(Me.tableBookingsTemplate.PreSchoolHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPreSchoolHoursNull()
            Me(Me.tableBookingsTemplate.PreSchoolHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPreSchoolIndicatorNull() As Boolean
            Return Me.IsNull(Me.tableBookingsTemplate.PreSchoolIndicatorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPreSchoolIndicatorNull()
            Me(Me.tableBookingsTemplate.PreSchoolIndicatorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBusRunGuidNull() As Boolean
            Return Me.IsNull(Me.tableBookingsTemplate.BusRunGuidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBusRunGuidNull()
            Me(Me.tableBookingsTemplate.BusRunGuidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsThirdPartyGuidNull() As Boolean
            Return Me.IsNull(Me.tableBookingsTemplate.ThirdPartyGuidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetThirdPartyGuidNull()
            Me(Me.tableBookingsTemplate.ThirdPartyGuidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsThirdPartyAmountNull() As Boolean
            Return Me.IsNull(Me.tableBookingsTemplate.ThirdPartyAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetThirdPartyAmountNull()
            Me(Me.tableBookingsTemplate.ThirdPartyAmountColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CCBSummaryRow
        Inherits Global.System.Data.DataRow
        
        Private tableCCBSummary As CCBSummaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCCBSummary = CType(Me.Table,CCBSummaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCCBSummary.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCCBSummary.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChgDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ChgDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChgDate' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ChgDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChgUser() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ChgUserColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChgUser' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ChgUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSummaryGUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBSummaryGUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSummaryGUID' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBSummaryGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ChildGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildGuid' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ChildGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.FamilyGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyGuid' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.FamilyGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ChildIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildID' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ChildIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YearWeek() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.YearWeekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearWeek' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.YearWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.FamilyIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyID' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.FamilyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NominatedCCBHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.NominatedCCBHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NominatedCCBHours' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.NominatedCCBHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimateGCCB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.EstimateGCCBColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimateGCCB' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.EstimateGCCBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HigherJetRate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.HigherJetRateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HigherJetRate' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.HigherJetRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPercentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBPercentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPercentage' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBPercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReason() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExtendedHoursReasonColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReason' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExtendedHoursReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReason() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBSpecialReasonColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReason' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBSpecialReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.WeeklyHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyHours' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.WeeklyHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeeklyFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.WeeklyFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeeklyFee' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.WeeklyFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBAmount' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetHours' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetFees() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetFeesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetFees' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetFeesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.JetAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetAmount' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.JetAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCRAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCRAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCRAmount' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCRAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CCBSpecialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecial' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CCBSpecialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SurchargesCCBYes() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SurchargesCCBYesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargesCCBYes' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SurchargesCCBYesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SurchargesCCBNo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.SurchargesCCBNoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SurchargesCCBNo' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.SurchargesCCBNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreditsCCBYes() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CreditsCCBYesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditsCCBYes' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CreditsCCBYesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CreditsCCBNo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.CreditsCCBNoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditsCCBNo' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.CreditsCCBNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmountDue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AmountDueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountDue' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AmountDueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AttendanceID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.AttendanceIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttendanceID' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.AttendanceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionsCCBYes() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCBSummary.ExcursionsCCBYesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionsCCBYes' in table 'CCBSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCBSummary.ExcursionsCCBYesColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
