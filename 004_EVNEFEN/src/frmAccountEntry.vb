''' <summary>
''' The accounts screen: one child's account week by week (12 weeks a page, from the account
''' summary), the family's balance owing, and the dialogs that change it: the week's sessions
''' (frmAccountEntryWeek), the week's receipts (frmAccountEntryReceiptsViewer), a new receipt
''' (frmAccountEntryReceiptsAddNew) and the family statement (frmAccountEntryPrintOptions).
''' </summary>
Public Class frmAccountEntry

    Private ReadOnly mDataGenerator As New clsAccountGenerator
    Private dtChildren As DataTable
    Private mCurrChildGuid As Guid
    Private mCurrFamilyGuid As Guid
    ''' <summary>
    ''' Page of the 12-week window passed to GetDataEntryPageYW; 0 holds the centre's current week.
    ''' </summary>
    Private Currpage As Integer

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        ' The four kinds of care of the summary's hours columns: CBC, BSC, ASC and VAC.
        cboTypeOfCare.DisplayMember = "Value"
        cboTypeOfCare.ValueMember = "Key"
        cboTypeOfCare.DataSource = New List(Of KeyValuePair(Of TypeOfCare, String)) From {
            New KeyValuePair(Of TypeOfCare, String)(TypeOfCare.LongDayCare, "All / Centre Based Care"),
            New KeyValuePair(Of TypeOfCare, String)(TypeOfCare.BeforeSchoolCare, "Before School Care"),
            New KeyValuePair(Of TypeOfCare, String)(TypeOfCare.AfterSchoolCare, "After School Care"),
            New KeyValuePair(Of TypeOfCare, String)(TypeOfCare.VacationalCare, "Vacation Care")}

        dtChildren = gblDBConnector.GetDataTable("Select concat(Surname, ', ', FirstName) as ChildName, ChildrenGuid, FamilyGuid From Children Where Visible = True Order By Surname, FirstName")
        grdChildren.DataSource = dtChildren
        grdChildren.RootTable.Columns("ChildrenGuid").Visible = False
        grdChildren.RootTable.Columns("FamilyGuid").Visible = False
        grdChildren.RootTable.Columns("ChildName").Caption = "Child"

        ' Opens on the child last worked on in this or the bookings screen.
        Dim position = dtChildren.Rows.IndexOf(dtChildren.Select($"ChildrenGuid = '{gblChildGuid}'").FirstOrDefault())
        If position >= 0 Then grdChildren.MoveToRowIndex(position)
        LoadChild()
    End Sub

    Private Sub grdChildren_SelectionChanged(sender As Object, e As EventArgs) Handles grdChildren.SelectionChanged
        LoadChild()
    End Sub

    Private Sub LoadChild()
        Dim row = TryCast(grdChildren.GetRow()?.DataRow, DataRowView)
        If row Is Nothing Then Exit Sub
        Guid.TryParse($"{row("ChildrenGuid")}", mCurrChildGuid)
        Guid.TryParse($"{row("FamilyGuid")}", mCurrFamilyGuid)
        gblChildGuid = mCurrChildGuid
        gblFamilyGuid = mCurrFamilyGuid
        txtChildName.Text = $"{row("ChildName")}"
        txtFamilyName.Text = $"{ParamSql.Value("Select concat_ws(' ', GuardiansSurname, GuardiansFirstName) From Families Where FamilyGuid = @f", "@f", mCurrFamilyGuid.ToString)}"
        LoadWeeks()
    End Sub

    ''' <summary>
    ''' Reloads the page of weeks and the family balance; every dialog that may change the account
    ''' comes back through here.
    ''' </summary>
    Private Sub LoadWeeks()
        If mCurrChildGuid = Guid.Empty Then Exit Sub
        Dim page As AccountDataEntryPage = mDataGenerator.GetDataEntryPageYW(clsCentreDetails.CentreYearWeek, Currpage, 12)
        grdAccount.DataSource = mDataGenerator.GetDataEntry(page.StartWeek, page.EndWeek, mCurrChildGuid).Tables("AccountDataEntry")
        For Each key In {"ChildGuid", "FortnightEvenBlock", "IsCurrentYearWeek", "PaymentsExist"}
            grdAccount.RootTable.Columns(key).Visible = False
        Next
        lblWeeks.Text = $"Weeks {page.StartWeek} to {clsYearWeekDates.AddToYW(page.EndWeek, -1)}"
        ' The week row of the centre's current week is the one selected, when the page holds it.
        Dim current = grdAccount.GetRows().FirstOrDefault(Function(r) $"{r.Cells("YearWeek").Value}" = clsCentreDetails.CentreYearWeek)
        If current IsNot Nothing Then grdAccount.MoveToRowIndex(current.Position)
        txtFamilyBalance.Text = FamilyBalance().ToString("n2")
    End Sub

    ''' <summary>
    ''' The family owes what each of its children owes, counted as the receipt screen counts it: the
    ''' child's transactions up to the child's latest transaction date.
    ''' </summary>
    Private Function FamilyBalance() As Decimal
        Dim total As Decimal = 0
        Dim children = ParamSql.Table("Select ChildrenGuid, (Select Max(TransDate) From AccountTransactions Where ChildGuid = c.ChildrenGuid) as LastDate From Children as c Where c.FamilyGuid = @f And c.Visible = True", "@f", mCurrFamilyGuid.ToString)
        For Each child As DataRow In children.Rows
            If Not IsDBNull(child("LastDate")) Then total += Calc_OB_CCS(Guid.Parse($"{child("ChildrenGuid")}"), CDate(child("LastDate")))
        Next
        Return total
    End Function

    ''' <summary>
    ''' The week of the chosen row, or the centre's current week when no row is chosen.
    ''' </summary>
    Private Function SelectedYearWeek() As String
        Dim row = TryCast(grdAccount.GetRow()?.DataRow, DataRowView)
        Return If(row Is Nothing, clsCentreDetails.CentreYearWeek, $"{row("YearWeek")}")
    End Function

    Private Sub btnUpDown_Click(sender As Object, e As EventArgs) Handles btn_Up.Click, btn_Down.Click
        Currpage += If(sender Is btn_Up, -1, 1)
        LoadWeeks()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadWeeks()
    End Sub

    Private Sub btnWeekEntry_Click(sender As Object, e As EventArgs) Handles btnWeekEntry.Click
        OpenWeek()
    End Sub

    Private Sub grdAccount_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdAccount.RowDoubleClick
        OpenWeek()
    End Sub

    Private Sub OpenWeek()
        If mCurrChildGuid = Guid.Empty Then Exit Sub
        Try
            Using frm As New frmAccountEntryWeek(mCurrChildGuid, SelectedYearWeek(), CType(cboTypeOfCare.SelectedValue, TypeOfCare))
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
        LoadWeeks()
    End Sub

    Private Sub btnReceipts_Click(sender As Object, e As EventArgs) Handles btnReceipts.Click
        If mCurrChildGuid = Guid.Empty Then Exit Sub
        Dim yearWeek = SelectedYearWeek()
        Dim addNew As Boolean
        Using frm As New frmAccountEntryReceiptsViewer(mCurrChildGuid, yearWeek, mCurrFamilyGuid)
            frm.ShowDialog(Me)
            addNew = frm.blnAddNewReceiptFromViewer
        End Using
        ' The viewer's Insert button closes it and asks for a new receipt of the same week.
        If addNew Then
            NewReceipt(yearWeek)
        Else
            LoadWeeks()
        End If
    End Sub

    Private Sub btnNewReceipt_Click(sender As Object, e As EventArgs) Handles btnNewReceipt.Click
        If mCurrChildGuid = Guid.Empty Then Exit Sub
        NewReceipt(SelectedYearWeek())
    End Sub

    Private Sub NewReceipt(yearWeek As String)
        Using frm As New frmAccountEntryReceiptsAddNew(mCurrChildGuid, yearWeek, mCurrFamilyGuid)
            frm.ShowDialog(Me)
        End Using
        LoadWeeks()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If mCurrFamilyGuid = Guid.Empty Then Exit Sub
        Using frm As New frmAccountEntryPrintOptions With {.SingleFamilyGuid = mCurrFamilyGuid.ToString}
            frm.ShowDialog(Me)
        End Using
    End Sub
End Class
