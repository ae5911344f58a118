Option Strict Off
Option Explicit On

Partial Public Class dsEziPayments
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EziReportRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StartedSchool() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.StartedSchoolColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartedSchool' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.StartedSchoolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SchoolID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SchoolIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SchoolID' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SchoolIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmployeeSponsored() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.EmployeeSponsoredColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeSponsored' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.EmployeeSponsoredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OnWaitingList() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.OnWaitingListColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OnWaitingList' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.OnWaitingListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Applied() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.AppliedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Applied' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.AppliedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Active() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Active' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ActivateOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ActivateOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActivateOn' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ActivateOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeactivateOn() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.DeactivateOnColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeactivateOn' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.DeactivateOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Children_Visible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.Children_VisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Children_Visible' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.Children_VisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Priority() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.PriorityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Priority' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.PriorityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BondOpeningBalance() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.BondOpeningBalanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BondOpeningBalance' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.BondOpeningBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BondCurrentBalance() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.BondCurrentBalanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BondCurrentBalance' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.BondCurrentBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FirstDay() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.FirstDayColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstDay' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.FirstDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sickdays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SickdaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sickdays' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SickdaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Children_CentreID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.Children_CentreIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Children_CentreID' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.Children_CentreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HoursInOtherCare() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.HoursInOtherCareColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HoursInOtherCare' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.HoursInOtherCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DefaultBookingType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.DefaultBookingTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultBookingType' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.DefaultBookingTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotEligibleForCA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.NotEligibleForCAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotEligibleForCA' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.NotEligibleForCAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Medication() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.MedicationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Medication' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.MedicationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Allergies() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.AllergiesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Allergies' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.AllergiesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportAMID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.TransportAMIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportAMID' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.TransportAMIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportPMID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.TransportPMIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportPMID' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.TransportPMIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportAMComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.TransportAMCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportAMComment' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.TransportAMCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportPMComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.TransportPMCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportPMComment' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.TransportPMCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransportLinkedToBookings() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.TransportLinkedToBookingsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransportLinkedToBookings' in table 'EziReport' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.TransportLinkedToBookingsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.MonAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonAM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.MonAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.MonPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonPM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.MonPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.TueAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueAM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.TueAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TuePM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.TuePMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TuePM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.TuePMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.WedAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedAM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.WedAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.WedPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedPM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.WedPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ThuAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuAM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ThuAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.ThuPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuPM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.ThuPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.FriAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriAM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.FriAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.FriPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriPM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.FriPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SatAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SatAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SatAM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SatAMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SatPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SatPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SatPM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SatPMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SunAM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEziReport.SunAMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SunAM' in table 'EziReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEziReport.SunAMColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
