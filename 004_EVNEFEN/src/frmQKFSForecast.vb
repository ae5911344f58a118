' Declares the controls and class-level state of a Windows Forms form with two tab pages, each
' holding a query button, a print button, three DataGridViews and a total-funding label, along
' with binding sources, start and end date pickers, check boxes and a tooltip. Three DataTables
' and two forecast result fields are declared at class level, so every member of the class can
' reach them and they last as long as the form instance. Because the class is Partial, these
' declarations merge with its other parts into one form.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Ascii85.Ascii85
Imports VALLANOR.CCS.Client
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports MigraDoc.RtfRendering
Imports Newtonsoft.Json
''' <summary>
''' QuikKid Forecast System - Create/Edit Forecasts
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach each control, and WithEvents lets Handles
    ''' clauses attach handlers; assigning a new control to one of these fields moves its handlers
    ''' to the new instance.
    ''' </summary>
    Friend WithEvents tpForecastQuery As TabPage
    Friend WithEvents butPrint As Button
    Friend WithEvents DgvChildSummaries As DataGridView
    Friend WithEvents DgvPrograms As DataGridView
    Friend WithEvents DgvForecastResult As DataGridView
    Friend WithEvents btnQueryForecast As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents BindingSource_Forecasts As BindingSource
    Friend WithEvents BindingSource_Programs As BindingSource
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblSelectAProgram As Label
    Friend WithEvents ProgramName As DataGridViewTextBoxColumn
    Friend WithEvents QKFSForecastProgramsGuid As DataGridViewTextBoxColumn
    Friend WithEvents QKFSProgramGuid As DataGridViewTextBoxColumn
    Friend WithEvents txtForecastGuid As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents dtpStartTime As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents dtpEndTime As DateTimePicker
    ''' <summary>
    ''' This column is separate from QKFSProgramGuid and from QKFSForecastProgramsGuid, even though
    ''' the names are close. Reading a cell by the wrong column name gives a different value, or
    ''' fails if that grid lacks the column.
    ''' </summary>
    Friend WithEvents QKFSProgramsGuid As DataGridViewTextBoxColumn
    Friend WithEvents ProgramID As DataGridViewTextBoxColumn
    Friend WithEvents ProgramHours As DataGridViewTextBoxColumn
    Friend WithEvents programOutOfPocketFee3 As DataGridViewTextBoxColumn
    Friend WithEvents ProgramStartTime As DataGridViewTextBoxColumn
    Friend WithEvents ProgramFinishTime As DataGridViewTextBoxColumn
    Friend WithEvents programKnownEnrolments As DataGridViewTextBoxColumn
    Friend WithEvents programUnknownEnrolments As DataGridViewTextBoxColumn
    Friend WithEvents programUnknownKfsPlus As DataGridViewTextBoxColumn
    Friend WithEvents programUnknownFtb As DataGridViewTextBoxColumn
    Friend WithEvents ProgramID_Teachers As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Program As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents ForecastID As DataGridViewTextBoxColumn
    Friend WithEvents Forecast_Year As DataGridViewTextBoxColumn
    Friend WithEvents ForecastPeriod As DataGridViewTextBoxColumn
    Friend WithEvents ForecastCreatedAt As DataGridViewTextBoxColumn
    Friend WithEvents ForecastStatus As DataGridViewTextBoxColumn
    Friend WithEvents YourDescription_Forecast As DataGridViewTextBoxColumn
    Friend WithEvents lblTotalQFunding As Label
    Friend WithEvents chkUseTestLink2 As CheckBox
    ''' <summary>
    ''' The controls ending in 2 repeat the names of the set declared above, for example butPrint2
    ''' and butPrint or DgvPrograms2 and DgvPrograms, so code for one tab must use the matching set.
    ''' </summary>
    Friend WithEvents tpForecastResults As TabPage
    Friend WithEvents btnQueryForecastResult2 As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents lblTotalQFunding2 As Label
    Friend WithEvents butPrint2 As Button
    Friend WithEvents DgvChildSummaries2 As DataGridView
    Friend WithEvents DgvPrograms2 As DataGridView
    Friend WithEvents DgvForecastResult2 As DataGridView
    Friend WithEvents chkCheckStatus As CheckBox

    ''' <summary>
    ''' These three DataTables have no New, so each starts as Nothing; reading rows or columns
    ''' before a table is assigned raises a NullReferenceException.
    ''' </summary>
    Dim dt_Programs As DataTable
    Dim dt_Teachers As DataTable
    Dim dt_Enrolments As DataTable
    ''' <summary>
    ''' forecast and forecast2 have different types. A result stored in one cannot be assigned to
    ''' the other.
    ''' </summary>
    Dim forecast As ChildDetailsFields.ForecastResultJson
    ''' <summary>
    ''' Like forecast, this field starts as Nothing and holds only the last value assigned to it for
    ''' the life of the form.
    ''' </summary>
    Dim forecast2 As ChildDetailsFields.ForecastResultJsonFields

End Class
