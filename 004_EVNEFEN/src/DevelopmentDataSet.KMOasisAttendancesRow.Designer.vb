Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class KMOasisAttendancesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MondayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.MondayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MondayBooked' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.MondayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TuesdayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.TuesdayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TuesdayBooked' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.TuesdayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WednesdayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.WednesdayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WednesdayBooked' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.WednesdayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThursdayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.ThursdayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThursdayBooked' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.ThursdayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FridayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.FridayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FridayBooked' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.FridayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SaturdayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.SaturdayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SaturdayBooked' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.SaturdayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SundayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.SundayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SundayBooked' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.SundayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.GuardiansEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansEmail' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.GuardiansEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.GuardiansFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansFirstName' in table 'KMOasisAttendances' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.GuardiansFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.GuardiansSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansSurname' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.GuardiansSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansHomePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.GuardiansHomePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansHomePhone' in table 'KMOasisAttendances' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.GuardiansHomePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansMobilePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.GuardiansMobilePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansMobilePhone' in table 'KMOasisAttendances' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.GuardiansMobilePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.PartnersFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersFirstName' in table 'KMOasisAttendances' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.PartnersFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.PartnersSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersSurname' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.PartnersSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersPhone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.PartnersPhone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersPhone1' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.PartnersPhone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact1Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact1NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact1Name' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact1NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact1Phone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact1Phone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact1Phone1' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact1Phone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact1Phone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact1Phone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact1Phone2' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact1Phone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact2Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact2NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact2Name' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact2NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact2Phone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact2Phone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact2Phone1' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact2Phone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact2Phone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact2Phone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact2Phone2' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact2Phone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact3Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact3NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3Name' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact3NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact3Phone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact3Phone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3Phone1' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact3Phone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact3Phone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.EmergenceyContact3Phone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3Phone2' in table 'KMOasisAttendances' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.EmergenceyContact3Phone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SoftwareReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.SoftwareReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SoftwareReference' in table 'KMOasisAttendances' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.SoftwareReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.ModifiedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedOn' in table 'KMOasisAttendances' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.ModifiedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisAttendances.ModifiedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedBy' in table 'KMOasisAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisAttendances.ModifiedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgDateNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.ChgDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgDateNull()
            Me(Me.tableKMOasisAttendances.ChgDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgUserNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.ChgUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgUserNull()
            Me(Me.tableKMOasisAttendances.ChgUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildIDNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.ChildIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildIDNull()
            Me(Me.tableKMOasisAttendances.ChildIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.FirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFirstNameNull()
            Me(Me.tableKMOasisAttendances.FirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSurnameNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.SurnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSurnameNull()
            Me(Me.tableKMOasisAttendances.SurnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsClassIDNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.ClassIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetClassIDNull()
            Me(Me.tableKMOasisAttendances.ClassIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildsNameNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.ChildsNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildsNameNull()
            Me(Me.tableKMOasisAttendances.ChildsNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsClassNameNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.ClassNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetClassNameNull()
            Me(Me.tableKMOasisAttendances.ClassNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYearWeekNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.YearWeekColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYearWeekNull()
            Me(Me.tableKMOasisAttendances.YearWeekColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMondayBookedNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.MondayBookedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMondayBookedNull()
            Me(Me.tableKMOasisAttendances.MondayBookedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTuesdayBookedNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisAttendances.TuesdayBookedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTuesdayBookedNull()
            Me(Me.tableKMOasisAttendances.TuesdayBookedColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
