' Lists enrolments joined to their child and family records in a grid, opens an entitlement dialog
' for a row, synchronises children's estimated hours and percentages, and prints the list. Loading
' runs on a background task: it queries, keeps only the newest row per EnrolmentId, maps status
' codes to display text, binds the grid and keeps the table for printing. Synchronising takes a
' snapshot of every visible child's hours and percentage before the dialog and compares it with
' fresh values afterwards. GetCurrentHours must therefore run before GetNewHours, which reads
' TempEligible.
Imports System.Threading.Tasks
Imports System.Windows.Threading
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.Entitlements
Imports VALLANOR.CCS.Client.Entities.Enrolments
Imports VALLANOR.CCS.Client.Extensions
Imports VALLANOR.CCS.Client.Utils

Public Class frmCCSEnrolmentEntitlementList

#Region " ATTRIBUTES "


    ''' <summary>
    ''' Entitlements returned by the dialog, keyed by EnrolmentId, so a later double-click on the
    ''' same enrolment reuses the stored object. An entry is only added when the dialog returns
    ''' something.
    ''' </summary>
    Private dicEnrolmentEntitlements As New Dictionary(Of String, CcsEntitlement)

    Dim CurrentChildrenTable As DataTable
    ''' <summary>
    ''' One row per child from the snapshot. GetNewHours fills the New columns for changed children
    ''' and deletes the rows of unchanged ones.
    ''' </summary>
    Dim TempEligible As DataTable

    ''' <summary>
    ''' The table last bound to the grid. It stays Nothing until a load succeeds, and PrintReport
    ''' does nothing until then.
    ''' </summary>
    Dim ReportTable As DataTable

#End Region

#Region " METHOD "

    Private Sub frmCCSEnrolmentEntitlement_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Defers the first load until after the form has loaded (once).
        Me.RunOnLoaded(Sub()
                ' Loading runs off the UI thread, so every control change inside LoadEnrolments
                ' goes through Me.Invoke.
                Task.Run(
                    Sub()
                        LoadEnrolments()
                    End Sub
                )
            End Sub)

    End Sub

    Private Sub LoadEnrolments()

        ' The grid is disabled and the wait cursor shown during the load. The Finally block
        ' restores both, even when the query fails.
        Me.Invoke(New MethodInvoker(
                Sub()
                    grdEnrolments.Enabled = False
                    Me.UseWaitCursor = True
                End Sub
            ))

        Try

            Dim Sqlstr As String = String.Empty
            ' Rows with a null or empty EnrolmentId are excluded by the IF/length test. The
            ' aliased EnrolmentStatus column is rewritten below, while the raw latestStatus column
            ' is left untouched.
            Sqlstr = "Select e.EnrolmentId
	                      , concat_ws(' ',c.Surname,',', c.Firstname) as ChildName
	                      , concat_ws(' ',f.GuardiansSurname,',', f.GuardiansFirstname) as GuardianName
                          ,e.LatestStatus as EnrolmentStatus
                          ,e.arrangementStartDate as EnrolmentStartDate
                          ,e.arrangementType
                          ,e.EntitlementPercentage as EstimatedPercentage
                          ,e.EntitlementMaximumHours as EstimatedHours
                          ,e.AbsenceCount
                          ,c.IsEligibleForPreSchoolHours
                          ,e.lastUpdatedDateTime
                          ,e.latestStatus
                    From (CCSEnrolments as e 
	                     Inner Join Children as c On e.ChildGuid = c.ChildrenGuid)
	                     Inner Join Families as f On c.FamilyGuid = f.FamilyGuid
                    Where c.Visible = True And IF(e.EnrolmentId is null, 0, length(e.EnrolmentId)) > 0
                    Order By f.GuardiansSurname, f.GuardiansFirstname"
            Dim dtFamilies As DataTable = Vars.gblDBConnector.GetDataTable(Sqlstr)

            RemoveDuplicatedEnrolments(dtFamilies)

            For Each r As DataRow In dtFamilies.Rows
                ' A code found in the status lookup is replaced by its display text; a code not
                ' found is kept as it is.
                r.Item("EnrolmentStatus") = CCSConstants.Enrolments.Statuses.All.GetOrDefault($"{r("EnrolmentStatus")}", $"{r("EnrolmentStatus")}")
            Next

            Me.Invoke(New MethodInvoker(
                Sub()
                    grdEnrolments.DataSource = dtFamilies
                End Sub
            ))

            ReportTable = dtFamilies

        Catch e As Exception

            Me.ShowErrorMessage(e, "Unsuccessful")

        Finally

            Me.Invoke(New MethodInvoker(
                Sub()
                    grdEnrolments.Enabled = True
                    Me.UseWaitCursor = False
                End Sub
            ))

        End Try

    End Sub

    ''' <summary>
    ''' Keeps one row per EnrolmentId, the one with the latest lastUpdatedDateTime. Example: rows
    ''' for one id updated 1, 5 and 3 March, so the 5 March row is kept and the other two are
    ''' deleted. A timestamp that fails to parse is given DateTime.Now as its default.
    ''' </summary>
    Private Sub RemoveDuplicatedEnrolments(dtEnrolments As DataTable)

        ' Used only as a set of ids. Because the rows are grouped by id, the first row of each
        ' sorted group is the one recorded.
        Dim enrolmentsAlreadyProcessed As New Dictionary(Of String, String)

        For Each enrolmentGroup In dtEnrolments.AsEnumerable _
            .GroupBy(Function(row) $"{row("EnrolmentId")}")

            For Each enrolmentRow In enrolmentGroup _
                .OrderByDescending(Function(r) DateTimeUtils.ParseDateOrDefault(r("lastUpdatedDateTime"), DateTime.Now))

                Dim enrolmentId As String = enrolmentGroup.Key

                If enrolmentsAlreadyProcessed.ContainsKey(enrolmentId) Then 'Already processed

                    enrolmentRow.Delete()

                Else 'First time processed

                    enrolmentsAlreadyProcessed.Add(enrolmentId, "")

                End If

            Next
        Next

        ' Removes the rows marked as deleted, so the grid and the report never see the duplicates.
        dtEnrolments.AcceptChanges()

    End Sub

    Private Sub grdEnrolments_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdEnrolments.RowDoubleClick

        ' Group and header rows are ignored.
        If e.Row.RowType <> Janus.Windows.GridEX.RowType.Record Then Return

        Dim enrolmentId As String = $"{e.Row.DataRow("EnrolmentId")}"

        If dicEnrolmentEntitlements.ContainsKey(enrolmentId) Then
            frmCCSEnrolmentEntitlementDialog.ShowEntitlementDialog(dicEnrolmentEntitlements(enrolmentId))
            Return
        End If

        ' When nothing is cached, the dialog works from the id alone. A Nothing result is not
        ' cached, so the next double-click asks again.
        Dim entitlement As CcsEntitlement = frmCCSEnrolmentEntitlementDialog.ShowEntitlementDialog(enrolmentId)
        If entitlement IsNot Nothing Then dicEnrolmentEntitlements.Add(enrolmentId, entitlement)

    End Sub

    Private Sub btnSynchronisePercentages_Click(sender As Object, e As EventArgs) Handles btnSynchronisePercentages.Click

        ' In kiosk training mode only a description is shown and nothing is synchronised.
        If My.Settings.KM_KioskTrainingModeActivated = True Then

            MessageBox.Show("Updates the Families CCS% and Hours from the CCS System")

        Else

            Call GetCurrentHours()

            Dim frmSynchronise As New frmCCSSynchroniseChildrenEntitlementDialog

            frmSynchronise.ShowDialog()

            ' The reload is not awaited, so GetNewHours runs while it is still going. GetNewHours
            ' reads the Children table directly, not the grid.
            Task.Run(
                Sub()
                    LoadEnrolments()
                End Sub
            )

            Call GetNewHours()

        End If

    End Sub

    Private Sub GetCurrentHours()

        TempEligible = New DataTable
        TempEligible.Columns.Add("ChildrenGUID")
        TempEligible.Columns.Add("ChildsName")
        TempEligible.Columns.Add("OldHours", GetType(Decimal))
        TempEligible.Columns.Add("OldPercentage", GetType(Decimal))
        TempEligible.Columns.Add("NewHours", GetType(Decimal))
        TempEligible.Columns.Add("NewPercentage", GetType(Decimal))
        TempEligible.Columns.Add("FamilyBenefitsHaveChanged", GetType(Boolean))

        ' Visible children with a non-empty GUID, with names formatted as "Surname, FirstName".
        CurrentChildrenTable = Vars.gblDBConnector.GetDataTable("Select ChildEstimatedHours, ChildEstimatedPercentage, ChildrenGUID,  concat_ws(', ',Surname, FirstName) as ChildsName From Children Where Visible = True  And IF(ChildrenGuid is null, 0, length(ChildrenGuid)) > 0  Order By Surname, Firstname")

        For Each R As DataRow In CurrentChildrenTable.Rows

            Dim TempRow As DataRow = TempEligible.NewRow
            TempRow("ChildrenGUID") = R("ChildrenGUID")
            TempRow("ChildsName") = R("ChildsName")
            TempRow("OldHours") = R("ChildEstimatedHours")
            TempRow("OldPercentage") = R("ChildEstimatedPercentage")
            TempEligible.Rows.Add(TempRow)

        Next

        TempEligible.AcceptChanges()

    End Sub

    Private Sub GetNewHours()

        ' Uses the same filter as the snapshot, so GUIDs match. A child that is absent from the
        ' snapshot is skipped.
        Dim CurrentChildrenTable As DataTable = Vars.gblDBConnector.GetDataTable("Select ChildEstimatedHours, ChildEstimatedPercentage, ChildrenGUID, concat_ws(' ',Children.Surname, Children.FirstName) as ChildsName From Children Where Visible = True And IF(ChildrenGuid is null, 0, length(ChildrenGuid)) > 0 Order By Surname, Firstname")

        For Each R As DataRow In CurrentChildrenTable.Rows

            Dim TempRow As DataRow = TempEligible.Select($"ChildrenGUID = '{R("ChildrenGUID")}'").FirstOrDefault
            If TempRow Is Nothing Then Continue For

            ' Example: old values 30 hours and 50%, new values 36 hours and 50%. The row is kept
            ' with NewHours 36 and NewPercentage 50, and it is deleted only when both pairs match.
            If DecCheck($"{TempRow("OldHours")}") = DecCheck(R("ChildEstimatedHours")) And DecCheck($"{TempRow("OldPercentage")}") = DecCheck(R("ChildEstimatedPercentage")) Then

                TempRow.Delete()

            Else

                TempRow("NewHours") = R("ChildEstimatedHours")
                TempRow("NewPercentage") = R("ChildEstimatedPercentage")

            End If

        Next

        ' The remaining rows are the changed children, plus any snapshot child missing from this
        ' query, whose New columns stay empty.
        TempEligible.AcceptChanges()

        If TempEligible.Rows.Count > 0 Then

            ' The updates form opens non-modally under the same MDI parent as this form.
            Dim frm As New frmCCSEnrolmentDisplayUpdates(TempEligible)
            frm.MdiParent = Me.MdiParent
            frm.Show()

        Else

            MsgBox("No changes since last update.", , "CCS Updates")

        End If

    End Sub

    Private Sub PrintReport()

        If ReportTable Is Nothing Then Return

        Dim ReportsDataSet As New DataSet

        Dim rpt As New crtEnrolmentList

        ' The centre name is wrapped in single quotes with inner quotes doubled, making it a
        ' formula string literal. Example: Kids' Corner becomes 'Kids'' Corner'.
        rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        rpt.SetDataSource(ReportTable)

        Dim ReportViewer As New frmReportsViewer(rpt, "Enrolment Updates")

        ReportViewer.ShowDialog()

    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click

        PrintReport()

    End Sub

#End Region

End Class
