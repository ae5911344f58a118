Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CentreDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SigPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.SigPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SigPath' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.SigPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StatementLogoPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.StatementLogoPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StatementLogoPath' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.StatementLogoPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LogonImagePath() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.LogonImagePathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogonImagePath' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.LogonImagePathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SignatoryName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.SignatoryNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignatoryName' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.SignatoryNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SignatoryPosition() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.SignatoryPositionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignatoryPosition' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.SignatoryPositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProxyUserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ProxyUserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProxyUserName' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ProxyUserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProxyUserPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ProxyUserPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProxyUserPassword' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ProxyUserPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DatabaseVersion() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.DatabaseVersionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DatabaseVersion' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.DatabaseVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProgramConverted() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ProgramConvertedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProgramConverted' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ProgramConvertedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingScheme() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KFundingSchemeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingScheme' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KFundingSchemeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingYearlyAmount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KFundingYearlyAmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingYearlyAmount' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KFundingYearlyAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingWeeksPerYear() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KFundingWeeksPerYearColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingWeeksPerYear' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KFundingWeeksPerYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingDaysPerWeek() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KFundingDaysPerWeekColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingDaysPerWeek' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KFundingDaysPerWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingAmountAllocatedPerSession() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KFundingAmountAllocatedPerSessionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingAmountAllocatedPerSession' in table 'CentreDetails' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KFundingAmountAllocatedPerSessionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KFundingAmountAllocatedPerWeek() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KFundingAmountAllocatedPerWeekColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KFundingAmountAllocatedPerWeek' in table 'CentreDetails' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KFundingAmountAllocatedPerWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisplayCCITSToolBar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.DisplayCCITSToolBarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisplayCCITSToolBar' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.DisplayCCITSToolBarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisplayCCMSToolBar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.DisplayCCMSToolBarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisplayCCMSToolBar' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.DisplayCCMSToolBarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KioskType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KioskTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KioskType' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KioskTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OasisExcelFilePath() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.OasisExcelFilePathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OasisExcelFilePath' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.OasisExcelFilePathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OasisDigitalKey() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.OasisDigitalKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OasisDigitalKey' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.OasisDigitalKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KMKioskDigitalKey() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KMKioskDigitalKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KMKioskDigitalKey' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KMKioskDigitalKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KioskLastChangesId() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KioskLastChangesIdColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KioskLastChangesId' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KioskLastChangesIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BookingsUploadedDateUtc() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BookingsUploadedDateUtcColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BookingsUploadedDateUtc' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BookingsUploadedDateUtcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziDebitCustomerId() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.EziDebitCustomerIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziDebitCustomerId' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.EziDebitCustomerIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EziDebitCustomerReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.EziDebitCustomerReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziDebitCustomerReference' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.EziDebitCustomerReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SupportExpiryDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.SupportExpiryDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupportExpiryDate' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.SupportExpiryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KioskExpiryDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.KioskExpiryDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'KioskExpiryDate' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.KioskExpiryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OpeningTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.OpeningTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OpeningTime' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.OpeningTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClosingTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ClosingTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClosingTime' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ClosingTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxNumberOfChildren() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.MaxNumberOfChildrenColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxNumberOfChildren' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.MaxNumberOfChildrenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ServiceTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceType' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ServiceTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServiceID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ServiceIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServiceID' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ServiceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SuburbGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.SuburbGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SuburbGuid' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.SuburbGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ShowCCSToolBar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ShowCCSToolBarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowCCSToolBar' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ShowCCSToolBarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisplayCCMSOptions() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.DisplayCCMSOptionsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DisplayCCMSOptions' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.DisplayCCMSOptionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ShowCCMSToolBar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ShowCCMSToolBarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShowCCMSToolBar' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ShowCCMSToolBarColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
