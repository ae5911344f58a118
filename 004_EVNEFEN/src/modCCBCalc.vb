' Keeps a child's weekly CCBSummary row and its Transactions rows in step with the CCMS attendance
' and session tables. SyncChildsAccount drives the work for each care type: it turns each
' weekday's sessions into fee transactions through the two private sync routines, then deletes and
' regenerates the fee relief entries. It then rebuilds the summary row with SummariseTransactions
' followed by CalculatePaymentDue and saves it through a command builder. The other routines read
' estimate settings, add summary rows for weeks that have transactions, write estimated fee relief
' rows, remove all-zero summary rows and return figures from fixed tables.
Imports MySql.Data.MySqlClient


''' <summary>
''' The routines share centre settings from clsCentreDetails and the shared connector in
''' Vars.gblDBConnector. Some of them also open their own short-lived MySqlConnection from
''' gblConnectionString rather than going through the connector.
''' </summary>
Module modCCBCalc
#Region " Estimate CCB Subs  "

    ''' <summary>
    ''' Create Class that holds all the estimated CCB values
    ''' </summary>
    ''' <remarks></remarks>
    Public Class clsEstimatedCCBFields
        ''' <summary>
        ''' Comes from EstimatedCCBPercentage on the child's record or from CCBPercentage on the
        ''' summary row, depending on which source GetEstimatedValues picks for the week.
        ''' </summary>
        Public CCBPerentage As Decimal
        ''' <summary>
        ''' Filled from the NominatedCCBHours column of whichever source row is used.
        ''' </summary>
        Public MaxEligleHours As Decimal
        ''' <summary>
        ''' Both rebate flags are read through BoolCheck, from the EstimateCCR and EstimateCCR50
        ''' columns of the chosen source.
        ''' </summary>
        Public CCRRebate As Boolean
        Public CCRRebate50 As Boolean
        Public EstimateGCCB As Boolean
        ''' <summary>
        ''' GetEstimatedValues never assigns MaxJetHours or EstimatedJetHours, so on a returned
        ''' object they keep Decimal's default of 0.
        ''' </summary>
        Public MaxJetHours As Decimal
        Public HigherJetRate As Boolean
        Public EstimatedJetHours As Decimal
        Public ExtendedHoursReason As String
        Public CCBSpecialReason As String
        ''' <summary>
        ''' The four attendance IDs are only taken from a summary row. When the child's record is
        ''' the source, they are set to empty strings.
        ''' </summary>
        Public AttendanceID As String
        Public AttendanceIDBSC As String
        Public AttendanceIDASC As String
        Public AttendanceIDVAC As String
        Public SchoolAge As Boolean
        ''' <summary>
        ''' Read through NumCheck from the SiblingsInOtherCare column, whose name is plural while
        ''' this field's name is singular.
        ''' </summary>
        Public SiblingInOtherCare As Integer
    End Class

