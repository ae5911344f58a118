Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EziPaymentRow
        Inherits Global.System.Data.DataRow
        
        Private tableEziPayment As EziPaymentDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPaymentGUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziPaymentGUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPaymentGUID' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziPaymentGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPaymentReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziPaymentReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPaymentReference' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziPaymentReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziYourSystemReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziYourSystemReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziYourSystemReference' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziYourSystemReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziYourGeneralReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziYourGeneralReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziYourGeneralReference' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziYourGeneralReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserName' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziUploadDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziUploadDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziUploadDate' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziUploadDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPaymentAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziPaymentAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPaymentAmount' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziPaymentAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziStatus' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziStatusDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziStatusDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziStatusDescription' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziStatusDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziKMStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziKMStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziKMStatus' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziKMStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.FamilyReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyReference' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.FamilyReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.FamilyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyID' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.FamilyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.ChildIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildID' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.ChildIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziDebitDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziDebitDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziDebitDate' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziDebitDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPaymentID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziPaymentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPaymentID' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziPaymentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPaymentMethod() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziPaymentMethodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPaymentMethod' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziPaymentMethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPaymentSource() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziPaymentSourceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPaymentSource' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziPaymentSourceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziCustomerAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziCustomerAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziCustomerAmount' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziCustomerAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziScheduledAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziScheduledAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziScheduledAmount' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziScheduledAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziSetupFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziSetupFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziSetupFee' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziSetupFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziTranFeeClient() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziTranFeeClientColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziTranFeeClient' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziTranFeeClientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziTranFeeCust() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziTranFeeCustColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziTranFeeCust' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziTranFeeCustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziSettlementDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziSettlementDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziSettlementDate' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziSettlementDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziInvoiceID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziInvoiceIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziInvoiceID' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziInvoiceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPaymentStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziPaymentStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPaymentStatus' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziPaymentStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziBankReturnCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziBankReturnCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziBankReturnCode' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziBankReturnCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziBankFailedReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziBankFailedReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziBankFailedReason' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziBankFailedReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransactionID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.TransactionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransactionID' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.TransactionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziCustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziCustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziCustomerName' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziCustomerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankReceiptID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.BankReceiptIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankReceiptID' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.BankReceiptIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PaymentStatusDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.PaymentStatusDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentStatusDescription' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.PaymentStatusDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EzidebitCustomerID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EzidebitCustomerIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EzidebitCustomerID' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EzidebitCustomerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziCustName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.EziCustNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziCustName' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.EziCustNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.FamilyGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyGuid' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.FamilyGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.ChildGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildGuid' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.ChildGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransactionGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.TransactionGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransactionGuid' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.TransactionGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.ModifiedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedOn' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.ModifiedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziPayment.ModifiedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedBy' in table 'EziPayment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziPayment.ModifiedByColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
