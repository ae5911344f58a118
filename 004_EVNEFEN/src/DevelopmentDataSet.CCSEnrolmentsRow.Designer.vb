Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCSEnrolmentAdvancesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCCSEnrolmentAdvances As CCSEnrolmentAdvancesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetModifiedByNull()
            Me(Me.tableCCSEnrolmentAdvances.ModifiedByColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CCSEnrolmentsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCCSEnrolments As CCSEnrolmentsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCCSEnrolments = CType(Me.Table,CCSEnrolmentsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCCSEnrolments.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCCSEnrolments.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.ModifiedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedOn' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.ModifiedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.ModifiedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedBy' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.ModifiedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property enrolmentGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.enrolmentGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'enrolmentGuid' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.enrolmentGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property enrolmentID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.enrolmentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'enrolmentID' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.enrolmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property createdDateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.createdDateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'createdDateTime' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.createdDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lastUpdatedDateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.lastUpdatedDateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastUpdatedDateTime' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.lastUpdatedDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property noticeType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.noticeTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noticeType' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.noticeTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lateSubmissionReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.lateSubmissionReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lateSubmissionReason' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.lateSubmissionReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property arrangementType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.arrangementTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'arrangementType' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.arrangementTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property arrangementStartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.arrangementStartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'arrangementStartDate' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.arrangementStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property arrangementEndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.arrangementEndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'arrangementEndDate' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.arrangementEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property signingPartyIndividualLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.signingPartyIndividualLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'signingPartyIndividualLastName' in table 'CCSEnrolments' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.signingPartyIndividualLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property signingPartyIndividualFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.signingPartyIndividualFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'signingPartyIndividualFirstName' in table 'CCSEnrolments' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.signingPartyIndividualFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property signingPartyOrganisationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.signingPartyOrganisationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'signingPartyOrganisationName' in table 'CCSEnrolments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.signingPartyOrganisationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property individualLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.individualLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'individualLastName' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.individualLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property individualFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.individualFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'individualFirstName' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.individualFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property individualDateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.individualDateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'individualDateOfBirth' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.individualDateOfBirthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property individualCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.individualCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'individualCRN' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.individualCRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property childLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.childLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'childLastName' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.childLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property childFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.childFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'childFirstName' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.childFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property childDateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.childDateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'childDateOfBirth' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.childDateOfBirthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property childCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.childCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'childCRN' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.childCRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property isChildInStateCare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.isChildInStateCareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'isChildInStateCare' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.isChildInStateCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usualEducatorPersonID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.usualEducatorPersonIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usualEducatorPersonID' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.usualEducatorPersonIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usualEducatorAddressLine1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.usualEducatorAddressLine1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usualEducatorAddressLine1' in table 'CCSEnrolments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.usualEducatorAddressLine1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usualEducatorAddressLine2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.usualEducatorAddressLine2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usualEducatorAddressLine2' in table 'CCSEnrolments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.usualEducatorAddressLine2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usualEducatorAddressSuburb() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.usualEducatorAddressSuburbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usualEducatorAddressSuburb' in table 'CCSEnrolments' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.usualEducatorAddressSuburbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usualEducatorAddressState() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.usualEducatorAddressStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usualEducatorAddressState' in table 'CCSEnrolments' is DBNull." & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.usualEducatorAddressStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usualEducatorAddressPostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.usualEducatorAddressPostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usualEducatorAddressPostCode' in table 'CCSEnrolments' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.usualEducatorAddressPostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sessionIndicator() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.sessionIndicatorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sessionIndicator' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.sessionIndicatorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property numberOfWeeksCycle() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.numberOfWeeksCycleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numberOfWeeksCycle' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.numberOfWeeksCycleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property isRecordOverwritten() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.isRecordOverwrittenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'isRecordOverwritten' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.isRecordOverwrittenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property centreGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.centreGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'centreGuid' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.centreGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property childGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.childGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'childGuid' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.childGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property latestStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCSEnrolments.latestStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'latestStatus' in table 'CCSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCSEnrolments.latestStatusColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
