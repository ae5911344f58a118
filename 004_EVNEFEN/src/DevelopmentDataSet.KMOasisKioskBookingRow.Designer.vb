Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class KMOasisKioskBookingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MondayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.MondayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MondayBooked' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.MondayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TuesdayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.TuesdayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TuesdayBooked' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.TuesdayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WednesdayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.WednesdayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WednesdayBooked' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.WednesdayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThursdayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.ThursdayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThursdayBooked' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.ThursdayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FridayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.FridayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FridayBooked' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.FridayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SaturdayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.SaturdayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SaturdayBooked' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.SaturdayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SundayBooked() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.SundayBookedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SundayBooked' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.SundayBookedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MondayReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.MondayReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MondayReference' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.MondayReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TuesdayReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.TuesdayReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TuesdayReference' in table 'KMOasisKioskBooking' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.TuesdayReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WednesdayReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.WednesdayReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WednesdayReference' in table 'KMOasisKioskBooking' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.WednesdayReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThursdayReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.ThursdayReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThursdayReference' in table 'KMOasisKioskBooking' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.ThursdayReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FridayReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.FridayReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FridayReference' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.FridayReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SaturdayReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.SaturdayReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SaturdayReference' in table 'KMOasisKioskBooking' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.SaturdayReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SundayReference() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.SundayReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SundayReference' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.SundayReferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.GuardiansFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansFirstName' in table 'KMOasisKioskBooking' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.GuardiansFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.GuardiansSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansSurname' in table 'KMOasisKioskBooking' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.GuardiansSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.GuardiansEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansEmail' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.GuardiansEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansHomePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.GuardiansHomePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansHomePhone' in table 'KMOasisKioskBooking' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.GuardiansHomePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardiansMobilePhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.GuardiansMobilePhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardiansMobilePhone' in table 'KMOasisKioskBooking' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.GuardiansMobilePhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.PartnersFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersFirstName' in table 'KMOasisKioskBooking' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.PartnersFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersSurname() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.PartnersSurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersSurname' in table 'KMOasisKioskBooking' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.PartnersSurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PartnersPhone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.PartnersPhone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartnersPhone1' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.PartnersPhone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact1Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact1NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact1Name' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact1NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact1Phone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact1Phone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact1Phone1' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact1Phone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact1Phone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact1Phone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact1Phone2' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact1Phone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact2Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact2NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact2Name' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact2NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact2Phone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact2Phone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact2Phone1' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact2Phone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact2Phone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact2Phone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact2Phone2' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact2Phone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact3Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact3NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3Name' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact3NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact3Phone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact3Phone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3Phone1' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact3Phone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmergenceyContact3Phone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.EmergenceyContact3Phone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmergenceyContact3Phone2' in table 'KMOasisKioskBooking' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.EmergenceyContact3Phone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.ModifiedOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedOn' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.ModifiedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModifiedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableKMOasisKioskBooking.ModifiedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedBy' in table 'KMOasisKioskBooking' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableKMOasisKioskBooking.ModifiedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgDateNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisKioskBooking.ChgDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgDateNull()
            Me(Me.tableKMOasisKioskBooking.ChgDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgUserNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisKioskBooking.ChgUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgUserNull()
            Me(Me.tableKMOasisKioskBooking.ChgUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildGUIDNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisKioskBooking.ChildGUIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildGUIDNull()
            Me(Me.tableKMOasisKioskBooking.ChildGUIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildIDNull() As Boolean
            Return Me.IsNull(Me.tableKMOasisKioskBooking.ChildIDColumn)
        End Function
        
    End Class
    
End Class
