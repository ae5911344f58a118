Partial Class frmMDIParent
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsmiKioskReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttendanceReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiKioskSettings As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents miKioskSingleUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileCleanupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCCSEnrolments As ToolStripDropDownButton
    Friend WithEvents tbsCCSEnrolmentsNew As ToolStripMenuItem
    Friend WithEvents GlobalBookingsUpdateToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ThirdPartyDetailsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tbsCCSQueryAttendances As ToolStripButton
    Friend WithEvents GlobalMarkAbsencesCCSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButtonCCSTools As ToolStripDropDownButton
    Friend WithEvents ExcursionsCCSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GlobalSurchargesCCSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CCSTransitionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StripStatusLabel As ToolStripStatusLabel
    Friend WithEvents FamilyStatementsCCSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsbCCSAttendances As ToolStripDropDownButton
    Friend WithEvents tsmiAttendanceValidation As ToolStripMenuItem
    Friend WithEvents tsmiUploadAttendances As ToolStripMenuItem
    Friend WithEvents tsmiEnrolmentEntitlements As ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As ToolStripDropDownButton
    Friend WithEvents tsmiCorrespondences As ToolStripMenuItem
    Friend WithEvents tsmiNotifications As ToolStripMenuItem
    Friend WithEvents CCSEstimatorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsbtnPayments As ToolStripButton
    Friend WithEvents tsmiReturnFeeReduction As ToolStripMenuItem
    Friend WithEvents tsmiFeeReductionList As ToolStripMenuItem
    Friend WithEvents tsmiChildWellbeing As ToolStripMenuItem
    Friend WithEvents tsmiCWBReadPercentage As ToolStripMenuItem
    Friend WithEvents tsmiCWBCertificates As ToolStripMenuItem
    Friend WithEvents DeterminationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsmiCCMS As ToolStripMenuItem
    Friend WithEvents tsmiISQuery As ToolStripMenuItem
    Friend WithEvents tsmiCreateInclusionSupport As ToolStripMenuItem
    Friend WithEvents tsmiRetrieveMessagesv2 As ToolStripMenuItem
    Friend WithEvents tsmiISSQueryInnovativeSolutions As ToolStripMenuItem
    Friend WithEvents tsmiCCMSRemittances As ToolStripMenuItem
    Friend WithEvents tsmiEzidebitUploadCCS As ToolStripMenuItem
End Class
