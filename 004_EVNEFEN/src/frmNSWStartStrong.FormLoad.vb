' Loads the Start Strong form: it reads the yearly settings rows and the visible children into two
' datasets, binds them to four grids through two binding sources, and fills the week fields. Load
' must run first, because its table names and bindings are what RefreshAge and btnSave_Click rely
' on. Changing the week box updates SelectedWeek, the week label and TransDate. Changing the as-at
' date recalculates ages. Saving writes grid edits back to the Children table.
Imports MySql.Data.MySqlClient

Partial Public Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form


    Private Sub frmNSWStateFunding_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both CSV buttons are shown only when IsIxririoPassword is set or the centre matches this
        ' one fixed GUID.
        butRefreshCSV_NonSS.Visible = IsIxririoPassword Or CentreGUID = "86fa37cf-f00a-4107-a31d-aa6799cee21c"
        butCreateCSV_NonSS.Visible = IsIxririoPassword Or CentreGUID = "86fa37cf-f00a-4107-a31d-aa6799cee21c"


        ' Assigning the text fires txtWeekNo_TextChanged, which sets SelectedWeek, the week label
        ' and TransDate before the rest of Load runs and before SetMaximumAmounts is called.
        txtWeekNo.Text = CentreYearWeek


        lblProgressForSSHoursUpdate.Text = ""


        ' If the week is invalid, Load stops here, so no tables are loaded and no grids are bound.
        If ValidateYearWeek(txtWeekNo.Text) = False Then
            MsgBox("Not a Valid Week Number", , "Year Week Number")
            Exit Sub
        End If


        Dim NewTable As New DataTable
        NewTable.TableName = "table_Children"


        Dim NewSettingsTable As New DataTable
        NewSettingsTable.TableName = "table_Settings"

        Using Conn As New MySqlConnection(gblDBConnector.GetConnectionString)

            Using da As New MySqlDataAdapter("Select *  From NSWStartStrongSettings ", Conn)

                Using cb As New MySqlCommandBuilder(da)

                    da.Fill(NewSettingsTable)
                    ds_Settings.Tables.Add(NewSettingsTable)

                    ' Seeding happens only when there are fewer than 10 rows. For example, with
                    ' rows for 2024 to 2026 already present, seven rows for 2027 to 2033 are
                    ' added, each with only Year set.
                    If NewSettingsTable.Rows.Count < 10 Then

                        For i As Integer = 2024 To 2033

                            ' Year is compared as a string, so the filter reads Year = '2024'.
                            If Not NewSettingsTable.Select(String.Format("Year = '{0}'", CStr(i))).Length > 0 Then
                                Dim NewRowItem As DataRow = NewSettingsTable.NewRow
                                NewRowItem.Item("Year") = CStr(i)
                                NewSettingsTable.Rows.Add(NewRowItem)
                            End If
                        Next


                        ' The command builder, still alive inside its Using block, generates the
                        ' INSERTs for the added rows. AcceptChanges then marks those rows
                        ' unchanged.
                        da.Update(ds_Settings, "table_Settings")
                        ds_Settings.AcceptChanges()

                    End If


                End Using
            End Using


        End Using

        SetMaximumAmounts()

        ' The tables are cleared so that the settings can be reread from the database, including
        ' any values the database filled in for the new rows.
        ds_Settings.Tables.Clear()

        NewSettingsTable = New DataTable
        NewSettingsTable.TableName = "table_Settings"

        Using Conn As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using da As New MySqlDataAdapter("Select *, Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName  from Children Where Visible = 1 Order By DOB, Surname, Firstname ", Conn)

                da.Fill(NewTable)

                ' Age has no declared type, so it is a string column. It is filled only by
                ' RefreshAge and is not read from the database.
                NewTable.Columns.Add("Age")
                ds_Children.Tables.Add(NewTable)

            End Using

            Using da As New MySqlDataAdapter("Select *  From NSWStartStrongSettings ", Conn)

                ' Removing the old table first keeps Tables.Add from failing on a duplicate table
                ' name.
                If ds_Settings.Tables.Contains("table_Settings") Then
                    ds_Settings.Tables.Remove("table_Settings")
                End If

                da.Fill(NewSettingsTable)
                ds_Settings.Tables.Add(NewSettingsTable)
            End Using
        End Using

        BindingSourceChildren.DataSource = ds_Children
        BindingSourceChildren.DataMember = "table_Children"


        '--------------------------------------------

        dgvChildren4YearOlds.AutoGenerateColumns = False
        ' Setting DataSource to Nothing first forces a full rebind. Both child grids share one
        ' binding source, so they show the same rows and current position.
        dgvChildren4YearOlds.DataSource = Nothing
        dgvChildren4YearOlds.DataSource = BindingSourceChildren


        dgvChildren3YearOlds.AutoGenerateColumns = False
        dgvChildren3YearOlds.DataSource = Nothing
        dgvChildren3YearOlds.DataSource = BindingSourceChildren

        '--------------------------------------------


        BindingSourceSettings.DataSource = ds_Settings
        BindingSourceSettings.DataMember = "table_Settings"


        '--------------------------------------------

        dgvSettings.AutoGenerateColumns = False
        dgvSettings.DataSource = Nothing
        dgvSettings.DataSource = BindingSourceSettings

        dgvSettings3YearOlds.AutoGenerateColumns = False
        dgvSettings3YearOlds.DataSource = Nothing
        dgvSettings3YearOlds.DataSource = BindingSourceSettings
        '--------------------------------------------


        RefreshAge()

        dgvChildren4YearOlds.Refresh()


        ' Start and end both default to the week before CentreYearWeek. The end label is that
        ' week's Monday plus 6 days.
        txtStartYW.Text = GetPreviousYW(CentreYearWeek)
        txtEndYW.Text = txtStartYW.Text

        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(txtStartYW.Text))


        ' This from/to range is fixed and does not depend on CentreYearWeek.
        txtFromWeekNo.Text = "2401"
        txtToWeekNo.Text = "2452"

        txtSeviceSEID.Text = NSWSEID

        lblFromDate.Text = GetMondayDateFromYW(txtFromWeekNo.Text)
        lblToDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(txtToWeekNo.Text))


    End Sub

    Private Sub RefreshAge()

        For Each Row In dgvChildren4YearOlds.Rows

            If Not IsDBNull(Row.cells("DOB").value) Then

                Dim DOB As Date = DateCheck(Row.cells("DOB").value)
                ' t is today minus the as-at date, in days. If the as-at date is 30 days ahead, t
                ' is -30 and DOB is moved back 30 days before GetAge is called.
                Dim t As Double = Date.Today().Subtract(dtpAsAt.Value).TotalDays()
                Dim ThisDate As Date = DateAdd(DateInterval.Day, t, DOB)

                ' Writing the cell stores the age in the bound row, which the other child grid
                ' shares.
                Row.cells("Age").value = GetAge(ThisDate, "YM", #1/1/1980#)


            Else

                ' A message box is shown for each child without a DOB, every time ages are
                ' refreshed.
                MsgBox(Row.cells("ChildsFullName").value, ,
                            "No DOB")


            End If

        Next

    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged

        SelectedWeek = ""
        Dim WeekStartDate As Date
        ' Text of three characters or fewer is not checked, so a partly typed week leaves
        ' SelectedWeek empty without any message.
        If txtWeekNo.Text.Length > 3 Then

            If ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
            Else

                WeekStartDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))

                lblWeekEndingDate.Text = WeekStartDate & " - " & DateAdd(DateInterval.Day, 6, WeekStartDate)

                SelectedWeek = txtWeekNo.Text

                lblMaxAllocation.Text = "Maximum Start Strong " & Format(WeeklyMaximum, "C2")

            End If

        End If

        ' If no valid week was entered, WeekStartDate keeps Date's default value, and TransDate
        ' becomes six days after it.
        TransDate = DateAdd(DateInterval.Day, 6, WeekStartDate)


    End Sub


    Private Sub dtpAsAt_TextChanged(sender As Object, e As EventArgs) Handles dtpAsAt.TextChanged

        ' Ages are recalculated each time the as-at date text changes.
        RefreshAge()

    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim DBAdp As MySqlDataAdapter = gblDBConnector.GetDataAdapter
        Dim DBConn As IDbConnection = gblDBConnector.GetDBConnection

        ' The adapter is built over the whole Children table, so Update sends every added, edited
        ' or deleted row in table_Children.
        DBAdp = gblDBConnector.BuildDataAdapter(DBConn, "select * from Children ", "table_Children")
        DBAdp.Update(ds_Children, "table_Children")

        butRefresh.Visible = True

    End Sub


End Class
