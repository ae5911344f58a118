Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FamiliesRow
        Inherits Global.System.Data.DataRow
        
        Private tableFamilies As FamiliesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FamilyGUID() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.FamilyGUIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyGUID' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.FamilyGUIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OldRefCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.OldRefCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OldRefCode' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.OldRefCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CentreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.CentreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentreID' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.CentreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansTitle' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansFirstName' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansSurname' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansStreet' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansSuburbID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansSuburbIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansSuburbID' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansSuburbIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansDOB() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansDOBColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansDOB' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansDOBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansHomePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansHomePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansHomePhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansHomePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansMobilePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansMobilePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansMobilePhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansMobilePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansEmployerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansEmployerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansEmployerName' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansEmployerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansEmployerPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GuardiansEmployerPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansEmployerPhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GuardiansEmployerPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentGuardianServiceClientID() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.ParentGuardianServiceClientIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentGuardianServiceClientID' in table 'Families' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.ParentGuardianServiceClientIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMail() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EMailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMail' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EMailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Email2() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.Email2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email2' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.Email2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IncludeEmail1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.IncludeEmail1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncludeEmail1' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.IncludeEmail1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IncludeEmail2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.IncludeEmail2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncludeEmail2' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.IncludeEmail2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GovNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.GovNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GovNotes' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.GovNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact1() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyContact1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact1' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyContact1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyPhone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyPhone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyPhone1' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyPhone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyMobile1() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyMobile1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyMobile1' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyMobile1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact2() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyContact2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact2' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyContact2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyPhone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyPhone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyPhone2' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyPhone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyMobile2() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyMobile2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyMobile2' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyMobile2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact3() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyContact3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyContact3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyPhone3() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyPhone3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyPhone3' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyPhone3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyMobile3() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.EmergenceyMobile3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyMobile3' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.EmergenceyMobile3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersTitle' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersFirstName' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersSurname' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersStreet' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersSuburbID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersSuburbIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersSuburbID' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersSuburbIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersHomePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersHomePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersHomePhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersHomePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersMobilePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersMobilePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersMobilePhone' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersMobilePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmbulanceSubscriber() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.AmbulanceSubscriberColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmbulanceSubscriber' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.AmbulanceSubscriberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmbulanceSubscriptionNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.AmbulanceSubscriptionNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmbulanceSubscriptionNo' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.AmbulanceSubscriptionNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersEmployerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFamilies.PartnersEmployerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersEmployerName' in table 'Families' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFamilies.PartnersEmployerNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
