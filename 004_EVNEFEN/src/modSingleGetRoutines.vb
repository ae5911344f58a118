' Looks up a child's CCMS enrolments that are active on a given date and formats them as one
' multi-line string, tagging each line with a service-type prefix chosen by matching its approval
' ID against the centre's approval IDs. It opens its own MySQL connection for this and closes it
' before returning. The other two functions return fixed comma-separated column lists for summary
' SELECT statements, so callers can splice them in after SELECT.
Imports MySql.Data.MySqlClient
Module modSingleGetRoutines

    Function GetEnrolmentDetailsAsSingleStr(ByVal inChildID As Long, ByVal inDate As Date) As String

        Dim temp As String = ""

        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.LongDayCare

            Case TypeOfCentre.OSHC

            Case TypeOfCentre.Occasional

            Case TypeOfCentre.PreSchool

            Case TypeOfCentre.FamilyDayCare

        End Select

        Dim sqlEnrol As String = " SELECT CCMSEnrolments.FaCSIAEnrolmentID, CCMSEnrolments.StartDate, CCMSEnrolments.EndDate, CCMSEnrolments.ChildID, CCMSEnrolments.CCBApprovalID " _
                                & " From CCMSEnrolments " _
                                & " Where CCMSEnrolments.StartDate <= " & modLibrary.SqlDate(inDate) & " and (CCMSEnrolments.EndDate >= " & modLibrary.SqlDate(inDate) & " or CCMSEnrolments.EndDate = 0) " _
                                & " And CCMSEnrolments.ChildID = @ChildID And CCMSEnrolments.Status <> 'Cancelled' " _
                                & " and DisabledByUser = " & False _
                                & " ORDER BY CCMSEnrolments.StartDate Desc"

        Dim CmdEnrols As New MySqlCommand()
        Dim ConEnrols As MySqlConnection
        Dim RdrEnrols As MySqlDataReader

        Dim theEndDate As String
        Dim serviceType As String = ""
        ConEnrols = New MySqlConnection(gblConnectionString)
        CmdEnrols.Connection = ConEnrols
        CmdEnrols.CommandText = sqlEnrol
        ' Only the child ID goes in as a parameter; the dates are placed in the SQL text through
        ' SqlDate.
        CmdEnrols.Parameters.AddWithValue("@ChildID", inChildID)

        Try
        ' The Finally block closes the connection even if opening it or running the query throws,
        ' so the exception still reaches the caller without leaving the connection open.
        ConEnrols.Open()
        RdrEnrols = CmdEnrols.ExecuteReader

        While RdrEnrols.Read
            ' The four approval IDs are tested in order and the first match wins. A row that
            ' matches none of them gets no prefix.
            serviceType = ""
            Dim theCCBApprovalID As Object = RdrEnrols("CCBApprovalID")
            If theCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC Then ''LDC
                serviceType = ""
            ElseIf theCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC Then ''BSC
                serviceType = "(BSC)  "
            ElseIf theCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC Then ''ASC
                serviceType = "(ASC)  "
            ElseIf theCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC Then ''VAC
                serviceType = "(VAC)  "
            End If

            ' An end date equal to the default date value (midnight with no date) gets no " To"
            ' part, so the enrolment reads as having no end.
            theEndDate = DateCheck(RdrEnrols("EndDate"))
            theEndDate = If(theEndDate = #12:00:00 AM#, "", " To " & theEndDate)
            ' Every appended row contains at least "  From ", so after the first row temp is
            ' always longer than 5 characters. That puts each later row on its own line.
            If temp.Length > 5 Then temp &= vbNewLine
            ' For example, a row whose approval ID matches the BSC ID becomes "(BSC)  " followed
            ' by the enrolment ID, "  From ", the start date and, if it has one, " To " and the
            ' end date.
            temp &= serviceType & RdrEnrols("FaCSIAEnrolmentID") & "  From " & RdrEnrols("StartDate") & theEndDate

        End While
        Finally
            ConEnrols.Close()
        End Try
        ' With no matching rows the caller gets this fixed text rather than an empty string.
        If temp.Length < 1 Then temp = "No CCMS Enrolment"

        GetEnrolmentDetailsAsSingleStr = temp

    End Function

    Function GetSummaryFields() As String

        ' The unsuffixed column group and the BSC, ASC and VAC groups repeat the same set of
        ' fields for each service, matching the prefixes used above. The list ends without a
        ' trailing comma so a FROM clause can follow directly.
        Dim Temp As String = ""
        Temp &= "CCBSummary.ID, "
        Temp &= "CCBSummary.ChildID, CCBSummary.YearWeek, CCBSummary.FamilyID, "
        Temp &= "CCBSummary.ChildGuid, CCBSummary.FamilyGuid, "
        Temp &= "AmountPaid, RefundGiven, "
        Temp &= "WeeklyHours,    WeeklyFee,    CCBAmount,    CCRAmount,      JetHours,    JetFees,    JetAmount,    SurchargesCCBYes,    SurchargesCCBNo,    CreditsCCBYes,    CreditsCCBNo,    AmountDue,    CCBSpecial,    "
        Temp &= "WeeklyHoursBSC, WeeklyFeeBSC, CCBAmountBSC, CCRAmountBSC,   JetHoursBSC, JetFeesBSC, JetAmountBSC, SurchargesCCBYesBSC, SurchargesCCBNoBSC, CreditsCCBYesBSC, CreditsCCBNoBSC, AmountDueBSC, CCBSpecialBSC, "
        Temp &= "WeeklyHoursASC, WeeklyFeeASC, CCBAmountASC, CCRAmountASC,   JetHoursASC, JetFeesASC, JetAmountASC, SurchargesCCBYesASC, SurchargesCCBNoASC, CreditsCCBYesASC, CreditsCCBNoASC, AmountDueASC, CCBSpecialASC, "
        Temp &= "WeeklyHoursVAC, WeeklyFeeVAC, CCBAmountVAC, CCRAmountVAC,   JetHoursVAC, JetFeesVAC, JetAmountVAC, SurchargesCCBYesVAC, SurchargesCCBNoVAC, CreditsCCBYesVAC, CreditsCCBNoVAC, AmountDueVAC, CCBSpecialVac, "
        Temp &= "CCBSummary.KFundingSchemeAmount, CCBSummary.KFundingSchemeHours, "
        Temp &= "CCBSummary.CCBSpecialReason, CCBSummary.EstimateGCCB, "
        Temp &= "CCBSummary.SchoolAgePercent, CCBSummary.SchoolAge, CCBSummary.PartTimeLoading, CCBSummary.EstimateCCR, CCBSummary.EstimateCCR50, CCBSummary.CCBPercentage, "
        Temp &= "CCBSummary.NominatedCCBHours, CCBSummary.SiblingsInOtherCare, CCBSummary.ExtendedHoursReason, CCBSummary.HigherJetRate,   "
        Temp &= "CCBSummary.AttendanceID, CCBSummary.AttendanceIDBSC, CCBSummary.AttendanceIDASC,CCBSummary.AttendanceIDVAC, "
        Temp &= "CCBSummary.ExcursionsCCBYes, CCBSummary.ExcursionsCCBYesBSC, CCBSummary.ExcursionsCCBYesASC, CCBSummary.ExcursionsCCBYesVAC, "
        Temp &= "CCBSummary.ExcursionsCCBNo, CCBSummary.ExcursionsCCBNoBSC, CCBSummary.ExcursionsCCBNoASC, CCBSummary.ExcursionsCCBNoVAC, "
        Temp &= "CCBSummary.WarningCodes, "
        Temp &= "CCBSummary.ISSRecordPresent, "
        Temp &= "CCBSummary.CCMSPaymentReceived, CCBSummary.CCMSPaymentReceivedBefore, CCBSummary.CCMSPaymentReceivedAfter, CCBSummary.CCMSPaymentReceivedVac, "
        Temp &= "CCBSummary.ReceiptNo "

        GetSummaryFields = Temp

    End Function

    Function GetAccountSummaryFields() As String

        ' Continuation lines start with a comma rather than ending with one, so the list again
        ' ends cleanly after StateFundingAmount. None of the names is qualified by a table name.
        Dim Temp As String = ""
        Temp &= "ID, ModifiedOn,ModifiedBy, AccountSummaryGUID,ChildGUID, FamilyGUID, CentreGUID, YearWeek, "
        Temp &= "WeeklySessionHoursCBC, WeeklySessionHoursBSC, WeeklySessionHoursASC, WeeklySessionHoursVAC,WeeklyFee, CCSAmount, SurchargesCCSYes, "
        Temp &= "SurchargesCCSNo,CreditsCCSYes, CreditsCCSNo, AmountDue, ExcursionsCCSYes, ExcursionsCCSNo,AmountPaid ,RefundGiven "
        Temp &= ",ReceiptNo, ISSRecordPresent,KFundingSchemeAmount, KFundingSchemeHours, ThirdPartyAmount, FamilyPercentage, FamilyMaximumHours, CCSAttendancesStatus, WeeklyISHours, FamilyWithholdingPercentage "
        Temp &= ", StateFundingAmount "

        GetAccountSummaryFields = Temp

    End Function

End Module
