' Reports emergency-check bookings for the current centre. The Refresh button fills a summary grid
' with counts per day and emergency type over the chosen date range. Clicking a summary row loads
' a detail grid of that day's bookings, with class and child names looked up. That detail table is
' also stored in the form-level DataSet, which Print passes to the report, so Print only appears
' once a detail load has run. A separate button reads up to 20 distinct e-mail addresses from a
' MySQL database and shows them in a message box.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Threading
Imports MySqlX.XDevAPI
Imports MySql.Data.MySqlClient


Public Class frmEmergencyList
    Private EmergencyListClient As New AdminApiClient
    Private authToken As String
    Private uiDispatcher As Dispatcher
    ''' <summary>
    ''' Holds at most one table, named "EmergencyList", which is replaced on every detail load and
    ''' used as the report's data source.
    ''' </summary>
    Private ds As New DataSet

    Private Sub frmEmergencyList_Load(sender As Object, e As EventArgs) Handles MyClass.Load
        lblLoadingReport.Visible = True
        ' AddDays(-Now.Day + 1) steps back to the first day of the current month (on the 17th it
        ' subtracts 16 days) before passing that date to GetMondayDate.
        dtpFromDate.Value = GetMondayDate(Now.Date.AddDays(-Now.Day + 1)) '1st of this month
        ' Six days after the start gives a seven-day range, and the query treats it as inclusive
        ' of both ends.
        dtpToDate.Value = dtpFromDate.Value.AddDays(6)

        EmergencyListClient = New AdminApiClient("https://admin.sampleprovider.example")
        lblLoadingReport.Visible = False


    End Sub

    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        ' The picker dates go in as strings and are parsed back with CDate inside LoadTopGrid.
        Dim SummaryData As DataTable = LoadTopGrid(clsCentreDetails.CentreGUID, dtpFromDate.Value, dtpToDate.Value)
        dgvEmergencyListSummary.DataSource = SummaryData
    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim rptEmergencyList As New crtEmergencyList
        rptEmergencyList.SetDataSource(ds)
        ' Single quotes are doubled so the name stays one report formula string literal; O'Brien
        ' becomes 'O''Brien'.
        rptEmergencyList.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rptEmergencyList.DataDefinition.FormulaFields("ReportHeading").Text = "'Emergency List'"
        Dim ReportForm As New frmReportsViewer(rptEmergencyList, "Emergency Check List")
        ReportForm.ShowDialog()
        ReportForm.Dispose()
    End Sub

    ''' <summary>
    ''' Uses clsCentreDetails.CentreGUID and the two dates as query filters. On any error it shows
    ''' the message and returns the table as it stands, which may be empty.
    ''' </summary>
    Public Function LoadTopGrid(ByVal CentreGuid As String, ByVal FromDate As String, ByVal ToDate As String) As DataTable
        Dim EndDate As DateTime = DateTime.Today
        Dim StartDate As DateTime = DateTime.Today

        StartDate = DateAdd(DateInterval.Day, -5, EndDate)

        Dim ds As New dsMySql.EmergencyListDataTable

        ds.TableName = "dt_report"
        ' The columns are created up front so the grid keeps its layout when the query fails or
        ' returns no rows; Fill matches the query aliases to them by name.
        Dim dtSummary As New DataTable
        dtSummary.Columns.Add("EmergencyDate")
        dtSummary.Columns.Add("EmergencyType")
        dtSummary.Columns.Add("Count")


        Try
            ' Rows with an empty or NULL EmergencyType fail the > '' test and are not counted. The
            ' date is returned as dd/MM/yyyy text, which LoadBottomGrid later compares against.
            Dim SQLString As String = " SELECT count(*) as Count,  format(Bookings.Date,'dd/MM/yyyy') as EmergencyDate, Bookings.EmergencyType
                                From Bookings
                                Where Bookings.CentreId = @CentreId and Bookings.EmergencyCheck = 1 and EmergencyType > '' and Bookings.Date >= @FromDate and Bookings.Date < @ToDate
                                GROUP BY Date, EmergencyType
                                ORDER BY Date, EmergencyType "
            Using conn As New SqlClient.SqlConnection(clsAdminManager.KM_SQLConnectionString)
                'SQLString contains the query and conn the connection
                Using sqladapt As New SqlClient.SqlDataAdapter(SQLString, conn)
                    ' A missing GUID is sent as an empty string, so the parameter always has a
                    ' value.
                    sqladapt.SelectCommand.Parameters.AddWithValue("@CentreId", If(clsCentreDetails.CentreGUID, ""))
                    sqladapt.SelectCommand.Parameters.AddWithValue("@FromDate", CDate(FromDate).Date)
                    ' The upper bound is midnight after ToDate with a strict <, so bookings at any
                    ' time on ToDate are included.
                    sqladapt.SelectCommand.Parameters.AddWithValue("@ToDate", CDate(ToDate).Date.AddDays(1))
                    'Here you build a command for the specific sql statement and connection
                    Using cb As New SqlClient.SqlCommandBuilder(sqladapt)
                        'Here you fill the data table based on your adapter
                        sqladapt.Fill(dtSummary)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return dtSummary
    End Function

    Private Sub butConnect_Click(sender As Object, e As EventArgs) Handles butConnect.Click

        Dim connString As String = "server=mysql.sampleprovider.example;user=<db-user>;database=centre_db;port=3306;password=<db-password>;"
        Dim conn As New MySqlConnection(connString)
        Dim emailAddresses As New List(Of String)

        ' The connection is closed after the Try, so this happens on both success and failure. Any
        ' addresses read before an error are still shown.
        Try
            Console.WriteLine("Connecting to MySQL...")
            conn.Open()


            Dim sqlQuery As String = "SELECT distinct EMail FROM centre_db.families where EMail Is Not null And EMail <> '' limit 20"
            Dim cmd As New MySqlCommand(sqlQuery, conn)
            Dim reader As MySqlDataReader = cmd.ExecuteReader()

            While reader.Read()

                emailAddresses.Add(reader.GetString(0))
            End While

            reader.Close()
        Catch ex As Exception
            Console.WriteLine(ex.ToString())
            MsgBox(ex.Message)
        End Try

        conn.Close()
        Console.WriteLine("Done.")
        MessageBox.Show(String.Join(", ", emailAddresses))

    End Sub


    Private Sub dgvEmergencyListSummary_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvEmergencyListSummary.CellContentClick
        ' Header-row clicks report RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        Dim selectedRow As DataGridViewRow = dgvEmergencyListSummary.Rows(e.RowIndex)
        Dim EmergencyDate = selectedRow.Cells(0).Value
        Dim EmergencyType = dbNullCheck(selectedRow.Cells(1).Value)
        ' load detail grid
        LoadBottomGrid(EmergencyType, dbNullCheck(EmergencyDate))
    End Sub

    ''' <summary>
    ''' Loads the classification and child lookup tables, queries the bookings for one type and day,
    ''' and then replaces IDs with names row by row.
    ''' </summary>
    Private Sub LoadBottomGrid(ByVal EmergencyType As String, ByVal EmergencyDate As String)
        Dim classificationsTable As DataTable = Vars.gblDBConnector.GetDataTable($"Select * From Classifications Where TypeID = {1} ")
        Dim childrenTable As DataTable = Vars.gblDBConnector.GetDataTable("Select ChildrenGuid, concat_ws(' ',Surname,Firstname) as ChildsFullname From Children ")

        ' The date filter compares formatted dd/MM/yyyy text, so it must match the EmergencyDate
        ' string shown in the summary grid exactly.
        Dim SQLString As String = " SELECT Date as EmergencyDate, EmergencyType, ClassID, StudentID, Format(SignInDateTime,'hh:mm') as TimeIn, Format(SignOutDateTime,'hhh:mm') as TimeOut, EmergencyCheck as Marked
                                FROM [dbo].[Bookings]
                                Where [dbo].[Bookings].CentreId = @CentreId and [dbo].[Bookings].EmergencyType = @EmergencyType and format([dbo].[Bookings].Date,'dd/MM/yyyy') = @EmergencyDate
                                ORDER BY Date "


        ' EmergencyDate matches a query column and receives its values. ClassName and
        ' ChildsFullname are not in the query, so they start empty and are filled in the loop
        ' below.
        Dim dtDetail As New DataTable
        dtDetail.TableName = "EmergencyList"

        dtDetail.Columns.Add("EmergencyDate")
        dtDetail.Columns.Add("ClassName")
        dtDetail.Columns.Add("ChildsFullname")

        Using conn As New SqlClient.SqlConnection(clsAdminManager.KM_SQLConnectionString)
            'SQLString contains the query and conn the connection
            Using sqladapt As New SqlClient.SqlDataAdapter(SQLString, conn)
                sqladapt.SelectCommand.Parameters.AddWithValue("@CentreId", If(clsCentreDetails.CentreGUID, ""))
                sqladapt.SelectCommand.Parameters.AddWithValue("@EmergencyType", If(EmergencyType, ""))
                sqladapt.SelectCommand.Parameters.AddWithValue("@EmergencyDate", If(EmergencyDate, ""))
                'Here you build a command for the specific sql statement and connection
                Using cb As New SqlClient.SqlCommandBuilder(sqladapt)
                    'Here you fill the data table based on your adapter
                    sqladapt.Fill(dtDetail)
                End Using
            End Using
        End Using
        For Each row In dtDetail.Rows
            ' When no classification matches, FirstOrDefault gives Nothing and the ?( ) lookup
            ' yields Nothing instead of throwing.
            Dim ClassName As String = classificationsTable.Select($"ClassificationsGuid = '{row("ClassId")}'").FirstOrDefault()?("Name")

            row("ClassName") = ClassName
            Dim ChildsName As String = childrenTable.Select($"ChildrenGuid = '{row("StudentId")}'").FirstOrDefault()?("ChildsFullname")

            row("ChildsFullname") = ChildsName
            ' This turns the raw date into a weekday name, two-digit day, short month name and
            ' year for display and printing.
            row("EmergencyDate") = Format(DateCheck(row("EmergencyDate")), "dddd dd MMM yyyy")

        Next

        ' The previous detail table is removed first, because a DataSet cannot hold two tables
        ' with the same name.
        If ds.Tables.Contains("EmergencyList") Then
            ds.Tables.Remove("EmergencyList")
        End If
        ds.Tables.Add(dtDetail)

        dgvEmergencyListDetails.DataSource = dtDetail
        dgvEmergencyListDetails.Visible = True
        dgvEmergencyListDetails.Sort(dgvEmergencyListDetails.Columns("ClassName"), ListSortDirection.Ascending)
        ' Printing is offered only now, once ds contains an EmergencyList table.
        butPrint.Visible = True
    End Sub

End Class
