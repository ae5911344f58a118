Imports MySql.Data.MySqlClient
''' <summary>
''' Lists the Aboriginal and Torres Strait Islander children booked in the chosen week, by class.
''' lbClasses allows several classes to be selected at once.
''' </summary>
Public Class frmIndigenousReport
    Private SelectedWeek As String = ""

    ''' <summary>
    ''' The IndigenousStatus values (as frmChildren offers them) that mark a child as indigenous;
    ''' "Not Aboriginal nor TS Islander" and a blank status do not.
    ''' </summary>
    Friend Shared ReadOnly IndigenousStatuses As String() = {"Aboriginal not TS Islander", "TS Islander not Aboriginal", "Aboriginal and TS Islander"}

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        lbClasses.DataSource = gblDBConnector.GetDataTable("select * from Classifications where TypeID = 1 order by Name")
        lbClasses.DisplayMember = "Name"
        txtWeekNo.Text = clsCentreDetails.CentreYearWeek
    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        lblWeekDates.Text = ""
        If txtWeekNo.Text.Length < 4 Then Exit Sub
        If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
            MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            Exit Sub
        End If
        Dim WeekStartDate As Date = clsYearWeekDates.GetMondayDateFromYW(txtWeekNo.Text)
        lblWeekDates.Text = WeekStartDate & " - " & WeekStartDate.AddDays(6)
        SelectedWeek = txtWeekNo.Text
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If SelectedWeek = "" Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
            Exit Sub
        End If
        Dim ClassGuids As New List(Of String)
        For Each row As DataRowView In lbClasses.SelectedItems
            ClassGuids.Add(row("ClassificationsGuid").ToString)
        Next
        If ClassGuids.Count = 0 Then
            MsgBox("No Classes Selected", MsgBoxStyle.Exclamation, "Missing Something ?")
            Exit Sub
        End If

        Dim ds As New DataSet
        ds.Tables.Add(GetIndigenousChildren(SelectedWeek, ClassGuids))
        Dim crpt As New crtIndigenousReport
        crpt.SetDataSource(ds)
        crpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        Dim rViewer As New frmReportsViewer(crpt, "Indigenous List")
        rViewer.ShowDialog()
    End Sub

    ''' <summary>
    ''' One row per indigenous child and class with a booking (EntryType 2) in the week, ordered by
    ''' class and name.
    ''' </summary>
    Friend Function GetIndigenousChildren(yearWeek As String, classGuids As IList(Of String)) As DataTable
        Dim dt As New DataTable("IndigenousList")
        Using conn As MySqlConnection = gblDBConnector.GetDBConnection()
            Dim cmd As MySqlCommand = gblDBConnector.GetCommand("", conn)
            Dim statusList As New List(Of String)
            For i As Integer = 0 To IndigenousStatuses.Length - 1
                statusList.Add("@Status" & i)
                cmd.Parameters.AddWithValue("@Status" & i, IndigenousStatuses(i))
            Next
            Dim classList As New List(Of String)
            For i As Integer = 0 To classGuids.Count - 1
                classList.Add("@Class" & i)
                cmd.Parameters.AddWithValue("@Class" & i, classGuids(i))
            Next
            cmd.Parameters.AddWithValue("@YearWeek", yearWeek)
            cmd.CommandText = "SELECT DISTINCT ClassNames.Name AS ClassName, Children.Surname, Children.FirstName, Children.DOB, " &
                "Children.IndigenousStatus, concat_ws(' ', Families.GuardiansFirstName, Families.GuardiansSurname) AS Guardian, " &
                "Families.GuardiansMobilePhone " &
                "FROM (((AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) " &
                "INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) " &
                "INNER JOIN Classifications AS ClassNames ON Sessions.ClassGuid = ClassNames.ClassificationsGuid) " &
                "INNER JOIN Families ON Children.FamilyGuid = Families.FamilyGuid " &
                "WHERE ClassNames.TypeID = 1 AND AccountTransactions.EntryType = 2 AND AccountTransactions.YearWeek = @YearWeek " &
                "AND Children.IndigenousStatus IN (" & String.Join(",", statusList) & ") " &
                "AND ClassNames.ClassificationsGuid IN (" & String.Join(",", classList) & ") " &
                "ORDER BY ClassNames.Name, Children.Surname, Children.FirstName"
            gblDBConnector.GetDataAdapter(cmd).Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' The caption holds the toggle state: "All" selects every class, "Clear" deselects them.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        Dim selectAll As Boolean = butSelectAll.Text = "All"
        For i As Integer = 0 To lbClasses.Items.Count - 1
            lbClasses.SetSelected(i, selectAll)
        Next
        butSelectAll.Text = If(selectAll, "Clear", "All")
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
