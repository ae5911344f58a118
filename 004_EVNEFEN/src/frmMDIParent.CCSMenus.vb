' These are the main MDI window's menu and toolbar handlers for the childcare and kiosk features.
' Most handlers attach a form's default instance to this window as an MDI child and show it, so
' repeated clicks reuse one window rather than opening copies. RefreshFormOptions enables the
' kiosk menus and stores the booking-list provider in a menu item's Tag, which the list-bookings
' handler later reads back. CheckExpiryDates reads clsCentreDetails and throttles its reminder
' through a saved setting. The shared methods ShowStatusMessage and RefreshMenuOptions reach the
' window through Instance and marshal UI work onto its thread with Invoke, so Instance must be set
' and its window handle created before they run.
Imports System.IO
Imports VALLANOR.CCS.Client.BookingLists
Imports DordaNia.Services.PaymentGateways

Partial Public Class frmMDIParent
    Inherits System.Windows.Forms.Form

    ' Public all where frmMDIParent is the maser form for the whole application

    Private Sub ListBookingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsmiKioskListBookings.Click
        ' DirectCast throws InvalidCastException if the sender is not a ToolStripItem, so this
        ' handler only suits menu or toolbar items.
        Dim mi = DirectCast(sender, ToolStripItem)
        ' Tag is filled by RefreshFormOptions; until that has run, clicking the item does nothing.
        If mi.Tag Is Nothing Then Exit Sub

        ' If Tag holds anything other than an IBookingListFormProvider, this cast throws instead
        ' of exiting quietly.
        Dim provider = DirectCast(mi.Tag, IBookingListFormProvider)

        ' Matching on the type name keeps a single booking-list window open. When an existing
        ' window is found, it keeps the provider it was built with, and the provider read here is
        ' not used.
        Dim frm = Me.MdiChildren.FirstOrDefault(Function(mdi) mdi.GetType.Name = GetType(frmWeekAttendanceFromServer).Name)
        If frm Is Nothing Then frm = New frmWeekAttendanceFromServer(provider)
        frm.MdiParent = Me
        frm.Show()
        frm.BringToFront()
    End Sub

    ''' <summary>
    ''' Shows a reminder only once the kiosk expiry date has been reached. The wording depends on
    ''' whether the grace period is still running, and the reminder is throttled so it does not
    ''' appear on every call.
    ''' </summary>
    Private Sub CheckExpiryDates()
        ' A missing expiry date, or the default Date value (01/01/0001), means no expiry is
        ' recorded, so no reminder is shown.
        If clsCentreDetails.KioskExpiryDate Is Nothing OrElse clsCentreDetails.KioskExpiryDate = New Date Then Exit Sub

        ' Dates still in the future fall through with no message, so the reminder starts on the
        ' expiry day itself.
        If clsCentreDetails.KioskExpiryDate <= Today Then
            Dim strExpiryMessage As String = Nothing

            If My.Settings.KM_KioskExpiry_LastReminderDate > Date.Now.AddHours(-3) Then Exit Sub

            Dim kioskServiceExpiresGracePeriod = clsCentreDetails.KioskExpiryWithGracePeriod
            ' Without a server-supplied grace date, the grace period defaults to five days. Trace:
            ' an expiry on the 10th gives a grace end on the 15th.
            If kioskServiceExpiresGracePeriod Is Nothing Then kioskServiceExpiresGracePeriod = clsCentreDetails.KioskExpiryDate?.AddDays(5)

            ' The branches are tested in order. Expiry equal to today takes the first message, any
            ' later day up to and including the grace date takes the second, and anything after
            ' the grace date takes the third.
            If clsCentreDetails.KioskExpiryDate = Today Then
                strExpiryMessage = $"Your Kiosk Service expires today, but you can still using it normally until {kioskServiceExpiresGracePeriod:dd/MM/yy (dddd)}."

            ElseIf Today <= kioskServiceExpiresGracePeriod Then
                strExpiryMessage = $"Your Kiosk Service is expired, but you can still using it normally until {kioskServiceExpiresGracePeriod:dd/MM/yy (dddd)}"

            Else
                strExpiryMessage = "Sorry - Bad News. Your Kiosk Service is expired. "

            End If

            ' Each branch's text is followed by the same fixed contact and closing lines, so only
            ' the first sentence differs between cases.
            Me.ShowErrorMessage($"{strExpiryMessage}{Environment.NewLine}{Environment.NewLine}Please call us to sort it out.{Environment.NewLine}{Environment.NewLine}Have a nice day ;)", "Hi Dear ^-^")

            My.Settings.KM_KioskExpiry_LastReminderDate = Date.Now.AddHours(3)
            ' Saving persists the reminder time, so the six-hour wait also holds across
            ' application restarts.
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Turns on the kiosk features and supplies the provider that the list-bookings handler casts
    ''' back out of Tag.
    ''' </summary>
    Private Sub RefreshFormOptions()
        ' A new KioskBookingListProvider is created on each call. A booking-list window that is
        ' already open keeps the provider it was created with.
        tsmiKioskListBookings.Tag = New KioskBookingListProvider

        ' The kiosk menu items are shown unconditionally here; nothing in this method hides them
        ' again.
        tsmiKioskUpload.Visible = True
        tsmiKioskDownload.Visible = True
        tsmiKioskListBookings.Visible = True
        tsmiKioskReports.Visible = True
        tsmiKioskSettings.Visible = True

        ' Trace: with training mode off the button reads "Kiosk (KM)", and with it on it reads
        ' "Kiosk (KM - Training)".
        tsbKiosk.Text = $"Kiosk (KM{If(My.Settings.KM_KioskTrainingModeActivated, " - Training", "")})"

        ' The single-update menu appears only when the centre's KM login password, uppercased,
        ' equals the fixed string. UCase removes any letter-case differences in the stored value.
        miKioskSingleUpdate.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<KM_LOGIN_PASSWORD>"

        ' Detaching the click handler stops the activation prompt once kiosk options are enabled.
        ' RemoveHandler on a handler that is not attached has no effect, so calling this method
        ' twice is harmless.
        RemoveHandler tsbKiosk.Click, AddressOf tsbKiosk_Click
    End Sub

    ''' <summary>
    ''' Prompts the user to contact support to activate the kiosk option. It is not wired through
    ''' Handles, so it runs only while attached to the kiosk button by AddHandler.
    ''' </summary>
    Private Sub tsbKiosk_Click(sender As Object, e As EventArgs)
        MessageBox.Show("Contact Us on 07 55500123 " & vbNewLine & " to have the Kiosk option activated.")
    End Sub

    Private Sub CheckVersionUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckVersionUpdateToolStripMenuItem.Click
        ' The updater path is built from the process's current working directory, which can differ
        ' from the executable's folder if the working directory has changed.
        Dim strUpdateAppPath = $"{Environment.CurrentDirectory}{Path.DirectorySeparatorChar}Update.exe"
        ' When Update.exe is absent the click does nothing and shows no message.
        If File.Exists(strUpdateAppPath) Then Process.Start(strUpdateAppPath)
    End Sub

    Private Sub tsmiKioskUpload_Click(sender As Object, e As EventArgs) Handles tsmiKioskUpload.Click
        ' frmKioskUpload is the form's default instance. Showing it again reuses the same window,
        ' and BringToFront raises it above other MDI children if it is already open.
        frmKioskUpload.MdiParent = Me
        frmKioskUpload.Show()
        frmKioskUpload.BringToFront()
    End Sub

    Private Sub tsmiKioskDownload_Click(sender As Object, e As EventArgs) Handles tsmiKioskDownload.Click
        frmKioskDownload.MdiParent = Me
        frmKioskDownload.Show()
        frmKioskDownload.BringToFront()
    End Sub

    Private Sub ImportCCMSSampleDataToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ImportSampleDataForCCS()
    End Sub

    Private Sub ProviderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProviderToolStripMenuItem.Click
        frmCCSProviderDetails.MdiParent = Me
        frmCCSProviderDetails.Show()
    End Sub

    Private Sub ServiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServiceToolStripMenuItem.Click
        frmCCSServiceDetails.MdiParent = Me
        frmCCSServiceDetails.Show()
    End Sub

    Private Sub BondReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BondReportToolStripMenuItem.Click
        frmBondReport.MdiParent = Me
        frmBondReport.Show()
    End Sub

    Private Sub PersonnelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PersonnelToolStripMenuItem.Click
        frmUsersDetail.MdiParent = Me
        frmUsersDetail.Show()
    End Sub

    Private Sub AttendanceReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AttendanceReportToolStripMenuItem1.Click
        frmKioskAttendanceReport.MdiParent = Me
        frmKioskAttendanceReport.Show()
    End Sub

    Private Sub CCSAccountsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmAccountEntry.MdiParent = Me
        frmAccountEntry.Show()
    End Sub

    Private Sub KioskSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsmiKioskSettings.Click
        frmKioskSettings.MdiParent = Me
        frmKioskSettings.Show()
        frmKioskSettings.BringToFront()
    End Sub

    Private Sub CCSBookingsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmCCSBooking.MdiParent = Me
        frmCCSBooking.Show()
    End Sub

    Private Sub miKioskSingleUpdate_Click(sender As Object, e As EventArgs) Handles miKioskSingleUpdate.Click
        frmKioskSingleUpdate.MdiParent = Me
        frmKioskSingleUpdate.Show()
    End Sub

    Private Sub FileCleanupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileCleanupToolStripMenuItem.Click
        frmFileCleanup.MdiParent = Me
        frmFileCleanup.Show()
    End Sub

    Private Sub UpdateDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateDatabaseToolStripMenuItem.Click
        frmUpdateDataStructure.MdiParent = Me
        frmUpdateDataStructure.Show()
    End Sub

    Private Sub tbsCCSEnrolmentsNew_Click(sender As Object, e As EventArgs) Handles tbsCCSEnrolmentsNew.Click
        frmCCSEnrolments.MdiParent = Me
        frmCCSEnrolments.Show()
    End Sub

    Private Sub ThirdPartyDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThirdPartyDetailsToolStripMenuItem.Click
        frmThirdPartyDetails.MdiParent = Me
        frmThirdPartyDetails.Show()
    End Sub

    Private Sub tbsCCSQueryAttendances_Click(sender As Object, e As EventArgs) Handles tbsCCSQueryAttendances.Click
        frmCCSListSessionReports.MdiParent = Me
        frmCCSListSessionReports.Show()
    End Sub

    Private Sub GlobalMarkAbsencesCCSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalMarkAbsencesCCSToolStripMenuItem.Click
        frmGlobalMarkAbsencesCCS.MdiParent = Me
        frmGlobalMarkAbsencesCCS.Show()
    End Sub

    Private Sub ExcursionsCCSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcursionsCCSToolStripMenuItem.Click
        frmExcursionsByChildCCS.MdiParent = Me
        frmExcursionsByChildCCS.Show()
    End Sub

    Private Sub AddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem.Click
        frmGlobalSurchargesCCS.MdiParent = Me
        frmGlobalSurchargesCCS.Show()
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem.Click
        frmGlobalSurchargesRemoveCCS.MdiParent = Me
        frmGlobalSurchargesRemoveCCS.Show()
    End Sub

    Private Sub CCSTransitionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CCSTransitionToolStripMenuItem.Click
        ' No MdiParent is set, so this form opens as a separate top-level window rather than
        ' inside the main window.
        frmDordaNiaCCSActivation.Show()
    End Sub

    Private Sub GlobalBookingsUpdateToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GlobalBookingsUpdateToolStripMenuItem1.Click
        ' RunOldReports decides which of two global booking update forms opens. Both open as MDI
        ' children of this window.
        If RunOldReports() Then
            frmGlobalBookingsUpdate.MdiParent = Me
            frmGlobalBookingsUpdate.Show()
        Else
            frmGlobalBookingsUpdateCCS.MdiParent = Me
            frmGlobalBookingsUpdateCCS.Show()
        End If
    End Sub

    ''' <summary>
    ''' Invoke is synchronous, so the caller waits until the label is set. When called on the UI
    ''' thread it runs directly. (Control.Invoke: Mono's message loop runs no WPF Dispatcher.)
    ''' </summary>
    Sub UpdateStripStatusMessage(message As String)
        ' Invoke throws if this form's window handle has not been created yet, so this method
        ' cannot be used before the main window is shown.
        Me.Invoke(New MethodInvoker(Sub() StripStatusLabel.Text = message))
    End Sub


    ''' <summary>
    ''' Shows a status-bar message and clears it after the duration, which defaults to five seconds.
    ''' </summary>
    Shared Sub ShowStatusMessage(message As String, Optional duration As TimeSpan = Nothing)
        ' An omitted TimeSpan is Nothing, which equals TimeSpan.Zero, so passing a zero duration
        ' explicitly also gives five seconds.
        If duration = Nothing Then duration = TimeSpan.FromSeconds(5)
        Instance.UpdateStripStatusMessage(message)
        ' The clear runs on a thread-pool continuation and goes back through Invoke. Each call
        ' schedules its own clear, so with two messages, one at 0s and another at 3s, the first
        ' call's clear at 5s also blanks the second message.
        Task.Delay(duration).ContinueWith(Sub() Instance.UpdateStripStatusMessage(""))
    End Sub

    Private Sub FamilyStatementsCCSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FamilyStatementsCCSToolStripMenuItem.Click
        frmCCSFamilyStatements.MdiParent = Me
        frmCCSFamilyStatements.Show()
    End Sub

    Private Sub tsmiUploadAttendances_Click(sender As Object, e As EventArgs) Handles tsmiUploadAttendances.Click
        frmUploadAttendances.MdiParent = Me
        frmUploadAttendances.Show()
    End Sub

    Private Sub tsmiAttendanceValidation_Click(sender As Object, e As EventArgs) Handles tsmiAttendanceValidation.Click
        frmCCSAttendancesUploadValidations.MdiParent = Me
        frmCCSAttendancesUploadValidations.Show()
    End Sub

    Private Sub EntitlementsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsmiEnrolmentEntitlements.Click
        frmCCSEnrolmentEntitlementList.MdiParent = Me
        frmCCSEnrolmentEntitlementList.Show()
    End Sub

    Private Sub EntitlementQueriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EntitlementQueriesToolStripMenuItem.Click
        frmCCSEntitlementQueries.MdiParent = Me
        frmCCSEntitlementQueries.Show()
    End Sub

    Private Sub tsmiCorrespondences_Click(sender As Object, e As EventArgs) Handles tsmiCorrespondences.Click
        frmCCSCorrespondenceList.MdiParent = Me
        frmCCSCorrespondenceList.Show()
    End Sub

    Private Sub tsmiNotifications_Click(sender As Object, e As EventArgs) Handles tsmiNotifications.Click
        frmCCSMessages.MdiParent = Me
        frmCCSMessages.Show()
    End Sub

    Private Sub CCSEstimatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CCSEstimatorToolStripMenuItem.Click
        frmCCSEstimator.MdiParent = Me
        frmCCSEstimator.Show()
    End Sub

    Private Sub tsbtnPayments_Click(sender As Object, e As EventArgs) Handles tsbtnPayments.Click
        frmCCSPayments.MdiParent = Me
        frmCCSPayments.Show()
    End Sub

    Private Sub tsmiFeeReductionCreate_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub tsmiFeeReductionList_Click(sender As Object, e As EventArgs) Handles tsmiFeeReductionList.Click
        frmCCSFeeReductionList.MdiParent = Me
        frmCCSFeeReductionList.Show()
    End Sub

    Private Sub tsmiReadPercentage_Click(sender As Object, e As EventArgs) Handles tsmiCWBReadPercentage.Click
        frmCWBReadPercentage.MdiParent = Me
        frmCWBReadPercentage.Show()
    End Sub

    Private Sub tsmiCWBCertificates_Click(sender As Object, e As EventArgs) Handles tsmiCWBCertificates.Click
        frmCWBCertificates.MdiParent = Me
        frmCWBCertificates.Show()
    End Sub

    Private Sub DeterminationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeterminationToolStripMenuItem.Click
        frmCWBDeterminations.MdiParent = Me
        frmCWBDeterminations.Show()
    End Sub

    Private Sub tsmiISQuery_Click(sender As Object, e As EventArgs) Handles tsmiISQuery.Click
        frmQryISSv2.MdiParent = Me
        frmQryISSv2.Show()
    End Sub

    Private Sub tsmiCreateInclusionSupport_Click(sender As Object, e As EventArgs) Handles tsmiCreateInclusionSupport.Click
        frmCreateClaimv2.MdiParent = Me
        frmCreateClaimv2.Show()
    End Sub

    Private Sub UploadPaymentsCCSAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsmiEzidebitUploadCCS.Click
        frmEziDebitUpload.MdiParent = Me
        frmEziDebitUpload.Show()
    End Sub

    Private Sub QueryInnovativeSolutionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tsmiISSQueryInnovativeSolutions.Click
        frmQryISInnovationCasesv2.MdiParent = Me
        frmQryISInnovationCasesv2.Show()
    End Sub

    Private Sub tsmiCCMSRemittances_Click(sender As Object, e As EventArgs) Handles tsmiCCMSRemittances.Click
        frmRemittancev2.MdiParent = Me
        frmRemittancev2.Show()
    End Sub

    Private Sub tsmiEziDebitCustomers_Click(sender As Object, e As EventArgs) Handles tsmiEziDebitCustomers.Click
        frmEziDebitCustomers.MdiParent = Me
        frmEziDebitCustomers.Show()
    End Sub

    Private Sub tsmiCCSEziDebitDownloadPayments_Click(sender As Object, e As EventArgs) Handles tsmiCCSEziDebitDownloadPayments.Click
        frmEziDebitPayments.MdiParent = Me
        frmEziDebitPayments.Show()
    End Sub

    Private Sub tsmiRestoreEziDebitPayment_Click(sender As Object, e As EventArgs) Handles tsmiRestoreEziDebitPayment.Click
        frmEziDebitRestorePayment.MdiParent = Me
        frmEziDebitRestorePayment.Show()
    End Sub

    Private Sub EndOfWeekReportNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EndOfWeekReportNewToolStripMenuItem.Click
        frmEOWSelectionCCS.MdiParent = Me
        frmEOWSelectionCCS.Show()
    End Sub

    Private Sub tsmiVacancies_Click(sender As Object, e As EventArgs) Handles tsmiVacancies.Click
        frmMyChildVacancies.MdiParent = Me
        frmMyChildVacancies.Show()
    End Sub

    Private Sub tsmiOperationalDetails_Click(sender As Object, e As EventArgs) Handles tsmiOperationalDetails.Click
        frmMyChildCentreDetails.MdiParent = Me
        frmMyChildCentreDetails.Show()
    End Sub

    Private Sub tsmiCheckCCMSISCases_Click(sender As Object, e As EventArgs) Handles tsmiCheckCCMSISCases.Click
        frmCCMSInclusionSupportValidation.MdiParent = Me
        frmCCMSInclusionSupportValidation.Show()
    End Sub

    Private Sub tsmiISSViewer_Click(sender As Object, e As EventArgs) Handles tsmiISSViewer.Click
        frmISCasesViewer.MdiParent = Me
        frmISCasesViewer.Show()
    End Sub

    Private Sub tsmiDebtManagement_Click(sender As Object, e As EventArgs) Handles tsmiDebtManagement.Click
        frmDebtManagement.MdiParent = Me
        frmDebtManagement.Show()
    End Sub

    Private Sub CentreDetailsToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CentreDetailsToolStripMenuItem2.Click
        frmCentreDetails.MdiParent = Me
        frmCentreDetails.Show()
    End Sub

    Private Sub AttendanceSignInOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AttendanceSignInOutToolStripMenuItem.Click
        frmAttendancesTimes.MdiParent = Me
        frmAttendancesTimes.Show()
    End Sub

    Private Sub RemoveEstimateAmountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveEstimateAmountsToolStripMenuItem.Click
        frmCCSFeeReliefEstimate.MdiParent = Me
        frmCCSFeeReliefEstimate.Show()
    End Sub

    Private Sub PrintCWAFormsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintCWAFormsToolStripMenuItem.Click
        frmCWAForm.MdiParent = Me
        frmCWAForm.Show()
    End Sub

    Private Sub NWSQueriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NWSQueriesToolStripMenuItem.Click
        frmNSWQueries.MdiParent = Me
        frmNSWQueries.Show()
    End Sub

    Private Sub ClassAndSessionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClassAndSessionsToolStripMenuItem.Click
        frmClassesAndSessionsReport.MdiParent = Me
        frmClassesAndSessionsReport.Show()
    End Sub

    Private Sub SessionReportImporterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SessionReportImporterToolStripMenuItem.Click
        frmCCSSessionReportImporter.MdiParent = Me
        frmCCSSessionReportImporter.Show()
    End Sub

    Private Sub SubsidyEntitlementStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SubsidyEntitlementStatementToolStripMenuItem.Click
        frmSessionSubsidyFamilySelector.MdiParent = Me
        frmSessionSubsidyFamilySelector.Show()
    End Sub

    Private Sub FinancialSummaryToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FinancialSummaryToolStripMenuItem1.Click
        frmFinancialSummaryCCS.MdiParent = Me
        frmFinancialSummaryCCS.Show()
    End Sub

    Private Sub DailyChartToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DailyChartToolStripMenuItem1.Click
        frmDailyChart.MdiParent = Me
        frmDailyChart.Show()
    End Sub

    Private Sub WeeklyBookingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeeklyBookingToolStripMenuItem.Click
        ' Unlike the other reports, this one is a new modal dialog on each click. It is not an MDI
        ' child, and it blocks the main window until closed.
        Dim frm As New frmWeeklyBookingsReport
        frm.ShowDialog()
    End Sub

    Private Sub ThirdPartyPaymentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThirdPartyPaymentsToolStripMenuItem.Click
        frmThirdPartyPayments.MdiParent = Me
        frmThirdPartyPayments.Show()
    End Sub

    Private Sub ThirdPartyStatementsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThirdPartyStatementsToolStripMenuItem.Click
        frmThirdPartyStatements.MdiParent = Me
        frmThirdPartyStatements.Show()
    End Sub

    Private Sub BulkSessionCostUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BulkSessionCostUpdateToolStripMenuItem.Click
        frmCCSEnrolmentsBulkSessionUpdateAuto.MdiParent = Me
        frmCCSEnrolmentsBulkSessionUpdateAuto.Show()
    End Sub

    Private Sub SyncSessionSubsidiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SyncSessionSubsidiesToolStripMenuItem.Click
        frmSessionSubsidySync.MdiParent = Me
        frmSessionSubsidySync.Show()
    End Sub

    ''' <summary>
    ''' Updates the payment gateway button on the UI thread to match the current gateway. It can be
    ''' called from any thread, but Instance must already be set.
    ''' </summary>
    Shared Sub RefreshMenuOptions()
        Instance.Invoke(New MethodInvoker(
            Sub()
                Dim gateway = Bootstrap.GetCurrentPaymentGateway()

                ' The EzyPay options menu is visible only while EzyPay is the current gateway.
                Instance.tsmiEzyPayOptions.Visible = gateway.IsEzyPay()

                Dim gatewayImage As Image = Nothing
                Dim gatewayName = ""
                ' Select Case True takes the first test that returns True, so the order of these
                ' checks decides the result if more than one gateway test matches.
                Select Case True
                    Case gateway.IsEziDebit()
                        gatewayImage = My.Resources.Ezi_Debit_T
                        gatewayName = "EziDebit"

                    Case gateway.IsEzyPay()
                        gatewayImage = My.Resources.ezypay_icon
                        gatewayName = "EzyPay"

                    Case gateway.IsChildcareEasyPay()
                        gatewayImage = My.Resources.childcare_easypay_logo
                        gatewayName = "CC EasyPay"
                End Select

                ' The image and text are always overwritten. A gateway matching none of the three
                ' cases leaves the button with no image and empty text.
                Instance.tsEziPaymentsCCS.Image = gatewayImage
                Instance.tsEziPaymentsCCS.Text = gatewayName

            End Sub))

    End Sub

    Private Sub OutstandingReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OutstandingReportToolStripMenuItem.Click
        ' As with most handlers here, the default instance becomes an MDI child and Show reuses an
        ' open window rather than creating a second one.
        frmEzyPayOutstandingReport.MdiParent = Me
        frmEzyPayOutstandingReport.Show()
    End Sub

    Private Sub SettlementReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettlementReportToolStripMenuItem.Click
        frmEzyPaySettlementReport.MdiParent = Me
        frmEzyPaySettlementReport.Show()
    End Sub

    Private Sub GlobalExcursionsAddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalExcursionsAddToolStripMenuItem.Click
        frmGlobalExcursionsAdd.MdiParent = Me
        frmGlobalExcursionsAdd.Show()
    End Sub

    Private Sub GlobalExcursionsRemoveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalExcursionsRemoveToolStripMenuItem.Click
        frmGlobalExcursionsRemove.MdiParent = Me
        frmGlobalExcursionsRemove.Show()
    End Sub

    Private Sub DeletedSessionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeletedSessionsToolStripMenuItem.Click
        frmRestoreDeletedSessions.MdiParent = Me
        frmRestoreDeletedSessions.Show()
    End Sub

    Private Sub AddToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AddToolStripMenuItem1.Click
        ' The add and remove forms for global additional fees are separate windows. Either can be
        ' opened on its own, and both can be open at once.
        frmGlobalAdditionalFeesAdd.MdiParent = Me
        frmGlobalAdditionalFeesAdd.Show()
    End Sub


    Private Sub RemoveToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem1.Click
        frmGlobalAdditionalFeesRemove.MdiParent = Me
        frmGlobalAdditionalFeesRemove.Show()
    End Sub

    Private Sub DailyFeesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailyFeesToolStripMenuItem.Click
        ' Opens the daily fees report inside the main window, following the same default-instance
        ' pattern as the other reports.
        frmDailyFeesReport.MdiParent = Me
        frmDailyFeesReport.Show()
    End Sub

End Class
