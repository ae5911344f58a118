Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Approvals_CentreRow
        Inherits Global.System.Data.DataRow
        
        Private tableApprovals_Centre As Approvals_CentreDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChgUser() As Short
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ChgUserColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChgUser' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ChgUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KmUserId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.KmUserIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KmUserId' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.KmUserIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalID() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.CCBApprovalIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalID' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.CCBApprovalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceType() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceType' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ApprovalSourceSystemCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ApprovalSourceSystemCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ApprovalSourceSystemCode' in table 'Approvals_Centre' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ApprovalSourceSystemCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBStartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.CCBStartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBStartDate' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.CCBStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBEndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.CCBEndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBEndDate' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.CCBEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.CCBApprovalStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalStatus' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.CCBApprovalStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPendingClosureDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.CCBPendingClosureDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPendingClosureDate' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.CCBPendingClosureDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceName() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceName' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceAddress1() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceAddress1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceAddress1' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceAddress1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceAddress2() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceAddress2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceAddress2' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceAddress2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceSuburb() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceSuburbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceSuburb' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceSuburbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceState() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceState' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServicePostcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServicePostcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServicePostcode' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServicePostcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceABN() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceABNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceABN' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceABNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServicePhoneNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServicePhoneNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServicePhoneNumber' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServicePhoneNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceFaxNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceFaxNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceFaxNumber' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceFaxNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceEmail' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceWebAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ServiceWebAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceWebAddress' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ServiceWebAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperatorName() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.OperatorNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperatorName' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.OperatorNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperatorAddress1() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.OperatorAddress1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperatorAddress1' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.OperatorAddress1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperatorAddress2() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.OperatorAddress2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperatorAddress2' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.OperatorAddress2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperatorSuburb() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.OperatorSuburbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperatorSuburb' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.OperatorSuburbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperatorState() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.OperatorStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperatorState' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.OperatorStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperatorPostcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.OperatorPostcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperatorPostcode' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.OperatorPostcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PostalAddress1() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.PostalAddress1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalAddress1' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.PostalAddress1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PostalAddress2() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.PostalAddress2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalAddress2' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.PostalAddress2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PostalSuburb() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.PostalSuburbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalSuburb' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.PostalSuburbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PostalState() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.PostalStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalState' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.PostalStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PostalPostcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.PostalPostcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalPostcode' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.PostalPostcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ModifiedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedOn' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ModifiedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableApprovals_Centre.ModifiedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedBy' in table 'Approvals_Centre' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApprovals_Centre.ModifiedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgDateNull() As Boolean
            Return Me.IsNull(Me.tableApprovals_Centre.ChgDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgDateNull()
            Me(Me.tableApprovals_Centre.ChgDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgUserNull() As Boolean
            Return Me.IsNull(Me.tableApprovals_Centre.ChgUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgUserNull()
            Me(Me.tableApprovals_Centre.ChgUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKmUserIdNull() As Boolean
            Return Me.IsNull(Me.tableApprovals_Centre.KmUserIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKmUserIdNull()
            Me(Me.tableApprovals_Centre.KmUserIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCCBApprovalIDNull() As Boolean
            Return Me.IsNull(Me.tableApprovals_Centre.CCBApprovalIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCCBApprovalIDNull()
            Me(Me.tableApprovals_Centre.CCBApprovalIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsServiceTypeNull() As Boolean
            Return Me.IsNull(Me.tableApprovals_Centre.ServiceTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetServiceTypeNull()
            Me(Me.tableApprovals_Centre.ServiceTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
