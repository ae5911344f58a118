' Declares the controls of a Windows Forms form: a results tab page, grids, buttons, labels, a
' combo box and grid columns for forecasts, programs, enrolments and forecast results. All of them
' are declared WithEvents, so handlers in the class can attach to them through Handles clauses.
' Alongside them sit untyped fields for the form's status and the selected forecast, program and
' program type, a DataSet with three program-group tables, and a ForecastResultJson value.
Imports System.Data.SqlClient
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports System.Runtime.InteropServices.ComTypes
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQKFSSetup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ForecastID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Forecast_Year As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastPeriod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastCreatedAt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastNumberOfProgram As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastKnownEnrolments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblUploadComplete As System.Windows.Forms.Label
    Friend WithEvents tpResults As System.Windows.Forms.TabPage
    Friend WithEvents btnQueryForecastResult As System.Windows.Forms.Button
    Friend WithEvents DgvChildSummaries As System.Windows.Forms.DataGridView
    Friend WithEvents DgvPrograms As System.Windows.Forms.DataGridView
    Friend WithEvents DgvServiceSummary As System.Windows.Forms.DataGridView
    Friend WithEvents DgvForecastResult As System.Windows.Forms.DataGridView
    Friend WithEvents butPrint As System.Windows.Forms.Button
    Friend WithEvents lblSelectForecastEnrolments As System.Windows.Forms.Label
    Friend WithEvents cboForecastsEnrolments As System.Windows.Forms.ComboBox
    Friend WithEvents dgvDisplayProgramsEnrolments As System.Windows.Forms.DataGridView
    Friend WithEvents butRefreshEnrolments As System.Windows.Forms.Button
    Friend WithEvents RC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildsFullName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildsDOB As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Despite its name this is a check box column, so its cells hold a check state rather than
    ''' text.
    ''' </summary>
    Friend WithEvents ChildrensGuid As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents QKFSProgramEnrolmentsGuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastLodged As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents butAutoFillChildren As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Declared without an As clause, so this field and the selection fields after it are Object,
    ''' and every use of them is late-bound, which compiles only with Option Strict Off.
    ''' </summary>
    Dim FormStatus
    Dim SelectedQKFSForecastGuid
    Dim SelectedQKFSProgramGuid
    ''' <summary>
    ''' The DataSet is created here; the three tables are not, so each stays Nothing until something
    ''' assigns it. Using one before that throws a NullReferenceException.
    ''' </summary>
    Dim ds_ProgramGroup As New DataSet
    Dim dt_Programs As DataTable
    Dim dt_Teachers As DataTable
    Dim dt_Enrolments As DataTable
    ''' <summary>
    ''' Also Object, and a separate field from SelectedQKFSProgramGuid despite differing by one
    ''' letter, so a value set in one is not seen through the other.
    ''' </summary>
    Dim SelectedQKFSProgramsGuid
    Dim SelectedProgramType
    Dim forecast As QKFSChildDetailsFields.ForecastResultJson

End Class
