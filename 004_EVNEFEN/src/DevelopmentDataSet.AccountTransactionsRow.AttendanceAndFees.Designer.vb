Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccountTransactionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAccountTransactions As AccountTransactionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyGUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.FamilyGUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyGUID' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.FamilyGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThirdPartyGUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ThirdPartyGUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThirdPartyGUID' in table 'AccountTransactions' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ThirdPartyGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThirdPartyAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ThirdPartyAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThirdPartyAmount' in table 'AccountTransactions' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ThirdPartyAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreGUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.CentreGUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentreGUID' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.CentreGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YearWeek() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.YearWeekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearWeek' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.YearWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.TransDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransDate' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.TransDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EntryType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.EntryTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntryType' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.EntryTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AttendedHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.AttendedHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttendedHours' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.AttendedHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SignedTimeIn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SignedTimeInColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignedTimeIn' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SignedTimeInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SignedTimeOut() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SignedTimeOutColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignedTimeOut' in table 'AccountTransactions' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SignedTimeOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SignatureIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SignatureInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignatureIn' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SignatureInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SignatureOut() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SignatureOutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignatureOut' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SignatureOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SessionHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionHours' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SessionHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionTimeIN() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SessionTimeINColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionTimeIN' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SessionTimeINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionTimeOut() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SessionTimeOutColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionTimeOut' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SessionTimeOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SessionName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SessionNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SessionName' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SessionNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.CCSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCS' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.CCSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingScheme() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.KFundingSchemeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingScheme' in table 'AccountTransactions' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.KFundingSchemeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingSchemeAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.KFundingSchemeAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingSchemeAmount' in table 'AccountTransactions' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.KFundingSchemeAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Special() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SpecialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Special' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SpecialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Absent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.AbsentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Absent' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.AbsentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AbsenceReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.AbsenceReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AbsenceReason' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.AbsenceReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AbsenceDocumentHeld() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.AbsenceDocumentHeldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AbsenceDocumentHeld' in table 'AccountTransactions' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.AbsenceDocumentHeldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ExcursionGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionGuid' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ExcursionGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ExcursionCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionCost' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ExcursionCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionFormReceivedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ExcursionFormReceivedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionFormReceivedOn' in table 'AccountTransactions' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ExcursionFormReceivedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionAllocation() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ExcursionAllocationColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionAllocation' in table 'AccountTransactions' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ExcursionAllocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcursionAllocationMax() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ExcursionAllocationMaxColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionAllocationMax' in table 'AccountTransactions' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ExcursionAllocationMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comments() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.CommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.CommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AutoGenerated() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.AutoGeneratedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoGenerated' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.AutoGeneratedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalWeeklyFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.TotalWeeklyFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalWeeklyFee' in table 'AccountTransactions' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.TotalWeeklyFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReceiptFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ReceiptFromColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReceiptFrom' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ReceiptFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReceiptTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.ReceiptToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReceiptTo' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.ReceiptToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCSAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.CCSAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCSAmount' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.CCSAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SpecialCCS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAccountTransactions.SpecialCCSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecialCCS' in table 'AccountTransactions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccountTransactions.SpecialCCSColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
