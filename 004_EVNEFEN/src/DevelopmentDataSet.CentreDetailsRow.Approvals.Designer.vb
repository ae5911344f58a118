Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CentreDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuthorisedSignatory() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.AuthorisedSignatoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuthorisedSignatory' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.AuthorisedSignatoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReceiptMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ReceiptMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReceiptMessage' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ReceiptMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SpecialFlag() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.SpecialFlagColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecialFlag' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.SpecialFlagColumn) = value
            End Set
        End Property
        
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
        Public Property BackGroundColourCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BackGroundColourCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BackGroundColourCode' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BackGroundColourCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentUpdatedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.EnrolmentUpdatedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentUpdatedDate' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.EnrolmentUpdatedDateColumn) = value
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
        Public Property CCBApprovalIDFDC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDFDCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDFDC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDFDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalIDPS() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDPSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDPS' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDPSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalIDIHC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDIHCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDIHC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDIHCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalIDNAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalIDNANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalIDNAN' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalIDNANColumn) = value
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
        Public Property CCBApprovalDateFDC() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDateFDCColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDateFDC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDateFDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalDatePS() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDatePSColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDatePS' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDatePSColumn) = value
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
        Public Property CCBApprovalDateIHC() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDateIHCColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDateIHC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDateIHCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalDateNAN() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCBApprovalDateNANColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalDateNAN' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCBApprovalDateNANColumn) = value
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
        Public Property CCMSPayeeUsername() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCMSPayeeUsernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSPayeeUsername' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCMSPayeeUsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCMSPayeePassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CCMSPayeePasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCMSPayeePassword' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CCMSPayeePasswordColumn) = value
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
        Public Property KM_StartWeek() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KM_StartWeekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KM_StartWeek' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KM_StartWeekColumn) = value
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KM_RegoNoBSC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KM_RegoNoBSCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KM_RegoNoBSC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KM_RegoNoBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KM_RegoNoASC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KM_RegoNoASCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KM_RegoNoASC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KM_RegoNoASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KM_RegoNoVAC() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KM_RegoNoVACColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KM_RegoNoVAC' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KM_RegoNoVACColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
