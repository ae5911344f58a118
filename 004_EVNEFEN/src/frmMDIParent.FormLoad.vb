' Part of the main MDI window: its menu and toolbar click handlers open feature forms as child
' windows inside it, and two of them instead send a web address to the default browser. Two
' handlers first check the centre's online bookings flag. The Load handler captures the UI
' thread's dispatcher. It then sets which menus and toolbars are shown or enabled, using the
' centre details (centre type, state, service type, group code, login password, supervisor flag)
' and the stored centre settings. Within Load, later assignments override earlier ones, so the
' order of the visibility rules matters. Load ends by starting the bootstrap and the loaded tasks
' on a background task, in that order.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports EVNEFEN.clsCoreCCMS
Imports EVNEFEN.clsCoreUser
Imports EVNEFEN.clsCoreUtil
Imports EVNEFEN.colour
Imports EVNEFEN.frmHICCDCRecordTypes
Imports EVNEFEN.frmKinderAttendance
Imports EVNEFEN.frmSiblingGroup
Imports EVNEFEN.MakePayment
Imports EVNEFEN.modDateTime
Imports EVNEFEN.modFileRoutines
Imports EVNEFEN.modGeneral
Imports EVNEFEN.modGlobal
Imports EVNEFEN.modPrinting
Imports EVNEFEN.modPublicVars
Imports EVNEFEN.modSiblingGroupSQL
Imports EVNEFEN.modSQLGeneral
Imports EVNEFEN.modXML
Imports EVNEFEN.PaymentsReceived
Imports EVNEFEN.SecurityPassword
Imports EVNEFEN.XMLTypes
Imports EVNEFEN.XMLTypesKM

