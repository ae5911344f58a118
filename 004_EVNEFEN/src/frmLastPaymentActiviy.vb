''' <summary>
''' Payment activity: each family with children here, its last receipt (date and amount), the days
''' since, and what it owes by the account summary. Optionally only the families that have paid
''' nothing since a date, or only those owing.
''' </summary>
Public Class frmLastPaymentActiviy

    Private Sub frmLastPaymentActiviy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpSince.Value = Date.Today.AddDays(-14)
        LoadActivity()
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        LoadActivity()
    End Sub

    Private Sub LoadActivity()
        Dim dt = ParamSql.Table("Select f.FamilyGuid, concat_ws(', ', f.GuardiansSurname, f.GuardiansFirstName) as Family,
                                        (Select Max(r.ReceiptDate) From Receipt as r Where r.FamilyGuid = f.FamilyGuid) as LastPaymentDate,
                                        (Select r.TotalAmount From Receipt as r Where r.FamilyGuid = f.FamilyGuid Order By r.ReceiptDate Desc, r.ReceiptNo Desc Limit 1) as LastPaymentAmount,
                                        (Select Sum(IFNULL(s.AmountDue, 0) - (IFNULL(s.AmountPaid, 0) + IFNULL(s.StateFundingAmount, 0)) + IFNULL(s.RefundGiven, 0))
                                           From AccountSummary as s Where s.FamilyGuid = f.FamilyGuid) as Balance
                                 From Families as f
                                 Where Exists (Select 1 From Children as c Where c.FamilyGuid = f.FamilyGuid And c.Visible = True)
                                 Having (@all Or LastPaymentDate Is Null Or LastPaymentDate < @since) And (Not @owing Or Balance > 0)
                                 Order By LastPaymentDate, Family",
                                "@all", Not chkNoPaymentSince.Checked, "@since", dtpSince.Value.Date, "@owing", chkOwingOnly.Checked)
        dt.Columns.Add("DaysSincePayment", GetType(Integer))
        For Each row As DataRow In dt.Rows
            If Not IsDBNull(row("LastPaymentDate")) Then row("DaysSincePayment") = (Date.Today - CDate(row("LastPaymentDate")).Date).Days
        Next
        grdActivity.DataSource = dt
        grdActivity.RootTable.Columns("FamilyGuid").Visible = False
        lblCount.Text = $"{dt.Rows.Count} famil{If(dt.Rows.Count = 1, "y", "ies")}, owing {DecCheck(dt.Compute("Sum(Balance)", "")):c}"
    End Sub
End Class
