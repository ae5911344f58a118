Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ChildrenRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IncludeOnStatement() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableChildren.IncludeOnStatementColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncludeOnStatement' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.IncludeOnStatementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintLabel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableChildren.PrintLabelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintLabel' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.PrintLabelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReligionID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChildren.ReligionIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionID' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.ReligionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndigenousStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.IndigenousStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndigenousStatus' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.IndigenousStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Disabilities() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.DisabilitiesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disabilities' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.DisabilitiesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NonEnglishBackground() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.NonEnglishBackgroundColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NonEnglishBackground' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.NonEnglishBackgroundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildServiceClientID() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.ChildServiceClientIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildServiceClientID' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.ChildServiceClientIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentLastUpdated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableChildren.EnrolmentLastUpdatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentLastUpdated' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.EnrolmentLastUpdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SchoolID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChildren.SchoolIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchoolID' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.SchoolIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Active() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableChildren.ActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Active' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.ActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Visible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableChildren.VisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Visible' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.VisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FirstDay() As Date
            Get
                Try 
                    Return CType(Me(Me.tableChildren.FirstDayColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstDay' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.FirstDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChildren.CentreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentreID' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.CentreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SiblingsInOtherCare() As Short
            Get
                Try 
                    Return CType(Me(Me.tableChildren.SiblingsInOtherCareColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiblingsInOtherCare' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.SiblingsInOtherCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SchoolAge() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableChildren.SchoolAgeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchoolAge' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.SchoolAgeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimateGCCB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableChildren.EstimateGCCBColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimateGCCB' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.EstimateGCCBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedCCBPercentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableChildren.EstimatedCCBPercentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedCCBPercentage' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.EstimatedCCBPercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NominatedCCBHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableChildren.NominatedCCBHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NominatedCCBHours' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.NominatedCCBHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedJETHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableChildren.EstimatedJETHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedJETHours' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.EstimatedJETHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HigherJetRate() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableChildren.HigherJetRateColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HigherJetRate' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.HigherJetRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReason() As Short
            Get
                Try 
                    Return CType(Me(Me.tableChildren.ExtendedHoursReasonColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReason' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.ExtendedHoursReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBSpecialReason() As Short
            Get
                Try 
                    Return CType(Me(Me.tableChildren.CCBSpecialReasonColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBSpecialReason' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.CCBSpecialReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimateCCR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableChildren.EstimateCCRColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimateCCR' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.EstimateCCRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimateCCR50() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableChildren.EstimateCCR50Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimateCCR50' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.EstimateCCR50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YTDAbsences() As Short
            Get
                Try 
                    Return CType(Me(Me.tableChildren.YTDAbsencesColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YTDAbsences' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.YTDAbsencesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WaitListDateApplied() As Date
            Get
                Try 
                    Return CType(Me(Me.tableChildren.WaitListDateAppliedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WaitListDateApplied' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.WaitListDateAppliedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WaitListDateRequired() As Date
            Get
                Try 
                    Return CType(Me(Me.tableChildren.WaitListDateRequiredColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WaitListDateRequired' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.WaitListDateRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WaitListPriority() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChildren.WaitListPriorityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WaitListPriority' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.WaitListPriorityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WaitListComments() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.WaitListCommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WaitListComments' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.WaitListCommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Medication() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.MedicationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Medication' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.MedicationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Allergies() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.AllergiesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Allergies' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.AllergiesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImmNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.ImmNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImmNotes' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.ImmNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEComments() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.DECommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEComments' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.DECommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReligionGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.ReligionGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionGuid' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.ReligionGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SchoolGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.SchoolGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchoolGuid' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.SchoolGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WaitListPriorityGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableChildren.WaitListPriorityGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WaitListPriorityGuid' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.WaitListPriorityGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableChildren.ModifiedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedOn' in table 'Children' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChildren.ModifiedOnColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
