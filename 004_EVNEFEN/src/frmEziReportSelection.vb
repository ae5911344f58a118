' Builds and shows the Ezi payments report from a date range, a transaction type and either one
' EziDebit family or all of them. Loading fills the family list with a leading "All" row. Printing
' fills a typed dataset through the table adapter, drops other families' rows, derives names and
' status text in ProcessData, then passes the dataset to the report viewer.
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmEziReportSelection
    Dim ds As New DataSet
    ''' <summary>
    ''' OnLoad assigns both pickers itself, so values set here before the form loads are replaced by
    ''' the last-week defaults.
    ''' </summary>
    Public Sub SetDates(ByVal from As DateTime, ByVal [to] As DateTime)
        dtpFromDate.Value = from
        dtpFromDate.Checked = True
        dtpToDate.Value = [to]
        dtpToDate.Checked = True
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        lblGatheringData.Visible = False
        cboTransactionType.SelectedIndex = 0
        dtpFromDate.Value = Today.AddDays(-7)
        dtpFromDate.Checked = True
        dtpToDate.Value = Today
        dtpToDate.Checked = True
        ' Lists only visible families flagged for EziDebit, named "Surname FirstName" and sorted
        ' that way; GetBool supplies the database's boolean literal.
        Dim dt As DataTable = gblDBConnector.GetDataTable("select concat_ws(' ', GuardiansSurname, GuardiansFirstName)  as GuardianName,ID from Families where Visible = " & gblDBConnector.GetBool(True) & " and EziDebit = " & gblDBConnector.GetBool(True) & "  order by GuardiansSurname,GuardiansFirstName")
        dt.TableName = "Families"
        ds.Tables.Add(dt)
        Dim dr As DataRow = dt.NewRow
        ' The "All" row has a null ID and sits at index 0, so it is the default selection;
        ' AcceptChanges keeps it from being a pending insert.
        dr("ID") = DBNull.Value : dr("GuardianName") = "All"
        dt.Rows.InsertAt(dr, 0) : dr.AcceptChanges()
        cmbFamily.DataSource = dt : cmbFamily.DisplayMember = "GuardianName" : cmbFamily.ValueMember = "ID"
        MyBase.OnLoad(e)
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        lblGatheringData.Visible = True
        lblGatheringData.Refresh()
        Dim dsTx As New dsEziPayments
        Dim daTx As New dsEziPaymentsTableAdapters.EziReportTableAdapter
        Dim fromDate, toDate As DateTime
        ' With a picker unticked, the range falls back to 1 Jan 1980 or to tomorrow.
        fromDate = New DateTime(1980, 1, 1)
        toDate = Today.AddDays(1)
        If dtpFromDate.Checked Then
            fromDate = dtpFromDate.Value.Date()
        End If
        If dtpToDate.Checked Then
            toDate = dtpToDate.Value.Date()
            ' The bound becomes the next midnight so times on the chosen day fall below it, e.g.
            ' picking 5 March gives 6 March 00:00.
            toDate = toDate.AddDays(1)
        End If

        ' Matching ignores case; any other text leaves the table empty.
        Select Case UCase(cboTransactionType.Text)
            Case "ALL"
                daTx.FillAll(dsTx.EziReport, fromDate, toDate)
            Case "PROCESSED SUCCESSFUL"
                daTx.FillSuccessful(dsTx.EziReport, fromDate, toDate)
            Case "PROCESSED FAILED"
                daTx.FillUnSuccessful(dsTx.EziReport, fromDate, toDate)
        End Select
        ' Filtering happens in memory after the fill. Delete only marks rows during the loop, and
        ' AcceptChanges below removes them before ProcessData runs.
        If cmbFamily.Text <> "All" Then
            For Each agr As dsEziPayments.EziReportRow In dsTx.EziReport.Rows
                If agr("FamilyID") <> cmbFamily.SelectedValue Then
                    agr.Delete()
                End If
            Next
        End If
        dsTx.EziReport.AcceptChanges()
        ProcessData(dsTx.EziReport)
        lblGatheringData.Visible = False
        Dim rpt As New rptEziPayment
        rpt.SetDataSource(dsTx)
        ' Apostrophes are stripped because the name is wrapped in single quotes as a formula
        ' string literal.
        rpt.DataDefinition.FormulaFields.Item("CenterName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
        Dim rptViewer As New frmReportsViewer(rpt, "Ezi Payments")
        rptViewer.Show()
    End Sub
    Private Sub ProcessData(ByVal dt As dsEziPayments.EziReportDataTable)
        For Each dr As dsEziPayments.EziReportRow In dt.Rows
            Dim cstring As String = ""
            If Not dr.IsGuardiansSurnameNull() Then
                cstring &= dr.GuardiansSurname & " "
            End If
            If Not dr.IsGuardiansFirstNameNull() Then
                cstring &= dr.GuardiansFirstName
            End If
            dr.ParentName = cstring
            cstring = ""
            If Not dr.IsSurnameNull() Then
                cstring &= dr.Surname & " "
            End If
            If Not dr.IsFirstNameNull() Then
                cstring &= dr.FirstName
            End If

            dr.ChildName = cstring
            ' Null reasons become empty. Status "S" shows "Successful", and any other status gets
            ' a "* " prefix. "UNALLOC" overrides both.
            If dr.IsEziBankFailedReasonNull Then
                dr.EziBankFailedReason = ""
            End If
            If Not dr.IsEziPaymentStatusNull Then
                If dr.EziPaymentStatus = "S" Then
                    dr.EziBankFailedReason = "Successful"
                Else
                    dr.EziBankFailedReason = "* " & dr.EziBankFailedReason
                End If
            End If
            If Not dr.IsEziKMStatusNull Then
                If dr.EziKMStatus = "UNALLOC" Then
                    dr.EziBankFailedReason = "Unallocated"
                End If
            End If
            ' A failed row with no reason holds only "* ", which trims to blank, so the KM status
            ' is shown instead.
            If Trim(dr.EziBankFailedReason) = "" AndAlso Not dr.IsEziKMStatusNull Then
                dr.EziBankFailedReason = dr.EziKMStatus
            End If
        Next
    End Sub


End Class
