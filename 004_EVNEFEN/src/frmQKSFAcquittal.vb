' Declares part of a designer-generated Windows Forms form: its grid columns, grids, labels,
' buttons, a tab page and a combo box, plus class-level data tables and an acquittal result field.
' Every control is declared Friend WithEvents, so event handlers elsewhere in the partial class
' can attach to them with Handles clauses.
Imports Janus.Windows
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Serilog
Imports Serilog.Events
Imports Serilog.Extensions.Logging
Imports Microsoft.Extensions.Logging
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports MigraDoc.Rendering
Imports System.Net.Mail
Imports DordaNia.Services.QKFS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmQKSFAcquittal
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These column fields are set up elsewhere in the partial class, so renaming one means
    ''' updating every reference to it and every Handles clause that uses it.
    ''' </summary>
    Friend WithEvents ForecastPeriod As DataGridViewTextBoxColumn
    Friend WithEvents ForecastCreatedAt As DataGridViewTextBoxColumn
    Friend WithEvents ForecastNumberOfProgram As DataGridViewTextBoxColumn
    Friend WithEvents ForecastKnownEnrolments As DataGridViewTextBoxColumn
    Friend WithEvents lblUploadComplete As Label
    Friend WithEvents tpResults As TabPage
    Friend WithEvents butQueryAcquittalResults As Button
    Friend WithEvents DgvAcquittalResult As DataGridView
    Friend WithEvents DgvServiceSummary As DataGridView
    Friend WithEvents DgvPrograms As DataGridView
    Friend WithEvents DgvChildSummaries As DataGridView
    Friend WithEvents lblSelectForecastEnrolments As Label
    Friend WithEvents cboForecastsEnrolments As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents RC As DataGridViewTextBoxColumn
    Friend WithEvents ChildsFullName As DataGridViewTextBoxColumn
    Friend WithEvents ChildsDOB As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is a check-box column, unlike the text columns around it, so its cells hold check
    ''' values rather than text.
    ''' </summary>
    Friend WithEvents ChildrensGuid As DataGridViewCheckBoxColumn
    Friend WithEvents QKFSProgramEnrolmentsGuid As DataGridViewTextBoxColumn
    Friend WithEvents ForecastLodged As DataGridViewTextBoxColumn
    Friend WithEvents butPrintAcquittalResults As Button
    Friend WithEvents lblSelectedYear As Label
    Friend WithEvents lblSelectedTerm As Label

    ''' <summary>
    ''' These tables are shared by all methods of the form and stay Nothing until code assigns them,
    ''' so any reader must check for Nothing first.
    ''' </summary>
    Dim dt_Programs As DataTable
    Dim dt_Teachers As DataTable
    Dim dt_Enrolments As DataTable

    ''' <summary>
    ''' The acquittal result also starts as Nothing and keeps whatever value was last assigned to it
    ''' for the life of the form instance.
    ''' </summary>
    Dim acquittal As AcquittalResultJson

#Region "Set class level variables for centre eligibility periods"
#End Region


    ''' <summary>
    ''' The DataSet and DataTable are shared by the whole form too and start as Nothing until
    ''' assigned.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable

End Class
