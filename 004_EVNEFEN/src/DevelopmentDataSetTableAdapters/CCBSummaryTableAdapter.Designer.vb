Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class CCBSummaryTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.MySql.Data.MySqlClient.MySqlConnection
        
        Private _commandCollection() As Global.MySql.Data.MySqlClient.MySqlCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.MySql.Data.MySqlClient.MySqlConnection()
            Me._connection.ConnectionString = Global.EVNEFEN.My.MySettings.Default.DevelopmentConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.MySql.Data.MySqlClient.MySqlCommand(0) {}
            Me._commandCollection(0) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ID, ChgDate, ChgUser, CCBSummaryGUID, ChildGuid, FamilyGuid, ChildID, Yea"& _ 
                "rWeek, FamilyID, NominatedCCBHours, EstimateGCCB, HigherJetRate, CCBPercentage, "& _ 
                "ExtendedHoursReason, CCBSpecialReason, WeeklyHours, WeeklyFee, CCBAmount, JetHour"& _ 
                "s, JetFees, JetAmount, CCRAmount, CCBSpecial, SurchargesCCBYes, SurchargesCCBNo, "& _ 
                "CreditsCCBYes, CreditsCCBNo, AmountDue, AttendanceID, ExcursionsCCBYes, Excursion"& _ 
                "sCCBNo, WeeklyHoursBSC, WeeklyFeeBSC, JetHoursBSC, JetFeesBSC, JetAmountBSC, CCBA"& _ 
                "mountBSC, CCRAmountBSC, CCBSpecialBSC, SurchargesCCBYesBSC, SurchargesCCBNoBSC, C"& _ 
                "reditsCCBYesBSC, CreditsCCBNoBSC, AmountDueBSC, AttendanceIDBSC, ExcursionsCCBYes"& _ 
                "BSC, ExcursionsCCBNoBSC, ExtendedHoursReasonBSC, WeeklyHoursASC, WeeklyFeeASC, Je"& _ 
                "tHoursASC, JetFeesASC, JetAmountASC, CCBAmountASC, CCRAmountASC, CCBSpecialASC, S"& _ 
                "urchargesCCBYesASC, SurchargesCCBNoASC, CreditsCCBYesASC, CreditsCCBNoASC, Amount"& _ 
                "DueASC, AttendanceIDASC, ExcursionsCCBYesASC, ExcursionsCCBNoASC, ExtendedHoursRe"& _ 
                "asonASC, WeeklyHoursVac, WeeklyFeeVac, JetHoursVac, JetFeesVac, JetAmountVac, CCB"& _ 
                "AmountVac, CCRAmountVac, CCBSpecialVac, SurchargesCCBYesVAC, SurchargesCCBNoVAC, "& _ 
                "CreditsCCBYesVAC, CreditsCCBNoVAC, AmountDueVac, AttendanceIDVac, ExcursionsCCBYe"& _ 
                "sVAC, ExcursionsCCBNoVAC, ExtendedHoursReasonVAC, SiblingsInOtherCare, SchoolAge,"& _ 
                " AmountPaid, RefundGiven, Modified, ReceiptNo, CentreID, PartTimeLoading, SchoolA"& _ 
                "gePercent, BSCApproved, ASCApproved, VACApproved, EstimateCCR, EstimateCCR50, CCM"& _ 
                "SPaymentReceived, CCMSPaymentReceivedBefore, CCMSPaymentReceivedAfter, CCMSPayment"& _ 
                "ReceivedVac, ISSRecordPresent, KFundingSchemeAmount, KFundingSchemeHours, Warning"& _ 
                "Codes, ModifiedOn, ModifiedBy FROM CCBSummary"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DevelopmentDataSet.CCBSummaryDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DevelopmentDataSet.CCBSummaryDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DevelopmentDataSet.CCBSummaryDataTable = New DevelopmentDataSet.CCBSummaryDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DevelopmentDataSet.CCBSummaryDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DevelopmentDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "CCBSummary")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
