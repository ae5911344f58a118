''' <summary>
''' CCS family statements: tick the families and the weeks, then show the statements (detailed, or
''' one line a week with Summary), save one PDF per family, or e-mail each family its PDF.
''' </summary>
Public Class frmCCSFamilyStatements

    Private ReadOnly OutputFolder As String = FileManager.Instance.GetFamilyStatementsFolderPath & IO.Path.DirectorySeparatorChar
    Private dtFamilies As DataTable

    Private Sub frmCCSFamilyStatements_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFromWeek.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, -4)
        txtToWeek.Text = clsCentreDetails.CentreYearWeek
        txtSubject.Text = clsCentreDetails.CentreName & " - Family Statement"
        dtFamilies = gblDBConnector.GetDataTable("Select Distinct f.FamilyGuid, concat_ws(', ', f.GuardiansSurname, f.GuardiansFirstName) as Family, f.EMail
                                                  From Families as f Inner Join Children as c On c.FamilyGuid = f.FamilyGuid
                                                  Where c.Visible = True
                                                  Order By f.GuardiansSurname, f.GuardiansFirstName")
        dtFamilies.Columns.Add("Selected", GetType(Boolean))
        For Each row As DataRow In dtFamilies.Rows
            row("Selected") = False
        Next
        grdFamilies.DataSource = dtFamilies
        grdFamilies.RootTable.Columns("FamilyGuid").Visible = False
        grdFamilies.RootTable.Columns("Family").EditType = Janus.Windows.GridEX.EditType.NoEdit
        grdFamilies.RootTable.Columns("EMail").EditType = Janus.Windows.GridEX.EditType.NoEdit
    End Sub

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        Dim value = Not dtFamilies.AsEnumerable().All(Function(r) BoolCheck(r("Selected")))
        For Each row As DataRow In dtFamilies.Rows
            row("Selected") = value
        Next
    End Sub

    Private Sub btnOutput_Click(sender As Object, e As EventArgs) Handles btnPrint.Click, btnPDF.Click, btnEmail.Click
        grdFamilies.UpdateData()
        If Not clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text, txtToWeek.Text) OrElse txtFromWeek.Text > txtToWeek.Text Then
            Me.ShowErrorMessage("Please enter valid weeks (YYWW), the first not after the last.", "Weeks")
            Exit Sub
        End If
        Dim families = dtFamilies.AsEnumerable().Where(Function(r) BoolCheck(r("Selected"))).
                       ToDictionary(Function(r) Guid.Parse($"{r("FamilyGuid")}"), Function(r) $"{r("Family")}")
        If families.Count = 0 Then
            Me.ShowErrorMessage("Please tick at least one family.", "Families")
            Exit Sub
        End If

        Dim maker As CCSFamilyStatementBase
        If chkSummary.Checked Then
            maker = New CCSStatementMakerSummary With {.ReportFormat = "Summary"}
        Else
            maker = New CCSStatementMaker()
        End If
        maker.EmailFolder = OutputFolder
        maker.EmailSubject = txtSubject.Text
        maker.EmailMessage = txtMessage.Text
        maker.EnvelopLayout = chkEnvelop.Checked
        maker.ShowBPAY = chkBpay.Checked
        maker.ShowBond = chkBond.Checked
        maker.ShowClass = chkClass.Checked
        maker.FamilyStatementHeader = "Family Statements"
        maker.FromDate = clsYearWeekDates.GetMondayDateFromYW(txtFromWeek.Text)
        maker.ToDate = clsYearWeekDates.GetSundayDateFromYW(txtToWeek.Text)

        Dim destination = If(sender Is btnPDF, "PDF", If(sender Is btnEmail, "Email", "Print"))
        Dim errors As New List(Of String)
        pnButtons.Enabled = False
        UseWaitCursor = True
        Try
            maker.PrintReport(families, txtFromWeek.Text, txtToWeek.Text, destination,
                              Sub(message, counter)
                                  lblStatus.Text = $"{message} ({counter} of {families.Count})"
                                  Application.DoEvents()
                              End Sub,
                              Sub(failure) errors.Add($"{families(failure.FamilyId)}: {failure.ErrorMessage}"))
            lblStatus.Text = If(destination = "Print", "", $"Done: the statements are in {OutputFolder}")
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            pnButtons.Enabled = True
            UseWaitCursor = False
        End Try
        If errors.Count > 0 Then Me.ShowErrorMessage(String.Join(Environment.NewLine, errors), "Not sent")
    End Sub
End Class
