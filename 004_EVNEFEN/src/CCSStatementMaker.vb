''' <summary>
''' Builds a per-child account statement for one or more families over a range of year-week codes,
''' writing one row per line into ReportData.dtTransactionDetails. GetFamilyDataReport loads each
''' family's guardian name, address and BPay reference, then each of its visible children, then that
''' child's account transactions in date order, and passes every line to AddRowInfo. Each child
''' starts from an opening balance taken up to the day before the first week. Every row carries both
''' a running child balance and a running family balance. ReportData.dtCentreDetails must already
''' hold at least one row before the call.
''' </summary>
Public Class CCSStatementMaker
    Inherits CCSFamilyStatementBase

    Sub New()

    End Sub

    ''' <summary>
    ''' The row is added to the table before its columns are set. Guardian and child header values
    ''' are repeated on every row so the report can group on them. Mid keeps at most the first 50
    ''' characters of the description: an 80-character text keeps characters 1 to 50, and a shorter
    ''' one is kept whole. TransDate is stored as a culture-formatted short date string, not as a
    ''' Date.
    ''' </summary>
    Private Sub AddRowInfo(ByVal transDate As Date, Description As String, WasAbsent As String, Hours As Decimal, Fees As Decimal, FeeRelief As Decimal, Payments As Decimal, Balance As Decimal, InvoiceTo As String, GuardiansAddress1 As String, GuardiansAddress2 As String, ChildsBond As String, ChildsAbsences As String, ChildsName As String, GuardiansBpay As String, FamilyBalance As Decimal)
        Dim dr As DataRow
        dr = ReportData.dtTransactionDetails.NewRow
        ReportData.dtTransactionDetails.Rows.Add(dr)

        dr("TransDate") = transDate.ToShortDateString
        dr("Description") = Mid(Description, 1, 50)
        dr("Absent") = WasAbsent
        dr("Hours") = Hours
        dr("Fees") = Fees
        dr("Payments") = Payments
        dr("FeeRelief") = FeeRelief
        dr("Balance") = Balance
        dr("FamilyBalance") = FamilyBalance

        dr("InvoiceTo") = InvoiceTo
        dr("GuardiansAddress1") = GuardiansAddress1
        dr("GuardiansAddress2") = GuardiansAddress2

        dr("ChildsBond") = ChildsBond
        dr("ChildsAbsences") = ChildsAbsences
        dr("ChildsName") = ChildsName
        dr("BPayReferenceNumber") = GuardiansBpay

    End Sub


    ''' <summary>
    ''' FamilyIds maps each family Guid to a display name, and that name is used only in progress
    ''' messages. The range runs from the Monday of startWeek to six days after the Monday of
    ''' endWeek. Any exception is rethrown to the caller.
    ''' </summary>
    Public Overrides Sub GetFamilyDataReport(ByVal FamilyIds As Dictionary(Of Guid, String), startWeek As String, endWeek As String, Optional progressUpdate As Action(Of String, Integer) = Nothing)

        Try

            Dim authToken As Byte() = Nothing
            Dim thisDataSet As DataSet
            Dim DataSetList As New List(Of DataSet)


            Dim activityType As String = ""
            Dim RunningWeek As String
            Dim RunningStartDate As Date
            Dim RunningEndDate As Date
            Dim StartDate As Date = GetMondayDateFromYW(startWeek)
            ' Adding 6 days to the Monday of endWeek takes in that whole week, and the BETWEEN in
            ' the transaction query includes both end dates.
            Dim EndDate As Date = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(endWeek))
            Dim FamilyKeys As String = String.Join("','", FamilyIds.Select(Function(x) x.ToString()).ToList())

            Dim GuardiansName As String = ""
            Dim GuardiansAddress1 As String = ""
            Dim GuardiansAddress2 As String = ""
            Dim GuardiansBpay As String = ""

            Dim dsQueryDataSet As New dsReports.dtCCSFamilyDetailStatementDataTable

            Dim TransDate As Date
            Dim Description As String
            Dim WasAbsent As String = ""
            Dim Hours As Decimal = 0
            Dim Fees As Decimal = 0
            Dim Payments As Decimal = 0
            Dim FeeRelief As Decimal = 0
            Dim Balance As Decimal = 0
            Dim ClassType As String
            Dim ChildsName As String
            Dim ChildsBondAmount As Integer = 0
            Dim ChildsBond As String = ""
            Dim ChildsAbsenceCount As Integer = 0
            Dim ChildsAbsences As String = ""
            Dim mondayDate As DateTime
            Dim fridayDate As DateTime
            Dim ChargeMode As String = ""
            Dim OpeningBalance As Decimal = 0
            Dim SignedInDateTime As String
            Dim SignedOutDateTime As String
            Dim DayLine As Integer = 0
            Dim strSQL As String = ""
            Dim FamilyBalance As Decimal = 0
            For Each x In FamilyIds
                Dim FamilyID As Guid = x.Key


                ' DayLine counts families processed so far: it is 1 for the first family, 2 for
                ' the second, and so on, and it is sent to progressUpdate with the family's
                ' display name.
                DayLine += 1
                If progressUpdate IsNot Nothing Then
                    progressUpdate($"Generating report for {x.Value}", DayLine)
                End If

                strSQL = " SELECT Families.FamilyGUID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, " &
                       " Families.GuardiansStreet, Families.GuardiansSuburbGuid, Classifications.Name as Suburb, Classifications.Text1 as State, " &
                       " Classifications.Text2 as PostCode,  Families.BPayReferenceNumber " &
                       " FROM Classifications Right JOIN Families On Classifications.ClassificationsGUID = Families.GuardiansSuburbGuid " &
                       " WHERE Families.FamilyGuid = '" & FamilyID.ToString() & "' "


                ' Only the first row is used. A Guid with no Families row raises an exception
                ' here, which propagates out. The right join keeps a family that has no suburb
                ' classification, and its suburb, state and postcode then come back empty.
                Dim row = gblDBConnector.GetDataTable(strSQL).Rows(0)

                ' String interpolation turns DBNull columns into empty text, so missing name or
                ' address parts give blanks instead of failing.
                GuardiansName = $"{row("GuardiansSurname")}" & " " & $"{row("GuardiansFirstName")}"
                GuardiansAddress1 = $"{row("GuardiansStreet")}"
                GuardiansAddress2 = $"{row("Suburb")}" & "  " & $"{row("State")}" & "  " & $"{row("PostCode")}"
                GuardiansBpay = $"{row("BPayReferenceNumber")}"

                ' FamilyBalance is reset once per family and then builds up across all of that
                ' family's children. Balance, by contrast, is reset for each child.
                FamilyBalance = 0
                ' A string compared with "" using > is true for any non-empty string. The centre's
                ' prefix is therefore prepended, followed by a space, whenever it is set.
                If ($"{ReportData.dtCentreDetails.Rows(0)("BPayCustomerPrefix")}" > "") Then
                    GuardiansBpay = $"{ReportData.dtCentreDetails.Rows(0)("BPayCustomerPrefix")}" & " " & GuardiansBpay
                End If

                strSQL = " SELECT distinct Children.ChildrenGUID, Children.Surname, Children.FirstName, Children.Visible, Children.FamilyGuid " &
                          " From Children  " &
                          " WHERE Children.Visible = True And  FamilyGuid = '" & FamilyID.ToString() & "'"

                Dim ChildrenTable = gblDBConnector.GetDataTable(strSQL)

                For Each Child As DataRow In ChildrenTable.Rows

                    Dim ChildsGUIDValue As Object = Child("ChildrenGUID")

                    ChildsName = Child("Surname") & " " & Child("FirstName")
                    ' The YTD absence count comes from the child's enrolment that is not marked
                    ' inactive, and it passes through NumCheck before CInt.
                    ChildsAbsenceCount = CInt(NumCheck(gblDBConnector.GetSQLValue("Select AbsenceCount From CCSEnrolments Where ChildGuid = '" & ChildsGUIDValue & "' and IsInactiveInKm  = False ")))
                    ChildsAbsences = "YTD Absences :" & CStr(ChildsAbsenceCount)

                    Dim SessionCharge As Decimal = 0
                    Dim BondCharge As Decimal = 0
                    Dim OHCCharge As Decimal = 0
                    ChildsBondAmount = 0
                    OpeningBalance = 0
                    Balance = 0

                    If ShowBond Then
                        ' Convert.ToInt32 rounds to the nearest whole number, with ties going to
                        ' the even number. A bond of 250.6 becomes 251 and is shown in the local
                        ' currency format with two decimals.
                        ChildsBondAmount = Convert.ToInt32(CalcBond(Guid.Parse(CStr(ChildsGUIDValue))))
                        ChildsBond = "Bond Held :" & ChildsBondAmount.ToString("C2")
                    End If

                    ' Every non-fee entry is selected, but fee entries only when FeeGenerated is
                    ' True. Rows are ordered by TransDate so that the running balances follow date
                    ' order.
                    strSQL = " Select * from AccountTransactions" &
                             " Where  (EntryType <> " & EntryTypes.Fees &
                             " Or (FeeGenerated = True And EntryType= " & EntryTypes.Fees & ") )  " &
                             " And " & $" TransDate between {SqlDate(StartDate)}  And {SqlDate(EndDate)}  And " &
                             " ChildGUID  = '" & ChildsGUIDValue & "'" &
                             " Order By TransDate "


                    Dim TransDataTable = gblDBConnector.GetDataTable(strSQL)

                    ' Round-tripping through a short date string drops any time of day, so
                    ' ProcessDate is midnight on the Monday of startWeek.
                    Dim ProcessDate As DateTime = clsYearWeekDates.GetMondayDateFromYW(startWeek).ToShortDateString
                    ' The opening balance is taken up to the day before the Monday, so
                    ' transactions dated on that Monday are counted only once, in the loop below.
                    OpeningBalance = Calc_OB_CCS(Guid.Parse(CStr(ChildsGUIDValue)), ProcessDate.AddDays(-1))
                    ' A child with no transactions in range and a zero opening balance adds no
                    ' rows at all. Otherwise an "Opening Balance" row dated StartDate comes first.
                    If (TransDataTable.Rows.Count > 0 OrElse OpeningBalance <> 0) Then

                        Dim FriDate = DateAdd(DateInterval.Day, 6, clsYearWeekDates.GetMondayDateFromYW(startWeek))

                        Dim WeekLastDay As String = FriDate.ToShortDateString
                        Balance = Balance + OpeningBalance
                        FamilyBalance += OpeningBalance
                        AddRowInfo(StartDate, "Opening Balance", WasAbsent, 0, 0, 0, 0, OpeningBalance, GuardiansName, GuardiansAddress1, GuardiansAddress2, ChildsBond, ChildsAbsences, ChildsName, GuardiansBpay, FamilyBalance)

                        Dim TransAmountDue As Decimal = 0

                        ' The per-row amounts are cleared for each transaction, so each row shows
                        ' only its own amounts while Balance and FamilyBalance carry forward.
                        For Each tr As DataRow In TransDataTable.Rows
                            TransDate = DateCheck(tr("TransDate"))

                            Description = ""

                            TransAmountDue = 0
                            Hours = 0
                            Fees = 0
                            Payments = 0
                            FeeRelief = 0

                            WasAbsent = ""

                            ChargeMode = ""
                            SignedInDateTime = ""
                            SignedOutDateTime = ""
                            ' Fees, Surcharge and PaymentRefund add to both balances, while CCB,
                            ' Payment, SurchargeRefund, QKFS and StateFunding subtract from them.
                            ' For example, an opening balance of 100, then a fee of 50, then a
                            ' payment of 30 gives balances of 150 and then 120. Other entry types
                            ' leave the balances unchanged.
                            Select Case NumCheck(tr("EntryType"))
                                Case EntryTypes.Fees
                                    ' An excursion on a fee entry writes its own extra row before
                                    ' the session row and adds ExcursionCost to both balances.
                                    ' TryParse leaves the amount at 0 when the cost cannot be
                                    ' parsed.
                                    If Not String.IsNullOrEmpty(tr("ExcursionGuid").ToString) Then
                                        Dim sof = "(Excursion) " & GetData("Name", "Classifications", "ClassificationsGuid = '" & tr("ExcursionGuid").ToString & "'")
                                        Dim x1 As Decimal = 0
                                        Decimal.TryParse(tr("ExcursionCost").ToString, x1)
                                        Balance = Balance + x1
                                        FamilyBalance += x1
                                        AddRowInfo(TransDate, sof, WasAbsent, 0, x1, FeeRelief, Payments, Balance, GuardiansName, GuardiansAddress1, GuardiansAddress2, ChildsBond, ChildsAbsences, ChildsName, GuardiansBpay, FamilyBalance)
                                    End If


                                    ' A third-party amount is written to the Payments column of a
                                    ' separate row and is subtracted from both balances.
                                    If Not String.IsNullOrEmpty(tr("ThirdPartyGUID").ToString) Then
                                        Dim sof = "(Third Party Payment)" & GetData("Name", "Classifications", "ClassificationsGuid = '" & tr("ThirdPartyGUID").ToString & "'")
                                        Dim x1 As Decimal = 0
                                        Decimal.TryParse(tr("ThirdPartyAmount").ToString, x1)
                                        Balance = Balance - x1
                                        FamilyBalance -= x1
                                        AddRowInfo(TransDate, sof, WasAbsent, 0, 0, FeeRelief, x1, Balance, GuardiansName, GuardiansAddress1, GuardiansAddress2, ChildsBond, ChildsAbsences, ChildsName, GuardiansBpay, FamilyBalance)
                                    End If

                                    ' A sign-in or sign-out time is used only when it is later
                                    ' than the #12:00:00 AM# literal. It is formatted in 24-hour
                                    ' style, for example 15:05.
                                    If DateCheck(tr("SignedTimeIn")) > #12:00:00 AM# Then SignedInDateTime = Format(DateCheck(tr("SignedTimeIn")), "H:mm")
                                    If DateCheck(tr("SignedTimeOut")) > #12:00:00 AM# Then SignedOutDateTime = Format(DateCheck(tr("SignedTimeOut")), "H:mm")


                                    ' With only one time present, the other side stays blank, for
                                    ' example "Session (7:30 - )".
                                    If SignedInDateTime > "" Or SignedOutDateTime > "" Then
                                        Description = tr("Description").ToString & " (" & SignedInDateTime & " - " & SignedOutDateTime & ")"
                                    Else
                                        Description = tr("Description").ToString
                                    End If

                                    Decimal.TryParse(tr("SessionHours").ToString, Hours)
                                    Decimal.TryParse(tr("Amount").ToString, Fees)

                                    Balance = Balance + Fees
                                    FamilyBalance = FamilyBalance + Fees
                                    ' WasAbsent is set after the extra excursion and third-party
                                    ' rows, so only the main fee row shows "(A)" or a single
                                    ' space.
                                    WasAbsent = If(BoolCheck(tr("Absent")), "(A)", " ")
                                Case EntryTypes.Surcharge

                                    Description = tr("Description").ToString
                                    Decimal.TryParse(tr("Amount").ToString, Fees)
                                    Balance = Balance + Fees
                                    FamilyBalance += Fees

                                Case EntryTypes.CCB
                                    ' The three leading spaces indent fee-relief lines under the
                                    ' fees. The amount goes to the FeeRelief column.
                                    Description = "   " & tr("Description").ToString
                                    Decimal.TryParse(tr("Amount").ToString, FeeRelief)
                                    Balance = Balance - FeeRelief
                                    FamilyBalance = FamilyBalance - FeeRelief

                                Case EntryTypes.Payment, EntryTypes.SurchargeRefund
                                    Decimal.TryParse(tr("Amount").ToString, Payments)
                                    Balance = Balance - Payments
                                    FamilyBalance = FamilyBalance - Payments

                                    Description = tr("Description").ToString
                                ' A payment refund reverses a payment, so it adds the amount back
                                ' even though it is shown in the Payments column.
                                Case EntryTypes.PaymentRefund
                                    Description = tr("Description").ToString
                                    Decimal.TryParse(tr("Amount").ToString, Payments)
                                    Balance = Balance + Payments
                                    FamilyBalance = FamilyBalance + Payments
                                Case EntryTypes.QKFS
                                    Description = tr("Description").ToString
                                    Decimal.TryParse(tr("Amount").ToString, Payments)
                                    Balance = Balance - Payments
                                    FamilyBalance = FamilyBalance - Payments
                                Case EntryTypes.StateFunding
                                    Description = tr("Description").ToString
                                    Decimal.TryParse(tr("Amount").ToString, Payments)
                                    Balance = Balance - Payments
                                    FamilyBalance = FamilyBalance - Payments
                                Case Else
                            End Select

                            ' This row is written for every transaction, including types that fall
                            ' to Case Else, which appear with an empty description, zero amounts
                            ' and an unchanged balance.
                            AddRowInfo(TransDate, Description, WasAbsent, Hours, Fees, FeeRelief, Payments, Balance, GuardiansName, GuardiansAddress1, GuardiansAddress2, ChildsBond, ChildsAbsences, ChildsName, GuardiansBpay, FamilyBalance)
                        Next
                    End If


                Next

            Next

        Catch ex As Exception

            Throw ex
        End Try
    End Sub

End Class
