' Runs a session-type report over sessions, attendance, enrolments and children. On load, it fills
' the session-type list and the child combo from the database. Display builds a parameterised
' query from the selected types, the date range and an optional child. It shows the rows in the
' grid and keeps the table in the shared data field. Display must run first, because it enables
' Print and sets the table that Print hands to the report viewer.
Imports MySql.Data.MySqlClient
Public Class frmCCMSSessionTypeReport
    ''' <summary>
    ''' Last result table from Display; Print reads it, and it stays Nothing until Display has
    ''' filled it.
    ''' </summary>
    Dim data As DataTable

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        FillSessionTypes()

        FillChildren()
    End Sub
    Private Sub FillSessionTypes()
        lstSessions.Items.Clear()
        Dim MyConnection As New MySqlConnection(gblConnectionString)
        Dim MyCommand As New MySqlDataAdapter
        Dim strSQL As String

        ' Distinct makes each session type appear once in the list, sorted.
        strSQL = "Select distinct SessionType from CCMSSessions order by SessionType"
        MyCommand = New MySqlDataAdapter(strSQL, MyConnection)

        Dim myreader As DataTable = New DataTable

        MyCommand.Fill(myreader)

        For Each row As DataRow In myreader.Rows
            lstSessions.Items.Add(row.Item(0).ToString)
        Next
    End Sub

    Private Sub FillChildren()
        Dim MyConnection As New MySqlConnection(gblConnectionString)
        Dim MyCommand As New MySqlDataAdapter
        Dim strSQL As String

        strSQL = "Select ID,concat_ws(' ', FirstName, Surname) as ChildName from Children order by FirstName,Surname"
        MyCommand = New MySqlDataAdapter(strSQL, MyConnection)

        Dim myreader As DataTable = New DataTable

        MyCommand.Fill(myreader)

        ' A "Show All" row with a null ID is inserted at index 0 so it is the first choice;
        ' Display treats a null ID as no child filter.
        Dim datarow As DataRow = myreader.NewRow
        datarow.Item("ID") = DBNull.Value
        datarow.Item("ChildName") = "Show All"
        myreader.Rows.InsertAt(datarow, 0)

        cmbChild.DisplayMember = "ChildName"
        cmbChild.ValueMember = "ID"
        cmbChild.DataSource = myreader
    End Sub

    Private Sub btnDisplay_Click(sender As Object, e As EventArgs) Handles btnDisplay.Click
        Dim strSQL As String = "select CCMSSessions.*, concat_ws(' ', Children.FirstName, Children.Surname) As ChildName, CCMSEnrolments.ServiceType from CCMSSessions,CCMSAttendance,CCMSEnrolments,Children where CCMSSessions.AttendanceID = CCMSAttendance.FacSIAAttendanceID and CCMSAttendance.FacSIAEnrolmentID = CCMSEnrolments.FacSIAEnrolmentID and CCMSEnrolments.ChildID = Children.ID"
        Dim strSessions As String = ""
        Dim sessionParams As New List(Of MySqlParameter)
        ' Each selected type gets its own numbered parameter, so two selections give
        ' "@SessionType0,@SessionType1" and the values never enter the SQL text.
        For Each selItem As String In lstSessions.SelectedItems
            Dim paramName As String = "@SessionType" & sessionParams.Count
            sessionParams.Add(New MySqlParameter(paramName, selItem))
            If strSessions = "" Then
                strSessions &= paramName
            Else
                strSessions &= "," & paramName
            End If
        Next

        ' With nothing selected the IN list would be empty, so the user is warned and no query
        ' runs.
        If strSessions = "" Then
            MsgBox("Please select atleast one session type")
            Return
        End If

        strSQL &= " and CCMSSessions.SessionType in (" & strSessions & ")"
        strSQL &= " and SessionDate >= @FromDate"
        strSQL &= " and SessionDate <= @ToDate"

        ' childID stays Nothing for "Show All" or no selection, so @ChildID is added only when its
        ' clause was appended.
        Dim childID As Object = Nothing
        If cmbChild.SelectedItem IsNot Nothing Then
            Dim row As DataRowView = cmbChild.SelectedItem
            If Not IsDBNull(row.Item("ID")) Then
                strSQL &= " and Children.ID = @ChildID"
                childID = row.Item("ID")
            End If

        End If

        strSQL &= " order By Children.FirstName,Children.Surname,SessionDate"

        Dim MyConnection As New MySqlConnection(gblConnectionString)
        Dim MyCommand As New MySqlDataAdapter
        MyCommand = New MySqlDataAdapter(strSQL, MyConnection)
        MyCommand.SelectCommand.Parameters.AddRange(sessionParams.ToArray())
        ' .Date drops the time of day from both pickers before they are bound.
        MyCommand.SelectCommand.Parameters.AddWithValue("@FromDate", dtpFrom.Value.Date)
        MyCommand.SelectCommand.Parameters.AddWithValue("@ToDate", dtpTo.Value.Date)
        If childID IsNot Nothing Then
            MyCommand.SelectCommand.Parameters.AddWithValue("@ChildID", childID)
        End If

        Dim myreader As DataTable = New DataTable

        MyCommand.Fill(myreader)

        ' SessionDay is added after the fill and holds the abbreviated day name, such as "Mon", in
        ' the current culture; rows with a null date leave it empty.
        myreader.Columns.Add("SessionDay", GetType(String))
        For Each row As DataRow In myreader.Rows
            If Not IsDBNull(row.Item("SessionDate")) Then
                row.Item("SessionDay") = CType(row.Item("SessionDate"), DateTime).ToString("ddd")
            End If
        Next

        ' Only the grid's predefined columns are shown, not one per table column.
        DataGridView1.AutoGenerateColumns = False

        DataGridView1.DataSource = myreader

        btnPrint.Enabled = True
        data = myreader
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim report As crtSessionTypeReport = New crtSessionTypeReport
        report.SetDataSource(data)
        Dim frmReportsViewer As New frmReportsViewer(report, "Session Type Report")
        frmReportsViewer.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        frmReportsViewer.Dispose()
    End Sub
End Class
