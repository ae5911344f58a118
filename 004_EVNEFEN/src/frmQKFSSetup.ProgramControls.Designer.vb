Partial Class frmQKFSSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents QKFSSetup As TabControl

    Friend WithEvents tpForescasts As TabPage
    Friend WithEvents dgvForecasts As DataGridView
    Friend WithEvents txtForecastName As TextBox
    Friend WithEvents lblForecastName As Label
    Friend WithEvents lblForecastType As Label
    Friend WithEvents lblSoftware As Label
    Friend WithEvents txtSoftware As TextBox
    Friend WithEvents txtForecastDescription As TextBox
    Friend WithEvents lblForecastDescription As Label
    Friend WithEvents txtForecastStatus As TextBox
    Friend WithEvents lblForecastStatus As Label
    Friend WithEvents tpPrograms As TabPage
    Friend WithEvents txtprogramOutOfPocketFee As TextBox
    Friend WithEvents lblprogramUnknownFTB As Label
    Friend WithEvents lblprogramUnknownKfsPlus As Label
    Friend WithEvents lblCost As Label
    Friend WithEvents lblUnknownEnrolments As Label
    Friend WithEvents lblKnownEnrolments As Label
    Friend WithEvents txtProgramID As TextBox
    Friend WithEvents lblProgramID As Label
    Friend WithEvents butNewProgram As Button
    Friend WithEvents butDeleteProgram As Button
    Friend WithEvents butSaveProgram As Button
    Friend WithEvents dgvQKFSPrograms As DataGridView
    Friend WithEvents txtprogramKnownEnrolments As TextBox
    Friend WithEvents txtprogramUnknownEnrolments As TextBox
    Friend WithEvents txtprogramUnknownKFSPlus As TextBox
    Friend WithEvents txtprogramUnknownFTB As TextBox
    Friend WithEvents tpProgramEnrolments As TabPage
    Friend WithEvents dgvQKFSEnrolmentsAllocation As DataGridView
    Friend WithEvents lblChildrenForEnroments As Label
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents cboChildren As ComboBox
    Friend WithEvents butAddChild As Button
    Friend WithEvents lblAddChildToList As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents dgvDisplayProgramsForecast As DataGridView
    Friend WithEvents butAddProgramToForecast As Button
    Friend WithEvents lblIncludeProgram As Label
    Friend WithEvents cboAddProgram As ComboBox
    Friend WithEvents tpProgramTeachers As TabPage
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label

    Friend WithEvents cboTeachers As ComboBox
    Friend WithEvents butAddTeacher As Button
    Friend WithEvents dgvQKFSProgramsTeachers As DataGridView
    Friend WithEvents Label5 As Label
    Friend WithEvents dgvQKFSTeachersAllocated As DataGridView
    Friend WithEvents txtProgramHours As TextBox
    Friend WithEvents lblProgramHours As Label
    Friend WithEvents butRemoveTeacher As Button
    Friend WithEvents butRemoveChildFromProgram As Button
    Friend WithEvents tpTerms As TabPage
    Friend WithEvents butSaveWeek As Button
    Friend WithEvents gbxDays As GroupBox
    Friend WithEvents gridexQKFSProgramDays As Janus.Windows.GridEX.GridEX
    Friend WithEvents but3 As Button
    Friend WithEvents but4 As Button
    Friend WithEvents but2 As Button
End Class
