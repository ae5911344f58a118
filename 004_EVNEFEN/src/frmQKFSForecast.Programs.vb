' Maintains QKFS programs for the form. It saves and deletes program rows, builds and saves the 13
' weekly day rows a program has within a forecast, and allocates children and teachers to a
' program. Most edits go through the shared ds_ProgramGroup dataset, whose tables are written back
' with adapters from gblDBConnector. The weekly day rows are read into a fresh table each time and
' written with a MySqlDataAdapter and MySqlCommandBuilder. SelectedQKFSProgramGuid is shared
' state: RefreshProgramDays sets it, butSaveProgram_Click uses it to choose insert or update,
' butSaveWeek_Click uses it to pick rows, and deleting a program resets it to the empty Guid. The
' enrolment and teacher handlers instead set SelectedQKFSProgramsGuid from column 1 of their own
' grids' selected rows.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports System.Math
Imports Janus.Windows.GridEX


Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form


    Private Sub butSaveProgram_Click(sender As Object, e As EventArgs) Handles butSaveProgram.Click
        ' A program name under four characters is refused before any other check, and the handler
        ' returns without touching the dataset.
        If txtProgramID.Text.Length < 4 Then
            MsgBox("Program Name", , "Invalid Entry")
            Exit Sub
        End If
        ' Hour 0 is treated as an unset picker, so any start time from 00:00 to 00:59 is refused
        ' as well.
        If dtpStartTime.Value.Hour = 0 Then
            MsgBox("Please enter a valid start time")
            Return
        End If
        If dtpEndTime.Value.Hour = 0 Then
            MsgBox("Please enter a valid end time")
            Return
        End If
        ' The comparison uses the pickers' full DateTime values, so the date parts count as well
        ' as the times, and equal values are refused.
        If dtpStartTime.Value >= dtpEndTime.Value Then
            MsgBox("End time must be after start time")
            Return
        End If
        Dim aKFSProgramGuid = SelectedQKFSProgramGuid


        ' An empty Guid string or an empty string marks a new program; any other value is taken as
        ' the key of a row already loaded in table_Programs.
        Select Case SelectedQKFSProgramGuid

            Case System.Guid.Empty.ToString, ""
                'add row
                Dim drNew As DataRow = ds_ProgramGroup.Tables("table_Programs").NewRow
                ' The key is given here, so that Delete can remove the program the list shows.
                drNew("QKFSProgramsGuid") = Guid.NewGuid.ToString
                ' On insert, the created and modified stamps both get the current time and the
                ' current user Guid.
                drNew("CreatedOn") = Date.Now
                drNew("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                drNew("ModifiedOn") = Date.Now
                drNew("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                drNew("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                drNew("ProgramID") = txtProgramID.Text
                drNew("programOutOfPocketFee") = DecCheck(txtprogramOutOfPocketFee.Text)
                ' On insert, the full picker DateTime values are stored in the start and finish
                ' columns.
                drNew("ProgramStartTime") = dtpStartTime.Value
                drNew("ProgramFinishTime") = dtpEndTime.Value
                drNew("programHours") = DecCheck(txtProgramHours.Text)
                drNew("programknownEnrolments") = NumCheck(txtprogramKnownEnrolments.Text)
                drNew("programUnknownEnrolments") = NumCheck(txtprogramUnknownEnrolments.Text)
                drNew("programUnknownKindyPlus") = NumCheck(txtprogramUnknownKFSPlus.Text)
                drNew("programUnknownFTB") = NumCheck(txtprogramUnknownFTB.Text)
                ds_ProgramGroup.Tables("table_Programs").Rows.Add(drNew)
            Case Else
                'update row
                Dim drU As DataRow = ds_ProgramGroup.Tables("table_Programs").Select(String.Format("QKFSProgramsGuid = '{0}'", SelectedQKFSProgramGuid)).FirstOrDefault
                drU("ModifiedOn") = Date.Now
                drU("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                drU("ProgramID") = txtProgramID.Text
                drU("programOutOfPocketFee") = DecCheck(txtprogramOutOfPocketFee.Text)
                ' On update, the times are written as 24-hour HH:mm text; for example, a picker at
                ' 2:30 PM gives "14:30".
                drU("ProgramStartTime") = Format(dtpStartTime.Value, "HH:mm")
                drU("ProgramFinishTime") = Format(dtpEndTime.Value, "HH:mm")
                drU("programHours") = DecCheck(txtProgramHours.Text)
                drU("programknownEnrolments") = NumCheck(txtprogramKnownEnrolments.Text)
                drU("programUnknownEnrolments") = NumCheck(txtprogramUnknownEnrolments.Text)
                drU("programUnknownKindyPlus") = NumCheck(txtprogramUnknownKFSPlus.Text)
                drU("programUnknownFTB") = NumCheck(txtprogramUnknownFTB.Text)
        End Select
        ' The adapter built here writes every pending added, modified or deleted row of
        ' table_Programs in one Update call, so changes made elsewhere in that table are saved
        ' too.
        gblDBConnector.GetDataAdapter()
        Dim cnN As IDbConnection = gblDBConnector.GetDBConnection()
        Dim daPG As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cnN, "select * from QKFSPrograms ", "QKFSPrograms")
        daPG.Update(ds_ProgramGroup, "table_Programs")
        cboAddProgram.Refresh()
    End Sub
    Private Sub butDeleteProgram_Click(sender As Object, e As EventArgs) Handles butDeleteProgram.Click

        ' Nothing happens when no program row is selected, and only the first selected row is
        ' used.
        If dgvQKFSPrograms.SelectedRows.Count > 0 Then
            Dim aProgramGuid = dgvQKFSPrograms.SelectedRows(0).Cells("QKFSProgramsGuid").Value
            ' A program still linked to any forecast in QKFSForecastPrograms is kept, so the count
            ' must be zero before anything is deleted.
            Dim aCount = gblDBConnector.GetSQLValue(String.Format("Select count(*) as pCount From QKFSForecastPrograms Where QKFSProgramGuid = '{0}'", aProgramGuid))
            If aCount > 0 Then
                MsgBox("Program is still connected to a Forecast" & vbCrLf &
                       "Remove the Program from the Forecast first.", , "Program cannot be deleted")
                Exit Sub
            End If

            Dim aSql As String = String.Format("Delete From QKFSProgramTeachers Where QKFSProgramTeachersGuid = '{0}' ", aProgramGuid)
            gblDBConnector.ExecuteNonQuery(aSql)
            ' Deleting through the bound DataRowView marks the row Deleted in table_Programs, and
            ' the Update below sends the matching delete to the database.
            CType(dgvQKFSPrograms.SelectedRows(0).DataBoundItem, DataRowView).Delete()

            gblDBConnector.GetDataAdapter()
            Dim cnN As IDbConnection = gblDBConnector.GetDBConnection()
            Dim daPG As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cnN, "select * from QKFSPrograms ", "QKFSPrograms")
            daPG.Update(ds_ProgramGroup, "table_Programs")
            ' AcceptChanges then drops any row still flagged Deleted, so the bound grid no longer
            ' lists it.
            ds_ProgramGroup.Tables("table_Programs").AcceptChanges()

            ' The edit fields are cleared and the key is reset to the empty Guid, so the next Save
            ' adds a new program instead of updating the deleted one.
            txtProgramID.Text = ""
            txtprogramOutOfPocketFee.Text = ""
            txtprogramKnownEnrolments.Text = ""
            txtprogramUnknownEnrolments.Text = ""
            txtprogramUnknownKFSPlus.Text = ""
            txtprogramUnknownFTB.Text = ""
            SelectedQKFSProgramGuid = System.Guid.Empty.ToString

        End If

    End Sub
    ''' <summary>
    ''' Reloads the weekly day rows for the program selected in dgvQKFSProgramsTerms and the current
    ''' forecast, and sets SelectedQKFSProgramGuid as a side effect that later saves rely on.
    ''' </summary>
    Private Sub RefreshProgramDays()


        If dgvQKFSProgramsTerms.SelectedRows.Count > 0 Then
            lblSelectAProgramMessage.Visible = False
            Dim MyDataset As New DataSet
            Dim dtT As New DataTable()
            dtT.TableName = "dt_Days"
            Dim dr As DataRow = Nothing
            dr = CType(dgvQKFSProgramsTerms.SelectedRows(0).DataBoundItem, DataRowView).Row
            SelectedQKFSProgramGuid = dr("QKFSProgramGuid").ToString
            ' Both keys must be 36 characters, the length of a hyphenated Guid string; otherwise
            ' the grid keeps whatever it showed before. And evaluates both sides.
            If SelectedQKFSProgramGuid.ToString.Length = 36 And SelectedQKFSForecastGuid.ToString.Length = 36 Then
                Using conn As New MySqlConnection(gblDBConnector.GetConnectionString())
                    ' Rows come back ordered by YearWeek so the grid lists the weeks in sequence.
                    Using mysqlDA As New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid  Order by YearWeek  ", conn)
                        mysqlDA.SelectCommand.Parameters.AddWithValue("@ForecastGuid", SelectedQKFSForecastGuid.ToString)
                        mysqlDA.SelectCommand.Parameters.AddWithValue("@ProgramGuid", SelectedQKFSProgramGuid.ToString)
                        Using sqlCB As New MySqlCommandBuilder(mysqlDA)
                            mysqlDA.Fill(dtT)
                            MyDataset.Tables.Add(dtT)
                            ' Clearing DataSource first makes the grid bind afresh to the newly
                            ' filled table.
                            gridexQKFSProgramDays.DataSource = Nothing
                            gridexQKFSProgramDays.DataSource = MyDataset.Tables("dt_Days")

                            ' The create button shows only when this program has no day rows for
                            ' the forecast, which is the case CreateProgramDays fills.
                            butCreateProgramDays.Visible = dtT.Rows.Count = 0
                            Exit Sub ' Leave sub if Program Guid  is Good.....
                        End Using
                    End Using
                End Using
            End If
        Else
            ' With no term row selected, the day grid is emptied.
            gridexQKFSProgramDays.DataSource = Nothing
        End If

    End Sub
    ''' <summary>
    ''' For one forecast and program, creates 13 weekly day rows starting at the forecast's
    ''' StartYearWeek unless rows for that pair already exist, then binds the day grid to the rows.
    ''' </summary>
    Private Sub CreateProgramDays(NewForecastGuid As String, NewProgramGuid As String)
        ' FirstOrDefault gives Nothing for an unknown forecast key, so the forecast must be
        ' present in table_Forecasts before this is called.
        Dim mDataRowView As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}' ", NewForecastGuid.ToString)).FirstOrDefault
        Dim mYear As Object = mDataRowView("Year")
        Dim MyDataset As New DataSet
        Dim dtT As New DataTable()
        Dim mYearWeek As Integer = mDataRowView("StartYearWeek")
        Dim MondayDate As DateTime = clsYearWeekDates.GetMondayDateFromYW(mYearWeek)
        ' The week label runs from the Monday date to four days later, both formatted as dd/MM/yy,
        ' giving a Monday to Friday range.
        Dim mWeekRange As String = Format(MondayDate, "dd/MM/yy").ToString & " - " & Format(MondayDate.AddDays(4), "dd/MM/yy").ToString

        dtT.TableName = "dt_Days"
        Using conn As New MySqlConnection(gblDBConnector.GetConnectionString())
            Using mysqlDA As New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid ", conn)
                mysqlDA.SelectCommand.Parameters.AddWithValue("@ForecastGuid", NewForecastGuid)
                ' If() turns a Nothing program key into an empty string for the query parameter,
                ' while the new rows below still store NewProgramGuid as given.
                mysqlDA.SelectCommand.Parameters.AddWithValue("@ProgramGuid", If(NewProgramGuid, ""))
                Using sqlCB As New MySqlCommandBuilder(mysqlDA)
                    mysqlDA.Fill(dtT)
                    MyDataset.Tables.Add(dtT)
                    Dim mPeriodNumber As String = mDataRowView("Period").ToString
                    ' Existing rows are never changed or added to here; the grid is simply bound
                    ' to them.
                    If dtT.Rows.Count = 0 Then
                        'Add 13 week of days
                        For aWeek = 1 To 13
                            Dim newDate As DataRow = dtT.NewRow
                            newDate("Year") = mYear
                            newDate("YearWeek") = mYearWeek
                            newDate("CreatedOn") = Date.Now
                            newDate("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                            newDate("ModifiedOn") = Date.Now
                            newDate("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                            newDate("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                            newDate("Monday") = 1   'default to all selected
                            newDate("Tuesday") = 1
                            newDate("Wednesday") = 1
                            newDate("Thursday") = 1
                            newDate("Friday") = 1
                            newDate("QKFSProgramGuid") = NewProgramGuid
                            newDate("QKFSForecastGuid") = NewForecastGuid
                            newDate("DisplayDates") = mWeekRange
                            newDate("PeriodNumber") = mPeriodNumber
                            ' WeekNumber runs from 1 to 13 within the forecast, while YearWeek is
                            ' StartYearWeek plus aWeek minus 1.
                            newDate("WeekNumber") = aWeek
                            dtT.Rows.Add(newDate)
                            'create next week.....
                            mYearWeek = CInt(Str(Int(mYearWeek) + 1).Trim)
                            'need date to be incremented by 7 days to derive next week range.
                            MondayDate = MondayDate.AddDays(7)
                            mWeekRange = Format(MondayDate, "dd/MM/yy").ToString & " - " & Format(MondayDate.AddDays(4), "dd/MM/yy").ToString
                        Next
                        ' The command builder supplies the insert for the 13 added rows, and
                        ' Update sends them in one call.
                        mysqlDA.Update(MyDataset, dtT.TableName)
                    End If
                    gridexQKFSProgramDays.DataSource = Nothing
                    gridexQKFSProgramDays.DataSource = MyDataset.Tables("dt_Days")
                End Using
            End Using
        End Using

    End Sub
    ''' <summary>
    ''' Writes the Monday to Friday flags edited in the day grid back to QKFSProgramDays, for the
    ''' forecast chosen in cboForecastsTerms and the program in SelectedQKFSProgramGuid.
    ''' </summary>
    Private Sub butSaveWeek_Click(sender As Object, e As EventArgs) Handles butSaveWeek.Click
        Dim MyDataset As New DataSet
        Dim dtT As New DataTable()
        ' The forecast key is looked up in table_Forecasts and read back, so a key missing from
        ' that table stops the save with an error before any database work.
        Dim mTempForecastGuid As String = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}' ", cboForecastsTerms.SelectedValue.ToString)).FirstOrDefault()("QKFSForecastsGuid").ToString

        dtT.TableName = "dt_Days"
        Using conn As New MySqlConnection(gblDBConnector.GetConnectionString())
            Using mysqlDA As New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid Order by YearWeek  ", conn)
                mysqlDA.SelectCommand.Parameters.AddWithValue("@ForecastGuid", mTempForecastGuid)
                mysqlDA.SelectCommand.Parameters.AddWithValue("@ProgramGuid", Convert.ToString(SelectedQKFSProgramGuid))
                Using sqlCB As New MySqlCommandBuilder(mysqlDA)
                    ' Rows are read fresh from the database and edited there, so the command
                    ' builder's update works from the stored values rather than the grid's bound
                    ' copy.
                    mysqlDA.Fill(dtT)
                    MyDataset.Tables.Add(dtT)

                    For Each aRow As GridEXRow In gridexQKFSProgramDays.GetRows()

                        ' Each grid row is matched on YearWeek, and grid rows with no stored row
                        ' for that week are skipped.
                        Dim drY As DataRow = dtT.Select(String.Format("YearWeek = '{0}' ", aRow.Cells("YearWeek").Value)).FirstOrDefault
                        If Not IsNothing(drY) Then
                            drY("Monday") = aRow.Cells("Monday").Value
                            drY("Tuesday") = aRow.Cells("Tuesday").Value
                            drY("Wednesday") = aRow.Cells("Wednesday").Value
                            drY("Thursday") = aRow.Cells("Thursday").Value
                            drY("Friday") = aRow.Cells("Friday").Value
                        End If
                    Next
                    ' Update sends an update for each row whose flags were assigned above.
                    mysqlDA.Update(MyDataset, dtT.TableName)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Enrols the child in cboChildren into the program selected in dgvDisplayProgramsEnrolments
    ''' for the forecast in cboForecastsEnrolments, then recounts the program's known enrolments.
    ''' </summary>
    Private Sub butAddChild_Click(sender As Object, e As EventArgs) Handles butAddChild.Click
        Dim mYear As String = ""
        Dim mPeriod As String = ""

        ' Or evaluates both sides, and either a DBNull or a missing selection ends the handler
        ' without a message.
        If IsDBNull(cboChildren.SelectedValue) Or IsNothing(cboChildren.SelectedValue) Then Exit Sub
        If IsDBNull(cboForecastsEnrolments.SelectedValue) Then Exit Sub
        If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
            ' Column 1 of the selected row is taken as the program key and kept in
            ' SelectedQKFSProgramsGuid for the insert and the recount below.
            SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.SelectedRows(0).Cells(1).Value.ToString
        Else
            MsgBox("Program Not Selected", , "Opps - No Program")
            Exit Sub
        End If
        Dim aSelectedChildGuid = cboChildren.SelectedValue.ToString
        Dim aSelectedForecastGuid = cboForecastsEnrolments.SelectedValue.ToString
        Dim drF = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}'", aSelectedForecastGuid))
        If drF.Length > 0 Then
            ' Year and Period are copied from the forecast onto the enrolment, and they later
            ' narrow the enrolment count.
            mYear = drF(0)("Year")
            mPeriod = drF(0)("Period")

        Else
            MsgBox("Forecast Not Selected", , "Forecast?")
            Exit Sub
        End If

        ' The child's DOB is read from the first row of this result, so the child must exist in
        ' Children.
        Dim dtC As DataTable = gblDBConnector.GetDataTable(String.Format("Select * From Children Where ChildrenGuid = '{0}'", aSelectedChildGuid))

        ' Duplicates are checked in the loaded table_Enrolments by program and child only, so the
        ' same child cannot be added to a program twice from here, even under another forecast.
        Dim drQ = ds_ProgramGroup.Tables("table_Enrolments").Select(String.Format("QKFSProgramGuid = '{0}' and ChildrenGuid  =  '{1}'", SelectedQKFSProgramsGuid, aSelectedChildGuid)).FirstOrDefault
        If Not IsNothing(drQ) Then
            MsgBox("Child Already Enrolled", , "Opps - No Change")
        Else
            Dim drChild As DataRow = ds_ProgramGroup.Tables("table_Enrolments").NewRow
            ' The key is given here, so that Remove Child from Program can delete the row it shows.
            drChild("QKFSProgramEnrolmentsGuid") = Guid.NewGuid.ToString
            drChild("CentreGuid") = clsCentreDetails.CentreGUID.ToString
            drChild("ChildrenGuid") = cboChildren.SelectedValue.ToString
            drChild("QKFSProgramGuid") = SelectedQKFSProgramsGuid
            drChild("ChildsFullName") = cboChildren.Text
            drChild("ChildsDOB") = dtC.Rows(0)("DOB")
            drChild("QKFSForecastsGuid") = aSelectedForecastGuid
            drChild("Period") = mPeriod
            drChild("Year") = mYear
            drChild("CreatedBy") = clsCentreDetails.KMLoginFullName
            drChild("CreatedOn") = Date.Now
            drChild("ModifiedBy") = clsCentreDetails.KMLoginFullName
            drChild("ModifiedOn") = Date.Now
            ds_ProgramGroup.Tables("table_Enrolments").Rows.Add(drChild)
            gblDBConnector.GetDataAdapter()
            Dim cnC As IDbConnection = gblDBConnector.GetDBConnection()
            Dim daC As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cnC, "Select * from QKFSProgramEnrolments", "table_Enrolments")
            daC.Update(ds_ProgramGroup)

            'calculate the number of known Program Enrolments

            Dim dtUP As New DataTable
            dtUP.TableName = "dtUpdatePrograms"
            Dim MyDataset As New DataSet

            'updates the number of enrolments for the QKFSPrograms table
            Dim NoOfEnrolments As Object = gblDBConnector.GetSQLValue(String.Format("Select Count(*) As NoOfEnrolments from QKFSProgramEnrolments Where QKFSProgramGuid  = '{0}' and Year = '{1}' and Period = '{2}' ", SelectedQKFSProgramsGuid, mYear, mPeriod))
            Using conn As New MySqlConnection(gblDBConnector.GetConnectionString())
                ' All QKFSPrograms rows are loaded so the command builder can write back the one
                ' row whose programKnownEnrolments changes; if no row matches, Update has nothing
                ' to send.
                Using mysqlDA As New MySqlDataAdapter("Select * From QKFSPrograms", conn)

                    Using sqlCBA As New MySqlCommandBuilder(mysqlDA)
                        mysqlDA.Fill(dtUP)
                        MyDataset.Tables.Add(dtUP)
                        Dim dr1 = dtUP.Select(String.Format("QKFSProgramsGuid  = '{0}'", SelectedQKFSProgramsGuid)).FirstOrDefault
                        If Not IsNothing(dr1) Then
                            dr1("programKnownEnrolments") = NoOfEnrolments
                        End If

                        mysqlDA.Update(MyDataset, "dtUpdatePrograms")
                    End Using

                End Using
            End Using
        End If
    End Sub
    ''' <summary>
    ''' A new GridEXFormatStyle is given to the cell each time, so the colour is set on a style
    ''' owned by that cell.
    ''' </summary>
    Private Sub SetCellBackColor(ByVal cell As GridEXCell, ByVal color As Color)
        cell.FormatStyle = New GridEXFormatStyle()
        cell.FormatStyle.BackColor = color
    End Sub

