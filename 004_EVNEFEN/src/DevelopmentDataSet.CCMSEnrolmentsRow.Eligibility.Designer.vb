Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCMSEnrolmentsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianMiddleName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianMiddleNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianMiddleName' in table 'CCMSEnrolments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianMiddleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianLastName' in table 'CCMSEnrolments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianDateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianDateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianDateOfBirth' in table 'CCMSEnrolments' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianDateOfBirthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianGender() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianGenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianGender' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianGenderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBEligibleHours() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBEligibleHoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBEligibleHours' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBEligibleHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBMethod() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBMethodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBMethod' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBMethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCRMethod() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCRMethodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCRMethod' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCRMethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBType' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPercentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBPercentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPercentage' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBPercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBParentChildStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBParentChildStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBParentChildStatus' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBParentChildStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBParentChildStartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBParentChildStartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBParentChildStartDate' in table 'CCMSEnrolments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBParentChildStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBDetailsUpdated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.CCBDetailsUpdatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBDetailsUpdated' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.CCBDetailsUpdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YTDAbsences() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.YTDAbsencesColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YTDAbsences' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.YTDAbsencesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RequestEnrolmentAdvance() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.RequestEnrolmentAdvanceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RequestEnrolmentAdvance' in table 'CCMSEnrolments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.RequestEnrolmentAdvanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ServiceTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceType' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ServiceTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentAdvanceAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.EnrolmentAdvanceAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentAdvanceAmount' in table 'CCMSEnrolments' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.EnrolmentAdvanceAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentAdvanceStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.EnrolmentAdvanceStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentAdvanceStatus' in table 'CCMSEnrolments' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.EnrolmentAdvanceStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndigenousStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.IndigenousStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndigenousStatus' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.IndigenousStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildServiceClientID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildServiceClientIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildServiceClientID' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildServiceClientIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianServiceClientID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ParentGuardianServiceClientIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianServiceClientID' in table 'CCMSEnrolments' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ParentGuardianServiceClientIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuthorisedPersonFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.AuthorisedPersonFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuthorisedPersonFirstName' in table 'CCMSEnrolments' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.AuthorisedPersonFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuthorisedPersonLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.AuthorisedPersonLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuthorisedPersonLastName' in table 'CCMSEnrolments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.AuthorisedPersonLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuthorisedPersonId() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.AuthorisedPersonIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuthorisedPersonId' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.AuthorisedPersonIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.ChildIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildID' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.ChildIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.FamilyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyID' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.FamilyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisabledByUser() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.DisabledByUserColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisabledByUser' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.DisabledByUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Disability() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.DisabilityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Disability' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.DisabilityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisablityEffectiveDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.DisablityEffectiveDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisablityEffectiveDate' in table 'CCMSEnrolments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.DisablityEffectiveDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SpecialNeeds() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.SpecialNeedsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecialNeeds' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.SpecialNeedsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SpecialNeedsEffectiveDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.SpecialNeedsEffectiveDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecialNeedsEffectiveDate' in table 'CCMSEnrolments' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.SpecialNeedsEffectiveDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JetDetailsExist() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.JetDetailsExistColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JetDetailsExist' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.JetDetailsExistColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JFAEligibilityDetailsRequest() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.JFAEligibilityDetailsRequestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JFAEligibilityDetailsRequest' in table 'CCMSEnrolments' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.JFAEligibilityDetailsRequestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NannyEligibilityId() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.NannyEligibilityIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NannyEligibilityId' in table 'CCMSEnrolments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.NannyEligibilityIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NannyApplicationReferenceNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.NannyApplicationReferenceNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NannyApplicationReferenceNumber' in table 'CCMSEnrolments' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.NannyApplicationReferenceNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NannyEligibilityStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableCCMSEnrolments.NannyEligibilityStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NannyEligibilityStatus' in table 'CCMSEnrolments' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCMSEnrolments.NannyEligibilityStatusColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
