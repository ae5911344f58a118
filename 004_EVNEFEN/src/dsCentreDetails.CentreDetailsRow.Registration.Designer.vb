Option Strict Off
Option Explicit On

Partial Public Class dsCentreDetails
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CentreDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RegoNo3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.RegoNo3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegoNo3' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.RegoNo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LicExpiryDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.LicExpiryDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LicExpiryDate' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.LicExpiryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LicExpiryDate1() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.LicExpiryDate1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LicExpiryDate1' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.LicExpiryDate1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LicExpiryDate2() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.LicExpiryDate2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LicExpiryDate2' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.LicExpiryDate2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LicExpiryDate3() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.LicExpiryDate3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LicExpiryDate3' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.LicExpiryDate3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.GroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GroupCode' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.GroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ShortName1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ShortName1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShortName1' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ShortName1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ShortName2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ShortName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShortName2' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ShortName2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Street() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.StreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Street' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.StreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SuburbID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.SuburbIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SuburbID' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.SuburbIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.PhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ACN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ACNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACN' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ACNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ABN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.ABNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ABN' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.ABNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.PRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRN' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.PRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CentreCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentreCRN' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CentreCRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreCRN1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CentreCRN1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentreCRN1' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CentreCRN1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreCRN2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CentreCRN2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentreCRN2' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CentreCRN2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreCRN3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CentreCRN3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentreCRN3' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CentreCRN3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TypeOfCentre() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.TypeOfCentreColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeOfCentre' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.TypeOfCentreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CareType1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CareType1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CareType1' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CareType1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CareType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CareType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CareType2' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CareType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CareType3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CareType3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CareType3' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CareType3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YearWeek() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.YearWeekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearWeek' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.YearWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SystemDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.SystemDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SystemDate' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.SystemDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CurrentAbsencesPeriod() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.CurrentAbsencesPeriodColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentAbsencesPeriod' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.CurrentAbsencesPeriodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NextBondReceiptNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.NextBondReceiptNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NextBondReceiptNo' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.NextBondReceiptNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UseGlobalBookings() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.UseGlobalBookingsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseGlobalBookings' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.UseGlobalBookingsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UseReminders() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.UseRemindersColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseReminders' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.UseRemindersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UsePhotos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.UsePhotosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsePhotos' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.UsePhotosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UseMultiCentres() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.UseMultiCentresColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseMultiCentres' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.UseMultiCentresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UseWideScreen() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.UseWideScreenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseWideScreen' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.UseWideScreenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BackupDrive() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.BackupDriveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BackupDrive' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.BackupDriveColumn) = value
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
        Public Property LabelMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableCentreDetails.LabelMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LabelMessage' in table 'CentreDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCentreDetails.LabelMessageColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
