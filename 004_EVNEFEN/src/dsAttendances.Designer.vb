Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class dsAttendances
    Inherits Global.System.Data.DataSet
    
    Private tableDispAttendences As DispAttendencesDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DispAttendences() As DispAttendencesDataTable
        Get
            Return Me.tableDispAttendences
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsAttendances = CType(MyBase.Clone,dsAttendances)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDispAttendences = CType(MyBase.Tables("DispAttendences"),DispAttendencesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDispAttendences) Is Nothing) Then
                Me.tableDispAttendences.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsAttendances"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsAttendances.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDispAttendences = New DispAttendencesDataTable()
        MyBase.Tables.Add(Me.tableDispAttendences)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class DispAttendencesDataTable
        Inherits Global.System.Data.TypedTableBase(Of DispAttendencesRow)
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnChildID As Global.System.Data.DataColumn
        
        Private columnYearWeek As Global.System.Data.DataColumn
        
        Private columnWeekEnding As Global.System.Data.DataColumn
        
        Private columnCCBApprovalID As Global.System.Data.DataColumn
        
        Private columnFaCSIAEnrolmentID As Global.System.Data.DataColumn
        
        Private columnTypeOfCareCode As Global.System.Data.DataColumn
        
        Private columnTransactionID As Global.System.Data.DataColumn
        
        Private columnAttendanceID As Global.System.Data.DataColumn
        
        Private columnChargedStandardHours As Global.System.Data.DataColumn
        
        Private columnFeeForChargedStandardHours As Global.System.Data.DataColumn
        
        Private columnFeeForAllChargedHours As Global.System.Data.DataColumn
        
        Private columnTotalFee As Global.System.Data.DataColumn
        
        Private columnNumberOfAbsences As Global.System.Data.DataColumn
        
        Private columnClaimedPeriodsof24HourCare As Global.System.Data.DataColumn
        
        Private columnChargedJFAStandardHours As Global.System.Data.DataColumn
        
        Private columnFeeforChargedJFAStandardHours As Global.System.Data.DataColumn
        
        Private columnFeeForAllChargedJFAHours As Global.System.Data.DataColumn
        
        Private columnTotalJFAFee As Global.System.Data.DataColumn
        
        Private columnClaimedMultipleChildCount As Global.System.Data.DataColumn
        
        Private columnExtendedHoursReason As Global.System.Data.DataColumn
        
        Private columnSpecialReason As Global.System.Data.DataColumn
        
        Private columnUploaded As Global.System.Data.DataColumn
        
        Private columnSynchronized As Global.System.Data.DataColumn
        
        Private columnErrors As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DispAttendences"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YearWeekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYearWeek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WeekEndingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeekEnding
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCBApprovalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCBApprovalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FaCSIAEnrolmentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFaCSIAEnrolmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TypeOfCareCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeOfCareCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TransactionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransactionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AttendanceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendanceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChargedStandardHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChargedStandardHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FeeForChargedStandardHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeeForChargedStandardHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FeeForAllChargedHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeeForAllChargedHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalFee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberOfAbsencesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOfAbsences
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClaimedPeriodsof24HourCareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClaimedPeriodsof24HourCare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChargedJFAStandardHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChargedJFAStandardHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FeeforChargedJFAStandardHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeeforChargedJFAStandardHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FeeForAllChargedJFAHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeeForAllChargedJFAHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalJFAFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalJFAFee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClaimedMultipleChildCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClaimedMultipleChildCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExtendedHoursReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtendedHoursReason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpecialReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecialReason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UploadedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUploaded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SynchronizedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSynchronized
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ErrorsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrors
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DispAttendencesDataTable = CType(MyBase.Clone,DispAttendencesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DispAttendencesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnYearWeek = MyBase.Columns("YearWeek")
            Me.columnWeekEnding = MyBase.Columns("WeekEnding")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnFaCSIAEnrolmentID = MyBase.Columns("FaCSIAEnrolmentID")
            Me.columnTypeOfCareCode = MyBase.Columns("TypeOfCareCode")
            Me.columnTransactionID = MyBase.Columns("TransactionID")
            Me.columnAttendanceID = MyBase.Columns("AttendanceID")
            Me.columnChargedStandardHours = MyBase.Columns("ChargedStandardHours")
            Me.columnFeeForChargedStandardHours = MyBase.Columns("FeeForChargedStandardHours")
            Me.columnFeeForAllChargedHours = MyBase.Columns("FeeForAllChargedHours")
            Me.columnTotalFee = MyBase.Columns("TotalFee")
            Me.columnNumberOfAbsences = MyBase.Columns("NumberOfAbsences")
            Me.columnClaimedPeriodsof24HourCare = MyBase.Columns("ClaimedPeriodsof24HourCare")
            Me.columnChargedJFAStandardHours = MyBase.Columns("ChargedJFAStandardHours")
            Me.columnFeeforChargedJFAStandardHours = MyBase.Columns("FeeforChargedJFAStandardHours")
            Me.columnFeeForAllChargedJFAHours = MyBase.Columns("FeeForAllChargedJFAHours")
            Me.columnTotalJFAFee = MyBase.Columns("TotalJFAFee")
            Me.columnClaimedMultipleChildCount = MyBase.Columns("ClaimedMultipleChildCount")
            Me.columnExtendedHoursReason = MyBase.Columns("ExtendedHoursReason")
            Me.columnSpecialReason = MyBase.Columns("SpecialReason")
            Me.columnUploaded = MyBase.Columns("Uploaded")
            Me.columnSynchronized = MyBase.Columns("Synchronized")
            Me.columnErrors = MyBase.Columns("Errors")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnYearWeek = New Global.System.Data.DataColumn("YearWeek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearWeek)
            Me.columnWeekEnding = New Global.System.Data.DataColumn("WeekEnding", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekEnding)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnFaCSIAEnrolmentID = New Global.System.Data.DataColumn("FaCSIAEnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaCSIAEnrolmentID)
            Me.columnTypeOfCareCode = New Global.System.Data.DataColumn("TypeOfCareCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeOfCareCode)
            Me.columnTransactionID = New Global.System.Data.DataColumn("TransactionID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionID)
            Me.columnAttendanceID = New Global.System.Data.DataColumn("AttendanceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceID)
            Me.columnChargedStandardHours = New Global.System.Data.DataColumn("ChargedStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargedStandardHours)
            Me.columnFeeForChargedStandardHours = New Global.System.Data.DataColumn("FeeForChargedStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForChargedStandardHours)
            Me.columnFeeForAllChargedHours = New Global.System.Data.DataColumn("FeeForAllChargedHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForAllChargedHours)
            Me.columnTotalFee = New Global.System.Data.DataColumn("TotalFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalFee)
            Me.columnNumberOfAbsences = New Global.System.Data.DataColumn("NumberOfAbsences", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberOfAbsences)
            Me.columnClaimedPeriodsof24HourCare = New Global.System.Data.DataColumn("ClaimedPeriodsof24HourCare", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClaimedPeriodsof24HourCare)
            Me.columnChargedJFAStandardHours = New Global.System.Data.DataColumn("ChargedJFAStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargedJFAStandardHours)
            Me.columnFeeforChargedJFAStandardHours = New Global.System.Data.DataColumn("FeeforChargedJFAStandardHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeforChargedJFAStandardHours)
            Me.columnFeeForAllChargedJFAHours = New Global.System.Data.DataColumn("FeeForAllChargedJFAHours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeeForAllChargedJFAHours)
            Me.columnTotalJFAFee = New Global.System.Data.DataColumn("TotalJFAFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalJFAFee)
            Me.columnClaimedMultipleChildCount = New Global.System.Data.DataColumn("ClaimedMultipleChildCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClaimedMultipleChildCount)
            Me.columnExtendedHoursReason = New Global.System.Data.DataColumn("ExtendedHoursReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtendedHoursReason)
            Me.columnSpecialReason = New Global.System.Data.DataColumn("SpecialReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialReason)
            Me.columnUploaded = New Global.System.Data.DataColumn("Uploaded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUploaded)
            Me.columnSynchronized = New Global.System.Data.DataColumn("Synchronized", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSynchronized)
            Me.columnErrors = New Global.System.Data.DataColumn("Errors", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrors)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DispAttendencesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DispAttendencesRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DispAttendencesRow
        Inherits Global.System.Data.DataRow
        
        Private tableDispAttendences As DispAttendencesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDispAttendences = CType(Me.Table,DispAttendencesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selected() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.SelectedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Selected' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.SelectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.ChildIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildID' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.ChildIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YearWeek() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.YearWeekColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YearWeek' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.YearWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WeekEnding() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.WeekEndingColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeekEnding' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.WeekEndingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCBApprovalID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.CCBApprovalIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalID' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.CCBApprovalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaCSIAEnrolmentID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.FaCSIAEnrolmentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FaCSIAEnrolmentID' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.FaCSIAEnrolmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TypeOfCareCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.TypeOfCareCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeOfCareCode' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.TypeOfCareCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TransactionID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.TransactionIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransactionID' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.TransactionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AttendanceID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.AttendanceIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttendanceID' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.AttendanceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChargedStandardHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.ChargedStandardHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargedStandardHours' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.ChargedStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FeeForChargedStandardHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.FeeForChargedStandardHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeeForChargedStandardHours' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.FeeForChargedStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FeeForAllChargedHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.FeeForAllChargedHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeeForAllChargedHours' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.FeeForAllChargedHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.TotalFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalFee' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.TotalFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberOfAbsences() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.NumberOfAbsencesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumberOfAbsences' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.NumberOfAbsencesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClaimedPeriodsof24HourCare() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.ClaimedPeriodsof24HourCareColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClaimedPeriodsof24HourCare' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.ClaimedPeriodsof24HourCareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChargedJFAStandardHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.ChargedJFAStandardHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargedJFAStandardHours' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.ChargedJFAStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FeeforChargedJFAStandardHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.FeeforChargedJFAStandardHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeeforChargedJFAStandardHours' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.FeeforChargedJFAStandardHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FeeForAllChargedJFAHours() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.FeeForAllChargedJFAHoursColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeeForAllChargedJFAHours' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.FeeForAllChargedJFAHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TotalJFAFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.TotalJFAFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalJFAFee' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.TotalJFAFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClaimedMultipleChildCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.ClaimedMultipleChildCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClaimedMultipleChildCount' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.ClaimedMultipleChildCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExtendedHoursReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.ExtendedHoursReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtendedHoursReason' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.ExtendedHoursReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SpecialReason() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.SpecialReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecialReason' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.SpecialReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Uploaded() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.UploadedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Uploaded' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.UploadedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Synchronized() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.SynchronizedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Synchronized' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.SynchronizedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Errors() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispAttendences.ErrorsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Errors' in table 'DispAttendences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispAttendences.ErrorsColumn) = value
            End Set
        End Property
        
    End Class
End Class
