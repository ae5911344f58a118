''' <summary>
''' The subsidy entitlement statement: tick the families, choose the weeks, then preview the
''' statements as one PDF document or save one PDF per family in the family statements folder.
''' </summary>
Public Class frmSessionSubsidyFamilySelector

    Private dtFamilies As DataTable

    Private Sub frmSessionSubsidyFamilySelector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFromWeek.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, -4)
        txtToWeek.Text = clsCentreDetails.CentreYearWeek
        dtFamilies = gblDBConnector.GetDataTable("Select Distinct f.FamilyGuid, f.GuardiansSurname, f.GuardiansFirstName, concat_ws(', ', f.GuardiansSurname, f.GuardiansFirstName) as Family
                                                  From Families as f Inner Join Children as c On c.FamilyGuid = f.FamilyGuid
                                                  Where c.Visible = True
                                                  Order By f.GuardiansSurname, f.GuardiansFirstName")
        dtFamilies.Columns.Add("Selected", GetType(Boolean))
        For Each row As DataRow In dtFamilies.Rows
            row("Selected") = False
        Next
        grdFamilies.DataSource = dtFamilies
        For Each key In {"FamilyGuid", "GuardiansSurname", "GuardiansFirstName"}
            grdFamilies.RootTable.Columns(key).Visible = False
        Next
        grdFamilies.RootTable.Columns("Family").EditType = Janus.Windows.GridEX.EditType.NoEdit
    End Sub

    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        Dim value = Not dtFamilies.AsEnumerable().All(Function(r) BoolCheck(r("Selected")))
        For Each row As DataRow In dtFamilies.Rows
            row("Selected") = value
        Next
    End Sub

    ''' <summary>
    ''' The ticked families, or Nothing (with a message) when the weeks or the selection are wrong.
    ''' </summary>
    Private Function SelectedFamilies() As List(Of FamilyDetails)
        grdFamilies.UpdateData()
        If Not clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text, txtToWeek.Text) OrElse txtFromWeek.Text > txtToWeek.Text Then
            Me.ShowErrorMessage("Please enter valid weeks (YYWW), the first not after the last.", "Weeks")
            Return Nothing
        End If
        Dim families = (From row In dtFamilies.AsEnumerable() Where BoolCheck(row("Selected"))
                        Select New FamilyDetails With {.FamilyGuid = $"{row("FamilyGuid")}", .GuardianLastName = $"{row("GuardiansSurname")}", .GuardianFirstName = $"{row("GuardiansFirstName")}"}).ToList()
        If families.Count = 0 Then
            Me.ShowErrorMessage("Please tick at least one family.", "Families")
            Return Nothing
        End If
        Return families
    End Function

    ''' <summary>
    ''' What the statement prints: the statement of entitlement.
    ''' </summary>
    Private Shared Sub StatementOfEntitlement(options As DordaNia.Reports.SubsidyReport.SubsidyReportOptions)
        options.PrintStatementOfEntitlement = True
    End Sub

    Private Async Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        Dim families = SelectedFamilies()
        If families Is Nothing Then Exit Sub
        Try
            Await FamilyStatementReportGenerator.PreviewMultipleEntitlements(families, txtFromWeek.Text, txtToWeek.Text, AddressOf StatementOfEntitlement)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Async Sub btnSavePdf_Click(sender As Object, e As EventArgs) Handles btnSavePdf.Click
        Dim families = SelectedFamilies()
        If families Is Nothing Then Exit Sub
        pnButtons.Enabled = False
        UseWaitCursor = True
        Dim saved As New List(Of String)
        Dim failed As New List(Of String)
        For Each family In families
            lblStatus.Text = $"Saving {family.GuardianName}..."
            Try
                saved.Add(Await FamilyStatementReportGenerator.SaveToLocal(family, txtFromWeek.Text, txtToWeek.Text, AddressOf StatementOfEntitlement, "PDF"))
            Catch ex As Exception
                failed.Add($"{family.GuardianName}: {ex.Message}")
            End Try
        Next
        pnButtons.Enabled = True
        UseWaitCursor = False
        lblStatus.Text = If(saved.Count > 0, $"{saved.Count} statement(s) saved in {IO.Path.GetDirectoryName(saved(0))}", "No statement saved.")
        If failed.Count > 0 Then Me.ShowErrorMessage(String.Join(Environment.NewLine, failed), "Not saved")
    End Sub
End Class
