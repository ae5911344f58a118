Option Strict Off
Option Explicit On

Partial Public Class dsReportsVerification
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtFamilyDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmergenceyContact3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.EmergenceyContact3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.EmergenceyContact3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmergenceyPhone3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.EmergenceyPhone3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyPhone3' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.EmergenceyPhone3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EmergenceyMobile3() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.EmergenceyMobile3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyMobile3' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.EmergenceyMobile3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersTitle' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersFirstName' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersSurname' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersStreet' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersSuburb() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersSuburbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersSuburb' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersSuburbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersHomePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersHomePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersHomePhone' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersHomePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersMobilePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersMobilePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersMobilePhone' in table 'dtFamilyDetails' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersMobilePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AmbulanceSubscriber() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.AmbulanceSubscriberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmbulanceSubscriber' in table 'dtFamilyDetails' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.AmbulanceSubscriberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersEmployerName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersEmployerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersEmployerName' in table 'dtFamilyDetails' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersEmployerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersEmployerPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersEmployerPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersEmployerPhone' in table 'dtFamilyDetails' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersEmployerPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DoctorsName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.DoctorsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsName' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.DoctorsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DoctorsStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.DoctorsStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsStreet' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.DoctorsStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DoctorsSuburbID() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.DoctorsSuburbIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsSuburbID' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.DoctorsSuburbIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DoctorsPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.DoctorsPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DoctorsPhone' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.DoctorsPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Comments() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.CommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.CommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property EziDebit() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.EziDebitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EziDebit' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.EziDebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MedicareNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.MedicareNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MedicareNo' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.MedicareNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HealthCareNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.HealthCareNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HealthCareNo' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.HealthCareNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GuardianCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.GuardianCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardianCRN' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.GuardianCRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Visible() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.VisibleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Visible' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.VisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Email2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.Email2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email2' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.Email2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FamilyGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.FamilyGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FamilyGuid' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.FamilyGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.FirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstName' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.FirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Surname() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.SurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Surname' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.SurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property DOB() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.DOBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DOB' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.DOBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ChildCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.ChildCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildCRN' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.ChildCRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ChildVisible() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.ChildVisibleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildVisible' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.ChildVisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Medication() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.MedicationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Medication' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.MedicationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Allergies() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.AllergiesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Allergies' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.AllergiesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ReligionGuid() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.ReligionGuidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReligionGuid' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.ReligionGuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property IndigenousStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.IndigenousStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndigenousStatus' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.IndigenousStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GuardiansFullName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.GuardiansFullNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansFullName' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.GuardiansFullNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PartnersFullName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtFamilyDetails.PartnersFullNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersFullName' in table 'dtFamilyDetails' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtFamilyDetails.PartnersFullNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
