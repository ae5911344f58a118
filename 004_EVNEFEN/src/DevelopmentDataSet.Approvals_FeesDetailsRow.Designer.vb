Option Strict Off
Option Explicit On

Partial Public Class DevelopmentDataSet
  Inherits Global.System.Data.DataSet
  
  Partial Public Class Approvals_FeesDetailsRow
    Inherits Global.System.Data.DataRow
    
    Private tableApprovals_FeesDetails As Approvals_FeesDetailsDataTable
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property AfternoonTeaIncluded() As Boolean
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesDetails.AfternoonTeaIncludedColumn),Boolean)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'AfternoonTeaIncluded' in table 'Approvals_FeesDetails' is DBNu"& _ 
              "ll.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesDetails.AfternoonTeaIncludedColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property OtherMealsIncluded() As Boolean
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesDetails.OtherMealsIncludedColumn),Boolean)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'OtherMealsIncluded' in table 'Approvals_FeesDetails' is DBNul"& _ 
              "l.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesDetails.OtherMealsIncludedColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property FeeHeaderRowID() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesDetails.FeeHeaderRowIDColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'FeeHeaderRowID' in table 'Approvals_FeesDetails' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesDetails.FeeHeaderRowIDColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property CCBApprovalID() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesDetails.CCBApprovalIDColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalID' in table 'Approvals_FeesDetails' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesDetails.CCBApprovalIDColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ModifiedOn() As Date
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesDetails.ModifiedOnColumn),Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedOn' in table 'Approvals_FeesDetails' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesDetails.ModifiedOnColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ModifiedBy() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesDetails.ModifiedByColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'ModifiedBy' in table 'Approvals_FeesDetails' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesDetails.ModifiedByColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsChgDateNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.ChgDateColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetChgDateNull()
      Me(Me.tableApprovals_FeesDetails.ChgDateColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsChgUserNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.ChgUserColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetChgUserNull()
      Me(Me.tableApprovals_FeesDetails.ChgUserColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsFeeDetailRowIDNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.FeeDetailRowIDColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetFeeDetailRowIDNull()
      Me(Me.tableApprovals_FeesDetails.FeeDetailRowIDColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsAgeGroupNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.AgeGroupColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetAgeGroupNull()
      Me(Me.tableApprovals_FeesDetails.AgeGroupColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsPeriodNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.PeriodColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetPeriodNull()
      Me(Me.tableApprovals_FeesDetails.PeriodColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsRateMinNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.RateMinColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetRateMinNull()
      Me(Me.tableApprovals_FeesDetails.RateMinColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsRateMaxNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.RateMaxColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetRateMaxNull()
      Me(Me.tableApprovals_FeesDetails.RateMaxColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsNappiesIncludedNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.NappiesIncludedColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetNappiesIncludedNull()
      Me(Me.tableApprovals_FeesDetails.NappiesIncludedColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsBreakfastIncludedNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.BreakfastIncludedColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetBreakfastIncludedNull()
      Me(Me.tableApprovals_FeesDetails.BreakfastIncludedColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsMorningTeaIncludedNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.MorningTeaIncludedColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetMorningTeaIncludedNull()
      Me(Me.tableApprovals_FeesDetails.MorningTeaIncludedColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsLunchIncludedNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.LunchIncludedColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetLunchIncludedNull()
      Me(Me.tableApprovals_FeesDetails.LunchIncludedColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsAfternoonTeaIncludedNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.AfternoonTeaIncludedColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetAfternoonTeaIncludedNull()
      Me(Me.tableApprovals_FeesDetails.AfternoonTeaIncludedColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsOtherMealsIncludedNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.OtherMealsIncludedColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetOtherMealsIncludedNull()
      Me(Me.tableApprovals_FeesDetails.OtherMealsIncludedColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsFeeHeaderRowIDNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.FeeHeaderRowIDColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetFeeHeaderRowIDNull()
      Me(Me.tableApprovals_FeesDetails.FeeHeaderRowIDColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsCCBApprovalIDNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.CCBApprovalIDColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetCCBApprovalIDNull()
      Me(Me.tableApprovals_FeesDetails.CCBApprovalIDColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsModifiedOnNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.ModifiedOnColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetModifiedOnNull()
      Me(Me.tableApprovals_FeesDetails.ModifiedOnColumn) = Global.System.Convert.DBNull
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Function IsModifiedByNull() As Boolean
      Return Me.IsNull(Me.tableApprovals_FeesDetails.ModifiedByColumn)
    End Function
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub SetModifiedByNull()
      Me(Me.tableApprovals_FeesDetails.ModifiedByColumn) = Global.System.Convert.DBNull
    End Sub
  End Class
  
  '''<summary>
  '''Represents strongly named DataRow class.
  '''</summary>
  Partial Public Class Approvals_FeesHeaderRow
    Inherits Global.System.Data.DataRow
    
    Private tableApprovals_FeesHeader As Approvals_FeesHeaderDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
      MyBase.New(rb)
      Me.tableApprovals_FeesHeader = CType(Me.Table,Approvals_FeesHeaderDataTable)
    End Sub
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ID() As Integer
      Get
        Return CType(Me(Me.tableApprovals_FeesHeader.IDColumn),Integer)
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.IDColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ChgDate() As Date
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.ChgDateColumn),Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'ChgDate' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.ChgDateColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ChgUser() As Short
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.ChgUserColumn),Short)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'ChgUser' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.ChgUserColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property CCBApprovalID() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.CCBApprovalIDColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'CCBApprovalID' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.CCBApprovalIDColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property UpdateAuthorisedPersonFirstName() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.UpdateAuthorisedPersonFirstNameColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateAuthorisedPersonFirstName' in table 'Approvals_FeesHeader"& _ 
              "' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.UpdateAuthorisedPersonFirstNameColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property UpdateAuthorisedPersonLastName() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.UpdateAuthorisedPersonLastNameColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateAuthorisedPersonLastName' in table 'Approvals_FeesHeader'"& _ 
              " is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.UpdateAuthorisedPersonLastNameColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property UpdateAuthorisedPersonId() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.UpdateAuthorisedPersonIdColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateAuthorisedPersonId' in table 'Approvals_FeesHeader' is DBN"& _ 
              "ull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.UpdateAuthorisedPersonIdColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property FeeHeaderRowID() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.FeeHeaderRowIDColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'FeeHeaderRowID' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.FeeHeaderRowIDColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property LastUpdatedOn() As Date
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.LastUpdatedOnColumn),Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdatedOn' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.LastUpdatedOnColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property DOE() As Date
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.DOEColumn),Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'DOE' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.DOEColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property IsCurrent() As Boolean
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.IsCurrentColumn),Boolean)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'IsCurrent' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.IsCurrentColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ExpiryDate() As Date
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.ExpiryDateColumn),Date)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'ExpiryDate' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.ExpiryDateColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property TransportService() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.TransportServiceColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'TransportService' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.TransportServiceColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property EducationalPrograms() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.EducationalProgramsColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'EducationalPrograms' in table 'Approvals_FeesHeader' is DBNull."& _ 
              "", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.EducationalProgramsColumn) = value
      End Set
    End Property
    
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ExcursionIncursion() As String
      Get
        Try 
          Return CType(Me(Me.tableApprovals_FeesHeader.ExcursionIncursionColumn),String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'ExcursionIncursion' in table 'Approvals_FeesHeader' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableApprovals_FeesHeader.ExcursionIncursionColumn) = value
      End Set
    End Property
    
  End Class
  
End Class
