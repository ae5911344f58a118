' Works out and saves a child's daily kindy funding forecast, and drives the drill-down grids that
' show forecast results. CalculateQKFS splits a program's hours into those inside and beyond the
' child's CCS-eligible time, prices them at the session's hourly rate, inserts or updates one
' QKFSForecastTransactions row per child and date, and returns the rounded amount. Double-clicking
' a forecast row fills a programs grid from the in-memory forecast or forecast2 list.
' Double-clicking a program row then fills a child summaries grid. In that grid each child's
' amount is the sum of 65 daily values, 13 weeks of Monday to Friday. The forecast row must be
' chosen first, because the program rows carry its year, period and ForecastGuid, and both steps
' build up PrintForecastHeading.
Imports EVNEFEN.ChildDetailsFields

Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the amount for one child on one day, rounded to 2 places, and passes the kindy
    ''' funding hours back through the ByRef KindyFundingHours. The same amount, unrounded, is
    ''' written to the CalcFreeKindy column of the matching transaction row. Every call opens its
    ''' own connection and reloads the whole table, so each call costs a full table read plus one
    ''' write.
    ''' </summary>
    Public Function CalculateQKFS(ByVal YearWeek As String, ByVal TransDate As Date, ByVal ChildGuid As String, ByVal SessionStartTime As DateTime, ByVal SessionFinishTime As DateTime, ByVal SessionCost As Decimal, ByVal SessionHours As Decimal,
                                      ByVal ProgramStartTime As DateTime, ByVal ProgramFinishTime As DateTime, ByVal ProgramHours As Decimal,
                                      ByVal maxHourlyRate As Decimal,
                                  ByVal childCcsPercent As Decimal, ByVal childWithholdingPercent As Decimal,
                                      ByVal ChildCCSEligibleHours As Decimal, ByVal EnrolmentArrangementType As String, ByVal EnrolmentID As String, ByRef KindyFundingHours As Decimal) As Decimal

        Dim TransMode As String = ""
        CalculateQKFS = 0 ' default

        ' ChildCCSEligibleHours is ByVal, so clamping a negative value to zero changes only this
        ' call and not the caller's variable.
        ChildCCSEligibleHours = If(ChildCCSEligibleHours > 0, ChildCCSEligibleHours, 0) ' make sure ChildCCSEligibleHours isn't negative

        ' Open Data adapter
        Using adapCnn As New MySql.Data.MySqlClient.MySqlConnection(modPublicVars.gblConnectionString)
            adapCnn.Open()
            ' The adapter selects every column of the table, and the command builder derives its
            ' insert and update commands from that select, so the row found or created below is
            ' saved by adapter.Update without hand-written SQL.
            Using adapter As New MySql.Data.MySqlClient.MySqlDataAdapter(" Select * From QKFSForecastTransactions ", adapCnn)
                Using bldr As New MySql.Data.MySqlClient.MySqlCommandBuilder(adapter)
                    Using ds As New DataSet("QKFSForecastTransactions")
                        ' The whole table is loaded into memory and the child and date lookup is
                        ' done on the client with DataTable.Select rather than in the query.
                        adapter.Fill(ds, "QKFSForecastTransactions")
                        ' Find the row to update
                        Dim bRow As DataRow = ds.Tables("QKFSForecastTransactions").
                        Select(String.Format("ChildGuid = '{0}' and TransDate = '{1}' ", ChildGuid, TransDate)).FirstOrDefault()

                        ' The filter puts TransDate in as text from String.Format, so a match
                        ' depends on that text comparing equal to the stored date. If several rows
                        ' share the child and date, only the first one is updated.
                        If IsNothing(bRow) Then
                            TransMode = "ADD"
                            ' NewRow gives a detached row with the table's columns; it is only
                            ' added to the table, and so only inserted, just before the update at
                            ' the end.
                            bRow = ds.Tables("QKFSForecastTransactions").NewRow

                            bRow("ModifiedOn") = DateTime.Now
                            ' Mid from position 1 for 50 characters keeps at most the first 50
                            ' characters of the trimmed login name.
                            bRow("ModifiedBy") = Mid(Trim(clsCentreDetails.KMLoginFullName), 1, 50)
                            bRow("CreatedOn") = DateTime.Now
                            bRow("CreatedBy") = "Code-Add"

                        Else
                            TransMode = "MODIFY"
                            bRow("ModifiedOn") = DateTime.Now
                            bRow("ModifiedBy") = Mid(Trim(clsCentreDetails.KMLoginFullName), 1, 50)
                        End If


                        ' Every cost below is priced at this rate, e.g. a session cost of 120 over
                        ' 10 hours gives 12 per hour. A SessionHours of zero makes this Decimal
                        ' division throw DivideByZeroException before anything is saved.
                        Dim hourlyRate As Decimal = SessionCost / SessionHours

                        bRow("ChildGuid") = ChildGuid
                        bRow("EnrolmentID") = EnrolmentID
                        bRow("YearWeek") = YearWeek
                        bRow("TransDate") = TransDate

                        bRow("CCSPercent") = childCcsPercent
                        bRow("WithHoldingPercent") = childWithholdingPercent
                        bRow("CcsHoursCovered") = ChildCCSEligibleHours

                        ' Only the clock time is stored for program and session times; the date
                        ' part of these DateTime values is dropped.
                        bRow("ProgramStartTime") = String.Format("{0:HH:mm}", ProgramStartTime)
                        bRow("ProgramFinishTime") = String.Format("{0:HH:mm}", ProgramFinishTime)
                        bRow("ProgramHours") = ProgramHours
                        ' With the example rate of 12 per hour, a 7.5 hour program is stored with
                        ' a cost of 90.
                        bRow("ProgramCost") = ProgramHours * hourlyRate

                        bRow("SessionStartTime") = String.Format("{0:HH:mm}", SessionStartTime)
                        bRow("SessionFinishTime") = String.Format("{0:HH:mm}", SessionFinishTime)


                        bRow("SessionHours") = SessionHours
                        bRow("SessionCost") = SessionCost

                        Dim ccsHoursForSession = If(ChildCCSEligibleHours > bRow("SessionHours"), bRow("SessionHours"), ChildCCSEligibleHours)
                        bRow("CCSHoursCovered") = ChildCCSEligibleHours

                        'The conditions for calulating kindy funding hours are made simpler.
                        'Essentiall all we need to know can be calculated from the session times and the CCS eligible hours covered
                        'the date for the ProgramStartTime doesnt matter, it is only the time that is used  when date and Time are subracted
                        'the timme for the sessiuonStart time doesnt matter,  it is only the time that is used when date and Time are subracted

                        'then you need to calculate the qkfs  for any kindy funding hours - based on the maxHourly rate
                        Dim blsQKFSValue As Decimal = 0
                        Dim KindyHoursValue As Decimal = 0
                        Dim blsKindyFundingHours As Decimal = 0

                        ' When the CCS-eligible hours cover the whole session, all program hours
                        ' count as kindy funding hours and blsKindyFundingHours stays 0.
                        If ChildCCSEligibleHours >= SessionHours Then
                            KindyFundingHours = ProgramHours
                        Else

                            ' Turning each time into an HH:mm string and back with CDate gives
                            ' values that share one base date, so the comparisons and minute
                            ' differences below depend only on the time of day.
                            Dim baseProgramEndTime = CDate(String.Format("{0:HH:mm}", ProgramFinishTime))
                            Dim baseSessionEndTime = CDate(String.Format("{0:HH:mm}", SessionFinishTime))
                            Dim baseSessionStartTime As DateTime = CDate(String.Format("{0:HH:mm}", SessionStartTime))

                            ' This is the time of day at which the child's CCS-eligible hours run
                            ' out, counted from the session start.
                            Dim SessionEndTimeAfterEligibleCCS = DateAdd(DateInterval.Hour, ChildCCSEligibleHours, baseSessionStartTime)


                            ' If the CCS-covered time reaches or passes the program finish, the
                            ' whole program counts as kindy funding hours.
                            If SessionEndTimeAfterEligibleCCS >= baseProgramEndTime Then
                                KindyFundingHours = ProgramHours
                                blsKindyFundingHours = 0
                            Else
                                ' For example, a session starting 7:00 with 5 eligible hours gives
                                ' 12:00. A program ending 15:30 then gives 210 minutes, so a 7
                                ' hour program has 7 − 3.5 = 3.5 kindy funding hours.
                                Dim difference As Long = DateDiff(DateInterval.Minute, SessionEndTimeAfterEligibleCCS, baseProgramEndTime)
                                KindyFundingHours = CDec(ProgramHours - (difference / 60))

                                'finally to safe gaurd against unlikely event ProgramHours <  ChildCCSEligibleHours 
                                KindyFundingHours = If(KindyFundingHours > 0, KindyFundingHours, 0)

                                ' These are the program hours that fall after CCS coverage ends:
                                ' 3.5 in the example above. If CCS ends before the program starts,
                                ' the clamp above makes this equal to the whole of ProgramHours.
                                blsKindyFundingHours = ProgramHours - KindyFundingHours
                            End If

                        End If

                        Dim baseProgramStartTime = CDate(String.Format("{0:HH:mm}", ProgramStartTime))
                        ' The fee relief is worked out only for the kindy funding hours, using the
                        ' child's CCS and withholding percentages, the session hourly rate and the
                        ' maximum hourly rate.
                        blsQKFSValue = clsCCSCalculator.CalculateFeeReliefForTheseHours(childCcsPercent, childWithholdingPercent, KindyFundingHours, hourlyRate, maxHourlyRate)
                        ' This is the full cost of the kindy hours less the fee relief returned
                        ' for them.
                        KindyHoursValue = (KindyFundingHours * hourlyRate) - blsQKFSValue
                        ' The variable is reused, and from here on it holds dollars rather than
                        ' hours: 3.5 hours at 12 becomes 42.
                        blsKindyFundingHours = blsKindyFundingHours * hourlyRate

                        ' The result is the kindy hours' cost left after fee relief plus the full
                        ' cost of the program hours past CCS coverage. In the example this is (42
                        ' − relief) + 42.
                        CalculateQKFS = KindyHoursValue + blsKindyFundingHours

                        ' This uses the same column name as the earlier write of the CCS eligible
                        ' hours, so the value finally saved in CcsHoursCovered is the kindy
                        ' funding hours.
                        bRow("CcsHoursCovered") = KindyFundingHours
                        bRow("CalcFreeKindy") = CalculateQKFS

                        ' Only a new row has to be added to the table. In both branches Update
                        ' sends an insert or update according to each row's state, using the
                        ' builder's commands.
                        If TransMode = "ADD" Then
                            ds.Tables("QKFSForecastTransactions").Rows.Add(bRow)
                            adapter.Update(ds.Tables("QKFSForecastTransactions"))
                        Else
                            adapter.Update(ds.Tables("QKFSForecastTransactions"))
                        End If

                        TransMode = ""
                    End Using
                End Using
            End Using
        End Using


        ' Only the returned value is rounded; the CalcFreeKindy value already saved keeps full
        ' precision.
        Return Math.Round(CalculateQKFS, 2)

    End Function

    ''' <summary>
    ''' The tooltip is set again on every hover of the field.
    ''' </summary>
    Private Sub txtprogramOutOfPocketFee_MouseHover(sender As Object, e As EventArgs) Handles txtprogramOutOfPocketFee.MouseHover
        ToolTip1.SetToolTip(txtprogramOutOfPocketFee, "This is the published daily out of pocket" & vbNewLine &
            "cost BEFORE Child Care Subsidy (CCS) or" & vbNewLine &
            "Additional Child Care Subsidy (ACCS) and" & vbNewLine &
            "Queensland Government subsidies.")
    End Sub

    Private Sub txtprogramUnknownEnrolments_MouseHover(sender As Object, e As EventArgs) Handles txtprogramUnknownEnrolments.MouseHover
        ToolTip1.SetToolTip(txtprogramUnknownEnrolments, "How many additional" & vbNewLine &
            "eligible aged children do" & vbNewLine &
            "you expect to be enrolled? ")
    End Sub


    ''' <summary>
    ''' Header clicks, whose RowIndex is negative, are ignored. The heading used for printing is
    ''' reset to the chosen forecast's description, and the child summaries are cleared at the end
    ''' so that no list from a previously chosen program stays on screen.
    ''' </summary>
    Private Sub DgvForecastResult_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DgvForecastResult.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim blsYear As Object = DgvForecastResult.Rows(e.RowIndex).Cells("Year").Value
        Dim blsTerm As Object = DgvForecastResult.Rows(e.RowIndex).Cells("Period").Value
        Dim blsForecastGuid As Object = DgvForecastResult.Rows(e.RowIndex).Cells("ForecastGuid").Value
        PrintForecastHeading = DgvForecastResult.Rows(e.RowIndex).Cells("Description").Value
        If e.RowIndex >= 0 Then
            Dim blsPrograms As List(Of ChildDetailsFields.Program) = forecast.value(e.RowIndex).programs

            ' Clearing the columns lets the grid generate them afresh from the new table, so the
            ' column positions used below always follow the table built here.
            DgvPrograms.Columns.Clear()

            Dim prgramTab As New DataTable()
            prgramTab.Columns.Add("ProgramGuid", GetType(System.String))
            prgramTab.Columns.Add("Program", GetType(System.String))
            prgramTab.Columns.Add("Year", GetType(System.String))
            prgramTab.Columns.Add("Period", GetType(System.String))
            prgramTab.Columns.Add("ForecastGuid", GetType(System.String))


            ' Programs are found by matching the forecast's ID to the ForecastGuid in the clicked
            ' row, not by row position, and every program of every matching forecast is added.
            For idx As Integer = 0 To forecast.value.Count - 1
                If forecast.value(idx).ID = blsForecastGuid Then
                    For cldx As Integer = 0 To forecast.value(idx).programs.Count - 1
                        prgramTab.Rows.Add(forecast.value(idx).programs(cldx).ID,
                                           forecast.value(idx).programs(cldx).programId,
                                           blsYear,
                                           blsTerm,
                                           blsForecastGuid)
                    Next
                End If
            Next

            Dim datv As New DataView(prgramTab)
            Dim tdv As DataView = prgramTab.DefaultView
            ' The grid is bound to prgramTab itself, and a DataTable binds through its
            ' DefaultView, so this sort by Program is the order the grid shows.
            tdv.Sort = "Program ASC"
            Dim sortedDt = tdv.ToTable()


            DgvPrograms.DataSource = prgramTab

            ' Column positions follow the table built above. 0 is ProgramGuid and 4 is
            ' ForecastGuid, and both show only when IsIxririoPassword is set.
            DgvPrograms.Columns(0).Visible = clsCentreDetails.IsIxririoPassword
            DgvPrograms.Columns(1).Width = 200
            DgvPrograms.Columns(2).Width = 60
            DgvPrograms.Columns(3).Width = 60
            DgvPrograms.Columns(4).Visible = clsCentreDetails.IsIxririoPassword
            DgvPrograms.Visible = True
        End If

        DgvChildSummaries.DataSource = Nothing

    End Sub


    ''' <summary>
    ''' Unlike the first grid, this clears the child summaries before the header check, so even a
    ''' header click empties them.
    ''' </summary>
    Private Sub DgvForecastResult2_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DgvForecastResult2.CellMouseDoubleClick
        DgvChildSummaries2.DataSource = Nothing
        If e.RowIndex < 0 Then Exit Sub

        Dim blsYear As Object = DgvForecastResult2.Rows(e.RowIndex).Cells("Year").Value
        Dim blsTerm As Object = DgvForecastResult2.Rows(e.RowIndex).Cells("Period").Value
        Dim blsForecastGuid As Object = DgvForecastResult2.Rows(e.RowIndex).Cells("ForecastGuid").Value
        PrintForecastHeading = DgvForecastResult2.Rows(e.RowIndex).Cells("Description").Value
        If e.RowIndex >= 0 Then
            ' Programs are taken by row position, so the order of forecast2.value must match the
            ' rows of DgvForecastResult2. No sort is applied and the programs grid is not made
            ' visible here.
            Dim blsPrograms As List(Of ChildDetailsFields.ProgramResultFields) = forecast2.value(e.RowIndex).programs

            DgvPrograms2.Columns.Clear()

            Dim prgramTab As New DataTable()
            prgramTab.Columns.Add("ProgramGuid", GetType(System.String))
            prgramTab.Columns.Add("Program", GetType(System.String))
            prgramTab.Columns.Add("Year", GetType(System.String))
            prgramTab.Columns.Add("Period", GetType(System.String))
            prgramTab.Columns.Add("ForecastGuid", GetType(System.String))


            For Each pamProgram As ChildDetailsFields.ProgramResultFields In blsPrograms
                prgramTab.Rows.Add(pamProgram.ID,
                                   pamProgram.programId,
                                   blsYear,
                                   blsTerm,
                                   blsForecastGuid)
            Next


            DgvPrograms2.DataSource = prgramTab

            DgvPrograms2.Columns(0).Visible = clsCentreDetails.IsIxririoPassword
            DgvPrograms2.Columns(1).Width = 200
            DgvPrograms2.Columns(2).Width = 60
            DgvPrograms2.Columns(3).Width = 60
            DgvPrograms2.Columns(4).Visible = clsCentreDetails.IsIxririoPassword
        End If

    End Sub


    ''' <summary>
    ''' Needs a row of the programs grid, which carries the year, period and guids of the forecast
    ''' chosen before. The matching children are listed in DgvChildSummaries, and the print button
    ''' is then shown.
    ''' </summary>
    Private Sub DgvPrograms_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DgvPrograms.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub

        Dim blsYear As Object = DgvPrograms.Rows(e.RowIndex).Cells("Year").Value
        Dim blsTerm As Object = DgvPrograms.Rows(e.RowIndex).Cells("Period").Value
        Dim blsProgramName As Object = DgvPrograms.Rows(e.RowIndex).Cells("Program").Value
        Dim blsForecastGuid As Object = DgvPrograms.Rows(e.RowIndex).Cells("ForecastGuid").Value
        Dim blsProgramGuid As Object = DgvPrograms.Rows(e.RowIndex).Cells("ProgramGuid").Value


        ' The year and term are put once in front of the heading last set. They are placed
        ' before the forecast description taken from the forecast grid.
        Dim headingPrefix As String = String.Format("Forecast  {0}  Term {1} ", blsYear, blsTerm)
        ' The check stops the prefix being added again when programs of the same year and term are
        ' opened one after another. A different year or term adds a new prefix in front of the one
        ' already there. PrintForecastHeading being Nothing is treated as empty.
        If Not CStr(PrintForecastHeading & "").StartsWith(headingPrefix) Then
            PrintForecastHeading = headingPrefix + PrintForecastHeading
        End If
        PrintSelectedProgramName = blsProgramName
        ' Sorting and the renumbering of No happen inside PopulateChildsDetails, so the grid needs
        ' no sort of its own here.
        Dim ChildSummaryTab As DataTable = PopulateChildsDetails(blsYear, blsTerm, blsForecastGuid, blsProgramGuid)

        DgvChildSummaries.Visible = True
        DgvChildSummaries.DataSource = ChildSummaryTab

        ' QFunding holds currency text rather than numbers, so right alignment is what lines the
        ' amounts up.
        DgvChildSummaries.Columns("QFunding").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight

        DgvChildSummaries.Columns("No").Width = 40
        DgvChildSummaries.Columns("Child").Width = 160
        ' Column 2 is QFunding. Columns 3 to 7 are ChildGuid, YearWeek, Term, ForecastGuid and
        ' ProgramGuid, which show only when IsIxririoPassword is set.
        DgvChildSummaries.Columns(2).Width = 100

        DgvChildSummaries.Columns(3).Visible = clsCentreDetails.IsIxririoPassword
        DgvChildSummaries.Columns(4).Visible = clsCentreDetails.IsIxririoPassword
        DgvChildSummaries.Columns(5).Visible = clsCentreDetails.IsIxririoPassword
        DgvChildSummaries.Columns(6).Visible = clsCentreDetails.IsIxririoPassword
        DgvChildSummaries.Columns(7).Visible = clsCentreDetails.IsIxririoPassword

        butPrint.Visible = True
        ' The check-status option follows the same IsIxririoPassword setting as the hidden
        ' columns.
        chkCheckStatus.Visible = clsCentreDetails.IsIxririoPassword

    End Sub


    ''' <summary>
    ''' Does the same as the first programs grid but for the second set of grids, with its rows
    ''' taken from PopulateChildsDetails2.
    ''' </summary>
    Private Sub DgvPrograms2_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DgvPrograms2.CellMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub

        Dim blsYear As Object = DgvPrograms2.Rows(e.RowIndex).Cells("Year").Value
        Dim blsTerm As Object = DgvPrograms2.Rows(e.RowIndex).Cells("Period").Value
        Dim blsProgramName As Object = DgvPrograms2.Rows(e.RowIndex).Cells("Program").Value
        Dim blsForecastGuid As Object = DgvPrograms2.Rows(e.RowIndex).Cells("ForecastGuid").Value
        Dim blsProgramGuid As Object = DgvPrograms2.Rows(e.RowIndex).Cells("ProgramGuid").Value

        Dim headingPrefix As String = String.Format("Forecast  {0}  Term {1} ", blsYear, blsTerm)
        If Not CStr(PrintForecastHeading & "").StartsWith(headingPrefix) Then
            PrintForecastHeading = headingPrefix + PrintForecastHeading
        End If
        PrintSelectedProgramName = blsProgramName
        Dim ChildSummaryTab As DataTable = PopulateChildsDetails2(blsYear, blsTerm, blsForecastGuid, blsProgramGuid)

        DgvChildSummaries2.Visible = True
        DgvChildSummaries2.DataSource = ChildSummaryTab

        ' The second column is sorted ascending on the grid itself after binding, and the list
        ' keeps the numbers it was built with.
        DgvChildSummaries2.Sort(DgvChildSummaries2.Columns(1), System.ComponentModel.ListSortDirection.Ascending)


        DgvChildSummaries2.Columns("QFunding").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight

        DgvChildSummaries2.Columns("No").Width = 40
        DgvChildSummaries2.Columns("Child").Width = 160
        DgvChildSummaries2.Columns(2).Width = 100

        DgvChildSummaries2.Columns(3).Visible = clsCentreDetails.IsIxririoPassword
        DgvChildSummaries2.Columns(4).Visible = clsCentreDetails.IsIxririoPassword
        DgvChildSummaries2.Columns(5).Visible = clsCentreDetails.IsIxririoPassword
        DgvChildSummaries2.Columns(6).Visible = clsCentreDetails.IsIxririoPassword
        DgvChildSummaries2.Columns(7).Visible = clsCentreDetails.IsIxririoPassword

        ' Only the second print button is shown here; chkCheckStatus is not changed by this
        ' handler.
        butPrint2.Visible = True
    End Sub

    ''' <summary>
    ''' Builds one row per child of the chosen program in the chosen forecast, with the child's name
    ''' and the summed funding as currency text, sorted by name and numbered from 1. The running
    ''' total is shown in lblTotalQFunding as rows are added.
    ''' </summary>
    Private Function PopulateChildsDetails(YearWeek As String, Term As String, ByVal SelectedForecastGuid As String, ByVal SelectedProgramGuid As String) As DataTable

        Dim blsChildSummary As New DataTable
        blsChildSummary.Columns.Add("No", GetType(System.String)) 'sequence number of the enrolments.
        blsChildSummary.Columns.Add("Child", GetType(System.String))
        blsChildSummary.Columns.Add("QFunding", GetType(System.String))
        blsChildSummary.Columns.Add("ChildGuid", GetType(System.String))
        blsChildSummary.Columns.Add("YearWeek", GetType(System.String))
        blsChildSummary.Columns.Add("Term", GetType(System.String))
        blsChildSummary.Columns.Add("ForecastGuid", GetType(System.String))
        blsChildSummary.Columns.Add("ProgramGuid", GetType(System.String))

        ' Every child is read once up front so that each forecast child can be named by a lookup
        ' in memory, not by a query per child.
        Dim ChildTab As DataTable = Vars.gblDBConnector.GetDataTable("Select ChildrenGuid, concat_ws(' ',Surname,FirstName) AS Childsname From Children Order by Surname, FirstName")

        Dim blsChildsname As String = ""
        Dim blsChildrenGuid As String = ""
        Dim recID As Integer = 0
        Dim blsTotalQfunding As Decimal = 0.0
        ' With string comparison, any non-empty guid is greater than "", and Nothing counts as
        ' empty. So a chosen program shows a total of zero even when it has no children.
        If SelectedProgramGuid > "" Then lblTotalQFunding.Text = "QFunding for Select Program     " + Format(blsTotalQfunding, "C2")

        For idx As Integer = 0 To forecast.value.Count - 1
            If forecast.value(idx).ID = SelectedForecastGuid Then
                For cldx As Integer = 0 To forecast.value(idx).programs.Count - 1
                    If forecast.value(idx).programs(cldx).ID = SelectedProgramGuid Then

                        For Sdx As Integer = 0 To forecast.value(idx).programs(cldx).Children.Count - 1

                            Dim blsChildIdentifier = forecast.value(idx).programs(cldx).Children(Sdx).childIdentifier

                        Next
                    End If
                Next
            End If
        Next


        For Each forcaststruct As ChildDetailsFields.ResultList In forecast.value
            If forcaststruct.ID = SelectedForecastGuid Then

                For Each programstruct As ChildDetailsFields.Program In forcaststruct.programs
                    If programstruct.ID = SelectedProgramGuid Then

                        For Each Childstruct As ChildDetailsFields In programstruct.Children

                            blsChildsname = ""
                            blsChildrenGuid = ""
                            ' A child whose identifier is not in the Children table gets an empty
                            ' name and guid but still gets a row. Such rows sort first by name.
                            Dim ChildRow As DataRow() = ChildTab.Select(String.Format("ChildrenGuid = '{0}'", Childstruct.childIdentifier))
                            If ChildRow.Length > 0 Then
                                blsChildsname = DirectCast(ChildRow.FirstOrDefault, DataRow)("Childsname")
                                blsChildrenGuid = DirectCast(ChildRow.FirstOrDefault, DataRow)("ChildrenGuid")
                            End If

                            ' The amounts are the 65 CalcFreeKindy day values of the child's
                            ' forecast, Monday to Friday for weeks 1 to 13, added in week order.
                            Dim WeeksSum As Decimal = 0
                            'sum 13 weesk Qfunding
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek1Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek1Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek1Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek1Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek1Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek2Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek2Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek2Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek2Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek2Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek3Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek3Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek3Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek3Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek3Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek4Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek4Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek4Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek4Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek4Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek5Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek5Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek5Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek5Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek5Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek6Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek6Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek6Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek6Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek6Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek7Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek7Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek7Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek7Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek7Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek8Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek8Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek8Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek8Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek8Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek9Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek9Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek9Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek9Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek9Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek10Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek10Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek10Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek10Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek10Fri


                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek11Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek11Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek11Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek11Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek11Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek12Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek12Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek12Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek12Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek12Fri

                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek13Mon
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek13Tue
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek13Wed
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek13Thu
                            WeeksSum += Childstruct.cgsd.childCcmsCalcFreeKindyWeek13Fri
                            ' recID only numbers rows in the order they were added; every number
                            ' is replaced after the sort below.
                            recID += 1

                            blsChildSummary.Rows.Add(
                                 recID,
                                 blsChildsname,
                                 Format(WeeksSum, "C2"),
                                 blsChildrenGuid,
                                 YearWeek,
                                 Term,
                                 SelectedForecastGuid,
                                 SelectedProgramGuid)

                            ' The label shows the running total after each child, so when the loop
                            ' ends it holds the program's total.
                            blsTotalQfunding += WeeksSum
                            If SelectedProgramGuid > "" Then
                                lblTotalQFunding.Text = "QFunding for Select Program     " + Format(blsTotalQfunding, "C2")
                                lblTotalQFunding.Visible = True
                            End If
                        Next
                    End If
                Next
            End If
        Next

        Dim datv As New DataView(blsChildSummary)
        Dim tdv As DataView = blsChildSummary.DefaultView
        tdv.Sort = "Child ASC"
        ' ToTable copies the rows in the view's order, giving a new table sorted by Child while
        ' blsChildSummary keeps its added order.
        Dim sortedDt = tdv.ToTable()

        Dim newSequence As Integer = 1
        ' For example, rows added as 1 Smith and 2 Brown come out as 1 Brown and 2 Smith after
        ' sorting, because No is renumbered in sorted order.
        For Each newRow In sortedDt.Rows
            newRow("No") = newSequence
            newSequence += 1
        Next

        Return sortedDt
    End Function
End Class
