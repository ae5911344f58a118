Partial Public Class dsEziPayments
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EziReportRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansSuburbID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.GuardiansSuburbIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansSuburbID' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.GuardiansSuburbIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansDOB() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.GuardiansDOBColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansDOB' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.GuardiansDOBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansHomePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.GuardiansHomePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansHomePhone' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.GuardiansHomePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansMobilePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.GuardiansMobilePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansMobilePhone' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.GuardiansMobilePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansEmployerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.GuardiansEmployerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansEmployerName' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.GuardiansEmployerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansEmployerPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.GuardiansEmployerPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansEmployerPhone' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.GuardiansEmployerPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMail() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EMailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMail' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EMailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GovNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.GovNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GovNotes' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.GovNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact1() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyContact1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact1' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyContact1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyPhone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyPhone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyPhone1' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyPhone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyMobile1() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyMobile1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyMobile1' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyMobile1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact2() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyContact2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact2' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyContact2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyPhone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyPhone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyPhone2' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyPhone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyMobile2() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyMobile2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyMobile2' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyMobile2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact3() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyContact3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyContact3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyPhone3() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyPhone3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyPhone3' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyPhone3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyMobile3() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmergenceyMobile3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyMobile3' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmergenceyMobile3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersTitle' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersFirstName' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersSurname' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersStreet' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersSuburbID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersSuburbIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersSuburbID' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersSuburbIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersHomePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersHomePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersHomePhone' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersHomePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersMobilePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersMobilePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersMobilePhone' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersMobilePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmbulanceSubscriber() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.AmbulanceSubscriberColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmbulanceSubscriber' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.AmbulanceSubscriberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmbulanceSubscriptionNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.AmbulanceSubscriptionNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmbulanceSubscriptionNo' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.AmbulanceSubscriptionNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersEmployerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersEmployerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersEmployerName' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersEmployerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersEmployerPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PartnersEmployerPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersEmployerPhone' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PartnersEmployerPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DoctorsName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.DoctorsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsName' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.DoctorsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DoctorsStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.DoctorsStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsStreet' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.DoctorsStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DoctorsSuburbID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.DoctorsSuburbIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsSuburbID' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.DoctorsSuburbIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DoctorsPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.DoctorsPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsPhone' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.DoctorsPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comments() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.CommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.CommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Drawer() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.DrawerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Drawer' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.DrawerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BankID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.BankIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BankID' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.BankIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Branch() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.BranchColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Branch' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.BranchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AcceptArrangements() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.AcceptArrangementsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AcceptArrangements' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.AcceptArrangementsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrintMedicareReceipts() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PrintMedicareReceiptsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintMedicareReceipts' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PrintMedicareReceiptsColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
