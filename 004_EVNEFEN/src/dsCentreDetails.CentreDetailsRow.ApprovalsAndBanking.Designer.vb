Option Strict Off
Option Explicit On

Partial Public Class dsCentreDetails
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CentreDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BackGroundColour() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BackGroundColourColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BackGroundColour' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BackGroundColourColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalIDLDC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDLDCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDLDC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalDateLDC() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDateLDCColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDateLDC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDateLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalIDBSC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDBSCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDBSC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalDateBSC() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDateBSCColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDateBSC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDateBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalIDASC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDASCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDASC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalDateASC() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDateASCColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDateASC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDateASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalIDVAC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDVACColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDVAC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalDateVAC() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDateVACColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDateVAC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDateVACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalIDOCC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDOCCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDOCC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalDateOCC() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDateOCCColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDateOCC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDateOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziClientCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.EziClientCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziClientCode' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.EziClientCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziBranchCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.EziBranchCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziBranchCode' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.EziBranchCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziDebitEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.EziDebitEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziDebitEmail' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.EziDebitEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziDebitManualEntry() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.EziDebitManualEntryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziDebitManualEntry' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.EziDebitManualEntryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DefaultReceiptFormat() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.DefaultReceiptFormatColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultReceiptFormat' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.DefaultReceiptFormatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DefaultReceiptOrder() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.DefaultReceiptOrderColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultReceiptOrder' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.DefaultReceiptOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LabelHeight() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.LabelHeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LabelHeight' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.LabelHeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LeftMargin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.LeftMarginColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeftMargin' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.LeftMarginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TopMargin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.TopMarginColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TopMargin' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.TopMarginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OpenTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.OpenTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpenTime' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.OpenTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CloseTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CloseTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CloseTime' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CloseTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMailReportsTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.EMailReportsToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMailReportsTo' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.EMailReportsToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StatementMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.StatementMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatementMessage' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.StatementMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Disclaimer() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.DisclaimerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disclaimer' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.DisclaimerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankAccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BankAccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankAccountName' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BankAccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BankNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankName' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BankNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankBSB() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BankBSBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankBSB' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BankBSBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankAccountNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BankAccountNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankAccountNo' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BankAccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BPayBillerCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BPayBillerCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPayBillerCode' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BPayBillerCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BPayCustomerPrefix() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BPayCustomerPrefixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPayCustomerPrefix' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BPayCustomerPrefixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSStartWeek() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCMSStartWeekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSStartWeek' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCMSStartWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSLogonID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCMSLogonIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSLogonID' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCMSLogonIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCMSPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSPassword' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCMSPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSPayeeID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCMSPayeeIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSPayeeID' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCMSPayeeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSOrganisationID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCMSOrganisationIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSOrganisationID' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCMSOrganisationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KM_RegoNoLDC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KM_RegoNoLDCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KM_RegoNoLDC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KM_RegoNoLDCColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
