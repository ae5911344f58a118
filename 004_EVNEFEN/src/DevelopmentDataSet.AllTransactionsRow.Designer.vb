Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AllTransactionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAllTransactions As AllTransactionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SignatureIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SignatureInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignatureIn' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SignatureInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SignatureOut() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SignatureOutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignatureOut' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SignatureOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionTimeIN() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SessionTimeINColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionTimeIN' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SessionTimeINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionTimeOut() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SessionTimeOutColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionTimeOut' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SessionTimeOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SessionHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionHours' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SessionHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionType() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SessionTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionType' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SessionTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SessionNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionName' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SessionNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingScheme() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.KFundingSchemeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingScheme' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.KFundingSchemeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingSchemeAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.KFundingSchemeAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingSchemeAmount' in table 'AllTransactions' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.KFundingSchemeAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Special() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SpecialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Special' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SpecialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Absent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.AbsentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Absent' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.AbsentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AbsencesID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.AbsencesIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AbsencesID' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.AbsencesIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AbsCounted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.AbsCountedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AbsCounted' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.AbsCountedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AbsComments() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.AbsCommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AbsComments' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.AbsCommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.ExcursionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionID' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.ExcursionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.ExcursionCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionCost' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.ExcursionCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionFormReceivedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.ExcursionFormReceivedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionFormReceivedOn' in table 'AllTransactions' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.ExcursionFormReceivedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionAllocation() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.ExcursionAllocationColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionAllocation' in table 'AllTransactions' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.ExcursionAllocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionAllocationMax() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.ExcursionAllocationMaxColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionAllocationMax' in table 'AllTransactions' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.ExcursionAllocationMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BookingFormReceivedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.BookingFormReceivedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookingFormReceivedOn' in table 'AllTransactions' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.BookingFormReceivedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BookingAllocation() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.BookingAllocationColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookingAllocation' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.BookingAllocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BookingAllocationMax() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.BookingAllocationMaxColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookingAllocationMax' in table 'AllTransactions' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.BookingAllocationMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comments() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.CommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.CommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AutoGenerated() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.AutoGeneratedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoGenerated' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.AutoGeneratedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalWeeklyFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.TotalWeeklyFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalWeeklyFee' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.TotalWeeklyFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCSPercent() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.CCSPercentColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCSPercent' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.CCSPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCSAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.CCSAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCSAmount' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.CCSAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCSSpecial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.CCSSpecialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCSSpecial' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.CCSSpecialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Surcharge() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.SurchargeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Surcharge' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.SurchargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AttendanceID() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.AttendanceIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttendanceID' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.AttendanceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentID() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.EnrolmentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentID' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.EnrolmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceID() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.ServiceIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceID' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.ServiceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EZIPaymentReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.EZIPaymentReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EZIPaymentReference' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.EZIPaymentReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PreSchool() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.PreSchoolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreSchool' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.PreSchoolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PreSchoolHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.PreSchoolHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreSchoolHours' in table 'AllTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.PreSchoolHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PreSchoolIndicator() As String
            Get
                Try 
                    Return CType(Me(Me.tableAllTransactions.PreSchoolIndicatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreSchoolIndicator' in table 'AllTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAllTransactions.PreSchoolIndicatorColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
