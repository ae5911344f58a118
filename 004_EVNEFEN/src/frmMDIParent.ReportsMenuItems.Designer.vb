Partial Class frmMDIParent
    Inherits System.Windows.Forms.Form

    Friend WithEvents RollsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbsCCMSFunctions As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbsKMFunctions As System.Windows.Forms.ToolStripButton
    Friend WithEvents PaymentsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents EnrolmentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCMSEnrolmentsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FeeReliefToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnrolmentAdvanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCMSRemittanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCMSSessionTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbWaitingList As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents WaitingListFamiliesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaitingListChildrenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaitingListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SurchargesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCExpiryCheckerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ISSCasePaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttendanceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CentreDetailsToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FeeDetailsForMyChildToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FamilyDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BirthdaysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailingListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmunisationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChildAndGuardianListingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerifcationFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ISSViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerificationListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCCMSOther As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbEntitlementAdjustments As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CreateEntitlementAdjustmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QueryEntitlementAdjustmentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbMessages As System.Windows.Forms.ToolStripButton
    Friend WithEvents EmergencyListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndigenousListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbCCBEstimator As System.Windows.Forms.ToolStripButton
End Class