#End Region

    ''' <summary>
    ''' Picks its source by looking at the week's summary row first. A row that has weekly hours in
    ''' any care type is copied as it stands; otherwise the child's own record supplies the values.
    ''' </summary>
    Public Function GetEstimatedValues(ByVal inYearWeek As String, ByVal inChildID As Long, ByVal inFamilyID As Long) As clsEstimatedCCBFields


        '***********************************************************************
        '   This function gets the fields that need to be popoulated on the Estimated CCB screen
        '   Returns these in a clsEstimatedCCBFields object
        '
        '***********************************************************************************************

        Dim SummaryReader As IDataReader
        Dim ChildsReader As IDataReader
        Dim EstimatedValues As New clsEstimatedCCBFields
        ' Records which source supplies the values: ChildsFile for the child's record, SummaryFile
        ' for the week's summary row.
        Dim FileRef As String = ""
        ' Pre-school centres get a fresh object back untouched, so Decimal fields are 0, Boolean
        ' fields are False, and strings are Nothing rather than empty.
        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then Return EstimatedValues


        '*******************************************************************************************
        '   Get the values from the child's file
        '***********************************************************************************************

        Dim DBConnection As IDbConnection = Vars.gblDBConnector.GetDBConnection()
        ' Only the first row returned is used if several summary rows exist for this child and
        ' week. The reader stays open and positioned on that row for the SummaryFile branch below.
        SummaryReader = Vars.gblDBConnector.GetDataReader("Select * From CCBSummary Where ChildID = " & inChildID & " and YearWeek = '" & inYearWeek & "'", CType(DBConnection, MySqlConnection))

        If SummaryReader.Read Then
            ' The summary row only counts when at least one of the four weekly hour totals is
            ' non-zero. For example, a row with 0 in WeeklyHours, ASC, BSC and VAC falls back to
            ' the child's record even though it exists, while 7.5 in any one of them selects the
            ' summary.
            If DecCheck(SummaryReader("WeeklyHours")) = 0 And
                DecCheck(SummaryReader("WeeklyHoursASC")) = 0 And
                DecCheck(SummaryReader("WeeklyHoursBSC")) = 0 And
                DecCheck(SummaryReader("WeeklyHoursVAC")) = 0 Then
                FileRef = "ChildsFile"
            Else
                FileRef = "SummaryFile"
            End If
        Else
            ' A week with no summary row at all also falls back to the child's record.
            FileRef = "ChildsFile"
        End If

        If FileRef = "ChildsFile" Then
            ' Looked up by the child's primary key. If no row comes back, the returned object
            ' keeps its default values rather than raising an error.
            ChildsReader = Vars.gblDBConnector.GetDataReader("Select * From Children Where ID = " & inChildID, CType(DBConnection, MySqlConnection))
            If ChildsReader.Read Then
                EstimatedValues.CCBPerentage = DecCheck(ChildsReader("EstimatedCCBPercentage"))
                EstimatedValues.MaxEligleHours = DecCheck(ChildsReader("NominatedCCBHours"))
                ' The flag is stored as a number. DecCheck gives a Decimal and Convert.ToBoolean
                ' maps it, so 0 becomes False and any other value, such as -1 or 1, becomes True.
                EstimatedValues.EstimateGCCB = Convert.ToBoolean(DecCheck(ChildsReader("EstimateGCCB")))
                EstimatedValues.HigherJetRate = BoolCheck(ChildsReader("HigherJetRate"))
                EstimatedValues.ExtendedHoursReason = dbNullCheck(ChildsReader("ExtendedHoursReason"))
                EstimatedValues.CCBSpecialReason = dbNullCheck(ChildsReader("CCBSpecialReason"))
                EstimatedValues.CCRRebate = BoolCheck(ChildsReader("EstimateCCR"))
                EstimatedValues.CCRRebate50 = BoolCheck(ChildsReader("EstimateCCR50"))
                EstimatedValues.SchoolAge = BoolCheck(ChildsReader("SchoolAge"))
                EstimatedValues.SiblingInOtherCare = NumCheck(ChildsReader("SiblingsInOtherCare"))
                ' The child's record has no attendance IDs, so these are set to empty strings and
                ' the screen never receives Nothing for them from this branch.
                EstimatedValues.AttendanceID = ""
                EstimatedValues.AttendanceIDBSC = ""
                EstimatedValues.AttendanceIDASC = ""
                EstimatedValues.AttendanceIDVAC = ""
            End If
        Else
            ' The summary reader is still positioned on the row read at the top, so its columns
            ' are read directly without another query. The percentage here comes from
            ' CCBPercentage, whereas the child's record uses EstimatedCCBPercentage.
            EstimatedValues.CCBPerentage = DecCheck(SummaryReader("CCBPercentage"))
            EstimatedValues.MaxEligleHours = DecCheck(SummaryReader("NominatedCCBHours"))
            EstimatedValues.EstimateGCCB = Convert.ToBoolean(DecCheck(SummaryReader("EstimateGCCB")))
            EstimatedValues.HigherJetRate = BoolCheck(SummaryReader("HigherJetRate"))
            EstimatedValues.ExtendedHoursReason = dbNullCheck(SummaryReader("ExtendedHoursReason"))
            EstimatedValues.CCBSpecialReason = dbNullCheck(SummaryReader("CCBSpecialReason"))
            EstimatedValues.CCRRebate = BoolCheck(SummaryReader("EstimateCCR"))
            EstimatedValues.CCRRebate50 = BoolCheck(SummaryReader("EstimateCCR50"))
            EstimatedValues.SchoolAge = BoolCheck(SummaryReader("SchoolAge"))
            EstimatedValues.SiblingInOtherCare = NumCheck(SummaryReader("SiblingsInOtherCare"))
            ' Only this branch carries attendance IDs through to the estimate screen, as strings
            ' passed through dbNullCheck.
            EstimatedValues.AttendanceID = dbNullCheck(SummaryReader("AttendanceID"))
            EstimatedValues.AttendanceIDBSC = dbNullCheck(SummaryReader("AttendanceIDBSC"))
            EstimatedValues.AttendanceIDASC = dbNullCheck(SummaryReader("AttendanceIDASC"))
            EstimatedValues.AttendanceIDVAC = dbNullCheck(SummaryReader("AttendanceIDVAC"))
        End If

        ' The object holds defaults in any field the chosen branch did not fill.
        Return EstimatedValues

    End Function

    ''' <summary>
    ''' Reads the summary table against the transactions table and checks if there are any weeks on the 
    ''' Transactions that don't exist on the Summary.
    ''' If the Transactions has a Summary weeks not on the Summary then add the row.
    ''' </summary>
    ''' <param name="ChildID"></param>
    ''' <remarks></remarks>
    Public Sub CheckForMissingCCBSummaryRows(ChildID As Long)
        ' Both adapters below reuse this one string variable and the one open connection. The
        ' Transactions list drives the loop, and only the Summary table is written back.
        Dim sSQL As String

        Try
            Using cnsSummary As New MySqlConnection(gblConnectionString)
                ' The connection was just created, so it is always closed here. Opening it once
                ' lets both Fill calls reuse it: an adapter leaves an already open connection
                ' open, instead of opening and closing its own each time.
                If cnsSummary.State = ConnectionState.Closed Then
                    cnsSummary.Open()
                End If

                Using ds As New DataSet
                    ' Selects distinct child, family and week combinations for rows whose
                    ' FeeGenerated equals -1. A child with two family IDs in one week therefore
                    ' yields two entries for that week.
                    sSQL = "SELECT DISTINCT Transactions.ChildID, Transactions.FamilyID, Transactions.YearWeek FROM Transactions" &
                        " WHERE Transactions.ChildID  = " & ChildID & " and FeeGenerated = -1  ORDER BY Transactions.YearWeek "
                    Using daTransactions As New MySqlDataAdapter(sSQL, cnsSummary)
                        daTransactions.Fill(ds, "Transactions")
                    End Using

                    ' Loads every summary row of the child at once, so the loop can test for each
                    ' week in memory instead of querying once per week.
                    sSQL = "SELECT YearWeek, ChildID, FamilyID FROM CCBSummary WHERE ChildID  = " & ChildID & " ORDER BY YearWeek "
                    Using daSummary As New MySqlDataAdapter(sSQL, cnsSummary)
                        daSummary.Fill(ds, "Summary")
                        ' Each transaction week without a summary row gets a new row. The
                        ' DataTable.Select below also sees rows added earlier in this loop, so a
                        ' week listed twice (two family IDs) gets only one new row, carrying the
                        ' first family ID met.
                        For Each Row As DataRow In ds.Tables("Transactions").Rows
                            ' If Year Week on the Transaction is NOT on the Summary Insert a New Summary Record 
                            If ds.Tables("Summary").Select("YearWeek = " & Row.Item("YearWeek")).Length = 0 Then
                                ' The adapter's SELECT lists only YearWeek, ChildID and FamilyID,
                                ' so the INSERT generated for this row writes just these three
                                ' columns. The totals are filled in later by summarising.
                                Dim newCCBSummaryRow As DataRow = ds.Tables("Summary").NewRow

                                ' If so Insert a Summary Record
                                newCCBSummaryRow.Item("YearWeek") = Row.Item("YearWeek").ToString
                                newCCBSummaryRow.Item("ChildID") = Row.Item("ChildID").ToString
                                newCCBSummaryRow.Item("FamilyID") = Row.Item("FamilyID").ToString
                                ds.Tables("Summary").Rows.Add(newCCBSummaryRow)
                            End If

                        Next

                        ' The command builder derives the INSERT from the adapter's SELECT. Update
                        ' sends only rows in the Added state, so existing summary rows are left as
                        ' they are.
                        Dim cb As New MySqlCommandBuilder(daSummary)
                        daSummary.Update(ds.Tables("Summary"))

                    End Using

                End Using

            End Using

        Catch ex As Exception
            ' Any database error is shown to the user and swallowed, so the caller gets no signal
            ' that rows were not added.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Checking For Empty Receords")

        End Try

    End Sub

    ''' <summary>
    ''' Walks the same fee-generated transaction weeks as CheckForMissingCCBSummaryRows but only
    ''' reports. It returns the last week found without a summary row, or an empty string when every
    ''' week has one or when a database error occurs.
    ''' </summary>
    Public Function CheckTransactionsAgainstCCBSummary(ChildID As Long) As String
        Dim missingYearWeek As String = ""

        Try

            Using conn As New MySqlConnection(gblConnectionString)
                conn.Open()
                ' A second connection is needed because rdr keeps conn busy while it is open, and
                ' a MySQL connection serves only one open reader at a time.
                Using connSummary As New MySqlConnection(gblConnectionString)
                    connSummary.Open()

                    Dim sql1 = "SELECT DISTINCT Transactions.ChildID, Transactions.FamilyID, Transactions.YearWeek FROM Transactions" &
                        " WHERE Transactions.ChildID  = " & ChildID & " and FeeGenerated = -1  ORDER BY Transactions.YearWeek "
                    Using cmd As New MySqlCommand(sql1, conn)
                        Dim rdr As MySqlDataReader = cmd.ExecuteReader
                        While (rdr.Read)
                            Dim yearWeek As String = rdr.Item("YearWeek")
                            ' Looks up this exact week for the child. Any returned row means the
                            ' week is covered; the week value is passed as a parameter.
                            Dim sql2 = "SELECT YearWeek, ChildID, FamilyID FROM CCBSummary WHERE ChildID  = " & ChildID & " and YearWeek = @YearWeek"
                            Using cmd2 As New MySqlCommand(sql2, connSummary)
                                cmd2.Parameters.AddWithValue("@YearWeek", yearWeek)
                                Using rdr2 As MySqlDataReader = cmd2.ExecuteReader
                                    If Not rdr2.Read Then
                                        ' Overwritten on each miss, and rows arrive in YearWeek
                                        ' order. So with two missing weeks, the caller sees only
                                        ' the one that sorts later.
                                        missingYearWeek = rdr.Item("YearWeek")
                                    End If
                                End Using
                            End Using
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Errors are shown and swallowed. The function then returns whatever week had been
            ' found before the failure, or an empty string.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Checking For Empty Receords")
        End Try
        Return missingYearWeek
    End Function

    ''' <summary>
    ''' Runs once for each care type the centre holds a non-blank approval ID for. SyncBut, when
    ''' given, shows the week being processed. ReturnMessage gathers each week for which the
    ''' attendance branch had to create a new summary row.
    ''' </summary>
    Public Sub SyncChildsAccount(ByVal PassedIn_ChildID As Long, ByVal PassedIn_YearWeek As String, Optional ByVal SyncBut As Button = Nothing, Optional ByRef ReturnMessage As String = "")

        ' *************************************************************************
        '
        '   Given a Childs ID and Year week sync the Childs account with the Sessions
        '
        '   Get the Dates of Monday to Friday from the passed in Yearweek.
        '   create a string holding the dates in short date format  sMonday(), sTuesay() etc
        '
        '   For Each Type of Care we want to gather the information for
        '   'Case "LDC" 
        '   'Case "BSC" 
        '   'Case "ASC" 
        '   'Case "VAC" 
        '
        '       Build the where part of an SQL statement for the Attendnace Table.
        '           Add in the Type of Care the Important one that should always be there
        '           Add in the Child ID If it is Present.
        '           Add in the Year Week  
        '
        '       Call Sync Child's Account with the string as a parameter
        '
        '   Create a String for the Attednace part that gets information to the Sessions table
        '
        '   Execute the SQl
        '   
        '   Dataview the reults
        '       for Each row in the Dataview
        '                   Put the ChildID in a variable
        '                   put the EnrolementID in a variable
        '                   put the AttendnceID in a vairable
        '                   
        '                   if SessionDate changes we want to add a Transactions according to the session that we are on.
        '                       Load up all the variables with the information from the first session Row.
        '                   Else Bump up the Hours
        '                      
        '          call GetSummaryFields to build the Select statement to get the records for the Summary
        '
        '          Run this option get the Current row.
        '              create a statement to delete transactions
        '
        '           If Now JeckLL and Hyde Routine 
        '
        '           call UpdateTransactionsFeeRelief to create new Transactions we have built on the  
        '
        ' *************************************************************************


        Dim CCBApprovalID As String = ""
        Dim Condition As String = ""

        ' All seven day dates derive from the week's Monday. Only Monday to Friday are synced
        ' below, and the week ending used in the attendance filter is the Sunday, Monday plus six
        ' days.
        Dim Monday_Date As Date = GetMondayDateFromYW(PassedIn_YearWeek)
        Dim sMonday As Date = Monday_Date
        Dim sTuesday As Date = Monday_Date.AddDays(1)
        Dim sWednesday As Date = Monday_Date.AddDays(2)
        Dim sThursday As Date = Monday_Date.AddDays(3)
        Dim sFriday As Date = Monday_Date.AddDays(4)
        Dim sSaturday As Date = Monday_Date.AddDays(5)
        Dim sSunday As Date = Monday_Date.AddDays(6)

        Dim sWeekEnding As Date = Monday_Date.AddDays(6)
        Dim CareTypeText As String = ""
        Dim CareType As Integer

        ' Each index that equals a CCMSCareType member sets that care type's approval ID, label
        ' text and TOC value. The work below runs only when the approval ID is non-blank.
        For LoopCareType As Integer = 0 To 9
            Select Case LoopCareType
                Case CCMSCareType.BeforeSchoolCare
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC
                    CareTypeText = "BSC"
                    CareType = CCMSCareType.BeforeSchoolCare
                    CareType = 8

                Case CCMSCareType.AfterSchoolCare
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC
                    CareTypeText = "ASC"
                    CareType = CCMSCareType.AfterSchoolCare

                Case CCMSCareType.LongDayCare
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC
                    CareTypeText = "LDC"
                    CareType = CCMSCareType.LongDayCare

                 'OOSH
                Case CCMSCareType.OutOfSchoolHours
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC
                    CareTypeText = "OCC"
                    CareType = CCMSCareType.OutOfSchoolHours

                Case CCMSCareType.PreSchool
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDPS
                    CareTypeText = "PS"
                    CareType = 7


                Case CCMSCareType.VacationCare
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC
                    CareTypeText = "VAC"
                    CareType = CCMSCareType.VacationCare
            End Select

            ' Trimmed, so an approval ID made only of spaces counts as blank and this care type is
            ' skipped.
            If Trim(CCBApprovalID).Length > 0 Then
                ' Added AttendanceStatus Cancelling  - will be both and then deleted (status and attendances)
                ' Added CCBApprovalID at top level to avoid Like % issue
                Condition = " Where CCMSAttendance.CCBApprovalId = '" & CCBApprovalID & "' AND Not CCMSAttendance.AttendanceStatus = 'Cancelled'  AND Not CCMSAttendance.AttendanceStatus = 'Cancelling' " &
                                " And  Children.ID = " & PassedIn_ChildID & " And CCMSAttendance.WeekEnding = #" & Format(sWeekEnding, "MM\/dd\/yyyy") & "#"
                ' The RIGHT JOIN keeps attendance rows that have no sessions, with null session
                ' columns. Such rows make ClassCDT non-empty but match none of the daily date
                ' filters. Rows sort by session start time, which the join-up test in
                ' SyncChildsAccountWithSessions relies on.
                Dim SQL As String = " SELECT Children.Surname, Children.FirstName, Children.ID AS ChildsID, Children.FamilyID, " &
                    "  CCMSEnrolments.FaCSIAEnrolmentID,  CCMSAttendance.FaCSIAAttendanceID, CCMSAttendance.CCBType, " &
                    " CCMSAttendance.CCBPercentage, CCMSAttendance.CCBLDCPartTimeRate, " &
                    " CCMSAttendance.CCBApprovalId, CCMSAttendance.WeekEnding, " &
                    " CCMSSessions.SessionDate,         " &
                    " CCMSSessions.SessionType,    CCMSSessions.SessionHours, " &
                    " CCMSSessions.SessionStartTime,    " &
                    " CCMSSessions.SessionEndTime, CCMSSessions.AttendedHours, CCMSSessions.FeeCharged, " &
                    " CCMSSessions.TimeIn1,              CCMSSessions.TimeOut1, " &
                    " CCMSSessions.TimeIn2,              CCMSSessions.TimeOut2, " &
                    " CCMSSessions.JFASession,           CCMSSessions.AdditionalAbsenceReason, " &
                    " CCMSAttendance.AttendanceStatus,   CCMSSessions.ServiceProviderSessionReference " &
                    " From CCMSSessions RIGHT Join ((CCMSEnrolments INNER Join Children On CCMSEnrolments.ChildID = Children.ID) INNER Join CCMSAttendance On CCMSEnrolments.FaCSIAEnrolmentID = CCMSAttendance.FaCSIAEnrolmentID) ON CCMSSessions.AttendanceID = CCMSAttendance.FaCSIAAttendanceID " & Condition &
                    " ORDER BY Children.Surname, Children.FirstName, CCMSSessions.SessionStartTime "

                Dim ClassCDT As DataTable = Vars.gblDBConnector.GetDataTable(SQL)

                ' Any attendance for this child, approval ID and week leads to the full rebuild.
                ' With none, the Else branch still re-totals the summary from the existing
                ' transactions.
                If ClassCDT.Rows.Count > 0 Then
                    ' The family, attendance and enrolment IDs are taken from the first row only,
                    ' then passed on to the fee relief rebuild.
                    Dim ChildsFamilyID As Long = ClassCDT.Rows(0)("FamilyID")
                    Dim FacsiaAttendanceID As String = ClassCDT.Rows(0)("FaCSIAAttendanceID")
                    Dim FacsiaEnrolmentID As String = ClassCDT.Rows(0)("FaCSIAEnrolmentID")
                    ' Shows the week on the caller's button. Application.DoEvents further down
                    ' lets the change repaint during long runs.
                    If Not IsNothing(SyncBut) Then SyncBut.Text = PassedIn_YearWeek

                    ' The two filters split one day's rows between the two routines. ISS and
                    ' additional-absence types go one by one to the ISS routine, and every other
                    ' type is merged by the session routine, so a day with a normal session and an
                    ' ISS session yields two transactions.
                    Dim byAbsence As String = " (SessionType <> 'ISS Regular Hrs' And SessionType <> 'ISS Absence' And SessionType <> 'Hrs Additional Absence' )"
                    Dim byISS As String = " (SessionType =  'ISS Regular Hrs' Or SessionType =  'ISS Absence' Or SessionType =  'Hrs Additional Absence' )"

                    'Get All Daily Sessions  for the day in question.
                    SyncChildsAccountWithSessions(ClassCDT.Select("SessionDate = #" & Format(sMonday, "MM\/dd\/yyyy") & "#  and " & byAbsence), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)
                    ' DataTable.Select reads date literals between # marks month first whatever
                    ' the machine culture, which is why every date is formatted MM/dd/yyyy. The
                    ' non-ISS call runs before the ISS call for each day.
                    SyncChildsAccountWithISSSessions(ClassCDT.Select("SessionDate = #" & Format(sMonday, "MM\/dd\/yyyy") & "#  and " & byISS), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)

                    ' Each weekday is handled the same way. Saturday and Sunday dates are computed
                    ' but never passed in, so weekend sessions produce no transactions here.
                    SyncChildsAccountWithSessions(ClassCDT.Select("SessionDate = #" & Format(sTuesday, "MM\/dd\/yyyy") & "#  and " & byAbsence), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)
                    SyncChildsAccountWithISSSessions(ClassCDT.Select("SessionDate = #" & Format(sTuesday, "MM\/dd\/yyyy") & "#  and " & byISS), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)

                    SyncChildsAccountWithSessions(ClassCDT.Select("SessionDate = #" & Format(sWednesday, "MM\/dd\/yyyy") & "#  and " & byAbsence), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)
                    SyncChildsAccountWithISSSessions(ClassCDT.Select("SessionDate = #" & Format(sWednesday, "MM\/dd\/yyyy") & "#  and " & byISS), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)

                    SyncChildsAccountWithSessions(ClassCDT.Select("SessionDate = #" & Format(sThursday, "MM\/dd\/yyyy") & "#  and " & byAbsence), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)
                    SyncChildsAccountWithISSSessions(ClassCDT.Select("SessionDate = #" & Format(sThursday, "MM\/dd\/yyyy") & "#  and " & byISS), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)

                    SyncChildsAccountWithSessions(ClassCDT.Select("SessionDate = #" & Format(sFriday, "MM\/dd\/yyyy") & "#  and " & byAbsence), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)
                    SyncChildsAccountWithISSSessions(ClassCDT.Select("SessionDate = #" & Format(sFriday, "MM\/dd\/yyyy") & "#  and " & byISS), PassedIn_YearWeek, CareType, CareTypeText, PassedIn_ChildID)

                    ' GetSummaryFields supplies the column list. The command builder needs the
                    ' summary table's key among these columns to generate the UPDATE and DELETE
                    ' used at the end.
                    Dim SummaryFields As String = GetSummaryFields()


                    'This select statement right joins the summary table with the children table. This garentees that there is a row for every child. If a child
                    'is added on some day his adjustments will have the correct family ID. If a child is deleted his/her adjustments will be deleted as well.
                    'The problem with the old sql was that the Children.FamilyID = CCBSummary.FamilyID in the WHERE clause which forced the result to 
                    'only contain children for which there is a matching row in the summary table. In some cases this resulted in missed adjustments.
                    sql = "Select " & SummaryFields &
                        " From CCBSummary INNER JOIN Children ON CCBSummary.ChildID = Children.ID Where Children.ID = " & PassedIn_ChildID & " and CCBSummary.YearWeek = '" & PassedIn_YearWeek & "' " &
                        " ORDER BY CCBSummary.ChildID, CCBSummary.YearWeek "
                    ' The adapter opens and closes cnSummary itself during Fill and Update, so the
                    ' connection is never opened explicitly.
                    Using cnSummary As New MySqlConnection(gblConnectionString)
                        Using dsSummary As New DataSet
                            Using daSummary As New MySqlDataAdapter(sql, cnSummary)
                                Using cb As MySqlCommandBuilder = New MySqlCommandBuilder(daSummary)
                                    daSummary.Fill(dsSummary, "SummaryTable")
                                    ' Needed because Delete on a fetched row only marks it Deleted
                                    ' and leaves it in Rows. Rows.Count therefore stays above 1
                                    ' and cannot show on its own that a fresh row is wanted.
                                    Dim DeleteIt As Boolean = False
                                    'This allows for a delete problem.
                                    If dsSummary.Tables("SummaryTable").Rows.Count > 1 Then
                                        ' Duplicate summary rows for this child and week are all
                                        ' marked for deletion and replaced by one new row, so two
                                        ' rows become two DELETEs and one INSERT when the adapter
                                        ' updates. Enumerating while deleting works because the
                                        ' marked rows stay in the collection.
                                        For Each summaryRow As DataRow In dsSummary.Tables("SummaryTable").Rows
                                            summaryRow.Delete()
                                            DeleteIt = True
                                        Next
                                    End If
                                    Dim SumRow As DataRow
                                    ' The new row gets only the key columns. SummariseTransactions
                                    ' fills every total before the save.
                                    If dsSummary.Tables("SummaryTable").Rows.Count = 0 Or DeleteIt = True Then
                                        SumRow = dsSummary.Tables("SummaryTable").NewRow
                                        SumRow("ChildID") = PassedIn_ChildID
                                        SumRow("FamilyID") = ChildsFamilyID
                                        SumRow("YearWeek") = PassedIn_YearWeek
                                        dsSummary.Tables("SummaryTable").Rows.Add(SumRow)
                                        ' Only this attendance branch reports created weeks. Each
                                        ' entry is appended as two spaces followed by the week.
                                        ReturnMessage &= "  " & PassedIn_YearWeek

                                    Else
                                        ' A single existing row is reused and updated in place,
                                        ' keeping its key.
                                        SumRow = dsSummary.Tables("SummaryTable").Rows(0)
                                    End If

                                    ' The code that follows deletes all normal system generated transactions for the day in question. 

                                    Dim SqlString As String = "Delete From Transactions" &
                                            " Where YearWeek = '" & PassedIn_YearWeek & "' " &
                                            " and ChildID = " & PassedIn_ChildID &
                                            " and CCBApprovalID = '" & CCBApprovalID & "'" &
                                            " and (EntryType = " & EntryTypes.CCB & " or EntryType = " & EntryTypes.CCBJet & " or EntryType = " & EntryTypes.CCBSpecial & " or EntryType = " & EntryTypes.CCR & ")"

                                    ' Removes the CCB, CCB jet, CCB special and CCR rows for this
                                    ' week, child and approval ID; fee rows, payments and refunds
                                    ' are not touched. This runs before
                                    ' UpdateTransactionsFeeRelief, so those entry types start
                                    ' empty for the week instead of gaining duplicates.
                                    Dim cn As New MySqlConnection(gblConnectionString)
                                    Dim cmd As New MySqlCommand(SqlString, cn)
                                    cn.Open()
                                    cmd.ExecuteNonQuery()
                                    cn.Close()

                                    'All System Generated Transactions for the day in question should have been deleted.
                                    'Now recreate them by creating a pretend session details row. ( .newrow) 
                                    'Updating Transactions will work through the normal complex section and 
                                    ' 1/ (Net of KF/Jet/KF.JET/High Fee) Deleting all Transactions for the day in question 
                                    ' 2/ Create the normal amount of Now Transactions 
                                    ' 3/ Create the Jan-Jun Transactions for CCB, CCR, OOSH CCR
                                    ' 4/ Create the KF Transactions for the normal Jan-Jun. 
                                    ' 5/ Create the On going CCB and CCR for Next week of a cross year boundary week.

                                    UpdateTransactionsFeeRelief(PassedIn_ChildID, ChildsFamilyID, PassedIn_YearWeek, CCBApprovalID, sWeekEnding, FacsiaAttendanceID, FacsiaEnrolmentID)

                                    'No ccb hours have been sent in, so now it is time to get the hours from the Transactions.
                                    SummariseTransactions(SumRow("YearWeek"), PassedIn_ChildID, SumRow("FamilyID"), SumRow)
                                    ' Must follow SummariseTransactions. It only reads the totals
                                    ' that summarising has just reset and refilled, and it writes
                                    ' the amount due fields onto the same row.
                                    CalculatePaymentDue(SumRow)
                                    ' Lets the form repaint, for example the button caption,
                                    ' during a long multi-week run before the save.
                                    Application.DoEvents()
                                    'Update the Summary Table Records with values. 
                                    daSummary.Update(dsSummary, "SummaryTable")
                                End Using
                            End Using
                        End Using
                    End Using

                Else


                    'Check if we have any Fee Relief to deal with.
                    'If we do cancel it

                    Dim tblTransactions As DataTable = Vars.gblDBConnector.GetDataTable(" Select * From Transactions  Where ChildID = " & PassedIn_ChildID & " And YearWeek = '" & PassedIn_YearWeek & "' And EntryType = 2  And TOC = " & CareType)
                    ' Takes the family ID from the child's record, since there are no attendance
                    ' rows to take it from. NumCheck turns the returned object into a number for a
                    ' new summary row.
                    Dim familyid = Vars.gblDBConnector.GetSQLValue("Select FamilyID From Children Where ID = " & PassedIn_ChildID)

                    Dim SummaryFields As String = GetSummaryFields()


                    'This select statement right joins the summary table with the children table. This garentees that there is a row for every child. If a child
                    'is added on some day his adjustments will have the correct family ID. If a child is deleted his/her adjustments will be deleted as well.
                    'The problem with the old sql was that the Children.FamilyID = CCBSummary.FamilyID in the WHERE clause which forced the result to 
                    'only contain children for which there is a matching row in the summary table. In some cases this resulted in missed adjustments.
                    sql = "Select " & SummaryFields &
                        " From CCBSummary INNER JOIN Children ON CCBSummary.ChildID = Children.ID Where Children.ID = " & PassedIn_ChildID & " and CCBSummary.YearWeek = '" & PassedIn_YearWeek & "' " &
                        " ORDER BY CCBSummary.ChildID, CCBSummary.YearWeek "
                    Using cnSummary As New MySqlConnection(gblConnectionString)
                        Using dsSummary As New DataSet
                            Using daSummary As New MySqlDataAdapter(sql, cnSummary)
                                Using cb As MySqlCommandBuilder = New MySqlCommandBuilder(daSummary)
                                    daSummary.Fill(dsSummary, "SummaryTable")
                                    Dim DeleteIt As Boolean = False
                                    'This allows for a delete problem.
                                    If dsSummary.Tables("SummaryTable").Rows.Count > 1 Then
                                        For Each summaryRow As DataRow In dsSummary.Tables("SummaryTable").Rows
                                            summaryRow.Delete()
                                            DeleteIt = True
                                        Next
                                    End If
                                    Dim SumRow As DataRow
                                    If dsSummary.Tables("SummaryTable").Rows.Count = 0 Or DeleteIt = True Then
                                        SumRow = dsSummary.Tables("SummaryTable").NewRow
                                        SumRow("ChildID") = PassedIn_ChildID
                                        ' Here the family ID comes from the child record, not from
                                        ' an attendance row.
                                        SumRow("FamilyID") = NumCheck(familyid)
                                        SumRow("YearWeek") = PassedIn_YearWeek
                                        dsSummary.Tables("SummaryTable").Rows.Add(SumRow)

                                    Else
                                        SumRow = dsSummary.Tables("SummaryTable").Rows(0)
                                    End If

                                    ' No fee relief rows are deleted or rebuilt in this branch.
                                    ' The summary is re-totalled only from whatever transactions
                                    ' already exist for the week.
                                    SummariseTransactions(SumRow("YearWeek"), PassedIn_ChildID, SumRow("FamilyID"), SumRow)
                                    CalculatePaymentDue(SumRow)
                                    Application.DoEvents()
                                    'Update the Summary Table Records with values. 
                                    daSummary.Update(dsSummary, "SummaryTable")
                                End Using
                            End Using
                        End Using
                    End Using
                End If

            End If


        Next

        'Check there are no empty rows on the CCBSummary table.
        CheckforEmptyCCBSummaryRecord(PassedIn_ChildID, PassedIn_YearWeek)


    End Sub

    ''' <summary>
    ''' Reconciles one day's non-ISS sessions of one care type with the matching Transactions rows.
    ''' Sessions that join end to start form a merged block and the rest form a split block; each
    ''' call then deletes, updates or inserts at most one row.
    ''' </summary>
    Private Sub SyncChildsAccountWithSessions(DailySessions As DataRow(), PassedIn_YearWeek As String, PassedIn_CareType As Integer, TransDescriptionPreFix As String, PassedIn_ChildID As Long)

        ' *************************************************************************
        '
        '   This subroutine comines all the session information for a day from the sesions table 
        '   and updates or creates a transaction for that session.
        '
        '   In the acute case where two child care types are combined in a day ie BSC and LDC ( we want 2 distinct Transactions Rows) separate DailySEssions 
        '   for those types are sent in and they are treated as different. 
        '
        '   During this process all the totals for, hours, fee etc are being accumulated, so that we can check that there is a currect row on the Transctions for
        '   said info. We then save it to the database. If a lower transaction in the loop has more sessions in it then the current transaction means we ahve > sessions, 
        '   the ppart of the loop that saves to the database might update the transaction several times.
        '
        '   first we accumulate all the sesions information into variable.
        '   then we go and try to find these variables as a transaction ( bassically all system ganereted ones should have a match).
        '   if we can find the transaction and the info matches( hours, times sessions) then do nothing ( correct transaction already there)
        '   but if there is something wrong then if there is more than one transaction then delete all except one
        '   if there is more than one transaction ( actually more than 2 as we test for this above after we delete the transactions) then delete on of them thus still altering the sessions.
        '   if we hacve 0 transacts but have found sessions then enter the updated info into the database. ( session present but not transactuion) 
        '
        '   Note Columns like Chgdate, descriptions attendance enrolment are already created. 
        '
        '*************************************************************************************************************************************

        Dim byAbsence As String = " (SessionType <> 'ISS Regular Hrs' And SessionType <> 'ISS Absence' And SessionType <> 'Hrs Additional Absence' )"

        ' Holds the last index rather than a count. An empty array gives -1, so the loop does not
        ' run.
        Dim NumOfSessions As Integer = DailySessions.Length - 1

        Dim CumulativeSessionHours As Decimal = 0
        Dim CumulativeSessionFee As Decimal = 0
        ' Nothing for a DateTime is DateTime.MinValue, which serves as the not-yet-set marker in
        ' the comparisons below.
        Dim EarlyArrival As DateTime = Nothing
        Dim LateDepart As DateTime = Nothing
        ' The split fields collect sessions that do not join on to the merged block. They are only
        ' used to check a second transaction row and are never written to the database.
        Dim SplitSessionHours As Decimal = 0
        Dim SplitSessionFee As Decimal = 0
        Dim SplitArrival As DateTime = Nothing
        Dim SplitDepart As DateTime = Nothing
        Dim CumulativeSessionChildID As Long = PassedIn_ChildID
        Dim CumulativeSessionFamilyID As Long = 0
        Dim CumulativeSessionEnrolmentID As String = ""
        Dim CumulativeSessionAttendanceID As String = ""
        Dim CumulativeCCBApprovalID As String = ""
        Dim CumulativeSessionDate As DateTime = Nothing
        Dim CumulativeSessionType As String = ""
        Dim CumulativeJet As Boolean = False
        Dim CumulativeTextOfAbsence As String = ""
        Dim CumulativeServiceProviderSessionReference As String = ""


        For ThisSession As Integer = 0 To NumOfSessions
            ' A session joins the merged block when it is the first one or starts exactly when the
            ' block ends. For example, 07:00–09:00 then 09:00–15:00 merge into 07:00–15:00 with
            ' their hours added, while a later 16:00–18:00 starts after 15:00 and goes to the
            ' split block.
            If LateDepart = DailySessions(ThisSession)("SessionStartTime") Or LateDepart = Nothing Then


                ' Set only from the first merged session. EarlyArrival therefore keeps the block's
                ' start, while LateDepart moves to the end of each session that joins.
                If EarlyArrival = Nothing Then EarlyArrival = DailySessions(ThisSession)("SessionStartTime")
                LateDepart = DailySessions(ThisSession)("SessionEndTime")
                ' Hours and fees add up across joined sessions. For example, 2 and 6 hours give 8
                ' for the merged block.
                CumulativeSessionHours += ReturnStringAsHours(DailySessions(ThisSession)("SessionHours").ToString) ' Make the Time String into Hours and store it.
                CumulativeSessionFee += DecCheck(DailySessions(ThisSession)("FeeCharged"))
                ' The IDs, date, type, jet flag and absence text are overwritten for every merged
                ' session, so the block carries the values of its last session.
                CumulativeSessionChildID = DailySessions(ThisSession)("ChildsID") ' Load it with a child to avoid crash problems.( If there is a child then there will ne sonething there)
                CumulativeSessionFamilyID = DailySessions(ThisSession)("FamilyID") ' Load it with a childs family to avoid crash problems.( If there is a child then there will ne sonething there)
                CumulativeSessionEnrolmentID = DailySessions(ThisSession)("FaCSIAEnrolmentID")
                CumulativeSessionAttendanceID = DailySessions(ThisSession)("FaCSIAAttendanceID")
                CumulativeCCBApprovalID = DailySessions(ThisSession)("CCBApprovalID")
                CumulativeSessionDate = DailySessions(ThisSession)("SessionDate")
                CumulativeSessionType = DailySessions(ThisSession)("SessionType")
                ' Jet is true only when JFASession is exactly Y.
                CumulativeJet = If(DailySessions(ThisSession)("JFASession") = "Y", True, False)
                CumulativeTextOfAbsence = DailySessions(ThisSession)("AdditionalAbsenceReason")
                Dim CumulativeSessionStatus As String = DailySessions(ThisSession)("AttendanceStatus")
                CumulativeServiceProviderSessionReference = DailySessions(ThisSession)("ServiceProviderSessionReference").ToString

            Else
                ' With several sessions that do not join, SplitArrival ends as the start of the
                ' last one, while the hours and fees of all of them are summed.
                SplitArrival = DailySessions(ThisSession)("SessionStartTime")
                SplitSessionHours += ReturnStringAsHours(DailySessions(ThisSession)("SessionHours").ToString) ' Make the Time String into Hours and store it.
                SplitSessionFee += DecCheck(DailySessions(ThisSession)("FeeCharged"))
                SplitDepart = DailySessions(ThisSession)("SessionEndTime")
            End If

        Next

        'Right now the earliest and latest sessions times are being used to find transactions
        'What we really want is to add a comma delminated list of session IDs to the Transactions table and use this as a key to find the transactions related to any given daily session.
        Dim WherePart As String = " Where ChildID = " & CumulativeSessionChildID & " And TransDate = #" & Format(CumulativeSessionDate, "MM\/dd\/yyyy") & "# And EntryType = 2 " _
                                                       & " And TOC = " & PassedIn_CareType _
                                                       & " And " & byAbsence

        ' The candidates are this child's EntryType 2 rows of the same care type on the session
        ' date, excluding ISS types. They are ordered by arrival, so the first row lines up with
        ' the merged block.
        Dim Sql As String = " Select * From Transactions " & WherePart & " Order By Arrival "

        Dim TransTable As DataTable = Vars.gblDBConnector.GetDataTable(Sql)
        Dim TransactionsExist As Boolean = False
        Dim ThisTransactionsID As Long = 0
        Dim TransArrival As DateTime = Nothing
        Dim TransDepart As DateTime = Nothing
        Dim NumOfTrans As Integer = 0
        ' Starts true and is cleared by any mismatch on any row, so one bad row marks the whole
        ' day as out of step.
        Dim TrueCheck As Boolean = True


        For Each TransactionRow As DataRow In TransTable.Rows
            TransactionsExist = True
            ' After the loop this holds the ID of the last row read, the one with the latest
            ' arrival.
            ThisTransactionsID = TransactionRow("ID")
            NumOfTrans += 1

            'Check that the passed in sessions match this row
            'Assume that we have a match and name Check Greeen. We can test for not match and name it Red and have no need for Green.
            If TransactionRow("EnrolmentID").ToString <> CumulativeSessionEnrolmentID Then TrueCheck = False
            If TransactionRow("AttendanceID").ToString <> CumulativeSessionAttendanceID Then TrueCheck = False
            If TransactionRow("TransDate") <> CumulativeSessionDate Then TrueCheck = False
            ' The first row is checked against the merged block's times and every later row
            ' against the split block's. Times are compared as HH:mm text, so seconds are ignored:
            ' 08:00:30 matches 08:00.
            If NumOfTrans = 1 Then          'If there are more than 1 row then test the times against the later sessions of the day.
                If Format(TransactionRow("Arrival"), "HH:mm") <> Format(EarlyArrival, "HH:mm") Then TrueCheck = False 'cant test formatting on the database a
                If Format(TransactionRow("Departure"), "HH:mm") <> Format(LateDepart, "HH:mm") Then TrueCheck = False
            Else
                If Format(TransactionRow("Arrival"), "HH:mm") <> Format(SplitArrival, "HH:mm") Then TrueCheck = False 'cant test formatting on the database a
                If Format(TransactionRow("Departure"), "HH:mm") <> Format(SplitDepart, "HH:mm") Then TrueCheck = False
            End If
            If TransactionRow("SessionType").ToString <> CumulativeSessionType Then TrueCheck = False
            ' Jet is compared with the Boolean worked out from JFASession.
            If TransactionRow("Jet") <> CumulativeJet Then TrueCheck = False
            If TransactionRow("AbsComments").ToString <> CumulativeTextOfAbsence Then TrueCheck = False

        Next

        ' Every row matched, so the day is already in step and nothing is written.
        If TrueCheck And NumOfTrans > 0 Then Exit Sub

        '   First delete extra transactions
        If NumOfTrans > 1 Then
            ' With more than one row, only the last one read (the latest arrival) is deleted, and
            ' any failure is ignored. NumOfTrans is not reduced, so neither the update nor the
            ' insert below runs in this call; a later call finds one row fewer.
            Try
                Dim ConnFix As New MySqlConnection(gblConnectionString)
                Dim CmdFix As New MySqlCommand("Delete From Transactions where ID = " & ThisTransactionsID, ConnFix)
                ConnFix.Open()
                CmdFix.ExecuteNonQuery()
                ConnFix.Close()

            Catch ex As Exception

            End Try

        End If

        '   Only need to create the first transaction
        '   Load information from session table into the transactions table for each date (can have more that one transaction)

        'Start Sync
        If NumOfTrans = 1 AndAlso TrueCheck = False Then
            ' A single mismatched row is updated in place with the merged block's fee, hours, IDs,
            ' date, times, jet flag and absence text. The split block's values are not written.
            Dim Command As New MySqlCommand
            Command.Connection = New MySqlConnection(gblConnectionString)
            Command.Connection.Open()
            Command.CommandType = CommandType.Text
            ' CareType TOC added as test fields. Should only ever update one child, one centre, but tightening now for cross centre ISS
            ' Gets the index rowid so do not need Them as well.
            'Check we are not updating an ISS that has appeared from Attendance
            If TransactionsExist = True Then
                Try
                    ' Setting FeeGenerated keeps the row among those that SummariseTransactions
                    ' adds into the weekly hours and fees.
                    Command.CommandText = "Update Transactions Set Amount = " & CumulativeSessionFee & ", Hours = " & CumulativeSessionHours & ", EnrolmentID = @EnrolmentID, AttendanceID = @AttendanceID, TransDate = " & SqlDate(CumulativeSessionDate) & ", Arrival = @Arrival, Departure = @Departure, Jet = " & CumulativeJet & ", FeeGenerated = True , AbsComments = @AbsComments Where ID = " & ThisTransactionsID
                    Command.Parameters.AddWithValue("@EnrolmentID", CumulativeSessionEnrolmentID)
                    Command.Parameters.AddWithValue("@AttendanceID", CumulativeSessionAttendanceID)
                    Command.Parameters.AddWithValue("@AbsComments", CumulativeTextOfAbsence)
                    Command.Parameters.AddWithValue("@Arrival", EarlyArrival)
                    Command.Parameters.AddWithValue("@Departure", LateDepart)
                    Command.ExecuteNonQuery()

                Catch ex As Exception
                    ' A failure only shows a message. The connection is still closed after the Try
                    ' block.
                    MsgBox("Updating Transaction Record While Checking Data Against Session Details", MsgBoxStyle.DefaultButton1, "Update Failed")

                End Try
            End If
            Command.Connection.Close()

        End If
        'End Sync

        If NumOfTrans = 0 AndAlso DailySessions.Length > 0 Then
            ' No row exists but sessions do, so one row is inserted from the merged block alone.
            ' In a day with 07:00–09:00 and 15:00–18:00, it carries the first session's hours, fee
            ' and times.
            Try

                ' The SessionName marker is Session*, and Comments is Checked, the same marker the
                ' ISS routine uses when it clears its own rows.
                Dim CumulativeEntryID As String = "Session*"
                Dim CumDayOfWeekStr As String = Format(CumulativeSessionDate, "ddd").ToString
                ' DayOfWeek numbers Sunday 0 through Saturday 6, so a Monday session is stored as
                ' 1 beside its short day name.
                Dim CumDayOfWeekNo As Integer = CumulativeSessionDate.DayOfWeek
                Dim Comment As String = "Checked"
                Dim Description As String = TransDescriptionPreFix & " - Session*"

                Dim connTrans As New MySqlConnection(gblConnectionString)

                ' The row is written with EntryID 0, EntryTypes.Fees, FeeGenerated True and the
                ' care type's TOC. The approval ID comes from the session row rather than from the
                ' loop in SyncChildsAccount.
                Dim sqlTrans As String = "Insert Into Transactions " &
                " (ChgDate, ChgUser, ChildID, FamilyID, " &
                " YearWeek, TransDate, EntryID, EntryType, " &
                " Amount, SessionType, SessionName, DayOfWeekStr, " &
                " DayOfWeekNo, Hours, Arrival, Departure, " &
                " Jet, Comments, Description, TOC, " &
                " AttendanceID, EnrolmentID, CCBApprovalID, FeeGenerated, " &
                " ServiceProviderSessionReference )" &
                " Values (" & SqlDate(Now) & "," & clsCentreDetails.KMLoginUserID & "," & CumulativeSessionChildID & "," & CumulativeSessionFamilyID & "," _
                & " '" & PassedIn_YearWeek & "', @TransDate, " & 0 & "," & EntryTypes.Fees & ", " _
                & CumulativeSessionFee & ", @SessionType, '" & CumulativeEntryID & "', '" & CumDayOfWeekStr & "', " _
                & CumDayOfWeekNo & ", " & CumulativeSessionHours & ", @Arrival, @Departure," & CumulativeJet & ", '" & Comment & "', @Description, " & PassedIn_CareType & ", @AttendanceID , @EnrolmentID, @CCBApprovalID,   True, @ServiceProviderSessionReference )"

                connTrans.Open()
                Dim cmdTras As New MySqlCommand(sqlTrans, connTrans)
                cmdTras.Parameters.AddWithValue("@TransDate", CumulativeSessionDate)
                cmdTras.Parameters.AddWithValue("@Arrival", EarlyArrival)
                cmdTras.Parameters.AddWithValue("@Departure", LateDepart)
                cmdTras.Parameters.AddWithValue("@SessionType", CumulativeSessionType)
                cmdTras.Parameters.AddWithValue("@Description", Description)
                cmdTras.Parameters.AddWithValue("@AttendanceID", CumulativeSessionAttendanceID)
                cmdTras.Parameters.AddWithValue("@EnrolmentID", CumulativeSessionEnrolmentID)
                cmdTras.Parameters.AddWithValue("@CCBApprovalID", CumulativeCCBApprovalID)
                cmdTras.Parameters.AddWithValue("@ServiceProviderSessionReference", CumulativeServiceProviderSessionReference)

                cmdTras.ExecuteNonQuery()

                connTrans.Close()

            Catch ex As Exception
                ' Insert errors are shown and swallowed, so the day stays without a transaction
                ' until a later sync.
                MsgBox("Inserting Transaction Record While Checking Data Against Session Details", MsgBoxStyle.DefaultButton1, "Insert Failed")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Handles one day's ISS and additional-absence sessions. Unlike the merged handling, each
    ''' session is matched one to one with a transaction through its service provider session
    ''' reference, and is inserted with a zero fee when it is missing.
    ''' </summary>
    Private Sub SyncChildsAccountWithISSSessions(DailySessions As DataRow(), PassedIn_YearWeek As String, PassedIn_CareType As Integer, TransDescriptionPreFix As String, PassedIn_ChildID As Long)

        ' *************************************************************************
        '
        '   This subroutine takes the ISS session information for a day from the sesions table 
        '   and creates a transaction for each session that is not yet on the Transactions.
        '
        '   If more than one ISS transaction is found for a session, the checked ISS transactions of the week are deleted.
        '
        '   Note Columns like Chgdate, descriptions attendance enrolment are already created. 
        '
        '*************************************************************************************************************************************

        Dim byISS As String = " (SessionType =  'ISS Regular Hrs' Or SessionType =  'ISS Absence'  Or SessionType =  'Hrs Additional Absence' )"
        Dim NumOfSessions As Integer = DailySessions.Length - 1

        Dim CumulativeSessionHours As Decimal = 0
        Dim CumulativeSessionFee As Decimal = 0
        Dim EarlyArrival As DateTime = Nothing
        Dim LateDepart As DateTime = Nothing
        Dim ISSArrival As DateTime = Nothing
        Dim ISSDeparture As DateTime = Nothing
        Dim CumulativeSessionChildID As Long = PassedIn_ChildID
        Dim CumulativeSessionFamilyID As Long
        Dim CumulativeSessionEnrolmentID As String = ""
        Dim CumulativeSessionAttendanceID As String = ""
        Dim CumulativeCCBApprovalID As String = ""
        Dim CumulativeSessionDate As DateTime = Nothing
        Dim CumulativeSessionType As String = ""
        Dim CumulativeJet As Boolean = False
        Dim CumulativeTextOfAbsence As String = ""
        Dim CumulativeServiceProviderSessionReference As String = ""

        For ThisSession As Integer = 0 To NumOfSessions

            ' Times, hours and IDs are reset for every session instead of accumulated, so nothing
            ' carries over from one ISS session to the next.
            EarlyArrival = DailySessions(ThisSession)("SessionStartTime")
            LateDepart = DailySessions(ThisSession)("SessionEndTime")

            'Each ISS session becomes a transaction of its own, with its own hours
            CumulativeSessionHours = ReturnStringAsHours(DailySessions(ThisSession)("SessionHours").ToString) ' Make the Time String into Hours and store it.
            ' ISS transactions are always written with a zero amount; only their hours are
            ' recorded.
            CumulativeSessionFee = 0
            CumulativeSessionChildID = DailySessions(ThisSession)("ChildsID") ' Load it with a child to avoid crash problems.( If there is a child then there will ne sonething there)
            CumulativeSessionFamilyID = DailySessions(ThisSession)("FamilyID") ' Load it with a childs family to avoid crash problems.( If there is a child then there will ne sonething there)
            CumulativeSessionEnrolmentID = DailySessions(ThisSession)("FaCSIAEnrolmentID")
            CumulativeSessionAttendanceID = DailySessions(ThisSession)("FaCSIAAttendanceID")
            CumulativeCCBApprovalID = DailySessions(ThisSession)("CCBApprovalID")
            CumulativeSessionDate = DailySessions(ThisSession)("SessionDate")
            CumulativeSessionType = DailySessions(ThisSession)("SessionType")
            CumulativeJet = If(DailySessions(ThisSession)("JFASession") = "Y", True, False)
            CumulativeTextOfAbsence = DailySessions(ThisSession)("AdditionalAbsenceReason")
            Dim CumulativeSessionStatus As String = DailySessions(ThisSession)("AttendanceStatus")
            CumulativeServiceProviderSessionReference = DailySessions(ThisSession)("ServiceProviderSessionReference").ToString


            Dim CumDayOfWeekNo As Integer
            ' SessionName becomes the session type with an asterisk appended, for example ISS
            ' Absence*.
            Dim TransDescriptionSuffix As String = CumulativeSessionType & "*"
            Dim CumDayOfWeekStr As String = Format(CumulativeSessionDate, "ddd").ToString
            CumDayOfWeekNo = CumulativeSessionDate.DayOfWeek
            Dim Comment As String = "Checked"
            Dim Description As String = TransDescriptionPreFix & " - ISS Session*"


            ' The match key is the child, the date, an ISS type and the session reference, with no
            ' care type filter. A reference already recorded on that date under another care type
            ' therefore also counts as present.
            Dim Sql As String = "Select * From Transactions Where ChildID = " & PassedIn_ChildID & " and TransDate = " & SqlDate(DailySessions(ThisSession)("SessionDate")) & " And " & byISS &
                " And ServiceProviderSessionReference = @ServiceProviderSessionReference"
            ' ParamSql.Table receives the reference as the value of the one named parameter in the
            ' query.
            Dim TransTable As DataTable = ParamSql.Table(Sql, "@ServiceProviderSessionReference", CumulativeServiceProviderSessionReference)

            ' Exactly one match means the session is already recorded, so nothing happens for it.
            If TransTable.Rows.Count > 0 Then
                If TransTable.Rows.Count > 1 Then

                    ' With duplicates, every Checked row of an ISS type in the child's whole week
                    ' is deleted, not only this day's. The current session is not re-inserted in
                    ' this pass, but later sessions of the same day are, because their lookups
                    ' then find nothing.
                    Vars.gblDBConnector.ExecuteNonQuery("Delete From Transactions Where ChildID = " & PassedIn_ChildID & " and YearWeek = '" & PassedIn_YearWeek & "' and Comments = 'Checked' and  " & byISS)

                End If

            Else
                ' Unlike the non-ISS insert, DayOfWeekStr is not written here, and SessionName
                ' carries the session type instead of Session*.
                Dim SqlTrans As String = "Insert Into Transactions " &
                    " (ChgDate, ChgUser, ChildID, FamilyID, " &
                    " YearWeek, TransDate, EntryID, EntryType, " &
                    " Amount, SessionType, SessionName, " &
                    " DayOfWeekNo, Hours, Arrival, Departure, " &
                    " Jet, Comments, Description, TOC, " &
                    " AttendanceID, EnrolmentID, CCBApprovalID, FeeGenerated, " &
                    " ServiceProviderSessionReference )" &
                    " Values (" & SqlDate(Now) & "," & clsCentreDetails.KMLoginUserID & "," & CumulativeSessionChildID & "," & CumulativeSessionFamilyID & "," _
                    & " '" & PassedIn_YearWeek & "', @TransDate, " & 0 & "," & EntryTypes.Fees & ", " _
                    & CumulativeSessionFee & ", @SessionType, @SessionName, " _
                    & CumDayOfWeekNo & ", " & CumulativeSessionHours & ", @Arrival, @Departure," & CumulativeJet & ", '" & Comment & "', @Description, " & PassedIn_CareType & ", @AttendanceID , @EnrolmentID, @CCBApprovalID,   True, @ServiceProviderSessionReference )"

                ' There is no Try here, so an insert failure rises to SyncChildsAccount, which has
                ' no handler either. The Using blocks still close the connection.
                Using connTrans As New MySqlConnection(gblConnectionString)
                    connTrans.Open()
                    Using cmdTrans As New MySqlCommand(SqlTrans, connTrans)
                        cmdTrans.Parameters.AddWithValue("@TransDate", CumulativeSessionDate)
                        cmdTrans.Parameters.AddWithValue("@Arrival", EarlyArrival)
                        cmdTrans.Parameters.AddWithValue("@Departure", LateDepart)
                        cmdTrans.Parameters.AddWithValue("@SessionType", CumulativeSessionType)
                        cmdTrans.Parameters.AddWithValue("@SessionName", TransDescriptionSuffix)
                        cmdTrans.Parameters.AddWithValue("@Description", Description)
                        cmdTrans.Parameters.AddWithValue("@AttendanceID", CumulativeSessionAttendanceID)
                        cmdTrans.Parameters.AddWithValue("@EnrolmentID", CumulativeSessionEnrolmentID)
                        cmdTrans.Parameters.AddWithValue("@CCBApprovalID", CumulativeCCBApprovalID)
                        cmdTrans.Parameters.AddWithValue("@ServiceProviderSessionReference", CumulativeServiceProviderSessionReference)
                        cmdTrans.ExecuteNonQuery()
                    End Using
                End Using

            End If

        Next


    End Sub

    ''' <summary>
    ''' Rebuilds every total on the passed row from scratch, then walks all of the child's
    ''' transactions for the week. Along the way it deletes transactions whose receipt, refund or
    ''' bond source is gone, and rewrites receipt totals and dates. The row is changed only in
    ''' memory; the caller saves it.
    ''' </summary>
    Public Sub SummariseTransactions(inYearWeek As String, inChildID As Long, inFamilyID As Long, SummaryRecord As DataRow)

        '***********************************************************************************************
        '   This subroutine add up the hours, fess, AmountDue and totals for existing transactions
        '   for a chosen ChildID and YearWeek.
        '
        '   It updates the passed in summary record and then it is saved to the database
        '   The only time this routine deletes a transaction is if the Entry ID has been deleted from the
        '   appropriate table
        '***********************************************************************************************

        ' These hold the Entry ID and entry type to delete an old and now missing transaction row
        Dim DeleteEntryID As Long = 0
        ' Both delete holders are reset after each use at the bottom of the loop, so a delete
        ' applies to one transaction's entry at a time.
        Dim DeleteEntryType As Long = 0
        Dim TransTable As DataTable
        ' Declared outside the loop, so a row with a null TOC is counted under the previous row's
        ' care type, or under the Case Else totals when it is the first row.
        Dim CurrentCareType As String = ""

        'Clear the first time through
        SummaryRecord("AmountPaid") = 0
        ' Every total is zeroed before summing, so a second run on the same row does not double
        ' count. CalculatePaymentDue also relies on these fields being numbers rather than nulls.
        SummaryRecord("RefundGiven") = 0
        'Long Day Care
        SummaryRecord("WeeklyHours") = 0
        SummaryRecord("WeeklyFee") = 0
        SummaryRecord("CCBAmount") = 0
        SummaryRecord("CCRAmount") = 0
        SummaryRecord("CCBSpecial") = 0
        SummaryRecord("JetHours") = 0
        SummaryRecord("JetFees") = 0
        SummaryRecord("JetAmount") = 0
        SummaryRecord("SurchargesCCBYes") = 0
        SummaryRecord("SurchargesCCBNo") = 0
        SummaryRecord("CreditsCCBYes") = 0
        SummaryRecord("CreditsCCBNo") = 0
        'BeforeSchool Care
        SummaryRecord("WeeklyHoursBSC") = 0
        SummaryRecord("WeeklyFeeBSC") = 0
        SummaryRecord("CCBAmountBSC") = 0
        SummaryRecord("CCRAmountBSC") = 0
        SummaryRecord("CCBSpecialBSC") = 0
        SummaryRecord("JetHoursBSC") = 0
        SummaryRecord("JetFeesBSC") = 0
        SummaryRecord("JetAmountBSC") = 0
        SummaryRecord("SurchargesCCBYesBSC") = 0
        SummaryRecord("SurchargesCCBNoBSC") = 0
        SummaryRecord("CreditsCCBYesBSC") = 0
        SummaryRecord("CreditsCCBNoBSC") = 0
        'After school care
        SummaryRecord("WeeklyHoursASC") = 0
        SummaryRecord("WeeklyFeeASC") = 0
        SummaryRecord("CCBAmountASC") = 0
        SummaryRecord("CCRAmountASC") = 0
        SummaryRecord("CCBSpecialASC") = 0
        SummaryRecord("JetHoursASC") = 0
        SummaryRecord("JetFeesASC") = 0
        SummaryRecord("JetAmountASC") = 0
        SummaryRecord("SurchargesCCBYesASC") = 0
        SummaryRecord("SurchargesCCBNoASC") = 0
        SummaryRecord("CreditsCCBYesASC") = 0
        SummaryRecord("CreditsCCBNoASC") = 0
        'Vacation Care
        SummaryRecord("WeeklyHoursVAC") = 0
        SummaryRecord("WeeklyFeeVAC") = 0
        SummaryRecord("CCBAmountVAC") = 0
        SummaryRecord("CCRAmountVAC") = 0
        SummaryRecord("CCBSpecialVAC") = 0
        SummaryRecord("JetHoursVAC") = 0
        SummaryRecord("JetFeesVAC") = 0
        SummaryRecord("JetAmountVAC") = 0
        SummaryRecord("SurchargesCCBYesVAC") = 0
        SummaryRecord("SurchargesCCBNoVAC") = 0
        SummaryRecord("CreditsCCBYesVAC") = 0
        SummaryRecord("CreditsCCBNoVAC") = 0
        'Round off
        SummaryRecord("SurchargesCCBYesVAC") = 0
        SummaryRecord("SurchargesCCBNoVAC") = 0

        ' The KCareFundingScheme has a different structure
        SummaryRecord("KFundingSchemeAmount") = 0
        SummaryRecord("KFundingSchemeHours") = 0

        'clear the excursions for each data
        SummaryRecord("AmountDue") = 0

        ' Cleared here and set to a colour code by the payment and refund checks. A later warning
        ' overwrites an earlier one, so Gray after Red leaves Gray.
        SummaryRecord("WarningCodes") = ""

        SummaryRecord("ExcursionsCCBYes") = 0
        SummaryRecord("ExcursionsCCBNo") = 0
        SummaryRecord("ExcursionsCCBYesBSC") = 0
        SummaryRecord("ExcursionsCCBNoBSC") = 0
        SummaryRecord("ExcursionsCCBYesASC") = 0
        SummaryRecord("ExcursionsCCBNoASC") = 0
        SummaryRecord("ExcursionsCCBYesVAC") = 0
        SummaryRecord("ExcursionsCCBNoVAC") = 0
        ' The attendance IDs are cleared so each is refilled from this week's transactions of its
        ' own care type.
        SummaryRecord("AttendanceID") = ""
        SummaryRecord("AttendanceIDBSC") = ""
        SummaryRecord("AttendanceIDASC") = ""
        SummaryRecord("AttendanceIDVAC") = ""
        ' Uses -1 for true. It is set below when a counted fee row carries an ISCaseID.
        SummaryRecord("ISSRecordPresent") = 0

        ' Do I need this twice?
        SummaryRecord("AmountPaid") = 0
        SummaryRecord("RefundGiven") = 0

        ' retrive all trans 
        TransTable = Vars.gblDBConnector.GetDataTable("Select TransDate, YearWeek, Amount, Hours, EntryType, EntryID, TOC, Jet, KFundingScheme, FeeGenerated, ExcursionCost, CCB, ISCaseID, SessionType, AttendanceID, Description  from Transactions where YearWeek = '" & inYearWeek & "' and ChildID = " & inChildID)

        'read each row and total
        For Each Row As DataRow In TransTable.Rows

            If Not IsDBNull(Row("TOC")) Then
                CurrentCareType = Row("TOC").ToString
            End If

            ' TOC text is compared with each enum member turned into text by CStr. Anything that
            ' is not BSC, ASC or VAC, including the empty starting value, goes to the Case Else
            ' fields.
            Select Case CurrentCareType
                Case CStr(CCMSCareType.BeforeSchoolCare)
                    'Adjust the Amounts for BSC only. (Hours is not shared).
                    If SummaryRecord("AttendanceIDBSC") = "" Then
                        ' Filled from the first row that leaves the field non-empty; later rows of
                        ' the same care type do not replace it.
                        SummaryRecord("AttendanceIDBSC") = dbNullCheck(Row("AttendanceID"))
                    End If
                Case CStr(CCMSCareType.AfterSchoolCare)
                    'Adjust the Amounts for ASC
                    If SummaryRecord("AttendanceIDASC") = "" Then
                        SummaryRecord("AttendanceIDASC") = dbNullCheck(Row("AttendanceID"))
                    End If
                Case CStr(CCMSCareType.VacationCare)
                    'Adjust the Amounts for VAC
                    If SummaryRecord("AttendanceIDVAC") = "" Then
                        SummaryRecord("AttendanceIDVAC") = dbNullCheck(Row("AttendanceID"))
                    End If
                Case Else
                    If SummaryRecord("AttendanceID") = "" Then
                        SummaryRecord("AttendanceID") = dbNullCheck(Row("AttendanceID"))
                    End If
            End Select

            If Not IsDBNull(Row("EntryType")) Then

                ''*************************************************************************************************************************************************
                ' Check that the attendance or Fee Record is still present in the database

                Select Case Row("EntryType")
                    Case EntryTypes.Payment
                        ' The payment transaction's EntryID is the ID of its Receipt row.
                        Dim SqlSelectReceiptForPayment As DataTable = Vars.gblDBConnector.GetDataTable("Select * From Receipt Where ID = " & Row("EntryID"))

                        Dim ReceiptID As Long = 0
                        Dim ReceiptTotalAmout As Decimal = 0
                        Dim ReceiptReceiptDate As DateTime = Nothing
                        Dim ReceiptYearWeek As String = ""
                        Dim ReceiptReceiptNo As Long = 0

                        If SqlSelectReceiptForPayment.Rows.Count() > 0 Then
                            ReceiptID = SqlSelectReceiptForPayment.Rows(0)("ID")
                            ReceiptTotalAmout = DecCheck(SqlSelectReceiptForPayment.Rows(0)("TotalAmount"))
                            ReceiptReceiptDate = DateCheck(SqlSelectReceiptForPayment.Rows(0)("ReceiptDate"))
                            ReceiptYearWeek = dbNullCheck(SqlSelectReceiptForPayment.Rows(0)("YearWeek"))
                            ReceiptReceiptNo = NumCheck(SqlSelectReceiptForPayment.Rows(0)("ReceiptNo"))
                        End If

                        ' Added condition below to allow for Collected Money. Not going to mark it as an error.
                        If ReceiptID = 0 Or Row("EntryID") = -9 Then ' look for collected money payments
                            ' A missing receipt marks the payment for deletion and sets the Red
                            ' warning. A collected-money entry (EntryID -9) gets the same warning,
                            ' but the > 0 test at the end of the loop stops it being deleted.
                            DeleteEntryID = Row("EntryID")
                            DeleteEntryType = 1
                            'Mark tranactions with problem - receipt can't be found for this payment
                            SummaryRecord("WarningCodes") = "AmountDue=Red"
                        Else
                            ' Adjust the amount of the fees to the Receipt Total
                            ' Get all the Attendance transactions that have been applied to this receipt and see if they match the ammoun on the receipt. 
                            Dim RecTransactions As Decimal = DecCheck(Vars.gblDBConnector.GetSQLValue("Select Sum(Amount) as SumAmount From Transactions Where EntryID = " & Row("EntryID") & " and EntryType = " & EntryTypes.Payment))
                            ' When the receipt total differs from the sum of its payment
                            ' transactions, the receipt is rewritten to that sum and Gray is set.
                            ' For example, a receipt of 200 against transactions of 120 + 60
                            ' becomes 180.
                            If ReceiptTotalAmout = RecTransactions Then
                                'Nothing to do as the amounds or the same
                            Else
                                SummaryRecord("WarningCodes") = "AmountDue=Gray"
                                Vars.gblDBConnector.ExecuteNonQuery("Update Receipt Set TotalAmount = " & RecTransactions & " Where ID = " & Row("EntryID"))
                            End If
                            ' Adds this transaction's amount, not the receipt total, so a receipt
                            ' spread over several weeks counts only its part here. ReceiptNo ends
                            ' as the number of the last receipt seen.
                            SummaryRecord("AmountPaid") += Row("Amount")
                            SummaryRecord("ReceiptNo") = ReceiptReceiptNo
                        End If
                        ' Check the receipt date is equal to the Transaction date
                        If ReceiptReceiptDate <> Row("TransDate") Or ReceiptYearWeek <> Row("YearWeek") Then
                            ' Moves the receipt's date and week to match the transaction. When the
                            ' receipt was not found its date is still DateTime's default, so this
                            ' always runs, but an UPDATE on a missing ID changes no row.
                            Vars.gblDBConnector.ExecuteNonQuery("Update Receipt Set ReceiptDate = " & SqlDate(Row("TransDate")) & ", YearWeek = '" & Row("YearWeek") & "' Where ID = " & Row("EntryID"))
                        End If

                    Case EntryTypes.PaymentRefund
                        ' A refund is dropped when its Refunds row is gone or its EntryID is -8.
                        ' As with -9, a negative ID fails the > 0 test, so nothing is actually
                        ' deleted for it.
                        If NumCheck(Vars.gblDBConnector.GetSQLValue("Select ID From Refunds Where ID = " & Row("EntryID"))) = 0 Or Row("EntryID") = -8 Then
                            'Mark tranactions with problem - refund can't be found for this payment
                            DeleteEntryID = Row("EntryID")
                            DeleteEntryType = EntryTypes.PaymentRefund
                        Else
                            Dim RefTransactions As Decimal = DecCheck(Vars.gblDBConnector.GetSQLValue("Select TotalAmount From Refunds Where ID = " & Row("EntryID")))
                            Dim SumOfRefundsAttendances As Decimal = DecCheck(Vars.gblDBConnector.GetSQLValue("Select sum(Amount) As SumAmount From Transactions Where EntryID = " & Row("EntryID") & " And EntryType = " & EntryTypes.PaymentRefund))
                            ' A mismatch between the refund total and its transactions only sets
                            ' Gray. Unlike a receipt, the refund is not corrected.
                            If RefTransactions = SumOfRefundsAttendances Then
                                'Nothing to do as the amounds or the same
                            Else
                                SummaryRecord("WarningCodes") = "AmountDue=Gray"
                            End If
                            ' RefundGiven is kept apart from AmountPaid, and neither takes part in
                            ' CalculatePaymentDue.
                            SummaryRecord("RefundGiven") += DecCheck(Row("Amount"))
                        End If

                    Case EntryTypes.Fees

                        ' Only fee rows flagged FeeGenerated and carrying a care type are
                        ' totalled. Rows without the flag never reach the weekly hours or fees.
                        If Not IsDBNull(Row("FeeGenerated")) Then
                            If Row("FeeGenerated") Then
                                If Not IsDBNull(Row("TOC")) Then

                                    ' The types excluded by the test below (MAD, Zero Fee Session,
                                    ' the ISS types and FSF hours) add no hours or fee. The
                                    ' ISCaseID check after that test still runs for them.
                                    If IsDBNull(Row("SessionType")) Then
                                        ' A null session type is treated as Hrs. This changes only
                                        ' the in-memory copy, because TransTable is never saved.
                                        Row("SessionType") = "Hrs"
                                    End If
                                    'if it is either a normal quatity session or an ISS then add up the fees charged
                                    If Row("SessionType") <> CCMSSessionTypeText.MAD AndAlso
                                                Row("SessionType") <> "Zero Fee Session" AndAlso
                                                Row("SessionType") <> CCMSSessionTypeText.ISST1Hrs AndAlso
                                                Row("SessionType") <> CCMSSessionTypeText.ISST2Hrs AndAlso
                                                Row("SessionType") <> CCMSSessionTypeText.ISSRegHrs AndAlso
                                                Row("SessionType") <> CCMSSessionTypeText.ISSPFDHrs AndAlso
                                                Row("SessionType") <> CCMSSessionTypeText.ISSAbsence AndAlso
                                                Row("SessionType") <> CCMSSessionTypeText.FSFHour Then

                                        'Only want actual Fees from the Sessions table ( but if query has NOW's negative as well then ok to change to == 1
                                        Select Case CurrentCareType
                                            Case CStr(CCMSCareType.BeforeSchoolCare)
                                                ' Jet rows count twice: once in the care type's
                                                ' weekly totals and again in its jet totals.
                                                SummaryRecord("WeeklyHoursBSC") += DecCheck(Row("Hours"))
                                                SummaryRecord("WeeklyFeeBSC") += DecCheck(Row("Amount"))
                                                SummaryRecord("ExcursionsCCBYesBSC") += DecCheck(Row("ExcursionCost"))
                                                If Not IsDBNull(Row("Jet")) AndAlso Row("Jet") Then
                                                    SummaryRecord("JetFeesBSC") += DecCheck(Row("Amount"))
                                                    SummaryRecord("JetHoursBSC") += DecCheck(Row("Hours"))
                                                End If
                                            Case CStr(CCMSCareType.AfterSchoolCare)
                                                SummaryRecord("WeeklyHoursASC") += DecCheck(Row("Hours"))
                                                SummaryRecord("WeeklyFeeASC") += DecCheck(Row("Amount"))
                                                SummaryRecord("ExcursionsCCBYesASC") += DecCheck(Row("ExcursionCost"))
                                                If Not IsDBNull(Row("Jet")) AndAlso Row("Jet") Then
                                                    SummaryRecord("JetFeesASC") += DecCheck(Row("Amount"))
                                                    SummaryRecord("JetHoursASC") += DecCheck(Row("Hours"))
                                                End If
                                            Case CStr(CCMSCareType.VacationCare)
                                                ' WeeklyHoursVac and similar names differ only in
                                                ' case from the columns reset above. DataRow lookups
                                                ' by name fall back to a case-insensitive match, so
                                                ' they reach the same columns.
                                                SummaryRecord("WeeklyHoursVac") += DecCheck(Row("Hours"))
                                                SummaryRecord("WeeklyFeeVac") += DecCheck(Row("Amount"))
                                                SummaryRecord("ExcursionsCCBYesVAC") += DecCheck(Row("ExcursionCost"))
                                                If Not IsDBNull(Row("Jet")) AndAlso Row("Jet") Then
                                                    SummaryRecord("JetHoursVac") += DecCheck(Row("Hours"))
                                                    SummaryRecord("JetFeesVAC") += DecCheck(Row("Amount"))
                                                End If
                                            Case Else   'Long Day Care
                                                ' Funding scheme rows move the per-session
                                                ' allocation out of the family's fee. Amount 100
                                                ' with an allocation of 30 adds 70 to WeeklyFee and
                                                ' 30 to KFundingSchemeAmount, while the hours count
                                                ' in both WeeklyHours and KFundingSchemeHours.
                                                If Not IsDBNull(Row("KFundingScheme")) AndAlso Row("KFundingScheme") Then
                                                    SummaryRecord("WeeklyHours") += DecCheck(Row("Hours"))
                                                    SummaryRecord("WeeklyFee") += DecCheck(Row("Amount") - clsCentreDetails.KFundingAmountAllocatedPerSession)
                                                    SummaryRecord("KFundingSchemeHours") += DecCheck(Row("Hours"))
                                                    SummaryRecord("KFundingSchemeAmount") += clsCentreDetails.KFundingAmountAllocatedPerSession
                                                Else
                                                    SummaryRecord("WeeklyHours") += DecCheck(Row("Hours"))
                                                    SummaryRecord("WeeklyFee") += DecCheck(Row("Amount"))
                                                End If

                                                If Not IsDBNull(Row("Jet")) AndAlso Row("Jet") Then
                                                    SummaryRecord("JetFees") += DecCheck(Row("Amount"))
                                                    SummaryRecord("JetHours") += DecCheck(Row("Hours"))
                                                End If
                                        End Select

                                        ' END of Long Day Care

                                    End If
                                    ' Any non-blank ISCaseID on a fee-generated row with a care
                                    ' type flags the week with -1.
                                    If Not IsDBNull(Row("ISCaseID")) AndAlso Trim(Row("ISCaseID")) <> "" Then
                                        SummaryRecord("ISSRecordPresent") = -1
                                    End If
                                End If
                            End If
                        End If

                    ' Surcharges are split by the CCB flag into Yes and No totals for each care
                    ' type. A null flag counts as No.
                    Case EntryTypes.Surcharge
                        Select Case CurrentCareType
                            Case CStr(CCMSCareType.BeforeSchoolCare)
                                If Not IsDBNull(Row("CCB")) AndAlso Row("CCB") Then
                                    SummaryRecord("SurchargesCCBYesBSC") += DecCheck(Row("Amount"))
                                Else
                                    SummaryRecord("SurchargesCCBNoBSC") += DecCheck(Row("Amount"))
                                End If
                            Case CStr(CCMSCareType.AfterSchoolCare)
                                If Not IsDBNull(Row("CCB")) AndAlso Row("CCB") Then
                                    SummaryRecord("SurchargesCCBYesASC") += DecCheck(Row("Amount"))
                                Else
                                    SummaryRecord("SurchargesCCBNoASC") += DecCheck(Row("Amount"))
                                End If
                            Case CStr(CCMSCareType.VacationCare)
                                If Not IsDBNull(Row("CCB")) AndAlso Row("CCB") Then
                                    SummaryRecord("SurchargesCCBYesVAC") += DecCheck(Row("Amount"))
                                Else
                                    SummaryRecord("SurchargesCCBNoVAC") += DecCheck(Row("Amount"))
                                End If
                            Case Else
                                If Not IsDBNull(Row("CCB")) AndAlso Row("CCB") Then
                                    SummaryRecord("SurchargesCCBYes") += DecCheck(Row("Amount"))
                                Else
                                    SummaryRecord("SurchargesCCBNo") += DecCheck(Row("Amount"))
                                End If
                        End Select

                    ' Surcharge refunds are credits, split the same way by the CCB flag; a null
                    ' flag goes to the No total.
                    Case EntryTypes.SurchargeRefund
                        Select Case CurrentCareType
                            Case CStr(CCMSCareType.BeforeSchoolCare)
                                If Not IsDBNull(Row("CCB")) AndAlso Row("CCB") Then
                                    SummaryRecord("CreditsCCBYesBSC") += DecCheck(Row("Amount"))
                                Else
                                    SummaryRecord("CreditsCCBNoBSC") += DecCheck(Row("Amount"))
                                End If
                            Case CStr(CCMSCareType.AfterSchoolCare)
                                If Not IsDBNull(Row("CCB")) AndAlso Row("CCB") Then
                                    SummaryRecord("CreditsCCBYesASC") += DecCheck(Row("Amount"))
                                Else
                                    SummaryRecord("CreditsCCBNoASC") += DecCheck(Row("Amount"))
                                End If
                            Case CStr(CCMSCareType.VacationCare)
                                If Not IsDBNull(Row("CCB")) AndAlso Row("CCB") Then
                                    SummaryRecord("CreditsCCBYesVAC") += DecCheck(Row("Amount"))
                                Else
                                    SummaryRecord("CreditsCCBNoVAC") += DecCheck(Row("Amount"))
                                End If
                            Case Else
                                If Not IsDBNull(Row("CCB")) AndAlso Row("CCB") Then
                                    SummaryRecord("CreditsCCBYes") += DecCheck(Row("Amount"))
                                Else
                                    SummaryRecord("CreditsCCBNo") += DecCheck(Row("Amount"))
                                End If
                        End Select

                    ' Every CCR amount is summed. A row described exactly Weekly CCR also sets
                    ' that care type's payment-received field to TriState.True. These fields are
                    ' not reset at the top, so once set they stay set on later summaries of the
                    ' row.
                    Case EntryTypes.CCR
                        Select Case CurrentCareType
                            Case CStr(CCMSCareType.BeforeSchoolCare)
                                SummaryRecord("CCRAmountBSC") += DecCheck(Row("Amount"))
                                If Row("Description") = "Weekly CCR" Then
                                    SummaryRecord("CCMSPaymentReceivedBefore") = TriState.True
                                End If
                            Case CStr(CCMSCareType.AfterSchoolCare)
                                SummaryRecord("CCRAmountASC") += DecCheck(Row("Amount"))
                                If Row("Description") = "Weekly CCR" Then
                                    SummaryRecord("CCMSPaymentReceivedAfter") = TriState.True
                                End If
                            Case CStr(CCMSCareType.VacationCare)
                                SummaryRecord("CCRAmountVAC") += DecCheck(Row("Amount"))
                                If Row("Description") = "Weekly CCR" Then
                                    SummaryRecord("CCMSPaymentReceivedVac") = TriState.True
                                End If
                            Case Else
                                SummaryRecord("CCRAmount") += DecCheck(Row("Amount"))
                                If Row("Description") = "Weekly CCR" Then
                                    SummaryRecord("CCMSPaymentReceived") = TriState.True
                                End If
                        End Select

                    ' CCB special, jet and CCB amounts are simply added per care type. These are
                    ' the amounts that CalculatePaymentDue subtracts from the charges.
                    Case EntryTypes.CCBSpecial
                        Select Case CurrentCareType
                            Case CStr(CCMSCareType.BeforeSchoolCare)
                                SummaryRecord("CCBSpecialBSC") += DecCheck(Row("Amount"))
                            Case CStr(CCMSCareType.AfterSchoolCare)
                                SummaryRecord("CCBSpecialASC") += DecCheck(Row("Amount"))
                            Case CStr(CCMSCareType.VacationCare)
                                SummaryRecord("CCBSpecialVAC") += DecCheck(Row("Amount"))
                            Case Else
                                SummaryRecord("CCBSpecial") += DecCheck(Row("Amount"))
                        End Select

                    Case EntryTypes.CCBJet
                        Select Case CurrentCareType
                            Case CStr(CCMSCareType.BeforeSchoolCare)
                                SummaryRecord("JetAmountBSC") += DecCheck(Row("Amount"))
                            Case CStr(CCMSCareType.AfterSchoolCare)
                                SummaryRecord("JetAmountASC") += DecCheck(Row("Amount"))
                            Case CStr(CCMSCareType.VacationCare)
                                SummaryRecord("JetAmountVAC") += DecCheck(Row("Amount"))
                            Case Else
                                SummaryRecord("JetAmount") += DecCheck(Row("Amount"))
                        End Select

                    Case EntryTypes.CCB
                        Select Case CurrentCareType
                            Case CStr(CCMSCareType.BeforeSchoolCare)
                                SummaryRecord("CCBAmountBSC") += DecCheck(Row("Amount"))
                            Case CStr(CCMSCareType.AfterSchoolCare)
                                SummaryRecord("CCBAmountASC") += DecCheck(Row("Amount"))
                            Case CStr(CCMSCareType.VacationCare)
                                SummaryRecord("CCBAmountVAC") += DecCheck(Row("Amount"))
                            Case Else
                                SummaryRecord("CCBAmount") += DecCheck(Row("Amount"))
                        End Select

                    ' QKFS rows are passed over without adding to any total.
                    Case EntryTypes.QKFS ' used for OOSH Family calulations but should never be seen as a FR
                    Case EntryTypes.BondInvoice
                        ' Bond rows are always marked for deletion, whether or not their source
                        ' record exists.
                        DeleteEntryID = Row("EntryID")
                        DeleteEntryType = EntryTypes.BondInvoice
                    Case EntryTypes.BondRefund
                        DeleteEntryID = Row("EntryID")
                        DeleteEntryType = EntryTypes.BondRefund
                End Select

            Else
                ' A row with no entry type is reported but left in place, and it adds to no total.
                MsgBox("No Entry Type Recorded", MsgBoxStyle.DefaultButton1, "Child ID = " & inChildID & "  Week No = '" & inYearWeek & "'")

            End If

            'Delete any transactions that have missing attendances.
            If DeleteEntryID > 0 Then
                ' Deletes every transaction of that entry and type, not just this row. Rows
                ' already loaded in TransTable are still looped over and totalled in memory.
                Vars.gblDBConnector.ExecuteNonQuery("Delete From Transactions Where EntryID = " & DeleteEntryID & " and EntryType = " & DeleteEntryType)
                DeleteEntryID = 0
                DeleteEntryType = 0
            End If

        Next

        'Summary record is updated  and can be used out side sub.

    End Sub

    ''' <summary>
    ''' Works purely on the row: charges (fees, surcharges, excursions) minus jet, CCB, CCR, CCB
    ''' special and credits. Payments and refunds are not part of the sum. It needs
    ''' SummariseTransactions first, since it reads every field as a number.
    ''' </summary>
    Public Sub CalculatePaymentDue(ByRef SummaryRecord As DataRow)

        ' *************************************************************************
        '
        '   Calculate the amount due after adding up child income and deducting child outgoings.
        '
        ' *************************************************************************

        Dim AmountDue As Decimal

        ''************************************************************************************************************************************************************
        '   Calculate the amount due after adding up child income and deducting child outgoings.
        '   For a Centre with Before, After and Vacation Care
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            'Before Care
            AmountDue = SummaryRecord("WeeklyFeeBSC") + SummaryRecord("SurchargesCCBYesBSC") + SummaryRecord("SurchargesCCBNoBSC") + SummaryRecord("ExcursionsCCBYesBSC") + SummaryRecord("ExcursionsCCBNoBSC")
            ' For example, a fee of 300, surcharges of 20 and excursions of 10 give 330. Less CCB
            ' 150, CCR 50 and credits 5, that leaves 125 in AmountDueBSC.
            AmountDue -= (SummaryRecord("JetAmountBSC") + SummaryRecord("CCBAmountBSC") + SummaryRecord("CCRAmountBSC") + SummaryRecord("CCBSpecialBSC") + SummaryRecord("CreditsCCBYesBSC") + SummaryRecord("CreditsCCBNoBSC"))
            SummaryRecord("AmountDueBSC") = AmountDue

            ' After Care
            AmountDue = SummaryRecord("WeeklyFeeASC") + SummaryRecord("SurchargesCCBYesASC") + SummaryRecord("SurchargesCCBNoASC") + SummaryRecord("ExcursionsCCBYesASC") + SummaryRecord("ExcursionsCCBNoASC")
            AmountDue -= (SummaryRecord("JetAmountASC") + SummaryRecord("CCBAmountASC") + SummaryRecord("CCRAmountASC") + SummaryRecord("CCBSpecialASC") + SummaryRecord("CreditsCCBYesASC") + SummaryRecord("CreditsCCBNoASC"))
            SummaryRecord("AmountDueASC") = AmountDue

            ' Vacatiion Care
            AmountDue = SummaryRecord("WeeklyFeeVAC") + SummaryRecord("SurchargesCCBYesVAC") + SummaryRecord("SurchargesCCBNoVAC") + SummaryRecord("ExcursionsCCBYesVAC") + SummaryRecord("ExcursionsCCBNoVAC")
            AmountDue -= (SummaryRecord("JetAmountVAC") + SummaryRecord("CCBAmountVAC") + SummaryRecord("CCRAmountVAC") + SummaryRecord("CCBSpecialVAC") + SummaryRecord("CreditsCCBYesVAC") + SummaryRecord("CreditsCCBNoVAC"))
            ' Only OSHC centres fill the three per-care-type fields. AmountDue keeps the zero that
            ' SummariseTransactions gave it.
            SummaryRecord("AmountDueVac") = AmountDue
        Else
            'All other Centre Types
            AmountDue = SummaryRecord("WeeklyFee") + SummaryRecord("SurchargesCCBYes") + SummaryRecord("SurchargesCCBNo") + SummaryRecord("ExcursionsCCBYes") + SummaryRecord("ExcursionsCCBNo")
            AmountDue -= (SummaryRecord("JetAmount") + SummaryRecord("CCBAmount") + SummaryRecord("CCRAmount") + SummaryRecord("CCBSpecial") + SummaryRecord("CreditsCCBYes") + SummaryRecord("CreditsCCBNo"))
            ' Every other centre type puts the total in AmountDue alone and leaves the
            ' per-care-type due fields as they were.
            SummaryRecord("AmountDue") = AmountDue
        End If

    End Sub

    ''' <summary>
    ''' Replaces the estimated fee relief rows of one care type for the row's child and week. It
    ''' runs one DELETE for the CCB, jet, special and CCR entry types, then up to three INSERTs from
    ''' the row's CCB, CCR and jet amounts. inToc must be LDC, OCC, BSC, ASC or VAC; any other text
    ''' leaves every statement as a single space.
    ''' </summary>
    Public Sub CreateFeeReliefTransactions(SummaryRecord As DataRow, inToc As String)
        ' Create all transactions across FR for LDC, OCC, BSC, ASC and VAC
        Dim intTOC As Integer
        ' Every inserted row gets this value as its EntryID.
        Dim intEntryType As Long = 1
        Dim strDescription As String
        Dim mondayDate As Date = GetMondayDateFromYW(SummaryRecord("YearWeek"))
        ' Estimated rows are dated on the week's Sunday, six days after the Monday of the row's
        ' YearWeek.
        Dim SundayDate As Date = mondayDate.AddDays(6)
        ' A single space means no statement. The inserts below run only for text that sorts after
        ' it.
        Dim deleteText, ccbText, ccrText, jetText As String
        deleteText = " "
        ccbText = " "
        ccrText = " "
        jetText = " "

        Select Case inToc
            Case "LDC"
                ' intTOC has not been assigned yet in this branch, so the LDC delete filters on
                ' TOC 0, the Integer default, which is also the TOC the LDC inserts write.
                deleteText = "Delete From Transactions" &
                    " Where YearWeek = '" & SummaryRecord("YearWeek") & "' " &
                    " and ChildID = " & SummaryRecord("ChildID") &
                    " and TOC = " & intTOC &
                    " and (EntryType = " & EntryTypes.CCB & " or EntryType = " & EntryTypes.CCBJet & " or EntryType = " & EntryTypes.CCBSpecial & " or EntryType = " & EntryTypes.CCR & ")"

                ' Only positive amounts produce a row. Zero or negative totals leave just the
                ' delete, which clears the week for this care type.
                If DecCheck(SummaryRecord("CCBAmount")) > 0 Then
                    intTOC = 0
                    ' Hours are formatted with ##.00, so 37.5 gives 37.50 and 0.5 gives .50,
                    ' because the # digits are optional.
                    strDescription = "  Estimated CCB @" & Format(DecCheck(SummaryRecord("WeeklyHours")), "##.00") & "hrs "
                    ccbText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID, TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCB & "," & SummaryRecord("CCBAmount") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDLDC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("CCRAmount")) > 0 Then
                    intTOC = 0
                    strDescription = "   Estimated Rebate "
                    ccrText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCR & "," & SummaryRecord("CCRAmount") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDLDC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("JetAmount")) > 0 Then
                    intTOC = 0
                    strDescription = "    Estimated Jet "
                    jetText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCBJet & "," & SummaryRecord("JetAmount") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDLDC & "'," & intTOC & ")"
                End If


            Case "OCC"
                ' The OCC delete has no TOC filter, so it removes these entry types for the
                ' child's whole week across all care types before inserting with TOC 0.
                deleteText = "Delete From Transactions" &
                    " Where YearWeek = '" & SummaryRecord("YearWeek") & "' " &
                    " and ChildID = " & SummaryRecord("ChildID") &
                    " and (EntryType = " & EntryTypes.CCB & " or EntryType = " & EntryTypes.CCBJet & " or EntryType = " & EntryTypes.CCBSpecial & " or EntryType = " & EntryTypes.CCR & ")"

                If DecCheck(SummaryRecord("CCBAmount")) > 0 Then
                    intTOC = 0
                    strDescription = "  Estimated CCB @" & Format(DecCheck(SummaryRecord("WeeklyHours")), "##.00") & "hrs "
                    ccbText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID, TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCB & "," & SummaryRecord("CCBAmount") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDOCC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("CCRAmount")) > 0 Then
                    intTOC = 0
                    strDescription = "   Estimated Rebate "
                    ccrText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCR & "," & SummaryRecord("CCRAmount") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDOCC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("JetAmount")) > 0 Then
                    intTOC = 0
                    strDescription = "    Estimated Jet "
                    jetText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCBJet & "," & SummaryRecord("JetAmount") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDOCC & "'," & intTOC & ")"
                End If

            Case "BSC"
                ' BSC, ASC and VAC write TOC 1, 2 and 3, mark their descriptions with (B), (A) or
                ' (V), and read their own total fields and approval IDs.
                intTOC = 1
                deleteText = "Delete From Transactions" &
                    " Where YearWeek = '" & SummaryRecord("YearWeek") & "' " &
                    " and ChildID = " & SummaryRecord("ChildID") &
                    " and TOC = " & intTOC &
                    " and (EntryType = " & EntryTypes.CCB & " or EntryType = " & EntryTypes.CCBJet & " or EntryType = " & EntryTypes.CCBSpecial & " or EntryType = " & EntryTypes.CCR & ")"

                If DecCheck(SummaryRecord("CCBAmountBSC")) > 0 Then
                    strDescription = "  (B)Estimated CCB @" & Format(DecCheck(SummaryRecord("WeeklyHoursBSC")), "##.00") & "hrs "
                    ccbText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID, TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCB & "," & SummaryRecord("CCBAmountBSC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDBSC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("CCRAmountBSC")) > 0 Then
                    strDescription = "  (B)Estimated Rebate "
                    ccrText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCR & "," & SummaryRecord("CCRAmountBSC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDBSC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("JetAmountBSC")) > 0 Then
                    strDescription = "  (B)Estimated Jet "
                    jetText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCBJet & "," & SummaryRecord("JetAmountBSC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDBSC & "'," & intTOC & ")"
                End If

            Case "ASC"
                intTOC = 2
                deleteText = "Delete From Transactions" &
                    " Where YearWeek = '" & SummaryRecord("YearWeek") & "' " &
                    " and ChildID = " & SummaryRecord("ChildID") &
                    " and TOC = " & intTOC &
                    " and (EntryType = " & EntryTypes.CCB & " or EntryType = " & EntryTypes.CCBJet & " or EntryType = " & EntryTypes.CCBSpecial & " or EntryType = " & EntryTypes.CCR & ")"

                If DecCheck(SummaryRecord("CCBAmountASC")) > 0 Then
                    strDescription = "  (A)Estimated CCB @" & Format(DecCheck(SummaryRecord("WeeklyHoursASC")), "##.00") & "hrs "
                    ccbText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID, TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCB & "," & SummaryRecord("CCBAmountASC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDASC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("CCRAmountASC")) > 0 Then
                    strDescription = "  (A)Estimated Rebate "
                    ccrText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCR & "," & SummaryRecord("CCRAmountASC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDASC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("JetAmountASC")) > 0 Then
                    strDescription = "  (A)Estimated Jet "
                    jetText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCBJet & "," & SummaryRecord("JetAmountASC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDASC & "'," & intTOC & ")"
                End If

            Case "VAC"
                intTOC = 3
                deleteText = "Delete From Transactions" &
                    " Where YearWeek = '" & SummaryRecord("YearWeek") & "' " &
                    " and ChildID = " & SummaryRecord("ChildID") &
                    " and TOC = " & intTOC &
                    " and (EntryType = " & EntryTypes.CCB & " or EntryType = " & EntryTypes.CCBJet & " or EntryType = " & EntryTypes.CCBSpecial & " or EntryType = " & EntryTypes.CCR & ")"

                If DecCheck(SummaryRecord("CCBAmountVAC")) > 0 Then
                    strDescription = "  (V)Estimated CCB @" & Format(DecCheck(SummaryRecord("WeeklyHoursVAC")), "##.00") & "hrs "
                    ccbText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID, TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCB & "," & SummaryRecord("CCBAmountVAC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDVAC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("CCRAmountVAC")) > 0 Then
                    strDescription = "  (V)Estimated Rebate "
                    ccrText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCR & "," & SummaryRecord("CCRAmountVAC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDVAC & "'," & intTOC & ")"
                End If

                If DecCheck(SummaryRecord("JetAmountVAC")) > 0 Then
                    strDescription = "  (V)Estimated Jet "
                    jetText = "INSERT INTO Transactions" &
                        " (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID,  TOC ) " &
                        " VALUES (" & SummaryRecord("ChildID") & "," & SummaryRecord("FamilyID") & "," &
                        "'" & SummaryRecord("YearWeek") & "'," & intEntryType & "," & EntryTypes.CCBJet & "," & SummaryRecord("JetAmountVAC") & "," & SqlDate(SundayDate) & "," & "'" & strDescription & "'," &
                        SqlDate(Now) & "," & "'" & clsCentreDetails.ServiceCCBApprovalIDVAC & "'," & intTOC & ")"
                End If

        End Select

        ' One connection is reused, opened and closed around each statement in turn: delete, CCB,
        ' CCR, jet. The delete therefore always finishes before any insert.
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        cn.Open()
        cmd.CommandText = deleteText
        cmd.Connection = cn
        cmd.ExecuteNonQuery() ' Deletes the existing fee relief transactions
        cn.Close()

        ' insert CCB transaction
        If ccbText > " " Then
            ' The greater-than test against a single space compares strings. The built INSERT text
            ' sorts after it; the untouched single space does not.
            cn.Open()
            cmd.CommandText = ccbText
            cmd.Connection = cn
            cmd.ExecuteNonQuery()
            cn.Close()
        End If

        ' insert CCR transaction
        If ccrText > " " Then
            cn.Open()
            cmd.CommandText = ccrText
            cmd.Connection = cn
            cmd.ExecuteNonQuery()
            cn.Close()
        End If

        ' insert Jet transaction
        If jetText > " " Then
            cn.Open()
            cmd.CommandText = jetText
            cmd.Connection = cn
            cmd.ExecuteNonQuery()
            cn.Close()
        End If

    End Sub


    ''' <summary>
    ''' Deletes the child's summary row for the week when all of its money and hour fields are zero.
    ''' Which fields are checked depends on whether the centre is OSHC.
    ''' </summary>
    Public Sub CheckforEmptyCCBSummaryRecord(lngChildID As Long, strYearWeek As String)



        ' *************************************************************************
        '
        '   Checks the current record in the passed in table for any empty records.
        '
        '   If a record has no values recorded in the calulated fields then the record is deleted
        '
        ' *************************************************************************

        Dim BlankRowFound As Boolean = False

        ' Normally one row, but each row returned is checked on its own.
        Dim SummaryTable As DataTable = Vars.gblDBConnector.GetDataTable("select * from CCBSummary where ChildID = " & lngChildID & " and YearWeek = '" & strYearWeek & "'")
        For Each SummaryRecord As DataRow In SummaryTable.Rows

            ' Non-OSHC centres check the long day care fields plus AmountPaid and RefundGiven.
            ' Fields outside this list, such as CCBSpecial or the funding scheme totals, do not
            ' stop a row being treated as empty.
            If clsCentreDetails.CentreType <> TypeOfCentre.OSHC Then
                'Sometimes there are zero ERROR No FEE Records
                If DecCheck(SummaryRecord("AmountPaid")) = 0 AndAlso
                    DecCheck(SummaryRecord("RefundGiven")) = 0 AndAlso
                    DecCheck(SummaryRecord("WeeklyHours")) = 0 AndAlso
                    DecCheck(SummaryRecord("WeeklyFee")) = 0 AndAlso
                    DecCheck(SummaryRecord("CCBAmount")) = 0 AndAlso
                    DecCheck(SummaryRecord("CCRAmount")) = 0 AndAlso
                    DecCheck(SummaryRecord("JetHours")) = 0 AndAlso
                    DecCheck(SummaryRecord("JetFees")) = 0 AndAlso
                    DecCheck(SummaryRecord("JetAmount")) = 0 AndAlso
                    DecCheck(SummaryRecord("SurchargesCCBYes")) = 0 AndAlso
                    DecCheck(SummaryRecord("SurchargesCCBNo")) = 0 AndAlso
                    DecCheck(SummaryRecord("CreditsCCBYes")) = 0 AndAlso
                    DecCheck(SummaryRecord("CreditsCCBNo")) = 0 AndAlso
                    DecCheck(SummaryRecord("AmountDue")) = 0 Then


                    BlankRowFound = True
                End If
            Else
                'Sometimes there are zero ERROR No FEE Records
                If DecCheck(SummaryRecord("AmountPaid")) = 0 AndAlso
                   DecCheck(SummaryRecord("RefundGiven")) = 0 AndAlso
                   DecCheck(SummaryRecord("WeeklyHoursBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("WeeklyHoursASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("WeeklyHoursVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("WeeklyFeeBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("WeeklyFeeASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("WeeklyFeeVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CCBAmountBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CCBAmountASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CCBAmountVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CCRAmountBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CCRAmountASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CCRAmountVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetHoursBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetHoursASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetHoursVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetFeesASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetFeesBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetFeesVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetAmountBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetAmountASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("JetAmountVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("SurchargesCCBYesBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("SurchargesCCBNoBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("SurchargesCCBYesASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("SurchargesCCBNoASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("SurchargesCCBYesVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("SurchargesCCBNoVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CreditsCCBYesBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CreditsCCBNoBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CreditsCCBYesASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CreditsCCBNoASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CreditsCCBYesVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("CreditsCCBNoVAC")) = 0 AndAlso
                   DecCheck(SummaryRecord("AmountDueBSC")) = 0 AndAlso
                   DecCheck(SummaryRecord("AmountDueASC")) = 0 AndAlso
                   DecCheck(SummaryRecord("AmountDueVAC")) = 0 Then
                    BlankRowFound = True
                End If
            End If
            If BlankRowFound Then
                ' The delete keys on child and week, so every summary row for that pair is
                ' removed, duplicates included.
                Vars.gblDBConnector.ExecuteNonQuery(" Delete From CCBSummary Where ChildID = " & SummaryRecord("ChildID") & " and YearWeek = '" & SummaryRecord("YearWeek") & "'")
            End If
            ' Reset for each row, so one empty row does not cause the next to be deleted.
            BlankRowFound = False
        Next

    End Sub


    ''' <summary>
    ''' Sums the hours of FeeGenerated fee transactions for a child and week, leaving out MAD, the
    ''' ISS types and FSF hours. Passing 99 as inTOC drops the care type filter, so all care types
    ''' are summed.
    ''' </summary>
    Function getCCBHoursFromTransactions(inChildID As Long, inYearWeek As String, inTOC As Integer) As Decimal
        Dim RetVal As Decimal
        ' Unlike SummariseTransactions, Zero Fee Session rows are counted here. SUM over no
        ' matching rows gives NULL, which is handed to DecCheck. A row with a NULL SessionType
        ' fails the <> tests in SQL and is left out.
        RetVal = DecCheck(Vars.gblDBConnector.GetSQLValue("select sum(Hours) from Transactions where YearWeek = '" & inYearWeek & "' and ChildID = " & inChildID & " and EntryType = " & EntryTypes.Fees & If(inTOC = 99, "", " and TOC = " & inTOC) & " and SessionType <> '" & CCMSSessionTypeText.MAD & "' and SessionType <> '" & CCMSSessionTypeText.ISST1Hrs & "' and SessionType <> '" & CCMSSessionTypeText.ISST2Hrs & "' and SessionType <> '" & CCMSSessionTypeText.ISSRegHrs & "' and SessionType <> '" & CCMSSessionTypeText.ISSPFDHrs & "' and SessionType <> '" & CCMSSessionTypeText.ISSAbsence & "' and SessionType <> '" & CCMSSessionTypeText.FSFHour & "' and FeeGenerated = " & Vars.gblDBConnector.GetBool(True)))
        Return RetVal
    End Function
    ''' <summary>
    ''' True when at least one fee transaction of the week, across all care types when inTOC is 99,
    ''' has a non-empty ISCaseID.
    ''' </summary>
    Function ISSRecordPresent(inChildID As Long, inYearWeek As String, inTOC As Integer) As Boolean
        Dim RetVal As Boolean
        ' The > '' comparison drops both empty strings and NULLs, because NULL fails any
        ' comparison in SQL.
        RetVal = NumCheck(Vars.gblDBConnector.GetSQLValue("select Count(ID) from Transactions where " &
                     "     YearWeek = '" & inYearWeek & "' and ChildID = " & inChildID &
                     " and EntryType = " & EntryTypes.Fees & If(inTOC = 99, "", " and TOC = " & inTOC) &
                     " and ISCaseID > '" & "" & "'")) > 0
        Return RetVal
    End Function

    ''' <summary>
    ''' Picks a rate from a fixed table by comparing the year-week as text, top branch first. For
    ''' example, 0300 passes neither 0126 nor 0225 but passes 0326, so it returns 2.66; anything
    ''' past the last bound returns 4.3. The number is converted to a String using the current
    ''' culture, so a comma-decimal culture returns 2,66.
    ''' </summary>
    Public Function GetSTD(ByVal inYearWeek As String) As String
        ' Changed start date of new rates from week 0325 to week 0126
        If inYearWeek <= "0126" Then
            ' previously  1/7/2011
            GetSTD = 2.44
        ElseIf inYearWeek <= "0225" Then
            ' effevtive 7/7/14
            GetSTD = 2.58
        ElseIf inYearWeek <= "0326" Then
            'effective 14/07/2014
            GetSTD = 2.66
        ElseIf inYearWeek <= "0426" Then
            'effective 21/07/2014
            GetSTD = 2.74
        ElseIf inYearWeek <= "0526" Then
            'effective 28/07/2014
            GetSTD = 2.81
        ElseIf inYearWeek <= "0626" Then
            'effective 4/08/2014
            GetSTD = 2.88
        ElseIf inYearWeek <= "0726" Then
            'effective 11/08/2014
            GetSTD = 2.96
        ElseIf inYearWeek <= "0826" Then
            'effective 17/8/2015
            GetSTD = 3.37
        ElseIf inYearWeek <= "0926" Then
            'effective 24/8/2015
            GetSTD = 3.47
        ElseIf inYearWeek <= "1026" Then
            'effective 31/8/2015
            GetSTD = 3.6
        ElseIf inYearWeek <= "1126" Then
            'effective 07/09/2015
            GetSTD = 3.68
        ElseIf inYearWeek <= "1226" Then
            'effective 14/09/2015
            GetSTD = 3.78
        ElseIf inYearWeek <= "1326" Then
            'effective 28/09/2015
            GetSTD = 3.9
        ElseIf inYearWeek <= "1426" Then
            'effective 05/10/2015
            GetSTD = 3.99
        ElseIf inYearWeek <= "1526" Then
            'effective 12/10/2015
            GetSTD = 4.1
        ElseIf inYearWeek <= "1627" Then
            'effective 19/10/2015
            GetSTD = 4.17
        ElseIf inYearWeek <= "1726" Then
            'effective 26/10/2015
            GetSTD = 4.24
        Else
            'effective 28/9/2014
            GetSTD = 4.3
        End If

    End Function

    ''' <summary>
    ''' Maps weekly hours to a loading figure in one-hour steps. 38 or more gives 100, each hour
    ''' below adds 2 down to 34, under 34 gives 110, and zero or negative hours give 0. For example,
    ''' 36.5 is not &gt;= 37 but is &gt;= 36, so it returns 104.
    ''' </summary>
    Public Function CalculateParttimeLoading(ByVal inHours As Decimal) As Decimal
        Select Case inHours
            Case Is > 0
                Select Case inHours
                    ' The inner cases are tested top down, and the first bound the hours reach
                    ' wins.
                    Case Is >= 38
                        CalculateParttimeLoading = 100
                    Case Is >= 37
                        CalculateParttimeLoading = 102
                    Case Is >= 36
                        CalculateParttimeLoading = 104
                    Case Is >= 35
                        CalculateParttimeLoading = 106
                    Case Is >= 34
                        CalculateParttimeLoading = 108
                    Case Else
                        CalculateParttimeLoading = 110
                End Select
            Case Else
                ' Zero or negative hours give 0 rather than the 110 that small positive hours get.
                CalculateParttimeLoading = 0
        End Select
    End Function

End Module
