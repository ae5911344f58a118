Option Strict Off
Option Explicit On

Partial Public Class dsEziPayments
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EziReportRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SunPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SunPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SunPM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SunPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SupLodgement() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SupLodgementColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupLodgement' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SupLodgementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExcludeFromLodgement() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ExcludeFromLodgementColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExcludeFromLodgement' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ExcludeFromLodgementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BSCApproved() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.BSCApprovedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BSCApproved' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.BSCApprovedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ASCApproved() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ASCApprovedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ASCApproved' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ASCApprovedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VACApproved() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.VACApprovedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VACApproved' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.VACApprovedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEComments() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.DECommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEComments' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.DECommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxJETHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.MaxJETHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxJETHours' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.MaxJETHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SiblingsInOtherCare() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SiblingsInOtherCareColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiblingsInOtherCare' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SiblingsInOtherCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GCCB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.GCCBColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GCCB' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.GCCBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentIDLDC() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EnrolmentIDLDCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentIDLDC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EnrolmentIDLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedCCBPercentageLDC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EstimatedCCBPercentageLDCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedCCBPercentageLDC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EstimatedCCBPercentageLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NominatedCCBHoursLDC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.NominatedCCBHoursLDCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NominatedCCBHoursLDC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.NominatedCCBHoursLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedJETHoursLDC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EstimatedJETHoursLDCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedJETHoursLDC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EstimatedJETHoursLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonLDC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ExtendedHoursReasonLDCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonLDC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ExtendedHoursReasonLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReasonLDC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.CCBSpecialReasonLDCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReasonLDC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.CCBSpecialReasonLDCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentIDOCC() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EnrolmentIDOCCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentIDOCC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EnrolmentIDOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedCCBPercentageOCC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EstimatedCCBPercentageOCCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedCCBPercentageOCC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EstimatedCCBPercentageOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NominatedCCBHoursOCC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.NominatedCCBHoursOCCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NominatedCCBHoursOCC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.NominatedCCBHoursOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedJETHoursOCC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EstimatedJETHoursOCCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedJETHoursOCC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EstimatedJETHoursOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SiblingsInOtherCareOCC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SiblingsInOtherCareOCCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiblingsInOtherCareOCC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SiblingsInOtherCareOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonOCC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ExtendedHoursReasonOCCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonOCC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ExtendedHoursReasonOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReasonOCC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.CCBSpecialReasonOCCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReasonOCC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.CCBSpecialReasonOCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentIDBSC() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EnrolmentIDBSCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentIDBSC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EnrolmentIDBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedCCBPercentageBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EstimatedCCBPercentageBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedCCBPercentageBSC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EstimatedCCBPercentageBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NominatedCCBHoursBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.NominatedCCBHoursBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NominatedCCBHoursBSC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.NominatedCCBHoursBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedJETHoursBSC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EstimatedJETHoursBSCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedJETHoursBSC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EstimatedJETHoursBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SiblingsInOtherCareBSC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SiblingsInOtherCareBSCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiblingsInOtherCareBSC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SiblingsInOtherCareBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonBSC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ExtendedHoursReasonBSCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonBSC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ExtendedHoursReasonBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReasonBSC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.CCBSpecialReasonBSCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReasonBSC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.CCBSpecialReasonBSCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentIDASC() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EnrolmentIDASCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentIDASC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EnrolmentIDASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedCCBPercentageASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EstimatedCCBPercentageASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedCCBPercentageASC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EstimatedCCBPercentageASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NominatedCCBHoursASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.NominatedCCBHoursASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NominatedCCBHoursASC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.NominatedCCBHoursASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedJETHoursASC() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EstimatedJETHoursASCColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedJETHoursASC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EstimatedJETHoursASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SiblingsInOtherCareASC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SiblingsInOtherCareASCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiblingsInOtherCareASC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SiblingsInOtherCareASCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReasonASC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ExtendedHoursReasonASCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReasonASC' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ExtendedHoursReasonASCColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
