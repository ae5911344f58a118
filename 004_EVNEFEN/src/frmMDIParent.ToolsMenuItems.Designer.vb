Partial Class frmMDIParent
    Inherits System.Windows.Forms.Form

    Friend WithEvents WaitingListToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ReceiptsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SystemMaintenanceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsbTools As ToolStripDropDownButton
    Friend WithEvents GlobalUpdatesToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents GlobalDeleteChildrenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GlobalDeleteFamiliesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GlobalImmunisationResetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QueryEnrolmentToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents HealthcareCardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClearDatabaseForNewOwnerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QueryISInnovationCasesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveEziDebitFeesTempToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TransportBookingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PaymentActivityReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AssignBayCodesToFamiliesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FamiliesByClassToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllFamiliesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FamilyBPayListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AttendanceReportsAgeGroupsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PreSchoolHoursToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CustomRollSetupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RecycleBinToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeletedFamiliesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeletedChildrenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabelClosing As ToolStripStatusLabel
    Friend WithEvents AttendanceReportByChldToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tlsCCS As ToolStrip
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tbsCCITSFunctions As ToolStripButton
    Friend WithEvents tsmiKioskUpload As ToolStripMenuItem
    Friend WithEvents tsmiKioskDownload As ToolStripMenuItem
    Friend WithEvents tsmiKioskListBookings As ToolStripMenuItem
    Friend WithEvents tsbAccountManager As ToolStripDropDownButton
    Friend WithEvents ProviderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ServiceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PersonnelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckVersionUpdateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsbKiosk As ToolStripDropDownButton
    Friend WithEvents BondReportToolStripMenuItem As ToolStripMenuItem
End Class
