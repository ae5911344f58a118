''' <summary>
''' A user control for printing a report of fee bookings: the user picks a year-week, some weekdays
''' and one or more classifications, and gets children's bookings grouped by classification and
''' date. On load, lbClasses is filled with visible classifications of either the class or the
''' excursion type, chosen by the ListType given to the constructor. Typing a week into txtWeekNo
''' validates it and sets SelectedWeek. Print then copies the weekday checkboxes into the b…Selected
''' fields and calls CreateReportAccount, which reads those fields, SelectedWeek and the list
''' selection to build the SQL behind the report. The day flags only reflect the checkboxes after
''' Print has copied them, so the query builders must run after that copy.
''' </summary>
Public Class CtrlExcursionListingByClass
    Implements IPrint

    ''' <summary>
    ''' Holds the classification table loaded in Load, under the table name "Class".
    ''' </summary>
    Private dsReportDataSet As New DataSet
    Private dtReportDataTable As DataTable
    ''' <summary>
    ''' Stays empty until txtWeekNo holds a week that has passed validation, and Print refuses to
    ''' run while it is empty.
    ''' </summary>
    Private SelectedWeek As String
    ''' <summary>
    ''' These seven flags are set from the checkboxes in Print and read by the query builders to
    ''' decide which days go into the IN list.
    ''' </summary>
    Private bMondaySelected As Boolean
    Private bTuesdaySelected As Boolean
    Private bWednesdaySelected As Boolean
    Private bThursdaySelected As Boolean
    Private bFridaySelected As Boolean
    Private bSaturdaySelected As Boolean
    Private bSundaySelected As Boolean

    ''' <summary>
    ''' "By Class" lists class-type classifications and joins bookings through Sessions, while any
    ''' other value lists excursion-type classifications joined directly on the excursion key.
    ''' </summary>
    Private ListType As String
    Public Sub New(ByVal _ListType As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ListType = _ListType

    End Sub
    Private Sub CtrlExcursionListingByClass_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Rows stay bound as DataRowView items, so the query builders can read the ID and
        ' ClassificationsGUID columns of each selected item, while only Name is displayed.
        Dim DT As DataTable
        If Me.ListType = "By Class" Then
            DT = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & "  and Visible = True order by Name")
        Else
            DT = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ExcursionType & "  and Visible = True order by Name")
        End If
        DT.TableName = "Class"
        dsReportDataSet.Tables.Add(DT)
        lbClasses.DataSource = DT
        lbClasses.DisplayMember = "Name"
    End Sub

    Public Sub Print() Implements IPrint.Print

        ' Both tests are needed because TextChanged clears SelectedWeek when the entry fails
        ' validation, even if the text is four characters long.
        If Len(txtWeekNo.Text) <> 4 OrElse SelectedWeek = "" Then
            MsgBox("Hey - Dont forget to enter a valid week number.", ,
                           "Week Number 1st")
            Exit Sub
        End If

        Me.bMondaySelected = chkMonday.Checked
        Me.bTuesdaySelected = chkTuesday.Checked
        Me.bWednesdaySelected = chkWednesday.Checked
        Me.bThursdaySelected = chkThursday.Checked
        Me.bFridaySelected = chkFriday.Checked
        Me.bSaturdaySelected = chkSaturday.Checked
        Me.bSundaySelected = chkSunday.Checked


        dtReportDataTable = New dsExcursions.dtProrityListingDataTable
        ' CreateReportAccount returns Nothing after it has already shown a message about no ticked
        ' weekday, so Print just stops there.
        Dim reportDataTable As DataTable = Me.CreateReportAccount
        If reportDataTable Is Nothing Then
            Exit Sub
        End If
        Dim crp As New crtExcursionProrityListing
        crp.SetDataSource(reportDataTable)
        ' The centre name is turned into a quoted string literal for the formula, with any
        ' embedded quotes doubled, so that O'Neil becomes 'O''Neil'.
        crp.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        Try
            ' Any exception raised while building or showing the viewer is reported in a message
            ' box instead of being thrown out of Print, and the viewer is disposed once its modal
            ' dialog closes.
            Dim viewer As New frmReportsViewer(crp, "Excursion List")
            viewer.ShowDialog()
            viewer.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Filters on weekday numbers, with Sunday = 1 and Monday = 2 through Saturday = 7, so ticking
    ''' Monday and Friday gives "(2,6)".
    ''' </summary>
    Private Function CreateReport() As DataTable
        Dim sDaysOfWeek As String
        sDaysOfWeek = "("
        If Me.bMondaySelected Then
            sDaysOfWeek &= "2,"
        End If
        If Me.bTuesdaySelected Then
            sDaysOfWeek &= "3,"
        End If
        If Me.bWednesdaySelected Then
            sDaysOfWeek &= "4,"
        End If
        If Me.bThursdaySelected Then
            sDaysOfWeek &= "5,"
        End If
        If Me.bFridaySelected Then
            sDaysOfWeek &= "6,"
        End If
        If Me.bSaturdaySelected Then
            sDaysOfWeek &= "7,"
        End If
        If Me.bSundaySelected Then
            sDaysOfWeek &= "1,"
        End If
        ' Removing the trailing comma leaves "()" when no day is ticked, which is the case tested
        ' next.
        sDaysOfWeek = sDaysOfWeek.TrimEnd(",")
        sDaysOfWeek &= ")"
        If sDaysOfWeek = "()" Then
            MsgBox("Please select at least one weekday")
            Return Nothing
        End If


        Dim sClassList As String = ""
        Dim sClassWhereClause As String = ""
        For Each selitem As DataRowView In Me.lbClasses.SelectedItems
            sClassList &= selitem("ID") & ","
        Next
        sClassList = sClassList.TrimEnd(",")
        ' With no class selected, the user is warned but the query still runs with the list "0",
        ' which keeps the IN clause syntactically valid.
        If sClassList = "" Then
            MsgBox("No Selected Class", ,
                               "No Classes have been selected")
            sClassList = "0"
        End If
        Dim ssql As String = ""
        If Me.ListType = "By Class" Then
            sClassWhereClause &= " ClassID in (" & sClassList & ")"

            ' GroupName combines the classification name, its maximum and the formatted booking
            ' date, so the report groups rows per classification per day.
            ssql = " Select Classifications.Name & ' (Max-' & Classifications.Maximum & ')   ' & format(Transactions.Transdate,'ddd dd MMM yyyy') as GroupName, Transactions.TransDate, Transactions.BookingAllocation as Allocation, " _
                 & "Children.Surname & ' ' & Children.FirstName as ChildsName, Transactions.EntryType  " _
                 & "FROM((Transactions INNER JOIN Children ON Transactions.ChildID = Children.ID) INNER JOIN Sessions On Transactions.EntryID = Sessions.ID) INNER JOIN Classifications On Sessions.ClassID = Classifications.ID  WHERE Transactions.EntryType = " & EntryTypes.Fees & " And " _
                 & "Transactions.YearWeek = '" & SelectedWeek & "' And Transactions.DayOfWeekNo In " & sDaysOfWeek & "  And " & sClassWhereClause & " And Children.Visible = True  ORDER BY Classifications.Name, Transactions.TransDate, Transactions.BookingAllocation, Children.Surname, Children.FirstName "
        Else
            sClassWhereClause &= " ExcursionID in (" & sClassList & ")"

            ssql = " Select Classifications.Name & ' (Max-' & Classifications.Maximum & ')   ' & format(Transactions.Transdate,'ddd dd MMM yyyy') as GroupName, Transactions.TransDate, Transactions.ExcursionAllocation as Allocation, " _
                 & "Children.Surname & ' ' & Children.FirstName as ChildsName, Transactions.EntryType  " _
                 & "FROM (Transactions INNER JOIN Children ON Transactions.ChildID = Children.ID) INNER JOIN Classifications ON Transactions.ExcursionID = Classifications.ID  WHERE Transactions.EntryType = " & EntryTypes.Fees & " And " _
                 & "Transactions.YearWeek = '" & SelectedWeek & "' And Transactions.DayOfWeekNo In " & sDaysOfWeek & "  And " & sClassWhereClause & " And Children.Visible = True  ORDER BY Classifications.Name, Transactions.TransDate, Transactions.BookingAllocation, Children.Surname, Children.FirstName "
        End If


        Return gblDBConnector.GetDataTable(ssql)


    End Function

    Private Function CreateReportAccount() As DataTable
        ' Filters on actual calendar dates rather than day numbers: each ticked day adds Monday of
        ' SelectedWeek plus an offset, so Tuesday and Thursday give Monday+1 and Monday+3 as
        ' quoted yyyy-MM-dd strings.
        Dim SelectedMonday As Date = GetMondayDateFromYW(SelectedWeek)
        Dim sDaysOfWeek As String
        sDaysOfWeek = "("
        If Me.bMondaySelected Then
            sDaysOfWeek &= "'" & SelectedMonday.ToString("yyyy-MM-dd") & "',"
        End If
        If Me.bTuesdaySelected Then
            sDaysOfWeek &= "'" & SelectedMonday.AddDays(1).ToString("yyyy-MM-dd") & "',"
        End If
        If Me.bWednesdaySelected Then
            sDaysOfWeek &= "'" & SelectedMonday.AddDays(2).ToString("yyyy-MM-dd") & "',"
        End If
        If Me.bThursdaySelected Then
            sDaysOfWeek &= "'" & SelectedMonday.AddDays(3).ToString("yyyy-MM-dd") & "',"
        End If
        If Me.bFridaySelected Then
            sDaysOfWeek &= "'" & SelectedMonday.AddDays(4).ToString("yyyy-MM-dd") & "',"
        End If
        If Me.bSaturdaySelected Then
            sDaysOfWeek &= "'" & SelectedMonday.AddDays(5).ToString("yyyy-MM-dd") & "',"
        End If
        If Me.bSundaySelected Then
            sDaysOfWeek &= "'" & SelectedMonday.AddDays(6).ToString("yyyy-MM-dd") & "',"
        End If
        sDaysOfWeek = sDaysOfWeek.TrimEnd(",")
        sDaysOfWeek &= ")"
        If sDaysOfWeek = "()" Then
            MsgBox("Please select at least one weekday")
            Return Nothing
        End If


        Dim sClassList As String = ""
        Dim sClassWhereClause As String = ""
        For Each selitem As DataRowView In Me.lbClasses.SelectedItems
            ' GUID keys are quoted as strings, unlike the numeric IDs in CreateReport.
            sClassList &= "'" & selitem("ClassificationsGUID") & "',"
        Next
        sClassList = sClassList.TrimEnd(",")
        If sClassList = "" Then
            MsgBox("No Selected Class", ,
                               "No Classes have been selected")
            ' The unquoted "0" fallback only keeps the IN clause well formed when nothing is
            ' selected.
            sClassList = "0"
        End If
        Dim ssql As String = ""
        If Me.ListType = "By Class" Then
            sClassWhereClause &= " ClassGuid in (" & sClassList & ")"

            ' concat_ws puts a space between the parts, and the DATE_FORMAT pattern gives the
            ' weekday name, the day with its suffix, the abbreviated month and the year.
            ssql = " Select concat_ws(' ',Classifications.Name,' Max-', Classifications.Maximum, DATE_Format(AccountTransactions.Transdate,'%W %D %b %Y')) as GroupName, AccountTransactions.TransDate, AccountTransactions.BookingAllocation as Allocation, " _
                 & "concat_ws(' ',Children.Surname, Children.FirstName) as ChildsName, AccountTransactions.EntryType  " _
                 & "FROM((AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Sessions On AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid  WHERE AccountTransactions.EntryType = " & EntryTypes.Fees & " And " _
                 & "AccountTransactions.YearWeek = '" & SelectedWeek & "' and AccountTransactions.TransDate In " & sDaysOfWeek & "  And " & sClassWhereClause & " And Children.Visible = True  ORDER BY Classifications.Name, AccountTransactions.TransDate, AccountTransactions.BookingAllocation, Children.Surname, Children.FirstName "
        Else
            sClassWhereClause &= " ExcursionGuid in (" & sClassList & ")"

            ' The excursion branch joins Classifications directly through ExcursionGuid without
            ' Sessions, and it sorts by ExcursionAllocation, whereas the class branch sorts by
            ' BookingAllocation.
            ssql = " Select concat_ws(' ',Classifications.Name, ' Max-', Classifications.Maximum, DATE_FORMAT(AccountTransactions.Transdate,'%W %D %b %Y')) as GroupName, AccountTransactions.TransDate, AccountTransactions.ExcursionAllocation as Allocation, " _
                 & "concat_ws(' ',Children.Surname, Children.FirstName) as ChildsName, AccountTransactions.EntryType  " _
                 & "FROM (AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Classifications ON AccountTransactions.ExcursionGuid = Classifications.ClassificationsGuid  WHERE AccountTransactions.EntryType = " & EntryTypes.Fees & " And " _
                 & "AccountTransactions.YearWeek = '" & SelectedWeek & "' and AccountTransactions.TransDate In " & sDaysOfWeek & "  And " & sClassWhereClause & " And Children.Visible = True  ORDER BY Classifications.Name, AccountTransactions.TransDate, AccountTransactions.ExcursionAllocation, Children.Surname, Children.FirstName "
        End If


        Return gblDBConnector.GetDataTable(ssql)


    End Function
    Private Sub txtWeekNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtWeekNo.TextChanged


        ' Every edit clears the week first, so a partly typed or invalid entry can never leave an
        ' old SelectedWeek in place.
        SelectedWeek = ""
        ' Validation only starts once at least four characters have been typed, so partial input
        ' produces no message.
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If

            ' The label shows the Monday of the week and the date six days later, covering Monday
            ' to Sunday.
            Dim ds As Date = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            lblWeekEndingDate.Text = ds & " - " & DateAdd(DateInterval.Day, 6, ds)
            SelectedWeek = txtWeekNo.Text
            Me.BackColor = System.Drawing.SystemColors.Control
        End If
    End Sub
    Private Sub butSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles butSelectAll.Click
        ' The button caption doubles as the toggle state: "All" selects every item and switches
        ' the caption to "Clear", and "Clear" deselects every item and switches it back.
        If butSelectAll.Text = "All" Then
            Dim index As Integer
            For index = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(index, True)
            Next index
            butSelectAll.Text = "Clear"
        Else
            Dim index As Integer
            For index = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(index, False)
            Next
            butSelectAll.Text = "All"
        End If
    End Sub
End Class
