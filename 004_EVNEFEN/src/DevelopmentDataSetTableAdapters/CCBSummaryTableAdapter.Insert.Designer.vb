Option Strict Off
Option Explicit On

Namespace DevelopmentDataSetTableAdapters
    
    Partial Public Class CCBSummaryTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ChgDate As Global.System.Nullable(Of Date), ChgUser As Global.System.Nullable(Of Short), CCBSummaryGUID As String, ChildGuid As String, FamilyGuid As String, ChildID As Global.System.Nullable(Of Integer), YearWeek As String, FamilyID As Global.System.Nullable(Of Short), NominatedCCBHours As Global.System.Nullable(Of Decimal), EstimateGCCB As Boolean, HigherJetRate As Boolean, CCBPercentage As Global.System.Nullable(Of Decimal), ExtendedHoursReason As Global.System.Nullable(Of Short), CCBSpecialReason As Global.System.Nullable(Of Short), WeeklyHours As Global.System.Nullable(Of Decimal), WeeklyFee As Global.System.Nullable(Of Decimal), CCBAmount As Global.System.Nullable(Of Decimal), JetHours As Global.System.Nullable(Of Decimal), JetFees As Global.System.Nullable(Of Decimal), JetAmount As Global.System.Nullable(Of Decimal), CCRAmount As Global.System.Nullable(Of Decimal), CCBSpecial As Global.System.Nullable(Of Decimal), SurchargesCCBYes As Global.System.Nullable(Of Decimal), SurchargesCCBNo As Global.System.Nullable(Of Decimal), CreditsCCBYes As Global.System.Nullable(Of Decimal), CreditsCCBNo As Global.System.Nullable(Of Decimal), AmountDue As Global.System.Nullable(Of Decimal), AttendanceID As String, ExcursionsCCBYes As Global.System.Nullable(Of Decimal), ExcursionsCCBNo As Global.System.Nullable(Of Decimal), WeeklyHoursBSC As Global.System.Nullable(Of Decimal), WeeklyFeeBSC As Global.System.Nullable(Of Decimal), JetHoursBSC As Global.System.Nullable(Of Decimal), JetFeesBSC As Global.System.Nullable(Of Decimal), JetAmountBSC As Global.System.Nullable(Of Decimal), CCBAmountBSC As Global.System.Nullable(Of Decimal), CCRAmountBSC As Global.System.Nullable(Of Decimal), CCBSpecialBSC As Global.System.Nullable(Of Decimal), SurchargesCCBYesBSC As Global.System.Nullable(Of Decimal), SurchargesCCBNoBSC As Global.System.Nullable(Of Decimal), CreditsCCBYesBSC As Global.System.Nullable(Of Decimal), CreditsCCBNoBSC As Global.System.Nullable(Of Decimal), AmountDueBSC As Global.System.Nullable(Of Decimal), AttendanceIDBSC As String, ExcursionsCCBYesBSC As Global.System.Nullable(Of Decimal), ExcursionsCCBNoBSC As Global.System.Nullable(Of Decimal), ExtendedHoursReasonBSC As Global.System.Nullable(Of Short), WeeklyHoursASC As Global.System.Nullable(Of Decimal), WeeklyFeeASC As Global.System.Nullable(Of Decimal), JetHoursASC As Global.System.Nullable(Of Decimal), JetFeesASC As Global.System.Nullable(Of Decimal), JetAmountASC As Global.System.Nullable(Of Decimal), CCBAmountASC As Global.System.Nullable(Of Decimal), CCRAmountASC As Global.System.Nullable(Of Decimal), CCBSpecialASC As Global.System.Nullable(Of Decimal), SurchargesCCBYesASC As Global.System.Nullable(Of Decimal), SurchargesCCBNoASC As Global.System.Nullable(Of Decimal), CreditsCCBYesASC As Global.System.Nullable(Of Decimal), CreditsCCBNoASC As Global.System.Nullable(Of Decimal), AmountDueASC As Global.System.Nullable(Of Decimal), AttendanceIDASC As String, ExcursionsCCBYesASC As Global.System.Nullable(Of Decimal), ExcursionsCCBNoASC As Global.System.Nullable(Of Decimal), ExtendedHoursReasonASC As Global.System.Nullable(Of Short), WeeklyHoursVac As Global.System.Nullable(Of Decimal), WeeklyFeeVac As Global.System.Nullable(Of Decimal), JetHoursVac As Global.System.Nullable(Of Decimal), JetFeesVac As Global.System.Nullable(Of Decimal), JetAmountVac As Global.System.Nullable(Of Decimal), CCBAmountVac As Global.System.Nullable(Of Decimal), CCRAmountVac As Global.System.Nullable(Of Decimal), CCBSpecialVac As Global.System.Nullable(Of Decimal), SurchargesCCBYesVAC As Global.System.Nullable(Of Decimal), SurchargesCCBNoVAC As Global.System.Nullable(Of Decimal), CreditsCCBYesVAC As Global.System.Nullable(Of Decimal), CreditsCCBNoVAC As Global.System.Nullable(Of Decimal), AmountDueVac As Global.System.Nullable(Of Decimal), AttendanceIDVac As String, ExcursionsCCBYesVAC As Global.System.Nullable(Of Decimal), ExcursionsCCBNoVAC As Global.System.Nullable(Of Decimal), ExtendedHoursReasonVAC As Global.System.Nullable(Of Short), SiblingsInOtherCare As Global.System.Nullable(Of Short), SchoolAge As Boolean, AmountPaid As Global.System.Nullable(Of Decimal), RefundGiven As Global.System.Nullable(Of Decimal), Modified As Boolean, ReceiptNo As Global.System.Nullable(Of Integer), CentreID As Global.System.Nullable(Of Integer), PartTimeLoading As Global.System.Nullable(Of Decimal), SchoolAgePercent As Global.System.Nullable(Of Decimal), BSCApproved As Boolean, ASCApproved As Boolean, VACApproved As Boolean, EstimateCCR As Boolean, EstimateCCR50 As Boolean, CCMSPaymentReceived As Boolean, CCMSPaymentReceivedBefore As Boolean, CCMSPaymentReceivedAfter As Boolean, CCMSPaymentReceivedVac As Boolean, ISSRecordPresent As Boolean, KFundingSchemeAmount As Global.System.Nullable(Of Decimal), KFundingSchemeHours As Global.System.Nullable(Of Decimal), WarningCodes As String, ModifiedOn As Global.System.Nullable(Of Date), ModifiedBy As String) As Integer
            If (ChgDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ChgDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (ChgUser.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ChgUser.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CCBSummaryGUID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CCBSummaryGUID,String)
            End If
            If (ChildGuid Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ChildGuid,String)
            End If
            If (FamilyGuid Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(FamilyGuid,String)
            End If
            If (ChildID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ChildID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (YearWeek Is Nothing) Then
                Throw New Global.System.ArgumentNullException("YearWeek")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(YearWeek,String)
            End If
            If (FamilyID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(FamilyID.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (NominatedCCBHours.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(NominatedCCBHours.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(EstimateGCCB,Boolean)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(HigherJetRate,Boolean)
            If (CCBPercentage.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(CCBPercentage.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (ExtendedHoursReason.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ExtendedHoursReason.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (CCBSpecialReason.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(CCBSpecialReason.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (WeeklyHours.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(WeeklyHours.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (WeeklyFee.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(WeeklyFee.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (CCBAmount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(CCBAmount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (JetHours.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(JetHours.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (JetFees.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(JetFees.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (JetAmount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(JetAmount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (CCRAmount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(CCRAmount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (CCBSpecial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(CCBSpecial.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (SurchargesCCBYes.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(SurchargesCCBYes.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (SurchargesCCBNo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(SurchargesCCBNo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (CreditsCCBYes.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(CreditsCCBYes.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (CreditsCCBNo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(CreditsCCBNo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (AmountDue.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(AmountDue.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (AttendanceID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(AttendanceID,String)
            End If
            If (ExcursionsCCBYes.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(ExcursionsCCBYes.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (ExcursionsCCBNo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(ExcursionsCCBNo.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (WeeklyHoursBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(WeeklyHoursBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (WeeklyFeeBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(WeeklyFeeBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (JetHoursBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(JetHoursBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (JetFeesBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(JetFeesBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (JetAmountBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(JetAmountBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (CCBAmountBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(CCBAmountBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (CCRAmountBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(CCRAmountBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (CCBSpecialBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(CCBSpecialBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (SurchargesCCBYesBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(SurchargesCCBYesBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (SurchargesCCBNoBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(SurchargesCCBNoBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (CreditsCCBYesBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(CreditsCCBYesBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (CreditsCCBNoBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(CreditsCCBNoBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (AmountDueBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(AmountDueBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (AttendanceIDBSC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(AttendanceIDBSC,String)
            End If
            If (ExcursionsCCBYesBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(ExcursionsCCBYesBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (ExcursionsCCBNoBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ExcursionsCCBNoBSC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (ExtendedHoursReasonBSC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(ExtendedHoursReasonBSC.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (WeeklyHoursASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(WeeklyHoursASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (WeeklyFeeASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(WeeklyFeeASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (JetHoursASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(JetHoursASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (JetFeesASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(JetFeesASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (JetAmountASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(JetAmountASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (CCBAmountASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(CCBAmountASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (CCRAmountASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(CCRAmountASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (CCBSpecialASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(CCBSpecialASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (SurchargesCCBYesASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(SurchargesCCBYesASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (SurchargesCCBNoASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(SurchargesCCBNoASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (CreditsCCBYesASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(CreditsCCBYesASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (CreditsCCBNoASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(CreditsCCBNoASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (AmountDueASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(AmountDueASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (AttendanceIDASC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(AttendanceIDASC,String)
            End If
            If (ExcursionsCCBYesASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(ExcursionsCCBYesASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (ExcursionsCCBNoASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(ExcursionsCCBNoASC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (ExtendedHoursReasonASC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(ExtendedHoursReasonASC.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (WeeklyHoursVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(WeeklyHoursVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (WeeklyFeeVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(WeeklyFeeVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (JetHoursVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(JetHoursVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (JetFeesVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(JetFeesVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (JetAmountVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(JetAmountVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (CCBAmountVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(CCBAmountVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (CCRAmountVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(CCRAmountVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (CCBSpecialVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(CCBSpecialVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (SurchargesCCBYesVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(SurchargesCCBYesVAC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (SurchargesCCBNoVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(SurchargesCCBNoVAC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (CreditsCCBYesVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(CreditsCCBYesVAC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (CreditsCCBNoVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(CreditsCCBNoVAC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (AmountDueVac.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(AmountDueVac.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (AttendanceIDVac Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(AttendanceIDVac,String)
            End If
            If (ExcursionsCCBYesVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(ExcursionsCCBYesVAC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (ExcursionsCCBNoVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(ExcursionsCCBNoVAC.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (ExtendedHoursReasonVAC.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(ExtendedHoursReasonVAC.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (SiblingsInOtherCare.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(SiblingsInOtherCare.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(82).Value = CType(SchoolAge,Boolean)
            If (AmountPaid.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(AmountPaid.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (RefundGiven.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(RefundGiven.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(85).Value = CType(Modified,Boolean)
            If (ReceiptNo.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(ReceiptNo.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (CentreID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(CentreID.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (PartTimeLoading.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(PartTimeLoading.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (SchoolAgePercent.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(SchoolAgePercent.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(90).Value = CType(BSCApproved,Boolean)
            Me.Adapter.InsertCommand.Parameters(91).Value = CType(ASCApproved,Boolean)
            Me.Adapter.InsertCommand.Parameters(92).Value = CType(VACApproved,Boolean)
            Me.Adapter.InsertCommand.Parameters(93).Value = CType(EstimateCCR,Boolean)
            Me.Adapter.InsertCommand.Parameters(94).Value = CType(EstimateCCR50,Boolean)
            Me.Adapter.InsertCommand.Parameters(95).Value = CType(CCMSPaymentReceived,Boolean)
            Me.Adapter.InsertCommand.Parameters(96).Value = CType(CCMSPaymentReceivedBefore,Boolean)
            Me.Adapter.InsertCommand.Parameters(97).Value = CType(CCMSPaymentReceivedAfter,Boolean)
            Me.Adapter.InsertCommand.Parameters(98).Value = CType(CCMSPaymentReceivedVac,Boolean)
            Me.Adapter.InsertCommand.Parameters(99).Value = CType(ISSRecordPresent,Boolean)
            If (KFundingSchemeAmount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(KFundingSchemeAmount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (KFundingSchemeHours.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(KFundingSchemeHours.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (WarningCodes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(WarningCodes,String)
            End If
            If (ModifiedOn.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(ModifiedOn.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (ModifiedBy Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(ModifiedBy,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
