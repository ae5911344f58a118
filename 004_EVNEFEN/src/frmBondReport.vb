' Builds a bonds and refunds report for one child or all children and shows it in a modal viewer.
' Load fills the child picker, with an " ALL CHILDREN " entry at index 0, and the centre details,
' and sets default dates. Clicking print runs CreateReport, which builds a SQL query from the
' chosen options and awaits RunLongTask. RunLongTask runs the query on a pool thread and turns the
' rows into a BondsReport table with a running balance for each child. For each source row it may
' call CheckForZeroBalance, which drops children whose payment and refund entries add up to zero.
Imports System.Threading.Tasks
Imports MySql.Data.MySqlClient
Imports System.Windows.Threading

Public Class frmBondReport

    Dim ds As New dsBonds
    Dim dtChildrenStart As DataTable
    Dim dtChildrenEnd As DataTable

    ''' <summary>
    ''' When this is not Guid.Empty at load time, LoadChildCombo preselects that child and copies
    ''' its name into mChildsName.
    ''' </summary>
    Dim mChildGuid As Guid = Guid.Empty
    Dim mChildsName As String

    Dim uiDispatcher As Dispatcher


    Private Sub frmBondReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Keeps the dispatcher of the thread running Load, which is the UI thread.
        uiDispatcher = Dispatcher.CurrentDispatcher

        lblDateFrom.Visible = False
        lblDateTo.Visible = False
        dtpFromDate.Visible = False
        dtpToDate.Visible = False
        LoadChildCombo()

        ' Goes back to the first of the month: on the 17th, Now.Day * -1 + 1 is -16, which gives
        ' the 1st.
        dtpFromDate.Value = Now.Date.AddDays(Now.Day * -1 + 1)

        dtChildrenStart = New DataTable
        dtChildrenEnd = New DataTable

        gblDBConnector.FillDataTable(dtChildrenStart, "select Surname, FirstName, concat_ws(' ',Surname, FirstName) as ChildsFullName " &
                                     "from Children " &
                                     "where Visible = " & gblDBConnector.GetBool(True) & " " &
                                     "order by Surname, FirstName")
        gblDBConnector.FillDataTable(dtChildrenEnd, "  select Surname, FirstName, concat_ws(' ',Surname, FirstName) as ChildsFullName " &
                                     "from Children " &
                                     "where Visible = " & gblDBConnector.GetBool(True) & " " &
                                     "order by Surname, FirstName")

        dtpFromDate.Value = DateAdd(DateInterval.Day, Today.Day * -1 + 1, Today)

        dtpToDate.Text = Today.Date

        ' Both tables are cleared before filling, so loading the form again does not add duplicate
        ' rows.
        ds.dtCentreDetails.Clear()
        ds.Bonds.Clear()
        gblDBConnector.FillDataTable(ds.dtCentreDetails, "Select * from CentreDetails")

    End Sub

    Private Function RunLongTask(queryStatement As String) As Task(Of DataSet)
        ' Control values are read here on the UI thread, before Task.Run, because the task must
        ' not touch controls. Zero balances are kept when the box is ticked or when a single child
        ' (index above 0) is picked.
        Dim includeZeroBalances As Boolean = chkZeroBalances.Checked OrElse cmbChildren.SelectedIndex > 0
        Return Task.Run(Function()
                            Dim ds As New DataSet
                            Dim dt As New dsMySql.BondsDataTable

                            dt.TableName = "BondsReport"
                            Dim statDt As DataTable = gblDBConnector.GetDataTable(queryStatement)
                            Dim lastGuid As String = ""
                            Dim runningBalance As Decimal = 0
                            ' Creates the record for the payment
                            For Each detRow In statDt.Rows
                                'check if this child has a zero balance
                                If Not includeZeroBalances Then
                                    ' Each row runs its own database query. A child whose total is
                                    ' zero has every one of their rows skipped.
                                    If CheckForZeroBalance(detRow.item("ChildGuid").ToString) Then
                                        Continue For
                                    End If
                                End If

                                Dim row As DataRow = dt.NewRow()
                                row("ChildsName") = detRow.item("Childsname")
                                row("BondDate") = detRow.item("BondsDate")
                                row("Comments") = detRow.item("Comments")
                                ' The amount goes into BondAmount or RefundAmount according to
                                ' EntryType. Other entry types fill neither column, but Payments
                                ' is always copied.
                                If detRow.item("EntryType") = EntryTypes.BondPayment Then
                                    row("BondAmount") = detRow.item("Payments")
                                End If
                                If detRow.item("EntryType") = EntryTypes.BondRefund Then
                                    row("RefundAmount") = detRow.item("Payments")
                                End If
                                row("Payments") = detRow.item("Payments")

                                ' The balance restarts when ChildGuid changes, so each child's
                                ' rows must be next to each other, which the Childsname ordering
                                ' gives. For example, amounts 200 and -50 give balances 200 and
                                ' then 150, and the next child starts again from 0.
                                If lastGuid <> detRow.item("ChildGuid").ToString Then
                                    runningBalance = 0
                                End If
                                lastGuid = detRow.item("ChildGuid").ToString

                                runningBalance += DecCheck(detRow.item("Payments"))

                                row("RunningBalance") = runningBalance
                                dt.Rows.Add(row)
                            Next

                            ds.Tables.Add(dt)

                            Return ds
                        End Function)
    End Function

    Private Function CheckForZeroBalance(ChildGuid As String) As Boolean
        Dim oResult As Object
        ' Adds up Payments over bond payment and refund entries only. Backslashes and single
        ' quotes in the Guid are escaped for the MySQL string literal.
        oResult = gblDBConnector.GetSQLValue(String.Format("Select Sum(Payments) as Balance From Bonds " &
                                                           "Where ChildGuid = '{0}' " &
                                                           "and (EntryType = ",
                                                           ChildGuid.Replace("\", "\\").Replace("'", "''")) &
                                                           EntryTypes.BondPayment & " " &
                                                           "or EntryType = " & EntryTypes.BondRefund & ")")

        If DecCheck(oResult) = 0 Then Return True
        Return False
    End Function

    Private Sub LoadChildCombo()
        Dim dt As DataTable = gblDBConnector.GetDataTable("select concat_ws(' ',Surname, FirstName)  as ChildsName, ChildrenGuid " &
                                                          "from Children " &
                                                          "where Visible = True " &
                                                          "order by Surname,FirstName")
        dt.TableName = "Children"
        Dim dr As DataRow = dt.NewRow()

        ' This placeholder row carries Guid.Empty and is inserted at position 0, so SelectedIndex
        ' 0 means all children everywhere else in the form. AcceptChanges marks it as unchanged.
        dr("ChildrenGuid") = System.Guid.Empty
        dr("ChildsName") = " ALL CHILDREN "

        dt.Rows.InsertAt(dr, 0)
        dr.AcceptChanges()

        cmbChildren.DataSource = dt
        cmbChildren.DisplayMember = "ChildsName"
        cmbChildren.ValueMember = "ChildrenGuid"

        If mChildGuid <> Guid.Empty Then
            cmbChildren.SelectedValue = mChildGuid
            ' Column 0 of the selected DataRowView is ChildsName.
            mChildsName = cmbChildren.SelectedItem(0)
        End If

    End Sub

    Private Sub cmbChildren_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChildren.SelectedIndexChanged
        ' Column 1 is ChildrenGuid, so only the " ALL CHILDREN " row shows the zero-balance and
        ' deleted-children options.
        chkZeroBalances.Visible = cmbChildren.SelectedItem(1) = System.Guid.Empty.ToString
        chkDeletedChildren.Visible = cmbChildren.SelectedItem(1) = System.Guid.Empty.ToString
    End Sub

    Private Sub chkDateRange_CheckedChanged(sender As Object, e As EventArgs) Handles chkDateRange.CheckedChanged
        lblDateFrom.Visible = chkDateRange.Checked
        lblDateTo.Visible = chkDateRange.Checked
        dtpFromDate.Visible = chkDateRange.Checked
        dtpToDate.Visible = chkDateRange.Checked
    End Sub

    Private Sub radDeletedChildren_CheckedChanged(sender As Object, e As EventArgs)
        ' Picking deleted children hides the picker. Clearing the box shows it again and resets it
        ' to all children.
        If chkDeletedChildren.Checked Then
            cmbChildren.Visible = False
        Else
            cmbChildren.Visible = True
            cmbChildren.SelectedIndex = 0
        End If
    End Sub

    Private Sub chkUpTo_CheckedChanged(sender As Object, e As EventArgs) Handles chkUpTo.CheckedChanged
        dtpAsAt.Visible = chkUpTo.Checked
        If chkUpTo.Checked Then
            ' Ticking "up to" clears the date range, but ticking the date range does not clear "up
            ' to".
            chkDateRange.Checked = Not chkUpTo.Checked
        End If
    End Sub

    Private Async Sub butPrintReport_Click(sender As Object, e As EventArgs) Handles butPrintReport.Click

        ' A report for all children with no date range is the largest, so a waiting message is
        ' shown. DoEvents lets it paint before the await.
        If cmbChildren.SelectedIndex = 0 And chkDateRange.CheckState = CheckState.Unchecked Then
            lblMessageForUser.Visible = True
            Application.DoEvents()
        End If

        Try

            Await CreateReport()


        Catch ex As Exception
            Call FormExtensions.ShowErrorMessage(Me, ex, "Unsuccessful")

        Finally
            ' Runs on success, on an exception and on an early exit, so the message is always
            ' hidden afterwards.
            lblMessageForUser.Visible = False
        End Try

    End Sub

    Private Async Function CreateReport() As Task
        Dim dFromDate As Date = DateCheck(dtpFromDate.Value)
        Dim dToDate As Date = DateCheck(dtpToDate.Value)
        Dim dAsAtDate As Date = DateCheck(dtpAsAt.Value)
        Dim ReportSelectionText As String
        ' This default text is replaced when an as-at date is used.
        ReportSelectionText = "From: " & dFromDate.ToString("dd/MM/yyyy") & "  To: " & dToDate.ToString("dd/MM/yyyy")

        Dim SQLStatement As String = ""
        Dim filters As String = ""
        Dim orderClause As String = ""

        SQLStatement = " Select concat_ws(' ',Surname, FirstName) AS Childsname, " &
                        " Bonds.BondsDate, Bonds.EntryType, Bonds.Comments, Bonds.Bond, Bonds.Payments, Bonds.BondInvoiceNo, Bonds.BondPaymentNo, Bonds.BondCreditNo, Bonds.BondRefundNo, Bonds.ChildGuid " &
                        " From Bonds " &
                        "INNER Join Children " &
                        "On Bonds.ChildGuid = Children.ChildrenGuid "

        ' Each filter added below begins with "and", so it appends to this Where clause.
        filters = " Where EntryType > 10 " &
                    "and Bonds.Visible = True "

        If chkUpTo.Checked Then
            ' Strict less-than leaves out entries dated on the as-at day itself. The Between range
            ' below includes both end dates.
            filters = filters & " and BondsDate < " & SqlDate(dAsAtDate)
            ReportSelectionText = "Bond Register As At: " & dAsAtDate.ToString("dd/MM/yyyy")
        End If

        If chkDateRange.Checked Then
            filters = filters & " and BondsDate Between " & SqlDate(dFromDate) & " and " & SqlDate(dToDate)
        End If

        If cmbChildren.SelectedIndex > 0 Then
            filters += " and ChildGuid  = '" & Replace(Replace(Convert.ToString(cmbChildren.SelectedValue), "\", "\\"), "'", "''") & "'"
        End If

        ' With both boxes ticked, no Children.Visible filter is added. With neither ticked, the
        ' user is told and the method returns before any query runs.
        If chkActiveChildren.Checked And Not chkDeletedChildren.Checked Then
            filters = filters & " and Children.Visible = 1 "
        ElseIf Not chkActiveChildren.Checked And chkDeletedChildren.Checked Then
            filters = filters & " and Children.Visible = 0 "
        ElseIf Not chkActiveChildren.Checked And Not chkDeletedChildren.Checked Then
            MessageBox.Show("Please Select Active Option/s", "Filter Options", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        orderClause = "Order By Childsname, BondsDate "

        ' The await resumes on the UI thread, so the report and the dialog are created there.
        Dim ds As DataSet = Await RunLongTask(SQLStatement & filters & orderClause)
        Dim CR As New crtBondsandRefunds

        'Fill in the basic report data
        CR.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        CR.DataDefinition.FormulaFields("ReportHeading").Text = "'Bonds and Refunds'"
        ' Formula text must be a quoted Crystal string. The selection text holds only fixed words
        ' and formatted dates, so it is not escaped.
        CR.DataDefinition.FormulaFields("ReportSelection").Text = "'" & ReportSelectionText & "'"

        CR.SetDataSource(ds)

        ' ShowDialog blocks until the viewer closes, and only then is the viewer disposed.
        Dim frmV1 As New frmReportsViewer(CR, "Bonds Report")
        frmV1.ShowDialog()
        frmV1.Dispose()

    End Function



End Class
