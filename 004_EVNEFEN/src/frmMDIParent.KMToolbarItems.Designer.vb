Partial Class frmMDIParent
    Inherits System.Windows.Forms.Form

    Friend WithEvents DailyFeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalSurchargesPSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiKioskReportSingleAttendance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletedClassificationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COVID19ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COVID19SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COVID19SupplementaryClaimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ECECOnlineSurveyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmunisationNotificationLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineRequestsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadBookingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageBookingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbAccounts As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbBookings As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbKindyHubDropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SendBookingsToKindyHubToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserDefaultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDataTablesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NSWNationalWorkforceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletedStaffMembersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CentreEmployeesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VisitorsBookToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmployeeTimesheetsStripMenuItem As ToolStripMenuItem
    Friend WithEvents CCSReconciliationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ECECContactDetailsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsEziPaymentsCCS_PreSchools As ToolStripDropDownButton
    Friend WithEvents tsmiEziDebitCustomers_PreSchools As ToolStripMenuItem
    Friend WithEvents tsmiEzidebitUploadCCS_PreSchools As ToolStripMenuItem
    Friend WithEvents tsmiCCSEziDebitDownloadPayments_PreSchools As ToolStripMenuItem
    Friend WithEvents tsmiRestoreEziDebitPayment_PreSchools As ToolStripMenuItem
    Friend WithEvents smiSmsList As ToolStripMenuItem
    Friend WithEvents GlobalPaymentsByChildToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AttendanceReportByDayHourToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NSWToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NSWVouchersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QLDToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents QKFSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QKFSAllocationToolStripMenuItem As ToolStripMenuItem
End Class
