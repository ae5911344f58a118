' Shows the Transactions rows booked for one excursion on one date, and opens
' frmExcursionByExcursionAdd to add or edit a booking. Load fills the excursion picker from
' Classifications, sets the date and binds three lookup tables to the grid's drop-downs. Changing
' the excursion or the date requeries the "Bookings" table into mDataSet, which also holds the
' lookup tables. Each loader removes its table by name before adding a fresh one, and the grid is
' requeried after each dialog closes.
Imports MySql.Data.MySqlClient

Public Class frmExcursionByExcursion

    ''' <summary>
    ''' Zero means no excursion is chosen; RefreshGrid still runs and queries for ExcursionID = 0.
    ''' </summary>
    Private ExcursionID As Long = 0
    Private ExcursionCost As Decimal = 0
    Private ExcursionMax As Integer = 0

    Private mDataSet As New DataSet
    Private SelectedDate As Date

    Private Sub frmExcursionByExcursion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dt As DataTable = gblDBConnector.GetDataTable("Select ID, Name From Classifications " &
        "Where TypeID = " & TypeOfClassification.ExcursionType &
        " Order By Name")
        ' A blank row with ID 0 goes first so the picker can show no excursion; choosing it resets
        ' cost and maximum to 0.
        Dim newRow As DataRow = dt.NewRow
        newRow.BeginEdit()
        newRow("ID") = 0
        newRow("Name") = ""
        newRow.EndEdit()
        dt.Rows.InsertAt(newRow, 0)
        cmbExcursions.DataSource = dt
        cmbExcursions.DisplayMember = "Name"
        cmbExcursions.ValueMember = "ID"
        ' Setting the date can raise ValueChanged, which sets SelectedDate and refreshes the grid.
        dtpDateOfExcursion.Value = Now.Date
        LoadSessionsCombo()
        LoadChildrenCombo()
        LoadExcursionCombo()
    End Sub

    Private Sub cmbExcursions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbExcursions.SelectedIndexChanged
        ExcursionID = NumCheck(cmbExcursions.SelectedValue)
        If ExcursionID > 0 Then
            ' Cost and maximum come from two separate queries on the same Classifications row.
            ExcursionCost = DecCheck(gblDBConnector.GetSQLValue("Select SubsidyValue From Classifications Where ID = " & ExcursionID))
            ExcursionMax = CInt(NumCheck(gblDBConnector.GetSQLValue("Select Maximum From Classifications Where ID = " & ExcursionID)))
        Else
            ExcursionCost = 0
            ExcursionMax = 0
        End If
        ' "C2" formats as currency with two decimals in the current culture, so 12.5 shows as
        ' 12.50 with the currency symbol.
        txtCost.Text = Format(ExcursionCost, "C2")
        txtMax.Text = ExcursionMax.ToString
        RefreshGrid()
    End Sub

    Private Sub RefreshGrid()
        Dim dt As New DataTable
        ' DataSet.Tables.Add throws on a duplicate table name, so the old Bookings table must go
        ' first.
        If mDataSet.Tables.Contains("Bookings") Then mDataSet.Tables.Remove("Bookings")
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            ' Both filters apply: the date is rendered by SqlDate and the excursion is the one
            ' held in ExcursionID.
            Using da As New MySqlDataAdapter("Select * From Transactions Where TransDate = " & SqlDate(SelectedDate) & " and  ExcursionID =  " & ExcursionID, conn)
                Using cb As New MySqlCommandBuilder(da)
                    dt.TableName = "Bookings"
                    da.Fill(dt)
                    mDataSet.Tables.Add(dt)
                End Using
            End Using
        End Using
        gridexBookings.DataSource = dt
    End Sub

    Private Sub LoadSessionsCombo()
        If mDataSet.Tables.Contains("SessionsTable") Then mDataSet.Tables.Remove("SessionsTable")
        Dim dt As DataTable = gblDBConnector.GetDataTable("Select Sessions.ID as SessionID, Sessions.Name as SessName,Classifications.Code as ClassName, " &
                 "Classifications.TypeOfCare,  Hours, Start,Finish,Cost " &
                 "from Sessions,Classifications  " &
                 "where Classifications.ID = Sessions.ClassID and Classifications.TypeID = " & TypeOfClassification.ClassType & "  " &
                 "Order By Classifications.Name, Sessions.Name ")
        dt.TableName = "SessionsTable"
        ' This is an extra column built on the client, so a row with code "B1" and session
        ' "Morning" shows "B1 - Morning".
        dt.Columns.Add("SessionName", GetType(String))
        For Each dr As DataRow In dt.Rows
            dr("SessionName") = dr("ClassName") & " - " & dr("SessName")
        Next
        ' Accepting the changes keeps the filled-in column from leaving every row marked as
        ' modified.
        dt.AcceptChanges()
        mDataSet.Tables.Add(dt)
        gridexBookings.DropDowns("DropDownSessions").SetDataBinding(mDataSet, dt.TableName)
        gridexBookings.DropDowns("DropDownSessions").AutoSizeColumns()
    End Sub

    Private Sub LoadChildrenCombo()
        If mDataSet.Tables.Contains("ChildrensTable") Then mDataSet.Tables.Remove("ChildrensTable")
        ' The full name is surname and first name joined by two spaces, and only children with
        ' Visible = True are listed.
        Dim dt As DataTable = gblDBConnector.GetDataTable("Select Children.ID as ChildID, concat_ws('  ', Surname, FirstName) as ChildsFullName " &
        "From Children Where Visible = True Order By Surname, FirstName")
        dt.TableName = "ChildrensTable"
        mDataSet.Tables.Add(dt)
        gridexBookings.DropDowns("DropDownChildren").SetDataBinding(mDataSet, dt.TableName)
        gridexBookings.DropDowns("DropDownChildren").AutoSizeColumns()
    End Sub

    Private Sub LoadExcursionCombo()
        If mDataSet.Tables.Contains("ExcursionsTable") Then mDataSet.Tables.Remove("ExcursionsTable")
        Dim dt As DataTable = gblDBConnector.GetDataTable("Select ID, Name, " &
                 " SubsidyValue from Classifications where Classifications.TypeID = " & TypeOfClassification.ExcursionType & "  " &
                 "Order By Classifications.Name  ")
        dt.TableName = "ExcursionsTable"
        mDataSet.Tables.Add(dt)
        gridexBookings.DropDowns("DropDownExcursions").SetDataBinding(mDataSet, dt.TableName)
        gridexBookings.DropDowns("DropDownExcursions").AutoSizeColumns()
    End Sub

    Private Sub dtpDateOfExcursion_ValueChanged(sender As Object, e As EventArgs) Handles dtpDateOfExcursion.ValueChanged
        ' Converting to a short date string and back drops the time part, so SelectedDate matches
        ' dates without a time.
        SelectedDate = CType(dtpDateOfExcursion.Value.ToShortDateString, Date)
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Changes in the Bookings table are written through commands that the builder derives from the
    ''' Transactions select. Any error is caught and no message is shown.
    ''' </summary>
    Private Sub butSave_Click(sender As Object, e As EventArgs)
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Using da As New MySqlDataAdapter("Select * From Transactions", conn)
                Using cb As New MySqlCommandBuilder(da)
                    Try
                        da.Update(mDataSet, "Bookings")
                        mDataSet.AcceptChanges()
                    Catch ex As Exception
                    End Try
                End Using
            End Using
        End Using
    End Sub

    Private Sub butAddBooking_Click(sender As Object, e As EventArgs) Handles butAddBooking.Click
        Dim MyAction As String = "Add"
        Dim MyID As Long = 0
        ' A new booking passes ID 0 with action "Add". The dialog is modal, so the grid reloads
        ' only after it closes.
        Dim Frm As New frmExcursionByExcursionAdd(SelectedDate, ExcursionID, MyAction, MyID)
        Frm.ShowDialog()
        Frm.Dispose()
        RefreshGrid()
    End Sub

    Private Sub gridexBookings_DoubleClick(sender As Object, e As EventArgs) Handles gridexBookings.DoubleClick
        Dim MyAction As String = "Update"
        ' Without a current row there is nothing to edit.
        If gridexBookings.GetRow() Is Nothing Then Exit Sub
        ' The ID cell of the current row is the record the dialog updates.
        Dim MyID As Long = CLng(gridexBookings.GetRow().Cells.Item("ID").Value)
        Dim Frm As New frmExcursionByExcursionAdd(SelectedDate, ExcursionID, MyAction, MyID)
        Frm.ShowDialog()
        Frm.Dispose()
        ' Pending window messages are handled before the grid is requeried.
        Application.DoEvents()

        RefreshGrid()
    End Sub

End Class
