Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FamiliesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersEmployerPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersEmployerPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersEmployerPhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersEmployerPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DoctorsName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.DoctorsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsName' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.DoctorsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DoctorsStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.DoctorsStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsStreet' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.DoctorsStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DoctorsSuburbID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.DoctorsSuburbIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsSuburbID' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.DoctorsSuburbIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DoctorsPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.DoctorsPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsPhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.DoctorsPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DentistName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.DentistNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DentistName' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.DentistNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DentistPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.DentistPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DentistPhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.DentistPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comments() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.CommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.CommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Drawer() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.DrawerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Drawer' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.DrawerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.BankIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankID' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.BankIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Branch() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.BranchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Branch' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.BranchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AcceptArrangements() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.AcceptArrangementsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AcceptArrangements' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.AcceptArrangementsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintMedicareReceipts() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PrintMedicareReceiptsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintMedicareReceipts' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PrintMedicareReceiptsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintStatement() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PrintStatementColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintStatement' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PrintStatementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziReference' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziYourSystemReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziYourSystemReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziYourSystemReference' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziYourSystemReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziYourGeneralReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziYourGeneralReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziYourGeneralReference' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziYourGeneralReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziStatusCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziStatusCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziStatusCode' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziStatusCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziStatusDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziStatusDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziStatusDescription' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziStatusDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziDebit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziDebitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziDebit' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziDebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziDebitMaxAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziDebitMaxAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziDebitMaxAmount' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziDebitMaxAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziContractStartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziContractStartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziContractStartDate' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziContractStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziSmsPaymentReminder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziSmsPaymentReminderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziSmsPaymentReminder' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziSmsPaymentReminderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziSmsFailedNotification() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziSmsFailedNotificationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziSmsFailedNotification' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziSmsFailedNotificationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziSmsExpiredCard() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziSmsExpiredCardColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziSmsExpiredCard' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziSmsExpiredCardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPaymentMethod() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziPaymentMethodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPaymentMethod' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziPaymentMethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCExpiry() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.CCExpiryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCExpiry' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.CCExpiryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MedicareNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.MedicareNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MedicareNo' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.MedicareNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HealthCareNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.HealthCareNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HealthCareNo' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.HealthCareNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LicenceNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.LicenceNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LicenceNo' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.LicenceNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EziPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziPhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EziPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.CRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CRN' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.CRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildrenInOtherCare() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.ChildrenInOtherCareColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildrenInOtherCare' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.ChildrenInOtherCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPercentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.CCBPercentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPercentage' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.CCBPercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBPercentageLock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.CCBPercentageLockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBPercentageLock' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.CCBPercentageLockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BPayReferenceNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.BPayReferenceNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BPayReferenceNumber' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.BPayReferenceNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AllowCreditCheck() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.AllowCreditCheckColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllowCreditCheck' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.AllowCreditCheckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Visible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.VisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Visible' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.VisibleColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
