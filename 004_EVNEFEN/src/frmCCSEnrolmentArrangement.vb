' Designer-side partial of a Windows Forms form for a child's enrolment arrangement, declaring its
' labels, text boxes, buttons, link labels and reason combo box alongside the state the form works
' with. The constructor builds the controls first and then records which child and enrolment to
' open. The identifier fields, child, enrolment and booking tables and rows, a session dataset,
' the dispatcher fields and the last submitted date are declared here without initial values.
' Dispose releases the designer's component container before handing off to the base form.
Imports EVNEFEN.CCSService

Imports System.Collections.Concurrent

Imports Microsoft.Extensions.Logging

Imports DordaNia.Reports
Imports DordaNia.Services.Common.Connectivity
Imports DordaNia.Services.CCS.Enrolment
Imports DordaNia.Services.Common.Security.Extensions
Imports DordaNia.Services.CCS.Invoice
Imports System.ServiceModel
Imports Janus.Windows.GridEX
Imports VALLANOR.CCS.Client
Imports DordaNia.Services.CCS.Occurrence
Imports DordaNia.Services.CCS.Error

Imports System.Collections.Generic
Imports VALLANOR.CCS.Shared
Imports MTGCCombobox
Imports DordaNia.CCS.Client.Enrolment

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCCSEnrolmentArrangement
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lkUnlockNoticeType As LinkLabel
    Friend WithEvents lblIndividual As Label
    Friend WithEvents pnGuardians As Panel
    Friend WithEvents lblIndividualFirstName As Label
    Friend WithEvents txtIndividualFirstName As TextBox
    Friend WithEvents lblIndividualLastName As Label
    Friend WithEvents txtIndividualLastName As TextBox
    Friend WithEvents lblIndividualDateOfBirth As Label
    Friend WithEvents txtIndividualDateOfBirth As TextBox
    Friend WithEvents lblIndividualCRN As Label
    Friend WithEvents txtIndividualCRN As TextBox
    Friend WithEvents lblEndDate As Label
    Friend WithEvents txtEndDate As TextBox
    Friend WithEvents lblStartDate As Label
    Friend WithEvents txtStartDate As TextBox
    Friend WithEvents btnDeleteEnrolment As Button
    Friend WithEvents btnReenrol As Button
    Friend WithEvents lblOccurrenceNumber As Label
    Friend WithEvents lkUnlockStartDate As LinkLabel
    Friend WithEvents lblUpdateGuardianDetails As LinkLabel
    Friend WithEvents lblUpdateChildDetails As LinkLabel
    Friend WithEvents lkUnlockEnrolmentId As LinkLabel
    Friend WithEvents lblReasonForPEA As Label
    Friend WithEvents cBoxReasonForPEA As ComboBox

    ''' <summary>
    ''' The cutoff is stored as a yyyy-MM-dd string, so it must be parsed into a date before it can
    ''' be compared with another date.
    ''' </summary>
    Private Const ENROLMENT_TRANSITION_CUTOFF_DATE As String = "2018-04-01"

    Private EnrolmentClient As CCSEnrolmentClient
    Private IsNoticeTypeChangedByUser As Boolean


    Dim childGuid As String
    Dim familyGuid As String
    Dim enrolmentID As String

    Dim occurrenceNumber As Integer
    Dim enrolmentGUID As String

    Dim childDatatable As DataTable
    Dim enrolmentDatatable As DataTable
    Dim bookingDataTable As DataTable

    Dim childDataRow As DataRow
    Dim enrolmentDataRow As DataRow
    Dim bookingDataRow As DataRow

    ''' <summary>
    ''' These constants hold the names of the two week tables, so every lookup uses the same
    ''' spelling.
    ''' </summary>
    Private Const Week1TableName As String = "Week1"
    Private Const Week2TableName As String = "Week2"

    Dim enrolmentSessionsDataset As DataSet

    Private dispatcherTimer As System.Windows.Threading.DispatcherTimer
    Private uiDispatcher As System.Windows.Threading.Dispatcher

    ''' <summary>
    ''' This field is nullable, so Nothing means that no submission date has been recorded.
    ''' </summary>
    Private lastEnrolmentSubmittedDate As Date?

    Private _isFormChanged As Boolean

    ''' <summary>
    ''' Opens the enrolment of the child; an empty enrolmentGuid starts a new enrolment.
    ''' </summary>
    Public Sub New(childGuid As String, enrolmentGuid As String)
        InitializeComponent()
        ' The constructor only stores the two identifiers. An empty enrolmentGuid is kept exactly
        ' as passed, and no data is loaded here.
        Me.childGuid = childGuid
        Me.enrolmentGUID = enrolmentGuid
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit dispose. The Nothing check covers a form
            ' with no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
