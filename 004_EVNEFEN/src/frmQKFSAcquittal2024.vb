' Declares the form's controls and its working state. Grids, tab pages, buttons, labels, a check
' box and binding sources are held as WithEvents fields. Private fields hold a WPF dispatcher, an
' enrolment identifier, a CCS entitlement and client, three DataTables and an acquittal result
' object. No declaration has an initializer, so each field holds Nothing until it is assigned.
Imports System.Net.Http
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Windows.Threading
Imports ComboBox = System.Windows.Controls.ComboBox
Imports DataGridView = System.Windows.Forms.DataGridView
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.Entitlements

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any handler declared with Handles on one of them moves
    ''' to whatever object is next assigned to that field, and it stops firing while the field is
    ''' Nothing.
    ''' </summary>
    Friend WithEvents butAddTeacher As System.Windows.Forms.Button
    Friend WithEvents dgvQKFSProgramsTeachers As System.Windows.Forms.DataGridView
    Friend WithEvents Program As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The column fields that follow hold Guid-named text columns next to name and qualification
    ''' text, which lets a grid row carry its identifiers beside the displayed values.
    ''' </summary>
    Friend WithEvents dgvQKFSTeachersAllocated As System.Windows.Forms.DataGridView
    Friend WithEvents TeacherFullName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents teacherQualificationDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CentreEmployeesGuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QKFSProgramTeachersGuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpLog As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents tpData As System.Windows.Forms.TabPage
    Friend WithEvents txtJson As System.Windows.Forms.TextBox
    Friend WithEvents tpSpacer As System.Windows.Forms.TabPage
    Friend WithEvents tpQuery As System.Windows.Forms.TabPage
    Friend WithEvents txtForecastDetail As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ForecastID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Forecast_Year As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastPeriod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastCreatedAt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ForecastStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YourDescription_Forecast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents butQueryForecasts As System.Windows.Forms.Button
    Friend WithEvents tpResults As System.Windows.Forms.TabPage
    Friend WithEvents lblTotalQFunding As System.Windows.Forms.Label
    Friend WithEvents butPrint As System.Windows.Forms.Button
    Friend WithEvents DgvChildSummaries As System.Windows.Forms.DataGridView
    Friend WithEvents DgvPrograms As System.Windows.Forms.DataGridView
    Friend WithEvents DgvForecastResult As System.Windows.Forms.DataGridView
    Friend WithEvents btnQueryForecastResult As System.Windows.Forms.Button
    ''' <summary>
    ''' Binding sources sit between the grids and their data. Swapping a source's DataSource
    ''' refreshes any grid bound to it without rebinding that grid.
    ''' </summary>
    Friend WithEvents BindingSource_Forecasts As System.Windows.Forms.BindingSource
    Friend WithEvents BindingSource_Programs As System.Windows.Forms.BindingSource
    Friend WithEvents chkUseTestLink2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ChkSyncCCSEntitlements As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' A System.Windows.Threading Dispatcher queues work onto the thread that owns it. That is how
    ''' code running on another thread can reach these WinForms controls.
    ''' </summary>
    Private uiDispatcher As System.Windows.Threading.Dispatcher
    Private enrolmentId As String
    Private entitlement As CcsEntitlement
    ''' <summary>
    ''' Typed as the ICCSClient interface, so any implementation can be assigned here. It must be
    ''' set before it is called.
    ''' </summary>
    Private _ccsClient As ICCSClient


    ''' <summary>
    ''' Dim at class level declares a Private field, the same as the explicit Private fields above.
    ''' </summary>
    Dim dt_Programs As DataTable
    Dim dt_Teachers As DataTable

    Dim dt_Enrolments As DataTable

    ''' <summary>
    ''' Typed as a class nested inside QKFSChildDetailsFields_Acquittal2024, so code using it needs
    ''' no import beyond that type.
    ''' </summary>
    Dim forecast As QKFSChildDetailsFields_Acquittal2024.AcquittalResultJson2024

End Class
