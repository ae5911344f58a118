' Strongly typed row classes for a data set holding enrolment cases and their care-hour and
' support-hour child rows, each exposing table columns as properties over the untyped DataRow
' indexer. Every row reaches its column objects through a cached reference to its own typed table,
' so no column lookup by name is needed. Most getters cast the stored value and turn the
' InvalidCastException raised by DBNull into a StrongTypingException, so callers should test the
' matching IsXNull function first; the guardian name getters return an empty string instead. Child
' rows reach their enrolment case through a relation looked up by name on their table, and each
' SetXNull method writes DBNull so that the matching IsXNull then reports True.
Option Strict Off
Option Explicit On

Partial Public Class dsISS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CareHoursRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table that owns this row; every IsXNull and SetXNull method of this class reads
        ''' its column object from here, so each of them fails with a null reference if this field
        ''' is Nothing.
        ''' </summary>
        Private tableCareHours As CareHoursDataTable
        
        ''' <summary>
        ''' Navigates the relation named EnrolmentCase_CareHours in the table's ParentRelations. The
        ''' getter returns the enrolment case whose key matches this row's related column values,
        ''' and the setter links this row to the given case by copying that case's key values into
        ''' this row. The relation is found only by this exact name, so renaming the relation in the
        ''' schema needs the same change here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentCaseRowParent() As EnrolmentCaseRow
            Get
                ' GetParentRow returns Nothing when no enrolment case matches, and Nothing passes
                ' through CType unchanged, so callers must check the result before using it.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("EnrolmentCase_CareHours")),EnrolmentCaseRow)
            End Get
            Set
                ' Passing Nothing as the value detaches the row: SetParentRow with a null parent
                ' sets the related child columns to DBNull.
                Me.SetParentRow(value, Me.Table.ParentRelations("EnrolmentCase_CareHours"))
            End Set
        End Property
        
        ''' <summary>
        ''' Tests the EnrolmentId column for DBNull through DataRow.IsNull, using the column object
        ''' cached on the typed table instead of a name lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEnrolmentIdNull() As Boolean
            Return Me.IsNull(Me.tableCareHours.EnrolmentIdColumn)
        End Function
        
        ''' <summary>
        ''' Writing Convert.DBNull marks the column as null in the DataRow sense, so
        ''' IsEnrolmentIdNull returns True afterwards; if the column does not allow DBNull, the
        ''' assignment raises an exception instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEnrolmentIdNull()
            Me(Me.tableCareHours.EnrolmentIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same DBNull test for ISCaseId; a True result means the value is absent, not that it is
        ''' an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsISCaseIdNull() As Boolean
            Return Me.IsNull(Me.tableCareHours.ISCaseIdColumn)
        End Function
        
        ''' <summary>
        ''' Clears ISCaseId to DBNull; the assignment passes through the DataRow indexer, so column
        ''' change events fire just as they do for an ordinary value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetISCaseIdNull()
            Me(Me.tableCareHours.ISCaseIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether DayOfCare holds DBNull, which is the only reliable way to detect a
        ''' missing day on this row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDayOfCareNull() As Boolean
            Return Me.IsNull(Me.tableCareHours.DayOfCareColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull into DayOfCare; afterwards IsDayOfCareNull returns True until a value is
        ''' assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDayOfCareNull()
            Me(Me.tableCareHours.DayOfCareColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' DBNull test for PaymentType, the same check the support-hour row offers for its own
        ''' PaymentType column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPaymentTypeNull() As Boolean
            Return Me.IsNull(Me.tableCareHours.PaymentTypeColumn)
        End Function
        
        ''' <summary>
        ''' Sets PaymentType to DBNull through the cached column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPaymentTypeNull()
            Me(Me.tableCareHours.PaymentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether MaximumHrsForSetting is DBNull; a stored zero is a value and returns
        ''' False here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMaximumHrsForSettingNull() As Boolean
            Return Me.IsNull(Me.tableCareHours.MaximumHrsForSettingColumn)
        End Function
        
        ''' <summary>
        ''' Clears MaximumHrsForSetting to DBNull, which the table rejects with an exception when
        ''' the column does not allow nulls.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMaximumHrsForSettingNull()
            Me(Me.tableCareHours.MaximumHrsForSettingColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SupportHoursRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Set once by the constructor and read by every property and null helper of this row to
        ''' reach the SupportHours column objects.
        ''' </summary>
        Private tableSupportHours As SupportHoursDataTable
        
        ''' <summary>
        ''' Rows are built by their table through a DataRowBuilder, which is why the constructor is
        ''' Friend and cannot be called from outside the assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first, because Me.Table is only available once the
            ' underlying DataRow is attached to its table.
            MyBase.New(rb)
            ' The cast fails with InvalidCastException if the builder belongs to a table of a
            ' different type, so a row of this class always holds a SupportHours table here.
            Me.tableSupportHours = CType(Me.Table,SupportHoursDataTable)
        End Sub
        
        ''' <summary>
        ''' Returns the stored value cast to String. A DBNull value cannot be cast, so a null column
        ''' surfaces as a StrongTypingException that names the column and table and keeps the
        ''' InvalidCastException as its inner exception. For example, after SetEnrolmentIdNull this
        ''' getter throws instead of returning Nothing or an empty string, so IsEnrolmentIdNull
        ''' should be checked first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentId() As String
            Get
                ' Only InvalidCastException is caught; any other failure, such as reading from a
                ' deleted row, propagates unchanged.
                Try 
                    Return CType(Me(Me.tableSupportHours.EnrolmentIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentId' in table 'SupportHours' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigns through the DataRow indexer, which checks the value against the column's
                ' data type and raises the table's column change events.
                Me(Me.tableSupportHours.EnrolmentIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String wrapper over ISCaseId that throws StrongTypingException on DBNull, in the same
        ''' way as EnrolmentId.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISCaseId() As String
            Get
                Try 
                    Return CType(Me(Me.tableSupportHours.ISCaseIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISCaseId' in table 'SupportHours' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupportHours.ISCaseIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' PaymentType as text; a null column throws here, so test IsPaymentTypeNull before reading
        ''' it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PaymentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableSupportHours.PaymentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentType' in table 'SupportHours' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupportHours.PaymentTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Period is returned exactly as stored, as a string; no date or range parsing happens in
        ''' this row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Period() As String
            Get
                Try 
                    Return CType(Me(Me.tableSupportHours.PeriodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Period' in table 'SupportHours' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupportHours.PeriodColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hours is stored and returned as text, so any arithmetic needs the caller to parse it
        ''' first; a stored "7.5", for example, comes back as that string, not as a number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Hours() As String
            Get
                Try 
                    Return CType(Me(Me.tableSupportHours.HoursColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hours' in table 'SupportHours' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupportHours.HoursColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tolerance is also held as text, so comparing it against Hours means parsing both values
        ''' before any numeric comparison.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tolerance() As String
            Get
                Try 
                    Return CType(Me(Me.tableSupportHours.ToleranceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tolerance' in table 'SupportHours' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupportHours.ToleranceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Balance is returned as stored text; a null balance throws StrongTypingException rather
        ''' than reading as zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Balance() As String
            Get
                Try 
                    Return CType(Me(Me.tableSupportHours.BalanceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Balance' in table 'SupportHours' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupportHours.BalanceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same parent navigation as the care-hour row, but through the relation named
        ''' EnrolmentCase_SupportHours; the getter returns Nothing when no case matches, and setting
        ''' Nothing clears the related child columns to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentCaseRowParent() As EnrolmentCaseRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("EnrolmentCase_SupportHours")),EnrolmentCaseRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("EnrolmentCase_SupportHours"))
            End Set
        End Property
        
        ''' <summary>
        ''' DBNull test for EnrolmentId; reading the EnrolmentId property when this returns True
        ''' throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEnrolmentIdNull() As Boolean
            Return Me.IsNull(Me.tableSupportHours.EnrolmentIdColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull, after which the EnrolmentId getter throws until a new value is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEnrolmentIdNull()
            Me(Me.tableSupportHours.EnrolmentIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard to call before reading ISCaseId through its typed property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsISCaseIdNull() As Boolean
            Return Me.IsNull(Me.tableSupportHours.ISCaseIdColumn)
        End Function
        
        ''' <summary>
        ''' Clears ISCaseId to DBNull through the cached column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetISCaseIdNull()
            Me(Me.tableSupportHours.ISCaseIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the PaymentType getter, which throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPaymentTypeNull() As Boolean
            Return Me.IsNull(Me.tableSupportHours.PaymentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPaymentTypeNull()
            Me(Me.tableSupportHours.PaymentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for Period; True means DBNull, while an empty string stored in the column returns
        ''' False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPeriodNull() As Boolean
            Return Me.IsNull(Me.tableSupportHours.PeriodColumn)
        End Function
        
        ''' <summary>
        ''' Sets Period to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPeriodNull()
            Me(Me.tableSupportHours.PeriodColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for Hours; check it before parsing the text returned by the Hours property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHoursNull() As Boolean
            Return Me.IsNull(Me.tableSupportHours.HoursColumn)
        End Function
        
        ''' <summary>
        ''' Clears Hours to DBNull, which is different from storing "0" or an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHoursNull()
            Me(Me.tableSupportHours.HoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Tolerance getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsToleranceNull() As Boolean
            Return Me.IsNull(Me.tableSupportHours.ToleranceColumn)
        End Function
        
        ''' <summary>
        ''' Sets Tolerance to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetToleranceNull()
            Me(Me.tableSupportHours.ToleranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the Balance getter, which otherwise throws on a null balance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBalanceNull() As Boolean
            Return Me.IsNull(Me.tableSupportHours.BalanceColumn)
        End Function
        
        ''' <summary>
        ''' Clears Balance to DBNull; IsBalanceNull then returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBalanceNull()
            Me(Me.tableSupportHours.BalanceColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EnrolmentCaseRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached EnrolmentCase table, set once in the constructor and used by every property of
        ''' this row to reach its columns.
        ''' </summary>
        Private tableEnrolmentCase As EnrolmentCaseDataTable
        
        ''' <summary>
        ''' Friend constructor fed by the table's DataRowBuilder; the base call must come first so
        ''' that Me.Table is set before the cast that follows it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEnrolmentCase = CType(Me.Table,EnrolmentCaseDataTable)
        End Sub
        
        ''' <summary>
        ''' ISCaseID as text, with the same DBNull-to-StrongTypingException wrapping as the child
        ''' rows use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISCaseID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.ISCaseIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ISCaseID' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.ISCaseIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' EnrolmentID as text; a null value throws StrongTypingException instead of returning an
        ''' empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EnrolmentID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.EnrolmentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnrolmentID' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.EnrolmentIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CCBApprovalID is returned as stored; a null value throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalID() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.CCBApprovalIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalID' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.CCBApprovalIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Type is returned as the stored string, with no mapping to an enumeration.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.TypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This column is read as Date, not String. DBNull also fails the Date cast with
        ''' InvalidCastException, so a missing start date raises the same StrongTypingException as
        ''' the text columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Deemed() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.DeemedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Deemed' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.DeemedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' EndDate is held as String, unlike StartDate, so any comparison between the two needs
        ''' EndDate converted to a date first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EndDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.EndDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.EndDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ChildCRN as text; DBNull throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.ChildCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildCRN' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.ChildCRNColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ChildFirstName throws on DBNull, unlike the guardian name properties further down, which
        ''' return an empty string instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.ChildFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildFirstName' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.ChildFirstNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ChildLastName throws StrongTypingException when the column is DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.ChildLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildLastName' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.ChildLastNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ChildMiddleName throws on DBNull even though a middle name may be absent, so callers
        ''' must handle that case themselves.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildMiddleName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.ChildMiddleNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildMiddleName' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.ChildMiddleNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Child is returned as stored text, with the same DBNull behaviour as the other child
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Child() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.ChildColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Child' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.ChildColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ChildDOB is held as text, not Date, so date arithmetic such as computing an age needs
        ''' the caller to parse it first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildDOB() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.ChildDOBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildDOB' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.ChildDOBColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ChildGender is returned as the stored string without any mapping.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildGender() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.ChildGenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildGender' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.ChildGenderColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' GuardianCRN throws StrongTypingException on DBNull, unlike the guardian name properties
        ''' after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardianCRN() As String
            Get
                Try 
                    Return CType(Me(Me.tableEnrolmentCase.GuardianCRNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GuardianCRN' in table 'EnrolmentCase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEnrolmentCase.GuardianCRNColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the properties above, a DBNull value reads as String.Empty instead of throwing,
        ''' so DBNull and a stored empty string look the same through this getter;
        ''' IsGuardianFirstNameNull tells them apart. For example, a row with DBNull and a row
        ''' holding "" both return "" here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardianFirstName() As String
            Get
                ' Checking for null before the cast is what avoids the InvalidCastException that
                ' the other getters catch and rethrow.
                If Me.IsGuardianFirstNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableEnrolmentCase.GuardianFirstNameColumn),String)
                End If
            End Get
            Set
                ' The setter does not turn an empty string back into DBNull, so writing back a
                ' value read from a null column stores "" and the column stops being null.
                Me(Me.tableEnrolmentCase.GuardianFirstNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' GuardianLastName reads DBNull as String.Empty, with the same loss of the
        ''' null-versus-empty distinction as GuardianFirstName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardianLastName() As String
            Get
                If Me.IsGuardianLastNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableEnrolmentCase.GuardianLastNameColumn),String)
                End If
            End Get
            Set
                ' Stores the value as given; assigning the "" read from a null column makes
                ' IsGuardianLastNameNull return False from then on.
                Me(Me.tableEnrolmentCase.GuardianLastNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' GuardianMiddleName returns String.Empty for DBNull, so an absent middle name needs no
        ''' null check before it is joined with the other name parts.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GuardianMiddleName() As String
            Get
                If Me.IsGuardianMiddleNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableEnrolmentCase.GuardianMiddleNameColumn),String)
                End If
            End Get
            Set
                ' Writing "" here replaces DBNull with an empty string; call
                ' SetGuardianMiddleNameNull instead to keep the column null.
                Me(Me.tableEnrolmentCase.GuardianMiddleNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