#Region "SELECT A DAY FLAG (BUTTONS)"
    ''' <summary>
    ''' Each of the five buttons sets SelectedProgramType to its own number from 0 to 4 and gives
    ''' gbxDays the button's colour, so the group box shows which type is active.
    ''' </summary>
    Private Sub but0_Click(sender As Object, e As EventArgs) Handles but0.Click
        SelectedProgramType = 0
        gbxDays.BackColor = but0.BackColor
    End Sub
    Private Sub but1_Click(sender As Object, e As EventArgs) Handles but1.Click
        SelectedProgramType = 1
        gbxDays.BackColor = but1.BackColor
    End Sub
    Private Sub but2_Click(sender As Object, e As EventArgs) Handles but2.Click
        SelectedProgramType = 2
        gbxDays.BackColor = but2.BackColor
    End Sub

    Private Sub but3_Click(sender As Object, e As EventArgs) Handles but3.Click
        SelectedProgramType = 3
        gbxDays.BackColor = but3.BackColor
    End Sub

    Private Sub but4_Click(sender As Object, e As EventArgs) Handles but4.Click
        SelectedProgramType = 4
        gbxDays.BackColor = but4.BackColor
    End Sub

#End Region

    ''' <summary>
    ''' If no row is selected, the program key left by the last handler that set
    ''' SelectedQKFSProgramsGuid is reused.
    ''' </summary>
    Private Sub butAddTeacher_Click(sender As Object, e As EventArgs) Handles butAddTeacher.Click
        If dgvQKFSProgramsTeachers.SelectedRows.Count > 0 Then
            SelectedQKFSProgramsGuid = dgvQKFSProgramsTeachers.SelectedRows(0).Cells(1).Value.ToString
        End If
        Dim aCentreTeacherGuid = cboTeachers.SelectedValue
        ' The teacher's name and qualification fields come from the first CentreEmployees row for
        ' the chosen key.
        Dim dtCT As DataTable = gblDBConnector.GetDataTable(String.Format("Select  * From CentreEmployees Where CentreEmployeesGuid = '{0}'", aCentreTeacherGuid))


        ' A teacher is refused when the same program and employee pair is already in
        ' table_Teachers.
        Dim dr = ds_ProgramGroup.Tables("table_Teachers").Select(String.Format("QKFSProgramGuid = '{0}' and CentreEmployeesGuid  =  '{1}'", SelectedQKFSProgramsGuid, aCentreTeacherGuid)).FirstOrDefault
        If Not IsNothing(dr) Then
            MsgBox("Teacher Already Allocated", , "Opps - No Change")
            Exit Sub
        End If

        Dim drChild As DataRow = ds_ProgramGroup.Tables("table_Teachers").NewRow
        ' The key is given here, so that Remove Teacher can delete the row it shows.
        drChild("QKFSProgramTeachersGuid") = Guid.NewGuid.ToString
        drChild("CentreGuid") = clsCentreDetails.CentreGUID.ToString
        drChild("CentreEmployeesGuid") = cboTeachers.SelectedValue.ToString
        drChild("QKFSProgramGuid") = SelectedQKFSProgramsGuid
        drChild("teacherNameFirst") = dtCT(0)("Firstname")
        drChild("teacherNameLast") = dtCT(0)("Surname")
        ' teacherFullName is the first name, a space, then the surname.
        drChild("teacherFullName") = dtCT(0)("Firstname") & " " & dtCT(0)("Surname")
        drChild("teacherQualificationStatus") = dtCT(0)("QualificationStatus")
        drChild("teacherQualificationDescription") = dtCT(0)("QualificationDescription")


        ds_ProgramGroup.Tables("table_Teachers").Rows.Add(drChild)
        gblDBConnector.GetDataAdapter()
        Dim cn As IDbConnection = gblDBConnector.GetDBConnection()
        Dim da As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cn, "select * from QKFSProgramTeachers ", "table_Teachers")
        da.Update(ds_ProgramGroup, "table_Teachers")


    End Sub

    ''' <summary>
    ''' The allocation row is deleted in the database by its own key first, then removed from the
    ''' bound table.
    ''' </summary>
    Private Sub butRemoveTeacher_Click(sender As Object, e As EventArgs) Handles butRemoveTeacher.Click

        If dgvQKFSTeachersAllocated.SelectedRows.Count > 0 Then
            Dim aProgramTeachersGuid = dgvQKFSTeachersAllocated.SelectedRows(0).Cells("QKFSProgramTeachersGuid").Value
            Dim aSql As String = String.Format("Delete From QKFSProgramTeachers Where QKFSProgramTeachersGuid = '{0}' ", aProgramTeachersGuid)
            gblDBConnector.ExecuteNonQuery(aSql)
            CType(dgvQKFSTeachersAllocated.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If
        ' AcceptChanges right after the Delete drops the row from table_Teachers without a pending
        ' delete, so the Update that follows does not send a second delete for a row already gone;
        ' this runs even when nothing was selected.
        ds_ProgramGroup.Tables("table_Teachers").AcceptChanges()
        gblDBConnector.GetDataAdapter()
        Dim cnN As IDbConnection = gblDBConnector.GetDBConnection()
        Dim daPG As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cnN, "select * from QKFSProgramTeachers ", "table_Teachers")
        daPG.Update(ds_ProgramGroup, "table_Teachers")
        ds_ProgramGroup.Tables("table_Teachers").AcceptChanges()

    End Sub

    Private Sub butRemoveChildFromProgram_Click(sender As Object, e As EventArgs) Handles butRemoveChildFromProgram.Click

        If dgvQKFSEnrolmentsAllocation.SelectedRows.Count > 0 Then
            ' A child whose ForecastLodged cell passes BoolCheck cannot be removed, and nothing is
            ' deleted.
            If BoolCheck(dgvQKFSEnrolmentsAllocation.SelectedRows(0).Cells("ForecastLodged").Value) Then
                MsgBox("Unable to Remove Child from Forecast", , "Forecast Lodged")
                Exit Sub
            End If
            Dim aProgramEnrolmentsGuid = dgvQKFSEnrolmentsAllocation.SelectedRows(0).Cells("QKFSProgramEnrolmentsGuid").Value
            Dim aSql As String = String.Format("Delete From QKFSProgramEnrolments Where QKFSProgramEnrolmentsGuid = '{0}' ", aProgramEnrolmentsGuid)
            gblDBConnector.ExecuteNonQuery(aSql)
            CType(dgvQKFSEnrolmentsAllocation.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If
        ' As with teachers, the row already deleted by SQL is accepted out of table_Enrolments
        ' before the adapter runs.
        ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()
        gblDBConnector.GetDataAdapter()
        Dim cnN As IDbConnection = gblDBConnector.GetDBConnection()
        Dim daPG As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(cnN, "select * from QKFSProgramEnrolments ", "table_Enrolments")
        daPG.Update(ds_ProgramGroup, "table_Teachers")
        ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()

    End Sub

    ''' <summary>
    ''' Only repaints the allocation grid; it does not reload its data.
    ''' </summary>
    Private Sub dgvQKFSProgramsEnrolments_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

        dgvQKFSEnrolmentsAllocation.Refresh()
    End Sub


End Class
