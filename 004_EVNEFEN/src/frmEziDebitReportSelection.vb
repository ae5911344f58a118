' Builds and shows a Crystal report of EziDebit transactions for a chosen upload date range and,
' optionally, one family. On load the form defaults to the last seven days and fills the family
' list with an "All" entry first. Printing queries transactions joined to families and children,
' drops rows for other families, loads the rest into the typed report table, and lets ProcessData
' derive names and a status text before the report opens in a viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Public Class frmEziDebitReportSelection
    ''' <summary>
    ''' Holds the Families table behind the family combo; btnPrint_Click declares its own local ds,
    ''' which hides this field.
    ''' </summary>
    Private ds As New DataSet

    ''' <summary>
    ''' OnLoad resets both pickers to the last seven days, so these dates only last if the call
    ''' comes after the form has loaded.
    ''' </summary>
    Public Sub SetDates(ByVal from As Date, ByVal [to] As Date)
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
        dtpToDate.Value = Today()
        dtpToDate.Checked = True

        ' Only visible families paying by EziDebit are offered.
        Dim dt As DataTable = gblDBConnector.GetDataTable("Select concat(GuardiansSurname, ' ', GuardiansFirstName)  as GuardianName, FamilyGUID from Families where Visible = " & gblDBConnector.GetBool(True) & " and EziDebit = " & gblDBConnector.GetBool(True) & "  order by GuardiansSurname,GuardiansFirstName")
        dt.TableName = "Families"
        ds.Tables.Add(dt)

        ' The "All" row has a null FamilyGUID and is inserted at index 0 so it is the first,
        ' default choice; the print filter keys on its text, not its value.
        Dim dr As DataRow
        dr = dt.NewRow
        dr("FamilyGUID") = DBNull.Value
        dr("GuardianName") = "All"
        dt.Rows.InsertAt(dr, 0)
        dr.AcceptChanges()
        cmbFamily.DataSource = dt
        cmbFamily.DisplayMember = "GuardianName"
        cmbFamily.ValueMember = "FamilyGUID"

        ' Called last so any Load handlers see the combos already filled.
        MyBase.OnLoad(e)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        lblGatheringData.Visible = True

        Dim ds As New dsEziPayments
        Dim dtAllEziPayments As New dsEziPayments.EziDebitReportDataTable

        Dim sCriteria As String = ""
        ' An unchecked From picker falls back to this early date, and an unchecked To picker to
        ' tomorrow, so uploads from any time today are included.
        Dim dtFrom As Date = #1/1/1980#
        Dim dtTo As Date = Today.AddDays(1)

        If dtpFromDate.Checked Then
            dtFrom = dtpFromDate.Value.Date
        End If

        If dtpToDate.Checked Then
            dtTo = dtpToDate.Value.Date
            ' The query uses a strict "<" upper bound, so one day is added: with To set to 5
            ' March, the bound is < 6 March and uploads at any time on 5 March are kept.
            dtTo = dtTo.AddDays(1)
        End If

        sCriteria = "SELECT 
                        EziDebitTransactions.KMStatus as EziKMStatus, EziDebitTransactions.UploadedDate, EziDebitTransactions.UploadedAmount, EziDebitTransactions.EziDebitDate, EziDebitTransactions.EziSettlementDate, EziDebitTransactions.EziPaymentStatus, EziDebitTransactions.EziBankFailedReason, EziDebitTransactions.EziScheduledAmount, EziDebitTransactions.EziPaymentAmount, EziDebitTransactions.KMReceiptId, 
                        Families.GuardiansSurname, Families.GuardiansFirstName, Families.FamilyGUID, 
                        Children.Surname, Children.FirstName
                    FROM 
                        (EziDebitTransactions LEFT Outer JOIN 
                        Families ON EziDebitTransactions.FamilyGuid = Families.FamilyGUID) 
                        INNER JOIN Children ON EziDebitTransactions.ChildGuid = Children.ChildrenGUID 
                    Where  
                        EziDebitTransactions.UploadedDate >= " + SqlDate(dtFrom) + " and    EziDebitTransactions.UploadedDate < " + SqlDate(dtTo) + "
                    Order By 
                        EziDebitTransactions.UploadedDate, Families.GuardiansSurname, Families.GuardiansFirstName "


        Select Case UCase(cboTransactionType.Text)
            Case "ALL"
                sCriteria = ""
            Case "PROCESSED SUCCESSFUL"
                sCriteria = ""
            Case "PROCESSED FAILED"
                sCriteria = ""
        End Select

        Dim dt As DataTable = gblDBConnector.GetDataTable(sCriteria)

        If cmbFamily.Text <> "All" Then
            For Each dr As DataRow In dt.Rows
                ' With a single family chosen, rows with no family are dropped too, as are rows
                ' whose GUID differs from the selection.
                If IsDBNull(dr("FamilyGUID")) OrElse dr("FamilyGUID") <> cmbFamily.SelectedValue Then
                    dr.Delete()
                End If
            Next
        End If

        ' The rows kept (a reader skips the deleted ones) become the report's EziReport rows, whose
        ' old lengths are not enforced, and get their names and reasons.
        ds.EnforceConstraints = False
        ds.EziReport.Load(dt.CreateDataReader())
        ProcessData(ds.EziReport)

        lblGatheringData.Visible = False

        Dim rpt As New rptEziPayment
        rpt.SetDataSource(ds)


        ' The centre name becomes a quoted Crystal string literal, and its apostrophes are
        ' stripped so they cannot end it early: "Kid's Place" gives 'Kids Place'.
        rpt.DataDefinition.FormulaFields("CenterName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "") + "'"
        Dim _viewer As New frmReportsViewer(rpt, "Ezi Payments")
        _viewer.Show()
    End Sub

    Private Sub ProcessData(dt As dsEziPayments.EziReportDataTable)
        For Each dr As dsEziPayments.EziReportRow In dt.Rows

            ' ParentName and ChildName are built as "Surname FirstName", skipping whichever part
            ' is null.
            Dim parentName As String = ""
            If Not dr.IsGuardiansSurnameNull Then parentName += dr.GuardiansSurname + " "
            If Not dr.IsGuardiansFirstNameNull Then parentName += dr.GuardiansFirstName
            dr.ParentName = parentName

            parentName = ""
            If Not dr.IsSurnameNull Then parentName += dr.Surname + " "
            If Not dr.IsFirstNameNull Then parentName += dr.FirstName
            dr.ChildName = parentName

            If dr.IsEziBankFailedReasonNull Then dr.EziBankFailedReason = ""

            ' A status of "S" reads "Successful". Any other status prefixes the bank reason with
            ' "* ", so an empty reason becomes "*". A null status leaves the reason as it is.
            If Not dr.IsEziPaymentStatusNull() Then
                If dr.EziPaymentStatus = "S" Then
                    dr.EziBankFailedReason = "Successful"
                Else
                    dr.EziBankFailedReason = "* " + dr.EziBankFailedReason
                End If
            End If

            If Not dr.IsEziKMStatusNull() Then
                ' An unallocated KM status overrides the bank reason.
                If dr.EziKMStatus = "UNALLOC" Then
                    dr.EziBankFailedReason = "Unallocated"
                End If
            End If

            ' Only a reason that is still blank falls back to the KM status.
            If Trim(dr.EziBankFailedReason) = "" Then dr.EziBankFailedReason = dr.EziKMStatus

        Next
    End Sub

End Class
