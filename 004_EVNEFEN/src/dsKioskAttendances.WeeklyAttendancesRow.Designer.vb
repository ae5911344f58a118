Option Strict Off
Option Explicit On

Partial Public Class dsKioskAttendances
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WeeklyAttendancesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonInImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.MonInImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonInImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.MonInImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueInName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.TueInNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueInName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.TueInNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueInTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.TueInTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueInTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.TueInTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueInImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.TueInImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueInImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.TueInImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedInName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.WedInNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedInName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.WedInNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedInTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.WedInTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedInTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.WedInTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedInImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.WedInImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedInImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.WedInImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuInName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.ThuInNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuInName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.ThuInNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuInTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.ThuInTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuInTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.ThuInTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuInImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.ThuInImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuInImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.ThuInImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriInName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.FriInNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriInName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.FriInNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriInTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.FriInTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriInTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.FriInTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriInImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.FriInImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriInImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.FriInImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonOutName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.MonOutNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonOutName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.MonOutNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonOutTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.MonOutTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonOutTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.MonOutTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonOutImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.MonOutImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonOutImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.MonOutImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueOutName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.TueOutNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueOutName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.TueOutNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueOutTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.TueOutTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueOutTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.TueOutTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueOutImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.TueOutImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueOutImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.TueOutImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedOutName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.WedOutNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedOutName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.WedOutNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedOutTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.WedOutTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedOutTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.WedOutTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedOutImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.WedOutImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedOutImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.WedOutImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuOutName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.ThuOutNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuOutName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.ThuOutNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuOutTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.ThuOutTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuOutTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.ThuOutTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuOutImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.ThuOutImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuOutImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.ThuOutImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriOutName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.FriOutNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriOutName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.FriOutNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriOutTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.FriOutTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriOutTime' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.FriOutTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriOutImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.FriOutImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriOutImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.FriOutImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonAbsentName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.MonAbsentNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonAbsentName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.MonAbsentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MonAbsentImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.MonAbsentImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonAbsentImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.MonAbsentImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueAbsentName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.TueAbsentNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueAbsentName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.TueAbsentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TueAbsentImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.TueAbsentImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TueAbsentImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.TueAbsentImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedAbsentName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.WedAbsentNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedAbsentName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.WedAbsentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WedAbsentImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.WedAbsentImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WedAbsentImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.WedAbsentImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuAbsentName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.ThuAbsentNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuAbsentName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.ThuAbsentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ThuAbsentImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.ThuAbsentImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ThuAbsentImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.ThuAbsentImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriAbsentName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.FriAbsentNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriAbsentName' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.FriAbsentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FriAbsentImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWeeklyAttendances.FriAbsentImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FriAbsentImage' in table 'WeeklyAttendances' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWeeklyAttendances.FriAbsentImageColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