Partial Public Class frmMDIParent
    ''' <summary>
    ''' Every handler below that opens a form works the same way. It uses the form's Visual Basic
    ''' default instance, so repeated clicks reuse the one open window instead of creating another.
    ''' A window that was closed is replaced by a new instance on the next click. MdiParent is set
    ''' before Show so the form opens inside this window's client area rather than as a separate
    ''' top-level window.
    ''' </summary>
    Private Sub tsmiKioskReportSingleAttendance_Click(sender As Object, e As EventArgs) Handles tsmiKioskReportSingleAttendance.Click
        frmKioskSingleChildAttendancesReport.MdiParent = Me
        frmKioskSingleChildAttendancesReport.Show()
    End Sub

    Private Sub COVID19SupportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles COVID19SupportToolStripMenuItem.Click
        frmCOVID_19Support.MdiParent = Me
        frmCOVID_19Support.Show()
    End Sub

    Private Sub DeletedClassificationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeletedClassificationsToolStripMenuItem.Click
        frmRestoreClassifications.MdiParent = Me
        frmRestoreClassifications.Show()
    End Sub

    Private Sub COVID19SupplementaryClaimToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles COVID19SupplementaryClaimToolStripMenuItem.Click
        frmCOVID_19SupplementaryClaim.MdiParent = Me
        frmCOVID_19SupplementaryClaim.Show()
    End Sub

    Private Sub ECECOnlineSurveyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ECECOnlineSurveyToolStripMenuItem.Click
        frmECECSurvey.MdiParent = Me
        frmECECSurvey.Show()
    End Sub

    Private Sub ImmunisationNotificationLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImmunisationNotificationLogToolStripMenuItem.Click
    End Sub

    Private Sub ImportFromAccessDBToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmImportFromAccess.MdiParent = Me
        frmImportFromAccess.Show()
    End Sub

    Private Sub UploadBookingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UploadBookingToolStripMenuItem.Click
        ' The online bookings flag from the centre details decides whether the form opens at all.
        ' When the flag is off, the user only sees a message box and no window is created. The
        ' Manage Bookings handler below applies the same check.
        If clsCentreDetails.OnlineBookingsEnabled = True Then
            frmBookingsToOnlineRequests.MdiParent = Me
            frmBookingsToOnlineRequests.Show()
        Else
            MsgBox("Please contact administrator to enable online bookings", , "Online Bookings")
        End If

    End Sub

    Private Sub ManageBookingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageBookingsToolStripMenuItem.Click
        If clsCentreDetails.OnlineBookingsEnabled = True Then
            frmBookingRequests.MdiParent = Me
            frmBookingRequests.Show()
        Else
            MsgBox("Please contact administrator to enable online bookings", , "Online Bookings")
        End If
    End Sub

    ''' <summary>
    ''' This handler also raises the window above the other children and returns it to normal size.
    ''' A click on the toolbar button therefore brings back an accounts window that is already open
    ''' but minimised, maximised or hidden behind others.
    ''' </summary>
    Private Sub tsbAccounts_Click(sender As Object, e As EventArgs) Handles tsbAccounts.Click
        frmAccountEntry.MdiParent = Me
        frmAccountEntry.Show()
        frmAccountEntry.BringToFront()
        frmAccountEntry.WindowState = FormWindowState.Normal
    End Sub

    Private Sub tsbBookings_Click(sender As Object, e As EventArgs) Handles tsbBookings.Click
        frmCCSBooking.MdiParent = Me
        frmCCSBooking.Show()
    End Sub

    Private Sub UserDefaultsToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles UserDefaultsToolStripMenuItem.Click
        frmUserDefaults.MdiParent = Me
        frmUserDefaults.Show()

    End Sub

    Private Sub SendBookingsToKindyHubToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SendBookingsToKindyHubToolStripMenuItem1.Click
        frmBookingsIntergration.MdiParent = Me
        frmBookingsIntergration.Show()
    End Sub

    Private Sub UserLoginsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmUsersDetail.MdiParent = Me
        frmUsersDetail.Show()
    End Sub

    Private Sub ExportDataTablesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportDataTablesToolStripMenuItem.Click
        frmExportDataTables.MdiParent = Me
        frmExportDataTables.Show()

    End Sub

    Private Sub NSWNationalWorkforceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NSWNationalWorkforceToolStripMenuItem.Click
        frmNationalWorkforceCensus.MdiParent = Me
        frmNationalWorkforceCensus.Show()
    End Sub

    Private Sub DeletedStaffMembersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeletedStaffMembersToolStripMenuItem.Click
        frmRestoreDeletedStaff.MdiParent = Me
        frmRestoreDeletedStaff.Show()
    End Sub

    Private Sub CentreEmployeesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CentreEmployeesToolStripMenuItem.Click
        frmCentreEmployees.MdiParent = Me
        frmCentreEmployees.Show()
    End Sub

    Private Sub VisitorsBookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VisitorsBookToolStripMenuItem.Click
        frmVisitorsBook.MdiParent = Me
        frmVisitorsBook.Show()
    End Sub

    Private Sub EmployeeTimesheetsStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmployeeTimesheetsStripMenuItem.Click
        frmEmployeeTimeSheets.MdiParent = Me
        frmEmployeeTimeSheets.Show()
    End Sub

    Private Sub CCSReconciliationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CCSReconciliationToolStripMenuItem.Click
        frmCCSReconcile.MdiParent = Me
        frmCCSReconcile.Show()

    End Sub

    Private Sub ECECContactDetailsToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ECECContactDetailsToolStripMenuItem.Click
        frmECECContactDetails.MdiParent = Me
        frmECECContactDetails.Show()
    End Sub

    Private Sub tlsCCS_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles tlsCCS.ItemClicked

    End Sub

    Private Sub tsmiEziDebitCustomers_PreSchools_Click(sender As Object, e As EventArgs) Handles tsmiEziDebitCustomers_PreSchools.Click
        frmEziDebitCustomers.MdiParent = Me
        frmEziDebitCustomers.Show()
    End Sub

    Private Sub tsmiCCSEziDebitDownloadPayments_PreSchools_Click(sender As Object, e As EventArgs) Handles tsmiCCSEziDebitDownloadPayments_PreSchools.Click
        frmEziDebitPayments.MdiParent = Me
        frmEziDebitPayments.Show()
    End Sub

    Private Sub tsmiEzidebitUploadCCS_PreSchools_Click(sender As Object, e As EventArgs) Handles tsmiEzidebitUploadCCS_PreSchools.Click
        frmEziDebitUpload.MdiParent = Me
        frmEziDebitUpload.Show()
    End Sub

    Private Sub tsmiRestoreEziDebitPayment_PreSchools_Click(sender As Object, e As EventArgs) Handles tsmiRestoreEziDebitPayment_PreSchools.Click
        frmEziDebitRestorePayment.MdiParent = Me
        frmEziDebitRestorePayment.Show()
    End Sub

    Private Sub smiSmsList_Click(sender As Object, e As EventArgs) Handles smiSmsList.Click
        frmSmsNotificationList.MdiParent = Me
        frmSmsNotificationList.Show()

    End Sub

    Private Sub GlobalPaymentsByChildToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalPaymentsByChildToolStripMenuItem.Click
        frmGlobalPayemtnsAdd.MdiParent = Me
        frmGlobalPayemtnsAdd.Show()
    End Sub

    Private Sub SendEnrolmentLinkToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmOnlineEnrolmentsSend.MdiParent = Me
        frmOnlineEnrolmentsSend.Show()
    End Sub

    Private Sub SettingAndOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmOnlineEnrolmentsSettings.MdiParent = Me
        frmOnlineEnrolmentsSettings.Show()
    End Sub

    Private Sub AttendanceReportByDayHourToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AttendanceReportByDayHourToolStripMenuItem.Click
        frmAttendanceByDayPerHour.MdiParent = Me
        frmAttendanceByDayPerHour.Show()
    End Sub

    Private Sub QKFSForecastToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmQKFSSetup.MdiParent = Me
        frmQKFSSetup.Show()
    End Sub

    Private Sub NSWVouchersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NSWVouchersToolStripMenuItem.Click
        frmNSWVouchers.MdiParent = Me
        frmNSWVouchers.Show()
    End Sub

    Private Sub QKFSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QKFSToolStripMenuItem.Click
        frmQKFSSetup.MdiParent = Me
        frmQKFSSetup.Show()
    End Sub

    Private Sub QKFSAllocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QKFSAllocationToolStripMenuItem.Click
        frmQKSFAllocation.MdiParent = Me
        frmQKSFAllocation.Show()
    End Sub

    Private Sub VICStateFundingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VICStateFundingToolStripMenuItem.Click
        frmQKSFAllocation.MdiParent = Me
        frmQKSFAllocation.Show()
    End Sub

    Private Sub GlobalQKFSOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalQKFSOptionsToolStripMenuItem.Click
        frmGlobalQKFSOptions.MdiParent = Me
        frmGlobalQKFSOptions.Show()
    End Sub

    Private Sub QKFSAquittalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QKFSAquittalToolStripMenuItem.Click
        frmQKSFAcquittal.MdiParent = Me
        frmQKSFAcquittal.Show()
    End Sub

    Private Sub WebEnrolmentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebEnrolmentsToolStripMenuItem.Click
        ' The address is handed to the shell, which opens it in the user's default browser. No
        ' child form is created, and the click does not wait for the browser.
        System.Diagnostics.Process.Start("http://enrol-portal.example")
    End Sub

    'frmOnlineEnrolments
    Private Sub EnrolmentsOnlineViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnrolmentsOnlineViewToolStripMenuItem.Click
        frmOnlineEnrolments.MdiParent = Me
        frmOnlineEnrolments.Show()
    End Sub

    Private Sub WebSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebSettingsToolStripMenuItem.Click
        frmOnlineEnrolmentsSettings.MdiParent = Me
        frmOnlineEnrolmentsSettings.Show()
    End Sub

    Private Sub KMOnlineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KMOnlineToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://product-site.example")
    End Sub

    Private Sub EmergencyContactsMedAllergiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmergencyContactsMedAllergiesToolStripMenuItem.Click
        frmContactsMedAllergies.MdiParent = Me
        frmContactsMedAllergies.Show()
    End Sub

    Private Sub QLDCensusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QLDCensusToolStripMenuItem.Click
        frmQLDCensus.MdiParent = Me
        frmQLDCensus.Show()
    End Sub

    Private Sub GapFeeAuditReportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GapFeeAuditReportsToolStripMenuItem.Click
        frmGapFeeAuditReports.MdiParent = Me
        frmGapFeeAuditReports.Show()
    End Sub

    Private Sub EmergencyListsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmergencyListsToolStripMenuItem.Click
        frmEmergencyList.MdiParent = Me
        frmEmergencyList.Show()
    End Sub

    Private Sub ForecastToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForecastToolStripMenuItem.Click
        frmQKFSForecast.MdiParent = Me
        frmQKFSForecast.Show()
    End Sub

    Private Sub tsbNSWStartStrong_Click(sender As Object, e As EventArgs) Handles tsbNSWStartStrong.Click
        frmNSWStartStrong.MdiParent = Me
        frmNSWStartStrong.Show()
    End Sub

    Private Sub EarlyWorksIntegrationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EarlyWorksIntegrationToolStripMenuItem.Click
        frmEarlyWorks.MdiParent = Me
        frmEarlyWorks.Show()
    End Sub

    Private Sub tspEarlyWorksDropDown_Click(sender As Object, e As EventArgs) Handles tspEarlyWorksDropDown.Click
        frmEarlyWorks.MdiParent = Me
        frmEarlyWorks.Show()
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, decides which control runs this: it is the QKFS
    ''' acquittal toolbar button.
    ''' </summary>
    Private Sub AcquitalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tbsQKFSAcquittal.Click
        frmQKFSAcquittal2024.MdiParent = Me
        frmQKFSAcquittal2024.Show()

    End Sub
    Private Sub MessageForFamilyPortalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MessageForFamilyPortalToolStripMenuItem.Click
        frmParentPortalMessage.MdiParent = Me
        frmParentPortalMessage.Show()
    End Sub

    ''' <summary>
    ''' Visibility rules in this handler run from top to bottom, and several controls are assigned
    ''' more than once, so the last assignment wins. For example, tlsCCS is first set from
    ''' ShowCCSToolbar and then forced hidden for a login that is neither the master password nor a
    ''' supervisor. Keep this order when adding rules.
    ''' </summary>
    Private Sub frmMDIParent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CurrentDispatcher returns the dispatcher of the calling thread. Because Load runs on the
        ' UI thread, the dispatcher is captured here; called from a worker thread, it would create
        ' a separate dispatcher.
        uiDispatcher = System.Windows.Threading.Dispatcher.CurrentDispatcher

        ' These two items are hidden for every centre and every login, and nothing later in this
        ' handler shows them again.
        ToolStripButton2.Visible = False
        CheckVersionUpdateToolStripMenuItem.Visible = False

        ' The PreSchools EziDebit toolbar appears only for the PreSchool centre type.
        tsEziPaymentsCCS_PreSchools.Visible = (clsCentreDetails.CentreType = TypeOfCentre.PreSchool)
        ' These five are enabled for every centre type and login; no later line disables them.
        tsbtnPayments.Enabled = True
        tsmiReturnFeeReduction.Enabled = True
        tsmiChildWellbeing.Enabled = True
        tsbCCSAttendances.Enabled = True
        tsmiCCMS.Enabled = True

        ' This item follows a single flag from the centre details and ignores centre type, state
        ' and login.
        tsmiRestoreEziDebitPayment.Visible = clsCentreDetails.IsIxririoPassword

        ' Comparison binds tighter than Or. This reads as group code DravoZa, or group code
        ' Ixsarex, or the Samson password, and all three operands are always evaluated.
        ExportDataTablesToolStripMenuItem.Visible = clsCentreDetails.GroupCode = "DravoZa" Or clsCentreDetails.GroupCode = "Ixsarex" Or clsCentreDetails.IsIxririoPassword
        ' This is shown for every centre type except PreSchool, and for PreSchool only
        ' when the Samson password is used.
        PaymentActivityReportToolStripMenuItem.Visible = clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Or clsCentreDetails.IsIxririoPassword

        ' GlobalPaymentsByChild and EntitlementQueries stay hidden. tsbQGrants and
        ' TestingProcedures are only defaults here, because both are reassigned further down: from
        ' the login, and for the grants button also from the centre's state and service type.
        GlobalPaymentsByChildToolStripMenuItem.Visible = False
        tsbQGrants.Visible = False
        TestingProceduresToolStripMenuItem.Visible = False
        EntitlementQueriesToolStripMenuItem.Visible = False

        ' vbNewLine splits each caption across two lines on its toolbar button.
        tbsCCMSFunctions.Text = "CCMS" & vbNewLine & "Functions"
        tbsKMFunctions.Text = "Kindy" & vbNewLine & "Manager"
        tbsCCITSFunctions.Text = "CCS" & vbNewLine & "Functions"
        ' tlsCCMS is hidden here and again below, and no branch in this handler makes it visible.
        ' tlsCCS starts from the centre setting and can still be hidden by the login check that
        ' follows.
        tlsCCMS.Visible = False
        tlsCCS.Visible = clsCentreDetails.ShowCCSToolbar
        tsmiInclusionSupport.Visible = clsCentreDetails.EnableInclusionSupport

        ' RunOldReports is called once for each of the three items. Each item is shown only when
        ' that call returns False.
        GlobalAdditionalFessToolStripMenuItem.Visible = Not RunOldReports()
        GlobalExcursionsToolStripMenuItem.Visible = Not RunOldReports()
        GlobalMarkAbsencesCCSToolStripMenuItem.Visible = Not RunOldReports()

        ' AndAlso reads the supervisor flag only when the uppercased login does not match. Only a
        ' login that is neither the master password nor a supervisor loses the settings button and
        ' both funding toolbars, overriding what the lines above chose for tlsCCS.
        If UCase(clsCentreDetails.KMLoginPassword) <> "<MASTER_PASSWORD>" AndAlso Not clsCentreDetails.KMSupervisor Then
            tsbSettings1.Visible = False
            tlsCCMS.Visible = False
            tlsCCS.Visible = False
        End If

        ' DoEvents processes the messages already queued for the UI thread, such as repaints of
        ' the toolbars just changed, before the rest of the setup runs. Input queued in the
        ' meantime is also handled at this point, while Load is still running.
        System.Windows.Forms.Application.DoEvents()

        ' From here on, each maintenance item is shown only for the master password login. The
        ' stored login is uppercased before each comparison.
        ClearDatabaseForNewOwnerToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"
        SystemMaintenanceToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        ClearDatabaseForNewOwnerToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"
        SystemMaintenanceToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        GlobalImmunisationResetToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        RemoveEziDebitFeesTempToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        TestingProceduresToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        DatabaseLocationToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        UserDefaultsToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        ' Each state menu is shown for its own state or for the master password. The state is
        ' compared after uppercasing, so "nsw" also matches. Or evaluates both sides. For example,
        ' a VIC centre with an ordinary login sees only the VIC item, while the master password
        ' shows all three.
        NSWToolStripMenuItem.Visible = UCase(clsCentreDetails.State) = "NSW" Or UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"
        QLDToolStripMenuItem1.Visible = UCase(clsCentreDetails.State) = "QLD" Or UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"
        VICStateFundingToolStripMenuItem.Visible = UCase(clsCentreDetails.State) = "VIC" Or UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        FileCleanupToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"
        UpdateDatabaseToolStripMenuItem.Visible = UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        ' The settings dictionary is read once and reused for the three lookups below.
        ' GetOrDefault returns False for a missing key, so the drop-down stays hidden unless
        ' KindyHubEnabled exists and is true.
        Dim csKindyHub As IReadOnlyDictionary(Of String, Object) = CentreSettingsManager.GetAll(False)
        tsbKindyHubDropDown.Visible = csKindyHub.GetOrDefault("KindyHubEnabled", False)

        ' This drop-down is shown for every centre, with no setting or login check.
        tspEarlyWorksDropDown.Visible = True

        ' Both third-party items follow the same rule: they are shown when the
        ' EnableThirdPartyPayments setting is true (False when the key is absent) or when the
        ' master password is used.
        ThirdPartyDetailsToolStripMenuItem.Visible =
            csKindyHub.GetOrDefault("EnableThirdPartyPayments", False) Or
            UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"
        ThirdPartiesToolStripMenuItem.Visible =
            csKindyHub.GetOrDefault("EnableThirdPartyPayments", False) Or
            UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"

        ' The messages flag is reset to False each time the main window loads.
        gblMessagesFound = False

        Dim blnDataBaseConnection = gblDatabaseConnectionSuccessful

        ' The caption comes from the global main caption rather than the designer text, and the
        ' logged-on label starts empty.
        Text = gblMainFormCaption
        ToolStripStatusLoggedOn.Text = ""

        ' The second item of the status strip shows the full path of the running executable. The
        ' strip must have at least two items, or this index throws.
        StatusStrip.Items(1).Text = Application.ExecutablePath.ToString

        ' State is uppercased before comparing, but ServiceType must match "Centre-based Day Care"
        ' (as the new centre form and the CCS service details write it) exactly, including case.
        ' For example, "QLD" with "centre-based day care" stays hidden unless the master password
        ' is used.
        tsbQGrants.Visible = (
                                (UCase(clsCentreDetails.State) = "QLD" And clsCentreDetails.ServiceType = "Centre-based Day Care") Or
                                UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"
                             )
        ' There are no parentheses here, and in VB And binds tighter than Or. This reads as (NSW
        ' And "Centre-based Day Care") Or master password, the same grouping as tsbQGrants above.
        tsbNSWStartStrong.Visible = UCase(clsCentreDetails.State) = "NSW" And clsCentreDetails.ServiceType = "Centre-based Day Care" Or
                                    UCase(clsCentreDetails.KMLoginPassword) = "<MASTER_PASSWORD>"
        SetBackColor()

        ' The lambda only starts a thread-pool task and does not wait for it. Load therefore
        ' returns without waiting for the bootstrap to finish.
        Me.RunOnLoaded(Sub()
                           Task.Run(Async Function()
                                        Try
                                            ' Bootstrap.Start must complete before RunLoadedTasks
                                            ' begins. If Start throws, RunLoadedTasks is skipped
                                            ' and control goes straight to the Catch block.
                                            Await Bootstrap.Start()
                                            Await RunLoadedTasks()
                                        Catch ex As Exception
                                            ' Any exception from either step ends here and is
                                            ' shown with a request to restart; nothing in this
                                            ' handler retries the tasks. The call runs on a
                                            ' thread-pool thread, not necessarily the UI thread.
                                            Me.ShowErrorMessage(ex, "Error on loading initialization tasks. Please restart.")
                                        End Try
                                    End Function)
                       End Sub)
    End Sub
End Class
