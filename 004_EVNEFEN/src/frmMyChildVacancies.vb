' Manages one week of child-care vacancies: each weekday has a radio group whose checked button's
' tag is Y, N or empty, and an empty tag shows that day's grid. Each grid is bound to a DataSet
' cached in VacanciesDataSets, with a Vacancy parent table and a VacancyAgeGroups child table.
' Saving deletes and rewrites every MyChildVacancies row of the selected list. Loading resets the
' form, re-checks each day's radio button and refills the data sets. Uploading builds a seven-day
' request from the radio groups and grids and saves the list only when the submission succeeds.
' RefreshDayOfWeekVacancies keeps radio state, grid visibility and cached data sets in step, so
' every path that changes a radio button goes through it.
Imports System.ComponentModel
Imports System.Threading
Imports System.Timers
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.CareVacancy
Imports VALLANOR.CCS.Client.Exceptions
Imports Microsoft.Extensions.DependencyInjection

Public Class frmMyChildVacancies
    ''' <summary>
    ''' Resolved from the service provider in Load and used only by the upload handler.
    ''' </summary>
    Private _ccsClient As ICCSClient
    Private Const DEFAULT_LIST_NAME As String = "(Default)"
    ''' <summary>
    ''' Per-weekday cache of grid data sets, created lazily by LoadVacanciesGrid. Only Monday to
    ''' Friday keys are ever added, so a lookup for a weekend day always misses.
    ''' </summary>
    Private VacanciesDataSets As Dictionary(Of DayOfWeek, DataSet) = New Dictionary(Of DayOfWeek, DataSet)
    ''' <summary>
    ''' Captured from whichever thread runs the Load handler.
    ''' </summary>
    Private uiDispatcher As Windows.Threading.Dispatcher

    ''' <summary>
    ''' One flattened grid entry: a single session type, vacancy type and age group key. A parent
    ''' row with three age groups yields three items.
    ''' </summary>
    Public Class MyChildVacancyItem
        Public Property SessionType As String
        Public Property VacancyType As String
        Public Property AgeGroup As String
    End Class

    Private Sub frmMyChildVacancies_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        ' Assigning the text raises TextChanged, so the week start label and day labels are filled
        ' before the list names load.
        txtWeekNo.Text = clsYearWeekDates.GetYWFromDate(Date.Today.AddDays(7))
        uiDispatcher = Windows.Threading.Dispatcher.CurrentDispatcher
        ' This defers loading the list names until the form has finished loading.
        Me.RunOnLoaded(Sub() dispatcherTimer_Tick(Me, EventArgs.Empty))
    End Sub

    ''' <summary>
    ''' Adds one combo item per distinct saved list name. When the table is empty it adds the
    ''' default name instead, so the combo always has at least one item when the caller selects
    ''' index 0.
    ''' </summary>
    Private Sub LoadSavedList()
        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable("Select Distinct ListName From MyChildVacancies")

        With dt
            If .Rows.Count = 0 Then
                ' Add the default list.
                cboxSavedVacancyList.Items.Add(DEFAULT_LIST_NAME)
            Else
                For Each r As DataRow In .Rows
                    cboxSavedVacancyList.Items.Add($"{r.Item("ListName")}")
                Next
            End If
        End With
    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        Dim selectedWeek = GetSelectedWeek()

        ' Only a four-character value is treated as a complete week. For example, "12 34" becomes
        ' "1234" and is accepted, while a partly typed "12 3" is ignored.
        If selectedWeek.Length = 4 Then
            lblWeekStartDate.Text = clsYearWeekDates.GetStartEndDatesForYearWeek(selectedWeek, "dd/MM/yyyy", False)
            LoadAllDays()
        End If
    End Sub

    ''' <summary>
    ''' Only relabels the five weekday headers for the selected week; it does not touch the grids or
    ''' data sets.
    ''' </summary>
    Private Sub LoadAllDays()
        Dim mondayDate As Date = clsYearWeekDates.GetMondayDateFromYW(GetSelectedWeek())

        ' Offsets 0 to 4 cover Monday to Friday. The Select Case works on the computed DayOfWeek,
        ' so each label gets its own date.
        For i = 0 To 4
            Dim d As Date = mondayDate.AddDays(i)

            Select Case d.DayOfWeek
                Case DayOfWeek.Monday
                    lblMondayDate.Text = $"Monday - {d:dd/MM/yyyy}"
                Case DayOfWeek.Tuesday
                    lblTuesdayDate.Text = $"Tuesday - {d:dd/MM/yyyy}"
                Case DayOfWeek.Wednesday
                    lblWednesdayDate.Text = $"Wednesday - {d:dd/MM/yyyy}"
                Case DayOfWeek.Thursday
                    lblThursdayDate.Text = $"Thursday - {d:dd/MM/yyyy}"
                Case DayOfWeek.Friday
                    lblFridayDate.Text = $"Friday - {d:dd/MM/yyyy}"
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Returns the day's cached DataSet. On the first call for a day it also binds the grid's
    ''' drop-downs and builds and binds the data set. On later calls it only empties the existing
    ''' data set and makes the grid refetch, so old rows never carry over.
    ''' </summary>
    Private Function LoadVacanciesGrid(gridEx As Janus.Windows.GridEX.GridEX, dayOfWeek As DayOfWeek) As DataSet
        If VacanciesDataSets.ContainsKey(dayOfWeek) Then
            VacanciesDataSets(dayOfWeek).Clear()
            gridEx.Refetch()
        Else
            ' Set all the drop downs.
            Dim vacancyType As New Dictionary(Of String, String) From {{"CASUAL", "Casual"}, {"PRMNT", "Permanent"}}
            ' The drop-downs are bound only on first creation, because the grid keeps them between
            ' refreshes.
            gridEx.DropDowns("ddSessions").DataSource = CCSConstants.CareProvidedVacancy.SessionTypes.All.ToDataTable
            gridEx.DropDowns("ddAgeGroups").DataSource = CCSConstants.CareProvidedVacancy.AgeGroups.All.ToDataTable
            gridEx.DropDowns("ddVacancies").DataSource = vacancyType.ToDataTable

            Dim ds As New DataSet()

            Dim dtVacancy As New DataTable("Vacancy")
            dtVacancy.Columns.Add("SessionType", GetType(String))
            dtVacancy.Columns.Add("VacancyType", GetType(String))
            ' The composite key allows one parent row per session/vacancy pair. A second CASUAL
            ' row for the same session raises a constraint error instead of being stored twice.
            dtVacancy.PrimaryKey = {dtVacancy.Columns("SessionType"), dtVacancy.Columns("VacancyType")}

            Dim dtVacancyAgeGroups As New DataTable("VacancyAgeGroups")
            dtVacancyAgeGroups.Columns.Add("SessionType", GetType(String))
            dtVacancyAgeGroups.Columns.Add("VacancyType", GetType(String))
            dtVacancyAgeGroups.Columns.Add("AgeGroupKey", GetType(String))

            ds.Tables.Add(dtVacancy)
            ds.Tables.Add(dtVacancyAgeGroups)
            ' This relation overload also adds a foreign-key constraint, so an age group row can
            ' only be added after its matching Vacancy row exists. LoadVacanciesFromDatabase
            ' relies on this order.
            ds.Relations.Add("Vacancy_AgeGroups", {dtVacancy.Columns("SessionType"), dtVacancy.Columns("VacancyType")}, {dtVacancyAgeGroups.Columns("SessionType"), dtVacancyAgeGroups.Columns("VacancyType")})

            gridEx.SetDataBinding(ds, "Vacancy")
            VacanciesDataSets(dayOfWeek) = ds
        End If

        Return VacanciesDataSets(dayOfWeek)
    End Function

    ''' <summary>
    ''' Strips spaces from the week text box; every week-based lookup in the form goes through this
    ''' value.
    ''' </summary>
    Private Function GetSelectedWeek() As String
        Return txtWeekNo.Text.Replace(" ", "")
    End Function

    ''' <summary>
    ''' Builds the upload payload for the selected week from the radio groups and the cached data
    ''' sets.
    ''' </summary>
    Private Function CreateRequest() As Vacancies
        ' Commits any edit still pending in each grid into its bound data set before the data sets
        ' are read below.
        grdMondayVacancies.UpdateData()
        grdTuesdayVacancies.UpdateData()
        grdWednesdayVacancies.UpdateData()
        grdThursdayVacancies.UpdateData()
        grdFridayVacancies.UpdateData()

        Dim selectedWeek = GetSelectedWeek()
        Dim request As New Vacancies() With {
            .WeekStartDate = modDateRoutines.GetMondayDateFromYW(selectedWeek)
        }

        ' Now create the vacancies for the whole week.
        Dim firstDayOfWeek As Date = clsYearWeekDates.GetMondayDateFromYW(selectedWeek)
        request.Days = New List(Of VacancyDays)

        ' Offsets 0 to 6 give seven entries, Monday through Sunday. The weekend entries always
        ' come out as having no vacancies.
        For i As Integer = 0 To 6
            Dim currentDay As Date = firstDayOfWeek.AddDays(i)
            request.Days.Add(ParseVacancyDay(currentDay))
        Next

        Return request
    End Function

    ''' <summary>
    ''' Produces one request day. A Y or N flag sets only AreVacanciesAvailable (Y gives True, N
    ''' gives False). An empty flag leaves that flag unset and fills Sessions from the day's grid.
    ''' </summary>
    Private Function ParseVacancyDay(vacancyDate As Date) As VacancyDays
        Dim result As New VacancyDays() With {
            .Day = CCSConstants.ToWeekDay(vacancyDate.DayOfWeek).ToString
        }

        Dim vacanciesAvailable As String = ""

        Select Case vacancyDate.DayOfWeek
            Case DayOfWeek.Monday
                vacanciesAvailable = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxMondayAvailability, "N")
            Case DayOfWeek.Tuesday
                vacanciesAvailable = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxTuesdayAvailability, "N")
            Case DayOfWeek.Wednesday
                vacanciesAvailable = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxWednesdayAvailability, "N")
            Case DayOfWeek.Thursday
                vacanciesAvailable = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxThursdayAvailability, "N")
            Case DayOfWeek.Friday
                vacanciesAvailable = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxFridayAvailability, "N")
            Case DayOfWeek.Saturday
                vacanciesAvailable = "N"
            Case DayOfWeek.Sunday
                vacanciesAvailable = "N"
        End Select

        ' Saturday and Sunday are forced to "N" above, so only weekdays can reach the grid branch.
        If String.IsNullOrEmpty(vacanciesAvailable) Then
            ' Vacancies for the days of the week.
            result.Sessions = ParseGridToSessions(vacancyDate.DayOfWeek)
        Else
            ' Means vacancies are available but have no details, yet.
            result.AreVacanciesAvailable = ("Y".Equals(vacanciesAvailable))
        End If

        Return result
    End Function

    ''' <summary>
    ''' Returns Nothing when the day's grid was never opened. Otherwise it returns the full session
    ''' template, with a flag set to True wherever the grid holds the matching session, vacancy type
    ''' and age group.
    ''' </summary>
    Private Function ParseGridToSessions(dayOfWeek As DayOfWeek) As IList(Of VacancyDaySession)
        If Not VacanciesDataSets.ContainsKey(dayOfWeek) Then
            Return Nothing
        End If

        Dim ds = VacanciesDataSets(dayOfWeek)
        ' Expects the flattened table to carry SessionType, VacancyType and AgeGroupKey columns,
        ' one row per age group.
        Dim vacancies = ParseDataSetToVacancyItem(ds)
        Dim result As IList(Of VacancyDaySession) = GetSessionTemplate()

        ' Now create the structure for the service.
        For Each session In result
            For Each ssVacancy In session.SessionVacancies
                ' Every template cell is set explicitly. A combination missing from the grid stays
                ' False, so the request always lists every session, vacancy type and age group.
                For Each ssAgeGroup In ssVacancy.SessionAgeGroups
                    ' ReSharper disable once AccessToModifiedClosure
                    ssAgeGroup.AreVacanciesAvailable = vacancies.Any(
                        Function(t)
                            Return (t.SessionType = session.SessionType) AndAlso (t.VacancyType = ssVacancy.VacancyType) AndAlso (t.AgeGroup = ssAgeGroup.AgeGroup)
                        End Function)
                Next
            Next
        Next

        Return result.ToArray
    End Function

    ''' <summary>
    ''' Turns the parent/child data set into one item per age group through
    ''' DataTableUtils.FlattenDataSet. Values are read through string interpolation, so DBNull cells
    ''' become empty strings.
    ''' </summary>
    Private Function ParseDataSetToVacancyItem(ds As DataSet) As List(Of MyChildVacancyItem)
        Dim dt As DataTable = DataTableUtils.FlattenDataSet(ds)
        Dim result As New List(Of MyChildVacancyItem)

        For Each r As DataRow In dt.Rows
            Dim sessionType As String = $"{r.Item("SessionType")}"
            Dim vacancyType As String = $"{r.Item("VacancyType")}"
            Dim ageGroup As String = $"{r.Item("AgeGroupKey")}"

            result.Add(New MyChildVacancyItem With {.SessionType = sessionType,
                                                    .VacancyType = vacancyType,
                                                    .AgeGroup = ageGroup})
        Next

        Return result
    End Function

    ''' <summary>
    ''' Each handler forwards a click on any of its day's three radio buttons to
    ''' RefreshDayOfWeekVacancies, which reads the newly checked tag.
    ''' </summary>
    Private Sub RadioMondayButtons_Click(sender As Object, e As EventArgs) Handles rbMondayYes.Click, rbMondayNo.Click, rbMondayCustom.Click
        RefreshDayOfWeekVacancies(DayOfWeek.Monday)
    End Sub

    Private Sub RadioTuesdayButtons_Click(sender As Object, e As EventArgs) Handles rbTuesdayYes.Click, rbTuesdayNo.Click, rbTuesdayCustom.Click
        RefreshDayOfWeekVacancies(DayOfWeek.Tuesday)
    End Sub

    Private Sub RadioWednesdayButtons_Click(sender As Object, e As EventArgs) Handles rbWednesdayYes.Click, rbWednesdayNo.Click, rbWednesdayCustom.Click
        RefreshDayOfWeekVacancies(DayOfWeek.Wednesday)
    End Sub

    Private Sub RadioThursdayButtons_Click(sender As Object, e As EventArgs) Handles rbThursdayYes.Click, rbThursdayNo.Click, rbThursdayCustom.Click
        RefreshDayOfWeekVacancies(DayOfWeek.Thursday)
    End Sub

    Private Sub RadioFridayButtons_Click(sender As Object, e As EventArgs) Handles rbFridayYes.Click, rbFridayNo.Click, rbFridayCustom.Click
        RefreshDayOfWeekVacancies(DayOfWeek.Friday)
    End Sub

    ''' <summary>
    ''' Builds one VacancyDaySession per known session type, each with a CASUAL and a PRMNT entry
    ''' that cover every age group, all flags False. With 3 session types and 4 age groups it holds
    ''' 3 × 2 × 4 = 24 flags.
    ''' </summary>
    Private Function GetSessionTemplate() As IList(Of VacancyDaySession)
        Dim result As New List(Of VacancyDaySession)

        For Each sessionItem In CCSConstants.CareProvidedVacancy.SessionTypes.All
            Dim vs As New VacancyDaySession() With {.SessionType = sessionItem.Key}
            ' Select is deferred, so each ToList below runs it again and creates new
            ' SessionAgeGroup objects. This keeps casual and permanent flags from sharing
            ' instances.
            Dim sessionAgeGroupItems = CCSConstants.CareProvidedVacancy.AgeGroups.All.Select(Function(kv) New SessionAgeGroup() With {.AreVacanciesAvailable = False, .AgeGroup = kv.Key})
            Dim casualVacanciesSS As New SessionVacancy() With {.VacancyType = "CASUAL", .SessionAgeGroups = sessionAgeGroupItems.ToList}
            Dim prmntVacanciesSS As New SessionVacancy() With {.VacancyType = "PRMNT", .SessionAgeGroups = sessionAgeGroupItems.ToList}
            vs.SessionVacancies = New List(Of SessionVacancy) From {casualVacanciesSS, prmntVacanciesSS}
            result.Add(vs)
        Next

        Return result
    End Function

    ''' <summary>
    ''' Replaces the whole named list: first the delete, then a fresh adapter fill that supplies the
    ''' table schema, then new rows for all seven days. The adapter writes them back through the
    ''' commands built by MySqlCommandBuilder.
    ''' </summary>
    Private Sub SaveVacanciesToDatabase(listName As String)
        ' First delete the whole list before insert/update the entire list again.
        Vars.gblDBConnector.ExecuteNonQuery($"Delete From MyChildVacancies Where ListName = '{listName.EscapeToSql}'")

        Using conn As New MySql.Data.MySqlClient.MySqlConnection(modPublicVars.gblConnectionString),
                adp As New MySql.Data.MySqlClient.MySqlDataAdapter($"Select * From MyChildVacancies Where ListName = '{listName.EscapeToSql}'", conn)
            Dim mysqldcb As New MySql.Data.MySqlClient.MySqlCommandBuilder(adp) With {
                .ConflictOption = ConflictOption.OverwriteChanges
            }

            Dim ds As New DataSet()
            ' The fill runs after the delete, so it normally returns no rows and serves as an
            ' empty, correctly shaped table for the inserts.
            adp.Fill(ds, "MyChildVacancies")

            ' Now add/update all the rows.
            Dim dayCurrent As Date = clsYearWeekDates.GetMondayDateFromYW(GetSelectedWeek())

            ' DayOfWeek is stored as its integer value (Sunday = 0, Monday = 1 ... Saturday = 6).
            ' LoadVacanciesFromDatabase converts it back with CType.
            For i As Integer = 0 To 6
                Dim currentDate As Date = dayCurrent.AddDays(i)
                Dim currentDayOfWeek As DayOfWeek = currentDate.DayOfWeek

                ' Now get the data.
                Dim vacancyData As DataSet = Nothing
                Dim vacancyItems As List(Of MyChildVacancyItem) = Nothing

                ' Grid data is used only when the day's data set exists and its flag is empty.
                ' ContainsKey is checked first, so AndAlso never asks for a weekend control, which
                ' would be Nothing.
                If VacanciesDataSets.ContainsKey(currentDayOfWeek) AndAlso
                   String.IsNullOrEmpty(FormUtils.GetCheckedRadioButtonTagValue(Of String)(GetDayOfWeekAvailabilityControl(currentDayOfWeek), "N")) Then
                    vacancyData = VacanciesDataSets(currentDayOfWeek)
                    vacancyItems = ParseDataSetToVacancyItem(vacancyData)
                End If

                ' A grid day that has zero entries gives an empty list, not Nothing, so no row at
                ' all is written for that day. On reload that day is left at the reset value N.
                If vacancyItems Is Nothing Then
                    ' Add the current day with its default vacancy value.
                    Dim dayVacancy As String = ""

                    Select Case currentDayOfWeek
                        Case DayOfWeek.Monday
                            dayVacancy = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxMondayAvailability, "N")
                        Case DayOfWeek.Tuesday
                            dayVacancy = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxTuesdayAvailability, "N")
                        Case DayOfWeek.Wednesday
                            dayVacancy = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxWednesdayAvailability, "N")
                        Case DayOfWeek.Thursday
                            dayVacancy = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxThursdayAvailability, "N")
                        Case DayOfWeek.Friday
                            dayVacancy = FormUtils.GetCheckedRadioButtonTagValue(Of String)(gboxFridayAvailability, "N")
                        Case Else
                            dayVacancy = "N"
                    End Select

                    ' Now save the current day.
                    Dim newRowOneDay As DataRow = ds.Tables(0).NewRow
                    newRowOneDay.Item("DayOfWeek") = CInt(currentDayOfWeek)
                    newRowOneDay.Item("VacancyAvailable") = dayVacancy
                    newRowOneDay.Item("SessionType") = DBNull.Value
                    newRowOneDay.Item("VacancyType") = DBNull.Value
                    newRowOneDay.Item("AgeGroups") = DBNull.Value
                    newRowOneDay.Item("ListName") = listName
                    ds.Tables(0).Rows.Add(newRowOneDay)
                Else
                    ' Save for all details saved.
                    For Each item In vacancyItems
                        ' Grid days are written as one row per age group, each with an empty
                        ' VacancyAvailable. This is how the loader recognises a detail day.
                        Dim newRowOneDay As DataRow = ds.Tables(0).NewRow
                        newRowOneDay.Item("DayOfWeek") = CInt(currentDayOfWeek)
                        newRowOneDay.Item("VacancyAvailable") = ""
                        newRowOneDay.Item("SessionType") = item.SessionType
                        newRowOneDay.Item("VacancyType") = item.VacancyType
                        newRowOneDay.Item("AgeGroups") = item.AgeGroup
                        newRowOneDay.Item("ListName") = listName
                        ds.Tables(0).Rows.Add(newRowOneDay)
                    Next
                End If
            Next

            adp.Update(ds, "MyChildVacancies")
        End Using

        ' Update the MyChildDetails table so we can track the date of when was modified and so.
        Dim dtDetails As DataTable = Vars.gblDBConnector.GetDataTable("Select * From MyChildDetails")
        Dim rowDetails As DataRow

        If dtDetails.Rows.Count = 0 Then
            rowDetails = dtDetails.NewRow
            dtDetails.Rows.Add(rowDetails)
        Else
            rowDetails = dtDetails.Rows(0)
        End If

        ' Save.
        DatabaseUtils.UpdateTableData(dtDetails, "MyChildDetails", Nothing)
    End Sub

    ''' <summary>
    ''' Restores a saved list into the form. The reset must come first, so that every grid is hidden
    ''' and its data set emptied before the stored state is applied.
    ''' </summary>
    Private Sub LoadVacanciesFromDatabase(listName As String)
        ' Clear everything first.
        ResetForm()

        Dim dtList As EnumerableRowCollection(Of DataRow) = Vars.gblDBConnector.GetDataTable($"Select * From MyChildVacancies Where ListName = '{listName.EscapeToSql}'").
            AsEnumerable

        ' Find out all availabilities first.
        For Each gr In dtList.GroupBy(Function(row) CInt(row.Item("DayOfWeek")))
            Dim currentDayOfTheWeek As DayOfWeek = CType(gr.Key, DayOfWeek)
            ' All rows of a detail day carry an empty VacancyAvailable, so the first row's value
            ' is taken as the flag for the whole day.
            Dim vacancyFlag = gr.Select(Function(row) $"{row.Item("VacancyAvailable")}").FirstOrDefault()

            ' For an empty flag this builds or clears the day's data set and shows the grid, so
            ' the data set exists before the rows below are added to it.
            SetRadioButtonFlagAndTriggerEvent(currentDayOfTheWeek, vacancyFlag)

            ' Weekend day numbers never have a cached data set, so any stored weekend rows only go
            ' through the radio step, which ignores them.
            If VacanciesDataSets.ContainsKey(currentDayOfTheWeek) AndAlso String.IsNullOrEmpty(vacancyFlag) Then
                ' Get the connected datasource.
                Dim ds As DataSet = VacanciesDataSets(currentDayOfTheWeek)
                Dim dtVacancy As DataTable = ds.Tables("Vacancy")
                Dim dtVacancyAgeGroups As DataTable = ds.Tables("VacancyAgeGroups")

                ' And finally any current vacancy details.
                For Each gSessionVacancy In gr.GroupBy(Function(row) $"{row.Item("SessionType")}@{row.Item("VacancyType")}")
                    ' We got the details, just add both rows.
                    Dim sessionType As String = gSessionVacancy.Key.Split("@"c)(0)
                    Dim vacancyType As String = gSessionVacancy.Key.Split("@"c)(1)

                    ' Add the vacancy.
                    Dim newVacancyRow As DataRow = dtVacancy.NewRow()
                    newVacancyRow.Item("SessionType") = sessionType
                    newVacancyRow.Item("VacancyType") = vacancyType
                    dtVacancy.Rows.Add(newVacancyRow)

                    For Each vacancyDetailRow In gSessionVacancy
                        ' Add the vacancy details.
                        Dim ageGroupRow As DataRow = dtVacancyAgeGroups.NewRow()
                        ageGroupRow.Item("SessionType") = sessionType
                        ageGroupRow.Item("VacancyType") = vacancyType
                        ageGroupRow.Item("AgeGroupKey") = $"{vacancyDetailRow.Item("AgeGroups")}"
                        dtVacancyAgeGroups.Rows.Add(ageGroupRow)
                    Next
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Setting Checked in code does not raise the Click event, so the day's click handler is called
    ''' directly to rebuild or hide the grid. Weekend days fall through and do nothing.
    ''' </summary>
    Private Sub SetRadioButtonFlagAndTriggerEvent(dayOfWeek As DayOfWeek, tagFlag As String)
        Select Case dayOfWeek
            Case DayOfWeek.Monday
                Dim radioBtn As RadioButton = FormUtils.GetRadioButtonByTagValue(gboxMondayAvailability, tagFlag)
                radioBtn.Checked = True
                RadioMondayButtons_Click(radioBtn, EventArgs.Empty)
            Case DayOfWeek.Tuesday
                Dim radioBtn As RadioButton = FormUtils.GetRadioButtonByTagValue(gboxTuesdayAvailability, tagFlag)
                radioBtn.Checked = True
                RadioTuesdayButtons_Click(radioBtn, EventArgs.Empty)
            Case DayOfWeek.Wednesday
                Dim radioBtn As RadioButton = FormUtils.GetRadioButtonByTagValue(gboxWednesdayAvailability, tagFlag)
                radioBtn.Checked = True
                RadioWednesdayButtons_Click(radioBtn, EventArgs.Empty)
            Case DayOfWeek.Thursday
                Dim radioBtn As RadioButton = FormUtils.GetRadioButtonByTagValue(gboxThursdayAvailability, tagFlag)
                radioBtn.Checked = True
                RadioThursdayButtons_Click(radioBtn, EventArgs.Empty)
            Case DayOfWeek.Friday
                Dim radioBtn As RadioButton = FormUtils.GetRadioButtonByTagValue(gboxFridayAvailability, tagFlag)
                radioBtn.Checked = True
                RadioFridayButtons_Click(radioBtn, EventArgs.Empty)
        End Select
    End Sub

    Private Sub txtNewVacancyList_TextChanged(sender As Object, e As EventArgs) Handles txtNewVacancyList.TextChanged
        ' Only a name that is non-blank after trimming enables the add button.
        btnNewVacancyList.Enabled = (txtNewVacancyList.Text.Trim.Length > 0)
    End Sub

    ''' <summary>
    ''' Writes the current form state under the selected list name and confirms with a message box.
    ''' </summary>
    Private Sub btnSaveVacancy_Click(sender As Object, e As EventArgs) Handles btnSaveVacancy.Click
        SaveVacanciesToDatabase($"{cboxSavedVacancyList.SelectedItem}")
        MessageBox.Show("Vacancies Saved.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnNewVacancyList_Click(sender As Object, e As EventArgs) Handles btnNewVacancyList.Click
        ' Add new list.
        Dim newItemIndex As Integer = cboxSavedVacancyList.Items.Add(txtNewVacancyList.Text)
        cboxSavedVacancyList.SelectedIndex = newItemIndex
        ' Clearing the text also disables the add button through txtNewVacancyList_TextChanged.
        txtNewVacancyList.Text = ""
    End Sub

    ' This function should reset the texboxes, radiobuttons, grids. Basically reset the control at this point.
    Private Sub ResetForm()
        ' Checks the button tagged N in every weekday group. The refresh calls below then hide
        ' each grid and empty its cached data set.
        FormUtils.CheckRadioButtonByTagValue(gboxMondayAvailability, "N")
        FormUtils.CheckRadioButtonByTagValue(gboxTuesdayAvailability, "N")
        FormUtils.CheckRadioButtonByTagValue(gboxWednesdayAvailability, "N")
        FormUtils.CheckRadioButtonByTagValue(gboxThursdayAvailability, "N")
        FormUtils.CheckRadioButtonByTagValue(gboxFridayAvailability, "N")

        RefreshDayOfWeekVacancies(DayOfWeek.Monday)
        RefreshDayOfWeekVacancies(DayOfWeek.Tuesday)
        RefreshDayOfWeekVacancies(DayOfWeek.Wednesday)
        RefreshDayOfWeekVacancies(DayOfWeek.Thursday)
        RefreshDayOfWeekVacancies(DayOfWeek.Friday)
    End Sub

    Private Sub cboxSavedVacancyList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboxSavedVacancyList.SelectedIndexChanged
        ' Skips the load when nothing is selected, for example while SelectedIndex is -1.
        If Not String.IsNullOrEmpty($"{cboxSavedVacancyList.SelectedItem}") Then
            LoadVacanciesFromDatabase($"{cboxSavedVacancyList.SelectedItem}")
        End If
    End Sub

    ''' <summary>
    ''' Syncs one day's grid with its checked tag. An empty tag while the grid is hidden builds or
    ''' resets the data set and shows the grid. A Y or N tag hides the grid and empties its data
    ''' set. An empty tag while the grid is already visible leaves the data untouched.
    ''' </summary>
    Private Sub RefreshDayOfWeekVacancies(dayOfWeek As DayOfWeek)
        Dim dayOfWeekAvailabilityFlag = FormUtils.GetCheckedRadioButtonTagValue(Of String)(GetDayOfWeekAvailabilityControl(dayOfWeek), "N")
        Dim gridEx As Janus.Windows.GridEX.GridEX = GetDayOfWeekVacanciesGrid(dayOfWeek)

        If String.IsNullOrEmpty(dayOfWeekAvailabilityFlag) AndAlso (Not gridEx.Visible) Then
            ' Means the vacancies flag.
            LoadVacanciesGrid(gridEx, dayOfWeek)
            gridEx.Visible = True
        Else
            If dayOfWeekAvailabilityFlag.StringIn({"Y", "N"}) Then
                gridEx.Visible = False

                If VacanciesDataSets.ContainsKey(dayOfWeek) Then
                    VacanciesDataSets(dayOfWeek).Clear()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a weekday to its radio group. Any other day returns Nothing, so callers must handle
    ''' weekends themselves.
    ''' </summary>
    Private Function GetDayOfWeekAvailabilityControl(dayOfWeek As DayOfWeek) As GroupBox
        Select Case dayOfWeek
            Case DayOfWeek.Monday
                Return gboxMondayAvailability
            Case DayOfWeek.Tuesday
                Return gboxTuesdayAvailability
            Case DayOfWeek.Wednesday
                Return gboxWednesdayAvailability
            Case DayOfWeek.Thursday
                Return gboxThursdayAvailability
            Case DayOfWeek.Friday
                Return gboxFridayAvailability
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Maps a weekday to its vacancies grid. As with the radio groups, any other day returns
    ''' Nothing.
    ''' </summary>
    Private Function GetDayOfWeekVacanciesGrid(dayOfWeek As DayOfWeek) As Janus.Windows.GridEX.GridEX
        Select Case dayOfWeek
            Case DayOfWeek.Monday
                Return grdMondayVacancies
            Case DayOfWeek.Tuesday
                Return grdTuesdayVacancies
            Case DayOfWeek.Wednesday
                Return grdWednesdayVacancies
            Case DayOfWeek.Thursday
                Return grdThursdayVacancies
            Case DayOfWeek.Friday
                Return grdFridayVacancies
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Runs on the UI thread through Invoke. Selecting index 0 raises SelectedIndexChanged, which
    ''' loads the first list into the form. LoadSavedList guarantees that this item exists.
    ''' </summary>
    Private Sub dispatcherTimer_Tick(sender As Object, e As EventArgs)
        Me.Invoke(New MethodInvoker(
            Sub()
                LoadSavedList()
                cboxSavedVacancyList.SelectedIndex = 0
            End Sub))
    End Sub

    ''' <summary>
    ''' Disables the form's main panels and shows the wait cursor while an upload runs. Invoke makes
    ''' it safe to call from any thread.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                pnBottom.Enabled = False
                pnTop.Enabled = False
                FlowLayoutPanel1.Enabled = False
                UseWaitCursor = True
            End Sub))
    End Sub

    ''' <summary>
    ''' Reverses BeginLongTask. The upload calls it from Finally, so the form is re-enabled even
    ''' after a failure.
    ''' </summary>
    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                pnBottom.Enabled = True
                pnTop.Enabled = True
                FlowLayoutPanel1.Enabled = True
                UseWaitCursor = False
            End Sub))
    End Sub

    ''' <summary>
    ''' Shared validator for every weekday grid. It runs before a row is added or updated, and
    ''' cancelling the event keeps an invalid row from being committed.
    ''' </summary>
    Private Sub grdMondayVacancies_AddingRecord(sender As Object, e As CancelEventArgs) Handles grdMondayVacancies.AddingRecord, grdMondayVacancies.UpdatingRecord,
                                                                                               grdTuesdayVacancies.AddingRecord, grdTuesdayVacancies.UpdatingRecord,
                                                                                               grdWednesdayVacancies.AddingRecord, grdWednesdayVacancies.UpdatingRecord,
                                                                                               grdThursdayVacancies.AddingRecord, grdThursdayVacancies.UpdatingRecord,
                                                                                               grdFridayVacancies.AddingRecord, grdFridayVacancies.UpdatingRecord
        Dim g As Janus.Windows.GridEX.GridEX = DirectCast(sender, Janus.Windows.GridEX.GridEX)
        Dim row As Janus.Windows.GridEX.GridEXRow = g.GetRow
        Dim errors As New List(Of String)
        Dim sessionTypeString = row.Cells("SessionType").Text
        Dim sessionTypeKey = $"{row.Cells("SessionType").Value}"
        Dim vacancyTypeString = row.Cells("VacancyType").Text
        Dim vacancyTypeKey = $"{row.Cells("VacancyType").Value}"

        If String.IsNullOrEmpty(sessionTypeString) Then errors.Add(" - Select the Session Type.")
        If String.IsNullOrEmpty(vacancyTypeString) Then errors.Add(" - Select the Vacancy Type.")
        If String.IsNullOrEmpty(row.Cells("AgeGroup").Text) Then errors.Add(" - Select at least one age group.")

        ' The current row is excluded by RowIndex, so saving an existing row does not count as a
        ' clash with itself. Keys are compared by Value, while the message uses the display Text.
        If g.GetDataRows.Where(Function(row1) row1.RowIndex <> row.RowIndex).Any(Function(row1) ($"{row1.Cells("SessionType").Value}" = sessionTypeKey) AndAlso ($"{row1.Cells("VacancyType").Value}" = vacancyTypeKey)) Then
            ' There is already a row for the session/vacancy type.
            errors.Add($"The Session {sessionTypeString} and Vacancy {vacancyTypeString} are already in the list.")
        End If

        If errors.Count > 0 Then
            e.Cancel = True
            Me.ShowErrorMessage(String.Join(Environment.NewLine, errors), g.RootTable.Caption)
        End If
    End Sub

    ''' <summary>
    ''' In training mode it only shows a message and returns without submitting. Otherwise it builds
    ''' the request, submits it, shows the service's result, and saves the list locally only when
    ''' the submission succeeds.
    ''' </summary>
    Private Async Sub btnUploadVacancies_Click(sender As Object, e As EventArgs) Handles btnUploadVacancies.Click
        If My.Settings.KM_KioskTrainingModeActivated Then
            MessageBox.Show("Uploads Vacancies to the Government for the selected week.")
            Exit Sub
        End If

        Try
            BeginLongTask()
            ' Build the request from the data shown in the grid.
            Dim request As New MyChildData() With {
                .Vacancies = CreateRequest(),
                .ServiceId = clsCentreDetails.CCSServiceID
            }

            ' CancellationToken.None means the submission cannot be cancelled from this form. The
            ' UI stays disabled until it completes or throws.
            Dim result = Await _ccsClient.CareVacancy.SubmitAsync(request, CancellationToken.None)
            result.ShowMessage()
            If result.Success Then SaveVacanciesToDatabase($"{cboxSavedVacancyList.SelectedItem}")
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub
End Class
