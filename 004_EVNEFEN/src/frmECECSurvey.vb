Imports CrystalDecisions.CrystalReports.Engine

Public Class frmECECSurvey
    ''' <summary>
    ''' Kept across Display clicks so Print reuses the table built by the last Display.
    ''' </summary>
    Dim dsBCP As Data.DataSet = New DataSet
    ' 7.3.1.6
    Private Sub frmECECSurvey_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtProviderCRN.Text = clsCentreDetails.CCSProviderId
        txtServiceCRN.Text = clsCentreDetails.CCSServiceID

        butPrint.Enabled = False
        ' Setting the text raises TextChanged, which fills lblFromDate with the week's dates.
        txtFromWeekNo.Text = clsCentreDetails.CentreYearWeek

    End Sub

    Private Sub butDisplay_Click(sender As Object, e As EventArgs) Handles butDisplay.Click

        Dim dtb As DataTable = New DataTable()
        dtb.TableName = "ECECSurvey"
        dtb.Columns.Add("Day", System.Type.[GetType]("System.String"))
        dtb.Columns.Add("Date", System.Type.[GetType]("System.String"))
        dtb.Columns.Add("NumberOfChildren", System.Type.[GetType]("System.Int32"))
        dtb.Columns.Add("HoursOfAttendance", System.Type.[GetType]("System.Decimal"))

        Dim StartingPoint As String = lblFromDate.Text


        ' Make sure Starting Week Number is Not Empty and we found the week requested
        If Not clsYearWeekDates.ValidYearWeek(Me.txtFromWeekNo.Text) Then
            MsgBox("Not a Valid Starting Week Number", , "Sorry")
            Exit Sub
        End If

        Dim sqlText As String
        sqlText = " SELECT Trns.YearWeek, Trns.TransDate, Trns.SignedTimeIn, Trns.SignedTimeOut, Trns.SessionHours, Trns.EntryType, "
        sqlText += "Trns.Absent, Trns.ChildGUID, CCSEnrolments.enrolmentID "
        sqlText += " From AccountTransactions as Trns INNER JOIN CCSEnrolments ON Trns.ChildGUID = CCSEnrolments.childGuid "
        ' Need to join to CCSENrolments using ChildGUID to get CCS CRN for Child for count of different children.
        sqlText += String.Format(" WHERE Trns.YearWeek = '{0}' AND Trns.EntryType  = 2  AND Trns.FeeGenerated = True ", Me.txtFromWeekNo.Text.Replace("'", "''"))
        sqlText += " ORDER BY Trns.YearWeek, Trns.TransDate, CCSEnrolments.enrolmentID "

        Dim dt3 As DataTable = gblDBConnector.GetDataTable(sqlText)

        Dim attendanceTable As DataTable = dt3
        attendanceTable.Columns.Add("HoursOfAttendance", System.Type.[GetType]("System.Decimal"))

        'Now a big loop to total all attendances by child name.
        Dim previousDay As String = ""
        Dim previousDate As String = ""
        Dim previousDateDate As Date = Date.MinValue
        Dim numberOfChildren As Integer = 0
        Dim hoursAttendance As TimeSpan
        Dim totalHoursForChild As Decimal
        Dim numberOfSessions As Integer = 0
        Dim numberOfAbsences As Integer = 0
        Dim prevChildGUID As String = ""
        Dim percentAbsences As Decimal = 0.0

        ' The day change check and the per-day child count both rely on the ORDER BY: rows for one
        ' date arrive together, and a child's rows sit next to each other, so a change of
        ' ChildGUID marks a new child.
        For Each dr As DataRow In dt3.Rows
            If BoolCheck(dr.Item("Absent")) Then
                numberOfAbsences = numberOfAbsences + 1
            Else
                ' Rows missing either sign time are neither sessions nor absences, so they change
                ' no total.
                If Not IsDBNull(dr("SignedTimeIn")) And Not IsDBNull(dr("SignedTimeOut")) Then
                    ' This is a valid transaction. 
                    ' 1. Determine if a valid row is pending.  
                    ' 2. Determine if we are now beginning new day then Write out previous if not note.
                    If previousDateDate > Date.MinValue Then
                        ' A new TransDate closes the day just read; its row is written before the
                        ' current row is added.
                        If previousDateDate <> dr.Item("TransDate") Then
                            ' We have hit a new day and need to write out
                            ' This line is read to be written out and we move to a new date now.
                            Dim newRow As DataRow = dtb.NewRow()
                            newRow.Item("Day") = previousDay
                            newRow.Item("Date") = previousDate
                            newRow.Item("NumberOfChildren") = numberOfChildren
                            newRow.Item("HoursOfAttendance") = Math.Round(totalHoursForChild, 2).ToString("N2")
                            dtb.Rows.Add((newRow))
                            ' Reset for next date.
                            previousDate = ""
                            previousDay = ""
                            numberOfChildren = 0
                            totalHoursForChild = 0
                            prevChildGUID = ""
                        End If
                    End If
                    If Not IsDBNull(dr("SignedTimeOut")) And Not IsDBNull(dr("SignedTimeOut")) Then
                        ' A TimeSpan turns into decimal hours, e.g. 08:00 to 17:30 gives 9.5.
                        hoursAttendance = dr("SignedTimeOut") - dr("SignedTimeIn")
                        totalHoursForChild = totalHoursForChild + hoursAttendance.TotalHours
                        numberOfSessions = numberOfSessions + 1
                    End If

                    ' If Person has not been processed before then increment. Note calculating number of children
                    If prevChildGUID <> dr?("ChildGuid").ToString Then
                        numberOfChildren = numberOfChildren + 1
                    End If

                    ' Remembered so the day can be written once the date changes or the loop ends.
                    previousDate = DateCheck(dr.Item("TransDate")).ToString("dd-MMM-yy")
                    previousDay = DateCheck(dr.Item("TransDate")).ToString("dddd")
                    previousDateDate = dr.Item("TransDate")
                    prevChildGUID = dr.Item("ChildGUID")
                End If
            End If

        Next dr

        ' Without this the last day read would never reach the grid, as only a date change writes
        ' a row.
        If numberOfSessions > 0 Then
            ' Write last Entry here
            Dim newRow As DataRow = dtb.NewRow()
            newRow.Item("Day") = previousDay
            newRow.Item("Date") = previousDate
            newRow.Item("NumberOfChildren") = numberOfChildren
            newRow.Item("HoursOfAttendance") = Math.Round(totalHoursForChild, 2).ToString("N2")
            dtb.Rows.Add((newRow))

        End If

        Me.grdAttendances.DataSource = dtb
        txtSessionsCharged.Text = numberOfSessions.ToString
        txtSessionsAbsent.Text = numberOfAbsences.ToString
        txtSessionsTotal.Text = (numberOfSessions + numberOfAbsences)
        txtApprox.Text = 0

        If numberOfSessions > 0 And numberOfAbsences > 0 Then
            If numberOfSessions > 0 And numberOfAbsences > 0 Then
                If (numberOfSessions > 0) And (numberOfAbsences > 0) Then
                    ' For example, 18 sessions and 2 absences give 2 / 20 = 0.10, shown as
                    ' "10.00%". When either count is zero, txtApprox shows 0.
                    percentAbsences = numberOfAbsences / (numberOfSessions + numberOfAbsences)
                    txtApprox.Text = Format(percentAbsences, "#0.00%")
                Else
                    txtApprox.Text = 0
                End If
            End If
        End If

        '    Number of children
        ' (Count of Children with attendance for week but exclude those that are absent).
        Dim sqlText0 As String
        sqlText0 = " Select DISTINCT YearWeek , Trns.EntryType, Trns.Absent, Trns.ChildGUID "
        sqlText0 += " From AccountTransactions As Trns "
        ' Changed sign in and out to null instead of test for same date.
        sqlText0 += String.Format(" Where Trns.YearWeek  = '{0}' " +
                                  " AND Trns.SignedTimeIn Is Not Null " +
                                  " AND Trns.SignedTimeOut Is Not Null " +
                                  "AND Trns.EntryType = 2 AND Trns.Absent = False AND Trns.FeeGenerated = True ", Me.txtFromWeekNo.Text.Replace("'", "''"))
        sqlText0 += " ORDER BY Trns.YearWeek "

        Dim dt4 As DataTable = gblDBConnector.GetDataTable(sqlText0)

        ' The filters fix YearWeek, EntryType and Absent, so DISTINCT leaves one row per
        ' ChildGUID, giving the children who attended at least once.
        Dim NumChildrenAttending As Integer = dt4.Rows.Count

        txtNumberOfChildren.Text = NumChildrenAttending

        ' Create Dataset and DataTable for button.
        If dsBCP.Tables.Contains("ECECSurvey") Then
            dsBCP.Tables.Clear()
        End If
        dsBCP.Tables.Add(dtb)
        ' Print stays off until a Display has filled dsBCP.
        butPrint.Enabled = True
    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click

        Dim reportDocument As ReportDocument
        reportDocument = New crtECECSurveyReport()
        reportDocument.SetDataSource(dsBCP)

        ' Crystal formula text is a quoted string literal, so quotes in the centre name are
        ' doubled.
        reportDocument.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        reportDocument.DataDefinition.FormulaFields("ReportTitle").Text = "' ECEC Report for Online Survey - " + lblFromDate.Text.ToString + "'"

        ' Use a form for the viewer incase we need other buttons on the 
        ' form such as 'Print' or 'ReaquestOrderParty' button etc.
        Dim frmReport As New frmReportsViewer(reportDocument, "BCP")
        frmReport.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close.
        frmReport.Dispose()

    End Sub

    Private Sub txtFromWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtFromWeekNo.TextChanged

        Dim weekCheck As String = sender.Text.ToString
        ' The checks below are string comparisons, which only order week numbers correctly when
        ' the text is exactly four characters.
        If weekCheck.Trim.Length = 4 Then
            If sender.name = "txtFromWeekNo" Then
                If weekCheck < "1827" Then
                    MsgBox("Report not available prior to 1827")
                    Exit Sub
                End If
            End If
            ' Validate data
            If (weekCheck > "0801") And (weekCheck < "3152") Then
                ' Look up Monday for the week and show it.
                If sender.name = "txtFromWeekNo" Then
                    ' Shows Monday through the following Sunday, six days later.
                    lblFromDate.Text = GetMondayDateFromYW(weekCheck) & " to " & DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(weekCheck))
                End If
            End If
        Else
            If sender.name = "txtFromWeekNo" Then
                lblFromDate.Text = ""
            End If
        End If

    End Sub

End Class
