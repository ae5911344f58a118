' Opens the application's report, query, utility and setup screens as MDI children of the main
' window, and reads and writes two centre-wide settings in the CentreDetails table. Most menu
' handlers point a form's default instance at this window and show it, so a second click brings
' back the open window. A few handlers create a new form on each click. Four keep their own field
' and create a new form only when that field is empty or its form has been disposed. The GUID
' helpers and the colour handler each open their own connection from gblConnectionString and close
' it in a Finally block; their updates touch every CentreDetails row, and the GUID read takes the
' first row returned.
Imports MySql.Data.MySqlClient

Partial Public Class frmMDIParent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores guid in CentreDetailsGUID on every CentreDetails row, because the statement has no
    ''' WHERE clause. A Nothing argument is stored as an empty string through If(guid, ""). Any
    ''' error is rethrown unchanged, so the caller must handle it.
    ''' </summary>
    Private Function UpdateCentreGUID(ByVal guid As String) As Boolean

        Dim lconnection As New MySqlConnection(gblConnectionString)
        Dim lCommand As MySqlCommand
        Try
            lconnection.Open()
            lCommand = New MySqlCommand("update CentreDetails set CentreDetailsGUID = @guid", lconnection)
            lCommand.Parameters.AddWithValue("@guid", If(guid, ""))

            ' ExecuteNonQuery returns the count of affected rows: a table with one centre row
            ' gives 1 and so True, and an empty table gives 0 and so False.
            If (lCommand.ExecuteNonQuery > 0) Then
                UpdateCentreGUID = True
            Else
                UpdateCentreGUID = False
            End If

        Catch ex As Exception
            ' Throw with no argument keeps the original stack trace, and the Finally block still
            ' closes the connection as the exception leaves.
            Throw
        Finally
            lconnection.Close()

        End Try
    End Function

    ''' <summary>
    ''' Returns the CentreDetailsGUID of the first row the query returns. It returns an empty string
    ''' when no connection string is configured or the table has no rows, and rethrows open or query
    ''' errors after closing the connection.
    ''' </summary>
    Private Function GetCentreGUID() As String
        'THey haven't setup the connection yet

        Dim lconnection As New MySqlConnection(gblConnectionString)
        Dim lCommand As MySqlCommand
        Dim lCentreGUID As String = ""

        ' The check comes before Open, so the method returns a value without trying to reach a
        ' database when no connection has been configured.
        If gblConnectionString = "" Then
            Return ""
        End If

        Try
            lconnection.Open()
            lCommand = New MySqlCommand("select CentreDetailsGUID from CentreDetails", lconnection)

            Dim lReader As IDataReader
            lReader = lCommand.ExecuteReader
            ' Only the first row is read, whatever the row count; a NULL column becomes an empty
            ' string because DBNull.ToString returns String.Empty.
            If lReader.Read Then

                lCentreGUID = lReader.Item(0).ToString

            End If
        Catch ex As Exception
            ' The exception passes to the caller with its stack trace intact once Finally has
            ' closed the connection.
            Throw
        Finally
            lconnection.Close()

        End Try

        Return lCentreGUID

    End Function


    Private Sub DownloadPaymentsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DownloadPaymentsToolStripMenuItem.Click
        ' Uses the form's default instance, so a click while the window is open shows that same
        ' window again; once it has been closed, the next access creates a fresh instance.
        frmEziDownload.MdiParent = Me
        frmEziDownload.Show()
    End Sub

    Private Sub EziPaymentReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EziPaymentReportToolStripMenuItem.Click
        frmEziReportSelection.MdiParent = Me
        frmEziReportSelection.Show()
    End Sub

    Private Sub ManageListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageListToolStripMenuItem.Click
        frmFamilyList.MdiParent = Me
        frmFamilyList.Show()
    End Sub

    ''' <summary>
    ''' Asks the operating system shell to open a fixed download address with whatever program is
    ''' associated with it, outside this application's windows.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.teamviewer.com/download/TeamViewerQS_en.exe")
    End Sub


    ''' <summary>
    ''' Lets the user pick a colour and stores it in CentreDetails as an ARGB integer. It then
    ''' updates the cached centre setting and repaints through SetBackColor. A failure in the update
    ''' is shown in a message box, and the cache and repaint steps are skipped, so the displayed
    ''' colour stays as it was.
    ''' </summary>
    Private Sub BackgroundColorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BackgroundColorToolStripMenuItem.Click
        Dim colorDlg As New ColorDialog

        ' Cancelling the dialog skips all database work and goes straight to disposing the dialog.
        If (colorDlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim newColor As System.Drawing.Color
            Dim ColorCode As Integer

            newColor = colorDlg.Color
            Dim cnnection As MySqlConnection = New MySqlConnection(gblConnectionString)
            Try
                ' ToArgb packs alpha, red, green and blue into one signed Integer. For example,
                ' opaque red is &HFFFF0000, which reads as -65536. Opaque colours, whose alpha
                ' byte is 255, always come out negative.
                ColorCode = newColor.ToArgb()
                ' The value is an Integer, so concatenating it adds only digits and a possible
                ' minus sign to the SQL. The statement has no row filter, so every CentreDetails
                ' row receives the colour.
                Dim lSql = "update CentreDetails Set BackGroundColourCode = " & ColorCode
                Dim command As MySqlCommand
                command = New MySqlCommand(lSql, cnnection)
                cnnection.Open()
                command.ExecuteNonQuery()
                cnnection.Close()
                ' Setting the variable to Nothing after the explicit Close makes the Finally check
                ' skip a second close on success; if an error occurs before this point, Finally
                ' closes the connection instead.
                cnnection = Nothing

                ' The cache is updated only after the database write succeeds, which keeps the
                ' in-memory setting in step with the stored one before the repaint.
                clsCentreDetails.BackGroundColour = ColorCode
                SetBackColor()
            Catch ex As Exception
                ' The error is reported here and not rethrown, so the menu click never raises an
                ' exception to the caller.
                MsgBox(ex.Message)
            Finally

                If cnnection IsNot Nothing Then cnnection.Close()

            End Try

        End If
        ' The dialog is disposed whether or not the user confirmed, because the Try block catches
        ' any database error before this line.
        colorDlg.Dispose()
    End Sub

    Private Sub CreditCheckerToolStripButton_Click(sender As System.Object, e As System.EventArgs)
        frmCreditChecker.MdiParent = Me
        frmCreditChecker.Show()
    End Sub

    Private Sub CustomFamilyStatementToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        frmFamilyStatements.MdiParent = Me
        frmFamilyStatements.Show()
    End Sub

    Private Sub StatementMessageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StatementMessageToolStripMenuItem.Click
        frmStatementMessage.MdiParent = Me
        frmStatementMessage.Show()
    End Sub

    Private Sub ClassesSessionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClassesSessionsToolStripMenuItem.Click
        frmClassList.MdiParent = Me
        frmClassList.Show()
    End Sub

    Private Sub CCMSSessionTypesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CCMSSessionTypesToolStripMenuItem.Click
        frmCCMSSessionTypeReport.MdiParent = Me
        frmCCMSSessionTypeReport.Show()
    End Sub

    Private Sub ClassificationCodesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClassificationCodesToolStripMenuItem.Click
        frmClassificationCodes.MdiParent = Me
        frmClassificationCodes.Show()
    End Sub

    Private Sub RollsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RollsToolStripMenuItem.Click

        ' A new instance is created on each click, so several roll selection windows can be open
        ' at the same time.
        Dim screen As New frmRollReportSelection(False, "", "")
        screen.MdiParent = Me

        screen.Show()
    End Sub

    Private Sub CreateISSClaimToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateISSClaimToolStripMenuItem.Click
        frmCreateClaim.MdiParent = Me
        frmCreateClaim.Show()
    End Sub


    Private Sub QueryISClaimToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles QueryISClaimToolStripMenuItem.Click
        frmQryISS.MdiParent = Me
        frmQryISS.Show()
    End Sub

    Private Sub QueryISInnovationCasesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles QueryISInnovationCasesToolStripMenuItem.Click
        frmQryISInovationCases.MdiParent = Me
        frmQryISInovationCases.Show()
    End Sub

    ''' <summary>
    ''' SyncWithFamilyID runs after Show, so the first time the window appears its Load event has
    ''' already run before the sync call.
    ''' </summary>
    Private Sub tsbFamilies_Click(sender As System.Object, e As System.EventArgs) Handles tsbFamilies.Click
        frmParent.MdiParent = Me
        frmParent.Show()

        frmParent.SyncWithFamilyID()
    End Sub

    Private Sub CCMSEnrolmentsToolStripMenuItem1_Click_1(sender As System.Object, e As System.EventArgs) Handles CCMSEnrolmentsToolStripMenuItem1.Click
        ' Keeps one enrolments window in the Screen_Report_CCMSEnrollments field: an open window
        ' is brought to the front, and an empty field or a disposed window leads to a new
        ' instance. The IsDisposed check matters because the field still refers to the form after
        ' the user closes it, and showing a disposed form throws ObjectDisposedException.
        If IsNothing(Screen_Report_CCMSEnrollments) = False Then
            If Screen_Report_CCMSEnrollments.IsDisposed = False Then
                Screen_Report_CCMSEnrollments.BringToFront()
            Else
                Screen_Report_CCMSEnrollments = New frmCCMSEnrollments
                Screen_Report_CCMSEnrollments.MdiParent = Me
                Screen_Report_CCMSEnrollments.Show()

            End If
        Else
            Screen_Report_CCMSEnrollments = New frmCCMSEnrollments
            Screen_Report_CCMSEnrollments.MdiParent = Me
            Screen_Report_CCMSEnrollments.Show()
        End If


    End Sub

    Private Sub ContactDetailsToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles ContactDetailsToolStripMenuItem.Click
        ' Same single-window rule as the enrolments report, but with its own field, so the two
        ' reports can be open side by side.
        If IsNothing(Screen_Report_CCMSEnrollmentsConectDet) = False Then
            If Screen_Report_CCMSEnrollmentsConectDet.IsDisposed = False Then
                Screen_Report_CCMSEnrollmentsConectDet.BringToFront()
            Else
                Screen_Report_CCMSEnrollmentsConectDet = New frmCCMSEnrolmentsContactDet
                Screen_Report_CCMSEnrollmentsConectDet.MdiParent = Me
                Screen_Report_CCMSEnrollmentsConectDet.Show()

            End If
        Else
            Screen_Report_CCMSEnrollmentsConectDet = New frmCCMSEnrolmentsContactDet
            Screen_Report_CCMSEnrollmentsConectDet.MdiParent = Me
            Screen_Report_CCMSEnrollmentsConectDet.Show()
        End If
    End Sub

    Private Sub FeeReliefToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles FeeReliefToolStripMenuItem.Click

        ' Same reuse-or-recreate rule, tracked in Screen_Report_CCMSPayments.
        If IsNothing(Screen_Report_CCMSPayments) = False Then
            If Screen_Report_CCMSPayments.IsDisposed = False Then
                Screen_Report_CCMSPayments.BringToFront()
            Else
                Screen_Report_CCMSPayments = New frmCCMSPayments
                Screen_Report_CCMSPayments.MdiParent = Me
                Screen_Report_CCMSPayments.Show()
            End If
        Else
            Screen_Report_CCMSPayments = New frmCCMSPayments
            Screen_Report_CCMSPayments.MdiParent = Me
            Screen_Report_CCMSPayments.Show()
        End If

    End Sub

    Private Sub EnrolmentAdvanceToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles EnrolmentAdvanceToolStripMenuItem.Click
        frmCCMSEnrolmentAdv.MdiParent = Me
        frmCCMSEnrolmentAdv.Show()
    End Sub

    Private Sub CCMSRemittanceToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles CCMSRemittanceToolStripMenuItem.Click
        frmRemittancev2.MdiParent = Me
        frmRemittancev2.Show()
    End Sub

    Private Sub tsbChildren_Click(sender As System.Object, e As System.EventArgs) Handles tsbChildren.Click
        frmChildren.MdiParent = Me
        frmChildren.Show()
        ' As with families, SyncWithChildID is called once Show has loaded the form.
        frmChildren.SyncWithChildID()
    End Sub

    Private Sub PaymentsReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PaymentsReportToolStripMenuItem.Click
        frmPaymentReportSelection.MdiParent = Me
        frmPaymentReportSelection.Show()
    End Sub

    Private Sub WaitingListFamiliesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WaitingListFamiliesToolStripMenuItem.Click
        frmWaitingListFamilies.MdiParent = Me
        frmWaitingListFamilies.Show()
    End Sub

    Private Sub WaitingListChildrenToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles WaitingListChildrenToolStripMenuItem1.Click
        frmWaitingListChildren.MdiParent = Me
        frmWaitingListChildren.Show()
    End Sub

    Private Sub WaitingListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WaitingListToolStripMenuItem.Click
        frmWaitingList.MdiParent = Me
        frmWaitingList.Show()
    End Sub

    Private Sub SurchargesReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SurchargesReportToolStripMenuItem.Click
        frmSurchargesReportSelection.MdiParent = Me
        frmSurchargesReportSelection.Show()
    End Sub

    Private Sub CCExpiryCheckerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CCExpiryCheckerToolStripMenuItem.Click
        frmExpiryList.MdiParent = Me
        frmExpiryList.Show()
    End Sub

    Private Sub ISSCasePaymentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ISSCasePaymentToolStripMenuItem.Click
        frmISSReportSelection.MdiParent = Me
        frmISSReportSelection.Show()
    End Sub

    Private Sub tsbGenerate_Click(sender As System.Object, e As System.EventArgs) Handles tsbGenerate.Click

        frmGenerateFeeCCS.MdiParent = Me
        frmGenerateFeeCCS.Show()

    End Sub

    Private Sub AbsencesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AbsencesToolStripMenuItem.Click
        frmAbsencesReport.MdiParent = Me
        frmAbsencesReport.Show()
    End Sub

    Private Sub CentreDetailsToolStripMenuItem1_Click_1(sender As System.Object, e As System.EventArgs)
        ' Opens the same default instance as CentreDetailsToolStripMenuItem3_Click, so both
        ' entries lead to one shared window.
        frmCCMSApprovalCentre.MdiParent = Me
        frmCCMSApprovalCentre.Show()
    End Sub

    Private Sub UserAllocationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        frmUserAllocation.MdiParent = Me
        frmUserAllocation.Show()
    End Sub

    Private Sub FeeDetailsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Shares the frmCCBApprovalsFees default instance with
        ' FeeDetailsForMyChildToolStripMenuItem_Click.
        frmCCBApprovalsFees.MdiParent = Me
        frmCCBApprovalsFees.Show()
    End Sub

    Private Sub BuildDatabaseComponentsToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles BuildDatabaseComponentsToolStripMenuItem.Click
        frmCreateDBComponents.MdiParent = Me
        frmCreateDBComponents.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs)
        frmUsers.MdiParent = Me
        ' The flag is True only while Show runs, which is when the form's Load event fires on its
        ' first display; code in the form that reads it later sees False.
        frmUsers.frmUsersFormOpeningForFirstTime = True
        frmUsers.Show()
        ' A repeat click on an already loaded form does not raise Load again, so the flag is set
        ' and cleared without Load ever seeing it.
        frmUsers.frmUsersFormOpeningForFirstTime = False
    End Sub

    Private Sub CentreDetailsToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles CentreDetailsToolStripMenuItem3.Click
        frmCCMSApprovalCentre.MdiParent = Me
        frmCCMSApprovalCentre.Show()
    End Sub

    Private Sub FeeDetailsForMyChildToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles FeeDetailsForMyChildToolStripMenuItem.Click
        frmCCBApprovalsFees.MdiParent = Me
        frmCCBApprovalsFees.Show()
    End Sub

    Private Sub FamilyListingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Shares the frmFamilyListingByClass default instance with
        ' FamiliesByClassToolStripMenuItem_Click.
        frmFamilyListingByClass.MdiParent = Me
        frmFamilyListingByClass.Show()
    End Sub

    Private Sub BirthdaysToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BirthdaysToolStripMenuItem.Click

        ' A new selection form is built on each click, so repeated clicks open separate windows
        ' instead of reusing one.
        Dim OBjBirthdayReportSelection As New FrmBirthdayListSelection
        OBjBirthdayReportSelection.MdiParent = Me
        OBjBirthdayReportSelection.Show()

    End Sub

    Private Sub EmailListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

        frmFamilyListingReportSelection.MdiParent = Me
        frmFamilyListingReportSelection.Show()

    End Sub

    Private Sub EmailingListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmailingListToolStripMenuItem.Click
        frmEmailing.MdiParent = Me
        frmEmailing.Show()
    End Sub

    Private Sub UToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UToolStripMenuItem.Click
        frmUtilisation.MdiParent = Me
        frmUtilisation.Show()
    End Sub

    Private Sub ImmunisationsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImmunisationsToolStripMenuItem.Click
        frmImmunisationReport.MdiParent = Me
        frmImmunisationReport.Show()
    End Sub

    Private Sub ChildAndGuardianListingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ChildAndGuardianListingToolStripMenuItem.Click
        frmChildrenAndGuardian.MdiParent = Me
        frmChildrenAndGuardian.Show()
    End Sub

    Private Sub VerifcationFormToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerifcationFormToolStripMenuItem.Click
        frmVerifcationForm.MdiParent = Me
        frmVerifcationForm.Show()
    End Sub

    Private Sub ISSViewerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ISSViewerToolStripMenuItem.Click
        frmISSViewer.MdiParent = Me
        frmISSViewer.Show()
    End Sub

    Private Sub VerificationListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerificationListToolStripMenuItem.Click
        frmEnrolmentsLastUpdated.MdiParent = Me
        frmEnrolmentsLastUpdated.Show()
    End Sub

    Private Sub tsbCCBEstimator_Click(sender As System.Object, e As System.EventArgs) Handles tsbCCBEstimator.Click
        frmCCBEstimator.MdiParent = Me
        frmCCBEstimator.Show()
    End Sub


    Private Sub CreateEntitlementAdjustmentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateEntitlementAdjustmentToolStripMenuItem.Click

        If gblDatabaseConnectionSuccessful = False Then
            MsgBox("Database Needs to be Located ", MsgBoxStyle.OkOnly, "Database Needs to be Updated")
        End If


    End Sub

    Private Sub EmergencyListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmergencyListToolStripMenuItem.Click

        ' Returns before touching the report field when the database connection has not succeeded,
        ' so no report window is created in that state.
        If gblDatabaseConnectionSuccessful = False Then
            MsgBox("Database Needs to be Located ", MsgBoxStyle.OkOnly, "Database Needs to be Updated")
            Exit Sub
        End If

        ' Otherwise applies the same reuse-or-recreate rule as the CCMS reports, tracked in
        ' Screen_Report_EmergencyList.
        If IsNothing(Screen_Report_EmergencyList) = False Then
            If Screen_Report_EmergencyList.IsDisposed = False Then
                Screen_Report_EmergencyList.BringToFront()
            Else
                Screen_Report_EmergencyList = New frmEmergencyReport(False, "")
                Screen_Report_EmergencyList.MdiParent = Me
                Screen_Report_EmergencyList.Show()
            End If
        Else
            Screen_Report_EmergencyList = New frmEmergencyReport(False, "")
            Screen_Report_EmergencyList.MdiParent = Me
            Screen_Report_EmergencyList.Show()
        End If
    End Sub

    Private Sub IndigenousListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IndigenousListToolStripMenuItem.Click
        frmIndigenousReport.MdiParent = Me
        frmIndigenousReport.Show()
    End Sub

    Private Sub WaitingListToolStripMenuItem1_Click_1(sender As System.Object, e As System.EventArgs) Handles WaitingListToolStripMenuItem1.Click
        frmWaitingListReport.MdiParent = Me
        frmWaitingListReport.Show()
    End Sub

    Private Sub ReceiptsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReceiptsToolStripMenuItem.Click
        frmReceipts.MdiParent = Me
        frmReceipts.Show()
    End Sub

    Private Sub GlobalCCBPercentageUpdateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        frmGlobalCCBPercentageUpdate.MdiParent = Me
        frmGlobalCCBPercentageUpdate.Show()
    End Sub

    Private Sub UseASelectedWeeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        frmGlobalBookingsUpdate.MdiParent = Me
        frmGlobalBookingsUpdate.Show()
    End Sub

    Private Sub UseBookingsTempleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        frmGlobalBookingsUpdate2.MdiParent = Me
        frmGlobalBookingsUpdate2.Show()
    End Sub

    Private Sub GlobalDeleteChildrenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GlobalDeleteChildrenToolStripMenuItem.Click
        frmGlobalDeleteChildren.MdiParent = Me
        frmGlobalDeleteChildren.Show()
    End Sub

    Private Sub GlobalImmunisationResetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GlobalImmunisationResetToolStripMenuItem.Click
        frmGlobalImmunisationReset.MdiParent = Me
        frmGlobalImmunisationReset.Show()
    End Sub

    Private Sub MarkAbsencesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        frmGlobalMarkAbsencesCCS.MdiParent = Me
        frmGlobalMarkAbsencesCCS.Show()
    End Sub

    Private Sub GlobalDeleteFamiliesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GlobalDeleteFamiliesToolStripMenuItem.Click
        frmGlobalDeleteFamilies.MdiParent = Me
        frmGlobalDeleteFamilies.Show()
    End Sub

    Private Sub QueryEnrolmentToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles QueryEnrolmentToolStripMenuItem1.Click
        frmEnrolmentsQuery.MdiParent = Me
        frmEnrolmentsQuery.Show()
    End Sub

    Private Sub HealthcareCardToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HealthcareCardToolStripMenuItem.Click

        ' Builds and shows the healthcare card listing directly, with no selection screen. It
        ' loads the visible families that have a healthcare number, binds them to the report, sets
        ' the centre name and opens a modal viewer.
        Dim Report As New crtFamilyHealthCareCard
        Dim pReportPrintingData As New DataSet
        Dim lDataTable As Data.DataTable
        Dim lPrintSQL As String

        ' HealthCareNo > '' keeps only non-empty numbers. Rows where the column is NULL also drop
        ' out, because a comparison with NULL is never true. Results are sorted by guardian
        ' surname, then first name.
        lPrintSQL = "Select * From Families Where Visible = True and HealthCareNo > '' Order By GuardiansSurname, GuardiansFirstName "

        lDataTable = Vars.gblDBConnector.GetDataTable(lPrintSQL)
        ' The report matches its data tables by name, so this table name has to match the one the
        ' report definition expects.
        lDataTable.TableName = "FamiliesPrint"
        pReportPrintingData.Tables.Add(lDataTable)
        Report.SetDataSource(pReportPrintingData)
        ' Formula text must be a quoted literal, so apostrophes in the name are doubled: a centre
        ' called Kids' Place becomes 'Kids'' Place'.
        Report.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        Dim screen As New frmReportsViewer(Report, "Family Healthcare Card Listing")
        ' ShowDialog makes the viewer modal rather than an MDI child, so the main window cannot be
        ' used until the viewer is closed.
        screen.ShowDialog()

    End Sub

    Private Sub ClearDatabaseForNewOwnerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearDatabaseForNewOwnerToolStripMenuItem.Click

        ' Uses the default instance like the other screens, so a second click returns to the open
        ' window.
        frmNewOwner.MdiParent = Me
        frmNewOwner.Show()

    End Sub

    Private Sub RemoveEziDebitFeesTempToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveEziDebitFeesTempToolStripMenuItem.Click
        frmRemoveEziDebitPayments.MdiParent = Me
        frmRemoveEziDebitPayments.Show()
    End Sub

    Private Sub TransportBookingsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TransportBookingsToolStripMenuItem.Click
        frmTransportBookings.MdiParent = Me
        frmTransportBookings.Show()
    End Sub

    Private Sub PaymentActivityReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PaymentActivityReportToolStripMenuItem.Click
        frmLastPaymentActiviy.MdiParent = Me
        frmLastPaymentActiviy.Show()
    End Sub

    Private Sub AssignBayCodesToFamiliesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AssignBayCodesToFamiliesToolStripMenuItem.Click
        frmGlobalAssignBpayCodes.MdiParent = Me
        frmGlobalAssignBpayCodes.Show()
    End Sub

    Private Sub FamiliesByClassToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FamiliesByClassToolStripMenuItem.Click
        ' Shares the frmFamilyListingByClass default instance with
        ' FamilyListingToolStripMenuItem_Click, so both entries show one window.
        frmFamilyListingByClass.MdiParent = Me
        frmFamilyListingByClass.Show()
    End Sub

    Private Sub AllFamiliesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AllFamiliesToolStripMenuItem.Click
        frmFamilyListingAll.MdiParent = Me
        frmFamilyListingAll.Show()
    End Sub

    Private Sub FamilyBPayListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FamilyBPayListToolStripMenuItem.Click
        frmBPayList.MdiParent = Me
        frmBPayList.Show()
    End Sub

    Private Sub AttendanceReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AttendanceReportToolStripMenuItem.Click
        frmAttendanceByClassReport.MdiParent = Me
        frmAttendanceByClassReport.Show()
    End Sub

    Private Sub AttendanceReportsAgeGroupsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AttendanceReportsAgeGroupsToolStripMenuItem.Click
        frmAttendanceByAgeGroupReport.MdiParent = Me
        frmAttendanceByAgeGroupReport.Show()
    End Sub

    Private Sub AttendanceReportByChldToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AttendanceReportByChldToolStripMenuItem.Click
        frmAttendanceByChild.MdiParent = Me
        frmAttendanceByChild.Show()
    End Sub

    Private Sub PreSchoolHoursToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PreSchoolHoursToolStripMenuItem.Click
        frmPreSchoolHours.MdiParent = Me
        frmPreSchoolHours.Show()
    End Sub

    Private Sub CustomRollSetupToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CustomRollSetupToolStripMenuItem.Click
        frmCustomRollSetup.MdiParent = Me
        frmCustomRollSetup.Show()
    End Sub


    Private Sub DeletedFamiliesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeletedFamiliesToolStripMenuItem.Click
        frmGlobalRestoreFamilies.MdiParent = Me
        frmGlobalRestoreFamilies.Show()
    End Sub

    Private Sub DeletedChildrenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeletedChildrenToolStripMenuItem.Click
        frmGlobalRestoreChildren.MdiParent = Me
        frmGlobalRestoreChildren.Show()
    End Sub

    Private Sub BackupDatabaseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' MdiParent is set before Show so the window first appears inside the main window rather
        ' than as a separate top-level window.
        frmBackup.MdiParent = Me
        frmBackup.Show()
    End Sub

    Private Sub ExcursionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        frmExcursionsByChild.MdiParent = Me
        frmExcursionsByChild.Show()
    End Sub
End Class
