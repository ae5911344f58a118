Option Strict Off
Option Explicit On

Partial Public Class dsISS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ISCaseViewerRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIPLastNameNull()
            Me(Me.tableISCaseViewer.IPLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIAOrgNameNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.IAOrgNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIAOrgNameNull()
            Me(Me.tableISCaseViewer.IAOrgNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgDateNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.ChgDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgDateNull()
            Me(Me.tableISCaseViewer.ChgDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChgUserNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.ChgUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChgUserNull()
            Me(Me.tableISCaseViewer.ChgUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAllowedNonFTFHoursNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.AllowedNonFTFHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAllowedNonFTFHoursNull()
            Me(Me.tableISCaseViewer.AllowedNonFTFHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNonFTFHoursBalanceNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.NonFTFHoursBalanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNonFTFHoursBalanceNull()
            Me(Me.tableISCaseViewer.NonFTFHoursBalanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEnrolmentTypeNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.EnrolmentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEnrolmentTypeNull()
            Me(Me.tableISCaseViewer.EnrolmentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEnrolmentStatusNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.EnrolmentStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEnrolmentStatusNull()
            Me(Me.tableISCaseViewer.EnrolmentStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.ChildFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildFirstNameNull()
            Me(Me.tableISCaseViewer.ChildFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChildLastNameNull() As Boolean
            Return Me.IsNull(Me.tableISCaseViewer.ChildLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildLastNameNull()
            Me(Me.tableISCaseViewer.ChildLastNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ISCaseEnrolmentRow
        Inherits Global.System.Data.DataRow
        
        Private tableISCaseEnrolment As ISCaseEnrolmentDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableISCaseEnrolment = CType(Me.Table,ISCaseEnrolmentDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentId() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.EnrolmentIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentId' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.EnrolmentIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISCaseId() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.ISCaseIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISCaseId' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.ISCaseIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StartDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.StartDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EndDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.EndDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReviewDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.ReviewDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReviewDate' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.ReviewDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISFFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.ISFFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISFFirstName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.ISFFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISFLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.ISFLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISFLastName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.ISFLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Setting() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.SettingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Setting' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.SettingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISARegion() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.ISARegionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISARegion' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.ISARegionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISAOrgName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.ISAOrgNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISAOrgName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.ISAOrgNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalISNonFaceToFaceHrsAllowed() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.TotalISNonFaceToFaceHrsAllowedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalISNonFaceToFaceHrsAllowed' in table 'ISCaseEnrolment' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.TotalISNonFaceToFaceHrsAllowedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISNonFaceToFaceHrsBalance() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.ISNonFaceToFaceHrsBalanceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISNonFaceToFaceHrsBalance' in table 'ISCaseEnrolment' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.ISNonFaceToFaceHrsBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrimaryCarerId() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.PrimaryCarerIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrimaryCarerId' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.PrimaryCarerIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrimaryCarerFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.PrimaryCarerFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrimaryCarerFirstName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.PrimaryCarerFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrimaryCarerLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.PrimaryCarerLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrimaryCarerLastName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.PrimaryCarerLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PrimayCarerPostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.PrimayCarerPostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrimayCarerPostCode' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.PrimayCarerPostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Backup2CarerId() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.Backup2CarerIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Backup2CarerId' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.Backup2CarerIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Backup2CarerFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.Backup2CarerFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Backup2CarerFirstName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.Backup2CarerFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Backup2CarerLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.Backup2CarerLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Backup2CarerLastName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.Backup2CarerLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Backup2CarerPostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.Backup2CarerPostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Backup2CarerPostCode' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.Backup2CarerPostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Backup3CarerId() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.Backup3CarerIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Backup3CarerId' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.Backup3CarerIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Backup3CarerFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.Backup3CarerFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Backup3CarerFirstName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.Backup3CarerFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Backup3CarerLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.Backup3CarerLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Backup3CarerLastName' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.Backup3CarerLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Backup3CarerPostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableISCaseEnrolment.Backup3CarerPostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Backup3CarerPostCode' in table 'ISCaseEnrolment' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableISCaseEnrolment.Backup3CarerPostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEnrolmentIdNull() As Boolean
            Return Me.IsNull(Me.tableISCaseEnrolment.EnrolmentIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEnrolmentIdNull()
            Me(Me.tableISCaseEnrolment.EnrolmentIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsISCaseIdNull() As Boolean
            Return Me.IsNull(Me.tableISCaseEnrolment.ISCaseIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetISCaseIdNull()
            Me(Me.tableISCaseEnrolment.ISCaseIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tableISCaseEnrolment.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStartDateNull()
            Me(Me.tableISCaseEnrolment.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
