''' <summary>
''' Builds weekly account summary rows for each child from that child's account transactions, and
''' separately supplies estimated CCB settings for a child and week. RefreshAccountSummaryTable
''' loads the AccountSummary rows for a week, optionally narrowed to one family or child. It hands
''' each row to SummariseAccountTransactions and writes all changes back in one update.
''' SummariseAccountTransactions zeroes the row's totals, adds each transaction into a column chosen
''' by entry type, and keeps Receipt records in line along the way. It then calls
''' CalculateAccountPaymentDue to derive AmountDue from those totals. GetEstimatedAccountValues
''' reads its values from either the week's CCBSummary row or the child's Children row.
''' </summary>
Module modCCSCalc

    ''' <summary>
    ''' The source is the week's CCBSummary row when that row has any weekly hours, and the child's
    ''' Children row otherwise.
    ''' </summary>
    Public Function GetEstimatedAccountValues(inYearWeek As String, inChildID As Long, inFamilyID As Long) As modCCBCalc.clsEstimatedCCBFields
        Dim sSource As String = ""
        Dim objClsEstimatedCCBFields As New modCCBCalc.clsEstimatedCCBFields

        ' Family day care centres skip every read, so the caller gets a new object with none of
        ' its fields set.
        If clsCentreDetails.CentreType <> TypeOfCentre.FamilyDayCare Then
            Dim conJoin As IDbConnection = gblDBConnector.GetDBConnection
            ' A Nothing year week is treated as an empty string before escaping; the numeric child
            ' ID is concatenated directly.
            Dim rdrCurrentChild As IDataReader = gblDBConnector.GetDataReader("Select * From CCBSummary Where ChildID = " & inChildID & " and YearWeek = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(inYearWeek, "")) & "'", conJoin)
            If rdrCurrentChild.Read = True Then
                ' All four hour columns are evaluated, since this uses And rather than AndAlso.
                ' Example: WeeklyHours 0, ASC 0, BSC 7.5, VAC 0 picks SummaryFile; all four at 0
                ' falls back to ChildsFile.
                If DecCheck(rdrCurrentChild("WeeklyHours")) = 0 And
                    DecCheck(rdrCurrentChild("WeeklyHoursASC")) = 0 And
                    DecCheck(rdrCurrentChild("WeeklyHoursBSC")) = 0 And
                    DecCheck(rdrCurrentChild("WeeklyHoursVAC")) = 0 Then
                    sSource = "ChildsFile"
                Else
                    sSource = "SummaryFile"
                End If
            Else
                sSource = "ChildsFile"
            End If
            If sSource = "ChildsFile" Then
                ' The summary reader is closed before a second reader opens on the same
                ' connection, because a MySQL connection allows only one open reader at a time.
                rdrCurrentChild.Close()
                Dim rdrThisChild As IDataReader = gblDBConnector.GetDataReader("Select * From Children Where ID = " & inChildID, conJoin)
                ' If the child has no Children row, every field keeps its default.
                If rdrThisChild.Read = True Then
                    ' The percentage comes from EstimatedCCBPercentage here, but from
                    ' CCBPercentage on the summary path.
                    objClsEstimatedCCBFields.CCBPerentage = DecCheck(rdrThisChild("EstimatedCCBPercentage"))
                    objClsEstimatedCCBFields.MaxEligleHours = DecCheck(rdrThisChild("NominatedCCBHours"))
                    ' EstimateGCCB is stored as a number, so any nonzero value becomes True.
                    objClsEstimatedCCBFields.EstimateGCCB = Convert.ToBoolean(DecCheck(rdrThisChild("EstimateGCCB")))
                    objClsEstimatedCCBFields.HigherJetRate = BoolCheck(rdrThisChild("HigherJetRate"))
                    objClsEstimatedCCBFields.ExtendedHoursReason = DecCheck(rdrThisChild("ExtendedHoursReason"))
                    objClsEstimatedCCBFields.CCBSpecialReason = DecCheck(rdrThisChild("CCBSpecialReason"))
                    objClsEstimatedCCBFields.CCRRebate = BoolCheck(rdrThisChild("EstimateCCR"))
                    objClsEstimatedCCBFields.CCRRebate50 = BoolCheck(rdrThisChild("EstimateCCR50"))
                    objClsEstimatedCCBFields.SchoolAge = BoolCheck(rdrThisChild("SchoolAge"))
                    objClsEstimatedCCBFields.SiblingInOtherCare = NumCheck(rdrThisChild("SiblingsInOtherCare"))
                    ' The child record carries no attendance IDs, so all four are set to empty
                    ' strings.
                    objClsEstimatedCCBFields.AttendanceID = ""
                    objClsEstimatedCCBFields.AttendanceIDBSC = ""
                    objClsEstimatedCCBFields.AttendanceIDASC = ""
                    objClsEstimatedCCBFields.AttendanceIDVAC = ""
                End If
                rdrThisChild.Close()
            Else
                ' The reader is still positioned on the row read by the earlier Read call, so no
                ' further Read is needed.
                objClsEstimatedCCBFields.CCBPerentage = DecCheck(rdrCurrentChild("CCBPercentage"))
                objClsEstimatedCCBFields.MaxEligleHours = DecCheck(rdrCurrentChild("NominatedCCBHours"))
                objClsEstimatedCCBFields.EstimateGCCB = Convert.ToBoolean(DecCheck(rdrCurrentChild("EstimateGCCB")))
                objClsEstimatedCCBFields.HigherJetRate = BoolCheck(rdrCurrentChild("HigherJetRate"))
                objClsEstimatedCCBFields.ExtendedHoursReason = DecCheck(rdrCurrentChild("ExtendedHoursReason"))
                objClsEstimatedCCBFields.CCBSpecialReason = DecCheck(rdrCurrentChild("CCBSpecialReason"))
                objClsEstimatedCCBFields.CCRRebate = BoolCheck(rdrCurrentChild("EstimateCCR"))
                objClsEstimatedCCBFields.CCRRebate50 = BoolCheck(rdrCurrentChild("EstimateCCR50"))
                objClsEstimatedCCBFields.SchoolAge = BoolCheck(rdrCurrentChild("SchoolAge"))
                objClsEstimatedCCBFields.SiblingInOtherCare = NumCheck(rdrCurrentChild("SiblingsInOtherCare"))
                objClsEstimatedCCBFields.AttendanceID = dbNullCheck(rdrCurrentChild("AttendanceID"))
                objClsEstimatedCCBFields.AttendanceIDBSC = dbNullCheck(rdrCurrentChild("AttendanceIDBSC"))
                objClsEstimatedCCBFields.AttendanceIDASC = dbNullCheck(rdrCurrentChild("AttendanceIDASC"))
                objClsEstimatedCCBFields.AttendanceIDVAC = dbNullCheck(rdrCurrentChild("AttendanceIDVAC"))
                rdrCurrentChild.Close()
            End If
            ' The connection is closed on both paths, after each branch has closed its own
            ' readers.
            conJoin.Close()

        End If
        Return objClsEstimatedCCBFields
    End Function
    ''' <summary>
    ''' Totals are recalculated into SummaryRecord in place, and the caller saves them. receiptGuid
    ''' carries a bond entry's guid forward to later payment rows that have no receipt, so the order
    ''' of rows in the table matters.
    ''' </summary>
    Public Sub SummariseAccountTransactions(inYearWeek As String, childGuid As Guid, familyGuid As Guid, SummaryRecord As DataRow)
        Dim receiptGuid As Guid = Guid.Empty


        ' Totals are reset before summing, so running again for the same week replaces earlier
        ' figures instead of adding to them.
        SummaryRecord("AmountPaid") = 0
        SummaryRecord("RefundGiven") = 0
        SummaryRecord("WeeklySessionHoursCBC") = 0
        SummaryRecord("WeeklySessionHoursBSC") = 0
        SummaryRecord("WeeklySessionHoursASC") = 0
        SummaryRecord("WeeklySessionHoursVAC") = 0
        SummaryRecord("WeeklyFee") = 0
        SummaryRecord("CCSAmount") = 0
        SummaryRecord("SurchargesCCSYes") = 0
        SummaryRecord("SurchargesCCSNo") = 0
        SummaryRecord("CreditsCCSYes") = 0
        SummaryRecord("CreditsCCSNo") = 0
        SummaryRecord("StateFundingAmount") = 0
        SummaryRecord("KFundingSchemeAmount") = 0
        SummaryRecord("KFundingSchemeHours") = 0
        SummaryRecord("AmountDue") = 0
        SummaryRecord("ExcursionsCCSYes") = 0
        SummaryRecord("ExcursionsCCSNo") = 0
        SummaryRecord("ISSRecordPresent") = 0
        SummaryRecord("ThirdPartyAmount") = 0

        SummaryRecord("WeeklyISHours") = 0


        'Get All The Entries for the current account
        Dim dtAccountTransactions As DataTable = gblDBConnector.GetDataTable("Select TransDate, YearWeek, Amount, SessionHours, EntryType, EntryGuid, KFundingScheme, PreSchoolHours, FeeGenerated,TypeOfCare, ExcursionCost, EligibleForFeeRelief, ISCaseID,  Description, ThirdPartyAmount, LatestAttendanceUploadToGovDate, LatestPaymentReceivedFromGovDate, ISHours, GeneralReference, AdditionalFeeAmount from AccountTransactions where YearWeek = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(inYearWeek, "")) & "' and ChildGuid = '" & childGuid.ToString & "'")
        ' The status stays empty unless one of the two checks below sets it. The second check runs
        ' later and therefore overrides the first.
        Dim txtCCSAttendanceStatus As String = ""
        ' EntryType 2 rows count here only if their fee was generated and an upload date is
        ' recorded.
        If dtAccountTransactions.Select("EntryType = 2 And FeeGenerated = True And LatestAttendanceUploadToGovDate Is Not Null").Count > 0 Then
            txtCCSAttendanceStatus = "AttendancesUploaded"
        End If
        ' The check uses the sum of the amounts, not the number of rows. Example: EntryType 4
        ' amounts of 50 and -50 sum to 0, so the status is not set to PaymentReceived.
        If DecCheck(dtAccountTransactions.Compute("SUM(Amount)", "EntryType = 4 And GeneralReference Is Not Null")) <> 0 Then
            txtCCSAttendanceStatus = "PaymentReceived"
        End If
        SummaryRecord("CCSAttendancesStatus") = txtCCSAttendanceStatus

        'Total the different entries together in the summary record
        For Each TransRow As DataRow In dtAccountTransactions.Rows
            ' A row with no entry type is reported in a message box and left out of every total.
            If Not IsDBNull(TransRow("EntryType")) Then
                Select Case TransRow("EntryType")
                    ' The payment is matched to its receipt through the transaction's EntryGuid.
                    Case EntryTypes.Payment
                        Dim dtReceipt As DataTable = gblDBConnector.GetDataTable("Select * From Receipt Where ReceiptGuid = '" & TransRow("EntryGuid").ToString & "'")
                        Dim txtReceiptGuid As String = ""
                        Dim decReceiptTotalAmount As Decimal = 0
                        Dim dtReceiptDate As Date = Nothing
                        Dim txtReceiptYearWeek As String = ""
                        Dim lngReceiptNo As Long = 0
                        If dtReceipt.Rows.Count > 0 Then
                            txtReceiptGuid = dtReceipt.Rows(0)("ReceiptGuid")
                            decReceiptTotalAmount = DecCheck(dtReceipt.Rows(0)("TotalAmount"))
                            dtReceiptDate = DateCheck(dtReceipt.Rows(0)("ReceiptDate"))
                            txtReceiptYearWeek = dbNullCheck(dtReceipt.Rows(0)("YearWeek"))
                            lngReceiptNo = NumCheck(dtReceipt.Rows(0)("ReceiptNo"))
                        End If
                        ' When no receipt exists, the in-memory row's EntryGuid is replaced with
                        ' the carried bond guid, or Guid.Empty if there is none. The amount is
                        ' then left out of AmountPaid.
                        If txtReceiptGuid = "" Then
                            TransRow("EntryGuid") = receiptGuid
                        Else
                            ' The receipt total is rebuilt from every payment transaction that
                            ' shares the receipt, across all weeks and children. Example: a
                            ' receipt storing 100 with payments of 60 and 50 is rewritten to 110.
                            Dim decPayementsTotal As Decimal = DecCheck(gblDBConnector.GetSQLValue("Select Sum(Amount) as SumAmount From AccountTransactions Where EntryGuid = '" & TransRow("EntryGuid").ToString & "' and EntryType = " & EntryTypes.Payment))
                            If decReceiptTotalAmount <> decPayementsTotal Then
                                gblDBConnector.ExecuteNonQuery(("Update Receipt Set TotalAmount = " & decPayementsTotal & " Where ReceiptGuid = '" & TransRow("EntryGuid").ToString & "'"))
                            End If
                            SummaryRecord("AmountPaid") += TransRow("Amount")
                            ' When several payments fall in the week, the receipt number of the
                            ' last one processed is kept.
                            SummaryRecord("ReceiptNo") = lngReceiptNo
                        End If
                        ' The receipt's date and year week are moved to match the transaction.
                        ' When no receipt was found, the empty defaults never match, so this
                        ' update runs against the substituted guid.
                        If dtReceiptDate <> TransRow("TransDate") Or
                            txtReceiptYearWeek <> TransRow("YearWeek") Then
                            'Update the Receipt Record Date
                            gblDBConnector.ExecuteNonQuery("Update Receipt Set ReceiptDate = " & SqlDate(TransRow("TransDate")) & ", YearWeek = '" & TransRow("YearWeek") & "' Where ReceiptGuid = '" & TransRow("EntryGuid").ToString & "'")
                        End If

                    Case EntryTypes.PaymentRefund
                        SummaryRecord("RefundGiven") += DecCheck(TransRow("Amount"))

                    Case EntryTypes.Fees

                        ' Fee rows whose FeeGenerated is null or false contribute nothing at all,
                        ' neither hours nor money.
                        If Not IsDBNull(TransRow("FeeGenerated")) AndAlso TransRow("FeeGenerated") Then
                            ' Long day, preschool and occasional care share the CBC hours column.
                            ' Any other care type adds no hours but still adds its fee below.
                            Select Case NumCheck(TransRow("TypeOfCare")) '"Get the number of weekly session hours"
                                Case TypeOfCare.LongDayCare, TypeOfCare.PreSchoolCare, TypeOfCare.OccasionalCare
                                    SummaryRecord("WeeklySessionHoursCBC") += DecCheck(TransRow("SessionHours"))
                                Case TypeOfCare.BeforeSchoolCare
                                    SummaryRecord("WeeklySessionHoursBSC") += DecCheck(TransRow("SessionHours"))
                                Case TypeOfCare.AfterSchoolCare
                                    SummaryRecord("WeeklySessionHoursASC") += DecCheck(TransRow("SessionHours"))
                                Case TypeOfCare.VacationalCare
                                    SummaryRecord("WeeklySessionHoursVAC") += DecCheck(TransRow("SessionHours"))
                            End Select

                            Dim decCurrentAmount As Decimal = DecCheck(TransRow("Amount"))
                            Dim decWeeklyAdditionalFee As Decimal = DecCheck(TransRow("AdditionalFeeAmount"))
                            Dim decPreSchoolHours As Decimal = DecCheck(TransRow("PreSchoolHours"))
                            ' The weekly fee includes the additional fee. Example: an amount of 80
                            ' plus an additional fee of 5 adds 85.
                            SummaryRecord("WeeklyFee") += decCurrentAmount + decWeeklyAdditionalFee
                            SummaryRecord("WeeklyISHours") += DecCheck(TransRow("ISHours"))
                            SummaryRecord("KFundingSchemeHours") += decPreSchoolHours
                            ' -1 is written as the flag when any generated fee row has a non-blank
                            ' case ID. Once set, the flag is never cleared within the loop.
                            If Not IsDBNull(TransRow("ISCaseID")) AndAlso Trim(TransRow("ISCaseID")) <> "" Then SummaryRecord("ISSRecordPresent") = -1

                            SummaryRecord("ThirdPartyAmount") += DecCheck(TransRow("ThirdPartyAmount")) '"ADD 3rd Party Amount"
                            ' Excursion costs are split by fee relief eligibility, and a null
                            ' eligibility counts as not eligible.
                            If Not IsDBNull(TransRow("EligibleForFeeRelief")) AndAlso TransRow("EligibleForFeeRelief") Then
                                SummaryRecord("ExcursionsCCSYes") += DecCheck(TransRow("ExcursionCost"))
                            Else
                                SummaryRecord("ExcursionsCCSNo") += DecCheck(TransRow("ExcursionCost"))
                            End If
                        End If

                    Case EntryTypes.Surcharge

                        ' Surcharges are split by the same eligibility rule used for excursions.
                        If Not IsDBNull(TransRow("EligibleForFeeRelief")) AndAlso TransRow("EligibleForFeeRelief") Then
                            SummaryRecord("SurchargesCCSYes") += DecCheck(TransRow("Amount"))
                        Else
                            SummaryRecord("SurchargesCCSNo") += DecCheck(TransRow("Amount"))
                        End If

                    Case EntryTypes.SurchargeRefund

                        ' Surcharge refunds go into the credit columns, which
                        ' CalculateAccountPaymentDue subtracts.
                        If Not IsDBNull(TransRow("EligibleForFeeRelief")) AndAlso TransRow("EligibleForFeeRelief") Then
                            SummaryRecord("CreditsCCSYes") += DecCheck(TransRow("Amount"))
                        Else
                            SummaryRecord("CreditsCCSNo") += DecCheck(TransRow("Amount"))
                        End If

                    Case EntryTypes.CCB

                        SummaryRecord("CCSAmount") += DecCheck(TransRow("Amount"))

                    Case EntryTypes.CCBSpecial
                        ' This adds to whatever CCBSpecial already holds, because that column is
                        ' not among those zeroed at the start.
                        SummaryRecord("CCBSpecial") += DecCheck(TransRow("Amount"))

                    ' QKFS entries add nothing to any total.
                    Case EntryTypes.QKFS

                    Case EntryTypes.BondInvoice
                        ' A guid that cannot be parsed leaves receiptGuid as Guid.Empty, because
                        ' TryParse sets the result to its default on failure.
                        Guid.TryParse(TransRow("EntryGuid"), receiptGuid)
                    Case EntryTypes.BondRefund
                        Guid.TryParse(TransRow("EntryGuid"), receiptGuid)
                    Case EntryTypes.StateFunding
                        SummaryRecord("StateFundingAmount") += DecCheck(TransRow("Amount"))
                End Select
            Else
                ' The message shows the child guid and the week so the faulty transaction can be
                ' found.
                MsgBox("No Entry Type Recorded", , "Child ID = " & childGuid.ToString & "  Week No = '" & inYearWeek & "'")
            End If

        Next
        ' AmountDue is worked out only after every total above is final.
        CalculateAccountPaymentDue(SummaryRecord)
    End Sub
    ''' <summary>
    ''' An omitted Guid equals Guid.Empty, so passing Guid.Empty also applies no filter for that
    ''' argument.
    ''' </summary>
    Public Sub RefreshAccountSummaryTable(ByVal mYearWeek As String, Optional FamilyGUID As Guid = Nothing, Optional ChildGUID As Guid = Nothing)
        Try

            ' The command builder derives its UPDATE from this select, so the field list must
            ' include the table's key and every column written by the summariser.
            Dim SummaryFields As String = GetAccountSummaryFields()
            Dim SQLString As String = "Select " & SummaryFields & " From AccountSummary Where YearWeek =  '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(mYearWeek, "")) & "'"
            If FamilyGUID <> Nothing Then SQLString &= " and FamilyGUID = '" & FamilyGUID.ToString & "' "
            If ChildGUID <> Nothing Then SQLString &= " and ChildGUID = '" & ChildGUID.ToString & "' "
            Using conCurrentFamilyPopulate As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
                conCurrentFamilyPopulate.Open()
                Using thisDs As New DataSet
                    Using dadCurrentFamilyPopulate As New MySql.Data.MySqlClient.MySqlDataAdapter(SQLString, conCurrentFamilyPopulate)
                        Using CbrCurrentFamilyAccounts As New MySql.Data.MySqlClient.MySqlCommandBuilder(dadCurrentFamilyPopulate)
                            dadCurrentFamilyPopulate.Fill(thisDs, "SummaryTable")
                            For Each dtbRowCurrentFamilyPopulate As DataRow In thisDs.Tables("SummaryTable").Rows
                                ' A failure on one row shows its message and moves on. That row's
                                ' changes are discarded, so the update below leaves it as it was.
                                Try
                                    ' Parsing the guid columns happens inside the row's Try, so a
                                    ' bad guid only skips that row.
                                    SummariseAccountTransactions(dtbRowCurrentFamilyPopulate("YearWeek"), Guid.Parse(dtbRowCurrentFamilyPopulate("ChildGUID")), Guid.Parse(dtbRowCurrentFamilyPopulate("FamilyGuid")), dtbRowCurrentFamilyPopulate)
                                Catch ex As Exception
                                    dtbRowCurrentFamilyPopulate.RejectChanges()
                                    MsgBox(ex.Message)
                                End Try
                            Next
                            ' One Update writes back every row still marked as changed after the
                            ' loop.
                            dadCurrentFamilyPopulate.Update(thisDs, "SummaryTable")
                        End Using
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' A failure in connecting, filling or updating shows its message, and nothing is
            ' rethrown to the caller.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' AmountDue is charges minus CCS, credits and third-party amounts. Payments, refunds, state
    ''' funding and CCBSpecial are not part of it. Example: a fee of 85, surcharges of 10 and
    ''' excursions of 5 plus 2 total 102. Subtracting CCS of 40, credits of 3 and third party of 10
    ''' leaves 49.
    ''' </summary>
    Public Sub CalculateAccountPaymentDue(ByRef SummaryRecord As DataRow)
        Dim decAmountDue As Decimal = SummaryRecord("WeeklyFee") + SummaryRecord("SurchargesCCSYes") + SummaryRecord("SurchargesCCSNo") + SummaryRecord("ExcursionsCCSYes") + SummaryRecord("ExcursionsCCSNo")
        decAmountDue -= (SummaryRecord("CCSAmount") + SummaryRecord("CreditsCCSYes") + SummaryRecord("CreditsCCSNo") + SummaryRecord("ThirdPartyAmount"))
        SummaryRecord("AmountDue") = decAmountDue

    End Sub

End Module
